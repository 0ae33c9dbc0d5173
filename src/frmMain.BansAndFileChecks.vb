' Builds a server configuration text from this form's controls and registry values and shows it in
' CurrentConfig1, and keeps three registry-backed lists (bans, file checks, missions) in step with
' their list boxes. Each list is stored as one registry string in which entries are joined by
' "<armaregkey>" and the fields of an entry by "//". The load functions split that string to
' refill a list box, the insert handlers append an entry plus separator, and the remove functions
' delete the exact entry text plus separator. The Missions value that currentconfig turns into
' class blocks is the same one loadmissionsfromreg lists, while bans and file checks live under a
' second key path. A hidden label, hidd, holds "1" or "0" so the tray icon knows whether the
' window is hidden.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one setting per line to the local string file and then publishes it in a single
    ''' step, so nothing in CurrentConfig1 changes until the whole text is built; filecout and
    ''' mscout count what was written for the status labels.
    ''' </summary>
    Private Sub currentconfig()
        Dim file As String = ""
        Dim filecout As Integer
        Dim mscout As Integer = 0
        filecout = 0

        ' String settings are wrapped in form1a.quote.Text on both sides, while numeric settings
        ' such as maxPlayers below are written bare.
        file = file + "   password=" + form1a.quote.Text + serverpassword.Text + form1a.quote.Text + ";" & vbNewLine
        file = file + "   passwordAdmin=" + form1a.quote.Text + Adminpassword.Text + form1a.quote.Text + ";" & vbNewLine

        file = file + "   reportingIP=" + form1a.quote.Text + reportingIP.Text + form1a.quote.Text + ";" & vbNewLine

        ' Written even when the box is empty, unlike the optional numeric fields further down.
        file = file + "   maxPlayers=" + maxplayers.Text + ";" & vbNewLine

        file = file + "   hostname=" + form1a.quote.Text + servername.Text + "" + form1a.quote.Text + ";" & vbNewLine

        If Checkaddonsig.Checked Then
            file = file + "   verifySignatures=1;" & vbNewLine
        End If

        ' Every motd item becomes a quoted line with a trailing comma, the last one included; an
        ' empty servermessgae list yields an empty brace pair.
        file = file + "   motd[]=" & vbNewLine
        file = file + "   {" & vbNewLine

        For c = 0 To servermessgae.Items.Count - 1
            Dim elements As String = servermessgae.Items(c)
            file = file + "      " + form1a.quote.Text + elements + form1a.quote.Text + "," & vbNewLine
        Next
        file = file + "   };" & vbNewLine

        ' An empty box leaves the setting out of the file altogether instead of writing an empty
        ' value.
        If votemissionthres.Text = "" Then
        Else
            file = file + "   voteMissionPlayers=" + votemissionthres.Text + ";" & vbNewLine
        End If
        If motdtiner.Text = "" Then
        Else
            file = file + "   motdInterval=" + motdtiner.Text + ";" & vbNewLine
        End If
        If votetreshold.Text = "" Then
        Else
            file = file + "   voteThreshold=" + votetreshold.Text + ";" & vbNewLine
        End If
        ' The codec quality line is only written together with disableVoN=1.
        If DisableVoN.Checked Then
            file = file + "   disableVoN=1;" & vbNewLine
            If VonQuality.Text = "" Then
                ' With Option Strict Off the number is converted implicitly; an empty box gets 3,
                ' but the line below writes VonQuality.Value rather than the text.
                VonQuality.Text = 3
            End If
            file = file + "   vonCodecQuality=" & VonQuality.Value & ";" & vbNewLine
        End If
        If CheckBox1.Checked Then
            file = file + "   kickduplicate=1;" & vbNewLine
        End If
        If modcheck.Checked Then
            file = file + "   equalModRequired=1;" & vbNewLine
        End If
        If Persistantbattle.Checked Then
            file = file + "   persistent=1;" & vbNewLine
        End If
        ' BattlEye is written in both states, whereas the other checkboxes only add their line
        ' when checked.
        If battleeye.Checked Then
            file = file + "   BattlEye=1;" & vbNewLine
        Else
            file = file + "   BattlEye=0;" & vbNewLine
        End If
        If Serverlogging.Checked Then
            ' The log path is not a form field; it comes from the logfilepath value under the
            ' Missions key path.
            Dim logfile As String = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("logfilepath"))
            file = file + "   logFile=" + form1a.quote.Text + logfile + form1a.quote.Text + ";" & vbNewLine
        End If
        ' An empty box is first set to 0, so both branches write the same line and
        ' MaxCustomFileSize is always present.
        If MaxCustomFileSize.Text = "" Then
            MaxCustomFileSize.Text = 0
            file = file + "   MaxCustomFileSize=" + MaxCustomFileSize.Text + ";" & vbNewLine
        Else
            file = file + "   MaxCustomFileSize=" + MaxCustomFileSize.Text + ";" & vbNewLine
        End If
        If autobanhacked.Checked Then
            ' The script uses single quotes inside so it can sit within the outer quote
            ' characters; the onDifferentData line below follows the same pattern.
            file = file + "   onHackedData=" + form1a.quote.Text + "server globalChat format['Player %1 is using Modded data and was Banned.', (_this select 0)];ban (_this select 0)" + form1a.quote.Text + ";" & vbNewLine
        End If
        If autokickhacked.Checked Then
            file = file + "   onDifferentData=" + form1a.quote.Text + "server globalChat format['Player %1 is using Modded data and was kicked.', (_this select 0)];kick (_this select 0)" + form1a.quote.Text + ";" & vbNewLine
        End If

        If displayconnection.Checked Then
            ' The connect, disconnect, duplicate-ID and unsigned-data handler scripts are each
            ' read from their own registry value and written inside quotes.
            Dim connected As String = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("userconedit"))
            file = file + "   onUserConnected=" + form1a.quote.Text + connected + form1a.quote.Text + ";" & vbNewLine
        End If
        If displaydisconnection.Checked Then
            Dim disconnected As String = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("userdisconedit"))
            file = file + "   onUserDisconnected=" + form1a.quote.Text + disconnected + form1a.quote.Text + ";" & vbNewLine
        End If
        If displaydubbleID.Checked Then
            Dim dublicateID As String = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("dubbleidedit"))
            file = file + "   doubleIdDetected=" + form1a.quote.Text + dublicateID + form1a.quote.Text + ";" & vbNewLine
        End If
        If Displayunsigneddata.Checked Then
            Dim unsigned As String = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("unsignededit"))
            file = file + "   onUnsignedData=" + form1a.quote.Text + unsigned + form1a.quote.Text + ";" & vbNewLine
        End If

        If VonPort.Text = "" Then
        Else
            file = file + "   voiceport=" + VonPort.Text + ";" & vbNewLine
        End If

        ' List items are stored already quoted and comma-terminated (see
        ' butinsertfilecheck_Click), so they are copied verbatim; an item equal to two quote
        ' characters followed by ", " is skipped and not counted in filecout.
        If checkfilesCB.Checked Then
            file = file + "   checkfiles[]={" & vbNewLine
            For c = 0 To ListBoxfilecheck.Items.Count - 1
                Dim elements As String = ListBoxfilecheck.Items(c)
                If elements = form1a.quote.Text & form1a.quote.Text & ", " Then
                Else

                    filecout = filecout + 1
                    file = file + "      " + elements + vbNewLine
                End If
            Next
            file = file + "   };" & vbNewLine
        End If

        file = file + "   class Missions" & vbNewLine
        file = file + "   {" & vbNewLine
        Dim mission As String
        Dim setting As String
        Dim config As String
        Dim missions As String
        Dim count As Integer
        Dim path As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        ' GetValue with default False returns the Boolean when the value is absent, and CStr turns
        ' it into "False", which serves as the missing marker; a stored value of literally "False"
        ' is treated the same way.
        mission = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions", False))
        If mission = "False" Then
        Else
            mission = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions"))
            Dim pathsplit As String = "<armaregkey>"
            Dim pathsplit1 As String = "//"
            ' The separators contain no regex metacharacters, so Regex.Split splits on the literal
            ' text. Example: "t1//a//b<armaregkey>t2//c//d<armaregkey>" gives "t1//a//b",
            ' "t2//c//d" and a trailing "", which is skipped below.
            Dim mispath() As String = Regex.Split(mission, pathsplit)
            Dim miss As String
            Dim listofmission() As String

            count = 0

            For Each miss In mispath

                If miss = "" Then
                Else
                    ' An entry needs at least three "//" fields, or indexing listofmission(2)
                    ' raises an error; there is no handler in this method. Example: "t1//a//b"
                    ' becomes class Mission0 with template=t1, param1=a and param2=b, all
                    ' unquoted.
                    listofmission = Regex.Split(miss, pathsplit1)

                    config = listofmission(0)
                    mission = listofmission(1)
                    setting = listofmission(2)
                    ' count numbers the classes from 0 with no gaps, because empty pieces never
                    ' reach this point; mscout grows in step and feeds the Missions status label.
                    missions = CStr(count)
                    mscout = mscout + 1
                    file = file + "   class Mission" + missions + vbNewLine
                    file = file + "   {" & vbNewLine
                    file = file + "      template=" + config + ";" & vbNewLine
                    file = file + "      param1=" + mission + ";" & vbNewLine
                    file = file + "      param2=" + setting + ";" & vbNewLine
                    ' The two checkboxes are tested independently, so both cadetMode lines appear
                    ' if both are checked and neither if neither is.
                    If Veteranmode.Checked Then
                        file = file + "      cadetMode=0;" & vbNewLine
                    End If
                    If cadetmode.Checked Then
                        file = file + "      cadetMode=1;" & vbNewLine
                    End If
                    file = file + "   };" & vbNewLine

                    count = count + 1
                End If
            Next

        End If

        count = 0
        ' Closes the Missions class opened above.
        file = file + "};" & vbNewLine
        ' Label33 and the CurrentConfig1 status bar show the line count of the text as the
        ' RichTextBox splits it.
        CurrentConfig1.RichTextBox5.Text = file
        Label33.Text = "Config size :" & CurrentConfig1.RichTextBox5.Lines.Length & "Lines"

        CurrentConfig1.ToolStripStatusLabel1.Text = "Config size :" & CurrentConfig1.RichTextBox5.Lines.Length & "Lines"
        CurrentConfig1.ToolStripStatusLabel2.Text = "Missions :" + CStr(mscout)
        CurrentConfig1.ToolStripStatusLabel3.Text = "File Check :" + CStr(filecout)

    End Sub

    ''' <summary>
    ''' Hides the window and sets hidd to "1", the flag NotifyIcon1_DoubleClick reads to decide
    ''' whether to show or hide.
    ''' </summary>
    Private Sub mnuHideForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msgboxtitle As String
        msgboxtitle = "Notice"

        Me.Hide()
        hidd.Text = "1"
        NotifyIcon1.Text = "ArmA Dedicated server is hidden"

    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ' Any value other than "1" counts as visible, so a double-click then hides the window.
        If hidd.Text = "1" Then
            Me.Show()
            hidd.Text = "0"
        Else
            Me.Hide()
            hidd.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Refills ListBox1 from banlistsettings. Each entry must have four "//" fields, which are
    ''' rejoined with "//" so the list text equals the stored entry text that removebansfromreg
    ''' later matches.
    ''' </summary>
    Public Function loadbansfromreg(Optional ByVal nssn As String = "") As Boolean
        ' Any error, including a missing key or an entry with too few fields, jumps to
        ' err_handler, which reports it and returns False.
        On Error GoTo err_handler
        Dim banliststring As String
        Dim servername As String
        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        banliststring = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("banlistsettings", False))

        If banliststring = "False" Then
        Else
            ' CStr of the value is split the same way as in currentconfig, with "<armaregkey>"
            ' between entries and "//" between fields.
            servername = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("banlistsettings"))
            Dim pathsplit As String = "<armaregkey>"
            Dim pathsplit1 As String = "//"
            Dim serverpath() As String = Regex.Split(servername, pathsplit)

            ' Clearing first means an error partway through leaves only the entries added before
            ' it.
            ListBox1.Items.Clear()
            Dim name As String
            Dim path_bits() As String
            For Each name In serverpath

                If name = "" Then
                Else
                    path_bits = Regex.Split(name, pathsplit1)
                    ' In VB a string compared with Nothing by = equals the empty string, so an
                    ' entry whose second field is empty ends loading there, and later entries are
                    ' not listed.
                    If path_bits(1) = Nothing Then
                        Exit Function
                    Else

                        With ListBox1
                            .BeginUpdate()
                            .Items.Add(path_bits(0) + "//" + path_bits(1) + "//" + path_bits(2) + "//" + path_bits(3))
                            .EndUpdate()
                        End With

                    End If
                End If

            Next

        End If

        Exit Function

err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadbansfromreg")
        Err.Clear()
        Return False

    End Function

    ''' <summary>
    ''' nssn must be the exact entry text without its separator; the separator is appended and
    ''' Replace removes every occurrence, so identical duplicate entries disappear together, with
    ''' case-sensitive matching.
    ''' </summary>
    Public Function removebansfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo err_handler
        Dim banliststring As String
        Dim asgerlist As String

        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        banliststring = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("banlistsettings", False))
        If banliststring = "False" Then
        Else
            asgerlist = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("banlistsettings"))
            nssn = nssn + "<armaregkey>"
            asgerlist = Replace(asgerlist, nssn, "")

            ' CreateSubKey opens or creates the key for writing, since OpenSubKey as used for
            ' reading opens it read-only.
            Registry.LocalMachine.CreateSubKey(path).SetValue("banlistsettings", asgerlist)
        End If

        Exit Function

err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadbansfromreg")
        Err.Clear()
        Return False

    End Function

    ''' <summary>
    ''' Order matters: the registry entry is removed using the selected item's text, then the item
    ''' leaves ListBox1, then the list is saved to ban.txt in the folder in TextBox1. Resume Next in
    ''' the handler continues with the next step even after one fails.
    ''' </summary>
    Private Sub butremovebanlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butremovebanlist.Click
        On Error GoTo err_handler
        If ListBox1.SelectedIndex <> -1 Then
            If ListBox1.SelectedIndex = -1 Then

                MsgBox(TextBox13.Text)
                Exit Sub
            End If

            removebansfromreg(GetItemString(ListBox1, ListBox1.SelectedIndex))
            ' Items.Remove takes the first item equal to the selected text.
            ListBox1.Items.Remove(ListBox1.Text)
            SaveBasicListFile(ListBox1, TextBox1.Text + "\ban.txt")
        End If
        Exit Sub
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butremovebanlist_Click")
        Err.Clear()
        Resume Next
    End Sub


    Private Sub butinsertbanlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butinsertbanlist.Click
        On Error GoTo err_handler
        Dim servername As String
        Dim playername As String
        Dim reason As String
        Dim inputbansdq As String = "Enter a Player ID to ban."
        Dim inputbansdn As String = "Enter a Player name."
        Dim inputbansdr As String = "Enter a Reason."

        ' InputBox returns "" both for an empty entry and for Cancel, so either one stops the
        ' action at any of the three prompts.
        Dim playerID As String = InputBox(inputbansdq, "Player ID")
        If playerID = "" Then
            MsgBox("Action Stopped")
            Exit Sub
        End If
        playername = InputBox(inputbansdn, "Player Name")
        If playername = "" Then
            MsgBox("Action Stopped")
            Exit Sub
        End If
        reason = InputBox(inputbansdr, "Ban Reason")
        If reason = "" Then
            MsgBox("Action Stopped")
            Exit Sub
        End If

        MsgBox("--:Ban Added:-- " + vbCrLf + "Player ID: " + playerID + vbCrLf + "Player name: " + playername + vbCrLf + "Reason: " + reason)
        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        Dim asgerlist As String
        Dim tempasent As String
        ' If banliststring is absent, GetValue returns Nothing and CStr gives "", so the new entry
        ' starts the list.
        asgerlist = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("banlistsettings"))
        servername = ""
        tempasent = ","

        Dim addedOn As String = CStr(My.Computer.Clock.LocalTime)
        ' Stored entry: id//name//reason// Ban Added on: followed by the quoted local time, then
        ' the separator; the fourth field starts with a space, which loadbansfromreg keeps.
        servername = asgerlist + playerID + "//" + playername + "//" + reason + "// Ban Added on: " + form1a.quote.Text + addedOn + form1a.quote.Text + "<armaregkey>"
        Registry.LocalMachine.CreateSubKey(path).SetValue("banlistsettings", servername)

        ' The list item is the stored entry without its separator, which is the form
        ' removebansfromreg expects.
        ListBox1.Items.Add(playerID + "//" + playername + "//" + reason + "// Ban Added on: " + form1a.quote.Text + addedOn + form1a.quote.Text)

        SaveBasicListFile(ListBox1, TextBox1.Text + "\ban.txt")
        Exit Sub
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butinsertbanlist_Click")
        Err.Clear()
        Resume Next
    End Sub


#Region "checkfiles"

    ''' <summary>
    ''' File-check entries have no "//" fields; each stored piece, already quoted and
    ''' comma-terminated, becomes one ListBoxfilecheck item unchanged, and currentconfig copies
    ''' those items into checkfiles[].
    ''' </summary>
    Public Function loadfilecheckfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo err_handler
        Dim filechecklist As String
        Dim filechecklist_var As String
        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        filechecklist = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("filechecksettings", False))
        If filechecklist = "False" Then
        Else
            filechecklist_var = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("filechecksettings"))
            Dim pathsplit As String = "<armaregkey>"
            Dim searcherpath() As String = Regex.Split(filechecklist_var, pathsplit)

            ListBoxfilecheck.Items.Clear()

            Dim name As String
            For Each name In searcherpath

                If name = "" Then
                Else

                    With ListBoxfilecheck
                        .BeginUpdate()

                        .Items.Add(name)

                        .EndUpdate()
                    End With
                End If

            Next
        End If

        Exit Function

err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadbansfromreg")
        Err.Clear()
        Return False
    End Function

    ''' <summary>
    ''' Same removal rule as removebansfromreg: the exact entry text plus "&lt;armaregkey&gt;" is
    ''' removed everywhere it occurs, then the value is rewritten.
    ''' </summary>
    Public Function removefilecheckfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo err_handler
        Dim filecheckliststring As String
        Dim filechecklist_var As String
        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        filecheckliststring = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("filechecksettings", False))
        If filecheckliststring = "False" Then
        Else
            filechecklist_var = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("filechecksettings"))
            nssn = nssn + "<armaregkey>"
            filechecklist_var = Replace(filechecklist_var, nssn, "")
            Registry.LocalMachine.CreateSubKey(path).SetValue("filechecksettings", filechecklist_var)
        End If
        Exit Function

err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "removefilecheckfromreg")
        Err.Clear()
        Return False
    End Function

    ''' <summary>
    ''' Unlike the ban list, no file is saved after a removal; only the registry value and the list
    ''' box change.
    ''' </summary>
    Private Sub butremovefilecheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butremovefilecheck.Click
        On Error GoTo err_handler
        If ListBoxfilecheck.SelectedIndex <> -1 Then
            If ListBoxfilecheck.SelectedIndex = -1 Then
                vistamsgbox("--:Server File Check:-- ", "Message: You did not select a file name to Remove", 1, 4, "Server File Check.")
                Exit Sub
            End If

            removefilecheckfromreg(GetItemString(ListBoxfilecheck, ListBoxfilecheck.SelectedIndex))
            ListBoxfilecheck.Items.Remove(ListBoxfilecheck.Text)
        End If
        Exit Sub
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butremovefilecheck_Click")
        Err.Clear()
        Resume Next
    End Sub
    Private Sub butinsertfilecheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butinsertfilecheck.Click
        On Error GoTo err_handler
        Dim servername As String
        Dim path As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        Dim inputfilecheck As String = "Enter a pbo to check."

        Dim filename As String = InputBox(inputfilecheck, "File name")
        If filename = "" Then
            vistamsgbox("--:Server File Check:-- ", "Message: You did not enter a file name to Check" + vbCrLf _
                        + "E.G. AddOns\rocks.pbo", 3, 4, "Server File Check.")
            Exit Sub
        End If

        vistamsgbox("--:Server File Check:-- ", "--:File Added:-- " + vbCrLf + "File: " + filename, 1, 1, "Server File Check.")
        Dim asgerlist As String
        asgerlist = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("filechecksettings"))
        servername = ""
        ' Example: entering AddOns\rocks.pbo stores the name between two quote characters followed
        ' by a comma and the separator, and the list item added below is the same text without the
        ' separator.
        servername = asgerlist + form1a.quote.Text + filename + form1a.quote.Text + ",<armaregkey>"
        Registry.LocalMachine.CreateSubKey(path).SetValue("filechecksettings", servername)

        ListBoxfilecheck.Items.Add(form1a.quote.Text + filename + form1a.quote.Text + ",")

        Exit Sub
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "butinsertfilecheck_Click")
        Err.Clear()
        Resume Next
    End Sub


#End Region

    ''' <summary>
    ''' Fills ListBoxservmiss from the same Missions value that currentconfig turns into class
    ''' blocks, so the list shows the missions the config will contain.
    ''' </summary>
    Public Function loadmissionsfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo err_handler
        Dim mission As String
        Dim missions As String
        Dim missions_var As String
        Dim path As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"


        mission = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions", False))
        If mission = "False" Then
        Else
            missions = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions"))
            Dim pathsplit As String = "<armaregkey>"
            Dim pathsplit1 As String = "//"
            Dim mispath() As String = Regex.Split(missions, pathsplit)

            ListBoxservmiss.Items.Clear()

            For Each missions_var In mispath

                If missions_var = "" Then
                Else
                    Dim listofA() As String = Regex.Split(missions_var, pathsplit1)

                    With ListBoxservmiss
                        .BeginUpdate()

                        ' Each entry needs three "//" fields; a shorter one raises an error and
                        ' the list keeps only what was added before it.
                        .Items.Add(listofA(0) + "//" + listofA(1) + "//" + listofA(2))
                        .EndUpdate()
                    End With
                End If

            Next

        End If

        Exit Function
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadmiddionsfromreg")
        Err.Clear()
        Return False
    End Function
    ''' <summary>
    ''' Removes a mission by the same rule as the ban and file-check lists, using the exact entry
    ''' text plus "&lt;armaregkey&gt;", and rewrites the Missions value, which changes both
    ''' ListBoxservmiss on its next load and the next config that currentconfig builds.
    ''' </summary>
    Public Function removemissionsfromreg(Optional ByVal nssn As String = "") As Boolean
        On Error GoTo err_handler
        Dim missionsstring As String
        Dim path As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
        missionsstring = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions", False))
        If missionsstring = "False" Then
        Else
            Dim mis_var As String
            mis_var = CStr(Registry.LocalMachine.OpenSubKey(path).GetValue("Missions"))
            Dim pathsplit As String = "<armaregkey>"
            nssn = nssn + pathsplit
            mis_var = Replace(mis_var, nssn, "")
            Registry.LocalMachine.CreateSubKey(path).SetValue("Missions", mis_var)
        End If

        Exit Function
err_handler:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadmissionsfromreg")
        Err.Clear()
        Return False
    End Function
End Class
