' Stand-in for WMI (System.Management): the two classes the program queries, Win32_Processor and
' Win32_OperatingSystem, answered from /proc and /sys.
Namespace System.Management

    Public Class ObjectQuery
        Public Property ClassName As String
    End Class

    Public Class SelectQuery
        Inherits ObjectQuery

        ''' <summary>Takes a class name or a "SELECT ... FROM class ..." query.</summary>
        Public Sub New(ByVal queryOrClassName As String)
            Dim words = queryOrClassName.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim from As Integer = Array.FindIndex(words, Function(w) w.Equals("FROM", StringComparison.OrdinalIgnoreCase))
            ' Any WHERE condition or property list in the query is ignored here, so Get returns
            ' every instance of the class, unlike WMI, which returns only the instances that match
            ' the condition.
            ClassName = If(from >= 0 AndAlso from + 1 < words.Length, words(from + 1), queryOrClassName.Trim)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Inherits ComponentModel.Component

        Private ReadOnly _query As ObjectQuery

        Public Sub New(ByVal query As ObjectQuery)
            _query = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Select Case _query.ClassName.ToLowerInvariant
                Case "win32_processor" : Return New ManagementObjectCollection(Processors())
                Case "win32_operatingsystem" : Return New ManagementObjectCollection({OperatingSystem()})
                Case Else : Throw New ManagementException("Invalid class " & _query.ClassName)
            End Select
        End Function

        ''' <summary>One object per physical processor package in /proc/cpuinfo.</summary>
        Private Shared Function Processors() As IEnumerable(Of ManagementObject)
            Dim packages As New List(Of Dictionary(Of String, String))
            Dim seen As New HashSet(Of String)
            Dim current As New Dictionary(Of String, String)
            For Each line In File.ReadAllLines("/proc/cpuinfo").Concat({""})
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 Then
                    current(line.Substring(0, colon).Trim) = line.Substring(colon + 1).Trim
                ElseIf current.Count > 0 Then
                    Dim id As String = If(current.ContainsKey("physical id"), current("physical id"), "0")
                    If seen.Add(id) Then packages.Add(current)
                    current = New Dictionary(Of String, String)
                End If
            Next
            Return packages.Select(Function(cpu) ProcessorObject(cpu))
        End Function

        Private Shared Function ProcessorObject(ByVal cpu As Dictionary(Of String, String)) As ManagementObject
            Dim field = Function(name As String) If(cpu.ContainsKey(name), cpu(name), "")
            Dim obj As New ManagementObject
            obj.Properties.Add("Name", field("model name"))
            obj.Properties.Add("Manufacturer", field("vendor_id"))
            obj.Properties.Add("Description", "Family " & field("cpu family") & " Model " & field("model") & " Stepping " & field("stepping"))
            obj.Properties.Add("CurrentClockSpeed", CInt(Val(field("cpu MHz"))))
            ' ExtClock and L2CacheSpeed are always 0 here, whereas WMI reports the values the
            ' system firmware gives for them.
            obj.Properties.Add("ExtClock", 0)
            obj.Properties.Add("L2CacheSize", CacheSizeKB(2))
            obj.Properties.Add("L2CacheSpeed", 0)
            obj.Properties.Add("AddressWidth", If(Environment.Is64BitOperatingSystem, 64, 32))
            obj.Properties.Add("SocketDesignation", "CPU " & If(field("physical id") = "", "0", field("physical id")))
            Return obj
        End Function

        ''' <summary>The size of CPU 0's cache of the given level, in kilobytes; 0 when unknown.</summary>
        Private Shared Function CacheSizeKB(ByVal level As Integer) As Integer
            Const caches As String = "/sys/devices/system/cpu/cpu0/cache"
            If Not Directory.Exists(caches) Then Return 0
            For Each index In Directory.GetDirectories(caches, "index*")
                If File.ReadAllText(Path.Combine(index, "level")).Trim = CStr(level) AndAlso File.ReadAllText(Path.Combine(index, "type")).Trim <> "Instruction" Then
                    Return CInt(Val(File.ReadAllText(Path.Combine(index, "size"))))
                End If
            Next
            Return 0
        End Function

        ''' <summary>The boot time is the btime line of /proc/stat, in seconds since 1970 (UTC).</summary>
        Private Shared Function OperatingSystem() As ManagementObject
            Dim btime = File.ReadAllLines("/proc/stat").First(Function(l) l.StartsWith("btime "))
            Dim boot As Date = New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(CLng(btime.Substring(6))).ToLocalTime
            Dim obj As New ManagementObject
            obj.Properties.Add("LastBootUpTime", ManagementDateTimeConverter.ToDmtfDateTime(boot))
            Return obj
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(ByVal items As IEnumerable(Of ManagementObject))
            _items = items.ToList
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(_items)
        End Function

        Private Function GetObjectEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class ManagementObjectEnumerator
            Implements IEnumerator, IDisposable

            Private ReadOnly _items As List(Of ManagementObject)
            Private _index As Integer = -1

            Friend Sub New(ByVal items As List(Of ManagementObject))
                _items = items
            End Sub

            Public ReadOnly Property Current As ManagementBaseObject
                Get
                    Return _items(_index)
                End Get
            End Property

            Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                _index += 1
                Return _index < _items.Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                _index = -1
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject
    End Class

    Public Class ManagementBaseObject
        Implements IDisposable

        Public ReadOnly Property Properties As New PropertyDataCollection

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property

        ''' <summary>
        ''' Dispose does nothing here, whereas the real object releases the underlying WMI object it
        ''' wraps.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class PropertyDataCollection
        Private ReadOnly _items As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                If Not _items.ContainsKey(propertyName) Then Throw New ManagementException("Not found " & propertyName)
                Return _items(propertyName)
            End Get
        End Property

        Friend Sub Add(ByVal name As String, ByVal value As Object)
            _items(name) = New PropertyData(name, value)
        End Sub
    End Class

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ManagementException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>DMTF date and time text: yyyyMMddHHmmss.ffffff and the offset from UTC in minutes.</summary>
    Public NotInheritable Class ManagementDateTimeConverter
        Public Shared Function ToDateTime(ByVal dmtfDate As String) As Date
            Dim local As Date = Date.ParseExact(dmtfDate.Substring(0, 21), "yyyyMMddHHmmss.ffffff", Globalization.CultureInfo.InvariantCulture)
            Dim offset As Integer = CInt(dmtfDate.Substring(21))
            Return New DateTimeOffset(local, TimeSpan.FromMinutes(offset)).LocalDateTime
        End Function

        Public Shared Function ToDmtfDateTime(ByVal value As Date) As String
            Dim offset As Integer = CInt(TimeZoneInfo.Local.GetUtcOffset(value).TotalMinutes)
            Return value.ToString("yyyyMMddHHmmss.ffffff", Globalization.CultureInfo.InvariantCulture) & If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000")
        End Function
    End Class

End Namespace
