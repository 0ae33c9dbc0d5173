''' <summary>
''' Drives the main form the way a user would: it calls the form's Click handlers by name, with
''' answers queued for the input boxes and message boxes they raise. It then checks what lands in
''' the list boxes, in files under GameFolder, in the registry and in the processes that get
''' started. Persistence is checked by loading a fresh frmMain and comparing its lists with the
''' first form's. Every form access goes through Ui.Run. Tests that start server processes kill them
''' by name in Finally blocks, so later tests begin with none running.
''' </summary>
Public Class ServerTests
    ''' <summary>Presses a button of the form: runs its Click handler, answering its input boxes with the texts given.</summary>
    Friend Shared Sub Press(ByVal frm As frmMain, ByVal handler As String, ParamArray inputs() As String)
        ' Answers are queued before the handler runs and are taken in order, so inputs must follow
        ' the order in which the handler asks; for a ban, "1234", "Cheater", "Aimbot" come back
        ' joined as 1234//Cheater//Aimbot.
        For Each answer In inputs
            Ui.InputTexts.Enqueue(answer)
        Next
        ' The handler gets the form as sender and EventArgs.Empty, matching a Click event's
        ' signature.
        Ui.Run(Sub() CallMember(frm, handler, frm, EventArgs.Empty))
    End Sub

    ''' <summary>
    ''' Snapshot of a list box's entries as strings, taken after the handlers have run so whole
    ''' lists can be compared.
    ''' </summary>
    Private Shared Function Items(ByVal list As ListBox) As List(Of String)
        Return Ui.Run(Function() list.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToList)
    End Function

    <Fact>
    Public Sub EachListIsAddedRemovedAndComesBackAfterARestart()
        Dim frm = MainForm()
        ' The folder must exist before ServerModSelectionload runs, because @listmod is picked by
        ' name from the loaded list view below and First throws if no item matches.
        Directory.CreateDirectory(Path.Combine(GameFolder, "@listmod"))
        Press(frm, "butinsertbanlist_Click", "1234", "Cheater", "Aimbot")
        Press(frm, "butinsertbanlist_Click", "5678", "Teamkiller", "TK")
        Press(frm, "butinsertfilecheck_Click", "AddOns\rocks.pbo")
        Press(frm, "butinsertmission_Click", "MP13FLAGFIGHT2.SARA", "1", "2")
        ' Blank answers for both parameters are stored as 0, giving MP01COOP.SARA//0//0 as
        ' asserted below.
        Press(frm, "butinsertmission_Click", "MP01COOP.SARA", "", "")
        Press(frm, "butinsertmain_Click", "Welcome and Have fun")
        Press(frm, "butinsertmain_Click", "Have fun")
        ' Mod folders are listed before the saved selections are applied; checking @listmod in
        ' both views fills servermods and is what the restarted form must show again.
        Ui.Run(Sub()
                   frm.ServerModSelectionload(frm.ListViewservermods)
                   frm.loadservermodsfromreg("")
                   frm.ClientModSelectionload(frm.ListViewspmods)
                   frm.loadClientmodsfromreg("")
                   frm.ListViewservermods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked = True
                   frm.ListViewspmods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked = True
               End Sub)
        Assert.Contains("MP13FLAGFIGHT2.SARA//1//2", Items(frm.ListBoxservmiss))
        Assert.Contains("MP01COOP.SARA//0//0", Items(frm.ListBoxservmiss))
        ' File-check entries are stored quoted with a trailing comma, the same shape as the
        ' file-check lines in the written config.
        Assert.Contains("""AddOns\rocks.pbo"",", Items(frm.ListBoxfilecheck))
        Assert.Equal("@listmod", Ui.Run(Function() frm.servermods.Text))
        ' Removing the selected entry takes it out of the list and the registry.
        Ui.Run(Sub()
                   ' Ban entries carry appended date text, so the entry is found by its 5678//
                   ' prefix rather than by equality.
                   frm.ListBox1.SelectedIndex = frm.ListBox1.Items.Cast(Of Object).ToList.FindIndex(Function(i) CStr(i).StartsWith("5678//"))
                   frm.servermessgae.SelectedItem = "Have fun"
                   frm.ListBoxservmiss.SelectedItem = "MP01COOP.SARA//0//0"
               End Sub)
        ' Each remove handler acts on the entry selected just above.
        Press(frm, "butremovebanlist_Click")
        Press(frm, "butremovemain_Click")
        Press(frm, "butremovemission_Click")
        Dim bans = Items(frm.ListBox1)
        Assert.Contains(bans, Function(b) b.StartsWith("1234//Cheater//Aimbot// Ban Added on: "))
        Assert.DoesNotContain(bans, Function(b) b.StartsWith("5678//"))
        ' The ban list and ban.txt must agree line for line once blank lines in the file are
        ' dropped.
        Assert.Equal(bans, File.ReadAllLines(Path.Combine(GameFolder, "ban.txt")).Where(Function(l) l <> "").ToList)

        ' The next start loads every list again as frmMain_Load does.
        Dim again As frmMain = Ui.Run(Function() New frmMain)
        ' Same order as the first form used: list the mod folders, then apply saved selections,
        ' then read bans and file checks.
        Ui.Run(Sub()
                   CallMember(again, "ArmAPathCheck")
                   again.ServerModSelectionload(again.ListViewservermods)
                   again.loadservermodsfromreg("")
                   again.ClientModSelectionload(again.ListViewspmods)
                   again.loadClientmodsfromreg("")
                   CallMember(again, "CheckBansLoad")
                   CallMember(again, "FilecheckLoad")
               End Sub)
        Assert.Equal(bans, Items(again.ListBox1))
        Assert.Equal(Items(frm.ListBoxfilecheck), Items(again.ListBoxfilecheck))
        Assert.Contains("MP13FLAGFIGHT2.SARA//1//2", Items(again.ListBoxservmiss))
        ' The removed mission must not come back, while the kept one does.
        Assert.DoesNotContain("MP01COOP.SARA//0//0", Items(again.ListBoxservmiss))
        Assert.Equal(Items(frm.servermessgae), Items(again.servermessgae))
        Assert.DoesNotContain("Have fun", Items(again.servermessgae))
        Assert.Contains("Welcome and Have fun", Items(again.servermessgae))
        Assert.Contains("@listmod", Ui.Run(Function() again.servermods.Text))
        Assert.True(Ui.Run(Function() again.ListViewspmods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked))
        Ui.Run(Sub() again.Dispose())
    End Sub

    ''' <summary>
    ''' Builds the text the Current Config page shows by calling currentconfig; carriage returns are
    ''' stripped so it compares equal to a file read the same way.
    ''' </summary>
    Private Shared Function Preview(ByVal frm As frmMain) As String
        Return Ui.Run(Function()
                          CallMember(frm, "currentconfig")
                          Return frm.CurrentConfig1.RichTextBox5.Text.Replace(vbCr, "")
                      End Function)
    End Function

    <Fact>
    Public Sub StartWritesTheConfigThePreviewShowsAndRunsTheServerWithIt()
        Dim frm = MainForm()
        Directory.CreateDirectory(Path.Combine(GameFolder, "@startmod"))
        ' The command-line file is deleted first, so the wait below cannot be satisfied by one
        ' left from an earlier run.
        Dim cmdline As String = Path.Combine(GameFolder, "arma_server.cmdline.txt")
        File.Delete(cmdline)
        Press(frm, "butinsertmission_Click", "MPSTART.SARA", "3", "4")
        Press(frm, "butinsertmain_Click", "Server started by the test")
        Press(frm, "butinsertfilecheck_Click", "AddOns\start.pbo")
        Ui.Run(Sub()
                   frm.servername.Text = "Test Server"
                   frm.serverpassword.Text = "join"
                   frm.Adminpassword.Text = "admin"
                   frm.maxplayers.Text = "12"
                   frm.portmainserver.Text = "2302"
                   frm.DisableVoN.Checked = True
                   frm.VonQuality.Value = 7
                   frm.Serverlogging.Checked = True
                   frm.checkfilesCB.Checked = True
                   frm.displaydubbleID.Checked = True
                   frm.cadetmode.Checked = True
                   frm.Invisableserver.Checked = True
                   frm.Netlog.Checked = False
                   frm.ServerModSelectionload(frm.ListViewservermods)
                   frm.loadservermodsfromreg("")
                   frm.ListViewservermods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@startmod").Checked = True
               End Sub)
        ' The preview is taken before Start, so the test checks that Start writes exactly what the
        ' preview showed.
        Dim expected As String = Preview(frm)
        Try
            Press(frm, "btnstart_Click")
            Dim written As String = File.ReadAllText(Path.Combine(GameFolder, "server.cfg")).Replace(vbCr, "")
            Assert.Equal(expected, written)
            ' The Missions list still shows the missions after Start.
            Assert.Contains("MPSTART.SARA//3//4", Items(frm.ListBoxservmiss))
            ' The Current Config page counts the config's missions and checked files.
            Dim lines = written.Split(ChrW(10))
            ' Expected counts are recomputed from the written file: mission lines start with "
            ' class Mission" but the "   class Missions" header is excluded; file-check lines are
            ' quoted, end in a quote and comma, and contain a backslash.
            Assert.Equal({"Missions :" & lines.Count(Function(l) l.StartsWith("   class Mission") AndAlso l <> "   class Missions"), "File Check :" & lines.Count(Function(l) l.StartsWith("      """) AndAlso l.EndsWith(""",") AndAlso l.Contains("\"))},
                         Ui.Run(Function() {frm.CurrentConfig1.ToolStripStatusLabel2.Text, frm.CurrentConfig1.ToolStripStatusLabel3.Text}))
            ' Each setting made above must surface as its own config line, e.g. VonQuality 7
            ' becomes vonCodecQuality=7 and the mission answers 3 and 4 become param1=3 and
            ' param2=4.
            For Each line In {"   password=""join"";", "   passwordAdmin=""admin"";", "   hostname=""Test Server"";", "   maxPlayers=12;", "      ""Server started by the test"",",
                              "   vonCodecQuality=7;", "   logFile=""logfile.txt"";", "      ""AddOns\start.pbo"",", "      template=MPSTART.SARA;", "      param1=3;", "      param2=4;", "      cadetMode=1;",
                              "   doubleIdDetected=""server globalChat format['Player %1 is useing the same ID as some one else on this server.', (_this select 0)]"";"}
                Assert.Contains(line, written.Split(ChrW(10)))
            Next
            ' Polls until the command-line file exists with content rather than reading it at
            ' once.
            Assert.True(Ui.WaitFor(Function() File.Exists(cmdline) AndAlso File.ReadAllText(cmdline) <> ""))
            Dim mods As String = Ui.Run(Function() frm.servermods.Text)
            Assert.Contains("@startmod", mods)
            ' The command line carries the port typed above and the mod text exactly as the
            ' servermods box holds it.
            Assert.Equal("-server -config=server.cfg -port=2302 -mod=" & mods, File.ReadAllText(cmdline).TrimEnd)
        Finally
            ' Kills every process of that name whether or not an assertion failed.
            For Each server In Process.GetProcessesByName("arma_server")
                server.Kill()
            Next
        End Try
        ' A mission entry with fewer than three fields stops the config: the server is not started.
        File.Delete(cmdline)
        ' Missions are stored as one registry string, each entry followed by <armaregkey>;
        ' appending a bare name adds an entry with fewer than three fields.
        Dim key = Registry.LocalMachine.CreateSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer")
        Dim missions As String = CStr(key.GetValue("Missions"))
        key.SetValue("Missions", missions & "MPBROKEN.SARA<armaregkey>")
        Try
            Press(frm, "btnstart_Click")
            ' Pumping for two seconds gives a started server time to write its command line, so
            ' the file's absence shows none was started.
            Ui.Pump(2000)
            Assert.False(File.Exists(cmdline))
        Finally
            ' The original string is put back even on failure, so later tests load valid missions.
            key.SetValue("Missions", missions)
            For Each server In Process.GetProcessesByName("arma_server")
                server.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub StateShowsWhatRunsAndTheCloseButtonsEndItOnYes()
        Dim frm = MainForm()
        ' Started outside the form, so the state label must detect it on its own within the
        ' 12-second wait.
        Dim server = Process.Start(Path.Combine(GameFolder, "arma_server.exe"))
        Dim client As Process = Nothing
        Try
            Assert.True(Ui.WaitFor(Function() frm.servertates.Text = "arma_server.exe Activated", 12000))
            ' Answering No to the close prompt leaves the server alive, shown by WaitForExit
            ' timing out after a second.
            Ui.Answers.Enqueue("No")
            Ui.Run(Sub() CallMember(frm, "Button23_Click", frm, EventArgs.Empty))
            Assert.False(server.WaitForExit(1000))
            Ui.Answers.Enqueue("Yes")
            Ui.Run(Sub() CallMember(frm, "Button23_Click", frm, EventArgs.Empty))
            Assert.True(server.WaitForExit(5000))

            client = Process.Start(Path.Combine(GameFolder, "arma.exe"))
            Assert.True(Ui.WaitFor(Function() frm.servertates.Text = "arma.exe Activated", 12000))
            Ui.Answers.Enqueue("Yes")
            Ui.Run(Sub() CallMember(frm, "Button7_Click", frm, EventArgs.Empty))
            Assert.True(client.WaitForExit(5000))
            ' With neither process left, the label falls back to its idle text.
            Assert.True(Ui.WaitFor(Function() frm.servertates.Text = "No Server State", 12000))
        Finally
            ' Each process still alive is killed; client stays Nothing if the first half failed.
            For Each p In {server, client}
                If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ConfigLeavesOutWhatIsOffAndFillsBlankSizes()
        Dim frm = MainForm()
        Ui.Run(Sub()
                   ' VoN and file checking switched off drop their lines entirely, while BattlEye
                   ' switched off is written as 0.
                   frm.DisableVoN.Checked = False
                   frm.VonPort.Text = ""
                   frm.MaxCustomFileSize.Text = ""
                   frm.checkfilesCB.Checked = False
                   frm.battleeye.Checked = False
                   frm.cadetmode.Checked = True
                   frm.Veteranmode.Checked = True
               End Sub)
        Dim lines = Preview(frm).Split(ChrW(10))
        Assert.DoesNotContain(lines, Function(l) l.Contains("disableVoN") OrElse l.Contains("vonCodecQuality") OrElse l.Contains("voiceport") OrElse l.Contains("checkfiles"))
        Assert.Contains("   MaxCustomFileSize=0;", lines)
        ' The blank size is replaced by 0 in the text box too, not only in the config.
        Assert.Equal("0", Ui.Run(Function() frm.MaxCustomFileSize.Text))
        Assert.Contains("   BattlEye=0;", lines)
        ' Veteran and cadet mode clear each other, so only veteran mode's line is written.
        Assert.False(Ui.Run(Function() frm.cadetmode.Checked))
        Assert.DoesNotContain("      cadetMode=1;", lines)
        ' Each mission class gets its own cadetMode=0 line, so the two counts must match.
        Assert.Equal(lines.Where(Function(l) l.StartsWith("   class Mission") AndAlso l <> "   class Missions").Count, lines.Where(Function(l) l = "      cadetMode=0;").Count)
    End Sub

    <Fact>
    Public Sub EventMessagesAreEditedAndReachTheConfig()
        Dim frm = MainForm()
        Ui.Run(Sub() frm.displayconnection.Checked = True)
        ' The answer becomes the onUserConnected value, quoted as given.
        Press(frm, "userconedit_Click", "server globalChat 'hello'")
        Assert.Contains("   onUserConnected=""server globalChat 'hello'"";", Preview(frm).Split(ChrW(10)))
        ' An empty answer puts the default message back.
        Press(frm, "userconedit_Click", "")
        Assert.Contains("   onUserConnected=""server globalChat format['Player %1 is joining the mission.', (_this select 0)]"";", Preview(frm).Split(ChrW(10)))
    End Sub

    <Fact>
    Public Sub BandwidthPresetsTheGameFolderAndTheBattlEyeBox()
        Dim frm = MainForm()
        ' Each preset fills the three bandwidth boxes with fixed values; the second press
        ' overwrites the first.
        Press(frm, "Button39_Click")
        Assert.Equal({"3072000", "6144000", "0.005"}, Ui.Run(Function() {frm.serverBWmax.Text, frm.serverBWmaxOver.Text, frm.MinErrorSend.Text}))
        Press(frm, "Button36_Click")
        Assert.Equal({"16384000", "32768000", "0.008"}, Ui.Run(Function() {frm.serverBWmax.Text, frm.serverBWmaxOver.Text, frm.MinErrorSend.Text}))
        ' Control.Visible reads False while the control's page is not shown, so TabPage1 is
        ' selected before battleeye.Visible is checked.
        Ui.Run(Sub() frm.TabControl1.SelectedTab = frm.TabPage1)
        Directory.CreateDirectory(Path.Combine(GameFolder, "BattlEye"))
        ' Only the file's presence matters, so it is written empty.
        File.WriteAllText(Path.Combine(GameFolder, "BattlEye", "BEServer.dll"), "")
        Try
            ' Choosing the game folder with the path button checks it for BattlEye.
            Ui.Run(Sub()
                       ' The path box is cleared so the assertion below proves btnpath_Click
                       ' filled it from the folder dialog, answered OK.
                       frm.TextBox1.Text = ""
                       frm.FolderBrowserDialog1.SelectedPath = GameFolder
                   End Sub)
            Ui.Answers.Enqueue("OK")
            Ui.Run(Sub() CallMember(frm, "btnpath_Click", frm, EventArgs.Empty))
            Assert.Equal(GameFolder, Ui.Run(Function() frm.TextBox1.Text))
            Assert.True(Ui.Run(Function() frm.battleeye.Visible))
        Finally
            ' Deleting the folder keeps later tests from finding BattlEye in the game folder.
            Directory.Delete(Path.Combine(GameFolder, "BattlEye"), True)
        End Try
    End Sub
End Class
