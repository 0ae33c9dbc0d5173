Imports ArMaTeC
Imports ICSharpCode
Imports System
Imports System.Net.Sockets
Imports System.Net
Imports System.Text

Namespace ArmaAddonSynchroniser
''' <summary>
''' Asks the master server over UDP for its list of game servers and returns each unique address as
''' an "ip:port" row in the "Server" table.
''' </summary>
Public Class MasterServer

    Private isDisposed As Boolean = False
    ''' <summary>
    ''' Set at the end of ListMasterServers from the count of every record parsed, duplicates and
    ''' end markers included.
    ''' </summary>
    Private serverCount As Long

    'IDisposable
    Protected Sub Dispose(ByVal Disposing As Boolean)
        If Not Me.isDisposed Then
            If Disposing Then
                ' Do Nothing
            End If
        End If
        Me.isDisposed = True
    End Sub
    Public Sub Dispose()
        ' Do not change this code.  Put cleanup code in other sub and call it.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Public Function ListMasterServers(ByVal pFilter As String) As DataSet
        Dim loopFlag As Boolean = True
        Dim sock As Socket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
        Dim text As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding()
        ' VB array bounds are upper indexes, so this buffer holds 4097 bytes.
        Dim data As Byte() = New Byte(4096) {}
        ' Five bytes are allocated but only the first four, the IPv4 octets, are used.
        Dim receivedata As Byte() = New Byte(4) {}
        Dim receivedLength As Integer = 0
        Dim structPos As Integer = 0
        Dim replyReceived As Boolean = False
        Dim listEnded As Boolean = False
        Dim endpointFailed As Boolean = False
        Dim ipConverted As String = ""
        Dim serverPort As Integer = 0
        Dim server(1) As Object
        Dim loopTotal As Integer = 0
        Dim server_count As Long = 0 'records all responses
        Dim tempIPEndPoint As IPEndPoint = New IPEndPoint(0, 0)
        'set up dataset
        Dim pk(1) As DataColumn
        Dim col1 As DataColumn = New DataColumn("IP", Type.GetType("System.String"))
        pk(0) = col1
        Dim pAddresses As New DataSet
        With pAddresses
            .Tables.Add("Server")
            .Tables("Server").Columns.Add(col1)
            ' The IP column is the primary key, so Rows.Find can reject an address already stored.
            .Tables("Server").PrimaryKey = pk
        End With

        Try
            Dim armedassServer As IPHostEntry = System.Net.Dns.GetHostEntry("armedass.master.gamespy.com")
            ' Only the first resolved address is tried; a failed lookup throws out of this function.
            Dim master As IPAddress = IPAddress.Parse(armedassServer.AddressList(0).ToString())

            sock.Bind(New IPEndPoint(IPAddress.Any, 0))
            sock.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, 1000)
            ' A receive that times out after 1000 ms throws and is caught below, leaving no records to
            ' parse.
            sock.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, 1000)
            ' Connecting the UDP socket fixes the remote end, so Send needs no address.
            sock.Connect(New IPEndPoint(master, 28910))
            Dim startAddress As String = "0.0.0.0:0"
            Do Until loopFlag = False
                Debug.Print(loopFlag)
                Dim sendByteArray As Byte() = New Byte(4 + text.GetByteCount(startAddress) + text.GetByteCount(pFilter)) {}

                sendByteArray(0) = 49 'set the first bit to a string request
                sendByteArray(1) = 255 'command to send which server to star from query
                ' The NUL written after the start address separates it from the filter text.
                text.GetBytes(startAddress & ChrW(0) & pFilter, 0, text.GetByteCount(startAddress & ChrW(0) & pFilter), sendByteArray, 2)
                sock.Send(sendByteArray)
                Dim pRemoteIPEndPoint As EndPoint = New IPEndPoint(0, 0)
                receivedLength = 0
                Try
                    receivedLength = sock.ReceiveFrom(data, pRemoteIPEndPoint)
                    ' Only the second reply is parsed. If this call times out, the first reply's
                    ' length and data stay in place.
                    receivedLength = sock.ReceiveFrom(data, pRemoteIPEndPoint)
                    Debug.Print("replyReceived = True" & receivedLength.ToString())
                    replyReceived = True
                Catch
                    Debug.Print("replyReceived = False")
                    replyReceived = False
                End Try
                ' The first six bytes of the reply are skipped.
                structPos = 6
                Do Until loopFlag = False
                    If structPos + 6 > receivedLength Then
                        'reply ended without a terminating record
                        ipConverted = "0.0.0.0"
                        serverPort = 0
                        Exit Do
                    End If
                    Array.Copy(data, structPos, receivedata, 0, 4)
                    structPos = structPos + 4
                    serverPort = BitConverter.ToInt16(data, structPos)
                    ' Swaps the little-endian read into wire order. Bytes 09 08 read as 2057, then
                    ' become 2312; the mask keeps ports above 32767 positive.
                    serverPort = Net.IPAddress.HostToNetworkOrder(CShort(serverPort)) And &HFFFF
                    structPos = structPos + 2
                    ipConverted = String.Format("{0}.{1}.{2}.{3}", receivedata(0), receivedata(1), receivedata(2), receivedata(3))
                    Dim serverAddress As System.Net.IPAddress = System.Net.IPAddress.Parse(ipConverted)
                    Try
                        ' One endpoint object is reused, so its text is copied into the row.
                        tempIPEndPoint.Address = serverAddress
                        tempIPEndPoint.Port = serverPort
                        endpointFailed = False
                        Debug.Print("endpointFailed = False")
                    Catch
                        endpointFailed = True
                        Debug.Print("endpointFailed = true")
                    End Try
                    ' True endpointFailed is an exit condition
                    loopFlag = endpointFailed
                    If loopFlag = False Then
                        'reset loopflag and move to a new class function (e.g. check for server validity) from here
                        loopFlag = ipConverted = "0.0.0.0"
                        If loopFlag = False Then
                            '<>True free to store server record in dataset
                            server(0) = tempIPEndPoint.ToString
                            'Check to prevent entering duplicate records
                            'True duplicate rec already exists so we don't add it
                            loopFlag = pAddresses.Tables("Server").Rows.Find(tempIPEndPoint.ToString) IsNot Nothing
                            If loopFlag = False Then
                                pAddresses.Tables("Server").Rows.Add(server)
                                Debug.Print("Server = " & server.ToString())
                            End If
                        End If
                    End If
                    'record each response
                    server_count = server_count + 1
                    loopTotal = loopTotal + 1
                    Debug.Print(data.Length & " s1: " & ipConverted.ToString & " i4: " & loopTotal.ToString)
                Loop
                startAddress = ipConverted & ":" & serverPort
                loopTotal = 0
                loopFlag = startAddress <> "0.0.0.0:0"
                If loopFlag = False Then
                    'exit condition for second loop
                    listEnded = True
                    Debug.Print("listEnded = True")
                End If
                ' This replaces the value set above, so the scan ends only once listEnded is set.
                loopFlag = Not listEnded
                Debug.Print("loopFlag = " & loopFlag)
            Loop
            serverCount = server_count
            Return pAddresses
        Finally
            sock.Close()
        End Try
    End Function

End Class
End Namespace
