' Stand-in for Interaction.Shell, compiled into the program. Mono's Shell throws for the
' program's command lines with Windows paths ("...\arma_server.exe ...", "regedit.exe /c /s ...").
' On Windows it hands on to Interaction.Shell; elsewhere it splits the command line into the
' program and its arguments and starts it with Process.Start, which MONO_IOMAP lets take them.
' Mono keeps each process's registry in memory and writes it back later, so a child process's
' registry changes would be lost to the program: the regedit stand-in, a managed program, is run
' inside the program's own process instead, where it shares the program's registry.
Module ShellStandIn

    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return Interaction.Shell(PathName, Style, Wait, Timeout)
        Dim command As String = PathName.Trim
        Dim program As String
        Dim arguments As String
        If command.StartsWith("""") Then
            Dim closing As Integer = command.IndexOf(""""c, 1)
            program = command.Substring(1, closing - 1)
            arguments = command.Substring(closing + 1).Trim
        ElseIf command.Contains(" ") Then
            program = command.Substring(0, command.IndexOf(" "c))
            arguments = command.Substring(program.Length + 1).Trim
        Else
            program = command
            arguments = ""
        End If
        ' As CreateProcess does, a bare program name is looked up on the PATH.
        If Not program.Contains("\") AndAlso Not program.Contains("/") Then
            Dim found = Environment.GetEnvironmentVariable("PATH").Split(IO.Path.PathSeparator).Select(Function(folder) IO.Path.Combine(folder, program)).FirstOrDefault(AddressOf IO.File.Exists)
            If found IsNot Nothing Then program = found
        End If
        If IO.Path.GetFileName(program).Equals("regedit.exe", StringComparison.OrdinalIgnoreCase) AndAlso IsManaged(program) Then
            Dim args = Text.RegularExpressions.Regex.Matches(arguments, """[^""]*""|\S+").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Value.Trim(""""c)).ToArray
            Reflection.Assembly.LoadFrom(program).EntryPoint.Invoke(Nothing, New Object() {args})
            Return 0
        End If
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False}
        If Style = AppWinStyle.Hide Then info.CreateNoWindow = True
        Dim started As Process = Process.Start(info)
        If Wait Then
            If Not started.WaitForExit(Timeout) Then Return started.Id
            Return 0
        End If
        Return started.Id
    End Function

    Private Function IsManaged(ByVal program As String) As Boolean
        Try
            Reflection.AssemblyName.GetAssemblyName(program)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
