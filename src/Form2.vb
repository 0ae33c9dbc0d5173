''' <summary>
''' Hands control back to the main form and ends the program: the button hides this window, shows
''' frmMain with its tray icon set and Timer2 enabled, and closing this window fades it out before
''' clearing the tray icon and ending the application.
''' </summary>
Public Class Form2

    Private Sub Command1_Click(eventSender As System.Object, eventArgs As System.EventArgs)
        On Error GoTo ErrorHandler
        Me.Hide()
        frmMain.Show()
        ' Gives the tray icon the main form's icon; Form2_Closing sets it back to Nothing on exit.
        frmMain.NotifyIcon1.Icon = frmMain.Icon
        frmMain.Timer2.Enabled = True
        frmMain.BringToFront()
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Command1_Click")
        Err.Clear()

    End Sub

    Private Sub Form2_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles Me.Load
        On Error GoTo ErrorHandler
        Me.BringToFront()
        Me.Text = "Northwind " & System.Windows.Forms.Application.ProductName
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Form2_Load")
        Err.Clear()

        Resume Next
    End Sub
    Private Sub Form2_Closing(eventSender As System.Object, eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        On Error GoTo ErrorHandler
        Dim Cancel As Short = eventArgs.Cancel
        Dim i As Double = 1
        Do
            ' Opacity drops by 0.01 per pass, so the fade from opaque to transparent takes about
            ' 100 passes.
            Me.Opacity = i
            i = i - 0.01
        Loop While (i >= 0)
        frmMain.NotifyIcon1.Icon = Nothing
        End
        eventArgs.Cancel = Cancel
        Exit Sub
ErrorHandler:
        Err_Handler(True, Err().Number, Err().Description, Application.ProductName, "Form2_Closing")
        Err.Clear()

    End Sub

End Class
