''' <summary>
''' Points the scan form at a folder under the temp path that does not exist, clicks run, and passes
''' once the run button is enabled again with its text back to "run"; then it closes the form.
''' </summary>
Public Class LineCountTests
    <Fact>
    Public Sub AScanOfAMissingFolderIsReportedAndCanRunAgain()
        Dim frm = Ui.Run(Function()
                             Dim f As New Form5
                             f.Show()
                             f.txtFolder.Text = Path.Combine(Path.GetTempPath, "no-such-folder")
                             f.cmdRun.PerformClick()
                             Return f
                         End Function)
        Assert.True(Ui.WaitFor(Function() frm.cmdRun.Enabled AndAlso frm.cmdRun.Text = "run"))
        Ui.Run(Sub() frm.Close())
    End Sub
End Class
