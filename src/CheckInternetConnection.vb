''' <summary>
''' Held by frmMain as CheckConn. The connection test itself is frmMain.IsOnline; nothing calls a
''' member of this class.
''' </summary>
Public Class CheckInternetConnection
End Class
