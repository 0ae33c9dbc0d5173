Namespace GSInfo
''' <summary>
''' Stores player information. They are specifically generated as read only values.
''' </summary>
''' <remarks></remarks>
Public Class Player
    ''' <summary>
    ''' Values are set only through the constructor and there are no setters, so an instance never
    ''' changes after creation.
    ''' </summary>
    Private mDeaths As Integer
    Private mName As String = ""
    Private mScore As Integer
    ''' <summary>
    ''' Holds the raw team text from the reply; nothing checks it against a list of sides.
    ''' </summary>
    Private mTeam As String = ""

    ''' <summary>
    ''' Number of deaths by this player.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Deaths() As Integer
        Get
            Return mDeaths
        End Get
    End Property

    ''' <summary>
    ''' The player's name.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Name() As String
        Get
            Return mName
        End Get
    End Property

    ''' <summary>
    ''' The scores accrued - default 0. Scoring is mission specific.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Score() As Integer
        Get
            Return mScore
        End Get
    End Property

    ''' <summary>
    ''' Which side the person is playing for.<br></br>
    ''' ?ITA?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Team() As String
        Get
            Return mTeam
        End Get
    End Property
    ''' <summary>
    ''' Argument order is name, team, score, deaths, matching the order of the four fields in each
    ''' player record of a reply.
    ''' </summary>
    Sub New(ByVal name As String, ByVal team As String, ByVal score As Integer, ByVal deaths As Integer)
        mName = name
        mTeam = team
        mScore = score
        mDeaths = deaths
    End Sub
End Class
End Namespace
