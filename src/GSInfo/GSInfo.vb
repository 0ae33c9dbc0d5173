Namespace GSInfo
''' <summary>
''' Allows you to retrieve <i>GameSpy 2</i> info from the specified server. These include:<p></p>
''' <list type="bullet">
'''     <item>Server Name</item>
'''     <item>Game Version</item>
'''     <item>Number of players</item>
'''     <item>Player names</item>
'''     <item>and so on...</item>
''' </list>
''' </summary>
''' <remarks></remarks>
''' 
Public Class GSInfo

    
    ''' <summary>
    ''' Every reply field is held as the raw string from the server and starts empty. Properties
    ''' convert or substitute text on read. A field keeps its value until a later reply carries the
    ''' same key, so a failed query leaves earlier values in place.
    ''' </summary>
    Private mHost As String = ""
    Private mGameName As String = ""
    Private mGameVersion As String = ""
    Private mGroupID As String = ""
    Private mHostname As String = ""
    Private mHostport As String = ""
    Private mMapName As String = ""
    Private mGameType As String = ""
    Private mMission As String = ""
    Private mNumberOfPlayers As String = ""
    Private mMaxPlayers As String = ""
    Private mGameMode As String = ""
    Private mTimeLeft As String = ""
    Private mTimeLimmit As String = ""
    Private mParameter1 As String = ""
    Private mParameter2 As String = ""
    Private mActualVersion As String = ""
    Private mRequiredVersion As String = ""
    Private mMod As String = ""
    Private mEqualModRequired As String = ""
    Private mPassword As String = ""
    Private mGameState As String = ""
    Private mImplementation As String = ""
    Private mPlatfom As String = ""
    Private mPort As Integer
    ''' <summary>
    ''' Cleared and refilled on every parse. The Players property hands out this same instance, so a
    ''' caller holding it sees it change after Update.
    ''' </summary>
    Private mPlayers As New List(Of Player)
    ''' <summary>
    ''' The major and minor of the server - so 23, 14, 22 etc.<br></br>
    ''' If your client is 23 and the server reports '22', this is the minor version - it
    ''' will still work.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <example >23</example>
    Public ReadOnly Property ActualVersion() As String
        Get
            Return mActualVersion
        End Get
    End Property
    Private msv_battleye As String
    Private mplayer_ As String
    Private mscore_ As String
    Private mdifficulty As String
    Private mlanguage As String
    Private mdedicated As String
    Private mcurrentVersion As String
    Private mnumteams As String
    ''' <summary>
    ''' If set to 0 then a minor version difference between server and client is ok.<br></br>
    ''' If 1 any version different will mean client cannot join.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EqualModRequired() As Boolean
        Get
            ' Any value other than "0" gives True, including an empty string when the server sent
            ' no such key.
            Return Not (mEqualModRequired = "0")
        End Get
    End Property
    ''' <summary>
    ''' The game ctfMode.<br></br>
    ''' Cooperative, singleplay, campaign, war, training, etc.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GameMode() As String
        Get
            Return mGameMode
        End Get
    End Property

    ''' <summary>
    ''' For Warfare Mode... What type of game
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GameType() As String
        Get
            ' An empty value is returned as placeholder text rather than as an empty string.
            If mGameType = "" Then
                Return "No mission loaded"
            Else
                Return mGameType
            End If
        End Get
    End Property

    ''' <summary>
    ''' The name of the mission
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Mission() As String
        Get
            If mMission = "" Then
                Return "No mission loaded"
            Else
                Return mMission
            End If
        End Get
    End Property

    Public ReadOnly Property battleye() As String
        Get
            ' Only "1" counts as loaded; an empty or any other value reports not loaded.
            If msv_battleye = "1" Then
                Return "Battleye loaded"
            Else
                Return "Battleye Not loaded"
            End If
        End Get
    End Property
    Public ReadOnly Property player_() As String
        Get
            If mplayer_ = "" Then
                Return "No player_ loaded"
            Else
                Return mplayer_
            End If
        End Get
    End Property
    Public ReadOnly Property score_() As String
        Get
            If mscore_ = "" Then
                Return "No score_ loaded"
            Else
                Return mscore_
            End If
        End Get
    End Property
    Public ReadOnly Property difficulty() As String
        Get
            ' Only "1" maps to "Vetrian"; every other value, empty included, maps to "Cadet".
            If mdifficulty = "1" Then
                Return "Vetrian"
            Else
                Return "Cadet"
            End If
        End Get
    End Property
    Public ReadOnly Property language() As String
        Get
            If mlanguage = "" Then
                Return "No language loaded"
            Else
                Return mlanguage
            End If
        End Get
    End Property
    Public ReadOnly Property dedicated() As String
        Get
            ' Only "1" counts as dedicated; an empty or any other value does not.
            If mdedicated = "1" Then
                Return "Dedicated"
            Else
                Return "Not Dedicated"
            End If
        End Get
    End Property
    Public ReadOnly Property currentVersion() As String
        Get
            If mcurrentVersion = "" Then
                Return "No currentVersion loaded"
            Else
                Return mcurrentVersion
            End If
        End Get
    End Property


    Public ReadOnly Property numteams() As String
        Get
            If mnumteams = "" Then
                Return "No numteams loaded"
            Else
                Return mnumteams
            End If
        End Get
    End Property
    Public ReadOnly Property timelimmit() As String
        Get
            If mTimeLimmit = "" Then
                Return "No time limmit loaded"
            Else
                Return mTimeLimmit
            End If
        End Get
    End Property
    Public ReadOnly Property Mods() As String
        Get
            If mMod = "" Then
                Return "No Mods loaded"
            Else
                Return mMod
            End If
        End Get
    End Property
    Public ReadOnly Property GameState() As String
        Get
            Dim result As String = ""
            Select Case mGameState
                Case "2", "6", "9", "13", "14"
                    result = "Game in progress"
            End Select
            Return result
        End Get
    End Property
    ''' <summary>
    ''' Network data encoding used.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Implementation() As String
        Get
            Return mImplementation
        End Get
    End Property
    ''' <summary>
    ''' The operating system the server is running on.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Platfom() As String
        Get
            Return mPlatfom
        End Get
    End Property
    ''' <summary>
    ''' Name of the game.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GameName() As String
        Get
            Return mGameName
        End Get
    End Property
    ''' <summary>
    ''' The current game version being played.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GameVersion() As String
        Get
            Return mGameVersion
        End Get
    End Property
    ''' <summary>
    ''' This is actually a GameSpy ID. It uniquely identifies a specific mission on
    ''' a specific game on a specific server.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GroupID() As String
        Get
            Return mGroupID
        End Get
    End Property
    ''' <summary>
    ''' The name of the server.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Hostname() As String
        Get
            Return mHostname
        End Get
    End Property
    ''' <summary>
    ''' This is NOT actual port of the server. It is the IP port PLUS one (+1).
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Hostport() As String
        Get
            Return mHostport
        End Get
    End Property

    ''' <summary>
    ''' The name of the island being used for the mission.<p></p>
    ''' Note that you cannot simply assume that a mission is being played
    ''' on the file with the same name as the island. This should work
    ''' for default missions but might be incorrect for custom ones.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MapName() As String
        Get
            Return mMapName
        End Get
    End Property
    ''' <summary>
    ''' Maximum number of players allowed to join.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MaxPlayers() As Integer
        Get
            ' Convert.ToInt32 throws FormatException while the field is still empty, that is
            ' before any reply reported maxplayers, and on any non-numeric text.
            Return Convert.ToInt32(mMaxPlayers)
        End Get
    End Property
    ''' <summary>
    ''' The number of players currently on the server.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberOfPlayers() As Integer
        Get
            ' Same conversion rule as MaxPlayers: throws on an empty or non-numeric numplayers
            ' value.
            Return Convert.ToInt32(mNumberOfPlayers)
        End Get
    End Property
    ''' <summary>
    ''' The amount of time left in the current mission - default 'unlimited'
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TimeLeft() As String
        Get
            Return mTimeLeft
        End Get
    End Property
    ''' <summary>
    ''' An update of what information is being sent.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Parameter1() As String
        Get
            Return mParameter1
        End Get
    End Property
    ''' <summary>
    ''' An update of what information is being sent.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Parameter2() As String
        Get
            Return mParameter2
        End Get
    End Property
    ''' <summary>
    ''' The version required for any client to play. This may seem the same
    ''' as ActualVersion but there are differences.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property RequiredVersion() As String
        Get
            Return mRequiredVersion
        End Get
    End Property
    ''' <summary>
    ''' Is a password required to play on this game server.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Password() As Boolean
        Get
            ' Only "1" means a password is required; an empty value gives False.
            If mPassword = "1" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' A list of player objects.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Players() As List(Of Player)
        Get
            Return mPlayers
        End Get
    End Property

    ''' <summary>
    ''' Construction runs Update, so it blocks on the network for up to the receive timeout and may
    ''' show a message box.
    ''' </summary>
    Public Sub New(ByVal host As String, ByVal port As Integer)
        mHost = host
        mPort = port
        ' These start empty so their getters report their placeholder text until a reply sets
        ' them.
        msv_battleye = ""
        mplayer_ = ""
        mscore_ = ""
        mdifficulty = ""
        mlanguage = ""
        mdedicated = ""
        mcurrentVersion = ""
        mnumteams = ""
        Update()
    End Sub

    Private Function getServerInfo() As String
        Dim sInfo As String = ""
        ' Connecting to host and port sets the default remote endpoint, so Send needs no address
        ' and Receive only accepts datagrams from that endpoint.
        Dim client As New Net.Sockets.UdpClient()
        ' In milliseconds: Receive gives up after 10 seconds with a SocketException, which the
        ' Catch below turns into a message box and an empty result.
        client.Client.ReceiveTimeout = 10000
        Try
            client.Connect(mHost, mPort)

            Dim send_bytes As Byte() = New [Byte]() {&HFE, &HFD, &H0, &H4, &H5, &H6, &H7, &HFF, &HFF, &HFF}
            client.Send(send_bytes, send_bytes.Length)

            Dim RemoteIpEndPoint As System.Net.IPEndPoint = Nothing
            ' Reads exactly one datagram. A reply spread over several datagrams is not joined;
            ' only the first is parsed.
            Dim rtn As [Byte]() = client.Receive(RemoteIpEndPoint)

            sInfo = System.Text.Encoding.UTF8.GetString(rtn)

        Catch ex As Net.Sockets.SocketException

            MsgBox("Exception reading from Server: " & ex.Message)
        End Try
        ' Reached after both a successful read and a caught socket error, so the socket is
        ' released in either case.
        client.Close()
        Return sInfo
    End Function

    ''' <summary>
    ''' Parses a raw reply into the fields above, rebuilds Players and shows a dump of every
    ''' recognised key on the main form. An empty reply matches no key, leaves all fields unchanged
    ''' and empties Players.
    ''' </summary>
    Public Sub parseServerData(ByVal serverdata As String)
        Dim bsas As String
        Dim i As Integer
        ' The reply becomes one flat array of fields; all indexing below counts positions in this
        ' array.
        Dim splitData() As String = serverdata.Split(New Char() {Chr(0), Chr(7)})
        bsas = ""
        ' Fields are read as key/value pairs: the key sits at an even index and its value at the
        ' next one. Keys not listed below are skipped.
        For i = 0 To splitData.Length - 1 Step +2
            bsas = bsas & splitData(splitData.Length - 1).ToString() & vbCrLf
            bsas = bsas & "=============" & vbCrLf
            bsas = bsas & "Array: " & splitData(i) & vbCrLf
            bsas = bsas & "=============" & vbCrLf
            If splitData(i) = "gamename" Then
                mGameName = splitData(i + 1)
                bsas = bsas & "gamename: " & mGameName & vbCrLf
            ElseIf splitData(i) = "sv_battleye" Then
                msv_battleye = splitData(i + 1)
                bsas = bsas & "sv_battleye: " & msv_battleye & vbCrLf


            ElseIf splitData(i) = "" & Chr(5) & "player_" Then
                mplayer_ = splitData(i + 1)
                bsas = bsas & "" & Chr(5) & "player_: " & mplayer_ & vbCrLf

            ElseIf splitData(i) = "score_" Then
                mscore_ = splitData(i + 1)
                bsas = bsas & "score_: " & mscore_ & vbCrLf

            ElseIf splitData(i) = "difficulty" Then
                mdifficulty = splitData(i + 1)
                bsas = bsas & "difficulty: " & mdifficulty & vbCrLf

            ElseIf splitData(i) = "language" Then
                mlanguage = splitData(i + 1)
                bsas = bsas & "language: " & mlanguage & vbCrLf

            ElseIf splitData(i) = "dedicated" Then
                mdedicated = splitData(i + 1)
                bsas = bsas & "dedicated: " & mdedicated & vbCrLf

            ElseIf splitData(i) = "currentVersion" Then
                mcurrentVersion = splitData(i + 1)
                bsas = bsas & "currentVersion: " & mcurrentVersion & vbCrLf
            ElseIf splitData(i) = "requiredVersion" Then
                mRequiredVersion = splitData(i + 1)
                bsas = bsas & "requiredVersion: " & mRequiredVersion & vbCrLf
            ElseIf splitData(i) = "numteams" Then
                mnumteams = splitData(i + 1)
                bsas = bsas & "numteams: " & mnumteams & vbCrLf
            ElseIf splitData(i) = "gamever" Then
                mGameVersion = splitData(i + 1)
                bsas = bsas & "gamever: " & mGameVersion & vbCrLf
            ElseIf splitData(i) = "groupid" Then
                mGroupID = splitData(i + 1)
                bsas = bsas & "groupid: " & mGroupID & vbCrLf
            ElseIf splitData(i) = "hostname" Then
                mHostname = splitData(i + 1)
                bsas = bsas & "hostname: " & mHostname & vbCrLf
            ElseIf splitData(i) = "hostport" Then
                mHostport = splitData(i + 1)
                bsas = bsas & "hostport: " & mHostport & vbCrLf
            ElseIf splitData(i) = "mapname" Then
                mMapName = splitData(i + 1)
                bsas = bsas & "mapname: " & mMapName & vbCrLf
            ElseIf splitData(i) = "mission" Then
                mMission = splitData(i + 1)
                bsas = bsas & "mission: " & mMission & vbCrLf
            ElseIf splitData(i) = "gametype" Then
                mGameType = splitData(i + 1)
                bsas = bsas & "gametype: " & mGameType & vbCrLf
            ElseIf splitData(i) = "numplayers" Then
                mNumberOfPlayers = splitData(i + 1)
                bsas = bsas & "numplayers: " & mNumberOfPlayers & vbCrLf
            ElseIf splitData(i) = "maxplayers" Then
                mMaxPlayers = splitData(i + 1)
                bsas = bsas & "maxplayers: " & mMaxPlayers & vbCrLf
            ElseIf splitData(i) = "gamemode" Then
                mGameMode = splitData(i + 1)
                bsas = bsas & "gamemode: " & mGameMode & vbCrLf
            ElseIf splitData(i) = "timeleft" Then
                mTimeLeft = splitData(i + 1)
                bsas = bsas & "timeleft: " & mTimeLeft & vbCrLf
            ElseIf splitData(i) = "timelimit" Then
                mTimeLimmit = splitData(i + 1)
                bsas = bsas & "timelimit: " & mTimeLimmit & vbCrLf
            ElseIf splitData(i) = "param1" Then
                mParameter1 = splitData(i + 1)
                bsas = bsas & "param1: " & mParameter1 & vbCrLf
            ElseIf splitData(i) = "param2" Then
                mParameter2 = splitData(i + 1)
                bsas = bsas & "param2: " & mParameter2 & vbCrLf
            ElseIf splitData(i) = "actver" Then
                mActualVersion = splitData(i + 1)
                bsas = bsas & "actver: " & mActualVersion & vbCrLf
            ElseIf splitData(i) = "reqver" Then
                mRequiredVersion = splitData(i + 1)
                bsas = bsas & "reqver: " & mRequiredVersion & vbCrLf
            ElseIf splitData(i) = "mod" Then
                mMod = splitData(i + 1)
                bsas = bsas & "mod: " & mMod & vbCrLf
            ElseIf splitData(i) = "equalModRequired" Then
                mEqualModRequired = splitData(i + 1)
                bsas = bsas & "equalModRequired: " & mEqualModRequired & vbCrLf
            ElseIf splitData(i) = "password" Then
                mPassword = splitData(i + 1)
                bsas = bsas & "password: " & mPassword & vbCrLf
            ElseIf splitData(i) = "gameState" Then
                mGameState = splitData(i + 1)
                bsas = bsas & "gameState: " & mGameState & vbCrLf
            ElseIf splitData(i) = "impl" Then
                mImplementation = splitData(i + 1)
                bsas = bsas & "impl: " & mImplementation & vbCrLf
            ElseIf splitData(i) = "platform" Then
                mPlatfom = splitData(i + 1)
                bsas = bsas & "platform: " & mPlatfom & vbCrLf

            End If
        Next
        ' The player section is found by scanning forward from index 48 for the first field
        ' containing "player_". If none is found, cc ends at the array length and the player loop
        ' below runs zero times.
        Dim cc As Integer = 48
        Do While cc < splitData.Length AndAlso splitData(cc).Contains("player_") = False

            cc = cc + 1
        Loop
        ' Player records begin five fields after the "player_" marker.
        Dim playerdata As Integer = (cc + 5)
        ' Cleared before filling so only players from this reply remain; with no player section
        ' the list ends up empty.
        mPlayers.Clear()
        ' Each player takes four consecutive fields: name, team, score, deaths. Example: with the
        ' marker at index 50, records start at 55, 59, 63 and so on.
        For i = playerdata To splitData.Length - 1 Step +4
            ' A trailing record with fewer than four fields raises an index error that the empty
            ' Catch swallows, so that partial record is dropped.
            Try
                ' A record with an empty name field is skipped and not added.
                If Not (splitData(i) = "") Then

                    Dim score As Integer = 0
                    Dim deaths As Integer = 0
                    ' TryParse leaves 0 when the text is not a number, so a garbled score or death
                    ' count becomes 0 instead of dropping the record.
                    Integer.TryParse(splitData(i + 2), score)
                    Integer.TryParse(splitData(i + 3), deaths)
                    ' add to List
                    Dim newPlayer As New Player(splitData(i), splitData(i + 1), score, deaths)

                    mPlayers.Add(newPlayer)

                    bsas = bsas & "Player: " & splitData(i) & splitData(i + 1) & score & deaths & vbCrLf
                End If
            Catch
            End Try
        Next
        ' Sets a control on the default instance of frmMain, so this must run on the UI thread.
        frmMain.txtGameSpyServerInfo.Text = bsas
    End Sub

    ''' <summary>
    ''' Queries the server and reparses into this same object; each call replaces the parsed state
    ''' in place.
    ''' </summary>
    Public Sub Update()
        Dim sInfo As String = getServerInfo()
        parseServerData(sInfo)
    End Sub

End Class
End Namespace
