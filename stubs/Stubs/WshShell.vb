' Stand-in for the Windows Script Host COM library (IWshRuntimeLibrary), which there is no COM to
' give here: the special folders and a shortcut whose Save writes the shortcut file.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class WshShell
        Public ReadOnly Property SpecialFolders As New WshCollection

        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New IWshShortcut(PathLink)
        End Function
    End Class

    Public Class WshCollection
        ''' <summary>Maps the WSH folder names the program asks for to this machine's folders.</summary>
        Public Function Item(ByVal Index As Object) As String
            Select Case CStr(Index)
                Case "Desktop"
                    Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Case "AllUsersDesktop"
                    Return Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory)
                Case Else
                    Return ""
            End Select
        End Function
    End Class

    Public Class IWshShortcut
        Public ReadOnly Property FullName As String
        Public Property TargetPath As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property IconLocation As String = ""

        Public Sub New(ByVal fullName As String)
            Me.FullName = fullName
        End Sub

        ''' <summary>Writes the shortcut file, creating its folder when it is missing.</summary>
        Public Sub Save()
            Directory.CreateDirectory(Path.GetDirectoryName(FullName))
            File.WriteAllLines(FullName, {"[Shortcut]", "TargetPath=" & TargetPath, "WorkingDirectory=" & WorkingDirectory, "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
