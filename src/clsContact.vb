''' <summary>
''' Carries one server record as eighteen text values, such as host, port, island, mission, player
''' count and timestamps. Each value sits behind a plain get/set property with no parsing or
''' validation. The constructor takes all eighteen in a fixed positional order and stores them
''' through the properties. An instance is therefore fully populated once built and can be edited
''' field by field afterwards.
''' </summary>
Public Class clsContact

    ''' <summary>
    ''' Every field is a String with no initializer, so each stays Nothing unless assigned.
    ''' Numeric-looking values such as port and players are kept as received text.
    ''' </summary>
    Private armacountry As String
    Private armacreatedat As String
    Private armadedicated As String
    Private armahost As String
    Private armaidtype As String
    Private armaisland As String
    Private armalanguage As String
    Private armamission As String
    Private armamodq As String
    Private armamode As String
    Private armaname As String
    Private armaplatform As String
    Private armaplayers As String
    Private armaport As String
    Private armarequiredversion As String
    Private armastate As String
    Private armaupdatedat As String
    Private armaversion As String

    ''' <summary>
    ''' Getters return the stored reference directly, and setters overwrite it without trimming or
    ''' null checks, so Nothing passed in comes back out as Nothing.
    ''' </summary>
    Public Property country() As String
        Get
            Return armacountry
        End Get
        Set(ByVal Value As String)
            armacountry = Value
        End Set
    End Property

    ''' <summary>
    ''' Creation and update times are stored as plain strings, so no date format is enforced, and
    ''' comparing them compares text, not time.
    ''' </summary>
    Public Property createdat() As String
        Get
            Return armacreatedat
        End Get
        Set(ByVal Value As String)
            armacreatedat = Value
        End Set
    End Property

    Public Property dedicated() As String
        Get
            Return armadedicated
        End Get
        Set(ByVal Value As String)
            armadedicated = Value
        End Set
    End Property

    Public Property host() As String
        Get
            Return armahost
        End Get
        Set(ByVal Value As String)
            armahost = Value
        End Set
    End Property

    Public Property idtype() As String
        Get
            Return armaidtype
        End Get
        Set(ByVal Value As String)
            armaidtype = Value
        End Set
    End Property

    Public Property island() As String
        Get
            Return armaisland
        End Get
        Set(ByVal Value As String)
            armaisland = Value
        End Set
    End Property

    Public Property language() As String
        Get
            Return armalanguage
        End Get
        Set(ByVal Value As String)
            armalanguage = Value
        End Set
    End Property

    Public Property mission() As String
        Get
            Return armamission
        End Get
        Set(ByVal Value As String)
            armamission = Value
        End Set
    End Property

    Public Property modq() As String
        Get
            Return armamodq
        End Get
        Set(ByVal Value As String)
            armamodq = Value
        End Set
    End Property

    Public Property mode() As String
        Get
            Return armamode
        End Get
        Set(ByVal Value As String)
            armamode = Value
        End Set
    End Property

    Public Property name() As String
        Get
            Return armaname
        End Get
        Set(ByVal Value As String)
            armaname = Value
        End Set
    End Property

    Public Property platform() As String
        Get
            Return armaplatform
        End Get
        Set(ByVal Value As String)
            armaplatform = Value
        End Set
    End Property

    ''' <summary>
    ''' The player count is text, so callers must convert it themselves. An empty or non-numeric
    ''' value is returned unchanged rather than rejected.
    ''' </summary>
    Public Property players() As String
        Get
            Return armaplayers
        End Get
        Set(ByVal Value As String)
            armaplayers = Value
        End Set
    End Property

    ''' <summary>
    ''' The port is also text, so it must be parsed before being used as a socket port, and nothing
    ''' here checks its range.
    ''' </summary>
    Public Property port() As String
        Get
            Return armaport
        End Get
        Set(ByVal Value As String)
            armaport = Value
        End Set
    End Property

    Public Property requiredversion() As String
        Get
            Return armarequiredversion
        End Get
        Set(ByVal Value As String)
            armarequiredversion = Value
        End Set
    End Property

    Public Property state() As String
        Get
            Return armastate
        End Get
        Set(ByVal Value As String)
            armastate = Value
        End Set
    End Property

    Public Property updatedat() As String
        Get
            Return armaupdatedat
        End Get
        Set(ByVal Value As String)
            armaupdatedat = Value
        End Set
    End Property

    Public Property version() As String
        Get
            Return armaversion
        End Get
        Set(ByVal Value As String)
            armaversion = Value
        End Set
    End Property

    ''' <summary>
    ''' All eighteen parameters are String, so passing two of them in swapped order compiles
    ''' silently and mislabels the data. The parameter order matches the field declarations above.
    ''' </summary>
    Public Sub New(ByVal icountry As String, ByVal icreatedat As String, ByVal idedicated As String, ByVal ihost As String, ByVal iidtype As String, ByVal iisland As String, ByVal ilanguage As String, ByVal imission As String, ByVal imodq As String, ByVal imode As String, ByVal iname As String, ByVal iplatform As String, ByVal iplayers As String, ByVal iport As String, ByVal irequiredversion As String, ByVal istate As String, ByVal iupdatedat As String, ByVal iversion As String)
        ' Assignments go through the property setters rather than the fields, so any logic later
        ' added to a setter also runs during construction.
        country = icountry
        createdat = icreatedat
        dedicated = idedicated
        host = ihost
        idtype = iidtype
        island = iisland
        language = ilanguage
        mission = imission
        modq = imodq
        mode = imode
        name = iname
        platform = iplatform
        players = iplayers
        port = iport
        requiredversion = irequiredversion
        state = istate
        updatedat = iupdatedat
        version = iversion
    End Sub

End Class
