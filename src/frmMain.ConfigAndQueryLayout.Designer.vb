Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("CUSTOMaddons", 1)
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(217, 276)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(89, 13)
        Me.Label67.TabIndex = 64
        Me.Label67.Text = "Default settings"
        Me.MaxCustomFileSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxCustomFileSize.Location = New System.Drawing.Point(402, 202)
        Me.MaxCustomFileSize.Name = "MaxCustomFileSize"
        Me.MaxCustomFileSize.Size = New System.Drawing.Size(96, 22)
        Me.MaxCustomFileSize.TabIndex = 45
        Me.MinErrorSend.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinErrorSend.Location = New System.Drawing.Point(402, 173)
        Me.MinErrorSend.Name = "MinErrorSend"
        Me.MinErrorSend.Size = New System.Drawing.Size(96, 22)
        Me.MinErrorSend.TabIndex = 44
        Me.serverBWmaxOver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverBWmaxOver.Location = New System.Drawing.Point(402, 142)
        Me.serverBWmaxOver.Name = "serverBWmaxOver"
        Me.serverBWmaxOver.Size = New System.Drawing.Size(96, 22)
        Me.serverBWmaxOver.TabIndex = 43
        Me.serverBWmax.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverBWmax.Location = New System.Drawing.Point(402, 113)
        Me.serverBWmax.Name = "serverBWmax"
        Me.serverBWmax.Size = New System.Drawing.Size(96, 22)
        Me.serverBWmax.TabIndex = 42
        Me.maxnonguarentpackets.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxnonguarentpackets.Location = New System.Drawing.Point(402, 84)
        Me.maxnonguarentpackets.Name = "maxnonguarentpackets"
        Me.maxnonguarentpackets.Size = New System.Drawing.Size(96, 22)
        Me.maxnonguarentpackets.TabIndex = 41
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(371, 13)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Maximum number of messages that can be sent in one simulation cycle"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Minimal error to send updates across network. "
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(266, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Bandwidth the server is guaranteed to never have."
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(279, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Bandwidth the server is guaranteed to have (in bps). "
        Me.maxguarentpackets.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxguarentpackets.Location = New System.Drawing.Point(402, 54)
        Me.maxguarentpackets.Name = "maxguarentpackets"
        Me.maxguarentpackets.Size = New System.Drawing.Size(96, 22)
        Me.maxguarentpackets.TabIndex = 40
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(360, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Maximum size of non-guaranteed packet in bytes (without headers). "
        Me.maxmessage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maxmessage.Location = New System.Drawing.Point(402, 24)
        Me.maxmessage.Name = "maxmessage"
        Me.maxmessage.Size = New System.Drawing.Size(96, 22)
        Me.maxmessage.TabIndex = 39
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(335, 13)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Maximum size of guaranteed packet in bytes (without headers). "
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(12, 202)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(278, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Users with custom face or custom sound larger than "
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(12, 215)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(229, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "this size are kicked when trying to connect."
        Me.TabPage9.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage9.Controls.Add(Me.contigLabel1)
        Me.TabPage9.Controls.Add(Me.contigListBox2)
        Me.TabPage9.Controls.Add(Me.contigquote)
        Me.TabPage9.Controls.Add(Me.contigListBox1)
        Me.TabPage9.Controls.Add(Me.contigButton4)
        Me.TabPage9.Controls.Add(Me.contigButton3)
        Me.TabPage9.Controls.Add(Me.contigTextBox1)
        Me.TabPage9.Controls.Add(Me.contigCheckBox4)
        Me.TabPage9.Controls.Add(Me.contigCheckBox3)
        Me.TabPage9.Controls.Add(Me.contigCheckBox2)
        Me.TabPage9.Controls.Add(Me.contigCheckBox1)
        Me.TabPage9.Controls.Add(Me.contigButton1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(496, 306)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Contig"
        Me.contigLabel1.AutoSize = True
        Me.contigLabel1.BackColor = System.Drawing.Color.Transparent
        Me.contigLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigLabel1.Location = New System.Drawing.Point(3, 313)
        Me.contigLabel1.Name = "contigLabel1"
        Me.contigLabel1.Size = New System.Drawing.Size(28, 13)
        Me.contigLabel1.TabIndex = 295
        Me.contigLabel1.Text = "info"
        Me.contigListBox2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.contigListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.contigListBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigListBox2.FormattingEnabled = True
        Me.contigListBox2.Location = New System.Drawing.Point(4, 167)
        Me.contigListBox2.Name = "contigListBox2"
        Me.contigListBox2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.contigListBox2.Size = New System.Drawing.Size(384, 117)
        Me.contigListBox2.TabIndex = 294
        Me.contigquote.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigquote.Location = New System.Drawing.Point(390, 248)
        Me.contigquote.Name = "contigquote"
        Me.contigquote.Size = New System.Drawing.Size(16, 22)
        Me.contigquote.TabIndex = 293
        Me.contigquote.Text = """"
        Me.contigquote.Visible = False
        Me.contigListBox1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.contigListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.contigListBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigListBox1.FormattingEnabled = True
        Me.contigListBox1.Location = New System.Drawing.Point(3, 50)
        Me.contigListBox1.Name = "contigListBox1"
        Me.contigListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.contigListBox1.Size = New System.Drawing.Size(385, 117)
        Me.contigListBox1.TabIndex = 292
        Me.contigButton4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.contigButton4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigButton4.Location = New System.Drawing.Point(391, 134)
        Me.contigButton4.Name = "contigButton4"
        Me.contigButton4.Size = New System.Drawing.Size(104, 34)
        Me.contigButton4.TabIndex = 291
        Me.contigButton4.Text = "Remove Path"
        Me.contigButton4.UseVisualStyleBackColor = True
        Me.contigButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.contigButton3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigButton3.Location = New System.Drawing.Point(391, 93)
        Me.contigButton3.Name = "contigButton3"
        Me.contigButton3.Size = New System.Drawing.Size(104, 34)
        Me.contigButton3.TabIndex = 290
        Me.contigButton3.Text = "Add Path"
        Me.contigButton3.UseVisualStyleBackColor = True
        Me.contigTextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigTextBox1.Location = New System.Drawing.Point(388, 274)
        Me.contigTextBox1.Name = "contigTextBox1"
        Me.contigTextBox1.Size = New System.Drawing.Size(102, 22)
        Me.contigTextBox1.TabIndex = 289
        Me.contigTextBox1.Visible = False
        Me.contigCheckBox4.AutoSize = True
        Me.contigCheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.contigCheckBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigCheckBox4.ForeColor = System.Drawing.Color.Black
        Me.contigCheckBox4.Location = New System.Drawing.Point(177, 24)
        Me.contigCheckBox4.Name = "contigCheckBox4"
        Me.contigCheckBox4.Size = New System.Drawing.Size(68, 17)
        Me.contigCheckBox4.TabIndex = 288
        Me.contigCheckBox4.Text = "Verbose"
        Me.contigCheckBox4.UseVisualStyleBackColor = False
        Me.contigCheckBox3.AutoSize = True
        Me.contigCheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.contigCheckBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigCheckBox3.ForeColor = System.Drawing.Color.Black
        Me.contigCheckBox3.Location = New System.Drawing.Point(177, 6)
        Me.contigCheckBox3.Name = "contigCheckBox3"
        Me.contigCheckBox3.Size = New System.Drawing.Size(142, 17)
        Me.contigCheckBox3.TabIndex = 287
        Me.contigCheckBox3.Text = "Analyze fragmentation"
        Me.contigCheckBox3.UseVisualStyleBackColor = False
        Me.contigCheckBox2.AutoSize = True
        Me.contigCheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.contigCheckBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigCheckBox2.ForeColor = System.Drawing.Color.Black
        Me.contigCheckBox2.Location = New System.Drawing.Point(3, 24)
        Me.contigCheckBox2.Name = "contigCheckBox2"
        Me.contigCheckBox2.Size = New System.Drawing.Size(55, 17)
        Me.contigCheckBox2.TabIndex = 286
        Me.contigCheckBox2.Text = "Quiet"
        Me.contigCheckBox2.UseVisualStyleBackColor = False
        Me.contigCheckBox1.AutoSize = True
        Me.contigCheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.contigCheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigCheckBox1.ForeColor = System.Drawing.Color.Black
        Me.contigCheckBox1.Location = New System.Drawing.Point(3, 5)
        Me.contigCheckBox1.Name = "contigCheckBox1"
        Me.contigCheckBox1.Size = New System.Drawing.Size(142, 17)
        Me.contigCheckBox1.TabIndex = 285
        Me.contigCheckBox1.Text = "Recurse subdirectories"
        Me.ToolTip1.SetToolTip(Me.contigCheckBox1, "Contig selected path and all sub directorys")
        Me.contigCheckBox1.UseVisualStyleBackColor = False
        Me.contigButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.contigButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.contigButton1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contigButton1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.contigButton1.Location = New System.Drawing.Point(391, 51)
        Me.contigButton1.Name = "contigButton1"
        Me.contigButton1.Size = New System.Drawing.Size(104, 35)
        Me.contigButton1.TabIndex = 284
        Me.contigButton1.Text = "Start Contig"
        Me.contigButton1.UseVisualStyleBackColor = True
        Me.TabPage12.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage12.Controls.Add(Me.Panel3)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(505, 332)
        Me.TabPage12.TabIndex = 5
        Me.TabPage12.Text = "Mission Vault"
        Me.TabPage12.ToolTipText = "Mission Vault"
        Me.TabPage12.UseVisualStyleBackColor = True
        Me.Panel3.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel3.Controls.Add(Me.WebBrowser4)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Location = New System.Drawing.Point(-7, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(512, 335)
        Me.Panel3.TabIndex = 2
        Me.WebBrowser4.Location = New System.Drawing.Point(4, -2)
        Me.WebBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser4.Name = "WebBrowser4"
        Me.WebBrowser4.Size = New System.Drawing.Size(505, 330)
        Me.WebBrowser4.TabIndex = 1
        Me.WebBrowser4.Url = New System.Uri("", System.UriKind.Relative)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 60.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(29, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(449, 318)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "No" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Connection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "found"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabPage14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage14.Controls.Add(Me.Panel10)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(505, 332)
        Me.TabPage14.TabIndex = 6
        Me.TabPage14.Text = "Admin Commands"
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.Panel10.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel10.Controls.Add(Me.RichTextBox4)
        Me.Panel10.Controls.Add(Me.RichTextBox2)
        Me.Panel10.Controls.Add(Me.RichTextBox1)
        Me.Panel10.Controls.Add(Me.RichTextBox3)
        Me.Panel10.Location = New System.Drawing.Point(-2, -2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(508, 372)
        Me.Panel10.TabIndex = 104
        Me.RichTextBox4.BackColor = System.Drawing.Color.DarkKhaki
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox4.Location = New System.Drawing.Point(5, 237)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox4.Size = New System.Drawing.Size(501, 53)
        Me.RichTextBox4.TabIndex = 106
        Me.RichTextBox4.Text = "#debug (command) (interval) " & Global.Microsoft.VisualBasic.ChrW(10) & "Commands can be: c" &
    "heckfile, console,totalsent, usersent,userinfo, userqueue"
        Me.RichTextBox2.BackColor = System.Drawing.Color.DarkKhaki
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(170, 53)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(340, 226)
        Me.RichTextBox2.TabIndex = 4
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        Me.RichTextBox1.BackColor = System.Drawing.Color.DarkKhaki
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 53)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(153, 226)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "#login password" & Global.Microsoft.VisualBasic.ChrW(10) & "#logout" & Global.Microsoft.VisualBasic.ChrW(10) & "#vote admin (name or ID)" & Global.Microsoft.VisualBasic.ChrW(10) & "#mission filename" & Global.Microsoft.VisualBasic.ChrW(10) & "#missions" & Global.Microsoft.VisualBasic.ChrW(10) & "#restart" &
    Global.Microsoft.VisualBasic.ChrW(10) & "#reassign" & Global.Microsoft.VisualBasic.ChrW(10) & "#kick (name or ID)" & Global.Microsoft.VisualBasic.ChrW(10) & "#shutdown" & Global.Microsoft.VisualBasic.ChrW(10) & "#init" & Global.Microsoft.VisualBasic.ChrW(10) & "#monitor (interval in sec)" &
    Global.Microsoft.VisualBasic.ChrW(10) & "#exec users" & Global.Microsoft.VisualBasic.ChrW(10) & "#exec kick ID" & Global.Microsoft.VisualBasic.ChrW(10) & "#exec ban ID"
        Me.RichTextBox3.BackColor = System.Drawing.Color.DarkKhaki
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(5, 5)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox3.Size = New System.Drawing.Size(499, 53)
        Me.RichTextBox3.TabIndex = 105
        Me.RichTextBox3.Text = "Armed Assault: Multiplayer Server Commands" & Global.Microsoft.VisualBasic.ChrW(10) & "You have to include the # before the" &
    " command. " & Global.Microsoft.VisualBasic.ChrW(10) & "Administration Commands "
        Me.TabPage2.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.Panel16)
        Me.TabPage2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(516, 358)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Single Player"
        Me.TabPage2.ToolTipText = "Main Single player options"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.TabControl10)
        Me.Panel16.Location = New System.Drawing.Point(-4, -1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(520, 362)
        Me.Panel16.TabIndex = 102
        Me.TabControl10.Controls.Add(Me.TabPage35)
        Me.TabControl10.Controls.Add(Me.TabPage36)
        Me.TabControl10.Location = New System.Drawing.Point(1, -1)
        Me.TabControl10.Name = "TabControl10"
        Me.TabControl10.SelectedIndex = 0
        Me.TabControl10.Size = New System.Drawing.Size(516, 357)
        Me.TabControl10.TabIndex = 208
        Me.TabPage35.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage35.Controls.Add(Me.Panel30)
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage35.Size = New System.Drawing.Size(508, 331)
        Me.TabPage35.TabIndex = 0
        Me.TabPage35.Text = "Connection Settings"
        Me.TabPage35.UseVisualStyleBackColor = True
        Me.Panel30.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel30.Controls.Add(Me.Label30)
        Me.Panel30.Controls.Add(Me.DirectPlayWindow)
        Me.Panel30.Controls.Add(Me.DirectPlayNoWorld)
        Me.Panel30.Controls.Add(Me.DirectPlayUser)
        Me.Panel30.Controls.Add(Me.DirectPlayIp)
        Me.Panel30.Controls.Add(Me.DirectPlayNoSplash)
        Me.Panel30.Controls.Add(Me.DirectPlayPort)
        Me.Panel30.Controls.Add(Me.Label29)
        Me.Panel30.Controls.Add(Me.DirectPlay)
        Me.Panel30.Controls.Add(Me.Label28)
        Me.Panel30.Location = New System.Drawing.Point(-6, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(515, 335)
        Me.Panel30.TabIndex = 104
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(85, 101)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 13)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "Direct Play username:"
        Me.DirectPlayWindow.AutoSize = True
        Me.DirectPlayWindow.BackColor = System.Drawing.Color.DarkKhaki
        Me.DirectPlayWindow.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectPlayWindow.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayWindow.Location = New System.Drawing.Point(260, 208)
        Me.DirectPlayWindow.Name = "DirectPlayWindow"
        Me.DirectPlayWindow.Size = New System.Drawing.Size(83, 17)
        Me.DirectPlayWindow.TabIndex = 56
        Me.DirectPlayWindow.Text = "Windowed"
        Me.ToolTip1.SetToolTip(Me.DirectPlayWindow, "Start ArmA in windowed mode")
        Me.DirectPlayWindow.UseVisualStyleBackColor = False
        Me.DirectPlayNoWorld.AutoSize = True
        Me.DirectPlayNoWorld.BackColor = System.Drawing.Color.DarkKhaki
        Me.DirectPlayNoWorld.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectPlayNoWorld.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayNoWorld.Location = New System.Drawing.Point(348, 208)
        Me.DirectPlayNoWorld.Name = "DirectPlayNoWorld"
        Me.DirectPlayNoWorld.Size = New System.Drawing.Size(90, 17)
        Me.DirectPlayNoWorld.TabIndex = 58
        Me.DirectPlayNoWorld.Text = "Empty world"
        Me.ToolTip1.SetToolTip(Me.DirectPlayNoWorld, "Start ArmA with no island loaded")
        Me.DirectPlayNoWorld.UseVisualStyleBackColor = False
        Me.DirectPlayUser.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayUser.Location = New System.Drawing.Point(245, 95)
        Me.DirectPlayUser.Name = "DirectPlayUser"
        Me.DirectPlayUser.Size = New System.Drawing.Size(176, 22)
        Me.DirectPlayUser.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.DirectPlayUser, "Enter username to use with direct play")
        Me.DirectPlayIp.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayIp.Location = New System.Drawing.Point(245, 123)
        Me.DirectPlayIp.Name = "DirectPlayIp"
        Me.DirectPlayIp.Size = New System.Drawing.Size(176, 22)
        Me.DirectPlayIp.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.DirectPlayIp, "Enter server address")
        Me.DirectPlayPort.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayPort.Location = New System.Drawing.Point(245, 149)
        Me.DirectPlayPort.Name = "DirectPlayPort"
        Me.DirectPlayPort.Size = New System.Drawing.Size(64, 22)
        Me.DirectPlayPort.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.DirectPlayPort, "Enter server Port")
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(87, 149)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "Port:"
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(85, 125)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 13)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Direct connect IP:"
        Me.TabPage36.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage36.Controls.Add(Me.Panel31)
        Me.TabPage36.Location = New System.Drawing.Point(4, 22)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage36.Size = New System.Drawing.Size(508, 331)
        Me.TabPage36.TabIndex = 1
        Me.TabPage36.Text = "Client Mods"
        Me.TabPage36.UseVisualStyleBackColor = True
        Me.Panel31.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel31.Controls.Add(Me.ListViewspmods)
        Me.Panel31.Controls.Add(Me.DirectPlayusermods)
        Me.Panel31.Controls.Add(Me.Label18)
        Me.Panel31.Location = New System.Drawing.Point(-4, -1)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(519, 335)
        Me.Panel31.TabIndex = 296
        Me.ListViewspmods.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListViewspmods.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewspmods.CheckBoxes = True
        Me.ListViewspmods.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        ListViewItem4.StateImageIndex = 0
        Me.ListViewspmods.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem4})
        Me.ListViewspmods.LabelWrap = False
        Me.ListViewspmods.LargeImageList = Me.ImageList1
        Me.ListViewspmods.Location = New System.Drawing.Point(9, 3)
        Me.ListViewspmods.Name = "ListViewspmods"
        Me.ListViewspmods.Size = New System.Drawing.Size(500, 298)
        Me.ListViewspmods.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewspmods.TabIndex = 206
        Me.ListViewspmods.UseCompatibleStateImageBehavior = False
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(10, 310)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "User Mods"
        Me.TabPage7.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage7.Controls.Add(Me.TabControl3)
        Me.TabPage7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(516, 358)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Server Check"
        Me.TabPage7.ToolTipText = "Server checking options"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Location = New System.Drawing.Point(0, 1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(513, 358)
        Me.TabControl3.TabIndex = 101
        Me.TabPage10.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage10.Controls.Add(Me.Panel12)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(505, 332)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "Server Info"
        Me.TabPage10.ToolTipText = "Get full Info"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Button6)
        Me.Panel12.Controls.Add(Me.txtGameSpyServerInfo)
        Me.Panel12.Controls.Add(Me.tbPort)
        Me.Panel12.Controls.Add(Me.tbHost)
        Me.Panel12.Controls.Add(Me.lvParams)
        Me.Panel12.Controls.Add(Me.lvPlayers)
        Me.Panel12.Controls.Add(Me.btQuery)
        Me.Panel12.Location = New System.Drawing.Point(-2, -2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(505, 332)
        Me.Panel12.TabIndex = 101
        Me.tbPort.Location = New System.Drawing.Point(118, 4)
        Me.tbPort.Name = "tbPort"
        Me.tbPort.Size = New System.Drawing.Size(42, 22)
        Me.tbPort.TabIndex = 9
        Me.tbHost.Location = New System.Drawing.Point(5, 4)
        Me.tbHost.Name = "tbHost"
        Me.tbHost.Size = New System.Drawing.Size(107, 22)
        Me.tbHost.TabIndex = 8
        Me.lvParams.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKey, Me.colVal})
        Me.lvParams.FullRowSelect = True
        Me.lvParams.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvParams.Location = New System.Drawing.Point(2, 33)
        Me.lvParams.Name = "lvParams"
        Me.lvParams.Size = New System.Drawing.Size(255, 292)
        Me.lvParams.TabIndex = 13
        Me.lvParams.UseCompatibleStateImageBehavior = False
        Me.lvParams.View = System.Windows.Forms.View.Details
        Me.colKey.Text = "Server Info"
        Me.colKey.Width = 133
        Me.colVal.Text = "Value"
        Me.colVal.Width = 117
        Me.lvPlayers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colScore, Me.colPing, Me.colTime})
        Me.lvPlayers.FullRowSelect = True
        Me.lvPlayers.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvPlayers.Location = New System.Drawing.Point(263, 33)
        Me.lvPlayers.Name = "lvPlayers"
        Me.lvPlayers.Size = New System.Drawing.Size(237, 292)
        Me.lvPlayers.TabIndex = 12
        Me.lvPlayers.UseCompatibleStateImageBehavior = False
        Me.lvPlayers.View = System.Windows.Forms.View.Details
        Me.colName.Text = "Name"
        Me.colName.Width = 98
        Me.colScore.Text = "Tags"
        Me.colScore.Width = 53
        Me.colPing.Text = "Kills"
        Me.colPing.Width = 34
        Me.colTime.Text = "Deaths"
        Me.colTime.Width = 48
        Me.btQuery.BackColor = System.Drawing.Color.DarkKhaki
        Me.btQuery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btQuery.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btQuery.ForeColor = System.Drawing.Color.Black
        Me.btQuery.Location = New System.Drawing.Point(164, 5)
        Me.btQuery.Name = "btQuery"
        Me.btQuery.Size = New System.Drawing.Size(75, 22)
        Me.btQuery.TabIndex = 10
        Me.btQuery.Text = "Query"
        Me.btQuery.UseVisualStyleBackColor = False
        Me.TabPage11.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage11.Controls.Add(Me.Button11)
        Me.TabPage11.Controls.Add(Me.joinlistserver)
        Me.TabPage11.Controls.Add(Me.Label54)
        Me.TabPage11.Controls.Add(Me.armaversion)
        Me.TabPage11.Controls.Add(Me.armaport)
        Me.TabPage11.Controls.Add(Me.armamode)
        Me.TabPage11.Controls.Add(Me.lblPNum)
        Me.TabPage11.Controls.Add(Me.lblFName)
        Me.TabPage11.Controls.Add(Me.armadedicated)
        Me.TabPage11.Controls.Add(Me.armacountry)
        Me.TabPage11.Controls.Add(Me.armaplayers)
        Me.TabPage11.Controls.Add(Me.armaplatform)
        Me.TabPage11.Controls.Add(Me.armalanguage)
        Me.TabPage11.Controls.Add(Me.Label46)
        Me.TabPage11.Controls.Add(Me.Label47)
        Me.TabPage11.Controls.Add(Me.armaupdatedat)
        Me.TabPage11.Controls.Add(Me.armaname)
        Me.TabPage11.Controls.Add(Me.armastate)
        Me.TabPage11.Controls.Add(Me.armamodq)
        Me.TabPage11.Controls.Add(Me.armamission)
        Me.TabPage11.Controls.Add(Me.armaisland)
        Me.TabPage11.Controls.Add(Me.armahost)
        Me.TabPage11.Controls.Add(Me.armacreatedat)
        Me.TabPage11.Controls.Add(Me.servinfolblContactNum)
        Me.TabPage11.Controls.Add(Me.servinfobutLoad)
        Me.TabPage11.Controls.Add(Me.Label27)
        Me.TabPage11.Controls.Add(Me.Label38)
        Me.TabPage11.Controls.Add(Me.Label43)
        Me.TabPage11.Controls.Add(Me.Label45)
        Me.TabPage11.Controls.Add(Me.lblLName)
        Me.TabPage11.Controls.Add(Me.Label42)
        Me.TabPage11.Controls.Add(Me.Label48)
        Me.TabPage11.Controls.Add(Me.Label49)
        Me.TabPage11.Controls.Add(Me.Label53)
        Me.TabPage11.Controls.Add(Me.Label51)
        Me.TabPage11.Controls.Add(Me.armarequiredversion)
        Me.TabPage11.Controls.Add(Me.Label52)
        Me.TabPage11.Controls.Add(Me.Label50)
        Me.TabPage11.Controls.Add(Me.Panel13)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(505, 332)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "Online Server List"
        Me.TabPage11.ToolTipText = "Online Server List"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(173, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(105, 22)
        Me.Button11.TabIndex = 81
        Me.Button11.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.Button11, "Get Detailed information from listed server")
        Me.Button11.UseVisualStyleBackColor = True
        Me.joinlistserver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.joinlistserver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.joinlistserver.ForeColor = System.Drawing.Color.Black
        Me.joinlistserver.Location = New System.Drawing.Point(284, 3)
        Me.joinlistserver.Name = "joinlistserver"
        Me.joinlistserver.Size = New System.Drawing.Size(105, 22)
        Me.joinlistserver.TabIndex = 80
        Me.joinlistserver.Text = "Join Now"
        Me.ToolTip1.SetToolTip(Me.joinlistserver, "Directly connect to listed server")
        Me.joinlistserver.UseVisualStyleBackColor = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(263, 111)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(141, 15)
        Me.Label54.TabIndex = 77
        Me.Label54.Text = "Game Mode"
        Me.armaversion.ForeColor = System.Drawing.Color.Black
        Me.armaversion.Location = New System.Drawing.Point(298, 277)
        Me.armaversion.Name = "armaversion"
        Me.armaversion.Size = New System.Drawing.Size(33, 22)
        Me.armaversion.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.armaversion, "Server Version")
        Me.armaport.ForeColor = System.Drawing.Color.Black
        Me.armaport.Location = New System.Drawing.Point(410, 57)
        Me.armaport.Name = "armaport"
        Me.armaport.Size = New System.Drawing.Size(86, 22)
        Me.armaport.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.armaport, "Server port")
        Me.armamode.ForeColor = System.Drawing.Color.Black
        Me.armamode.Location = New System.Drawing.Point(410, 109)
        Me.armamode.Name = "armamode"
        Me.armamode.Size = New System.Drawing.Size(86, 22)
        Me.armamode.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.armamode, "Mission Type")
        Me.lblPNum.ForeColor = System.Drawing.Color.Black
        Me.lblPNum.Location = New System.Drawing.Point(4, 278)
        Me.lblPNum.Name = "lblPNum"
        Me.lblPNum.Size = New System.Drawing.Size(119, 15)
        Me.lblPNum.TabIndex = 73
        Me.lblPNum.Text = "Dedicated"
        Me.lblFName.ForeColor = System.Drawing.Color.Black
        Me.lblFName.Location = New System.Drawing.Point(4, 247)
        Me.lblFName.Name = "lblFName"
        Me.lblFName.Size = New System.Drawing.Size(119, 15)
        Me.lblFName.TabIndex = 72
        Me.lblFName.Text = "Country"
        Me.armadedicated.ForeColor = System.Drawing.Color.Black
        Me.armadedicated.Location = New System.Drawing.Point(129, 278)
        Me.armadedicated.Name = "armadedicated"
        Me.armadedicated.Size = New System.Drawing.Size(33, 22)
        Me.armadedicated.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.armadedicated, "IS server Dedicated")
        Me.armacountry.ForeColor = System.Drawing.Color.Black
        Me.armacountry.Location = New System.Drawing.Point(129, 247)
        Me.armacountry.Name = "armacountry"
        Me.armacountry.Size = New System.Drawing.Size(33, 22)
        Me.armacountry.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.armacountry, "Country Code")
        Me.armaplayers.ForeColor = System.Drawing.Color.Black
        Me.armaplayers.Location = New System.Drawing.Point(410, 83)
        Me.armaplayers.Name = "armaplayers"
        Me.armaplayers.Size = New System.Drawing.Size(86, 22)
        Me.armaplayers.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.armaplayers, "Number of players")
        Me.armaplatform.ForeColor = System.Drawing.Color.Black
        Me.armaplatform.Location = New System.Drawing.Point(298, 247)
        Me.armaplatform.Name = "armaplatform"
        Me.armaplatform.Size = New System.Drawing.Size(33, 22)
        Me.armaplatform.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.armaplatform, "OS")
        Me.armalanguage.ForeColor = System.Drawing.Color.Black
        Me.armalanguage.Location = New System.Drawing.Point(410, 30)
        Me.armalanguage.Name = "armalanguage"
        Me.armalanguage.Size = New System.Drawing.Size(86, 22)
        Me.armalanguage.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.armalanguage, "Language")
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(4, 214)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(141, 14)
        Me.Label46.TabIndex = 61
        Me.Label46.Text = "Last Update"
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(4, 187)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(141, 17)
        Me.Label47.TabIndex = 60
        Me.Label47.Text = "Server Name"
        Me.armaupdatedat.ForeColor = System.Drawing.Color.Black
        Me.armaupdatedat.Location = New System.Drawing.Point(147, 213)
        Me.armaupdatedat.Name = "armaupdatedat"
        Me.armaupdatedat.Size = New System.Drawing.Size(349, 22)
        Me.armaupdatedat.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.armaupdatedat, "Last Update")
        Me.armaname.ForeColor = System.Drawing.Color.Black
        Me.armaname.Location = New System.Drawing.Point(147, 187)
        Me.armaname.Name = "armaname"
        Me.armaname.Size = New System.Drawing.Size(349, 22)
        Me.armaname.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.armaname, "Server Name")
        Me.armastate.ForeColor = System.Drawing.Color.Black
        Me.armastate.Location = New System.Drawing.Point(168, 83)
        Me.armastate.Name = "armastate"
        Me.armastate.Size = New System.Drawing.Size(95, 22)
        Me.armastate.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.armastate, "Server Game status")
        Me.armamodq.ForeColor = System.Drawing.Color.Black
        Me.armamodq.Location = New System.Drawing.Point(147, 161)
        Me.armamodq.Name = "armamodq"
        Me.armamodq.Size = New System.Drawing.Size(349, 22)
        Me.armamodq.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.armamodq, "Server Mods")
        Me.armamission.ForeColor = System.Drawing.Color.Black
        Me.armamission.Location = New System.Drawing.Point(147, 135)
        Me.armamission.Name = "armamission"
        Me.armamission.Size = New System.Drawing.Size(349, 22)
        Me.armamission.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.armamission, "Mission name")
        Me.armaisland.ForeColor = System.Drawing.Color.Black
        Me.armaisland.Location = New System.Drawing.Point(168, 109)
        Me.armaisland.Name = "armaisland"
        Me.armaisland.Size = New System.Drawing.Size(95, 22)
        Me.armaisland.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.armaisland, "Island")
        Me.armahost.ForeColor = System.Drawing.Color.Black
        Me.armahost.Location = New System.Drawing.Point(168, 57)
        Me.armahost.Name = "armahost"
        Me.armahost.Size = New System.Drawing.Size(95, 22)
        Me.armahost.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.armahost, "Server IP")
        Me.armacreatedat.ForeColor = System.Drawing.Color.Black
        Me.armacreatedat.Location = New System.Drawing.Point(111, 30)
        Me.armacreatedat.Name = "armacreatedat"
        Me.armacreatedat.Size = New System.Drawing.Size(152, 22)
        Me.armacreatedat.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.armacreatedat, "Date and tiem the server was started")
        Me.servinfolblContactNum.AutoSize = True
        Me.servinfolblContactNum.ForeColor = System.Drawing.Color.Black
        Me.servinfolblContactNum.Location = New System.Drawing.Point(3, 0)
        Me.servinfolblContactNum.Name = "servinfolblContactNum"
        Me.servinfolblContactNum.Size = New System.Drawing.Size(14, 13)
        Me.servinfolblContactNum.TabIndex = 11
        Me.servinfolblContactNum.Text = "#"
    End Sub

End Class
