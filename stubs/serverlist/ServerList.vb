' Stand-in for the online list of ArmA servers, which this machine can't reach. It is an HTTP
' proxy on 127.0.0.1, used through the http_proxy variable:
'   serverlist PORT LISTFILE URL
' A GET of URL answers the servers/server XML list, written from LISTFILE at each request; every
' other address, and a missing LISTFILE, gets an error status, as an unreachable site would.
' LISTFILE is text: its first line names the fields, separated by ";" (any of country, created-at,
' dedicated, host, island, language, mission, mod, mode, name, platform, players, port,
' required-version, state, updated-at, version), and each further line is one server's values.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Xml.Linq

Module ServerList

    ' The list's element order, the order of the program's server list columns.
    Private ReadOnly Fields As String() = {"country", "created-at", "dedicated", "host", "island", "language", "mission", "mod", "mode", "name", "platform", "players", "port", "required-version", "state", "updated-at", "version"}

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client, args(1), args(2)))
        Loop
    End Sub

    Private Sub Answer(ByVal client As TcpClient, ByVal listFile As String, ByVal url As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request As String = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            Dim target As String = If(request, "").Split(" "c).ElementAtOrDefault(1)
            Dim status As String = "502 Bad Gateway"
            Dim body As Byte() = {}
            If request.StartsWith("GET ") AndAlso String.Equals(target, url, StringComparison.OrdinalIgnoreCase) AndAlso File.Exists(listFile) Then
                status = "200 OK"
                body = Encoding.UTF8.GetBytes(ListXml(File.ReadAllLines(listFile)).ToString())
            End If
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: application/xml" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    Private Function ListXml(ByVal lines As String()) As XDocument
        Dim rows = lines.Where(Function(l) l.Trim <> "").Select(Function(l) l.Split(";"c).Select(Function(v) v.Trim).ToArray).ToList
        Dim servers As New XElement("servers")
        If rows.Count > 0 Then
            Dim header = rows(0).ToList
            For Each row In rows.Skip(1)
                servers.Add(New XElement("server", Fields.Select(Function(f) New XElement(f, If(header.IndexOf(f) >= 0 AndAlso header.IndexOf(f) < row.Length, row(header.IndexOf(f)), "")))))
            Next
        End If
        Return New XDocument(servers)
    End Function

End Module
