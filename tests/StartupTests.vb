Public Class StartupTests
    <Fact>
    Public Sub MainWindowOpensWithItsTabPages()
        Dim frm = MainForm()
        Dim pages = Ui.Run(Function() frm.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToList)
        Assert.Contains("TabPage1", pages)
        Assert.Contains("TabPage21", pages)
        Assert.Contains("TabPage24", pages)
        Assert.Equal(7, Ui.Run(Function() frm.TabControl7.TabPages.Count))
    End Sub
End Class
