''' <summary>
''' The Current Config page: the config text that Start would write, with its line, mission and
''' file-check counts in the status strip.
''' </summary>
Public Class CurrentConfig
    Inherits UserControl

    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel

    Public Sub New()
        RichTextBox5 = New RichTextBox With {.Name = "RichTextBox5", .Dock = DockStyle.Fill, .ReadOnly = True, .BackColor = Color.DarkKhaki}
        ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Name = "ToolStripStatusLabel1"}
        ToolStripStatusLabel2 = New ToolStripStatusLabel With {.Name = "ToolStripStatusLabel2"}
        ToolStripStatusLabel3 = New ToolStripStatusLabel With {.Name = "ToolStripStatusLabel3"}
        StatusStrip1 = New StatusStrip With {.Name = "StatusStrip1"}
        StatusStrip1.Items.AddRange(New ToolStripItem() {ToolStripStatusLabel1, ToolStripStatusLabel2, ToolStripStatusLabel3})
        Controls.Add(RichTextBox5)
        Controls.Add(StatusStrip1)
    End Sub
End Class
