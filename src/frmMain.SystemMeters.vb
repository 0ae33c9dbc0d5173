' Gathers memory and processor figures for the main form and turns them into text, labels and
' status images. GetMemoryInfo fills the shared memory fields from the native memory status call.
' The Analyze methods and the graph updaters only read those fields, so they show default values
' until it has run. GetCPUInfo queries WMI for processor details into the _CPU fields, which
' DisplayCPUInfo then writes to labels, while the timer tick polls two performance counters for
' live load. FormatBytes and FormatHertz scale raw numbers into unit strings, and SetupToolTip
' reconfigures the single shared ToolTip1 whenever a status check asks for a hint.
#Region " Imports "

Imports System.Drawing.Drawing2D
Imports System.Environment
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices

#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Private Members: Host Memory "

#End Region

#Region " Private Members: Host Cpu "

#End Region

#Region " Private Members: Other "

    ''' <summary>
    ''' Represents the internal ListViewItemSorterClass class.
    ''' </summary>
    Private d As ListViewItemSorterClass

#End Region

#Region " Purpose: Windows Form Designer generated code "


#End Region

#Region " Private Function: Analyzes the page file. "

    ''' <summary>
    ''' Analyzes the page file status.
    ''' </summary>
    Private Sub AnalyzePageFileStatus()

        ' The ratio of page file to physical memory picks one of three bands: below 1, from 1 up
        ' to but not including 1.5, and 1.5 or more. For example, 12 GB of page file over 8 GB of
        ' physical memory gives exactly 1.5 and lands in the Excellent band.
        Dim mySizeMultiplier As Double

        mySizeMultiplier = (_TotalPageFileSize / _TotalPhysicalMemory)

        ' Set the page file status.
        If mySizeMultiplier < 1 Then
            ' The hint is attached only when _MousePosition is not the origin and either the
            ' status text box or picture box has focus. And evaluates both sides. All three bands
            ' pass the same hint text, so only the text and image differ between them.
            If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
            TextBoxPageFileStatus.Text = "Page File Too Small"
            PictureBoxPageFileStatus.Image = My.Resources.Warning
        ElseIf mySizeMultiplier >= 1 And mySizeMultiplier < 1.5 Then
            If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
            TextBoxPageFileStatus.Text = "Page File Same as Physical Memory"
            PictureBoxPageFileStatus.Image = My.Resources.Warning
        ElseIf mySizeMultiplier >= 1.5 Then
            If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
            TextBoxPageFileStatus.Text = "Page File Recommmed Size"
            PictureBoxPageFileStatus.Image = My.Resources.Excellent
        End If

    End Sub

#End Region

#Region " Private Function: Analyzes the page file size. "

    ''' <summary>
    ''' Analyzes the page file size.
    ''' </summary>
    Private Sub AnalyzePageFileSize()

        ' Compares raw sizes instead of a ratio and sets PictureBoxTotalPageFileSize. A page file
        ' larger than physical memory but under 1.5 times it, such as 10 GB against 8 GB, matches
        ' no band and reaches Case Else, which leaves the image and text as they were.
        Select Case _TotalPageFileSize
            Case Is < _TotalPhysicalMemory
                If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
                PictureBoxTotalPageFileSize.Image = My.Resources.VeryPoor

            Case Is = _TotalPhysicalMemory
                If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
                PictureBoxTotalPageFileSize.Image = My.Resources.Warning

            Case Is >= (1.5 * _TotalPhysicalMemory)
                If _MousePosition <> New Point(0, 0) And (TextBoxPageFileStatus.Focused = True Or PictureBoxPageFileStatus.Focused = True) Then SetupToolTip(PictureBoxPageFileStatus, "Page File Status", "Microsoft recomments that you page file be 1.5 * the size of your physical memory. Please increase the size of your page file.")
                ' Only this band writes the shared status text box, so it overwrites whatever
                ' AnalyzePageFileStatus put there if that ran first.
                TextBoxPageFileStatus.Text = "Page File Size OK"
                PictureBoxTotalPageFileSize.Image = My.Resources.Excellent

            Case Else

        End Select

    End Sub

#End Region

#Region " Private Function: Analyzes the physical memory. "

    ''' <summary>
    ''' Analyzes the physical memory.
    ''' </summary>
    Private Sub AnalyzePhysicalMemoryStatus()

        ' The in-use share is derived from the free percentage that GetMemoryInfo computed. For
        ' example, 25 percent free gives 75 in use, which falls in the Poor band here.
        Dim myMemoryInUsePercent As Integer = (100 - _PercentFreePhysicalMemory)

        ' Set the memory status.
        If myMemoryInUsePercent < 30 Then
            PictureBoxPhysicalMemoryStatus.Image = My.Resources.Excellent
            TextBoxPhysicalMemoryStatus.Text = "Excellent"
        ElseIf myMemoryInUsePercent >= 30 And myMemoryInUsePercent <= 59 Then
            PictureBoxPhysicalMemoryStatus.Image = My.Resources.Good
            TextBoxPhysicalMemoryStatus.Text = "Good"
        ElseIf myMemoryInUsePercent >= 60 Then
            PictureBoxPhysicalMemoryStatus.Image = My.Resources.VeryPoor
            TextBoxPhysicalMemoryStatus.Text = "Poor"
        End If

    End Sub

#End Region

#Region " Private Function: Analyzes the used physical memory. "

    ''' <summary>
    ''' Analyzes the used physical memory.
    ''' </summary>
    Private Sub AnalyzeUsedPhysicalMemory()

        ' Uses looser thresholds than AnalyzePhysicalMemoryStatus, so the same 75 percent in use
        ' rates Good here rather than Poor. Any value below 60, including a negative one, shows
        ' Excellent.
        Dim myMemoryInUsePercent As Integer = (100 - _PercentFreePhysicalMemory)

        If myMemoryInUsePercent < 60 Then
            PictureBoxUsedPhysicalMemory.Image = My.Resources.Excellent
        ElseIf myMemoryInUsePercent >= 60 And myMemoryInUsePercent <= 79 Then
            PictureBoxUsedPhysicalMemory.Image = My.Resources.Good
        ElseIf myMemoryInUsePercent >= 80 Then
            PictureBoxUsedPhysicalMemory.Image = My.Resources.VeryPoor
        End If

    End Sub

#End Region

#Region " Private Sub: Updates the cpu meters. "

    Private Sub TimerCpuLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCpuLoad.Tick

        Dim cpuLoad As Integer

        ' Only processors 0 and 1 have meters, so further logical processors are not shown. If the
        ' count comes back as 0, neither meter changes on this tick.
        If GetCPUNumberOfCPUs() >= 1 Then
            cpuLoad = GetCPULoadPercentage(0)
            LabelCpu0Load.Text = " " & cpuLoad & "%"
            ' The panel height is the idle share of 185 pixels, so it shrinks as load rises. For
            ' example, 25 percent load gives 0.75 * 185 = 138.75, which CInt rounds to 139.
            PanelMeterCpu0Load.Height = CInt(((100 - cpuLoad) / 100) * 185)
        End If
        If GetCPUNumberOfCPUs() >= 2 Then
            cpuLoad = GetCPULoadPercentage(1)
            LabelCpu1Load.Text = " " & cpuLoad & "%"
            PanelMeterCpu1Load.Height = CInt(((100 - cpuLoad) / 100) * 185)
        End If

    End Sub

#End Region

#Region " Private Sub: Displays the cpu information. "

    ''' <summary>
    ''' Displays the cpu information.
    ''' </summary>
    Private Sub DisplayCPUInfo()

        ' Reads the fields that GetCPUInfo sets, so GetCPUInfo must run first. Otherwise the
        ' labels show only their prefixes and empty values.
        LabelNumCpu.Text = ("Number of CPUs/Cores: " & GetCPUNumberOfCPUs())
        LabelManfacturer.Text = ("Mfg: " & _CPUManufacturer)
        LabelDescription.Text = _CPUDescription
        LabelName.Text = _CPUName
        LabelCpuSpeed.Text = ("Speed: " & _CPUSpeed)
        LabelFsbSpeed.Text = ("FSB: " & _CPUFSBSpeed)
        ' Val reads the leading number of the formatted string, so "512 KB" gives 512. An empty
        ' string or "0 bytes" gives 0 and selects the fallback text.
        If Val(_CPUL2CacheSize) > 0 Then
            LabelL2CacheSize.Text = ("L2 Cache: " & _CPUL2CacheSize)
        Else
            LabelL2CacheSize.Text = ("L2 Cache: Not Present or Unknown")
        End If
        If Val(_CPUL2CacheSpeed) > 0 Then
            LabelL2CacheSpeed.Text = ("L2 Cache Speed: " & _CPUL2CacheSpeed)
        Else
            LabelL2CacheSpeed.Text = ("L2 Cache Speed: Unknown")
        End If
        LabelSocket.Text = _CPUSocket

    End Sub

#End Region

#Region " Private Sub: Gets the memory information. "

    ''' <summary>
    ''' Gets the memory information.
    ''' </summary>
    Private Sub GetMemoryInfo()

        ' Lets pending UI messages run before the native call, so other event handlers can run
        ' inside this method.
        Application.DoEvents()

        ' Initialise MEMORYINFO structure.
        _Native.memoryInfo.dwLength = Marshal.SizeOf(_Native.memoryInfo)

        ' Get the memory information.
        NativeMethods.GlobalMemoryStatusEx(_Native.memoryInfo)

        ' Set the class level variables of memory information.
        _TotalPhysicalMemory = _Native.memoryInfo.ullTotalPhys
        ' The totals are copied from the structure in bytes, and the percentages below divide by
        ' them. Math.Round rounds halves to even, so 62.5 becomes 62. For example, 2 GB available
        ' of 8 GB gives 25 percent free and 75 percent used.
        _AvailablePhysicalMemory = _Native.memoryInfo.ullAvailPhys
        _TotalPageFileSize = _Native.memoryInfo.ullTotalPageFile
        _AvailablePageFileSize = _Native.memoryInfo.ullAvailPageFile

        ' Calculate and set the percent free physical memory.
        _PercentFreePhysicalMemory = CInt(Math.Round((_AvailablePhysicalMemory / _TotalPhysicalMemory) * 100))

        ' Calculate and set the percent page file status.
        _PercentUsedPage = CInt(Math.Round(((_TotalPageFileSize - _AvailablePageFileSize) / _TotalPageFileSize) * 100))

        ' Calculate and set the percent used.
        _PercentPhysicalMemoryUsed = 100 - _PercentFreePhysicalMemory

        ' Set _LastPcent.
        _LastPcent = _PercentFreePhysicalMemory

    End Sub

#End Region

#Region " Private Sub: Updates the small form graphs. "

    ''' <summary>
    ''' Updates the small form graphs.
    ''' </summary>
    Private Sub UpdateSmallFormGraphs(ByVal control As PictureBox, ByVal value As Integer)

        ' Maps a percentage onto one of fourteen usage images. Most bands are ten wide, but they
        ' are narrower near each end; for example, 86 falls in 85 to 87. Values outside 0 to 100
        ' reach Case Else and show the lowest image. A Nothing control raises
        ' NullReferenceException, which is caught and ignored, leaving nothing changed.
        Try

            ' Sets the picture box's image based on the value passed, in the following cases.
            Select Case value

                Case 0 To 3

                    control.Image = My.Resources.Usage_001

                Case 4 To 7

                    control.Image = My.Resources.Usage_051

                Case 8 To 12

                    control.Image = My.Resources.Usage_101

                Case 13 To 17

                    control.Image = My.Resources.Usage_151

                Case 18 To 24

                    control.Image = My.Resources.Usage_201

                Case 25 To 34

                    control.Image = My.Resources.Usage_301

                Case 35 To 44

                    control.Image = My.Resources.Usage_401

                Case 45 To 54

                    control.Image = My.Resources.Usage_501

                Case 55 To 64

                    control.Image = My.Resources.Usage_601

                Case 65 To 74

                    control.Image = My.Resources.Usage_701

                Case 75 To 84

                    control.Image = My.Resources.Usage_801

                Case 85 To 87

                    control.Image = My.Resources.Usage_851

                Case 88 To 94

                    control.Image = My.Resources.Usage_901

                Case 95 To 100

                    control.Image = My.Resources.Usage_10

                Case Else

                    control.Image = My.Resources.Usage_001

            End Select

        Catch myNullReferenceException As NullReferenceException
        Catch myArgumentException As ArgumentException
        Catch myOverflowException As OverflowException
        End Try

    End Sub

#End Region

#Region " Private Sub: Updates the page file graph. "

    ''' <summary>
    ''' Updates the page file graph.
    ''' </summary>
    Private Sub UpdatePageFileGraph(ByVal control As PictureBox, ByVal value As Integer)

        ' Uses the same band limits as UpdateSmallFormGraphs, one for one, but draws from the page
        ' file image set. Out-of-range values and a Nothing control behave the same way.
        Try

            ' Sets the picture box's image based on the value passed, in the following cases.
            Select Case value

                Case 0 To 3

                    control.Image = My.Resources.PageFile_00

                Case 4 To 7

                    control.Image = My.Resources.PageFile_05

                Case 8 To 12

                    control.Image = My.Resources.PageFile_10

                Case 13 To 17

                    control.Image = My.Resources.PageFile_15

                Case 18 To 24

                    control.Image = My.Resources.PageFile_20

                Case 25 To 34

                    control.Image = My.Resources.PageFile_30

                Case 35 To 44

                    control.Image = My.Resources.PageFile_40

                Case 45 To 54

                    control.Image = My.Resources.PageFile_50

                Case 55 To 64

                    control.Image = My.Resources.PageFile_60

                Case 65 To 74

                    control.Image = My.Resources.PageFile_70

                Case 75 To 84

                    control.Image = My.Resources.PageFile_80

                Case 85 To 87

                    control.Image = My.Resources.PageFile_85

                Case 88 To 94

                    control.Image = My.Resources.PageFile_90

                Case 95 To 100

                    control.Image = My.Resources.PageFile_100

                Case Else

                    control.Image = My.Resources.PageFile_00

            End Select

        Catch myNullReferenceException As NullReferenceException
        Catch myArgumentException As ArgumentException
        Catch myOverflowException As OverflowException
        End Try

    End Sub

#End Region

#Region " Private Function: Sets up the tool tips. "

    ''' <summary>
    ''' Sets up the tool tips.
    ''' </summary>
    Private Sub SetupToolTip(ByVal myControl As Control, ByVal myTitle As String, ByVal myText As String)

        ' Only the five listed control kinds are passed through. Any other type leaves this as
        ' Nothing when SetToolTip is called.
        Dim myFrameworkElement As Control = Nothing

        ' Place control into framework element.
        If TypeOf myControl Is Panel Then
            myFrameworkElement = myControl
        ElseIf TypeOf myControl Is PictureBox Then
            myFrameworkElement = myControl
        ElseIf TypeOf myControl Is TextBox Then
            myFrameworkElement = myControl
        ElseIf TypeOf myControl Is CheckBox Then
            myFrameworkElement = myControl
        ElseIf TypeOf myControl Is Button Then
            myFrameworkElement = myControl
        End If

        ' ToolTip1 is shared, and its title, icon and balloon style belong to the component rather
        ' than to each control, so every call retitles every hint it shows. Delays are in
        ' milliseconds: a hint appears after one second and stays for five.
        With ToolTip1
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 500
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = myTitle
            .UseFading = True
            .UseAnimation = True
            .StripAmpersands = False
            .SetToolTip(myFrameworkElement, myText)
        End With

    End Sub

#End Region

#Region " Private Sub: Gets the cpu information. "

    ''' <summary>
    ''' Gets the cpu information.
    ''' </summary>
    Private Sub GetCPUInfo()

        Dim mySearcher As ManagementObjectSearcher
        Dim myQuery As SelectQuery
        Dim myCollection As ManagementObjectCollection
        Dim myManagementObject As ManagementObject

        ' Any failure in the query or in reading a property falls to the Catch, which clears the
        ' fields.
        Try

            ' Create the objects.
            myQuery = New SelectQuery("Win32_Processor")
            mySearcher = New ManagementObjectSearcher(myQuery)
            myCollection = mySearcher.Get()

            ' Each processor instance overwrites the same fields, so when several are returned,
            ' the last one's values remain.
            For Each myManagementObject In myCollection

                ' Set _Info.
                _Info = myManagementObject

                ' Call DoEvents.
                Application.DoEvents()

                ' Set properties.
                _CPUAddressWidth = _Info("AddressWidth").ToString.Trim & " bit"
                _CPUDescription = _Info("Description").ToString.Trim
                ' ExtClock is shown as reported with MHz appended, rather than being scaled
                ' through FormatHertz like the other speeds.
                _CPUFSBSpeed = _Info("ExtClock").ToString & " MHz"
                ' L2CacheSize is in kilobytes and is scaled to bytes before formatting. For
                ' example, 512 becomes 524,288, which FormatBytes shows as 512 KB.
                _CPUL2CacheSize = FormatBytes(CDbl(_Info("L2CacheSize")) * 1024)

                ' Speeds are reported in megahertz and scaled to hertz. For example, a
                ' CurrentClockSpeed of 2400 becomes 2.4e9 and formats as 2.40 GHz.
                _CPUL2CacheSpeed = FormatHertz(CDbl(_Info("L2CacheSpeed")) * 1000000)

                _CPUManufacturer = _Info("Manufacturer").ToString.Trim
                _CPUName = _Info("Name").ToString.Trim
                _CPUSocket = _Info("SocketDesignation").ToString.Trim
                _CPUSpeed = FormatHertz(CDbl(_Info("CurrentClockSpeed")) * 1000000)

            Next

            ' Dispose objects.
            mySearcher.Dispose()

        Catch

            ' Resets every field to an empty string, discarding any values the loop had already
            ' set before the failure.
            _CPUAddressWidth = ""
            _CPUDescription = ""
            _CPUFSBSpeed = ""
            _CPUL2CacheSize = ""
            _CPUL2CacheSpeed = ""
            _CPUManufacturer = ""
            _CPUName = ""
            _CPUSocket = ""
            _CPUSpeed = ""

        End Try

    End Sub

#End Region

#Region " Private Function: Gets the cpu load percentage. "

    ''' <summary>
    ''' Gets the cpu load percentage.
    ''' </summary>
    Private Function GetCPULoadPercentage(ByVal cpu As Integer) As Integer

        Try

            ' CInt rounds the Single reading, so 37.5 becomes 38. Indices other than 0 and 1 skip
            ' both returns and reach the end of the function, which yields the Integer default of
            ' 0. A counter that throws also yields 0.
            If cpu = 0 Then Return CInt(PerformanceCounterCpu0.NextValue())
            If cpu = 1 Then Return CInt(PerformanceCounterCpu1.NextValue())

        Catch
            Return 0
        End Try

    End Function

#End Region

#Region " Private Function: Gets the cpu number of cpus. "

    ''' <summary>
    ''' Gets the cpu number of cpus.
    ''' </summary>
    Private Shared Function GetCPUNumberOfCPUs() As Integer

        ' Return the number of CPUs, or the number of Cores if hyper-threading enabled.
        Try
            ' ProcessorCount comes from System.Environment through the Imports and counts logical
            ' processors.
            Return ProcessorCount
        Catch
            Return 0
        End Try

    End Function

#End Region

#Region " Private Sub: Initialises the user controls. "

    ''' <summary>
    ''' Initialises the user controls.
    ''' </summary>
    Private Sub InitializeControls()

        ' Initialise the controls on the form to the correct picture resource.
        PictureBoxAvailablePageFile.Image = My.Resources.Usage_001
        PictureBoxFreePhysicalMemory.Image = My.Resources.Usage_001
        PictureBoxPercentFreePhysicalMemory.Image = My.Resources.Usage_001
        ' Status pictures start at the VeryPoor image and usage graphs at the lowest usage image
        ' until the first readings replace them.
        PictureBoxPageFileStatus.Image = My.Resources.VeryPoor
        PictureBoxPercentUsedPhysicalMemory.Image = My.Resources.Usage_001
        PictureBoxTotalPageFileSize.Image = My.Resources.VeryPoor
        PictureBoxUsedPhysicalMemory.Image = My.Resources.VeryPoor
        PictureBoxPhysicalMemoryStatus.Image = My.Resources.VeryPoor
        PictureBoxTotalPhysicalMemory.Image = My.Resources.VeryPoor

    End Sub

#End Region

#Region " Private Function: Formats bytes. "

    ''' <summary>
    ''' Formats bytes.
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As ULong) As String

        Dim myNumber As Double

        Try

            ' Picks the largest unit the value reaches, using binary multiples of 1024. Gigabytes
            ' keep two decimals, while the smaller units are rounded to whole numbers. For
            ' example, 3,221,225,472 bytes gives 3.00 GB and 5,242,880 gives 5 MB. Any exception
            ' while formatting returns an empty string.
            Select Case bytes

                Case Is >= 1073741824
                    myNumber = bytes / 1073741824
                    Return FormatNumber(myNumber, 2) & " GB"

                Case 1048576 To 1073741823
                    myNumber = bytes / 1048576
                    Return FormatNumber(myNumber, 0) & " MB"

                Case 1024 To 1048575
                    myNumber = bytes / 1024
                    Return FormatNumber(myNumber, 0) & " KB"

                Case 0 To 1023
                    myNumber = bytes
                    Return FormatNumber(myNumber, 0) & " bytes"

                Case Else
                    Return ""

            End Select

        Catch
            Return ""
        End Try

    End Function

#End Region

#Region " Private Function: Formats hertz. "

    ''' <summary>
    ''' Formats hertz.
    ''' </summary>
    Private Shared Function FormatHertz(ByVal hertz As Double) As String

        Dim myNumber As Double

        Try

            ' Uses decimal multiples of 1000. Unlike FormatBytes, MHz and KHz also keep two
            ' decimals; for example, 100,000,000 gives 100.00 MHz. Negative input matches no range
            ' and returns an empty string.
            Select Case hertz

                Case Is >= 1000000000
                    myNumber = hertz / 1000000000
                    Return FormatNumber(myNumber, 2) & " GHz"

                Case 1000000 To 999999999
                    myNumber = hertz / 1000000
                    Return FormatNumber(myNumber, 2) & " MHz"

                Case 1000 To 999999
                    myNumber = hertz / 1000
                    Return FormatNumber(myNumber, 2) & " KHz"

                Case 0 To 999
                    myNumber = hertz
                    Return FormatNumber(myNumber, 0) & " Hz"

                Case Else
                    Return ""

            End Select

        Catch
            Return ""
        End Try

    End Function

#End Region

End Class
