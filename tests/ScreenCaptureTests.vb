Public Class ScreenCaptureTests
    ''' <summary>Hands the form a WM_HOTKEY message, as Windows does for the registered PrintScreen key, and returns the path it shows.</summary>
    Private Shared Function PressPrintScreen(ByVal frm As frmMain) As String
        Return Ui.Run(Function()
                          CallMember(frm, "WndProc", Message.Create(frm.Handle, &H312, IntPtr.Zero, IntPtr.Zero))
                          Return frm.TextBox5.Text
                      End Function)
    End Function

    Private Shared Function SavedSize(ByVal file As String) As Size
        Using img = Image.FromFile(file)
            Return img.Size
        End Using
    End Function

    <Fact>
    Public Sub PrintScreenSavesTheScreenOrTheActiveWindowInTheChosenType()
        Dim frm = MainForm()
        Ui.Run(Sub()
                   frm.screencaprb4.Checked = True
                   frm.screencaprb1.Checked = True
                   frm.screencapFiletype.SelectedItem = "Png"
               End Sub)
        Dim screenShot As String = PressPrintScreen(frm)
        Assert.Equal(Path.Combine(StartupPath, "images"), Path.GetDirectoryName(screenShot))
        Assert.EndsWith(".Png", screenShot)
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, File.ReadAllBytes(screenShot).Take(4).ToArray)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, SavedSize(screenShot))
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Ui.Run(Function() frm.screencapPicture.Image.Size))
        ' With screencaprb4 the saved image is opened in Paint.
        Assert.Equal(screenShot, File.ReadAllText(Path.Combine(StartupPath, "mspaint.opened")).Trim)

        Ui.Run(Sub()
                   frm.screencaprb2.Checked = True
                   frm.screencapFiletype.SelectedItem = "Jpeg"
                   ' The window the user works in: with no window manager, the one under the pointer.
                   Cursor.Position = frm.Location + New Size(20, 20)
               End Sub)
        Ui.Pump(300)
        Dim windowShot As String = PressPrintScreen(frm)
        Assert.EndsWith(".Jpeg", windowShot)
        Assert.Equal(New Byte() {&HFF, &HD8}, File.ReadAllBytes(windowShot).Take(2).ToArray)
        Assert.Equal(Ui.Run(Function() frm.Size), SavedSize(windowShot))
    End Sub

    <Fact>
    Public Sub TheModeAndTypeSurviveSaveAndLoadAndReachTheHotkey()
        Dim frm = MainForm()
        Ui.Run(Sub()
                   frm.screencaprb2.Checked = True
                   frm.screencapFiletype.SelectedItem = "Bmp"
                   frm.savesettings()
                   frm.screencaprb1.Checked = True
                   frm.screencapFiletype.SelectedItem = "Gif"
                   frm.loadsettings()
               End Sub)
        Assert.Equal({False, True, "Bmp"}, Ui.Run(Function() New Object() {frm.screencaprb1.Checked, frm.screencaprb2.Checked, frm.screencapFiletype.SelectedItem}))
        Assert.Equal(2, Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("screencapscChoice"))
        Ui.Run(Sub() Cursor.Position = frm.Location + New Size(20, 20))
        Ui.Pump(300)
        Dim shot As String = PressPrintScreen(frm)
        Assert.EndsWith(".Bmp", shot)
        Assert.Equal(Ui.Run(Function() frm.Size), SavedSize(shot))
    End Sub
End Class
