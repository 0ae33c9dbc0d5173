Imports System.Net.NetworkInformation

''' <summary>
''' Compares the form's system pages with values read from /proc, /etc/init.d, the network API and
''' Environment, and checks the sorting, hover and threshold logic behind them.
''' </summary>
Public Class SystemInfoTests
    ''' <summary>
    ''' Takes the first line starting with key, splits it on colons and spaces, drops empty pieces
    ''' and picks the value: index 1 for stat files, otherwise the index equal to the key's word
    ''' count; "model name : X Y" yields X, and "MemTotal: 16318480 kB" yields 16318480.
    ''' </summary>
    Private Shared Function ProcValue(ByVal file As String, ByVal key As String) As String
        Return System.IO.File.ReadAllLines(file).First(Function(l) l.StartsWith(key)).Split(":"c, " "c).Where(Function(w) w <> "").ElementAt(If(file.EndsWith("stat"), 1, key.Split(" "c).Length))
    End Function

    <Fact>
    Public Sub SystemInfoListsTheReadyDrivesAndSortsByAColumnBothWays()
        Dim frm = MainForm()
        ' Drive rows are filled after start-up, so the test polls for the first one.
        Assert.True(Ui.WaitFor(Function() frm.ListView3.Items.Count > 0))
        ' The root file system shows up as "/" in the path column.
        Assert.Contains("/", Ui.Run(Function() frm.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToList))
        Assert.Equal(My.Computer.Info.OSFullName & vbCrLf, Ui.Run(Function() frm.Label82.Text))
        Ui.Run(Sub()
                   frm.TabControl1.SelectedTab = frm.TabPage21
                   frm.TabControl7.SelectedIndex = 0
               End Sub)
        ' Sizes sort as numbers, not as text ("9.5 GB" before "20 GB"); formats as text.
        Dim column = Function(index As Integer) Ui.Run(Function() String.Join(",", frm.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text)))
        ' Three rows with known values are seeded by hand so the sort result is predictable.
        Ui.Run(Sub()
                   frm.ListView3.Items.Clear()
                   frm.ListView3.Items.Add(New ListViewItem({"0", "C:\", "20 GB", "1 GB", "NTFS"}))
                   frm.ListView3.Items.Add(New ListViewItem({"1", "D:\", "100 GB", "2 GB", "ext4"}))
                   frm.ListView3.Items.Add(New ListViewItem({"2", "E:\", "9.5 GB", "3 GB", "btrfs"}))
                   CallMember(frm, "ListView3_ColumnClick", frm.ListView3, New ColumnClickEventArgs(2))
               End Sub)
        ' Sizes compare by their numbers, so 9.5 comes before 20 although "2" sorts before "9" as
        ' text; a second click on the same column reverses the order.
        Assert.Equal("9.5 GB,20 GB,100 GB", column(2))
        Ui.Run(Sub() CallMember(frm, "ListView3_ColumnClick", frm.ListView3, New ColumnClickEventArgs(2)))
        Assert.Equal("100 GB,20 GB,9.5 GB", column(2))
        Ui.Run(Sub() CallMember(frm, "ListView3_ColumnClick", frm.ListView3, New ColumnClickEventArgs(4)))
        ' A new column starts ascending and compares as text; NTFS first fits an ordinal
        ' comparison, in which upper-case letters precede lower-case.
        Assert.Equal("NTFS,btrfs,ext4", column(4))
    End Sub

    <Fact>
    Public Sub NetworkInfoShowsEachInterfaceAndOpensItsDetails()
        Dim frm = MainForm()
        Dim interfaces = NetworkInterface.GetAllNetworkInterfaces
        Dim root As TreeNode = Ui.Run(Function() frm.infoTree.Nodes(0))
        ' Root's children must be the interfaces' names in the order the API returns them.
        Assert.Equal(interfaces.Select(Function(n) n.Name), Ui.Run(Function() root.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToList))
        Dim node As TreeNode = Ui.Run(Function() root.Nodes(0))
        ' Hovering an interface node sets its tooltip to that interface's description.
        Ui.Run(Sub() CallMember(frm, "infoTree_NodeMouseHover", frm.infoTree, New TreeNodeMouseHoverEventArgs(node)))
        Assert.Equal(interfaces(0).Description, node.ToolTipText)
        ' Only an interface node enables the details button.
        Ui.Run(Sub()
                   node.Expand()
                   frm.infoTree.SelectedNode = node.Nodes(0)
               End Sub)
        Assert.False(Ui.Run(Function() frm.ShowInterfaceDetails.Enabled))
        Ui.Run(Sub() frm.infoTree.SelectedNode = node)
        Assert.True(Ui.Run(Function() frm.ShowInterfaceDetails.Enabled))
        Ui.Run(Sub()
                   frm.TabControl1.SelectedTab = frm.TabPage21
                   ' The button's page is shown before PerformClick is called.
                   frm.TabControl7.SelectedIndex = 1
                   frm.ShowInterfaceDetails.PerformClick()
               End Sub)
        ' The details text must begin with its heading and hold both statistics sections.
        Assert.Contains(Ui.Dialogs, Function(d) d.StartsWith("Interface Details:") AndAlso d.Contains("IPv4 Statistics") AndAlso d.Contains("IP Properties"))
    End Sub

    <Fact>
    Public Sub CpuInfoShowsThisProcessorAndItsLoadMeters()
        Dim frm = MainForm()
        ' ProcValue returns only the first word of the model name, so only the label's first word
        ' is compared.
        Assert.Equal(ProcValue("/proc/cpuinfo", "model name"), Ui.Run(Function() frm.LabelName.Text).Split(" "c)(0))
        Assert.Equal("Number of CPUs/Cores: " & Environment.ProcessorCount, Ui.Run(Function() frm.LabelNumCpu.Text))
        ' A close of the window that is answered Cancel leaves the meters working.
        Ui.Answers.Enqueue("Cancel")
        ' The queued Cancel answers the closing prompt; the user close minimizes the window, so it
        ' is set back to Normal.
        Ui.Run(Sub()
                   CallMember(frm, "frmMain_Closing", frm, New System.ComponentModel.CancelEventArgs())
                   CallMember(frm, "frmMain_FormClosing", frm, New FormClosingEventArgs(CloseReason.UserClosing, False))
                   frm.WindowState = FormWindowState.Normal
               End Sub)
        ' Lets the meters run for 1.5 seconds before load is added.
        Ui.Pump(1500)
        ' The meter follows the load: busy threads on every core lift CPU 0 above 0 %.
        Dim busy As Boolean = True
        ' One spinning thread per reported processor; background threads do not keep the process
        ' alive, and clearing busy in Finally ends their loops.
        For i = 1 To Environment.ProcessorCount
            Dim t As New Threading.Thread(Sub()
                                              Do While busy
                                              Loop
                                          End Sub) With {.IsBackground = True}
            t.Start()
        Next
        Try
            ' A panel shorter than 185 and a label other than " 0%" both show load was measured on
            ' CPU 0.
            Assert.True(Ui.WaitFor(Function() frm.PanelMeterCpu0Load.Height < 185 AndAlso frm.LabelCpu0Load.Text <> " 0%"))
        Finally
            busy = False
        End Try
    End Sub

    <Fact>
    Public Sub MemoryInfoShowsThisMachinesMemoryAndRatesIt()
        Dim frm = MainForm()
        ' MemTotal is in kB, so it is multiplied by 1024 for bytes; 16318480 kB divided by 1024
        ' twice more gives 15.5625, shown as "15.56 GB".
        Dim total As Double = CDbl(ProcValue("/proc/meminfo", "MemTotal")) * 1024
        Assert.True(Ui.WaitFor(Function() frm.TextBoxTotalPhysicalMemory.Text = FormatNumber(total / 1073741824, 2) & " GB"))
        ' The form's own percentage must lie in 1..100 and appear in the label with a leading
        ' space and a percent sign.
        Dim free As Integer = CInt(Ui.Run(Function() Member(frm, "_PercentFreePhysicalMemory")))
        Assert.InRange(free, 1, 100)
        Assert.Equal(" " & free & "%", Ui.Run(Function() frm.LabelFreePhysicalMemory.Text))
        Assert.Contains(Ui.Run(Function() frm.TextBoxPhysicalMemoryStatus.Text), {"Excellent", "Good", "Poor"})
    End Sub

    <Fact>
    Public Sub MemoryStatusBandsAndPageFileRatios()
        Dim frm = MainForm()
        Dim status = Function(percentFree As Integer) Ui.Run(Function()
                                                                 SetMember(frm, "_PercentFreePhysicalMemory", percentFree)
                                                                 CallMember(frm, "AnalyzePhysicalMemoryStatus")
                                                                 Return frm.TextBoxPhysicalMemoryStatus.Text
                                                             End Function)
        ' The assertions fix the bands: above 70 is Excellent, 41 to 70 is Good, and 40 or below
        ' is Poor.
        Assert.Equal({"Excellent", "Good", "Good", "Poor"}, {status(71), status(70), status(41), status(40)})
        Dim pageFile = Function(physical As ULong, page As ULong) Ui.Run(Function()
                                                                              SetMember(frm, "_TotalPhysicalMemory", physical)
                                                                              SetMember(frm, "_TotalPageFileSize", page)
                                                                              CallMember(frm, "AnalyzePageFileStatus")
                                                                              Dim ratio = frm.TextBoxPageFileStatus.Text
                                                                              CallMember(frm, "AnalyzePageFileSize")
                                                                              Return ratio & "|" & frm.TextBoxPageFileStatus.Text
                                                                          End Function)
        ' Page file to physical ratios of 0.999, 1.4 and 1.5 give three distinct results; only at
        ' 1.5 do the ratio and size checks write different texts.
        Assert.Equal("Page File Too Small|Page File Too Small", pageFile(1000, 999))
        Assert.Equal("Page File Same as Physical Memory|Page File Same as Physical Memory", pageFile(1000, 1400))
        Assert.Equal("Page File Recommmed Size|Page File Size OK", pageFile(1000, 1500))
    End Sub

    <Fact>
    Public Sub UptimeShowsTheBootTimeAndCountsUp()
        Dim frm = MainForm()
        ' btime is the boot time in seconds since the Unix epoch, converted to local time for
        ' comparison with the form.
        Dim boot As Date = DateTimeOffset.FromUnixTimeSeconds(CLng(ProcValue("/proc/stat", "btime"))).LocalDateTime
        Dim txtDate = CType(Ui.Run(Function() Member(frm, "txtDate")), TextBox)
        Dim txtTime = CType(Ui.Run(Function() Member(frm, "TextBox19")), TextBox)
        Assert.True(Ui.WaitFor(Function() txtDate.Text <> ""))
        Assert.Equal(boot.ToLongDateString, Ui.Run(Function() txtDate.Text))
        ' Both times are parsed and must lie within two seconds of each other.
        Assert.InRange((Date.Parse(Ui.Run(Function() txtTime.Text)) - Date.Parse(boot.ToLongTimeString)).Duration.TotalSeconds, 0, 2)
        Dim seconds = CType(Ui.Run(Function() Member(frm, "TextBox21")), TextBox)
        Dim first As String = Ui.Run(Function() seconds.Text)
        ' The seconds box must change within three seconds, showing the count is live.
        Assert.True(Ui.WaitFor(Function() seconds.Text <> first AndAlso seconds.Text <> "", 3000))
        Dim elapsed As TimeSpan = Date.Now - boot
        ' The minutes box shows the minutes part of the time since boot, not the total minutes.
        Assert.Equal(elapsed.Minutes.ToString, Ui.Run(Function() CType(Member(frm, "TextBox20"), TextBox).Text))
    End Sub

    <Fact>
    Public Sub ServicesPageListsThisMachinesServices()
        Dim frm = MainForm()
        ' The first script in /etc/init.d must appear exactly once in the list, matched by file
        ' name; Single throws otherwise.
        Dim script As String = Directory.GetFiles("/etc/init.d").First
        Dim row As String() = Ui.Run(Function() frm.SERVICES1.ListViewServices.Items.Cast(Of ListViewItem).Where(Function(i) i.Text = Path.GetFileName(script)).Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text).ToArray).Single)
        ' Column 1's text must occur in the script, and column 2 must be one of the two states.
        Assert.Contains(row(1), File.ReadAllText(script))
        Assert.Contains(row(2), {"Running", "Stopped"})
    End Sub

    <Fact>
    Public Sub HoveringAMemoryBoxShowsWhatItMeasures()
        Dim frm = MainForm()
        Dim names = {"AvailablePageFile", "FreePhysicalMemory", "PageFileStatus", "PercentFreePhysicalMemory", "PercentUsedPhysicalMemory", "PhysicalMemoryStatus", "TotalPageFileSize", "TotalPhysicalMemory", "UsedPhysicalMemory"}
        ' Each measure is checked on its picture box and its text box; the total page file size's
        ' text box drops "Size" from its name.
        For Each box In names.Select(Function(n) "PictureBox" & n).Concat(names.Select(Function(n) "TextBox" & n.Replace("PageFileSize", "PageFile")))
            Dim control = CType(Ui.Run(Function() Member(frm, box)), Control)
            ' OnMouseHover is protected, so it is raised through CallMember.
            Ui.Run(Sub() CallMember(control, "OnMouseHover", EventArgs.Empty))
            Assert.False(String.IsNullOrEmpty(Ui.Run(Function() frm.ToolTip1.GetToolTip(control))), box)
        Next
        ' The tooltip's last two tokens, split on spaces and colons and joined with a space, must
        ' equal the box text, so a tooltip ending ": 15.56 GB" gives "15.56 GB".
        Assert.Equal(Ui.Run(Function() frm.TextBoxTotalPhysicalMemory.Text), Ui.Run(Function() frm.ToolTip1.GetToolTip(frm.TextBoxTotalPhysicalMemory)).Split(" "c, ":"c).Reverse.Take(2).Reverse.Aggregate(Function(a, b) a & " " & b))
        ' The pointer position the form recorded on hover must match Control.MousePosition.
        Assert.Equal(Control.MousePosition, Ui.Run(Function() Member(frm, "_MousePosition")))
    End Sub
End Class
