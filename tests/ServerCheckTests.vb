Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Loads the online server list through the form's Load button and checks paging, search, sorting
''' and joining. It also runs the server info query against a locally started server and has GSInfo
''' parse a GameSpy 2 reply.
''' </summary>
Public Class ServerCheckTests
    ''' <summary>
    ''' Bravo's port in the list, the port the server-info test starts its server on, and the port
    ''' expected in the join command lines, so all three point at one server.
    ''' </summary>
    Private Const QueryPort As String = "2402"

    ''' <summary>Writes the server list that the list stand-in serves: three servers, the second one the game stand-in here.</summary>
    Private Shared Sub WriteServerList()
        ' SERVER_LIST names the file behind the online list; the first row names the fields in its
        ' own order, and fields it leaves out stay empty.
        File.WriteAllLines(Environment.GetEnvironmentVariable("SERVER_LIST"), {
            "name;host;port;country;mission;island;players;version",
            "Alpha Server;10.0.0.1;2302;DE;Flag Fight;Sara;12;1.08",
            "Bravo Server;127.0.0.1;" & QueryPort & ";GB;Coop;Rahmadi;3;1.08",
            "Charlie Server;10.0.0.3;2304;US;Evolution;Sahrani;40;1.14"})
    End Sub

    ''' <summary>
    ''' Each call rewrites the list file first, so a test that changed it starts again from the
    ''' three servers; index 2 is the third page of each tab control.
    ''' </summary>
    Private Shared Function LoadedList(ByVal frm As frmMain) As frmMain
        WriteServerList()
        Ui.Run(Sub()
                   CallMember(frm, "servinfobutLoad_Click", frm, EventArgs.Empty)
                   frm.TabControl1.SelectTab(2)
                   frm.TabControl3.SelectTab(2)
               End Sub)
        Return frm
    End Function

    Private Shared Function Column(ByVal list As ListView, ByVal index As Integer) As String
        ' Joins one subitem of every row in the current display order, so the order after a sort
        ' or reload is checked as one string; subitem 10 holds the name, 4 the host and 12 the
        ' players.
        Return Ui.Run(Function() String.Join(",", list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text)))
    End Function

    Private Shared Function Param(ByVal frm As frmMain, ByVal name As String) As String
        ' Matches the first column exactly, trailing ": " included; First throws, and so fails the
        ' test, when no such row exists.
        Return Ui.Run(Function() CType(Member(frm, "lvParams"), ListView).Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).SubItems(1).Text)
    End Function

    <Fact>
    Public Sub OnlineListLoadsStepsSearchesAndSorts()
        Dim frm = LoadedList(MainForm())
        Assert.Equal("Alpha Server,Bravo Server,Charlie Server", Column(frm.lvwServices, 10))
        Assert.Equal("10.0.0.1,127.0.0.1,10.0.0.3", Column(frm.lvwServices, 4))
        Assert.Equal("ArmA Server Number 1 of 3.", Ui.Run(Function() frm.servinfolblContactNum.Text))
        ' Three clicks from the first server go from 1 to 2 and from 2 to 3, and the third leaves
        ' it on 3 of 3.
        Ui.Run(Sub() CallMember(frm, "servinfobutNext_Click", frm, EventArgs.Empty))
        Ui.Run(Sub() CallMember(frm, "servinfobutNext_Click", frm, EventArgs.Empty))
        Ui.Run(Sub() CallMember(frm, "servinfobutNext_Click", frm, EventArgs.Empty))
        Assert.Equal({"ArmA Server Number 3 of 3.", "Charlie Server", "10.0.0.3", "2304"}, Ui.Run(Function() {frm.servinfolblContactNum.Text, frm.armaname.Text, frm.armahost.Text, frm.armaport.Text}))
        ' One step back from the last server shows the second, Bravo.
        Ui.Run(Sub() CallMember(frm, "servinfobutPrev_Click", frm, EventArgs.Empty))
        Assert.Equal("Bravo Server", Ui.Run(Function() frm.armaname.Text))
        ' The search box scrolls the first match to the top, or says that nothing was found.
        Ui.Run(Sub() frm.TextBox17.Text = "Charlie")
        ' TopItem is the row scrolled to the top, so its name shows where the search moved the
        ' list.
        Assert.Equal("Charlie Server", Ui.Run(Function() frm.lvwServices.TopItem.SubItems(10).Text))
        Ui.Run(Sub() frm.TextBox17.Text = "Zulu")
        Assert.Equal("No item found", Ui.Run(Function() frm.Label35.Text))
        ' Players sort as numbers, and a second click reverses the order.
        Ui.Run(Sub() CallMember(frm, "lvwServices_ColumnClick", frm.lvwServices, New ColumnClickEventArgs(12)))
        Assert.Equal("3,12,40", Column(frm.lvwServices, 12))
        Ui.Run(Sub() CallMember(frm, "lvwServices_ColumnClick", frm.lvwServices, New ColumnClickEventArgs(12)))
        Assert.Equal("40,12,3", Column(frm.lvwServices, 12))
        ' Loading a changed list shows just its servers.
        File.WriteAllLines(Environment.GetEnvironmentVariable("SERVER_LIST"), {
            "name;host;port;country;mission;island;players;version",
            "Delta Server;10.0.0.4;2305;FR;Coop;Sara;50;1.08",
            "Bravo Server;127.0.0.1;" & QueryPort & ";GB;Coop;Rahmadi;3;1.08"})
        ' The reload replaces the rows instead of adding to them, and the counter starts again at
        ' 1.
        Ui.Run(Sub() CallMember(frm, "servinfobutLoad_Click", frm, EventArgs.Empty))
        Assert.Equal("Delta Server,Bravo Server", Column(frm.lvwServices, 10))
        Assert.Equal("ArmA Server Number 1 of 2.", Ui.Run(Function() frm.servinfolblContactNum.Text))
        ' Joining a row whose host is not among the loaded servers does nothing and leaves the list usable.
        Ui.Run(Sub()
                   Dim row = frm.lvwServices.Items(0)
                   ' The host text is changed only in the row, so the selected row no longer
                   ' matches any loaded server.
                   row.SubItems(4).Text = "10.9.9.9"
                   row.Selected = True
                   CallMember(frm, "DedToolStripMenuItem_Click", frm, EventArgs.Empty)
               End Sub)
        Assert.True(Ui.Run(Function() frm.lvwServices.Enabled))
        ' The public address check takes dotted quads only.
        Assert.Equal({True, False, False}, Ui.Run(Function() {frm.IsIP("127.0.0.1"), frm.IsIP(""), frm.IsIP("1.2")}))
    End Sub

    <Fact>
    Public Sub ServerInfoQueriesTheListedStandInServer()
        Dim frm = LoadedList(MainForm())
        ' This file appears once the game server is started, so deleting it first makes the wait
        ' below see this start only.
        Dim cmdline As String = Path.Combine(GameFolder, "arma_server.cmdline.txt")
        File.Delete(cmdline)
        ServerTests.Press(frm, "butinsertmission_Click", "MPQUERY.SARA", "1", "1")
        Ui.Run(Sub()
                   frm.servername.Text = "Query Test Server"
                   frm.maxplayers.Text = "20"
                   ' The port QueryPort makes the started server the one behind Bravo's row.
                   frm.portmainserver.Text = QueryPort
                   CallMember(frm, "btnstart_Click", frm, EventArgs.Empty)
               End Sub)
        Try
            Assert.True(Ui.WaitFor(Function() File.Exists(cmdline)))
            ' A fixed pause after the start, before the server is queried.
            Threading.Thread.Sleep(1000)
            ' Takes the value from the template= line of server.cfg without its ';': a line
            ' template=Name.Island; gives Name.Island, which the mission name check cuts to Name
            ' at the last dot.
            Dim mission As String = File.ReadAllLines(Path.Combine(GameFolder, "server.cfg")).First(Function(l) l.Contains("template=")).Split("="c)(1).TrimEnd(";"c)
            ' "Show server info" on the stand-in's row of the list.
            Ui.Run(Sub()
                       frm.lvwServices.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text = "127.0.0.1").Selected = True
                       CallMember(frm, "ShowServerInfoToolStripMenuItem_Click", frm, EventArgs.Empty)
                   End Sub)
            ' The labels carry their trailing ": ", as lvParams lists them.
            Assert.Equal("Query Test Server", Param(frm, "Server Name: "))
            Assert.Equal("20", Param(frm, "Max Players: "))
            Assert.Equal(mission.Substring(0, mission.LastIndexOf("."c)), Param(frm, "Mission Name: "))
            Assert.Contains("hostname: Query Test Server", Ui.Run(Function() frm.txtGameSpyServerInfo.Text))
        Finally
            ' Runs even when an assert fails, so no arma_server process stays up for later tests.
            For Each server In Process.GetProcessesByName("arma_server")
                server.Kill()
            Next
        End Try
        ' Without a host the query gives the program's own message.
        Ui.Run(Sub()
                   CType(Member(frm, "tbHost"), TextBox).Text = ""
                   CallMember(frm, "btQuery_Click", frm, EventArgs.Empty)
               End Sub)
        Assert.Contains(Ui.Dialogs, Function(d) d.Contains("You need to enter and IP/PORT combination."))
        ' A port where nothing answers: the program reports the error and goes on.
        Dim silent As New UdpClient(0)
        Dim port As Integer = CType(silent.Client.LocalEndPoint, IPEndPoint).Port
        silent.Close()
        Ui.Run(Sub()
                   CType(Member(frm, "tbHost"), TextBox).Text = "127.0.0.1"
                   CType(Member(frm, "tbPort"), TextBox).Text = CStr(port)
                   CallMember(frm, "btQuery_Click", frm, EventArgs.Empty)
               End Sub)
        ' The failed query shows up as an error dialog naming btQuery_Click rather than ending the
        ' test.
        Assert.Contains(Ui.ErrorDialogs, Function(d) d.Contains("Function: btQuery_Click"))
    End Sub

    <Fact>
    Public Sub JoinAndSinglePlayerStartTheClientWithTheChosenServer()
        Dim frm = LoadedList(MainForm())
        Dim cmdline As String = Path.Combine(GameFolder, "arma.cmdline.txt")
        ' StartSP hides the window; the tray icon brings it back.
        Dim started = Function() As String
                          ' Waits for text as well, so an empty file is not taken as a start.
                          Assert.True(Ui.WaitFor(Function() File.Exists(cmdline) AndAlso File.ReadAllText(cmdline) <> ""))
                          Dim text As String = File.ReadAllText(cmdline).Trim
                          ' Every arma client is stopped and awaited before the file is deleted,
                          ' so the next start is read from a new file.
                          For Each client In Process.GetProcessesByName("arma")
                              client.Kill()
                              client.WaitForExit()
                          Next
                          File.Delete(cmdline)
                          Return text
                      End Function
        ' A file left by an earlier run would otherwise satisfy the first wait.
        File.Delete(cmdline)
        Ui.Run(Sub()
                   frm.lvwServices.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(4).Text = "127.0.0.1").Selected = True
                   ' Joining Bravo's row starts the client with just its host and port.
                   CallMember(frm, "DedToolStripMenuItem_Click", frm, EventArgs.Empty)
               End Sub)
        Assert.Equal("-connect=127.0.0.1 -port=" & QueryPort, started())

        Ui.Run(Sub()
                   frm.DirectPlay.Checked = True
                   frm.DirectPlayNoSplash.Checked = True
                   frm.DirectPlayIp.Text = "127.0.0.1"
                   frm.DirectPlayPort.Text = QueryPort
                   frm.DirectPlayUser.Text = "Tester"
                   frm.DirectPlayusermods.Text = "@client"
                   ' The checked options come out in this order: -nosplash, -connect, -port,
                   ' -name, -mod.
                   CallMember(frm, "StartSP_Click", frm, EventArgs.Empty)
                   CallMember(frm, "NotifyIcon1_DoubleClick", frm, EventArgs.Empty)
               End Sub)
        Assert.Equal("-nosplash -connect=127.0.0.1 -port=" & QueryPort & " -name=Tester -mod=@client", started())
        ' Without a port nothing starts and the program's own message is shown.
        Ui.Run(Sub()
                   frm.DirectPlayPort.Text = ""
                   ' An empty port stops StartSP before the client runs, so no command-line file
                   ' is written.
                   CallMember(frm, "StartSP_Click", frm, EventArgs.Empty)
                   CallMember(frm, "NotifyIcon1_DoubleClick", frm, EventArgs.Empty)
               End Sub)
        Assert.Contains(Ui.Dialogs, Function(d) d.StartsWith("Missing setting...:"))
        Assert.False(File.Exists(cmdline))
    End Sub

    ''' <summary>Answers one GameSpy 2 query with the given reply and returns the port.</summary>
    Private Shared Function FakeServer(ByVal reply As String) As Integer
        ' Port 0 on loopback gets a free port that is known as soon as the client is built, so it
        ' can be returned before the thread receives anything.
        Dim server As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
        ' The thread answers the first datagram only, to whatever address sent it, then closes; as
        ' a background thread it does not keep the test process alive if no query comes.
        Dim t As New Threading.Thread(Sub()
                                          Dim sender As New IPEndPoint(IPAddress.Any, 0)
                                          server.Receive(sender)
                                          Dim bytes = Encoding.UTF8.GetBytes(reply)
                                          server.Send(bytes, bytes.Length, sender)
                                          server.Close()
                                      End Sub) With {.IsBackground = True}
        t.Start()
        Return CType(server.Client.LocalEndPoint, IPEndPoint).Port
    End Function

    <Fact>
    Public Sub GSInfoReadsTheKeysAndThePlayerRecords()
        MainForm()
        ' Keys listed here get these values; every other key gets its own name plus "-value", so
        ' each parsed field can be traced to its key.
        Dim values As New Dictionary(Of String, String) From {{"hostname", "Parsed Server"}, {"password", "1"}, {"equalModRequired", "0"}, {"maxplayers", "32"}, {"numplayers", "2"}, {"gameState", "6"}}
        Dim keys As New List(Of String)
        For Each key In {"gamename", "gamever", "groupid", "hostname", "hostport", "mapname", "gametype", "numplayers", "maxplayers", "gamemode", "timelimit",
                         "param1", "param2", "currentVersion", "requiredVersion", "mod", "equalModRequired", "password", "gameState", "impl", "platform",
                         "sv_battleye", "difficulty", "language", "dedicated"}
            ' Each key and its value end in a NUL.
            keys.Add(key & ChrW(0) & If(values.ContainsKey(key), values(key), key & "-value") & ChrW(0))
        Next
        ' The player section names the fields player_, team_, score_ and deaths_, then gives three
        ' records of four NUL-ended values, the second with an empty name and the third with a
        ' score of "lots".
        Dim players As String = ChrW(0) & ChrW(0) & ChrW(2) & "player_" & ChrW(0) & "team_" & ChrW(0) & "score_" & ChrW(0) & "deaths_" & ChrW(0) & ChrW(0) &
            "Anna" & ChrW(0) & "Blue" & ChrW(0) & "15" & ChrW(0) & "2" & ChrW(0) &
            "" & ChrW(0) & "Red" & ChrW(0) & "1" & ChrW(0) & "1" & ChrW(0) &
            "Bert" & ChrW(0) & "Red" & ChrW(0) & "lots" & ChrW(0) & "4" & ChrW(0)
        ' The reply is the fixed leading characters, then the keys, then the players.
        Dim port = FakeServer(ChrW(0) & ChrW(4) & ChrW(5) & ChrW(6) & ChrW(7) & String.Concat(keys) & players)
        ' FakeServer answers only once, so every value asserted below comes from this one
        ' exchange.
        Dim info = Ui.Run(Function() New GSInfo.GSInfo("127.0.0.1", port))
        Assert.Equal({"Parsed Server", "gamename-value", "mapname-value", "mod-value"}, {info.Hostname, info.GameName, info.MapName, info.Mods})
        Assert.Equal(32, info.MaxPlayers)
        Assert.True(info.Password)
        Assert.False(info.EqualModRequired)
        ' "6" for gameState reads as "Game in progress", and "1" and "0" read as true and false
        ' for the password and mod flags.
        Assert.Equal("Game in progress", info.GameState)
        ' An empty name drops its record; a score that is not a number counts as 0.
        Assert.Equal({"Anna Blue 15 2", "Bert Red 0 4"}, info.Players.Select(Function(p) p.Name & " " & p.Team & " " & p.Score & " " & p.Deaths))
        ' A host name that does not resolve is reported like a server that does not answer.
        Dim unknown = Ui.Run(Function() New GSInfo.GSInfo("no-such-host.invalid", port))
        ' Building the GSInfo does not throw here; it simply ends with an empty player list.
        Assert.Empty(unknown.Players)
    End Sub
End Class
