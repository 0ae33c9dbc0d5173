' Keeps several form lists in step with string values stored under one key in the local-machine
' registry hive, where each value holds entries joined by the "<armaregkey>" separator. Missions
' and message-of-the-day lines are added through InputBox prompts and removed through the list
' selection, each change rewriting the stored value. The mod ListViews are restored by checking
' items whose text matches a stored entry; from then on every check change rebuilds a
' semicolon-joined text box and the registry value. Boot time comes from WMI, and the contig
' controls keep a folder list in a settings.contig file beside the executable while a timer shows
' whether a process is running.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.IO
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "/// Missions Details"
    ''' <summary>
    ''' Builds one entry as "name//param1//param2". It appends the entry plus the separator to the
    ''' "Missions" value and adds the same text, without the separator, to the list.
    ''' </summary>
    Private Sub butinsertmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butinsertmission.Click
        On Error GoTo oops

        Dim strMission As String
        Dim strRegioninsertmission As String
        Dim mission As String
        Dim insertmission As String

        Dim strParam1 As String
        Dim strParam2 As String

        Dim messagenofile As String
        messagenofile = "Insert a default mission."
        strMission = InputBox(messagenofile, "Mission Name")
        ' InputBox returns an empty string on Cancel as well as on blank input, so cancelling at
        ' the name prompt also ends the handler.
        If strMission = "" Then
            vistamsgbox("--:Server Missions:-- ", "Message: You did not enter a mission name" & vbNewLine & "E.G. MP13FLAGFIGHT2.SARA", "1", "4", "Server Missions.")
            Exit Sub
        End If

        strParam1 = InputBox(messagenofile, "Param 1")
        If strParam1 = "" Then
            vistamsgbox("--:Server Missions:-- ", "Message: You did not enter a Param1 for your mission" & vbNewLine & "Defaulting to Param1=0", "1", "4", "Server Missions.")
            ' The numeric 0 is converted implicitly to "0", so a blank parameter is stored as "0".
            strParam1 = 0
        End If

        strParam2 = InputBox(messagenofile, "Param 2")
        If strParam2 = "" Then
            vistamsgbox("--:Server Missions:-- ", "Message: You did not enter a Param2 for your mission" & vbNewLine & "Defaulting to Param2=0", "1", "4", "Server Missions.")
            strParam2 = 0
        End If

        ' The confirmation appears before the registry write, so it shows even when the write
        ' below fails.
        vistamsgbox("--:Server Missions:-- ", "--:Mission Added:-- " & vbNewLine & "File: " & strMission & vbNewLine & "Param 1: " & strParam1 & vbNewLine & "Param 2: " & strParam2, "1", "1", "Server Missions.")

        strRegioninsertmission = "SOFTWARE\AlvaTro\ArmaDedicatedServer"

        '1st mods missions
        mission = CStr(Registry.LocalMachine.OpenSubKey(strRegioninsertmission).GetValue("Missions"))
        insertmission = ""
        ' Example: a stored value "A//0//0<armaregkey>" with new mission B, param1 1 and a blank
        ' param2 becomes "A//0//0<armaregkey>B//1//0<armaregkey>".
        insertmission = mission & strMission & "//" & strParam1 & "//" & strParam2 & "<armaregkey>"
        ' OpenSubKey without a writable flag opens the key read-only, so the write goes through
        ' CreateSubKey, which opens the key for writing or creates it.
        Registry.LocalMachine.CreateSubKey(strRegioninsertmission).SetValue("Missions", insertmission)

        '1st mods mission
        ListBoxservmiss.Items.Add(strMission & "//" & strParam1 & "//" & strParam2)
        Exit Sub

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butinsertmission_Click")
        Err.Clear()
        ' Resume Next continues at the statement after the one that raised the error, so the later
        ' steps still run after Err_Handler reports it.
        Resume Next
    End Sub
    ''' <summary>
    ''' Removes every selected mission, not only the first one, from both the registry and the list.
    ''' </summary>
    Private Sub butremovemission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butremovemission.Click
        On Error GoTo oops

        Dim i As Integer
        If ListBoxservmiss.SelectedIndex = -1 Then
            vistamsgbox("--:Server Missions:-- ", "Message: You need to Select a Mission to remove", "1", "4", "Server Missions.")
            Exit Sub
        End If
        ' The loop walks from the last index down, so RemoveAt only shifts items that have already
        ' been visited and no selected item is skipped.
        For i = ListBoxservmiss.Items.Count - 1 To 0 Step -1
            If ListBoxservmiss.GetSelected(i) = True Then
                Application.DoEvents()
                ' The list text has the same "name//p1//p2" form used when the entry was written,
                ' and removemissionsfromreg receives it before the item leaves the list.
                removemissionsfromreg(VB6.GetItemString(ListBoxservmiss, i))
                ListBoxservmiss.Items.RemoveAt(i)
            End If
        Next i
        Exit Sub

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butremovemission_Click")
        Err.Clear()
        Resume Next
    End Sub
#End Region

#Region "/// MOTD Details"
    ''' <summary>
    ''' Rebuilds the message list from the "servermessgae" value. The default False makes a missing
    ''' value read as the text "False", so nothing is loaded in that case.
    ''' </summary>
    Function loadmotdfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo oops

        Dim strRegister As String
        Dim L_message As String
        Dim strromsetup As String
        Dim strseparator As String
        Dim strArray() As String
        Dim strChunk As String

        strRegister = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        L_message = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermessgae", False))

        If L_message <> "False" Then
            strromsetup = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermessgae"))
            strseparator = "<armaregkey>"
            ' The pattern contains no regex metacharacters, so it splits on the literal separator.
            ' Example: "Hi<armaregkey>Bye<armaregkey>" gives "Hi", "Bye" and a trailing empty
            ' chunk, which the check below skips.
            strArray = Regex.Split(strromsetup, strseparator)

            ' Clearing first keeps repeated loads from duplicating entries.
            servermessgae.Items.Clear()

            For Each strChunk In strArray
                If strChunk <> "" Then
                    With servermessgae
                        .BeginUpdate()
                        .Items.Add(strChunk)
                        .EndUpdate()
                    End With
                End If
            Next
        End If

        Exit Function

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadmotdfromreg")
        Err.Clear()
    End Function
    ''' <summary>
    ''' Removes one message, given by its text, from the stored value. The text must match a whole
    ''' entry exactly.
    ''' </summary>
    Function removemotdfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo oops

        Dim strRegister As String
        Dim L_message As String

        strRegister = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        L_message = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermessgae", False))

        If L_message <> "False" Then
            L_message = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermessgae"))
            ' Adding the trailing separator makes the match end at an entry boundary, so "Hi" does
            ' not match the start of "Hint".
            nssn = nssn & "<armaregkey>"
            ' Only the first whole entry goes, as the list below loses only one: the separator
            ' put in front keeps the ending of another message from matching.
            L_message = Mid(Replace("<armaregkey>" & L_message, "<armaregkey>" & nssn, "<armaregkey>", 1, 1), 13)
            Registry.LocalMachine.CreateSubKey(strRegister).SetValue("servermessgae", L_message)
        End If

        Exit Function

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "removefilecheckfromreg")
        Err.Clear()
    End Function
    ''' <summary>
    ''' Removes the selected message from the registry first and then from the list. With no
    ''' selection, nothing happens and no message is shown.
    ''' </summary>
    Private Sub butremovemain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butremovemain.Click
        On Error GoTo oops

        If servermessgae.SelectedIndex = -1 Then
        Else
            If servermessgae.SelectedIndex = -1 Then
                vistamsgbox("--:Message Of The Day:-- ", "Message: No message selected to removed", "1", "4", "Message Of The Day.")
                Exit Sub
            End If

            removemotdfromreg(VB6.GetItemString(servermessgae, servermessgae.SelectedIndex))
            ' For a ListBox, Text is the selected item's text, and Items.Remove drops the first
            ' equal item. This matches removemotdfromreg, which also drops the first matching
            ' stored entry when there are duplicates.
            servermessgae.Items.Remove(servermessgae.Text)
        End If
        Exit Sub

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butremovefilecheck_Click")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Appends one typed message plus the separator to "servermessgae" and adds it to the list. An
    ''' empty entry ends with a notice and no write.
    ''' </summary>
    Private Sub butinsertmain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butinsertmain.Click
        On Error GoTo oops

        Dim nssn As String
        Dim strRegioninsertfilecheck As String
        Dim fck As String
        Dim insertfck As String
        Dim messagenofile As String

        messagenofile = "Enter a Server Message of the day."
        nssn = InputBox(messagenofile, "File name")
        If nssn = "" Then
            vistamsgbox("--:Message Of The Day:-- ", "Message: No message entered to add", "3", "3", "Message Of The Day.")
            Exit Sub
        End If

        vistamsgbox("--:New Message Of The Day Added:-- ", "Message: " & nssn, "1", "1", "Message Of The Day.")

        strRegioninsertfilecheck = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        '1st filecheck
        fck = CStr(Registry.LocalMachine.OpenSubKey(strRegioninsertfilecheck).GetValue("servermessgae"))
        insertfck = ""
        insertfck = fck & nssn & "<armaregkey>"
        Registry.LocalMachine.CreateSubKey(strRegioninsertfilecheck).SetValue("servermessgae", insertfck)
        '1st filecheck
        servermessgae.Items.Add(nssn)
        Exit Sub

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butinsertfilecheck_Click")
        Err.Clear()
        Resume Next
    End Sub
#End Region

#Region "/// Servers Details"

    ''' <summary>
    ''' ItemChecked also fires while loadservermodsfromreg sets Checked on items. The
    ''' servermodchecked flag stays unset until that load finishes, so a partly restored selection
    ''' is not saved over the stored one.
    ''' </summary>
    Public Sub ListViewservermods_CheckSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewservermods.ItemChecked
        If servermodchecked = True Then
            ServerModSelectionSave()
        End If
    End Sub
    ''' <summary>
    ''' For each stored entry, scans every ListView item and checks the ones whose text equals the
    ''' entry. Items that are not listed are left as they are, so the ListView must already be
    ''' filled before this runs.
    ''' </summary>
    Public Function loadservermodsfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo oops

        Dim strRegister As String
        Dim i As Integer
        Dim L_servermods As String
        Dim strromsetup As String
        Dim strseparator As String
        Dim strArray() As String
        Dim strChunk As String
        Dim lvstring As String
        Dim lvitem As Object

        strRegister = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        i = 0
        L_servermods = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermods", False))

        If L_servermods <> "False" Then
            strromsetup = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("servermods"))
            strseparator = "<armaregkey>"
            lvstring = ""
            strArray = Regex.Split(strromsetup, strseparator)

            For Each strChunk In strArray
                If strChunk <> "" Then
                    With ListViewservermods
                        .BeginUpdate()
                        For Each lvitem In .Items
                            ' ListViewItem.ToString gives "ListViewItem: {text}", so stripping the
                            ' wrapper leaves the item text, e.g. "ListViewItem: {@mod}" becomes
                            ' "@mod" (Mono writes "ListViewItem: @mod", without braces). Any "}"
                            ' inside the text is stripped too, so such names never match.
                            lvstring = lvitem.ToString.Replace("}", "")
                            lvstring = lvstring.Replace("ListViewItem: {", "").Replace("ListViewItem: ", "")
                            If lvstring = strChunk Then
                                lvitem.Checked = True
                            End If
                        Next
                        .EndUpdate()
                    End With
                    i += 1
                End If
            Next
        End If

        ' This single save rewrites "servermods" from the checked items only, so stored names with
        ' no matching item are dropped from the registry here.
        ServerModSelectionSave()

        ' Setting the flag only after the save lets later user check changes save immediately.
        servermodchecked = True

        Exit Function

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadservermodsfromreg")
        Err.Clear()
    End Function
    Private Sub ServerModSelectionSave()
        Try
            Dim li As ListViewItem
            Dim strregmisp As String
            Dim listmods As String
            Dim redithinglines As String
            Dim L_Modfolder As String
            Dim L_msg As String

            strregmisp = "SOFTWARE\AlvaTro\ArmaDedicatedServer"

            listmods = ""
            redithinglines = ""
            L_Modfolder = ""
            L_msg = ""

            For Each li In ListViewservermods.Items
                If li.Checked = True Then
                    L_Modfolder = li.Text
                    listmods += L_Modfolder & ";"
                    L_msg = li.Text
                    redithinglines += L_msg & "<armaregkey>"
                End If
            Next

            ' With nothing checked, the text box is blanked and an empty string is still written,
            ' so unchecking everything clears the stored selection.
            If listmods.Length > 0 Then
                servermods.Text = listmods.Substring(0, Len(listmods) - 1)
                regSetValue(strregmisp, "servermods", redithinglines)
            Else
                servermods.Text = ""
                regSetValue(strregmisp, "servermods", redithinglines)
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "/// Clients Details"
    ''' <summary>
    ''' Same guard as the server list: Clientmodchecked suppresses saving while
    ''' loadClientmodsfromreg restores the checks.
    ''' </summary>
    Public Sub ListViewClientmods_CheckSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewspmods.ItemChecked
        If Clientmodchecked = True Then
            ClientModSelectionSave()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors loadservermodsfromreg for ListViewspmods and the "DirectPlayusermods" value,
    ''' including the single save at the end that drops stored names with no matching item.
    ''' </summary>
    Public Function loadClientmodsfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo oops

        Dim strRegister As String
        Dim i As Integer
        Dim L_servermods As String
        Dim strromsetup As String
        Dim strseparator As String
        Dim strArray() As String
        Dim strChunk As String
        Dim lvstring As String
        Dim lvitem As Object

        strRegister = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        i = 0
        L_servermods = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("DirectPlayusermods", False))

        If L_servermods <> "False" Then
            strromsetup = CStr(Registry.LocalMachine.OpenSubKey(strRegister).GetValue("DirectPlayusermods"))
            strseparator = "<armaregkey>"
            lvstring = ""
            strArray = Regex.Split(strromsetup, strseparator)

            For Each strChunk In strArray
                If strChunk <> "" Then
                    With ListViewspmods
                        .BeginUpdate()
                        For Each lvitem In .Items
                            ' Same ToString wrapper stripping as in the server loader, so an item
                            ' text containing "}" never matches.
                            lvstring = lvitem.ToString.Replace("}", "")
                            lvstring = lvstring.Replace("ListViewItem: {", "").Replace("ListViewItem: ", "")
                            If lvstring = strChunk Then
                                lvitem.Checked = True
                            End If
                        Next
                        .EndUpdate()
                    End With
                    i += 1
                End If
            Next
        End If

        ClientModSelectionSave()

        Clientmodchecked = True

        Exit Function

oops:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadservermodsfromreg")
        Err.Clear()
    End Function

    ''' <summary>
    ''' Mirrors ServerModSelectionSave: checked ListViewspmods items go to the DirectPlayusermods
    ''' text box joined by ";" and to the registry joined by the separator. Any exception is caught
    ''' and discarded without a report.
    ''' </summary>
    Private Sub ClientModSelectionSave()
        Try
            Dim li As ListViewItem
            Dim strregmisp As String
            Dim listmods As String
            Dim redithinglines As String
            Dim L_Modfolder As String
            Dim L_msg As String

            strregmisp = "SOFTWARE\AlvaTro\ArmaDedicatedServer"

            listmods = ""
            redithinglines = ""
            L_Modfolder = ""
            L_msg = ""

            For Each li In ListViewspmods.Items
                If li.Checked = True Then
                    L_Modfolder = li.Text
                    listmods += L_Modfolder & ";"
                    L_msg = li.Text
                    redithinglines += L_msg & "<armaregkey>"
                End If
            Next

            If listmods.Length > 0 Then
                DirectPlayusermods.Text = listmods.Substring(0, Len(listmods) - 1)
                regSetValue(strregmisp, "DirectPlayusermods", redithinglines)
            Else
                DirectPlayusermods.Text = ""
                regSetValue(strregmisp, "DirectPlayusermods", redithinglines)
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "/// Control Panel"

    ''' <summary>
    ''' Queries WMI for the primary operating system's LastBootUpTime, which arrives as a CIM
    ''' datetime string. ManagementDateTimeConverter turns it into a local DateTime kept in
    ''' dtBootTime.
    ''' </summary>
    Public Sub GetUptimeInfo()

        Dim Searcher As New Management.ManagementObjectSearcher(New Management.SelectQuery("SELECT LastBootUpTime FROM Win32_OperatingSystem WHERE Primary='true'"))
        For Each WmiItem As Management.ManagementObject In Searcher.Get
            dtBootTime = ManagementDateTimeConverter.ToDateTime(WmiItem.Properties("LastBootUpTime").Value.ToString)
            ' The long date and time formats follow the current culture, so the text in both boxes
            ' varies by locale.
            txtDate.Text = dtBootTime.ToLongDateString       'Just the date without time
            TextBox19.Text = dtBootTime.ToLongTimeString      'Just the time without the date
        Next WmiItem

        Searcher = Nothing
    End Sub

#End Region

#Region "/// Contig"
    ''' <summary>
    ''' Copies SelectedPath whatever the dialog result, so cancelling writes the previous selection,
    ''' or an empty string, into the text box.
    ''' </summary>
    Private Sub contigButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo oops
        contigFolderBrowserDialog1.ShowDialog()
        contigTextBox1.Text = contigFolderBrowserDialog1.SelectedPath
        Exit Sub
oops:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigButton2_Click")
        Err.Clear()
        Resume Next
    End Sub

    Private Sub contigButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contigButton3.Click
        On Error GoTo oops
        ' A cancel adds nothing: FolderBrowserDialog keeps its last SelectedPath after a cancel.
        If contigFolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        contigTextBox1.Text = contigFolderBrowserDialog1.SelectedPath

        ' Guards against a dialog that returns OK with an empty SelectedPath.
        If contigTextBox1.Text = "" Then
            vistamsgbox("--:Contig:-- ", "Message: You did not select a path to Add", "1", "4", "Contig.")
            Exit Sub
        End If

        contigListBox1.Items.Add(contigTextBox1.Text)
        ' Each add rewrites the whole file from the current list, so the file always mirrors the
        ' list contents.
        contigSaveBasicListFile(contigListBox1, Application.StartupPath & "\settings.contig")
        ' The watcher's Changed event later replaces this text with "Saved", and the next timer
        ' tick overwrites both.
        contigLabel1.Text = "Saveing"

        Exit Sub
oops:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigButton3_Click")
        Err.Clear()
        Resume Next
    End Sub
    Sub contigLoadBasicListViewFile(ByRef lvwView As ListBox, ByVal sFileName As String)
        On Error GoTo oops
        ' Purpose : Load a ListBox from a sequential file.
        ' Inputs  : lvwView - The ListBox object to load into
        '         : sFileName - The path and name of the file
        Dim iNum As Integer
        Dim sBuff As String = ""
        Dim sList As Object
        Dim lLine As Long

        ' FreeFile returns a file number not currently in use, which avoids clashing with other
        ' open VB file handles.
        iNum = FreeFile()
        lLine = 0

        ' Read the file into the list box
        With lvwView
            .Items.Clear()
            .BeginUpdate()
            FileOpen(iNum, sFileName, OpenMode.Input)
            Do While Not EOF(iNum)
                ' Each entry is one whole line, as contigSaveBasicListFile writes it.
                sBuff = LineInput(iNum)
                ' Only the text before the first Chr(30) is kept. Lines written by
                ' contigSaveBasicListFile contain none unless the item text does, so the whole
                ' line becomes the item.
                sList = Split(sBuff, Chr(30))

                .Items.Add(sList(0))
                lLine += 1
            Loop
            .EndUpdate()
        End With

        FileClose(iNum)
        Exit Sub
oops:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigLoadBasicListViewFile")
        Err.Clear()
        ' On failure the list is released from BeginUpdate and the file closed so the ListBox
        ' repaints and the handle is freed. There is no Resume, so the sub ends here.
        lvwView.EndUpdate()
        FileClose(iNum)
    End Sub
    ''' <summary>
    ''' Writes each list item as one line to the given file, truncating the existing contents, in
    ''' the form contigLoadBasicListViewFile reads back.
    ''' </summary>
    Sub contigSaveBasicListFile(ByVal Listbox As ListBox, ByVal TheList As String)
        On Error GoTo oops
        Dim PLastItem As Integer
        Dim i As Integer
        Dim Pmiss As String = ""
        'parse a tabbed line into a another string and write it do a file
        FileOpen(1, TheList, OpenMode.Output)
        ' PLastItem is an Integer that is never assigned, so it starts at 0 and the loop covers
        ' every item.
        For i = PLastItem To Listbox.Items.Count - 1 Step 1
            Pmiss = Listbox.Items(i)
            ' Print does not add its own line end, so each appended vbNewLine makes exactly one
            ' line per item for LineInput.
            Print(1, Pmiss & vbNewLine)
            Application.DoEvents()
        Next i
        FileClose(1)

        Exit Sub
oops:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigLoadBasicListViewFile")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' On each tick, shows whether a process looked up as "Contig" is running and points the
    ''' watcher at the startup folder. The label therefore changes back on the next tick after the
    ''' watcher or the add handler sets it.
    ''' </summary>
    Private Sub contigTimer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles contigTimer2.Tick
        On Error GoTo oops
        Dim iscontgrunning As Boolean
        iscontgrunning = isProcessRunning("Contig", False, "")

        If iscontgrunning = True Then
            contigLabel1.Text = "Contig Running"
        Else
            contigLabel1.Text = ""
        End If

        contigFileSystemWatcher1.Path = Application.StartupPath & IO.Path.DirectorySeparatorChar

        Exit Sub
oops:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigTimer2_Tick")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Fires for changes in the watched startup folder, including the rewrite of settings.contig by
    ''' contigSaveBasicListFile.
    ''' </summary>
    Private Sub contigFileSystemWatcher1_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles contigFileSystemWatcher1.Changed
        contigLabel1.Text = "Saved"
    End Sub

#End Region

End Class
