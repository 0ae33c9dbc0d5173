Imports System.IO
Imports System.Threading

Public Class Form5
    Private _t1 As Threading.Thread
    Private Sub cmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        cmdRun.Enabled = False
        cmdRun.Text = "running..."
        _t1 = Nothing
        _t1 = New Thread(AddressOf RecurseFolder)
        _t1.Name = "directory scan"
        _t1.Start()
    End Sub
    Private Sub RecurseFolder()
        MessageBox.Show(ScanDirectory(New DirectoryInfo(txtFolder.Text)).ToString() + " lines of code exist", "result", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Function ScanDirectory(ByVal Directory As DirectoryInfo) As Integer
        Dim count As Integer = 0

        ' Subfolders are counted first, recursively, then this folder's .vb files.
        For Each newDirectory As DirectoryInfo In Directory.GetDirectories
            count += ScanDirectory(newDirectory)
        Next

        For Each file As FileInfo In Directory.GetFiles("*.vb")
            If file.Name = "AssemblyInfo.vb" Then Continue For
            Dim s As String = file.OpenText.ReadToEnd
            ' Splitting on line feed leaves a trailing carriage return, which Trim removes.
            Dim lines() As String = s.Split(Chr(10))
            For Each line As String In lines
                line = line.Trim
                ' Lines ending in " _" are skipped, so a continued statement counts once, on its
                ' last line. Blank and comment lines never count.
                If Not (line.StartsWith("'") Or line.StartsWith("_ ") Or line.EndsWith(" _") Or line = String.Empty) Then count += 1
            Next
        Next
        Return count
    End Function
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
