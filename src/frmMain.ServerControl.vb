' Launches the game client with Shell, stops it and the dedicated server, opens forum pages, and
' loads or saves ListBox contents as text files. Launch handlers first call ArmAPathCheck, then
' build a command line from the install folder held in TextBox1 plus switches read from form
' controls, and keep the returned process ID in processID. The close handlers ask isProcessRunning
' about a process name with False, confirm with a VDialog, and call it again with True only after
' Yes. Many handlers send errors to Err_Handler along with their own name.
Imports Microsoft.Win32
Imports System.Security
Imports ArMaTeC.Windows.Forms
Imports System.Management
Imports System.ServiceProcess
Imports System.Drawing.Printing
Imports ICSharpCode.SharpZipLib.Zip
Imports SteamBrowser
Imports System.Data.OleDb
Imports Steam
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The % suffix makes this an Integer; each Shell launch in this file overwrites it with the
    ''' new process ID.
    ''' </summary>
    Private processID%


    Private Sub StartSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSP.Click
        ' Each switch stays an empty string unless its option is set, so joining all of them adds
        ' only the chosen switches; NoPause is never assigned here and so adds nothing.
        Dim NoSplash As String = ""
        Dim NoPause As String = ""
        Dim Windows As String = ""
        Dim DPlay As String = ""
        Dim DPlayIp As String = ""
        Dim DPlayUser As String = ""
        Dim usermods As String = ""

        ArmAPathCheck()
        Me.Hide()
        hidd.Text = "1"



        If DirectPlayNoSplash.Checked = True Then
            NoSplash = " -nosplash "
        End If
        If DirectPlayWindow.Checked = True Then
            Windows = " -window "
        End If

        ' Connection switches are built only in DirectPlay mode, where port and host are both
        ' required; a missing one shows the text of TextBox16 or VonPort and returns without
        ' launching.
        If DirectPlay.Checked = True Then
            If DirectPlayPort.Text = "" Then
                MsgBox(TextBox16.Text, , TextBox41.Text)
                Exit Sub
            End If

            If DirectPlayIp.Text = "" Then
                MsgBox(VonPort.Text, , TextBox41.Text)
                Exit Sub
            End If
            ' Player name and mod list are optional and add their switch only when filled in.
            If DirectPlayUser.Text <> "" Then
                DPlayUser = " -name=" & DirectPlayUser.Text
            End If
            If DirectPlayusermods.Text <> "" Then
                usermods = " -mod=" & DirectPlayusermods.Text
            End If
            ' With host myhost, port 2302 and name Player1 this yields " -connect=myhost
            ' -port=2302 -name=Player1"; the mod switch is appended after DPlay in the Shell call.
            DPlay = " -connect=" & DirectPlayIp.Text & " -port=" & DirectPlayPort.Text & DPlayUser
        End If
        ' Switches carry their own spaces, so doubled spaces can appear between them; NormalFocus
        ' opens the window normally with focus.
        processID = Shell(TextBox1.Text & "\arma.exe " & NoSplash & NoPause & Windows & DPlay & usermods, AppWinStyle.NormalFocus)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        exittool()
    End Sub

    ''' <summary>
    ''' Replaces the ListBox contents with the first Chr(30)-separated part of each field that Input
    ''' reads from sFileName. Input splits on commas as well as line ends, so one line holding
    ''' commas gives several items. Only when sFileName equals File_Check.txt in the TextBox1 folder
    ''' is each item wrapped in the text of quote and followed by a comma; with field abc and a
    ''' double quote in quote, the item is "abc",.
    ''' </summary>
    Public Sub LoadBasicListViewFile(ByRef lvwView As ListBox, ByVal sFileName As String)
        Dim intFile As Integer = FreeFile()
        Dim lLineNumber As Long
        Dim sSplitLine As Object
        Dim sCurrentLine As String = ""
        Try
            With lvwView
                .Items.Clear()
                ' BeginUpdate suspends redrawing until EndUpdate, while DoEvents in the loop keeps
                ' the form responsive during long reads.
                .BeginUpdate()
                FileOpen(intFile, sFileName, OpenMode.Input)
                Do While Not EOF(intFile)
                    Input(intFile, sCurrentLine)

                    sSplitLine = Split(sCurrentLine, Chr(30))
                    If sFileName = TextBox1.Text & "\File_Check.txt" Then
                        .Items.Add(quote.Text & sSplitLine(0) & quote.Text & ",")
                    Else
                        .Items.Add(sSplitLine(0))
                    End If

                    lLineNumber = lLineNumber + 1
                    System.Windows.Forms.Application.DoEvents()

                Loop
                .EndUpdate()
            End With

            FileClose(intFile)
        Catch ex As Exception
            Err_Handler(True, Err().Number, Err().Description, "ArmA Dedicated server(GUI)", "LoadBasicListViewFile")
            Err.Clear()
            ' EndUpdate is repeated here because an error skips the one after the loop, which
            ' would leave the list frozen.
            lvwView.EndUpdate()
        Finally
            FileClose(intFile)
        End Try
        FileClose(intFile)

    End Sub
    ''' <summary>
    ''' Overwrites TheList with each ListBox item followed by a CRLF, always through file number 1;
    ''' any error shows a message box and closes that file.
    ''' </summary>
    Public Sub SaveBasicListFile(ByVal Listbox As ListBox, ByVal TheList As String)
        Dim Item As String
        Dim Counter As Integer

        Try
            FileOpen(1, TheList, OpenMode.Output)
            For Counter = 0 To Listbox.Items.Count - 1
                Item = Listbox.Items.Item(Counter)
                Print(1, Item & vbCrLf)
                System.Windows.Forms.Application.DoEvents()

            Next Counter
            FileClose(1)
        Catch ex As Exception
            MsgBox(Err.Description, , " Internal Error")
            FileClose(1)
        End Try
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeserver.Click
        On Error GoTo ErrorHandler
        ' The dialog appears only if an arma_server process is found; No or closing the dialog
        ' leaves the process alone.
        Dim running As Boolean = isProcessRunning("arma_server", False, "")
        If running Then
            Dim msg As MsgBoxResult
            Dim msgbox As VDialog = New VDialog
            With msgbox
                .Owner = Nothing
                .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.Yes), New VDialogButton(VDialogResult.No)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = "Do you wont to shutdown the server"
                .MainIcon = VDialogIcon.Warning
                .Content = "Close Server."
                .FooterIcon = VDialogIcon.Warning
                .FooterText = "Close Server."
                .Show()
            End With
            msg = msgbox.Result
            If msg = MsgBoxResult.Yes Then
                running = isProcessRunning("arma_server", True, "")
            End If
        End If
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button23_Click")
        Err.Clear()

        ' Resume Next continues with the line after the one that failed, so the rest of the
        ' handler still runs after an error is reported.
        Resume Next
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closearma.Click
        On Error GoTo ErrorHandler
        ' Same flow as the server close handler, but for the client process name.
        Dim running As Boolean = isProcessRunning("arma", False, "")
        If running Then
            Dim msg As MsgBoxResult
            Dim msgbox As VDialog = New VDialog
            With msgbox
                .Owner = Nothing
                .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.Yes), New VDialogButton(VDialogResult.No)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = "Do you wont to shutdown ArmA"
                .MainIcon = VDialogIcon.Warning
                .Content = "Close Server."
                .FooterIcon = VDialogIcon.Warning
                .FooterText = "Close Server."
                .Show()
            End With
            msg = msgbox.Result
            If msg = MsgBoxResult.Yes Then
                running = isProcessRunning("arma", True, "")
            Else
                Exit Sub
            End If
        End If
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button7_Click")
        Err.Clear()

        Resume Next
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        On Error GoTo ErrorHandler
        ' Opens the forum page through the shell, normally in the default browser.
        System.Diagnostics.Process.Start("http://www.clanforum.example/forumdisplay.php?f=3")
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button20_Click")
        Err.Clear()

        Resume Next
    End Sub


    Private Sub joinlistserver_Click(sender As System.Object, e As System.EventArgs) Handles joinlistserver.Click
        On Error GoTo ErrorHandler
        ArmAPathCheck()
        ' No window style is given, so Shell's default of minimized with focus applies, unlike
        ' StartSP_Click; empty host or port text is passed on unchanged.
        processID = Shell(TextBox1.Text & "\arma.exe -connect=" & Me.armahost.Text & " -port=" & Me.armaport.Text)
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "joinlistserver_Click")
        Err.Clear()

        Resume Next
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        On Error GoTo ErrorHandler
        Dim navTo As String = "http://clanforum.example/chat/index.php"
        ' Loads the chat page into the embedded WebBrowser5 control rather than an outside
        ' browser.
        WebBrowser5.Navigate(navTo)
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button15_Click")
        Err.Clear()

        Resume Next
    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs)
        On Error GoTo ErrorHandler
        ' CurrentDeployment may only be read for a ClickOnce network deployment, which this check
        ' ensures; CheckForDetailedUpdate contacts the update location, and its errors reach the
        ' handler below.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            Dim cVersion As String = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString()
            Dim aVersion As String = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CheckForDetailedUpdate().AvailableVersion.ToString()
        End If
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button16_Click")
        Err.Clear()

        Resume Next
    End Sub

    ''' <summary>
    ''' Keeps cadetmode and Veteranmode opposite so that exactly one stays checked. Setting the
    ''' other box raises its handler, which assigns this box the value it already has; an unchanged
    ''' value raises no CheckedChanged, so the chain stops after one round.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles cadetmode.CheckedChanged
        On Error GoTo ErrorHandler
        If cadetmode.Checked = True Then
            Veteranmode.Checked = False
            cadetmode.Checked = True
        Else
            Veteranmode.Checked = True
            cadetmode.Checked = False
        End If
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "CheckBox4_CheckedChanged_1")
        Err.Clear()

        Resume Next
    End Sub

    ''' <summary>
    ''' Mirror of the cadetmode handler with the two boxes swapped.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles Veteranmode.CheckedChanged
        On Error GoTo ErrorHandler
        If Veteranmode.Checked = True Then
            cadetmode.Checked = False
            Veteranmode.Checked = True
        Else
            cadetmode.Checked = True
            Veteranmode.Checked = False
        End If
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "CheckBox3_CheckedChanged_1")
        Err.Clear()

        Resume Next
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        On Error GoTo ErrorHandler
        ArmAPathCheck()
        ' Same launch as joinlistserver_Click, but reads host and port from tbHost and tbPort.
        processID = Shell(TextBox1.Text & "\arma.exe -connect=" & Me.tbHost.Text & " -port=" & Me.tbPort.Text)

        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Button6_Click")
        Err.Clear()

        Resume Next
    End Sub

    Private Sub servinfobutLoad_Click(sender As System.Object, e As System.EventArgs) Handles servinfobutLoad.Click
        servinfobutLoadlist()

    End Sub

End Class
