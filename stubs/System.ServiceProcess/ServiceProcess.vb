' Stand-in for the Windows service manager (System.ServiceProcess): this machine's services are
' the service scripts in /etc/init.d, and a service runs while a process of its name runs.
Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        Running = 4
    End Enum

    Public Class ServiceController
        Public Property ServiceName As String
        Public Property DisplayName As String
        Public Property Status As ServiceControllerStatus

        ''' <summary>One service for each script in /etc/init.d, named by its Short-Description header line where it has one.</summary>
        Public Shared Function GetServices() As ServiceController()
            Dim running = Directory.GetDirectories("/proc").Where(Function(d) File.Exists(Path.Combine(d, "comm"))).Select(Function(d) ReadProcessName(d)).ToList
            Return Directory.GetFiles("/etc/init.d").OrderBy(Function(f) f).Select(Function(script)
                Dim name As String = Path.GetFileName(script)
                Dim description As String = File.ReadLines(script).Select(Function(l) l.TrimStart("#"c, " "c)).FirstOrDefault(Function(l) l.StartsWith("Short-Description:"))
                Return New ServiceController With {
                    .ServiceName = name,
                    .DisplayName = If(description Is Nothing, name, description.Substring("Short-Description:".Length).Trim),
                    .Status = If(running.Contains(Left(name, 15)), ServiceControllerStatus.Running, ServiceControllerStatus.Stopped)}
            End Function).ToArray
        End Function

        Private Shared Function ReadProcessName(ByVal processFolder As String) As String
            Try
                Return File.ReadAllText(Path.Combine(processFolder, "comm")).TrimEnd(ChrW(10))
            Catch ex As IOException
                Return ""
            End Try
        End Function
    End Class

End Namespace
