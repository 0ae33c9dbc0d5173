' Handles clicks on the lvwServices list, a search box that scrolls that list, detection of the
' Windows version, a tree of network interfaces, listing of mod folders, starting a server process
' and editing four message strings kept in the registry. The list handlers copy columns of the
' selected row into Label36, tbHost and tbPort, then pass control to joinlistserver_Click or
' btQuery_Click. The interface tree stores each NetworkInterface in its node's Tag, and selecting
' a node sets the shared _currentInterface, so a node must be selected before
' ShowInterfaceDetails_Click reads it. serverrestart builds a command line from form controls and
' either writes a looping batch file or starts the executable directly. The message editors read
' and write named values under one key in HKEY_LOCAL_MACHINE.
Imports System.IO
Imports System.Net.sockets
Imports System.Text
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports AlvaTro
Imports System.Threading
Imports System.Threading.Thread
Imports System.Net.NetworkInformation
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Deployment.Application
Imports System.Deployment

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the contact whose host matches the selected row and opens the join view for it. The
    ''' list is disabled while this runs, and every exit path below enables it again.
    ''' </summary>
    Private Sub DedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DedToolStripMenuItem.Click
        On Error GoTo Err_Handle
        Me.lvwServices.Enabled = False
        Dim Item As ListViewItem
        Dim iRecsAffected As Double
        With lvwServices
            Dim lvwItems As ListView.SelectedListViewItemCollection = .SelectedItems
            Dim iNumItems As Integer = lvwItems.Count
            ' The count is compared as a string, so "0" is the case with no selected rows, and the
            ' method leaves at once.
            Select Case iNumItems.ToString
                Case Is = "0"
                    Me.lvwServices.Enabled = True
                    Exit Sub
                Case Else
                    iRecsAffected = 0
                    ' Each selected row overwrites Label36, so with several rows selected the host
                    ' in column 4 of the last row is the one searched for.
                    For Each Item In lvwItems
                        Label36.Text = Item.SubItems(4).Text
                        Thread.Sleep(0)
                    Next Item
            End Select
        End With
        ' The loop ends when armahost shows the same host text that was copied into Label36
        ' from the selected row, or when every contact has been shown once without it.
        Dim iTries As Integer = 0
        Do Until armahost.Text = Label36.Text Or iTries > cColContacts.Count
            ' cIntCurContact wraps to 0 at the end and is then raised by one before display, so
            ' contacts are visited as 1 to Count. For example, with Count 3 and cIntCurContact 3,
            ' it becomes 0, then 1, and contact 1 is shown.
            If cIntCurContact >= cColContacts.Count Then cIntCurContact = 0
            If cIntCurContact < cColContacts.Count Then
                cIntCurContact += 1
                displayCurrentContact(False)
            End If
            ' The loop stops once iTries passes Count, so at most Count + 1 contacts are displayed
            ' before giving up.
            iTries += 1
            Thread.Sleep(0)
        Loop
        ' When no contact matched the host, the method leaves without switching tabs or joining.
        If armahost.Text <> Label36.Text Then
            Me.lvwServices.Enabled = True
            Exit Sub
        End If
        ' The third tab of TabControl1 and the second tab of TabControl3 are selected before
        ' joinlistserver_Click runs, so the join happens with that view showing.
        TabControl1.SelectTab(2)
        TabControl3.SelectTab(1)
        joinlistserver_Click(Me, EventArgs.Empty)
        Me.lvwServices.Enabled = True
        Exit Sub
' Any error is passed to Err_Handler and execution resumes at the statement after the one that
' failed, so later steps still run after a failure.
Err_Handle:
        Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "DedToolStripMenuItem_Click")
        Err.Clear()
        Resume Next
    End Sub

    ''' <summary>
    ''' For each selected row, the host in column 4 and the port in column 13 go into tbHost and
    ''' tbPort, and then a query runs. With several rows selected, there is one message box and one
    ''' query per row.
    ''' </summary>
    Private Sub ShowServerInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowServerInfoToolStripMenuItem.Click
        On Error GoTo Err_Handler
        Dim Item As ListViewItem
        Dim iRecsAffected As Double

        With lvwServices
            Dim lvwItems As ListView.SelectedListViewItemCollection = .SelectedItems
            Dim iNumItems As Integer = lvwItems.Count
            Select Case iNumItems.ToString
                Case Is = "0" ' No rows selected.
                    Exit Sub
                Case Else
                    iRecsAffected = 0
                    For Each Item In lvwItems
                        ' Here Label36 gets column 1 of the row, whereas the join handler above
                        ' puts column 4 there.
                        Label36.Text = Item.SubItems(1).Text
                        Thread.Sleep(0)
                        Me.TabControl3.SelectTab(0)
                        Me.tbHost.Text = Item.SubItems(4).Text
                        Me.tbPort.Text = Item.SubItems(13).Text
                        ' The message box blocks until it is dismissed, so the query below starts
                        ' only after the user closes it.
                        MsgBox(Item.SubItems(4).Text)
                        btQuery_Click(Me, EventArgs.Empty)

                    Next Item

            End Select
        End With
        Exit Sub
Err_Handler:
        ' Errors are logged, and Resume Next continues with the following statement, so a failure
        ' on one row does not stop the loop.
        Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "ShowServerInfoToolStripMenuItem_Click")
        Err.Clear()
        Resume Next
    End Sub

    ''' <summary>
    ''' Scrolls lvwServices so that the first item matching the typed text is at the top of the
    ''' view.
    ''' </summary>
    Private Sub TextBox17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.TextChanged
        On Error GoTo Err_Handler
        Dim IT As ListViewItem
        Select Case lvwServices.Items.Count.ToString
            ' With an empty list there is nothing to search, and the label is left unchanged.
            Case Is = "0"
                Exit Sub
            Case Else
                ' The search covers the sub-items, starts at index 0 and is a prefix search, so
                ' typing "ab" matches the first row with any column beginning with "ab".
                IT = lvwServices.FindItemWithText(TextBox17.Text, True, 0, True)
                If Not IT Is Nothing Then
                    lvwServices.TopItem = IT     'scroll list so that searched service is on top
                Else
                    ' Label35 is written only on a miss; a later match leaves its text as it was.
                    Label35.Text = "No item found"
                End If
        End Select
        Exit Sub
Err_Handler:
        Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "TextBox17_TextChanged")
        Err.Clear()
        Resume Next
    End Sub

#Region "CheckServers"
    ''' <summary>
    ''' The name is recomputed from Environment.OSVersion on each read.
    ''' </summary>
    Public Shared ReadOnly Property nWindowsVersion() As String
        Get
            Return GetOSVersion()
        End Get
    End Property

    ''' <summary>
    ''' Maps the platform and the major and minor version numbers to a Windows name with the service
    ''' pack text appended. For example, Win32NT 6.1 gives "Windows 7 " followed by the service
    ''' pack.
    ''' </summary>
    Public Shared Function GetOSVersion() As String
        Dim strVersion As String = "Unknown"
        Select Case System.Environment.OSVersion.Platform
            Case PlatformID.Win32S
                Return "Windows 3.1 " & Environment.OSVersion.ServicePack & ""
            Case PlatformID.Win32Windows
                Select Case Environment.OSVersion.Version.Minor
                    Case 0
                        Return "Windows 95 " & Environment.OSVersion.ServicePack & ""
                    Case 10
                        Return "Windows 98 " & Environment.OSVersion.ServicePack & ""
                    Case 90
                        Return "Windows ME " & Environment.OSVersion.ServicePack & ""
                    Case Else
                        Return "Unknown " & Environment.OSVersion.ServicePack & ""
                End Select
            Case PlatformID.Win32NT
                Select Case Environment.OSVersion.Version.Major
                    Case 3
                        Return "Windows NT 3.51 " & Environment.OSVersion.ServicePack & ""
                    Case 4
                        Return "Windows NT 4.0 " & Environment.OSVersion.ServicePack & ""
                    ' For major 5 or 6 with a minor number not listed, the inner Select matches
                    ' nothing and control falls through to return strVersion. For example, 6.3
                    ' gives plain "Unknown" without a service pack.
                    Case 5
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                Return "Windows 2000 " & Environment.OSVersion.ServicePack & ""
                            Case 1
                                Return "Windows XP " & Environment.OSVersion.ServicePack & ""
                            Case 2
                                Return "Windows 2003 " & Environment.OSVersion.ServicePack & ""
                        End Select
                    Case 6
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                Return "Windows Vista " & Environment.OSVersion.ServicePack & ""
                            Case 1
                                Return "Windows 7 " & Environment.OSVersion.ServicePack & ""
                            Case 2
                                Return "Windows 8 " & Environment.OSVersion.ServicePack & ""
                        End Select
                    Case Else
                        Return "Unknown " & Environment.OSVersion.ServicePack & ""
                End Select
            Case PlatformID.WinCE
                ' For CE, the service pack is not appended.
                Return "Windows CE"
        End Select
        Return strVersion
    End Function

    ''' <summary>
    ''' Decodes the whole buffer as ASCII; bytes above 127 come out as '?'.
    ''' </summary>
    Private Function ConvertByteBufferToString(ByVal inputBuffer As Byte()) As [String]
        Return System.Text.Encoding.ASCII.GetString(inputBuffer, 0, inputBuffer.Length)
    End Function

    ' Load info to the TreeView Control
    Private Sub LoadTreeView(ByVal interfaces As NetworkInterface())
        ' BeginUpdate and EndUpdate suppress redrawing while the nodes are added, and the final
        ' EndUpdate repaints once.
        infoTree.BeginUpdate()
        Dim _root As New TreeNode
        _root.Text = "Network Interfaces"
        ' An empty array still produces a root node "Network Interfaces" with no children.
        If interfaces.GetLength(0) > 0 Then
            For Each n As NetworkInterface In interfaces
                Dim physAddr As PhysicalAddress = n.GetPhysicalAddress()
                Dim bytes As Byte() = physAddr.GetAddressBytes()
                Dim parent As New TreeNode()
                parent.Text = n.Name
                ' The interface itself is kept in the Tag. The hover and AfterSelect handlers
                ' recover it from there, while the detail child nodes have no Tag.
                parent.Tag = n
                Dim child As New TreeNode()
                ' PhysicalAddress.ToString is empty for interfaces without a hardware address,
                ' shown as "None".
                child.Text = "MAC Address: " + _
                                IIf(physAddr.ToString = String.Empty, "None", physAddr.ToString)
                parent.Nodes.Add(child)
                child = New TreeNode()
                child.Text = "Id: " & n.Id.ToString()
                parent.Nodes.Add(child)
                child = New TreeNode()
                child.Text = "Type: " & n.NetworkInterfaceType.ToString()
                parent.Nodes.Add(child)
                child = New TreeNode()
                child.Text = "Operational Status: " & n.OperationalStatus.ToString()
                parent.Nodes.Add(child)
                child = New TreeNode()
                ' The "N" format adds group separators and two decimals, for example 100000000
                ' becomes "100,000,000.00" in an en-US culture.
                child.Text = "Speed: " & n.Speed.ToString("N") & " bytes"
                parent.Nodes.Add(child)
                ' These two details are given from XP (NT 5.1) on.
                If Environment.OSVersion.Version >= New Version(5, 1) Then
                    child = New TreeNode()
                    child.Text = "Receive Only: " & n.IsReceiveOnly.ToString()
                    parent.Nodes.Add(child)
                    child = New TreeNode()
                    child.Text = "Support Multicast: " & n.SupportsMulticast.ToString()
                    parent.Nodes.Add(child)
                End If
                child = New TreeNode()
                child.Text = "Support IPv4: " & n.Supports(NetworkInterfaceComponent.IPv4).ToString()
                parent.Nodes.Add(child)
                child = New TreeNode()
                child.Text = "Support IPv6: " & n.Supports(NetworkInterfaceComponent.IPv6).ToString()
                parent.Nodes.Add(child)
                _root.Nodes.Add(parent)
            Next
        End If
        ' Each call adds another root, and roots from earlier calls are not removed here.
        infoTree.Nodes.Add(_root)
        _root.Expand()
        infoTree.EndUpdate()
    End Sub

    Private Sub infoTree_NodeMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles infoTree.NodeMouseHover
        ' CType of a Nothing Tag gives Nothing, so only interface nodes get a tooltip with the
        ' interface description.
        Dim _temp As NetworkInterface = CType(e.Node.Tag, NetworkInterface)
        If Not _temp Is Nothing Then
            e.Node.ToolTipText = _temp.Description
        End If
    End Sub

    Private Sub ShowInterfaceDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInterfaceDetails.Click
        Dim _frm As New DetailTree
        ' Uses _currentInterface, which infoTree_AfterSelect sets; the button is enabled only
        ' while an interface node is selected.
        _frm.LoadIPv4InterfaceStats(_currentInterface.GetIPv4Statistics)
        _frm.LoadIPProperties(_currentInterface.GetIPProperties)
        _frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Selecting the root or a detail node clears _currentInterface and disables the details
    ''' button, which keeps the two in step.
    ''' </summary>
    Private Sub infoTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles infoTree.AfterSelect
        Dim _temp As NetworkInterface = CType(e.Node.Tag, NetworkInterface)
        If Not _temp Is Nothing Then
            ShowInterfaceDetails.Enabled = True
            _currentInterface = _temp
        Else
            ShowInterfaceDetails.Enabled = False
            _currentInterface = Nothing
        End If
    End Sub

#End Region

#Region "Mod Select"
    Private Sub Template()
    End Sub

    ''' <summary>
    ''' Fills the given ListView with the names of the subfolders of the folder in TextBox1, leaving
    ''' out the nine reserved names below.
    ''' </summary>
    Public Sub ServerModSelectionload(ByVal ListViewList As ListView)
        Dim FolderName As String
        ' The array has indexes 0 to 9. Slot 9 is left Nothing and is never compared.
        Dim controlfolder(9) As String
        controlfolder(0) = "AddOns"
        controlfolder(1) = "BattlEye"
        controlfolder(2) = "Dta"
        controlfolder(3) = "Keys"
        controlfolder(4) = "Templates"
        controlfolder(5) = "MPTemplates"
        controlfolder(6) = "MPmissions"
        controlfolder(7) = "Missions"
        controlfolder(8) = "Campaigns"
        ListViewList.Items.Clear()
        ' GetDirectories returns full paths of direct subfolders only, and it throws if TextBox1
        ' does not name an existing folder.
        Dim Folder() As String = Directory.GetDirectories(TextBox1.Text)
        Dim Counter As Integer = 0
        Dim item As ListViewItem
        Do Until Counter > Folder.Length - 1
            FolderName = TextBox1.Text & IO.Path.DirectorySeparatorChar
            ' Removes the parent path and separator to leave the bare folder name. For example,
            ' "C:\Game\@mod" with TextBox1 "C:\Game" becomes "@mod".
            Folder(Counter) = Replace(Folder(Counter), FolderName, "")
            ' The empty Then branch means that a name equal to any reserved name is skipped, and
            ' every other name is added.
            If controlfolder(0) = Folder(Counter) Or controlfolder(1) = Folder(Counter) Or controlfolder(2) = Folder(Counter) Or controlfolder(3) = Folder(Counter) Or controlfolder(4) = Folder(Counter) Or controlfolder(5) = Folder(Counter) Or controlfolder(6) = Folder(Counter) Or controlfolder(7) = Folder(Counter) Or controlfolder(8) = Folder(Counter) Then
            Else
                item = ListViewList.Items.Add(Folder(Counter))
                ' Text and Tag both hold the folder name, and ImageIndex 0 uses the first image of
                ' the list's ImageList.
                item.Tag = Folder(Counter)
                item.ImageIndex = 0
            End If
            Counter = Counter + 1
        Loop
    End Sub

    ''' <summary>
    ''' Same folder scan and filter as ServerModSelectionload, applied to whichever ListView the
    ''' caller passes in.
    ''' </summary>
    Public Sub ClientModSelectionload(ByVal ListViewList As ListView)
        Dim FolderName As String
        Dim controlfolder(9) As String
        controlfolder(0) = "AddOns"
        controlfolder(1) = "BattlEye"
        controlfolder(2) = "Dta"
        controlfolder(3) = "Keys"
        controlfolder(4) = "Templates"
        controlfolder(5) = "MPTemplates"
        controlfolder(6) = "MPmissions"
        controlfolder(7) = "Missions"
        controlfolder(8) = "Campaigns"
        ListViewList.Items.Clear()
        Dim Folder() As String = Directory.GetDirectories(TextBox1.Text)
        Dim Counter As Integer = 0
        Dim item As ListViewItem
        Do Until Counter > Folder.Length - 1
            FolderName = TextBox1.Text & IO.Path.DirectorySeparatorChar
            Folder(Counter) = Replace(Folder(Counter), FolderName, "")
            If controlfolder(0) = Folder(Counter) Or controlfolder(1) = Folder(Counter) Or controlfolder(2) = Folder(Counter) Or controlfolder(3) = Folder(Counter) Or controlfolder(4) = Folder(Counter) Or controlfolder(5) = Folder(Counter) Or controlfolder(6) = Folder(Counter) Or controlfolder(7) = Folder(Counter) Or controlfolder(8) = Folder(Counter) Then
            Else
                item = ListViewList.Items.Add(Folder(Counter))
                item.Tag = Folder(Counter)
                item.ImageIndex = 0
            End If
            Counter = Counter + 1
        Loop
    End Sub
#End Region

#Region "server restart"
    ''' <summary>
    ''' Starts the server with a command line built from the form. This is either a restart loop in
    ''' a batch file, or a direct launch that is hidden or in a normal window.
    ''' </summary>
    Private Sub serverrestart()
        On Error GoTo Err_Handle
        Dim netlogSwitch As String = ""
        Dim disconnect As String = ""
        Dim sqf As String = ""
        Dim config As String = ""

        ' netlogSwitch carries its own leading space. disconnect and sqf stay empty here, so they
        ' add nothing to the command line.
        If Netlog.Checked = True Then
            netlogSwitch = " -netlog"
        End If
        ArmAPathCheck()
        ' An empty port is replaced by 2302, and the value is written back into the textbox for
        ' later use.
        If portmainserver.Text = "" Then
            portmainserver.Text = "2302"
        End If

        ' The balloon is shown before the launch is attempted, so it appears even if the launch
        ' fails.
        NotifyIcon1.ShowBalloonTip(CInt("10"), "Information", _
            "Server is running", ToolTipIcon.None)
        ' When the server executable exists in the folder, it is used. Otherwise, control goes to
        ' the Else branch, which starts arma.exe with the same switches.
        If File.Exists(TextBox1.Text + "\arma_server.exe").ToString = True Then
            If Restartonerror.Checked Then
                Dim Toruk As StreamWriter
                ' Passing False overwrites any earlier restart.bat, so each launch writes the
                ' current settings.
                Toruk = New StreamWriter(TextBox1.Text + "\restart.bat", False)
                Toruk.WriteLine("@echo off")
                Toruk.WriteLine("echo +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++")
                Toruk.WriteLine("echo +++++++++/````````:++++++++++++arma_server.exe+++++++++++-```````.+++++++++++++")
                Toruk.WriteLine("echo +++++++++-        `++++::::::::://+++/:::::/+++::::::++++`        :++++++++++++")
                Toruk.WriteLine("echo +++++-.:+.   `     :+++`          .++-   `.`++-     `+++:    `    .++++++++++++")
                Toruk.WriteLine("echo +++/- `:/    :.    .+++-    -/.    :+/  .++::+`     -+++.   .:     /:`./+++++++")
                Toruk.WriteLine("echo ++/`  `:-   `+:     /++-    -/.   `/++:/+++.`.      :++/    :+`  ```  `:-:+++++")
                Toruk.WriteLine("echo ++:    `.    .`     -++-         `/+++:+++++-  `    :++-    `.   `    .` .+++++")
                Toruk.WriteLine("echo ++/      .          `++-    .-`   `+++++++/-/.`:    :++`         `    ..:++++++")
                Toruk.WriteLine("echo ++/`    .`. -++.     -+-    :+.    /+/:++++``::/    -+:    `/+: ``   -+++++++++")
                Toruk.WriteLine("echo +++-    .`.` /-       :`    `/.    .+- .+++: `+.    `+`     -+` `    -+++++++++")
                Toruk.WriteLine("echo ++/`   `/::::.Restart Application for Armed Assault Server.:::-----`  :++++++++")
                Toruk.WriteLine("echo +:``-- .++++++++++++++++++++++++++++++++++++++++++++++++++++++++++: `  /+++++++")
                Toruk.WriteLine("echo /`-++: :+You will need to close this to stop the server restarting: .+: -++++++")
                Toruk.WriteLine("echo +++++++++++++++++++++++++++++Server Created++++++++++++++++++++++ -/++:`-:/++++")
                Toruk.WriteLine("echo ++++++++++++++++++++Date:" & System.DateTime.Today & " Time:" & System.DateTime.Now.TimeOfDay.ToString & "++++++++++++++++++++++")
                ' The RESTART label and the GOTO at the end make the batch file start the server
                ' again each time it exits; the batch file runs until its window is closed.
                Toruk.WriteLine(":RESTART")
                ' quote.Text wraps the executable path so that spaces in the folder survive. Port,
                ' mods and switches come from the form.
                Toruk.WriteLine(quote.Text + TextBox1.Text + "\arma_server.exe" + quote.Text + " -server -config=server.cfg -port=" + portmainserver.Text + " -mod=" + servermods.Text + " " + netlogSwitch + disconnect + sqf)
                ' Inside a batch file, FOR variables are written %%A. These two lines copy the
                ' outputs of DATE/T and TIME/T into DATE and TIME for the echo after each exit.
                Toruk.WriteLine("FOR /F " + quote.Text + "TOKENS=1* DELIMS= " + quote.Text + " %%A IN ('DATE/T') DO SET DATE=%%B")
                Toruk.WriteLine("FOR /F " + quote.Text + "TOKENS=*" + quote.Text + " %%A IN ('TIME/T') DO SET TIME=%%A")
                Toruk.WriteLine("ECHO " + TextBox14.Text + " %TIME% " + TextBox15.Text + " %DATE%")
                Toruk.WriteLine("GOTO RESTART")
                Toruk.Flush()
                Toruk.Close()
                ' The batch file runs minimized, and Exit Sub skips the direct launch below.
                Shell(TextBox1.Text + "\restart.bat", AppWinStyle.MinimizedFocus)
                Exit Sub
            Else
                If Invisableserver.Checked = True Then
                    ' AppWinStyle.Hide starts the process without a visible window when
                    ' Invisableserver is checked.
                    Shell(TextBox1.Text + "\arma_server.exe -server -config=server.cfg -port=" + portmainserver.Text + " -mod=" + servermods.Text + " " + netlogSwitch + disconnect + sqf, AppWinStyle.Hide)
                Else
                    Shell(TextBox1.Text + "\arma_server.exe -server -config=server.cfg -port=" + portmainserver.Text + " -mod=" + servermods.Text + " " + netlogSwitch + disconnect + sqf, AppWinStyle.NormalFocus)
                End If
            End If

        Else
            If Invisableserver.Checked = True Then
                Shell(TextBox1.Text + "\arma.exe -server -config=server.cfg -port=" + portmainserver.Text + " -mod=" + servermods.Text + " " + netlogSwitch + disconnect + sqf, AppWinStyle.Hide)
            Else
                Shell(TextBox1.Text + "\arma.exe -server -config=server.cfg -port=" + portmainserver.Text + " -mod=" + servermods.Text + " " + netlogSwitch + disconnect + sqf, AppWinStyle.NormalFocus)
            End If
        End If
        Exit Sub
Err_Handle:
        ' Errors are reported under the name "Button5_Click", and execution resumes at the next
        ' statement.
        Err_Handler(True, CStr(Err.Number), Err.Description, "ArmA Dedicated server(GUI)", "Button5_Click")
        Err.Clear()
        Resume Next
    End Sub
#End Region

#Region "Edit User Message"
    ''' <summary>
    ''' Shows the stored join message and lets the user edit it. An empty answer, which is also what
    ''' Cancel returns, stores the default Contents, and an unchanged answer writes nothing.
    ''' </summary>
    Private Sub userconedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userconedit.Click
        Dim regusercon As String
        Dim Titleedit As String = "Edit user connection message."
        ' In the default, %1 is filled by format with the first element of _this.
        Dim Contents As String = "server globalChat format['Player %1 is joining the mission.', (_this select 0)]"
        Dim savepath As String = "SOFTWARE" + "\" + "AlvaTro" + "\" + "ArmaDedicatedServer"
        Dim savevalue As String = "userconedit"
        ' OpenSubKey returns Nothing for a missing key, so this line needs the key to exist
        ' already, and this method has no error handler.
        regusercon = CType(Registry.LocalMachine.OpenSubKey(savepath).GetValue(savevalue), String)
        Dim message1 As String = ""
        vistamsgbox("--:" + Titleedit + ":--", "Message: " & regusercon, 3, 3, "--:" + Titleedit + ":--")
        message1 = InputBox("Edit String.", Titleedit, regusercon)
        If message1 = "" Then
            vistamsgbox("--:" + Titleedit + ":--", "Message: No message detected", 3, 3, "--:" + Titleedit + ":--")
            ' CreateSubKey opens the key for writing, or creates it if it is absent, before the
            ' value is set.
            Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, Contents)
        Else
            If regusercon = message1 Then
            Else
                Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, message1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like userconedit_Click but for the value "userdisconedit", with its own default text.
    ''' </summary>
    Private Sub userdisconedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userdisconedit.Click
        Dim regdisconse As String
        Dim Titleedit As String = "Edit user disconnection message."
        Dim Contents As String = "server globalChat format['Player %1 is leaving the mission.', (_this select 0)]"
        Dim savepath As String = "SOFTWARE" + "\" + "AlvaTro" + "\" + "ArmaDedicatedServer"
        Dim savevalue As String = "userdisconedit"
        regdisconse = CType(Registry.LocalMachine.OpenSubKey(savepath).GetValue(savevalue), String)
        Dim message2 As String = ""
        vistamsgbox("--:" + Titleedit + ":--", "Message: " & regdisconse, 3, 3, "--:" + Titleedit + ":--")
        message2 = InputBox("Edit String.", Titleedit, regdisconse)
        ' An empty or cancelled input restores the default leaving message.
        If message2 = "" Then
            vistamsgbox("--:" + Titleedit + ":--", "Message: No message detected", 3, 3, "--:" + Titleedit + ":--")
            Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, Contents)
        Else
            If regdisconse = message2 Then
            Else
                Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, message2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like userconedit_Click but for the value "dubbleidedit", with its own default text.
    ''' </summary>
    Private Sub dubbleidedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dubbleidedit.Click
        Dim regdubbleid As String
        Dim Titleedit As String = "Edit dubble ID message."
        Dim Contents As String = "server globalChat format['Player %1 is useing the same ID as some one else on this server.', (_this select 0)]"
        Dim savepath As String = "SOFTWARE" + "\" + "AlvaTro" + "\" + "ArmaDedicatedServer"
        Dim savevalue As String = "dubbleidedit"
        regdubbleid = CType(Registry.LocalMachine.OpenSubKey(savepath).GetValue(savevalue), String)
        Dim message3 As String = ""
        vistamsgbox("--:" + Titleedit + ":--", "Message: " & regdubbleid, 3, 3, "--:" + Titleedit + ":--")
        message3 = InputBox("Edit String.", Titleedit, regdubbleid)
        If message3 = "" Then
            vistamsgbox("--:" + Titleedit + ":--", "Message: No message detected", 3, 3, "--:" + Titleedit + ":--")
            Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, Contents)
        Else
            ' An identical answer skips the registry write.
            If regdubbleid = message3 Then
            Else
                Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, message3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like userconedit_Click but for the value "unsignededit", with its own default text.
    ''' </summary>
    Private Sub unsignededit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unsignededit.Click
        Dim regunsigned As String
        Dim Titleedit As String = "Edit unsigned addons message."
        Dim Contents As String = "server globalChat format['Player %1 is using unsigned data.', (_this select 0)];"
        Dim savepath As String = "SOFTWARE" + "\" + "AlvaTro" + "\" + "ArmaDedicatedServer"
        Dim savevalue As String = "unsignededit"
        regunsigned = CType(Registry.LocalMachine.OpenSubKey(savepath).GetValue(savevalue), String)
        Dim message4 As String = ""
        vistamsgbox("--:" + Titleedit + ":--", "Message: " & regunsigned, 3, 3, "--:" + Titleedit + ":--")
        message4 = InputBox("Edit String.", Titleedit, regunsigned)
        ' An empty or cancelled input restores the default, which here ends with a semicolon.
        If message4 = "" Then
            vistamsgbox("--:" + Titleedit + ":--", "Message: No message detected", 3, 3, "--:" + Titleedit + ":--")
            Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, Contents)
        Else
            If regunsigned = message4 Then
            Else
                Registry.LocalMachine.CreateSubKey(savepath).SetValue(savevalue, message4)
            End If
        End If
    End Sub
#End Region

End Class
