''' <summary>
''' Checks that building the main form runs its start-up to the end with no recorded errors. It also
''' checks that a first boot imports default settings into the registry, leaves its marker file, and
''' fills the game folder and status label.
''' </summary>
Public Class StartupTests
    <Fact>
    Public Sub StartUpRunsToItsEndAndImportsTheDefaults()
        Dim frm = MainForm()
        Assert.True(Ui.Run(Function() CBool(Member(frm, "_Initialized"))))
        ' The error texts serve as the failure message, so a failure lists them.
        Assert.True(StartupErrors.Count = 0, String.Join(vbLf, StartupErrors))
        ' First boot imports the default settings script and leaves its marker file.
        Assert.True(Ui.WaitFor(Function() File.Exists(Path.Combine(StartupPath, "removemetoreset.settings"))))
        Dim settings = Registry.LocalMachine.OpenSubKey("SOFTWARE\ArMaTeC\ArmaDedicatedServer")
        Assert.Equal("armedass.master.gamespy.com", settings.GetValue("reportingIP"))
        Assert.Equal("logfile.txt", Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("logfilepath"))
        Assert.Equal(GameFolder, Ui.Run(Function() frm.TextBox1.Text))
        Assert.Equal("Offline", Ui.Run(Function() frm.Label55.Text))
    End Sub
End Class
