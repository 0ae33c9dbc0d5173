''' <summary>
''' Lets the user drag a rectangle over a screenshot shown as the form's background, and records the
''' region on frmMain.screencapimage. Every mouse move redraws a fresh clone of the shared
''' screenshot, so only the current dashed rectangle shows. Each move also writes boundsRect and
''' sets regionDrawn. MouseDown starts a drag, and MouseUp ends it by clearing startPos.
''' Double-click closes the form, and closing clears the shared regionDrawn and f2Open flags.
''' </summary>
Public Class screencapgrab
    ''' <summary>
    ''' Anchor of the current drag; Nothing, the empty point, means no drag is in progress.
    ''' </summary>
    Dim startPos As Point
    ''' <summary>
    ''' Bitmap currently shown as the background; it is disposed whenever a new clone replaces it.
    ''' </summary>
    Dim img As Bitmap
    Private Sub screencapgrab_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.Close()
    End Sub
    Private Sub screencapgrab_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.screencapimage.regionDrawn = False
        frmMain.screencapimage.f2Open = False
    End Sub

    Private Sub screencapgrab_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' A click after a region exists shows the clean screenshot again, erasing the old
        ' rectangle.
        ' The press starts a drag from this point.
        startPos = e.Location
        If frmMain.screencapimage.regionDrawn Then
            Dim oldImg As Bitmap = img
            img = frmMain.screencapimage.img.Clone
            Me.BackgroundImage = img
            ' The old bitmap is disposed only after the new one is assigned, so the form never
            ' holds a disposed background.
            If oldImg IsNot Nothing Then oldImg.Dispose()
            Me.Invalidate()
            Application.DoEvents()
        End If

    End Sub

    Private Sub screencapgrab_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If startPos <> Nothing Then

            Dim oldImg As Bitmap = img
            img = frmMain.screencapimage.img.Clone
            Dim g As Graphics = Graphics.FromImage(img)
            Dim myBrush As New SolidBrush(Color.Black)
            Dim p As New Pen(myBrush)
            p.Width = 1
            p.DashStyle = Drawing.Drawing2D.DashStyle.Dash
            ' The four branches put the rectangle's origin at the top-left corner so width and
            ' height stay positive. For a start of (100,80) and a cursor at (40,120), the second
            ' branch gives Rectangle(40,80,60,40). If the cursor shares an x or y with the start,
            ' nothing is drawn and boundsRect keeps its last value.
            If (e.X > startPos.X And e.Y > startPos.Y) Then
                g.DrawRectangle(p, New Rectangle(startPos.X, startPos.Y, (e.X - startPos.X), (e.Y - startPos.Y)))
                frmMain.screencapimage.boundsRect = New Rectangle(startPos.X, startPos.Y, (e.X - startPos.X), (e.Y - startPos.Y))
            ElseIf (e.X < startPos.X And e.Y > startPos.Y) Then
                g.DrawRectangle(p, New Rectangle(e.X, startPos.Y, (startPos.X - e.X), (e.Y - startPos.Y)))
                frmMain.screencapimage.boundsRect = New Rectangle(e.X, startPos.Y, (startPos.X - e.X), (e.Y - startPos.Y))
            ElseIf (e.X > startPos.X And e.Y < startPos.Y) Then
                g.DrawRectangle(p, New Rectangle(startPos.X, e.Y, (e.X - startPos.X), (startPos.Y - e.Y)))
                frmMain.screencapimage.boundsRect = New Rectangle(startPos.X, e.Y, (e.X - startPos.X), (startPos.Y - e.Y))
            ElseIf (e.X < startPos.X And e.Y < startPos.Y) Then
                g.DrawRectangle(p, New Rectangle(e.X, e.Y, (startPos.X - e.X), (startPos.Y - e.Y)))
                frmMain.screencapimage.boundsRect = New Rectangle(e.X, e.Y, (startPos.X - e.X), (startPos.Y - e.Y))
            End If
            g.Dispose()
            p.Dispose()
            myBrush.Dispose()
            Me.BackgroundImage = img
            If oldImg IsNot Nothing Then oldImg.Dispose()
            Me.Invalidate()
            ' DoEvents lets the repaint happen between rapid mouse moves.
            Application.DoEvents()
            frmMain.screencapimage.regionDrawn = True
        End If
    End Sub

    Private Sub screencapgrab_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        startPos = Nothing
    End Sub

    Private Sub screencapgrab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Double buffering reduces flicker from the repeated background swaps during a drag.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
    End Sub


End Class
