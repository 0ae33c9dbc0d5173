' Stand-in for the game (arma.exe) and its dedicated server (arma_server.exe), which can't be had
' here. It writes its command line to NAME.cmdline.txt in its own folder and runs until it is
' killed. With -server it reads the -config file and answers the GameSpy 2 query on UDP -port
' with the server's keys, taken from the config where it holds them.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module ArmA

    Sub Main(ByVal args As String())
        Dim exe As String = Process.GetCurrentProcess.MainModule.FileName
        Dim folder As String = Path.GetDirectoryName(exe)
        File.WriteAllText(Path.Combine(folder, Path.GetFileNameWithoutExtension(exe) & ".cmdline.txt"), String.Join(" ", args) & vbLf)
        Console.WriteLine(String.Join(" ", args))
        If Not args.Contains("-server") Then
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End If
        Dim config As String = Path.Combine(folder, If(Argument(args, "-config"), "server.cfg"))
        Dim port As Integer = CInt(If(Argument(args, "-port"), "2302"))
        Serve(port, ReadConfig(config), If(Argument(args, "-mod"), ""))
    End Sub

    Private Function Argument(ByVal args As String(), ByVal name As String) As String
        Dim arg = args.FirstOrDefault(Function(a) a.StartsWith(name & "=", StringComparison.OrdinalIgnoreCase))
        Return If(arg Is Nothing, Nothing, arg.Substring(name.Length + 1))
    End Function

    ''' <summary>The config's name = value; lines, with their quotes taken off.</summary>
    Private Function ReadConfig(ByVal file As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If Not IO.File.Exists(file) Then Return values
        For Each line In IO.File.ReadAllLines(file)
            Dim eq As Integer = line.IndexOf("="c)
            If eq < 0 Then Continue For
            Dim key As String = line.Substring(0, eq).Trim
            Dim value As String = line.Substring(eq + 1).Trim.TrimEnd(";"c).Trim.Trim(""""c)
            If Not values.ContainsKey(key) Then values(key) = value
        Next
        Return values
    End Function

    Private Sub Serve(ByVal port As Integer, ByVal config As Dictionary(Of String, String), ByVal mods As String)
        Dim value = Function(key As String, fallback As String) If(config.ContainsKey(key), config(key), fallback)
        Dim template As String = value("template", "")
        Dim dot As Integer = template.LastIndexOf("."c)
        ' The player count is always 0 and the player section always empty here, while a running
        ' game server reports the players it currently has.
        Dim keys As New List(Of KeyValuePair(Of String, String)) From {
            New KeyValuePair(Of String, String)("gamename", "armedass"),
            New KeyValuePair(Of String, String)("hostname", value("hostname", "")),
            New KeyValuePair(Of String, String)("mapname", If(dot < 0, "", template.Substring(dot + 1))),
            New KeyValuePair(Of String, String)("mission", If(dot < 0, template, template.Substring(0, dot))),
            New KeyValuePair(Of String, String)("gametype", ""),
            New KeyValuePair(Of String, String)("numplayers", "0"),
            New KeyValuePair(Of String, String)("maxplayers", value("maxPlayers", "0")),
            New KeyValuePair(Of String, String)("gamemode", "openplaying"),
            New KeyValuePair(Of String, String)("timelimit", "0"),
            New KeyValuePair(Of String, String)("param1", "0"),
            New KeyValuePair(Of String, String)("param2", "0"),
            New KeyValuePair(Of String, String)("currentVersion", "108"),
            New KeyValuePair(Of String, String)("requiredVersion", "108"),
            New KeyValuePair(Of String, String)("mod", If(mods = "", "CA", mods)),
            New KeyValuePair(Of String, String)("equalModRequired", value("equalModRequired", "0")),
            New KeyValuePair(Of String, String)("password", If(value("password", "") = "", "0", "1")),
            New KeyValuePair(Of String, String)("sv_battleye", value("BattlEye", "0")),
            New KeyValuePair(Of String, String)("difficulty", "1"),
            New KeyValuePair(Of String, String)("language", "65545"),
            New KeyValuePair(Of String, String)("dedicated", "1"),
            New KeyValuePair(Of String, String)("numteams", "0"),
            New KeyValuePair(Of String, String)("platform", "linux")}
        Using server As New UdpClient(port)
            Do
                Dim sender As New IPEndPoint(IPAddress.Any, 0)
                Dim query As Byte() = server.Receive(sender)
                If query.Length < 7 OrElse query(0) <> &HFE OrElse query(1) <> &HFD OrElse query(2) <> 0 Then Continue Do
                Dim reply As New List(Of Byte) From {0}
                reply.AddRange(query.Skip(3).Take(4))
                For Each pair In keys
                    reply.AddRange(Encoding.UTF8.GetBytes(pair.Key & ChrW(0) & pair.Value & ChrW(0)))
                Next
                ' End of the keys, then the player section's header with no players.
                reply.AddRange(Encoding.UTF8.GetBytes(ChrW(0) & ChrW(0) & "player_" & ChrW(0) & "team_" & ChrW(0) & "score_" & ChrW(0) & "deaths_" & ChrW(0) & ChrW(0)))
                server.Send(reply.ToArray, reply.Count, sender)
            Loop
        End Using
    End Sub

End Module
