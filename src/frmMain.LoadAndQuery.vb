' Runs the main window's start-up, shutdown, tray menu, window dragging and server query tabs. On
' load the form checks the game folder, loads mod lists, shows a splash form and runs first-boot
' defaults on a thread it waits for. It then starts timers and a series of background threads that
' fill lists and tooltips from the registry and the network. The query buttons copy a host and
' port into the query tab and call btQuery_Click. That handler builds a GSInfo from them and
' passes it to GetTreeNodeFromGSInfo, which fills the parameter and player lists. Several handlers
' read or write values under one HKLM subkey.
#Region " Imports "
Imports System.ServiceProcess
Imports System.Threading
Imports System.Deployment.Application
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Net.NetworkInformation
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports AlvaTro.RegEntrys
Imports Dedicated_Server_ArmA.Create
Imports Dedicated_Server_ArmA.GSInfo
#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user edit the stored log file path. It shows the current registry value first, then
    ''' offers it as the InputBox default. An empty answer, which is also what InputBox returns on
    ''' Cancel, resets the value to "logfile.txt". A changed answer is written back. An unchanged
    ''' answer writes nothing.
    ''' </summary>
    Private Sub serverlogedit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles serverlogedit.Click
        Dim s_DefaultValue As String
        Dim title As String = "Edit Server Console path."
        Dim defaulttext As String = "logfile.txt"
        Dim result As String
        Dim message As String = "Edit path." & vbCrLf & "logfile.txt == C:\Program Files\Bohemia Interactive\ArmA\logfile.txt"
        Dim valueName As String = "logfilepath"
        Dim keyPath As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        ' OpenSubKey opens the key read-only, so every write below goes through CreateSubKey
        ' instead, which opens the key writable and creates it if it is absent.
        s_DefaultValue = Registry.LocalMachine.OpenSubKey(keyPath).GetValue(valueName)
        result = ""

        vistamsgbox("--:" & title & ":--", "Message: " & s_DefaultValue, 3, 3, "--:" & title & ":--")
        result = InputBox(message, title, s_DefaultValue)
        If result = "" Then
            vistamsgbox("--:" & title & ":--", "Message: No path detected", 3, 3, "--:" & title & ":--")
            Registry.LocalMachine.CreateSubKey(keyPath).SetValue(valueName, defaulttext)
            Exit Sub
        Else
            If s_DefaultValue <> result Then
                Registry.LocalMachine.CreateSubKey(keyPath).SetValue(valueName, result)
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The BattlEye control is shown only while the expected DLL exists under the folder typed
        ' in TextBox1. Because this runs on every keystroke, the control appears and disappears as
        ' the path is typed.
        If System.IO.File.Exists(TextBox1.Text & "\BattlEye\BEServer.dll").ToString = True Then
            battleeye.Visible = True
        Else
            battleeye.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the cursor's offset from the form's top-left corner, so that dragging keeps the form
    ''' at the same spot under the cursor. For example, with the form at (100,100) and a press at
    ''' (150,120), a=50 and b=20.
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        a = Control.MousePosition.X - Me.Location.X
        b = Control.MousePosition.Y - Me.Location.Y
    End Sub

    ''' <summary>
    ''' Only a left-button drag moves the form. Continuing the example, a cursor at (200,170) minus
    ''' the stored offset (50,20) puts the form at (150,150).
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newPoint = Control.MousePosition
            newPoint.X -= a
            newPoint.Y -= b
            Me.Location = newPoint
        End If
    End Sub


    Private Function ArmAPathCheck() As Boolean

        Dim regPath As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"

        ' If arma.exe is not in the chosen folder, the path comes from the game's own MAIN
        ' registry value (empty when the game's key is missing) and is saved. The function
        ' returns True on every path.
        If File.Exists(TextBox1.Text & "\" & "arma.exe").ToString <> True Then
            TextBox1.Text = Registry.LocalMachine.OpenSubKey("SOFTWARE\Bohemia Interactive Studio\ArmA")?.GetValue("MAIN")
            regSetValue(regPath, "ArmApath", TextBox1.Text)
        End If
        Return True
    End Function

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' With Resume Next in the handler, an error is reported and execution carries on at the
        ' statement after the one that failed, rather than leaving the Sub.
        On Error GoTo err_
        TabControl3.SelectTab(0)
        tbHost.Text = armahost.Text
        tbPort.Text = armaport.Text
        ' The query itself reads only tbHost and tbPort, so those two fields must be filled before
        ' this call.
        btQuery_Click(Me, System.EventArgs.Empty)

        Exit Sub
err_:
        Call Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button11_Click")
        Err.Clear()
        Resume Next
    End Sub

    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onlinecheckmain.Click
        On Error GoTo err_
        ' An empty port triggers a Yes/No prompt. No (MsgBoxResult value 7) abandons the check.
        ' Yes fills in 2302 and re-enters this handler once, which now passes this test and goes
        ' on to the query.
        If portmainserver.Text = "" Then
            Dim msgResult As MsgBoxResult
            Dim message As String = Label59.Text & vbNewLine
            message = message & Label58.Text
            msgResult = MsgBox(message, MsgBoxStyle.Information + MsgBoxStyle.YesNo, Label60.Text)
            If msgResult = 7 Then
                Exit Sub
            Else
                portmainserver.Text = "2302"
                Button16_Click_1(Me, System.EventArgs.Empty)
                Exit Sub
            End If
        End If
        grabip()
        txtIP.Text = Trim(txtIP.Text)
        TabControl1.SelectTab(2)
        TabControl3.SelectTab(0)
        tbHost.Text = txtIP.Text.Replace("Host Ip: ", "")
        tbPort.Text = portmainserver.Text
        btQuery_Click(Me, System.EventArgs.Empty)

        Exit Sub
err_:
        Call Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button16_Click_1")
        Err.Clear()
        Resume Next
    End Sub

#Region " Game Server Info code: "
    ''' <summary>
    ''' Copies a queried server's fields into lvParams as label/value rows, then lists one row per
    ''' player with team in brackets, score and deaths. BeginUpdate/EndUpdate hold back repainting
    ''' while each list is cleared and refilled. Both lists are cleared before filling, so results
    ''' from an earlier query do not remain. The function returns True on every path that completes.
    ''' </summary>
    Public Function GetTreeNodeFromGSInfo(ByVal info As GSInfo.GSInfo) As Boolean
        Dim player As GSInfo.Player
        Dim lvItem As Object
        lvParams.BeginUpdate()
        lvParams.Items.Clear()
        lvItem = lvParams.Items.Add("Game Name: ")
        lvItem.SubItems.Add(info.GameName.ToString)
        lvItem = lvParams.Items.Add("Battleye: ")
        lvItem.SubItems.Add(info.battleye.ToString)
        lvItem = lvParams.Items.Add("Difficulty: ")
        lvItem.SubItems.Add(info.difficulty.ToString)
        lvItem = lvParams.Items.Add("Language: ")
        lvItem.SubItems.Add(info.language.ToString)
        lvItem = lvParams.Items.Add("Dedicated: ")
        lvItem.SubItems.Add(info.dedicated.ToString)
        lvItem = lvParams.Items.Add("Current Version: ")
        lvItem.SubItems.Add(info.currentVersion.ToString)
        lvItem = lvParams.Items.Add("Required Version: ")
        lvItem.SubItems.Add(info.RequiredVersion.ToString)
        lvItem = lvParams.Items.Add("Number of Teams: ")
        lvItem.SubItems.Add(info.numteams.ToString)
        lvItem = lvParams.Items.Add("Server Name: ")
        lvItem.SubItems.Add(info.Hostname.ToString)
        lvItem = lvParams.Items.Add("Island Name: ")
        lvItem.SubItems.Add(info.MapName.ToString)
        lvItem = lvParams.Items.Add("Mission Name: ")
        lvItem.SubItems.Add(info.Mission.ToString)
        lvItem = lvParams.Items.Add("Game Type: ")
        lvItem.SubItems.Add(info.GameType.ToString)
        lvItem = lvParams.Items.Add("Num Players: ")
        lvItem.SubItems.Add(info.NumberOfPlayers.ToString)
        lvItem = lvParams.Items.Add("Max Players: ")
        lvItem.SubItems.Add(info.MaxPlayers.ToString)
        lvItem = lvParams.Items.Add("Game Mode: ")
        lvItem.SubItems.Add(info.GameMode.ToString)
        lvItem = lvParams.Items.Add("Time Limit: ")
        lvItem.SubItems.Add(info.timelimmit.ToString)
        lvItem = lvParams.Items.Add("Parameter 1: ")
        lvItem.SubItems.Add(info.Parameter1.ToString)
        lvItem = lvParams.Items.Add("Parameter 2: ")
        lvItem.SubItems.Add(info.Parameter2.ToString)
        lvItem = lvParams.Items.Add("Server Mods: ")
        lvItem.SubItems.Add(info.Mods.ToString)
        lvItem = lvParams.Items.Add("Same Mod Required: ")
        lvItem.SubItems.Add(info.EqualModRequired.ToString)
        lvItem = lvParams.Items.Add("Passworded: ")
        lvItem.SubItems.Add(info.Password.ToString)
        lvItem = lvParams.Items.Add("OS: ")
        lvItem.SubItems.Add(info.Platfom.ToString)
        lvParams.EndUpdate()

        Dim x As List(Of GSInfo.Player).Enumerator = info.Players.GetEnumerator
        lvPlayers.BeginUpdate()
        lvPlayers.Items.Clear()
        Dim count As Integer = 0
        ' Each player row's subitems must stay in the order team, score, deaths to line up with
        ' the list's columns.
        For Each player In info.Players
            lvItem = lvPlayers.Items.Add(player.Name.ToString)
            lvItem.SubItems.Add(" [" & player.Team.ToString & "]")
            lvItem.SubItems.Add(player.Score.ToString)
            lvItem.SubItems.Add(player.Deaths.ToString)
        Next

        lvPlayers.EndUpdate()
        Return True
    End Function

    Private Sub btQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQuery.Click
        On Error GoTo err_
        ' Both fields must be non-empty. A non-numeric port is not caught here; Convert.ToInt32
        ' then raises an error that goes to err_.
        If (tbHost.Text = "" Or tbPort.Text = "") Then
            vistamsgbox("Server Check", "You need to enter and IP/PORT combination.", 3, 1, "AlvaTro Input Check Reporter.")
            Exit Sub
        End If

        ' *** Query the server
        Dim serverInfo = New GSInfo.GSInfo(tbHost.Text, Convert.ToInt32(tbPort.Text))

        ' *** get info and display
        GetTreeNodeFromGSInfo(serverInfo)

        On Error Resume Next
        Exit Sub

err_:
        Call Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "btQuery_Click")
        Err.Clear()
        Resume Next
    End Sub
#End Region

    ''' <summary>
    ''' Fades the window out by stepping Opacity from 1 down to 0 in steps of 0.01, about 101 steps,
    ''' before exittool runs. e.Cancel is saved first and written back afterwards, so the close
    ''' proceeds exactly as it was requested.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal eventSender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        On Error GoTo err_
        Dim Cancel As Short = e.Cancel
        Dim fadeValue As Double
        For fadeValue = 1 To 0 Step -0.01
            Me.Opacity = fadeValue
        Next
        exittool()
        e.Cancel = Cancel
        Exit Sub
err_:

        Call Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Forum Load")
        Err.Clear()
        Resume Next
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turning this off lets the background threads started below set control properties such
        ' as tooltips and list items directly.
        Control.CheckForIllegalCrossThreadCalls = False
        Try
            ArmAPathCheck()

            ' Mod lists are built before their saved selections are applied from the registry.
            ServerModSelectionload(ListViewservermods)
            loadservermodsfromreg("")
            ClientModSelectionload(ListViewspmods)
            loadClientmodsfromreg("")
            'check manifest
            Dim regHandler As clsNGSRegistry
            Dim manifestCreator As New Create
            Me.SuspendLayout()
            ' When the manifest had to be written, the program launches a fresh copy of itself and
            ' ends this one, so the new manifest takes effect on the next start.
            If (manifestCreator.WriteManifestIfMissing(Application.ExecutablePath)) Then
                ' Restart from application path
                Process.Start(Application.ExecutablePath)
                End
            End If
            Me.Height = 600
            Me.Width = 800
            ' form2a serves as a splash screen. Its label counts the start-up stages down from 5
            ' to 0, and it is disposed once loading finishes.
            form2a.StartPosition = FormStartPosition.CenterScreen
            form2a.Show()
            form2a.ShowInTaskbar = False
            form2a.BringToFront()
            form2a.TopMost = True
            Dim thisTitle As String = My.Application.Info.Title & " " & Application.ProductVersion
            Me.Text = thisTitle
            ' Major version 5 is Windows XP / Server 2003. Anything older gets a message and the
            ' form closes.
            If System.Environment.OSVersion.Version.Major < 5 Then
                vistamsgbox("System OS Check", "This application is designed to work only on Windows XP, Windows Server 2003, Windows Vista, Windows Server 2008.", 3, 1, "AlvaTro Version Check Reporter.")
                ignoreClose = False
                Me.Close()
            End If

            'Reset machine

            _Initialized = False
            regHandler = New clsNGSRegistry()
            ' If the settings key is missing, the reset marker file is removed as well, so
            ' first-boot setup starts from scratch.
            If Not regHandler.DoesKeyExist(clsNGSRegistry.ERegistryPossibleRoots.HKEY_LOCALE_MACHINE, "SOFTWARE\AlvaTro\ArmaDedicatedServer") Then
                IO.File.Delete(Application.StartupPath & "\removemetoreset.settings")
            End If

            ' oThread is reused for every background stage. Only this first thread is joined; the
            ' later ones run concurrently with each other and with the rest of this method.
            oThread = New System.Threading.Thread(AddressOf FirstBootSettings)
            oThread.Priority = System.Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            ' The default settings have to be in the registry before loadsettings reads them.
            oThread.Join()
            loading = False
            Application.DoEvents()
            Timer6.Enabled = True
            ' Timer1, Timer2 and Timer3 all fire every 5 seconds. The other timers keep the
            ' intervals set in the designer.
            Timer3.Interval = 5000 ' scan interval in milliseconds
            Timer3.Enabled = True
            Timer1.Interval = 5000
            Timer1.Enabled = True
            Timer2.Interval = 5000
            Timer2.Enabled = True
            Timer4.Enabled = True ' Textmove
            contigTimer2.Enabled = True
            tmrStatus.Enabled = True
            TimerTime.Enabled = True
            UPTime.Enabled = True
            NotifyIcon1.Visible = True
            NotifyIcon1.Text = "AlvaTroh ArmA Dedicated Server"
            Application.DoEvents()
            form2a.Label1.Text = "Loading Setting (5)"
            Threading.Thread.Sleep(100)
            oThread = New System.Threading.Thread(AddressOf loadsettings)
            oThread.Priority = System.Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            form2a.Label1.Text = "Loading system (4)"
            Threading.Thread.Sleep(100)
            oThread = New System.Threading.Thread(AddressOf get_info)
            oThread.Priority = System.Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            ' get_memory_info runs on the UI thread here, unlike the stages around it.
            get_memory_info()
            oThread = New System.Threading.Thread(AddressOf GetUptimeInfo)
            oThread.Priority = Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            oThread = New System.Threading.Thread(AddressOf GetwebInfo)
            oThread.Priority = Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            form2a.Label1.Text = "Loading bans (3)"
            Threading.Thread.Sleep(100)
            oThread = New System.Threading.Thread(AddressOf CheckBansLoad)
            oThread.Priority = System.Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            form2a.Label1.Text = "Loading Filecheck (2)"
            Threading.Thread.Sleep(100)
            oThread = New System.Threading.Thread(AddressOf FilecheckLoad)
            oThread.Priority = System.Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            ' The online branch fetches the public IP and the server list. Either branch sets the
            ' Label55 indicator colours: green for online, red for offline.
            If (IsOnline() = True) Then
                form2a.Label1.Text = "Grabbing IP (1)"
                Threading.Thread.Sleep(100)
                grabip()
                oThread = New System.Threading.Thread(AddressOf servinfobutLoadlist)
                oThread.Priority = Threading.ThreadPriority.BelowNormal
                oThread.IsBackground = True
                oThread.Start()
                Label55.OffColor = Color.DarkSlateGray
                Label55.OffColorShadow = Color.Gray
                Label55.OnColor = Color.GreenYellow
                Label55.OnColorShadow = Color.GreenYellow

                Label55.Text = "Online "
            Else
                Label55.OffColor = Color.DarkSlateGray
                Label55.OffColorShadow = Color.Gray
                Label55.OnColor = Color.Red
                Label55.OnColorShadow = Color.Red
                Label55.Text = "Offline"
                form2a.Label1.Text = "Not Grabbing IP (1)"
                Threading.Thread.Sleep(100)
            End If
            oThread = New System.Threading.Thread(AddressOf PortCheck)
            oThread.Priority = Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()

            oThread = New System.Threading.Thread(AddressOf GetNetworkpath)
            oThread.Priority = Threading.ThreadPriority.BelowNormal
            oThread.IsBackground = True
            oThread.Start()
            form2a.Label1.Text = "Starting (0)"
            Application.DoEvents()
            ' The interface list is kept in the form-level interfaces field as well as being shown
            ' in the tree view.
            interfaces = NetworkInterface.GetAllNetworkInterfaces()
            LoadTreeView(interfaces)

            ' Auto-start happens only after every loader has been started and the network tree is
            ' filled.
            If AutoStartOnLoad.Checked = True Then
                serverrestart()
            End If
            form2a.Dispose()
            _Initialized = True

            ' Registers Print Screen with no modifier keys under hotkey id 0. Windows then sends
            ' WM_HOTKEY messages for that key to this form's window.
            RegisterHotKey(Me.Handle, 0, 0, Keys.PrintScreen)
            Application.DoEvents()
            Me.ResumeLayout()

        Catch ex As Exception
            Call Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Forum Load")
            Err.Clear()
        End Try

    End Sub

    Private Sub btnpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpath.Click
        ' Cancelling the dialog leaves the path unchanged. Setting TextBox1 fires TextChanged,
        ' which re-evaluates the BattlEye control.
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Label72_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the two difficulty boxes mutually exclusive: checking either one clears the other.
    ''' Unchecking one leaves the other as it was.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cadetmode.Checked = True Then Veteranmode.Checked = False
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Veteranmode.Checked = True Then cadetmode.Checked = False
    End Sub

    Private Sub cmnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuExit.Click
        exittool()
    End Sub

    ''' <summary>
    ''' hidd holds "1" while the window is hidden and "0" while it is shown. This item toggles
    ''' between the two states and relabels itself to offer the opposite action.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If hidd.Text = "1" Then
            Show()
            MenuItem1.Text = "Hide"
            hidd.Text = "0"
        Else
            Hide()
            MenuItem1.Text = "Show"
            hidd.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Toggles between minimized and normal. Both branches call Show and set hidd to "0", so using
    ''' this item also ends the hidden state that MenuItem1 tracks.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Normal
            Show()
            hidd.Text = "0"
            MenuItem2.Text = "Minimize"
        Else
            WindowState = FormWindowState.Minimized
            MenuItem2.Text = "Maximize"
            Show()
            hidd.Text = "0"
        End If
    End Sub

    ''' <summary>Start-up stage "Loading bans": fills the ban list from the registry.</summary>
    Private Sub CheckBansLoad()
        loadbansfromreg()
    End Sub

    ''' <summary>Start-up stage "Loading Filecheck": fills the file check, mission and message lists from the registry.</summary>
    Private Sub FilecheckLoad()
        loadfilecheckfromreg()
        loadmissionsfromreg()
        loadmotdfromreg()
    End Sub

    ''' <summary>
    ''' Start-up stage: tells in the server port box's tooltip whether its UDP port is free on this
    ''' machine.
    ''' </summary>
    Private Sub PortCheck()
        Dim port As Integer
        ' Non-numeric port text leaves the tooltip unchanged.
        If Not Integer.TryParse(portmainserver.Text, port) Then Exit Sub
        Try
            ' Binding a UdpClient to the port is the test itself. Success means nothing else holds
            ' the port, and disposing the client right away releases it again. A SocketException
            ' from the bind is reported as the port being in use.
            Using probe As New System.Net.Sockets.UdpClient(port)
            End Using
            ToolTip1.SetToolTip(portmainserver, "Port " & port & " is free")
        Catch ex As System.Net.Sockets.SocketException
            ToolTip1.SetToolTip(portmainserver, "Port " & port & " is in use")
        End Try
    End Sub

    ''' <summary>
    ''' Start-up stage: shows the game folder as this machine shares it on the network
    ''' (\\machine\folder) in the folder box's tooltip.
    ''' </summary>
    Private Sub GetNetworkpath()
        ' An empty folder path sets no tooltip.
        If TextBox1.Text = "" Then Exit Sub
        ' Builds an administrative-share style path. For example, C:\Games\Server on machine HOST
        ' becomes C$\Games\Server after the colon is replaced, and then \\HOST\C$\Games\Server.
        ' TrimStart removes leading slashes so the result does not get a doubled separator.
        ToolTip1.SetToolTip(TextBox1, "\\" & Environment.MachineName & "\" & TextBox1.Text.Replace(":", "$").TrimStart("\"c, "/"c))
    End Sub

End Class
