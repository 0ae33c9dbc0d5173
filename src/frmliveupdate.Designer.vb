<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiveUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiveUpdate))
        Me.UC1Label2 = New System.Windows.Forms.Label()
        Me.UC1ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New ArMaTeC.Windows.Forms.CommandLink()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UC1Label2
        '
        Me.UC1Label2.AutoSize = True
        Me.UC1Label2.Location = New System.Drawing.Point(-2, 137)
        Me.UC1Label2.Name = "UC1Label2"
        Me.UC1Label2.Size = New System.Drawing.Size(37, 13)
        Me.UC1Label2.TabIndex = 5
        Me.UC1Label2.Text = "Status"
        '
        'UC1ProgressBar1
        '
        Me.UC1ProgressBar1.Location = New System.Drawing.Point(1, 153)
        Me.UC1ProgressBar1.Name = "UC1ProgressBar1"
        Me.UC1ProgressBar1.Size = New System.Drawing.Size(192, 23)
        Me.UC1ProgressBar1.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox2.Image = My.Resources.Resources.Splash1
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(195, 175)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(2, 192)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(219, 43)
        Me.Button2.TabIndex = 398
        Me.Button2.Text = "Close Updater"
        '
        'frmLiveUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(195, 177)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.UC1Label2)
        Me.Controls.Add(Me.UC1ProgressBar1)
        Me.Controls.Add(Me.PictureBox2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLiveUpdate"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Live Update"
        Me.TopMost = True
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UC1Label2 As System.Windows.Forms.Label
    Friend WithEvents UC1ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button2 As ArMaTeC.Windows.Forms.CommandLink
    Protected WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
