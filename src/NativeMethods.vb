' Declares the kernel32 GlobalMemoryStatusEx import, which fills a MEMORYSTATUSEX record in place,
' along with that record's layout and a field to hold one instance.
Imports System.Runtime.InteropServices

Friend Class NativeMethods
    Friend memoryInfo As MEMORYSTATUSEX

    <DllImport("kernel32", EntryPoint:="GlobalMemoryStatusEx", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Friend Shared Sub GlobalMemoryStatusEx(ByRef lpBuffer As MEMORYSTATUSEX)
    End Sub

    ''' <summary>
    ''' Sequential layout keeps the fields in declared order, so they line up with the native
    ''' structure.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Structure MEMORYSTATUSEX
        Public dwLength As Integer
        Public dwMemoryLoad As Integer
        Public ullTotalPhys As ULong
        Public ullAvailPhys As ULong
        Public ullTotalPageFile As ULong
        Public ullAvailPageFile As ULong
        Public ullTotalVirtual As ULong
        Public ullAvailVirtual As ULong
        Public ullAvailExtendedVirtual As ULong
    End Structure

End Class
