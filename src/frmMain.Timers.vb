' Runs the form's periodic chores and a few on-demand tools. Timers check for updates, show
' uptime, re-read power settings, keep the tray menu labels current and poll for two named
' processes. The process poll switches the tray icon and, when neither process runs, reloads
' configuration and sets the autosave interval that drives savesettings. WndProc answers a hotkey
' by capturing the screen, the active window or a drawn region, as chosen by a registry value the
' three radio buttons write, and saves the image under an images folder named after the current
' time. get_memory_info primes the memory and CPU fields and starts TimerUpdate, whose ticks
' redraw meters, text boxes and ratings from those shared fields, while the hover handlers build
' tooltips from the same text boxes.
Imports System.Net
Imports System.IO
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents RichTextBox1 As RichTextBox
    Public WithEvents RichTextBox2 As RichTextBox
    Public WithEvents RichTextBox3 As RichTextBox
    Public WithEvents RichTextBox4 As RichTextBox

    ''' <summary>
    ''' Interval is reset on every tick, so only the first tick uses the interval set elsewhere;
    ''' after that the check repeats every 600000 ms, which is 10 minutes. updatecheck runs only
    ''' when IsOnline reports a connection, and a skipped check is not retried before the next tick.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Timer6.Interval = 600000
        If IsOnline() Then updatecheck()
    End Sub


    ''' <summary>
    ''' Shows the time since dtBootTime split into its TimeSpan parts. Hours is the hours component,
    ''' not the total, so whole days drop out: 26 h 5 min elapsed shows 2 and 5. An error is passed
    ''' to Err_Handler and cleared so the timer keeps ticking.
    ''' </summary>
    Private Sub UPTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPTime.Tick
        On Error GoTo Err_Handler
        Dim lsp = Date.Now - dtBootTime
        txtLapsedHours.Text = lsp.Hours.ToString
        TextBox20.Text = lsp.Minutes.ToString
        TextBox21.Text = lsp.Seconds.ToString
        Exit Sub
Err_Handler:
        Call Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "Button2_Click")
        Err.Clear()
    End Sub
    Private Sub tmrStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStatus.Tick
        On Error GoTo Err_Handler
        ' Each tick re-reads whether the low-power and power-off phases are enabled, so
        ' mblnStandBy and mblnOff follow changes made in the system settings while the program
        ' runs.
        SystemParametersInfo(SPI_GETLOWPOWERACTIVE, 0, mblnStandBy, 0)
        SystemParametersInfo(SPI_GETPOWEROFFACTIVE, 0, mblnOff, 0)
        Exit Sub
Err_Handler:
        Call Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "Button2_Click")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' MenuItem2 offers the opposite of the current window state, and MenuItem1 follows the hidden
    ''' flag kept as the text "0" or "1" in hidd. A maximized window, or any other text in hidd,
    ''' leaves the matching label as it was.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo Err_Handler
        If Me.WindowState = FormWindowState.Minimized Then
            MenuItem2.Text = "Restore"
        End If
        If Me.WindowState = FormWindowState.Normal Then
            MenuItem2.Text = "Minimize"
        End If
        If hidd.Text = "0" Then
            MenuItem1.Text = "Hide"
        End If
        If hidd.Text = "1" Then
            MenuItem1.Text = "Show"
        End If
        Exit Sub
Err_Handler:
        Call Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "Button2_Click")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Polls the process list by name on each tick and sets the status text and tray icon from the
    ''' result.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim running As Boolean
        Dim running2 As Boolean
        Dim autsavetimer1 As Int32 = 0
        running = isProcessRunning("arma", False)
        running2 = isProcessRunning("arma_server", False)

        ' The server name is tested first, so when both processes run the server state wins. The
        ' tray icon is copied from NotifyIcon2 or NotifyIcon5 rather than loaded from a file.
        If running2 = True Then
            servertates.Text = "arma_server.exe Activated"
            Me.NotifyIcon1.Icon = Me.NotifyIcon2.Icon
            Me.NotifyIcon1.Text = "arma_server.exe is Running"
            SetProcessWorkingSetSize()
        ElseIf running = True Then
            servertates.Text = "arma.exe Activated"
            Me.NotifyIcon1.Icon = Me.NotifyIcon5.Icon
            Me.NotifyIcon1.Text = "arma.exe is Running"
            SetProcessWorkingSetSize()
        Else
            ' With neither process found the tray falls back to the form's own icon. Only in this
            ' branch is currentconfig called and the autosave interval changed, so a new
            ' autosavetime value takes effect on a tick with no server running.
            servertates.Text = "No Server State"
            Me.NotifyIcon1.Icon = Me.Icon
            Me.NotifyIcon1.Text = servertates.Text
            currentconfig()
            ' This runs only while no server process is found and CheckBox2 is enabled. A box that
            ' is empty, not a number, or outside 1 to 35791 minutes keeps the current interval:
            ' Timer.Interval rejects 0 or less, and anything above 35791 overflows Int32.
            If IsNumeric(autosavetime.Text) AndAlso CDbl(autosavetime.Text) >= 1 AndAlso CDbl(autosavetime.Text) < 35791.5 AndAlso CheckBox2.Enabled Then
                autsavetimer1 = CInt(autosavetime.Text)
                ' Minutes become milliseconds, so 5 gives 5 × 1000 × 60 = 300000.
                Autosavetimer.Interval = autsavetimer1 * 1000 * 60
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the settings each time this timer fires; its interval comes from the minutes in
    ''' autosavetime through Timer2_Tick.
    ''' </summary>
    Private Sub Autosavetimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Autosavetimer.Tick
        savesettings()
    End Sub

    ''' <summary>
    ''' Returns True when at least one process with the given name (without the .exe extension)
    ''' exists on the local machine, or on MachineName when one is given. With endprocess True each
    ''' match is killed in turn, and the first kill that throws shows a message and returns False at
    ''' once, leaving any later matches running. Any other exception, such as an unreachable remote
    ''' machine, is caught and the result stays False.
    ''' </summary>
    Function isProcessRunning(ByVal proc As String, ByVal endprocess As Boolean, Optional ByVal MachineName As String = "") As Boolean
        ' Check if the process is running.
        Dim isProcRunning As Boolean = False
        Dim procs() As Process
        Dim iCtr As Int32 = 0

        Try
            If MachineName = "" Then
                procs = Process.GetProcessesByName(proc)
            Else
                procs = Process.GetProcessesByName(proc, MachineName)
            End If

            If procs.Length >= 1 Then

                ' Kill the processes.

                If endprocess = True Then
                    For iCtr = 0 To procs.Length - 1
                        Try
                            procs(iCtr).Kill()
                        Catch excProc As Exception
                            MsgBox("An error occurred while trying to kill the processes." & ControlChars.CrLf & excProc.ToString)
                            Return False
                        End Try
                    Next
                End If
                ' Return True indicating the process is running.
                isProcRunning = True
            Else
                ' Return False indicating the process is not running.
                isProcRunning = False
            End If
        Catch excError As Exception
        End Try

        Return isProcRunning
    End Function

    ''' <summary>
    ''' Passes the images folder path to Process.Start, which opens it through the shell; WndProc
    ''' creates this folder on the first hotkey press.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start(My.Application.Info.DirectoryPath & "\images")

    End Sub

    ''' <summary>
    ''' Only WM_HOTKEY is acted on here, and every message, hotkey or not, still reaches
    ''' MyBase.WndProc afterwards. The mode comes from the screencapscChoice registry value that the
    ''' radio buttons write: 1 saves the whole screen, 2 the active window, and 3 a region chosen on
    ''' an overlay form.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        On Error GoTo Err_Handler
        If m.Msg = WM_HOTKEY Then
            Dim imgName As String = ""
            Dim dt As String = ""
            Dim savePath As String = ""
            ' The folder is created on demand so the saves below always have a target directory.
            If Not Directory.Exists(My.Application.Info.DirectoryPath & "\images\") Then
                Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\images")
            End If

            Select Case Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("screencapscChoice")
                Case Is = 1
                    ' Slashes and colons cannot appear in a file name, so they are swapped out; a
                    ' time such as 10:05:07 becomes 10.05.07. The rest of the text follows the
                    ' current culture's date format.
                    dt = Now.ToString.Replace("/", "-")
                    dt = dt.ToString.Replace(":", ".")
                    ' The extension is the selected item's text exactly as shown, so "Png" gives a
                    ' file ending in .Png.
                    savePath = IO.Path.Combine(My.Application.Info.DirectoryPath, "images", dt & "." & CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex)))
                    ' Only the six listed names write a file; an item with any other text writes
                    ' nothing, yet the preview and path box below are still updated.
                    Select Case CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex))
                        Case Is = "Gif"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Gif)
                        Case Is = "Png"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Png)
                        Case Is = "Jpeg"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Jpeg)
                        Case Is = "Tiff"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Tiff)
                        Case Is = "Bmp"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Bmp)
                        Case Is = "Emf"
                            sc.CaptureScreen().Save(savePath, Imaging.ImageFormat.Emf)
                    End Select
                    ' The preview is a fresh capture taken after the save, not the bitmap that was
                    ' just written.
                    screencapPicture.Image = sc.CaptureScreen
                    TextBox5.Text = savePath

                Case Is = 2
                    dt = Now.ToString.Replace("/", "-")
                    dt = dt.ToString.Replace(":", ".")
                    savePath = IO.Path.Combine(My.Application.Info.DirectoryPath, "images", dt & "." & CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex)))
                    Select Case CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex))
                        Case Is = "Gif"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Gif)
                        Case Is = "Png"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Png)
                        Case Is = "Jpeg"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Jpeg)
                        Case Is = "Tiff"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Tiff)
                        Case Is = "Bmp"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Bmp)
                        Case Is = "Emf"
                            sc.captureActiveWindow().Save(savePath, Imaging.ImageFormat.Emf)
                    End Select
                    screencapPicture.Image = sc.captureActiveWindow()
                    TextBox5.Text = savePath

                ' Region mode takes two presses. The first freezes the full screen into
                ' screencapimage.img, sets f2Open and shows screencapgrab over the primary screen
                ' with that image as its background, so the region is drawn on a still picture.
                Case Is = 3
                    If Not screencapimage.f2Open Then
                        screencapimage.img = sc.CaptureScreen
                        screencapimage.f2Open = True
                        With My.Forms.screencapgrab
                            .Bounds = Screen.PrimaryScreen.Bounds
                            .BackgroundImage = screencapimage.img
                            .Show()
                        End With
                    ElseIf screencapimage.regionDrawn Then
                        dt = Now.ToString.Replace("/", "-")
                        dt = dt.ToString.Replace(":", ".")
                        savePath = IO.Path.Combine(My.Application.Info.DirectoryPath, "images", dt & "." & CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex)))

                        Select Case CStr(screencapFiletype.Items(screencapFiletype.SelectedIndex))
                            Case Is = "Gif"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Gif)
                            Case Is = "Png"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Png)
                            Case Is = "Jpeg"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Jpeg)
                            Case Is = "Tiff"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Tiff)
                            Case Is = "Bmp"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Bmp)
                            Case Is = "Emf"
                                sc.CaptureDeskTopRectangle().Save(savePath, Imaging.ImageFormat.Emf)
                        End Select
                        screencapPicture.Image = sc.CaptureDeskTopRectangle
                        TextBox5.Text = savePath
                        ' Closing the overlay after the save ends the region step.
                        My.Forms.screencapgrab.Close()
                    End If
            End Select

            ' An empty savePath means nothing was saved on this press, so the editor is not
            ' started. The path is wrapped in quotes because the time-based file name can contain
            ' spaces.
            If (savePath <> "") And (screencaprb4.Checked = True) Then
                Process.Start("mspaint.exe", """" & savePath & """")
            End If
        End If
        MyBase.WndProc(m)
        Exit Sub
' A failing step is reported through Err_Handler, and Resume Next continues with the statement
' after it, so the rest of the handler, including MyBase.WndProc, can still run.
Err_Handler:
        Call Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "WndProc")
        Err.Clear()
        Resume Next
    End Sub
    'radio button control subs
    Private Sub screencaprb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screencaprb2.CheckedChanged
        ' While loading is True the handler returns at once, so setting the buttons then writes
        ' nothing to the registry. Clearing the other two buttons raises their handlers too, but
        ' they find themselves unchecked and do nothing. The stored value 2 selects active-window
        ' capture in WndProc.
        If loading Then Exit Sub
        If screencaprb2.Checked = True Then
            screencaprb1.Checked = False
            screencaprb3.Checked = False
            Registry.LocalMachine.CreateSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").SetValue("screencapscChoice", 2)
        End If
    End Sub

    ''' <summary>
    ''' Value 1 selects full-screen capture in WndProc. CreateSubKey opens the key under
    ''' HKEY_LOCAL_MACHINE, creating it first if it is missing.
    ''' </summary>
    Private Sub screencaprb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screencaprb1.CheckedChanged
        If loading Then Exit Sub
        If screencaprb1.Checked = True Then
            screencaprb2.Checked = False
            screencaprb3.Checked = False
            Registry.LocalMachine.CreateSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").SetValue("screencapscChoice", 1)
        End If
    End Sub
    ''' <summary>
    ''' Value 3 selects the two-press region capture in WndProc.
    ''' </summary>
    Private Sub screencaprb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screencaprb3.CheckedChanged
        If loading Then Exit Sub
        If screencaprb3.Checked = True Then
            screencaprb2.Checked = False
            screencaprb1.Checked = False
            Registry.LocalMachine.CreateSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").SetValue("screencapscChoice", 3)
        End If
    End Sub

    'cpu memory information
    Public Sub get_memory_info()
        ' The OS major version is stored before any analysis runs, because AnalyzePhysicalMemory
        ' picks its thresholds from it. GetMemoryInfo and GetCPUInfo fill the fields before the
        ' timers start, so the first tick draws real values.
        InitializeControls()                ' Zero the labels and set control properties.
        _OperatingSystemMajorVersion = Environment.OSVersion.Version.Major
        Application.DoEvents()              ' Allow Windows to finish.

        GetMemoryInfo()                     ' Get Memory Info.
        GetCPUInfo()                        ' Get CPU Info.
        DisplayCPUInfo()                    ' DIsplay CPU info.

        TimerUpdate.Start()                 ' Start updating Memory information.
        TimerCpuLoad.Start()               ' Start updating CPu Load information.

        ' With one CPU the second load meter is hidden, and the info box widens by the first load
        ' box's width plus 5 pixels and moves to the hidden box's X position to fill its space. A
        ' count below 1 matches neither branch and leaves visibility unchanged.
        If GetCPUNumberOfCPUs = 1 Then
            ' Only display output for a single processor.
            GroupBoxCpu0Load.Visible = True
            PanelMeterCpu0Load.Visible = True
            PanelMeterCpu0LoadBackground.Visible = True
            LabelCpu0Load.Visible = True

            GroupBoxCpu1Load.Visible = False
            PanelMeterCpu1Load.Visible = False
            PanelMeterCpu1LoadBackground.Visible = False
            LabelCpu1Load.Visible = False

            'resize the small groupbox
            GroupBoxCpuInfo.Size = New Size((GroupBoxCpuInfo.Width + GroupBoxCpu0Load.Width + 5), GroupBoxCpuInfo.Height)
            GroupBoxCpuInfo.Location = New Point(GroupBoxCpu1Load.Location.X, GroupBoxCpuInfo.Location.Y)

            Application.DoEvents()
        ElseIf GetCPUNumberOfCPUs() >= 2 Then
            GroupBoxCpu0Load.Visible = True
            PanelMeterCpu0Load.Visible = True
            PanelMeterCpu0LoadBackground.Visible = True
            LabelCpu0Load.Visible = True

            GroupBoxCpu1Load.Visible = True
            PanelMeterCpu1Load.Visible = True
            PanelMeterCpu1LoadBackground.Visible = True
            LabelCpu1Load.Visible = True


            Application.DoEvents()
        End If

    End Sub
    ''' <summary>
    ''' Adds one ListView3 row per ready drive, numbered from 0 across ready drives only, then sets
    ''' the OS and memory labels. A drive that is not ready adds no row and no size to the totals.
    ''' </summary>
    Public Sub get_info()
        Dim i As Integer = 0
        Dim lst As ListViewItem
        Dim hostname As String
        Dim ipadress As IPAddress()
        Dim objIPHostEntry As System.Net.IPHostEntry
        Dim diskcount As Integer = 0

        objIPHostEntry = System.Net.Dns.GetHostEntry(System.Environment.MachineName)
        ipadress = objIPHostEntry.AddressList
        Dim osVersion As String = My.Computer.Info.OSVersion
        Dim osName As String = My.Computer.Info.OSFullName
        Dim totalsize As Integer = 0
        Dim fullsize As Integer = 0
        Dim FreeSpace As Integer = 0
        Dim FullFreeSpace As Integer = 0

        For Each Drive In My.Computer.FileSystem.Drives
            If Drive.IsReady Then
                lst = ListView3.Items.Add(CStr(i))
                lst.SubItems.Add(Drive.Name.ToString)
                i = i + 1
                ' Sizes are bytes divided by 1024 three times, giving GB rounded to 4 decimals in
                ' each row.
                lst.SubItems.Add(Math.Round(Drive.TotalSize / 1024 / 1024 / 1024, 4) & " GB")
                lst.SubItems.Add(Math.Round(Drive.AvailableFreeSpace / 1024 / 1024 / 1024, 4) & " GB")
                lst.SubItems.Add(Drive.DriveFormat)
                ' fullsize and FullFreeSpace are Integers, so each Double sum is rounded to a
                ' whole number as it is stored: drives of 465.7637 and 931.5107 GB give 466, then
                ' 466 + 931.5107 = 1397.5107, stored as 1398.
                fullsize = fullsize + Math.Round(Drive.TotalSize / 1024 / 1024 / 1024, 4)
                FullFreeSpace = FullFreeSpace + Math.Round(Drive.AvailableFreeSpace / 1024 / 1024 / 1024, 4)
                ' The total labels are rewritten for every ready drive, so they show the running
                ' sum and end with the full one; with no ready drive they keep their previous
                ' text.
                Label90.Text = "Total Space: " & fullsize & " GB"
                Label89.Text = "Total Free Space: " & FullFreeSpace & " GB"
            End If
        Next

        Label82.Text = osName & vbCrLf
        Label41.Text = osVersion & vbCrLf
        ' Memory figures are bytes divided by 1024 twice, giving MB rounded to 4 decimals.
        Label83.Text = Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024, 4) & " MB" & vbCrLf ' /*** 1 MegaByte = 1048576 Bytes   ***'
        Label84.Text = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024, 4) & " MB" & vbCrLf
        Label86.Text = Math.Round(My.Computer.Info.AvailableVirtualMemory / 1024 / 1024, 4) & " MB" & vbCrLf
        Label85.Text = Math.Round(My.Computer.Info.TotalVirtualMemory / 1024 / 1024, 4) & " MB" & vbCrLf
    End Sub

    ''' <summary>
    ''' Chooses the tooltip by the sender's Name. PanelMeterUsedPhysicalMemory, its background and
    ''' PanelMeterUsedPageBackground are wired to this handler but match no branch, so hovering them
    ''' sets no tooltip.
    ''' </summary>
    Private Sub PanelHover_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        PanelMeterCpu0Load.MouseHover, _
        PanelMeterCpu0LoadBackground.MouseHover, _
        PanelMeterCpu1Load.MouseHover, _
        PanelMeterCpu1LoadBackground.MouseHover, _
        PanelMeterUsedPhysicalMemory.MouseHover, _
        PanelMeterUsedPhysicalMemoryBackground.MouseHover, _
        PanelMeterFreePhysicalMemory.MouseHover, _
        PanelMeterUsedPageFile.MouseHover, _
        PanelFreePhysicalMemoryBackground.MouseHover, _
        PanelMeterUsedPageBackground.MouseHover

        ' Define a set of tooltips...
        Dim sender_controlname As String = (CType(sender, Panel).Name)

        If sender_controlname = PanelMeterCpu0LoadBackground.Name Then
            SetupToolTip(PanelMeterCpu0LoadBackground, _
                          "CPU 0 Load %", _
                          "This shows the instantaneous load for CPU 0. A performance counter is " & System.Environment.NewLine & _
                          "polled ever 500 milliseconds to update the graph.")
        ElseIf sender_controlname = PanelMeterCpu0Load.Name Then
            SetupToolTip(PanelMeterCpu0Load, _
                      "CPU 0 Load %", _
                      "This shows the instantaneous load for CPU 0. A performance counter is " & System.Environment.NewLine & _
                      "polled ever 500 milliseconds to update the graph.")


        ElseIf sender_controlname = PanelMeterCpu1LoadBackground.Name Then
            SetupToolTip(PanelMeterCpu1LoadBackground, _
                          "CPU 1 Load %", _
                          "This shows the instantaneous load for CPU 1. A performance counter is " & System.Environment.NewLine & _
                          "polled ever 500 milliseconds to update the graph.")
        ElseIf sender_controlname = PanelMeterCpu1Load.Name Then
            SetupToolTip(PanelMeterCpu1Load, _
                           "CPU 1 Load %", _
                           "This shows the instantaneous load for CPU 1. A performance counter is " & System.Environment.NewLine & _
                           "polled ever 500 milliseconds to update the graph.")

        ElseIf sender_controlname = PanelFreePhysicalMemoryBackground.Name Then
            SetupToolTip(PanelFreePhysicalMemoryBackground, _
                           "Free Physical Memory %", _
                           "This show the percentage of free physical memory available to " & System.Environment.NewLine & _
                           "Windows. This is polled every 500 milliseconds.")
        ElseIf sender_controlname = PanelMeterFreePhysicalMemory.Name Then
            SetupToolTip(PanelMeterFreePhysicalMemory, _
                           "Free Physical Memory %", _
                           "This show the percentage of free physical memory available to " & System.Environment.NewLine & _
                           "Windows. This is polled every 500 milliseconds.")

        ElseIf sender_controlname = PanelMeterUsedPageFile.Name Then
            SetupToolTip(PanelMeterUsedPageFile, _
                            "Used Page File", _
                            "Shows the percentage of the page file that is in use. If this percentage is high, " & System.Environment.NewLine & _
                            "consider increasing the size of the page file or adding more physical memory.")
        End If
    End Sub

    ''' <summary>
    ''' The memory boxes' tooltips: each picture and text box pair shows what it measures and its
    ''' current figure. The hover also records the mouse position that the page-file analysis
    ''' needs before it sets its advice.
    ''' </summary>
    Private Sub BoxHover_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        PictureBoxAvailablePageFile.MouseHover, TextBoxAvailablePageFile.MouseHover, _
        PictureBoxFreePhysicalMemory.MouseHover, TextBoxFreePhysicalMemory.MouseHover, _
        PictureBoxPageFileStatus.MouseHover, TextBoxPageFileStatus.MouseHover, _
        PictureBoxPercentFreePhysicalMemory.MouseHover, TextBoxPercentFreePhysicalMemory.MouseHover, _
        PictureBoxPercentUsedPhysicalMemory.MouseHover, TextBoxPercentUsedPhysicalMemory.MouseHover, _
        PictureBoxPhysicalMemoryStatus.MouseHover, TextBoxPhysicalMemoryStatus.MouseHover, _
        PictureBoxTotalPageFileSize.MouseHover, TextBoxTotalPageFile.MouseHover, _
        PictureBoxTotalPhysicalMemory.MouseHover, TextBoxTotalPhysicalMemory.MouseHover, _
        PictureBoxUsedPhysicalMemory.MouseHover, TextBoxUsedPhysicalMemory.MouseHover

        _MousePosition = Control.MousePosition
        Dim hovered As Control = CType(sender, Control)
        ' Stripping both prefixes gives each picture and text box pair one key, so
        ' PictureBoxFreePhysicalMemory and TextBoxFreePhysicalMemory both become
        ' FreePhysicalMemory. The total page-file pair still differs after stripping, as
        ' TotalPageFileSize and TotalPageFile, so that case lists both. The figures are read from
        ' the text boxes as TimerUpdate_Tick last filled them.
        Select Case hovered.Name.Replace("PictureBox", "").Replace("TextBox", "")
            Case "AvailablePageFile"
                SetupToolTip(hovered, "Available Page File", "The part of the page file not in use: " & TextBoxAvailablePageFile.Text)
            Case "FreePhysicalMemory"
                SetupToolTip(hovered, "Free Physical Memory", "The physical memory not in use: " & TextBoxFreePhysicalMemory.Text)
            Case "PageFileStatus"
                SetupToolTip(hovered, "Page File Status", TextBoxPageFileStatus.Text)
            Case "PercentFreePhysicalMemory"
                SetupToolTip(hovered, "Free Physical Memory %", "The percentage of physical memory not in use: " & TextBoxPercentFreePhysicalMemory.Text)
            Case "PercentUsedPhysicalMemory"
                SetupToolTip(hovered, "Used Physical Memory %", "The percentage of physical memory in use: " & TextBoxPercentUsedPhysicalMemory.Text)
            Case "PhysicalMemoryStatus"
                SetupToolTip(hovered, "Physical Memory Status", "Below 30 % of the physical memory in use is excellent, 30 to 59 % good, 60 % and more poor: " & TextBoxPhysicalMemoryStatus.Text)
            Case "TotalPageFileSize", "TotalPageFile"
                SetupToolTip(hovered, "Total Page File", "The size of the page file: " & TextBoxTotalPageFile.Text)
            Case "TotalPhysicalMemory"
                SetupToolTip(hovered, "Total Physical Memory", "The physical memory installed: " & TextBoxTotalPhysicalMemory.Text)
            Case "UsedPhysicalMemory"
                SetupToolTip(hovered, "Used Physical Memory", "The physical memory in use: " & TextBoxUsedPhysicalMemory.Text)
        End Select
    End Sub

    ''' <summary>
    ''' GetMemoryInfo refreshes the underscore fields that every line below reads, so it has to run
    ''' first on each tick.
    ''' </summary>
    Private Sub TimerUpdate_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerUpdate.Tick
        ' Get latest performance data
        GetMemoryInfo()
        ' Allow Windows to finish before continuing
        Application.DoEvents()

        ' Morph the Memory Panels into a text value
        ' ----------------------------------
        ' Free Physical Memory (% -available-)
        ' ----------------------------------
        PanelMeterUsedPhysicalMemory.Height = ((100 - _PercentPhysicalMemoryUsed) / 100) * 185
        LabelUsedPhysicalMemory.Text = " " & _PercentPhysicalMemoryUsed & "%"

        ' Each meter's height is the complementary percentage of a 185-pixel scale: 37 % free
        ' gives (100 − 37) / 100 × 185 = 116.55, stored as 117 because Height is an Integer. The
        ' used-memory and page-file meters use the same formula.
        PanelMeterFreePhysicalMemory.Height = ((100 - _PercentFreePhysicalMemory) / 100) * 185
        LabelFreePhysicalMemory.Text = " " & _PercentFreePhysicalMemory & "%"

        ' ----------------------------------
        ' Used Page File (% -used-)
        ' ----------------------------------
        PanelMeterUsedPageFile.Height = ((100 - _PercentUsedPage) / 100) * 185
        LabelUsedPageFile.Text = " " & _PercentUsedPage & "%"


        ' Morph the Memory values into text
        ' ----------------------------------
        ' Physical Memory
        ' ----------------------------------
        TextBoxTotalPhysicalMemory.Text = FormatBytes(_TotalPhysicalMemory)
        TextBoxFreePhysicalMemory.Text = FormatBytes(_AvailablePhysicalMemory)

        ' ----------------------------------
        ' Page File
        ' ----------------------------------
        TextBoxTotalPageFile.Text = FormatBytes(_TotalPageFileSize)
        TextBoxAvailablePageFile.Text = FormatBytes(_AvailablePageFileSize)

        ' ----------------------------------
        ' Memory (small screen version)
        ' ----------------------------------
        TextBoxPercentFreePhysicalMemory.Text = _PercentFreePhysicalMemory & " %"
        ' The used percentage is derived as 100 minus the free figure rather than taken from
        ' _PercentPhysicalMemoryUsed, so these two boxes add to 100. The used bytes are likewise
        ' total minus available.
        TextBoxPercentUsedPhysicalMemory.Text = (100 - _PercentFreePhysicalMemory) & " %"
        TextBoxUsedPhysicalMemory.Text = FormatBytes(_TotalPhysicalMemory - _AvailablePhysicalMemory)

        ' ----------------------------------
        ' Morph values into graphs
        ' ----------------------------------
        UpdatePageFileGraph(PictureBoxAvailablePageFile, 100 - _PercentUsedPage)

        ' The graphs take percentages; the page-file graph above is given the free share, 100
        ' minus _PercentUsedPage.
        UpdateSmallFormGraphs(PictureBoxFreePhysicalMemory, _PercentFreePhysicalMemory)
        UpdateSmallFormGraphs(PictureBoxPercentFreePhysicalMemory, _PercentFreePhysicalMemory)
        UpdateSmallFormGraphs(PictureBoxPercentUsedPhysicalMemory, _PercentPhysicalMemoryUsed)


        ' ----------------------------------
        ' Analyze Memory Status
        ' ----------------------------------
        AnalyzePhysicalMemory()
        ' The analyses run after every field and text box has been refreshed, so each one rates
        ' the values from this tick.
        AnalyzePageFileStatus()
        AnalyzePhysicalMemoryStatus()
        AnalyzeUsedPhysicalMemory()
        AnalyzePageFileSize()

        ' Allow Windows to finish before continuing
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rates the installed memory by choosing the image for PictureBoxTotalPhysicalMemory, with
    ''' thresholds that depend on the OS major version stored by get_memory_info. A major version
    ''' below 5 matches neither branch and leaves the image unchanged.
    ''' </summary>
    Private Sub AnalyzePhysicalMemory()
        'Current Physical Memory Installed
        If _OperatingSystemMajorVersion = 5 Then
            'Suggested for Windows XP, 2000 Servers and 2003 Servers
            Select Case _TotalPhysicalMemory \ 1024
                Case Is < 524288 '512 MB - Very Poor
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.VeryPoor
                ' The total is rated in KB: 524288 KB is 512 MB and 1048576 KB is 1 GB. Select Case takes the first
                ' match, so exactly 1048576 rates Good.
                Case 524288 To 1048576 '512 MB - 1GB - Marginal
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.Good
                Case Is >= 1048576 '1 GB and more - Excellent
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.Excellent
            End Select
        ElseIf _OperatingSystemMajorVersion >= 6 Then
            'Suggested for Vista and Windows 7
            Select Case _TotalPhysicalMemory \ 1024
                ' The \ operator divides by 1024 and drops the remainder, so the total is compared
                ' in whole KB. Here 1048575 through 1572865 KB rates Good, which takes in exactly
                ' 1 GB (1048576 KB) and exactly 1.5 GB (1572864 KB); 1048574 KB rates VeryPoor,
                ' and 1572866 KB or more rates Excellent.
                Case Is < 1048575    '1 GB - Very Poor
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.VeryPoor
                Case 1048575 To 1572865 '1 GB - 1.5 GB - Marginal
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.Good
                Case Is >= 1572866 '1.5 GB and more - Excellent
                    Me.PictureBoxTotalPhysicalMemory.Image = My.Resources.Excellent
            End Select
        End If
    End Sub
End Class
