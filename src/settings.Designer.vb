<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.Defaultsettingstext = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Defaultsettingstext
        '
        Me.Defaultsettingstext.Location = New System.Drawing.Point(0, -1)
        Me.Defaultsettingstext.Multiline = True
        Me.Defaultsettingstext.Name = "Defaultsettingstext"
        Me.Defaultsettingstext.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Defaultsettingstext.Size = New System.Drawing.Size(582, 516)
        Me.Defaultsettingstext.TabIndex = 410
        Me.Defaultsettingstext.Text = resources.GetString("Defaultsettingstext.Text")
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 512)
        Me.Controls.Add(Me.Defaultsettingstext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Defaultsettingstext As System.Windows.Forms.TextBox
End Class
