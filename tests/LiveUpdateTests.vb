''' <summary>
''' Sets up frmLiveUpdate without showing it and fills its private fields so that a 64-byte package
''' of the bytes 0 to 63 counts as encrypted. It then runs the private Download on the package's
''' file URI. The test passes when, within 20 seconds, error dialogs name both ContinueInstall and
''' DecryptFile and no dialog reports the registry step.
''' </summary>
Public Class LiveUpdateTests
    <Fact>
    Public Sub ADownloadThatCannotBeDecryptedStopsTheInstall()
        MainForm()
        Dim folder As String = Path.Combine(Path.GetTempPath, "liveupdate-test")
        Directory.CreateDirectory(folder)
        Dim package As String = Path.Combine(folder, "update.enc")
        File.WriteAllBytes(package, Enumerable.Range(0, 64).Select(Function(i) CByte(i)).ToArray)
        Dim frm = Ui.Run(Function()
                             Dim f As New frmLiveUpdate
                             f.CreateControl()
                             ' Reading Handle creates the window handle, which CreateControl alone
                             ' skips for a form that is not visible.
                             Dim h = f.Handle
                             Return f
                         End Function)
        ' A stored password of more than eight characters makes a key that the decryptor refuses.
        SetMember(frm, "_sEncrypted", "1")
        SetMember(frm, "_sPassword", "password123")
        SetMember(frm, "_sInstallPath", folder)
        Ui.Run(Sub() CallMember(frm, "Download", New Uri(package).AbsoluteUri, Path.Combine(folder, "download.tmp")))
        Assert.True(Ui.WaitFor(Function() Ui.ErrorDialogs.Any(Function(d) d.Contains("Function: ContinueInstall")), 20000))
        Assert.Contains(Ui.ErrorDialogs, Function(d) d.Contains("Function: DecryptFile"))
        ' The install stops there: the update is not recorded.
        Assert.DoesNotContain(Ui.Dialogs, Function(d) d.Contains("Registry is not set"))
    End Sub
End Class
