Public Class ServerTests
    ''' <summary>Presses a button of the form: runs its Click handler, answering its input boxes with the texts given.</summary>
    Private Shared Sub Press(ByVal frm As frmMain, ByVal handler As String, ParamArray inputs() As String)
        For Each answer In inputs
            Ui.InputTexts.Enqueue(answer)
        Next
        Ui.Run(Sub() CallMember(frm, handler, frm, EventArgs.Empty))
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As List(Of String)
        Return Ui.Run(Function() list.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToList)
    End Function

    <Fact>
    Public Sub EachListIsAddedRemovedAndComesBackAfterARestart()
        Dim frm = MainForm()
        Directory.CreateDirectory(Path.Combine(GameFolder, "@listmod"))
        Press(frm, "butinsertbanlist_Click", "1234", "Cheater", "Aimbot")
        Press(frm, "butinsertbanlist_Click", "5678", "Teamkiller", "TK")
        Press(frm, "butinsertfilecheck_Click", "AddOns\rocks.pbo")
        Press(frm, "butinsertmission_Click", "MP13FLAGFIGHT2.SARA", "1", "2")
        Press(frm, "butinsertmission_Click", "MP01COOP.SARA", "", "")
        Press(frm, "butinsertmain_Click", "Welcome")
        Press(frm, "butinsertmain_Click", "Have fun")
        Ui.Run(Sub()
                   frm.ServerModSelectionload(frm.ListViewservermods)
                   frm.loadservermodsfromreg("")
                   frm.ClientModSelectionload(frm.ListViewspmods)
                   frm.loadClientmodsfromreg("")
                   frm.ListViewservermods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked = True
                   frm.ListViewspmods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked = True
               End Sub)
        Assert.Contains("MP13FLAGFIGHT2.SARA//1//2", Items(frm.ListBoxservmiss))
        Assert.Contains("MP01COOP.SARA//0//0", Items(frm.ListBoxservmiss))
        Assert.Contains("""AddOns\rocks.pbo"",", Items(frm.ListBoxfilecheck))
        Assert.Equal("@listmod", Ui.Run(Function() frm.servermods.Text))
        ' Removing the selected entry takes it out of the list and the registry.
        Ui.Run(Sub()
                   frm.ListBox1.SelectedIndex = frm.ListBox1.Items.Cast(Of Object).ToList.FindIndex(Function(i) CStr(i).StartsWith("5678//"))
                   frm.servermessgae.SelectedItem = "Have fun"
                   frm.ListBoxservmiss.SelectedItem = "MP01COOP.SARA//0//0"
               End Sub)
        Press(frm, "butremovebanlist_Click")
        Press(frm, "butremovemain_Click")
        Press(frm, "butremovemission_Click")
        Dim bans = Items(frm.ListBox1)
        Assert.Contains(bans, Function(b) b.StartsWith("1234//Cheater//Aimbot// Ban Added on: "))
        Assert.DoesNotContain(bans, Function(b) b.StartsWith("5678//"))
        Assert.Equal(bans, File.ReadAllLines(Path.Combine(GameFolder, "ban.txt")).Where(Function(l) l <> "").ToList)

        ' The next start loads every list again as Form1_Load does.
        Dim again As frmMain = Ui.Run(Function() New frmMain)
        Ui.Run(Sub()
                   CallMember(again, "ArmAPathCheck")
                   again.ServerModSelectionload(again.ListViewservermods)
                   again.loadservermodsfromreg("")
                   again.ClientModSelectionload(again.ListViewspmods)
                   again.loadClientmodsfromreg("")
                   CallMember(again, "CheckBansLoad")
                   CallMember(again, "FilecheckLoad")
               End Sub)
        Assert.Equal(bans, Items(again.ListBox1))
        Assert.Equal(Items(frm.ListBoxfilecheck), Items(again.ListBoxfilecheck))
        Assert.Equal(Items(frm.ListBoxservmiss), Items(again.ListBoxservmiss))
        Assert.DoesNotContain("MP01COOP.SARA//0//0", Items(again.ListBoxservmiss))
        Assert.Equal(Items(frm.servermessgae), Items(again.servermessgae))
        Assert.DoesNotContain("Have fun", Items(again.servermessgae))
        Assert.Contains("@listmod", Ui.Run(Function() again.servermods.Text))
        Assert.True(Ui.Run(Function() again.ListViewspmods.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "@listmod").Checked))
        Ui.Run(Sub() again.Dispose())
    End Sub
End Class
