' Counts lines of Visual Basic code under the folder typed into the window. The count runs on a
' background thread so the window stays responsive. The click handler disables the button and
' starts RecurseFolder with the folder text. RecurseFolder shows the total or the error message,
' then re-enables the button. ScanDirectory adds up its subfolders' counts before counting its own
' .vb files, skipping AssemblyInfo.vb.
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
        ' The folder is read here, on the window's thread, and handed to the scan.
        _t1.Start(txtFolder.Text)
    End Sub
    Private Sub RecurseFolder(ByVal folder As Object)
        Try
            MessageBox.Show(ScanDirectory(New DirectoryInfo(CStr(folder))).ToString() + " lines of code exist", "result", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "result", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block runs on the scan thread, so the button changes are marshalled to
            ' the window's thread through Invoke.
            Me.Invoke(Sub()
                          cmdRun.Enabled = True
                          cmdRun.Text = "run"
                      End Sub)
        End Try
    End Sub
    Public Function ScanDirectory(ByVal Directory As DirectoryInfo) As Integer
        Dim count As Integer = 0

        For Each newDirectory As DirectoryInfo In Directory.GetDirectories
            count += ScanDirectory(newDirectory)
        Next

        For Each file As FileInfo In Directory.GetFiles("*.vb")
            If file.Name = "AssemblyInfo.vb" Then Continue For
            Dim s As String = IO.File.ReadAllText(file.FullName)
            ' Splitting on LF alone leaves a trailing CR on Windows line endings, and the Trim
            ' below removes it.
            Dim lines() As String = s.Split(Chr(10))
            For Each line As String In lines
                line = line.Trim
                ' Comment lines, blank lines and lines joined by a " _" continuation are not
                ' counted, so a statement split over two lines adds only one.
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
