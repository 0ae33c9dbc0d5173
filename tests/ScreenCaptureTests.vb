''' <summary>
''' Exercises the main form's screen capture by handing its WndProc the hotkey message, reading the
''' saved path from TextBox5, and then opening the saved file to check its format and size. The
''' first test walks through the whole screen, the active window and a dragged region in turn. The
''' others check how clsScreenCapture turns raw image tag bytes into text, and that the chosen mode
''' and file type are saved, loaded and then used by the next capture.
''' </summary>
Public Class ScreenCaptureTests
    ''' <summary>Hands the form a WM_HOTKEY message, as Windows does for the registered PrintScreen key, and returns the path it shows.</summary>
    Private Shared Function PressPrintScreen(ByVal frm As frmMain) As String
        Return Ui.Run(Function()
                          ' WndProc is called directly with zero wParam and lParam, so the capture
                          ' is handled within this Ui.Run call and TextBox5 already holds the new
                          ' path when it is read.
                          CallMember(frm, "WndProc", Message.Create(frm.Handle, &H312, IntPtr.Zero, IntPtr.Zero))
                          Return frm.TextBox5.Text
                      End Function)
    End Function

    Private Shared Function SavedSize(ByVal file As String) As Size
        ' Image.FromFile keeps the file locked until the image is disposed, so only the size is
        ' taken out before Using releases it.
        Using img = Image.FromFile(file)
            Return img.Size
        End Using
    End Function

    <Fact>
    Public Sub PrintScreenSavesTheScreenOrTheActiveWindowInTheChosenType()
        Dim frm = MainForm()
        Ui.Run(Sub()
                   frm.screencaprb4.Checked = True
                   ' screencaprb1 chooses the whole screen, while screencaprb4 is checked beside
                   ' it and stays checked, as the check on the opened file below needs.
                   frm.screencaprb1.Checked = True
                   frm.screencapFiletype.SelectedItem = "Png"
               End Sub)
        Dim screenShot As String = PressPrintScreen(frm)
        ' The file lands in the images folder under StartupPath, and its extension is the chosen
        ' type's text with its case kept, ".Png" here.
        Assert.Equal(Path.Combine(StartupPath, "images"), Path.GetDirectoryName(screenShot))
        Assert.EndsWith(".Png", screenShot)
        ' The first four bytes are the PNG signature, so the file really is PNG and not just named
        ' so.
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, File.ReadAllBytes(screenShot).Take(4).ToArray)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, SavedSize(screenShot))
        ' The preview picture on the form holds the same full-screen image.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Ui.Run(Function() frm.screencapPicture.Image.Size))
        ' With screencaprb4 the saved image is opened in Paint.
        Assert.Equal(screenShot, File.ReadAllText(Path.Combine(StartupPath, "mspaint.opened")).Trim)

        Ui.Run(Sub()
                   frm.screencaprb2.Checked = True
                   frm.screencapFiletype.SelectedItem = "Jpeg"
                   ' The window the user works in: with no window manager, the one under the pointer.
                   Cursor.Position = frm.Location + New Size(20, 20)
               End Sub)
        ' Gives the form 300 milliseconds after the pointer move before the hotkey is sent.
        Ui.Pump(300)
        Dim windowShot As String = PressPrintScreen(frm)
        Assert.EndsWith(".Jpeg", windowShot)
        ' FF D8 opens every JPEG file.
        Assert.Equal(New Byte() {&HFF, &HD8}, File.ReadAllBytes(windowShot).Take(2).ToArray)
        ' With the pointer over the form, the window capture is exactly the form's size.
        Assert.Equal(Ui.Run(Function() frm.Size), SavedSize(windowShot))

        ' Region: the first press freezes the screen, a drag marks the region, the second press saves it.
        Ui.Run(Sub()
                   frm.screencaprb3.Checked = True
                   frm.screencapFiletype.SelectedItem = "Png"
               End Sub)
        PressPrintScreen(frm)
        ' This pause lets screencapgrab come up before its mouse handlers are called.
        Ui.Pump(300)
        Ui.Run(Sub()
                   ' The drag ends where the pointer stands, so a move of the real pointer marks the same region.
                   Dim grab = My.MyProject.Forms.screencapgrab
                   Dim ending As Point = grab.PointToClient(Cursor.Position)
                   ' The button goes down 60 pixels left of and 30 above the pointer and comes up
                   ' at the pointer, so the marked rectangle is 60 by 30 and the saved one 59 by
                   ' 29.
                   CallMember(grab, "screencapgrab_MouseDown", grab, New MouseEventArgs(MouseButtons.Left, 1, ending.X - 60, ending.Y - 30, 0))
                   CallMember(grab, "screencapgrab_MouseMove", grab, New MouseEventArgs(MouseButtons.Left, 0, ending.X, ending.Y, 0))
                   CallMember(grab, "screencapgrab_MouseUp", grab, New MouseEventArgs(MouseButtons.Left, 0, ending.X, ending.Y, 0))
               End Sub)
        Dim regionShot As String = PressPrintScreen(frm)
        ' A new capture gets a new file name, not the window shot's.
        Assert.NotEqual(windowShot, regionShot)
        ' The saved area starts one pixel inside the marked rectangle.
        Assert.Equal(New Size(59, 29), SavedSize(regionShot))
    End Sub

    <Fact>
    Public Sub ImageTagValuesReadAsTheirTypes()
        Dim sc As New clsScreenCapture
        ' Packs each Integer into four bytes in machine order, the raw form in which a tag value
        ' arrives.
        Dim bytes = Function(values() As Integer) values.SelectMany(Function(v) BitConverter.GetBytes(v)).ToArray
        ' Code "5" reads two Int32 values as numerator and denominator, and code "10" does the
        ' same with signed values, keeping the sign in -1/3.
        Assert.Equal("1/250", sc.Convert_Property_Value(bytes({1, 250}), "5"))
        Assert.Equal("-1/3", sc.Convert_Property_Value(bytes({-1, 3}), "10"))
        ' Code "9" reads one signed Int32.
        Assert.Equal("-7", sc.Convert_Property_Value(bytes({-7}), "9"))
        ' Code "3" reads an unsigned 16-bit value, so 40000 is not turned into -25536.
        Assert.Equal("40000", sc.Convert_Property_Value(BitConverter.GetBytes(CUShort(40000)), "3"))
        ' Code "8" reads signed 16-bit values and joins several with a space.
        Assert.Equal("1 -2", sc.Convert_Property_Value(BitConverter.GetBytes(1S).Concat(BitConverter.GetBytes(-2S)).ToArray, "8"))
    End Sub

    <Fact>
    Public Sub TheModeAndTypeSurviveSaveAndLoadAndReachTheHotkey()
        Dim frm = MainForm()
        Ui.Run(Sub()
                   frm.screencaprb2.Checked = True
                   frm.screencapFiletype.SelectedItem = "Bmp"
                   ' savesettings stores screencaprb2 and Bmp; the changes made after it must be
                   ' undone by loadsettings for the assert to pass.
                   frm.savesettings()
                   frm.screencaprb1.Checked = True
                   frm.screencapFiletype.SelectedItem = "Gif"
                   frm.loadsettings()
               End Sub)
        Assert.Equal({False, True, "Bmp"}, Ui.Run(Function() New Object() {frm.screencaprb1.Checked, frm.screencaprb2.Checked, frm.screencapFiletype.SelectedItem}))
        ' The mode is kept as a number in the program's key under HKLM: 2 for screencaprb2.
        Assert.Equal(2, Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("screencapscChoice"))
        Ui.Run(Sub() Cursor.Position = frm.Location + New Size(20, 20))
        Ui.Pump(300)
        ' The loaded window mode and Bmp type now drive a real capture.
        Dim shot As String = PressPrintScreen(frm)
        Assert.EndsWith(".Bmp", shot)
        Assert.Equal(Ui.Run(Function() frm.Size), SavedSize(shot))
    End Sub
End Class
