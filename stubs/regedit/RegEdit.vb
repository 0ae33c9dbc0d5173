' Stand-in for Windows' regedit.exe, as the program calls it:
'   regedit /c /s FILE     imports the .reg FILE into the registry (/c and /s are accepted)
'   regedit /e FILE KEY    exports KEY with its sub-keys and values to FILE
Imports System.Text

Module RegEdit

    Function Main(ByVal args As String()) As Integer
        Dim switches = {"/c", "/s", "/e"}
        Dim files = args.Where(Function(a) Not switches.Contains(a.ToLowerInvariant)).ToList
        Try
            If args.Any(Function(a) a.Equals("/e", StringComparison.OrdinalIgnoreCase)) Then
                Dim text As New StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
                ' Unlike regedit, which exports the whole registry when /e is given no key, this
                ' stub needs a key: without one, files(1) is out of range and Main returns 1.
                Dim key As RegistryKey = OpenKey(files(1), False)
                If key Is Nothing Then Throw New ArgumentException("No such key: " & files(1))
                Export(key, files(1), text)
                File.WriteAllText(files(0), text.ToString, Encoding.Unicode)
            Else
                Import(File.ReadAllText(files(0)))
            End If
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("regedit: " & ex.Message)
            Return 1
        End Try
    End Function

    Private Function Root(ByVal name As String) As RegistryKey
        Select Case name.ToUpperInvariant
            Case "HKEY_LOCAL_MACHINE", "HKLM" : Return Registry.LocalMachine
            Case "HKEY_CURRENT_USER", "HKCU" : Return Registry.CurrentUser
            Case "HKEY_CLASSES_ROOT", "HKCR" : Return Registry.ClassesRoot
            Case "HKEY_USERS", "HKU" : Return Registry.Users
            Case Else : Throw New ArgumentException("Unknown root key: " & name)
        End Select
    End Function

    Private Function OpenKey(ByVal path As String, ByVal create As Boolean) As RegistryKey
        Dim slash As Integer = path.IndexOf("\"c)
        Dim rootKey As RegistryKey = Root(If(slash < 0, path, path.Substring(0, slash)))
        If slash < 0 Then Return rootKey
        If create Then Return rootKey.CreateSubKey(path.Substring(slash + 1))
        Return rootKey.OpenSubKey(path.Substring(slash + 1), False)
    End Function

    Private Sub Import(ByVal text As String)
        Dim lines = text.Replace(vbCrLf, vbLf).Replace("\" & vbLf, "").Split(ChrW(10))
        Dim key As RegistryKey = Nothing
        For Each raw In lines
            Dim line As String = raw.Trim
            If line = "" OrElse line.StartsWith(";") OrElse line.StartsWith("REGEDIT") OrElse line.StartsWith("Windows Registry Editor") Then Continue For
            If line.StartsWith("[-") Then
                Dim path As String = line.Substring(2, line.Length - 3)
                Dim slash As Integer = path.IndexOf("\"c)
                Root(path.Substring(0, slash)).DeleteSubKeyTree(path.Substring(slash + 1), False)
                key = Nothing
            ElseIf line.StartsWith("[") Then
                key = OpenKey(line.Substring(1, line.Length - 2), True)
            ElseIf key IsNot Nothing Then
                Dim name As String
                Dim rest As String
                If line.StartsWith("@=") Then
                    name = ""
                    rest = line.Substring(2)
                Else
                    Dim close As Integer = ClosingQuote(line, 1)
                    name = Unescape(line.Substring(1, close - 1))
                    rest = line.Substring(close + 2)
                End If
                SetValue(key, name, rest)
            End If
        Next
    End Sub

    Private Function ClosingQuote(ByVal s As String, ByVal start As Integer) As Integer
        Dim i As Integer = start
        Do While s(i) <> """"c
            If s(i) = "\"c Then i += 1
            i += 1
        Loop
        Return i
    End Function

    Private Function Unescape(ByVal s As String) As String
        Dim result As New StringBuilder
        Dim i As Integer = 0
        Do While i < s.Length
            If s(i) = "\"c AndAlso i + 1 < s.Length Then i += 1
            result.Append(s(i))
            i += 1
        Loop
        Return result.ToString
    End Function

    Private Function Escape(ByVal s As String) As String
        Return s.Replace("\", "\\").Replace("""", "\""")
    End Function

    Private Sub SetValue(ByVal key As RegistryKey, ByVal name As String, ByVal data As String)
        If data = "-" Then
            key.DeleteValue(name, False)
        ElseIf data.StartsWith("""") Then
            key.SetValue(name, Unescape(data.Substring(1, ClosingQuote(data, 1) - 1)), RegistryValueKind.String)
        ElseIf data.StartsWith("dword:") Then
            key.SetValue(name, CInt(Convert.ToUInt32(data.Substring(6), 16) - If(Convert.ToUInt32(data.Substring(6), 16) > Integer.MaxValue, 4294967296L, 0L)), RegistryValueKind.DWord)
        ElseIf data.StartsWith("hex") Then
            Dim colon As Integer = data.IndexOf(":"c)
            Dim kind As String = data.Substring(0, colon)
            Dim bytes As Byte() = data.Substring(colon + 1).Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(b) Convert.ToByte(b.Trim, 16)).ToArray
            Select Case kind
                Case "hex(2)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)), RegistryValueKind.ExpandString)
                Case "hex(7)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)).Split(ChrW(0)), RegistryValueKind.MultiString)
                Case "hex(b)" : key.SetValue(name, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                Case Else : key.SetValue(name, bytes, RegistryValueKind.Binary)
            End Select
        End If
    End Sub

    Private Sub Export(ByVal key As RegistryKey, ByVal path As String, ByVal text As StringBuilder)
        text.Append(vbCrLf & "[" & path & "]" & vbCrLf)
        For Each name In key.GetValueNames
            Dim label As String = If(name = "", "@", """" & Escape(name) & """")
            Dim value As Object = key.GetValue(name)
            Select Case key.GetValueKind(name)
                Case RegistryValueKind.DWord
                    text.Append(label & "=dword:" & CInt(value).ToString("x8") & vbCrLf)
                Case RegistryValueKind.QWord
                    text.Append(label & "=hex(b):" & Hex(BitConverter.GetBytes(CLng(value))) & vbCrLf)
                Case RegistryValueKind.Binary
                    text.Append(label & "=hex:" & Hex(CType(value, Byte())) & vbCrLf)
                Case RegistryValueKind.MultiString
                    text.Append(label & "=hex(7):" & Hex(Encoding.Unicode.GetBytes(String.Join(ChrW(0), CType(value, String())) & ChrW(0) & ChrW(0))) & vbCrLf)
                ' ExpandString values also fall here: GetValue hands them back with environment
                ' variables expanded, so they are written as a plain quoted string, whereas
                ' regedit writes hex(2) bytes of the unexpanded text.
                Case Else
                    text.Append(label & "=""" & Escape(CStr(value)) & """" & vbCrLf)
            End Select
        Next
        For Each subKeyName In key.GetSubKeyNames
            Export(key.OpenSubKey(subKeyName), path & "\" & subKeyName, text)
        Next
    End Sub

    ''' <summary>
    ''' Hex data is written on one line, whereas regedit wraps long data over lines ending in a
    ''' backslash.
    ''' </summary>
    Private Function Hex(ByVal bytes As Byte()) As String
        Return String.Join(",", bytes.Select(Function(b) b.ToString("x2")))
    End Function

End Module
