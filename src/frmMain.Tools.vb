' Handles the tool actions of the main form: reset and restart, registry backup and restore
' through regedit, desktop shortcuts, bandwidth presets, update and public IP lookups, contact
' paging, and column sorting for two list views. A marker file, removemetoreset.settings, in the
' startup folder links reset to first start. FirstBootSettings imports the defaults and creates
' the marker when it is absent. The reset button deletes the marker and relaunches the program.
' Most methods send errors to Err_Handler with a label for the method, and the web lookups check
' IsOnline before polling a browser control's text.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation, then forces the first-boot path on the next start. Deleting the
    ''' marker file makes FirstBootSettings take its default-import branch when the relaunched copy
    ''' loads.
    ''' </summary>
    Private Sub loadalldefaults_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadalldefaults.Click
        On Error GoTo Err_Handler
        Dim msgEnvironment As New VDialog
        With msgEnvironment
            .Owner = Nothing
            .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.OK), New VDialogButton(VDialogResult.Cancel)}
            .WindowTitle = My.Application.Info.Title
            .MainInstruction = "Do you wish is load default settings?." & vbNewLine + "This will restet all settings"
            .MainIcon = VDialogIcon.Information
            .Content = "Reset Settings."
            .FooterIcon = VDialogIcon.Information
            .FooterText = "Reset Settings."
            .Show()
        End With
        If msgEnvironment.Result = MsgBoxResult.Ok Then
            ' The tray icon is cleared before End, because End stops the process without the
            ' form's normal disposal and the icon would otherwise stay in the tray.
            NotifyIcon1.Icon = Nothing
            Kill(Application.StartupPath & "\removemetoreset.settings")
            ' The 1000% literal is an Integer, so this is a one-second pause before a new copy of
            ' the executable is started and this one ends.
            Threading.Thread.Sleep(1000%)
            Shell(Application.ExecutablePath, AppWinStyle.NormalFocus)
            End
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button12_Click_1")
        Err.Clear()
        ' Resume Next continues at the statement after the one that failed. An error in Kill
        ' therefore still leads to the sleep, relaunch and End.
        Resume Next

    End Sub
    ''' <summary>
    ''' Loads a contact list from a chosen file and sets paging up for it. The string "&lt;NULL&gt;"
    ''' from getFile counts as no file chosen and leaves everything unchanged. The Prev and Next
    ''' buttons are enabled only when loadArmAXml succeeds and at least one contact was read.
    ''' </summary>
    Public Sub servinfobutLoadlist()
        On Error GoTo Err_Handler

        Dim fname As String
        fname = Me.getFile
        If Not fname = "<NULL>" Then
            If loadArmAXml(fname) = True Then
                If Me.cColContacts.Count > 0 Then
                    Me.displayCurrentContact(True)
                    servinfobutPrev.Enabled = True
                    servinfobutNext.Enabled = True
                Else
                    servinfobutPrev.Enabled = False
                    servinfobutNext.Enabled = False
                End If
            End If
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "servinfobutLoad_Click")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Steps back one contact. The guard keeps cIntCurContact at 1 or above, so the index runs from
    ''' 1 to cColContacts.Count.
    ''' </summary>
    Private Sub servinfobutPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servinfobutPrev.Click
        On Error GoTo Err_Handler

        If Me.cIntCurContact > 1 Then
            Me.cIntCurContact -= 1
            Me.displayCurrentContact(False)
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "servinfobutPrev_Click")
        Err.Clear()
        Resume Next
    End Sub

    Private Sub servinfobutNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servinfobutNext.Click
        On Error GoTo Err_Handler

        ' Stops at the last contact. With 3 contacts and the index at 3, nothing happens.
        If Me.cIntCurContact < Me.cColContacts.Count Then
            Me.cIntCurContact += 1
            Me.displayCurrentContact(False)
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "servinfobutNext_Click")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Shows a one-button dialog with the given texts. The callers in this file pass plain numbers
    ''' such as 3 and 5 for the icon arguments, which arrive here as String and are then assigned to
    ''' the icon properties.
    ''' </summary>
    Public Sub vistamsgbox(ByVal main As String, ByVal content As String, ByRef mainicon As String, ByRef footicon As String, ByRef foottext As String)
        Dim VistaDialog1 As New VDialog
        With VistaDialog1
            .Owner = Nothing
            .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.OK)}
            .WindowTitle = My.Application.Info.Title
            .MainInstruction = main
            .MainIcon = mainicon
            .Content = content
            .FooterIcon = footicon
            .FooterText = foottext
            .Show()
        End With
    End Sub
    ''' <summary>
    ''' Confirms exit, then saves settings before ending the process. The DoEvents calls let pending
    ''' window messages run before the tray icon is cleared and End stops everything.
    ''' </summary>
    Public Sub exittool()
        Dim msgEnvironment As New VDialog
        With msgEnvironment
            .Owner = Nothing
            .Buttons = New VDialogButton() {New VDialogButton(VDialogResult.OK), New VDialogButton(VDialogResult.Cancel)}
            .WindowTitle = My.Application.Info.Title
            .MainInstruction = "Would you like to exit."
            .MainIcon = VDialogIcon.Information
            .Content = "ArMaTeC Exit Check."
            .FooterIcon = VDialogIcon.Information
            .FooterText = "ArMaTeC Exit Check."

            .Show()
        End With
        If msgEnvironment.Result = MsgBoxResult.Ok Then
            savesettings()
            System.Windows.Forms.Application.DoEvents()
            NotifyIcon1.Icon = Nothing
            System.Windows.Forms.Application.DoEvents()
            End
        End If
    End Sub

    Public Sub CloseUpdatingApplications()
        Dim p As Process
        ' Does nothing when _KillProcess is blank. Otherwise it kills every running process whose
        ' name matches the fixed name below, whatever _KillProcess holds.
        If Len(_KillProcess.Trim) = 0 Then Exit Sub
        For Each p In Process.GetProcessesByName("Dedicated Server ArmA")
            p.Kill()
        Next
    End Sub
    ''' <summary>
    ''' Fetches a version string from the update server and opens frmLiveUpdate when it is greater
    ''' than this program's ProductVersion. On Error is set inside the If, so the error handler
    ''' applies only when IsOnline returned True.
    ''' </summary>
    Public Sub updatecheck()
        If IsOnline() = True Then
            Dim addy As String
            On Error GoTo Err_Handler

            Dim docText As String
            addy = "http://updates.example/Dedicated Server ArmA Files/updater/Version.php"
            ' Navigate returns at once. The loop polls DocumentText and yields with DoEvents so
            ' the browser control can finish loading the page.
            WebBrowser7.Navigate(addy)
            docText = WebBrowser7.DocumentText.ToString
            Do While docText = ""
                Application.DoEvents()
                docText = WebBrowser7.DocumentText.ToString
            Loop
            If docText > System.Windows.Forms.Application.ProductVersion Then

                frmLiveUpdate.Show()
            End If

            Exit Sub
Err_Handler:
            Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "update check")
            Err.Clear()
            Resume Next
        End If
    End Sub
    Public Function IsIP(ByVal TestAddress As String) As Boolean
        Const ZERO_ASC = 48
        Const NINE_ASC = 57
        Dim lPos1, lPos2, lPos3, lNum As Long
        Dim CurrentChar As String = ""
        Dim Tested As Boolean
        Tested = False

        On Error GoTo Err_Handler

        ' A leading or trailing dot fails at once, so the first and last fields can't be empty.
        If Strings.Left(TestAddress, 1) = "." Then Exit Function
        If Strings.Right(TestAddress, 1) = "." Then Exit Function
        ' Any character other than a digit or a dot fails the test, which also rejects spaces and
        ' signs. Because of this, lNum can never come out negative.
        For lPos1 = 1 To Len(TestAddress)
            CurrentChar = Mid(TestAddress, lPos1, 1)
            If CurrentChar <> "." Then
                If Asc(CurrentChar) > NINE_ASC Or Asc(CurrentChar) < ZERO_ASC Then
                    Exit Function
                End If
            End If
        Next
        lPos1 = InStr(1, TestAddress, ".", CompareMethod.Text)
        lPos2 = InStr(lPos1 + 1, TestAddress, ".", CompareMethod.Text)
        lPos3 = InStr(lPos2 + 1, TestAddress, ".", CompareMethod.Text)
        ' Fewer than three dots fails the test.
        If lPos1 = 0 Or lPos2 = 0 Or lPos3 = 0 Then Exit Function
        ' A fourth dot after the third one means more than four fields, so the address fails.
        If InStr(lPos3 + 1, TestAddress, ".", CompareMethod.Text) <> 0 Then Exit Function
        lNum = Val(Strings.Left(TestAddress, lPos1 - 1))
        If lNum > 255 Or lNum < 0 Then Exit Function
        lNum = Val(Mid(TestAddress, lPos1 + 1, lPos2 - lPos1 - 1))
        If lNum > 255 Or lNum < 0 Then Exit Function
        lNum = Val(Mid(TestAddress, lPos2 + 1, lPos3 - lPos2 - 1))
        If lNum > 255 Or lNum < 0 Then Exit Function
        lNum = Val(Strings.Right(TestAddress, Len(TestAddress) - lPos3))
        If lNum > 255 Or lNum < 0 Then Exit Function
        Tested = True
        IsIP = Tested
        Exit Function
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Test IP")
        Err.Clear()
        Resume Next
    End Function
    ''' <summary>
    ''' Shows the host name from DNS and the public address read from an external page. The page
    ''' text is shown only if IsIP accepts it. Exit Sub sits outside the If, so when offline the
    ''' method simply returns with the labels untouched.
    ''' </summary>
    Public Sub grabip()
        If IsOnline() = True Then
            On Error GoTo Err_Handler

            Dim docip As String
            Dim compName As String
            Dim addy As String
            compName = System.Net.Dns.GetHostName()
            lblComp.Show()
            txtIP.Show()
            lblComp.Text = "Host Name: " & compName
            addy = "http://www.whatismyip.com/automation/n09230945.asp"
            WebBrowser6.Navigate(addy)
            docip = WebBrowser6.DocumentText
            ' The loop waits for the page text; the test below then shows it or "Not found".
            Do Until docip <> ""
                docip = WebBrowser6.DocumentText
                Application.DoEvents()
            Loop
            If IsIP(docip) = True Then
                txtIP.Text = "Host Ip: " & docip.ToString
            Else
                txtIP.Text = "Not found"
            End If
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "grabip")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Reports connectivity by requesting a fixed public site. Any exception, whether from DNS, a
    ''' timeout or an HTTP error status, returns False, and a response of any kind returns True
    ''' after it is closed.
    ''' </summary>
    Public Function IsOnline() As Boolean
        Dim addy As New System.Uri("http://www.google.com/")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(addy)
        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            objWebReq = Nothing
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each of the four preset handlers writes the same message, packet and file-size values. They
    ''' differ in bandwidth: serverBWmax is the number in the handled control's name times 256000,
    ''' so 64 gives 16384000, and serverBWmaxOver is twice that.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playersettings64.Click
        On Error GoTo Err_Handler

        maxmessage.Text = "192"
        maxguarentpackets.Text = "512"
        maxnonguarentpackets.Text = "192"
        serverBWmax.Text = "16384000"
        serverBWmaxOver.Text = "32768000"
        MinErrorSend.Text = "0.008"
        MaxCustomFileSize.Text = "350000"
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button36_Click")
        Err.Clear()
        Resume Next
    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playersettings32.Click
        On Error GoTo Err_Handler
        maxmessage.Text = "192"
        maxguarentpackets.Text = "512"
        maxnonguarentpackets.Text = "192"
        serverBWmax.Text = "8192000"
        serverBWmaxOver.Text = "16384000"
        MinErrorSend.Text = "0.008"
        MaxCustomFileSize.Text = "350000"

        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button37_Click_1")
        Err.Clear()
        Resume Next
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playersettings24.Click
        On Error GoTo Err_Handler
        maxmessage.Text = "192"
        maxguarentpackets.Text = "512"
        maxnonguarentpackets.Text = "192"
        serverBWmax.Text = "6144000"
        serverBWmaxOver.Text = "12288000"
        ' This preset uses 0.05 for MinErrorSend, where the others use 0.008 or 0.005.
        MinErrorSend.Text = "0.05"
        MaxCustomFileSize.Text = "350000"

        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button38_Click_1")
        Err.Clear()
        Resume Next
    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playersettings12.Click
        On Error GoTo Err_Handler
        maxmessage.Text = "192"
        maxguarentpackets.Text = "512"
        maxnonguarentpackets.Text = "192"
        serverBWmax.Text = "3072000"
        serverBWmaxOver.Text = "6144000"
        MinErrorSend.Text = "0.005"
        MaxCustomFileSize.Text = "350000"


        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button39_Click_1")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Ties the file-check list and its insert and remove buttons to the checkbox. All three are
    ''' enabled only while the box is checked.
    ''' </summary>
    Private Sub checkfilesCB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkfilesCB.CheckedChanged
        On Error GoTo Err_Handler
        If checkfilesCB.Checked = True Then
            ListBoxfilecheck.Enabled = True
            butremovefilecheck.Enabled = True
            butinsertfilecheck.Enabled = True
        Else

            ListBoxfilecheck.Enabled = False
            butremovefilecheck.Enabled = False
            butinsertfilecheck.Enabled = False

        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "checkfilesCB_CheckedChanged")
        Err.Clear()
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs the update check on demand. There is no Resume Next here, so an error ends the handler
    ''' after it is reported.
    ''' </summary>
    Public Sub Updatedcheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Updatedcheck.Click
        On Error GoTo Err_Handler
        updatecheck()
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Updatedcheck_Click")
        Err.Clear()
    End Sub

    Private Sub CmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOpen.Click
        On Error GoTo Err_Handler

        ' The dialog result isn't checked. A cancel leaves FileName unchanged, so the existence
        ' test below decides whether anything happens.
        Me.OpenDlg.ShowDialog()
        Dim sFilePath As String
        Dim sCmdLine As String
        sFilePath = OpenDlg.FileName

        ' File.Exists is turned into the text "True" or "False" and compared with False. A missing
        ' file or an empty name shows the "No File Selected." message.
        If System.IO.File.Exists(sFilePath).ToString = False Then
            vistamsgbox("Backup Restore", "No File Selected.", 3, 1, "ArMaTeC Backup System.")
        Else

            ' The /s switch makes regedit import without prompting. quote.Text is placed around
            ' the path so that paths containing spaces stay one argument.
            sCmdLine = "regedit.exe /c /s " & quote.Text & sFilePath & quote.Text

            Call Shell(sCmdLine, AppWinStyle.MinimizedFocus)


            vistamsgbox("Backup Restore", "Backup Restored from:" & vbNewLine & sFilePath, 5, 5, "ArMaTeC Backup System.")
            ' After the import is launched, a fresh copy of the program is started and this one
            ' exits, so the restored registry values are read on start-up.
            System.Diagnostics.Process.Start(Application.ExecutablePath)
            System.Windows.Forms.Application.Exit()

        End If

        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "CmdOpen_Click")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Exports the application's registry key with regedit /e into armatech.file in the chosen
    ''' folder. Choosing anything but OK in the folder dialog leaves without exporting.
    ''' </summary>
    Private Sub createbakup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles createbakup.Click
        On Error GoTo Err_Handler
        If Me.FB.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim sFilePath As String
        sFilePath = FB.SelectedPath
        Dim sCmdLine As String
        sCmdLine = "regedit.exe /e " & quote.Text & sFilePath & "\armatech.file" & quote.Text & " " & quote.Text & "HKEY_LOCAL_MACHINE\SOFTWARE\ArMaTeC\ArmaDedicatedServer" & quote.Text
        Call Shell(sCmdLine, AppWinStyle.MinimizedFocus)
        vistamsgbox("Backup Created", "Backup Created at:" & vbNewLine & sFilePath, 5, 5, "ArMaTeC Backup System.")


        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "createbakup_Click")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Deletes the program's shortcut from both the current user's desktop and the all-users
    ''' desktop, each only if present, then disables the remove button.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        On Error GoTo Err_Handler
        Dim WSHShell As New IWshRuntimeLibrary.WshShell
        Dim ShortcutPath As String
        ShortcutPath = WSHShell.SpecialFolders.Item("Desktop")
        If IO.File.Exists(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk") = True Then
            Kill(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk")
        End If
        ShortcutPath = WSHShell.SpecialFolders.Item("AllUsersDesktop")
        If IO.File.Exists(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk") = True Then
            Kill(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk")
        End If

        btnRemove.Enabled = False
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "btnRemove_Click")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Creates the shortcut on the desktop chosen by rbOne, unless one already exists there. In
    ''' that case nothing is written and btnRemove keeps its state.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        On Error GoTo Err_Handler
        Dim WSHShell As New IWshRuntimeLibrary.WshShell
        Dim ShortcutPath As String
        If rbOne.Checked = True Then
            ShortcutPath = WSHShell.SpecialFolders.Item("Desktop")
        Else
            ShortcutPath = WSHShell.SpecialFolders.Item("AllUsersDesktop")
        End If
        Dim strFileName As String

        Dim folderpath As String
        Dim parts As Integer
        folderpath = Environment.SystemDirectory
        ' Finds the parent of the system directory. For "C:\Windows\System32" the reversed string
        ' has its first backslash at position 9, and Left of 19 - 9 = 10 characters gives
        ' "C:\Windows".
        parts = InStr(StrReverse(folderpath), "\")
        strFileName = Strings.Left(folderpath.Trim, (folderpath.Trim.Length - parts))

        If Not IO.File.Exists(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk") = True Then
            Dim Shortcut As IWshRuntimeLibrary.IWshShortcut
            Shortcut = CType(WSHShell.CreateShortcut(ShortcutPath & "\ArMaTeC Dedicated Server Tool.lnk"), IWshRuntimeLibrary.IWshShortcut)

            Shortcut.TargetPath = Application.ExecutablePath
            Shortcut.WorkingDirectory = strFileName
            ' The ", 0" suffix selects the first icon embedded in the executable.
            Shortcut.IconLocation = Application.ExecutablePath & ", " & "0"
            Shortcut.Save()
            btnRemove.Enabled = True
        End If
        Exit Sub
Err_Handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Button2_Click")
        Err.Clear()

    End Sub
    ''' <summary>
    ''' Returns an embedded resource stream by short file name, or Nothing if no name matches.
    ''' Manifest names here are compared after prefixing the assembly's simple name and a dot, so
    ''' "logo.png" is looked up as "&lt;assembly name&gt;.logo.png".
    ''' </summary>
    Public Function GetResource(ByVal filename As String) As Stream
        Dim currentasm As System.Reflection.Assembly
        currentasm = Me.GetType.Assembly
        filename = currentasm.GetName.Name & "." & filename
        Dim resname As String
        Dim resnames() As String
        resnames = currentasm.GetManifestResourceNames()
        For Each resname In resnames
            If resname = filename Then
                Return (currentasm.GetManifestResourceStream(resname))
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' On first start, shown by the missing marker file, it writes the default registry text to a
    ''' temporary file and imports it. It then saves the list both as the marker and as
    ''' settings.contig, and deletes the temporary file. On later starts it reads the ArmApath value
    ''' from the registry and reloads the list from settings.contig.
    ''' </summary>
    Private Sub FirstBootSettings()
        Dim ServiceName As String = ""
        Dim KeyMachinet As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        If Not IO.File.Exists(Application.StartupPath & "\removemetoreset.settings") = True Then
            ' File number 1 is fixed, so this write has to finish and close before any other code
            ' opens file number 1.
            FileOpen(1, Application.StartupPath & "\defaultarmatech.file", OpenMode.Output)
            PrintLine(1, Dedicated_Server_ArmA.settings.Defaultsettingstext.Text)
            FileClose(1)
            Dim sCmdLine1 As String = ""
            sCmdLine1 = "regedit.exe /c /s " & form1a.quote.Text & Application.StartupPath & "\defaultarmatech.file" & form1a.quote.Text


            ' The True argument makes Shell wait for regedit to finish, so ArmAPathCheck below
            ' runs against the imported values.
            Call Shell(sCmdLine1, AppWinStyle.MinimizedFocus, True)
            System.Windows.Forms.Application.DoEvents()
            ArmAPathCheck()
            contigListBox1.Items.Add(TextBox1.Text)
            ' Writing the marker file here is what sends later starts to the Else branch, until
            ' the reset button deletes it.
            contigSaveBasicListFile(contigListBox1, Application.StartupPath & "\removemetoreset.settings")
            contigSaveBasicListFile(contigListBox1, Application.StartupPath & "\settings.contig")
            Kill(Application.StartupPath & "\defaultarmatech.file")

        Else
            ServiceName = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyMachinet).GetValue("ArmApath").ToString
            ArmAPathCheck()

            contigLabel1.Text = "Loading"
            contigLoadBasicListViewFile(contigListBox1, Application.StartupPath & "\settings.contig")

        End If

    End Sub

#Region " ListView3/lvwServices Sort "
    ''' <summary>
    ''' Sorts lvwServices by the clicked column and reverses the order on each click. An empty list
    ''' is skipped.
    ''' </summary>
    Private Sub lvwServices_ColumnClick( _
                    ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                    Handles lvwServices.ColumnClick
        Dim lngListItemsCount As Integer = lvwServices.Items.Count
        If lngListItemsCount.ToString = "0" Then
            Exit Sub
        End If
        With lvwServices
            ' The first click creates the sorter and clears any sorter already on the list. That
            ' makes the assignment below happen once, and assigning ListViewItemSorter sorts the
            ' items immediately.
            If d Is Nothing Then
                d = New ListViewItemSorterClass()
                .ListViewItemSorter = Nothing
            End If
            With d
                .CultureInfoName = "iv"
                .Column = e.Column
                .ColumnType = .DetectColumnType(lvwServices, e.Column)
                .CompareMethod = CompareMethod.Binary
                .CompareFromLeftToDiff = False
                .InvertSortOrder()
            End With
            ' On later clicks the same sorter is already attached, so its inverted order has to be
            ' applied with an explicit Sort call.
            If (.ListViewItemSorter Is Nothing) Then
                .ListViewItemSorter = d
            Else
                .Sort()
            End If
        End With
    End Sub

    'Sort column for listview
    Private f As ListViewItemSorterClass    ' Sorts ListView3 by the selected Column

    ''' <summary>
    ''' Does the same as the lvwServices handler, using f. The first click attaches the sorter,
    ''' which sorts the items, and later clicks invert the order and call Sort.
    ''' </summary>
    Private Sub ListView3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        Dim lngListItemsCount As Integer = ListView3.Items.Count
        If lngListItemsCount.ToString = "0" Then
            Exit Sub
        End If
        With ListView3
            If f Is Nothing Then
                f = New ListViewItemSorterClass()
                .ListViewItemSorter = Nothing
            End If
            With f
                .CultureInfoName = "iv"
                .Column = e.Column
                .ColumnType = .DetectColumnType(ListView3, e.Column)
                .CompareMethod = CompareMethod.Binary
                .CompareFromLeftToDiff = False
                .InvertSortOrder()
            End With
            If (.ListViewItemSorter Is Nothing) Then
                .ListViewItemSorter = f
            Else
                .Sort()
            End If
        End With

    End Sub

#End Region


End Class
