''' <summary>
''' Checks that values written by savesettings are read back by loadsettings, and that backups, the
''' desktop shortcut and the contig folder list survive a round trip through disk or registry. It
''' also checks how the tray icon, window dragging and close requests behave. Handlers are invoked
''' by name, with dialog answers queued on Ui.Answers beforehand. Every form here shares the
''' registry and StartupPath with the other tests.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Unlike ServerTests.Press, answers go to Ui.Answers, the queue for dialog results such as OK
    ''' or Cancel, not for input-box text.
    ''' </summary>
    Private Shared Sub Click(ByVal frm As frmMain, ByVal handler As String, ParamArray answers() As String)
        For Each answer In answers
            Ui.Answers.Enqueue(answer)
        Next
        Ui.Run(Sub() CallMember(frm, handler, frm, EventArgs.Empty))
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackWhenLoaded()
        Dim frm = MainForm()
        ' Reads the seven values as one array each time it is called, so the same lambda checks
        ' the state after loading.
        Dim boxes = Function() Ui.Run(Function() New Object() {frm.servername.Text, frm.maxplayers.Text, frm.Invisableserver.Checked, frm.VonQuality.Value, frm.DirectPlayUser.Text, frm.Netlog.Checked, frm.serverBWmax.Text})
        Ui.Run(Sub()
                   frm.servername.Text = "Kept Server"
                   frm.maxplayers.Text = "33"
                   frm.Invisableserver.Checked = True
                   frm.VonQuality.Value = 5
                   frm.DirectPlayUser.Text = "Keeper"
                   frm.Netlog.Checked = True
                   frm.serverBWmax.Text = "4096000"
                   ' Saving, then changing every box, then loading proves the values come from
                   ' storage rather than staying in the controls.
                   frm.savesettings()
                   frm.servername.Text = "Changed"
                   frm.maxplayers.Text = "1"
                   frm.Invisableserver.Checked = False
                   frm.VonQuality.Value = 1
                   frm.DirectPlayUser.Text = ""
                   frm.Netlog.Checked = False
                   frm.serverBWmax.Text = ""
                   frm.loadsettings()
               End Sub)
        Assert.Equal(New Object() {"Kept Server", "33", True, 5, "Keeper", True, "4096000"}, boxes())
        ' Autosave stored as on comes back with its time; a time that is no number of minutes
        ' leaves the autosave interval as it was.
        Ui.Run(Sub()
                   frm.CheckBox2.Checked = True
                   frm.autosavetime.Text = "7"
                   frm.savesettings()
                   frm.CheckBox2.Checked = False
                   frm.autosavetime.Text = ""
                   ' The stored autosave flag is set to the text True right before loading, so
                   ' CheckBox2 coming back checked shows loadsettings reads that value.
                   Registry.LocalMachine.CreateSubKey("SOFTWARE\ArMaTeC\ArmaDedicatedServer").SetValue("autosavechecked", "True")
                   frm.loadsettings()
               End Sub)
        Assert.Equal(New Object() {True, "7"}, Ui.Run(Function() New Object() {frm.CheckBox2.Checked, frm.autosavetime.Text}))
        ' A tick with the loaded time sets the interval first, so Timer2's own ticks leave it alone.
        Dim interval As Integer = Ui.Run(Function()
                                             ' One tick with the time 7 fixes the interval that
                                             ' the loop below must not change.
                                             CallMember(frm, "Timer2_Tick", frm, EventArgs.Empty)
                                             Return frm.Autosavetimer.Interval
                                         End Function)
        ' Non-numeric text, zero and 99999 must each leave the interval at that value.
        For Each minutes In {"soon", "0", "99999"}
            Ui.Run(Sub()
                       frm.autosavetime.Text = minutes
                       CallMember(frm, "Timer2_Tick", frm, EventArgs.Empty)
                   End Sub)
        Next
        Assert.Equal(interval, Ui.Run(Function() frm.Autosavetimer.Interval))
        Ui.Run(Sub() frm.autosavetime.Text = "7")
    End Sub

    <Fact>
    Public Sub ABackupIsReadBackByARestore()
        Dim frm = MainForm()
        Dim folder As String = Path.Combine(StartupPath, "backup")
        Directory.CreateDirectory(folder)
        Ui.Run(Sub()
                   frm.servername.Text = "Backed Up Server"
                   frm.savesettings()
                   ' FB is the folder dialog createbakup_Click shows; its path is set before the
                   ' queued OK answer is consumed.
                   frm.FB.SelectedPath = folder
               End Sub)
        Click(frm, "createbakup_Click", "OK")
        ' The backup is armatech.file in the chosen folder, holding servername in quoted
        ' name=value form.
        Dim backup As String = Path.Combine(folder, "armatech.file")
        Assert.Contains("""servername""=""Backed Up Server""", File.ReadAllText(backup))
        ' Restore's dialog lists the file that Backup wrote.
        Assert.Equal(Path.GetFileName(backup), Ui.Run(Function() frm.OpenDlg.Filter.Split("|"c)(1)))
        Ui.Run(Sub()
                   frm.servername.Text = "Changed After Backup"
                   ' Saving a different name before the import lets the check below tell the
                   ' backup's value from the current one.
                   frm.savesettings()
               End Sub)
        ' The import that the Restore button runs on the chosen file, before it starts the program again.
        ShellStandIn.Shell("regedit.exe /c /s """ & backup & """", AppWinStyle.MinimizedFocus)
        ' Loading after the import reads what the backup put back in the registry.
        Ui.Run(Sub() frm.loadsettings())
        Assert.Equal("Backed Up Server", Ui.Run(Function() frm.servername.Text))
    End Sub

    <Fact>
    Public Sub TheDesktopShortcutIsCreatedAndRemoved()
        Dim frm = MainForm()
        Dim shortcut As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "ArMaTeC Dedicated Server Tool.lnk")
        ' rbOne is reached through Member and checked before creating the shortcut.
        Ui.Run(Sub() CType(Member(frm, "rbOne"), RadioButton).Checked = True)
        Click(frm, "btnCreate_Click")
        Assert.True(File.Exists(shortcut))
        ' The .lnk file is read as text and must contain the executable path.
        Assert.Contains(Application.ExecutablePath, File.ReadAllText(shortcut))
        ' Remove becomes enabled once the shortcut exists.
        Assert.True(Ui.Run(Function() frm.btnRemove.Enabled))
        Click(frm, "btnRemove_Click")
        Assert.False(File.Exists(shortcut))
    End Sub

    <Fact>
    Public Sub TheContigListIsSavedAndComesBack()
        Dim frm = MainForm()
        Dim folder As String = Path.Combine(StartupPath, "images")
        Directory.CreateDirectory(folder)
        ' The watcher reports the save; the contig timer clears the label again within a second.
        Dim reported As Boolean = False
        Ui.Run(Sub()
                   frm.contigFolderBrowserDialog1.SelectedPath = folder
                   ' OrElse keeps the flag true once "Saved" was seen, even after the label is
                   ' changed again.
                   AddHandler frm.contigLabel1.TextChanged, Sub() reported = reported OrElse frm.contigLabel1.Text = "Saved"
               End Sub)
        Click(frm, "contigButton3_Click", "OK")
        Dim saved = File.ReadAllLines(Path.Combine(StartupPath, "settings.contig"))
        ' settings.contig holds one folder per line, and the chosen folder must be among them.
        Assert.Contains(folder, saved)
        Assert.True(Ui.WaitFor(Function() reported, 5000))
        Ui.Run(Sub()
                   ' Selecting the folder by its index, then removing, must drop it from
                   ' settings.contig.
                   frm.contigListBox1.SelectedIndex = frm.contigListBox1.Items.IndexOf(folder)
                   CallMember(frm, "contigButton4_Click_1", frm, EventArgs.Empty)
               End Sub)
        Assert.DoesNotContain(folder, File.ReadAllLines(Path.Combine(StartupPath, "settings.contig")))
        ' At the next start the list is read from settings.contig.
        Dim again As frmMain = Ui.Run(Function() New frmMain)
        ' The new form's list is read by FirstBootSettings and must match the first form's list
        ' after the removal.
        Ui.Run(Sub() CallMember(again, "FirstBootSettings"))
        Assert.Equal(Ui.Run(Function() frm.contigListBox1.Items.Cast(Of String).ToList), Ui.Run(Function() again.contigListBox1.Items.Cast(Of String).ToList))
        Ui.Run(Sub() again.Dispose())
    End Sub

    <Fact>
    Public Sub TrayShowsAndHidesTheWindowItDragsAndExitAsksFirst()
        Dim frm = MainForm()
        ' Each double-click toggles: hidd holds 1 while hidden and 0 while shown.
        Ui.Run(Sub() CallMember(frm, "NotifyIcon1_DoubleClick", frm, EventArgs.Empty))
        Assert.Equal({"1", "False"}, Ui.Run(Function() {frm.hidd.Text, CStr(frm.Visible)}))
        Ui.Run(Sub() CallMember(frm, "NotifyIcon1_DoubleClick", frm, EventArgs.Empty))
        Assert.Equal({"0", "True"}, Ui.Run(Function() {frm.hidd.Text, CStr(frm.Visible)}))
        ' The menu item toggles the same way and names the next action, Show while hidden and Hide
        ' while shown.
        Ui.Run(Sub() CallMember(frm, "MenuItem1_Click", frm, EventArgs.Empty))
        Assert.Equal({"1", "False", "Show"}, Ui.Run(Function() {frm.hidd.Text, CStr(frm.Visible), frm.MenuItem1.Text}))
        Ui.Run(Sub() CallMember(frm, "MenuItem1_Click", frm, EventArgs.Empty))
        Assert.Equal({"0", "True", "Hide"}, Ui.Run(Function() {frm.hidd.Text, CStr(frm.Visible), frm.MenuItem1.Text}))
        ' Dragging the body with the left button moves the window with the pointer.
        Dim before As Point = Ui.Run(Function() frm.Location)
        Ui.Run(Sub()
                   Cursor.Position = before + New Size(30, 10)
                   ' MouseDown records the grab point (30, 10); moving the pointer to before +
                   ' (80, 50) places the window so that grab point stays under it, at before +
                   ' (50, 40).
                   CallMember(frm, "frmMain_MouseDown", frm, New MouseEventArgs(MouseButtons.Left, 1, 30, 10, 0))
                   Cursor.Position = before + New Size(80, 50)
                   CallMember(frm, "frmMain_MouseMove", frm, New MouseEventArgs(MouseButtons.Left, 0, 30, 10, 0))
               End Sub)
        Assert.Equal(before + New Size(50, 40), Ui.Run(Function() frm.Location))
        ' The location is put back for later tests.
        Ui.Run(Sub() frm.Location = before)
        ' Exit asks first; Cancel keeps the program running.
        Click(frm, "cmnuExit_Click", "Cancel")
        ' Ui.Dialogs records each message shown, so the prompt text can be checked after Cancel.
        Assert.Contains(Ui.Dialogs, Function(d) d.Contains("Would you like to exit."))
        Assert.True(Ui.Run(Function() frm.Visible))
        ' Closing the window minimizes it instead.
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Ui.Run(Sub() CallMember(frm, "frmMain_FormClosing", frm, closing))
        ' The handler sets Cancel, and the window state is reset next because the close minimized
        ' it.
        Assert.True(closing.Cancel)
        Ui.Run(Sub() frm.WindowState = FormWindowState.Normal)
        ' An exit that the program asks for (Restore's Application.Exit) is not turned into a
        ' minimize, so the faded window is left as it is. It comes already cancelled here, so that
        ' its End does not stop the test run.
        Dim exitCall As New FormClosingEventArgs(CloseReason.ApplicationExitCall, True)
        Ui.Run(Sub() frm.Opacity = 0.5)
        Ui.Run(Sub() CallMember(frm, "frmMain_FormClosing", frm, exitCall))
        ' Opacity still at 0.5 shows the handler left this close alone.
        Assert.Equal(0.5, Ui.Run(Function() frm.Opacity))
        Ui.Run(Sub() frm.Opacity = 1)
    End Sub
End Class
