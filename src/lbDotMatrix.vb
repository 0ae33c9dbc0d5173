''' <summary>
''' A label that draws its Text as a dot-matrix display: the text is laid out on a grid of
''' DotWidth by DotHeight dots, DotSpace apart, lit in OnColor and unlit in OffColor, each dot with
''' a shadow in the matching shadow colour.
''' </summary>
Public Class lbDotMatrix
    Inherits Control

    Private _dotWidth As Integer = 3
    Private _dotHeight As Integer = 3
    Private _dotSpace As Integer = 1
    Private _onColor As Color = Color.Red
    Private _offColor As Color = Color.DarkSlateGray
    ''' <summary>
    ''' By default the lit shadow is the same red as OnColor, so lit dots show no visible shadow
    ''' until OnColorShadow is set to another colour.
    ''' </summary>
    Private _onColorShadow As Color = Color.Red
    Private _offColorShadow As Color = Color.Gray

    Public Sub New()
        ' Double buffering with all painting done in WM_PAINT keeps the many small rectangles from
        ' flickering. ResizeRedraw matters because the grid size comes from Width and Height, so
        ' any resize has to repaint.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Black
    End Sub

    Public Property DotWidth() As Integer
        Get
            Return _dotWidth
        End Get
        Set(ByVal value As Integer)
            ' The floor of 1 keeps the pitch (DotWidth + DotSpace) at 1 or more, so the divisions
            ' in GetDots never divide by zero, even with DotSpace at 0.
            _dotWidth = Math.Max(1, value)
            Invalidate()
        End Set
    End Property

    Public Property DotHeight() As Integer
        Get
            Return _dotHeight
        End Get
        Set(ByVal value As Integer)
            _dotHeight = Math.Max(1, value)
            Invalidate()
        End Set
    End Property

    Public Property DotSpace() As Integer
        Get
            Return _dotSpace
        End Get
        Set(ByVal value As Integer)
            _dotSpace = Math.Max(0, value)
            Invalidate()
        End Set
    End Property

    Public Property OnColor() As Color
        Get
            Return _onColor
        End Get
        Set(ByVal value As Color)
            _onColor = value
            Invalidate()
        End Set
    End Property

    Public Property OffColor() As Color
        Get
            Return _offColor
        End Get
        Set(ByVal value As Color)
            _offColor = value
            Invalidate()
        End Set
    End Property

    Public Property OnColorShadow() As Color
        Get
            Return _onColorShadow
        End Get
        Set(ByVal value As Color)
            _onColorShadow = value
            Invalidate()
        End Set
    End Property

    Public Property OffColorShadow() As Color
        Get
            Return _offColorShadow
        End Get
        Set(ByVal value As Color)
            _offColorShadow = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The dots are derived from Text, so changing the text has to repaint.
        Invalidate()
    End Sub

    ''' <summary>
    ''' Lays the text out on the grid: True for each dot that the text covers, one cell per dot.
    ''' </summary>
    Public Function GetDots() As Boolean(,)
        ' Each column takes one pitch of width. For example, Width 100 with DotWidth 3 and
        ' DotSpace 1 gives 100 \ 4 = 25 columns. The floor of 1 keeps the Bitmap below from having
        ' zero size when the control is smaller than one pitch.
        Dim columns As Integer = Math.Max(1, Width \ (_dotWidth + _dotSpace))
        Dim rows As Integer = Math.Max(1, Height \ (_dotHeight + _dotSpace))
        Dim dots(columns - 1, rows - 1) As Boolean
        Using grid As New Bitmap(columns, rows)
            Using g As Graphics = Graphics.FromImage(grid)
                g.Clear(Color.Black)
                ' Single-bit rendering without antialiasing leaves every pixel pure black or pure
                ' white, so the brightness test below has no in-between shades to decide.
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
                ' The font height in pixels equals the row count, so each glyph fills the whole
                ' height of the grid; text wider than the columns is cut off.
                Using f As New Font(FontFamily.GenericMonospace, rows, FontStyle.Bold, GraphicsUnit.Pixel)
                    g.DrawString(Text, f, Brushes.White, -1, -1)
                End Using
            End Using
            For x As Integer = 0 To columns - 1
                For y As Integer = 0 To rows - 1
                    ' White text has brightness 1.0 and the cleared black background has 0, so a
                    ' dot is lit exactly where the text was drawn.
                    dots(x, y) = grid.GetPixel(x, y).GetBrightness > 0.5
                Next
            Next
        End Using
        Return dots
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The grid is rebuilt from the text on every paint, with a new bitmap each time.
        Dim dots = GetDots()
        Dim pitchX As Integer = _dotWidth + _dotSpace
        Dim pitchY As Integer = _dotHeight + _dotSpace
        For x As Integer = 0 To dots.GetUpperBound(0)
            For y As Integer = 0 To dots.GetUpperBound(1)
                Dim lit As Boolean = dots(x, y)
                Using shadow As New SolidBrush(If(lit, _onColorShadow, _offColorShadow)), dot As New SolidBrush(If(lit, _onColor, _offColor))
                    ' The shadow is drawn first, shifted by (1,1) at full size, and the dot is
                    ' drawn over it one pixel smaller. With DotWidth 3, the dot covers 2x2 at
                    ' (0,0) and the shadow 3x3 at (1,1), so the shadow shows as a one-pixel strip
                    ' on the right and bottom. Dots drawn later cover any shadow that spills onto
                    ' them.
                    e.Graphics.FillRectangle(shadow, x * pitchX + 1, y * pitchY + 1, _dotWidth, _dotHeight)
                    e.Graphics.FillRectangle(dot, x * pitchX, y * pitchY, Math.Max(1, _dotWidth - 1), Math.Max(1, _dotHeight - 1))
                End Using
            Next
        Next
    End Sub
End Class
