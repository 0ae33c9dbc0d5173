Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnCreate.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.ShowElevationIcon = True
        Me.btnCreate.Size = New System.Drawing.Size(240, 41)
        Me.btnCreate.TabIndex = 396
        Me.btnCreate.Text = "Create shortcut"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 276
        Me.Label37.Text = "Apply to:"
        Me.Label37.UseMnemonic = False
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.Location = New System.Drawing.Point(149, 16)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(74, 18)
        Me.rbAll.TabIndex = 275
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All users"
        Me.rbAll.UseMnemonic = False
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'rbOne
        '
        Me.rbOne.AutoSize = True
        Me.rbOne.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbOne.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOne.Location = New System.Drawing.Point(67, 16)
        Me.rbOne.Name = "rbOne"
        Me.rbOne.Size = New System.Drawing.Size(76, 18)
        Me.rbOne.TabIndex = 274
        Me.rbOne.TabStop = True
        Me.rbOne.Text = "This user"
        Me.rbOne.UseMnemonic = False
        Me.rbOne.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.autosavetime)
        Me.GroupBox4.Location = New System.Drawing.Point(293, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(203, 87)
        Me.GroupBox4.TabIndex = 399
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Auto Save Settings"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 21)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox2.TabIndex = 410
        Me.CheckBox2.Text = "Enable Auto Save"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(133, 47)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(27, 13)
        Me.Label39.TabIndex = 409
        Me.Label39.Text = "Min"
        '
        'autosavetime
        '
        Me.autosavetime.Location = New System.Drawing.Point(11, 44)
        Me.autosavetime.Name = "autosavetime"
        Me.autosavetime.Size = New System.Drawing.Size(116, 22)
        Me.autosavetime.TabIndex = 407
        Me.autosavetime.Text = "60"
        Me.autosavetime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Updatedcheck)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 87)
        Me.GroupBox3.TabIndex = 281
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Check for updates"
        '
        'Updatedcheck
        '
        Me.Updatedcheck.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Updatedcheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Updatedcheck.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Updatedcheck.Location = New System.Drawing.Point(7, 15)
        Me.Updatedcheck.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Updatedcheck.Name = "Updatedcheck"
        Me.Updatedcheck.ShowElevationIcon = True
        Me.Updatedcheck.Size = New System.Drawing.Size(242, 52)
        Me.Updatedcheck.TabIndex = 398
        Me.Updatedcheck.Text = "Check Online for updates"
        Me.Updatedcheck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.closenorm
        Me.PictureBox1.Location = New System.Drawing.Point(698, 73)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Close Application")
        Me.PictureBox1.WaitOnLoad = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.maxnorm
        Me.PictureBox2.Location = New System.Drawing.Point(664, 73)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 57
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Maximize Application")
        Me.PictureBox2.WaitOnLoad = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.minnorm
        Me.PictureBox3.Location = New System.Drawing.Point(630, 73)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Minimize  Application")
        Me.PictureBox3.WaitOnLoad = True
        '
        'btnpath
        '
        Me.btnpath.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnpath.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnpath.Font = New System.Drawing.Font("Segoe UI", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpath.ForeColor = System.Drawing.Color.Black
        Me.btnpath.Location = New System.Drawing.Point(696, 38)
        Me.btnpath.Name = "btnpath"
        Me.btnpath.Size = New System.Drawing.Size(30, 23)
        Me.btnpath.TabIndex = 6
        Me.btnpath.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnpath, "Select Install Dir")
        Me.btnpath.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.Control
        Me.Label23.Location = New System.Drawing.Point(187, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(302, 25)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Select Armed Assault install path"
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'AutoStartOnLoad
        '
        Me.AutoStartOnLoad.AutoSize = True
        Me.AutoStartOnLoad.BackColor = System.Drawing.Color.Transparent
        Me.AutoStartOnLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AutoStartOnLoad.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoStartOnLoad.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AutoStartOnLoad.Location = New System.Drawing.Point(29, 206)
        Me.AutoStartOnLoad.Name = "AutoStartOnLoad"
        Me.AutoStartOnLoad.Size = New System.Drawing.Size(75, 17)
        Me.AutoStartOnLoad.TabIndex = 3
        Me.AutoStartOnLoad.Text = "Auto Start"
        Me.ToolTip1.SetToolTip(Me.AutoStartOnLoad, "Start ArmA when this application is loaded")
        Me.AutoStartOnLoad.UseVisualStyleBackColor = False
        '
        'Invisableserver
        '
        Me.Invisableserver.AutoSize = True
        Me.Invisableserver.BackColor = System.Drawing.Color.Transparent
        Me.Invisableserver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Invisableserver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Invisableserver.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Invisableserver.Location = New System.Drawing.Point(29, 223)
        Me.Invisableserver.Name = "Invisableserver"
        Me.Invisableserver.Size = New System.Drawing.Size(81, 17)
        Me.Invisableserver.TabIndex = 4
        Me.Invisableserver.Text = "Hide Server"
        Me.ToolTip1.SetToolTip(Me.Invisableserver, "Hide the server from the desktop")
        Me.Invisableserver.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'closeserver
        '
        Me.closeserver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.closeserver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeserver.Location = New System.Drawing.Point(19, 422)
        Me.closeserver.Name = "closeserver"
        Me.closeserver.Size = New System.Drawing.Size(134, 19)
        Me.closeserver.TabIndex = 91
        Me.closeserver.Text = "Close Server"
        Me.ToolTip1.SetToolTip(Me.closeserver, "Close All arma_server.exe")
        Me.closeserver.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Location = New System.Drawing.Point(579, 17)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(134, 18)
        Me.Button20.TabIndex = 102
        Me.Button20.Text = "Report Bug"
        Me.ToolTip1.SetToolTip(Me.Button20, "Report a but to Alex Example")
        Me.Button20.UseVisualStyleBackColor = True
        '
        'loadalldefaults
        '
        Me.loadalldefaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.loadalldefaults.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadalldefaults.ForeColor = System.Drawing.Color.Black
        Me.loadalldefaults.Location = New System.Drawing.Point(19, 522)
        Me.loadalldefaults.Name = "loadalldefaults"
        Me.loadalldefaults.Size = New System.Drawing.Size(134, 23)
        Me.loadalldefaults.TabIndex = 107
        Me.loadalldefaults.Text = "Load all Defaults"
        Me.ToolTip1.SetToolTip(Me.loadalldefaults, "Load all server default settings")
        Me.loadalldefaults.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(394, 295)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(107, 23)
        Me.Button29.TabIndex = 107
        Me.Button29.Text = "Load Default"
        Me.ToolTip1.SetToolTip(Me.Button29, "Load defaults")
        Me.Button29.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(11, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(226, 20)
        Me.TextBox2.TabIndex = 12
        Me.TextBox2.Tag = ""
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Type your servers name")
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.ForeColor = System.Drawing.Color.Black
        Me.CheckBox11.Location = New System.Drawing.Point(242, 167)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(131, 20)
        Me.CheckBox11.TabIndex = 64
        Me.CheckBox11.Text = "Persistent battlefield"
        Me.ToolTip1.SetToolTip(Me.CheckBox11, "Keeps the server running even if empty")
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(247, 18)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(64, 20)
        Me.TextBox3.TabIndex = 61
        Me.TextBox3.Text = "2302"
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Type your servers Port")
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.ForeColor = System.Drawing.Color.Black
        Me.CheckBox17.Location = New System.Drawing.Point(357, 174)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(91, 20)
        Me.CheckBox17.TabIndex = 58
        Me.CheckBox17.Text = "Empty world"
        Me.ToolTip1.SetToolTip(Me.CheckBox17, "Start ArmA with no island loaded")
        Me.CheckBox17.UseVisualStyleBackColor = False
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.ForeColor = System.Drawing.Color.Black
        Me.CheckBox18.Location = New System.Drawing.Point(357, 174)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(91, 20)
        Me.CheckBox18.TabIndex = 58
        Me.CheckBox18.Text = "Empty world"
        Me.ToolTip1.SetToolTip(Me.CheckBox18, "Start ArmA with no island loaded")
        Me.CheckBox18.UseVisualStyleBackColor = False
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox23.ForeColor = System.Drawing.Color.Black
        Me.CheckBox23.Location = New System.Drawing.Point(375, 141)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(97, 20)
        Me.CheckBox23.TabIndex = 107
        Me.CheckBox23.Text = "Server Logfile"
        Me.ToolTip1.SetToolTip(Me.CheckBox23, "Turn on/off Voice over network V.O.N.")
        Me.CheckBox23.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(449, 112)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(23, 20)
        Me.TextBox4.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.TextBox4, "Voice over network Codec Quality 1-10")
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(394, 295)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(107, 23)
        Me.Button32.TabIndex = 107
        Me.Button32.Text = "Load Default"
        Me.ToolTip1.SetToolTip(Me.Button32, "Load defaults")
        Me.Button32.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox24.ForeColor = System.Drawing.Color.Black
        Me.CheckBox24.Location = New System.Drawing.Point(242, 167)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(148, 20)
        Me.CheckBox24.TabIndex = 63
        Me.CheckBox24.Text = "Check addon Signatures"
        Me.ToolTip1.SetToolTip(Me.CheckBox24, "Check all file Signatures")
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(11, 18)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(226, 20)
        Me.TextBox6.TabIndex = 12
        Me.TextBox6.Tag = ""
        Me.ToolTip1.SetToolTip(Me.TextBox6, "Type your servers name")
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.ForeColor = System.Drawing.Color.Black
        Me.CheckBox25.Location = New System.Drawing.Point(242, 193)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(131, 20)
        Me.CheckBox25.TabIndex = 64
        Me.CheckBox25.Text = "Persistent battlefield"
        Me.ToolTip1.SetToolTip(Me.CheckBox25, "Keeps the server running even if empty")
        Me.CheckBox25.UseVisualStyleBackColor = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(247, 18)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(64, 20)
        Me.TextBox7.TabIndex = 61
        Me.TextBox7.Text = "2302"
        Me.ToolTip1.SetToolTip(Me.TextBox7, "Type your servers Port")
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox26.ForeColor = System.Drawing.Color.Black
        Me.CheckBox26.Location = New System.Drawing.Point(242, 245)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(85, 20)
        Me.CheckBox26.TabIndex = 24
        Me.CheckBox26.Text = "Mod Check"
        Me.ToolTip1.SetToolTip(Me.CheckBox26, "Check that clients connecting have the same mod running as the server")
        Me.CheckBox26.UseVisualStyleBackColor = False
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox27.ForeColor = System.Drawing.Color.Black
        Me.CheckBox27.Location = New System.Drawing.Point(242, 219)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(61, 20)
        Me.CheckBox27.TabIndex = 22
        Me.CheckBox27.Text = "Netlog"
        Me.ToolTip1.SetToolTip(Me.CheckBox27, "Output a Netlog of the servers activity")
        Me.CheckBox27.UseVisualStyleBackColor = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(242, 266)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(28, 20)
        Me.TextBox8.TabIndex = 27
        Me.TextBox8.Text = "3"
        Me.ToolTip1.SetToolTip(Me.TextBox8, "Vote missions threshold")
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(242, 295)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(28, 20)
        Me.TextBox9.TabIndex = 25
        Me.TextBox9.Text = "0.33"
        Me.ToolTip1.SetToolTip(Me.TextBox9, "Type your servers Vote threshold")
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(407, 266)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(28, 20)
        Me.TextBox10.TabIndex = 26
        Me.TextBox10.Text = "1"
        Me.ToolTip1.SetToolTip(Me.TextBox10, "Message of the day message delay")
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox22.ForeColor = System.Drawing.Color.Black
        Me.CheckBox22.Location = New System.Drawing.Point(375, 141)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(97, 20)
        Me.CheckBox22.TabIndex = 107
        Me.CheckBox22.Text = "Server Logfile"
        Me.ToolTip1.SetToolTip(Me.CheckBox22, "Turn on/off Voice over network V.O.N.")
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(449, 112)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(23, 20)
        Me.TextBox11.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.TextBox11, "Voice over network Codec Quality 1-10")
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(394, 295)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(107, 23)
        Me.Button35.TabIndex = 107
        Me.Button35.Text = "Load Default"
        Me.ToolTip1.SetToolTip(Me.Button35, "Load defaults")
        Me.Button35.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox28.ForeColor = System.Drawing.Color.Black
        Me.CheckBox28.Location = New System.Drawing.Point(242, 167)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(148, 20)
        Me.CheckBox28.TabIndex = 63
        Me.CheckBox28.Text = "Check addon Signatures"
        Me.ToolTip1.SetToolTip(Me.CheckBox28, "Check all file Signatures")
        Me.CheckBox28.UseVisualStyleBackColor = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(11, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(226, 20)
        Me.TextBox12.TabIndex = 12
        Me.TextBox12.Tag = ""
        Me.ToolTip1.SetToolTip(Me.TextBox12, "Type your servers name")
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox29.ForeColor = System.Drawing.Color.Black
        Me.CheckBox29.Location = New System.Drawing.Point(242, 193)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(131, 20)
        Me.CheckBox29.TabIndex = 64
        Me.CheckBox29.Text = "Persistent battlefield"
        Me.ToolTip1.SetToolTip(Me.CheckBox29, "Keeps the server running even if empty")
        Me.CheckBox29.UseVisualStyleBackColor = False
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(247, 18)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(64, 20)
        Me.TextBox13.TabIndex = 61
        Me.TextBox13.Text = "2302"
        Me.ToolTip1.SetToolTip(Me.TextBox13, "Type your servers Port")
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox30.ForeColor = System.Drawing.Color.Black
        Me.CheckBox30.Location = New System.Drawing.Point(242, 245)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(85, 20)
        Me.CheckBox30.TabIndex = 24
        Me.CheckBox30.Text = "Mod Check"
        Me.ToolTip1.SetToolTip(Me.CheckBox30, "Check that clients connecting have the same mod running as the server")
        Me.CheckBox30.UseVisualStyleBackColor = False
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(242, 219)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(61, 20)
        Me.CheckBox31.TabIndex = 22
        Me.CheckBox31.Text = "Netlog"
        Me.ToolTip1.SetToolTip(Me.CheckBox31, "Output a Netlog of the servers activity")
        Me.CheckBox31.UseVisualStyleBackColor = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(242, 266)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(28, 20)
        Me.TextBox14.TabIndex = 27
        Me.TextBox14.Text = "3"
        Me.ToolTip1.SetToolTip(Me.TextBox14, "Vote missions threshold")
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(242, 295)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(28, 20)
        Me.TextBox15.TabIndex = 25
        Me.TextBox15.Text = "0.33"
        Me.ToolTip1.SetToolTip(Me.TextBox15, "Type your servers Vote threshold")
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(407, 266)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(28, 20)
        Me.TextBox16.TabIndex = 26
        Me.TextBox16.Text = "1"
        Me.ToolTip1.SetToolTip(Me.TextBox16, "Message of the day message delay")
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.Location = New System.Drawing.Point(14, 87)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(480, 221)
        Me.ListBox2.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.ListBox2, "Mission name")
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(13, 45)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox3.TabIndex = 131
        Me.CheckBox3.Text = " Cadet  Mode "
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Cadet mode")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(374, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(123, 24)
        Me.Button4.TabIndex = 122
        Me.Button4.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.Button4, "Remove selected mission from list")
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(115, 43)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(105, 18)
        Me.CheckBox4.TabIndex = 132
        Me.CheckBox4.Text = "Veteran Mode"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Veteran Mode")
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(245, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(123, 24)
        Me.Button5.TabIndex = 117
        Me.Button5.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.Button5, "Insert entered mission")
        '
        'NotifyIcon4
        '
        Me.NotifyIcon4.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon4.Icon = CType(resources.GetObject("NotifyIcon4.Icon"), System.Drawing.Icon)
        Me.NotifyIcon4.Text = "ArmA Dedicated server"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(805, 29)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(86, 20)
        Me.WebBrowser2.TabIndex = 99
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser3.Location = New System.Drawing.Point(805, 106)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(86, 23)
        Me.WebBrowser3.TabIndex = 101
        '
        'servertates
        '
        Me.servertates.BackColor = System.Drawing.Color.Transparent
        Me.servertates.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servertates.ForeColor = System.Drawing.Color.Lime
        Me.servertates.Location = New System.Drawing.Point(184, 498)
        Me.servertates.Name = "servertates"
        Me.servertates.Size = New System.Drawing.Size(542, 17)
        Me.servertates.TabIndex = 106
        Me.servertates.Text = "Status Message"
        Me.servertates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer4
        '
        Me.Timer4.Interval = 10000
        '
        'NotifyIcon5
        '
        Me.NotifyIcon5.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon5.Icon = CType(resources.GetObject("NotifyIcon5.Icon"), System.Drawing.Icon)
        Me.NotifyIcon5.Text = "ArmA running"
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'lblComp
        '
        Me.lblComp.AutoSize = True
        Me.lblComp.BackColor = System.Drawing.Color.Transparent
        Me.lblComp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComp.ForeColor = System.Drawing.SystemColors.Control
        Me.lblComp.Location = New System.Drawing.Point(197, 527)
        Me.lblComp.Name = "lblComp"
        Me.lblComp.Size = New System.Drawing.Size(69, 15)
        Me.lblComp.TabIndex = 198
        Me.lblComp.Text = "Host Name"
        Me.lblComp.Visible = False
        '
        'txtIP
        '
        Me.txtIP.AutoSize = True
        Me.txtIP.BackColor = System.Drawing.Color.Transparent
        Me.txtIP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ForeColor = System.Drawing.SystemColors.Control
        Me.txtIP.Location = New System.Drawing.Point(197, 542)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(47, 15)
        Me.txtIP.TabIndex = 199
        Me.txtIP.Text = "Host IP"
        Me.txtIP.Visible = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(323, 18)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(93, 23)
        Me.Button27.TabIndex = 1
        Me.Button27.Text = "Online Check"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(375, 115)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(74, 16)
        Me.Label58.TabIndex = 109
        Me.Label58.Text = "VoN  Quality"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(323, 18)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(93, 23)
        Me.Button31.TabIndex = 1
        Me.Button31.Text = "Online Check"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(272, 268)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(126, 16)
        Me.Label60.TabIndex = 58
        Me.Label60.Text = "Vote mission Threshold"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(272, 298)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(86, 16)
        Me.Label61.TabIndex = 48
        Me.Label61.Text = "Vote Threshold"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(434, 269)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(76, 16)
        Me.Label62.TabIndex = 56
        Me.Label62.Text = "Motd Interval"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(375, 115)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(74, 16)
        Me.Label63.TabIndex = 109
        Me.Label63.Text = "VoN  Quality"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(323, 18)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(93, 23)
        Me.Button34.TabIndex = 1
        Me.Button34.Text = "Online Check"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(272, 268)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(126, 16)
        Me.Label64.TabIndex = 58
        Me.Label64.Text = "Vote mission Threshold"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(272, 298)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(86, 16)
        Me.Label65.TabIndex = 48
        Me.Label65.Text = "Vote Threshold"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(434, 269)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(76, 16)
        Me.Label66.TabIndex = 56
        Me.Label66.Text = "Motd Interval"
        '
        'TextBox41
        '
        Me.TextBox41.AutoSize = True
        Me.TextBox41.Location = New System.Drawing.Point(1286, 309)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(99, 15)
        Me.TextBox41.TabIndex = 310
        Me.TextBox41.Text = "Missing setting..."
        '
        'TextBox52
        '
        Me.TextBox52.AutoSize = True
        Me.TextBox52.Location = New System.Drawing.Point(1286, 382)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(239, 15)
        Me.TextBox52.TabIndex = 296
        Me.TextBox52.Text = "There was a problem saving your settings."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(1286, 337)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(169, 15)
        Me.Label92.TabIndex = 295
        Me.Label92.Text = "Have you saved your settings"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(1286, 323)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(117, 15)
        Me.Label93.TabIndex = 294
        Me.Label93.Text = "Do you wont to Exit"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(1286, 368)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(141, 15)
        Me.Label94.TabIndex = 293
        Me.Label94.Text = "Fill in all the information"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(1286, 352)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(136, 15)
        Me.Label95.TabIndex = 292
        Me.Label95.Text = "Exit Dedicated server..."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(191, 98)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(535, 393)
        Me.Panel2.TabIndex = 397
        '
        'contigToolTip1
        '
        Me.contigToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.contigToolTip1.ToolTipTitle = "Contig(GUI)"
        '
        'contigFolderBrowserDialog1
        '
        Me.contigFolderBrowserDialog1.Description = "Select path to Contig"
        Me.contigFolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'contigTimer2
        '
        Me.contigTimer2.Interval = 1000
        '
        'contigFileSystemWatcher1
        '
        Me.contigFileSystemWatcher1.EnableRaisingEvents = True
        Me.contigFileSystemWatcher1.SynchronizingObject = Me
        '
        'contigTimer1
        '
        Me.contigTimer1.Interval = 1000
        '
        'TimerTime
        '
        Me.TimerTime.Interval = 1000
        '
        'ImageListTree
        '
        Me.ImageListTree.ImageStream = CType(resources.GetObject("ImageListTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTree.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTree.Images.SetKeyName(0, "System Information_16x16.png")
        Me.ImageListTree.Images.SetKeyName(1, "Computer_16x16.png")
        Me.ImageListTree.Images.SetKeyName(2, "")
        Me.ImageListTree.Images.SetKeyName(3, "")
        Me.ImageListTree.Images.SetKeyName(4, "Drive_16x16.png")
        Me.ImageListTree.Images.SetKeyName(5, "Network_16x16.png")
        Me.ImageListTree.Images.SetKeyName(6, "")
        Me.ImageListTree.Images.SetKeyName(7, "Video_16x16.png")
        Me.ImageListTree.Images.SetKeyName(8, "")
        Me.ImageListTree.Images.SetKeyName(9, "Date-Time_16x16.png")
        Me.ImageListTree.Images.SetKeyName(10, "Installed Programs_16x16.png")
        Me.ImageListTree.Images.SetKeyName(11, "Services_16x16.png")
        Me.ImageListTree.Images.SetKeyName(12, "SpecialFolder_16x16.png")
        Me.ImageListTree.Images.SetKeyName(13, "Startup_16x16.png")
        Me.ImageListTree.Images.SetKeyName(14, "Users_16x16.png")
        Me.ImageListTree.Images.SetKeyName(15, "VisualStyles_16x16.png")
        Me.ImageListTree.Images.SetKeyName(16, "OEM_16x 16.png")
        Me.ImageListTree.Images.SetKeyName(17, "Processes_16x16.png")
        Me.ImageListTree.Images.SetKeyName(18, "CMD_16x16.png")
        Me.ImageListTree.Images.SetKeyName(19, "Windows_16x16.png")
        '
        'TimerTimeUp
        '
        Me.TimerTimeUp.Interval = 1000
        '
        'tmrMove
        '
        Me.tmrMove.Enabled = True
        Me.tmrMove.Interval = 1000
        '
        'UPTime
        '
        Me.UPTime.Interval = 1000
        '
        'TimerCpuLoad
        '
        Me.TimerCpuLoad.Interval = 1000
        '
        'PerformanceCounterCpu1
        '
        Me.PerformanceCounterCpu1.CategoryName = "Processor"
        Me.PerformanceCounterCpu1.CounterName = "% Processor Time"
        Me.PerformanceCounterCpu1.InstanceName = "1"
        '
        'PerformanceCounterCpu0
        '
        Me.PerformanceCounterCpu0.CategoryName = "Processor"
        Me.PerformanceCounterCpu0.CounterName = "% Processor Time"
        Me.PerformanceCounterCpu0.InstanceName = "0"
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Interval = 1000
        '
        'WebBrowser6
        '
        Me.WebBrowser6.Location = New System.Drawing.Point(805, 77)
        Me.WebBrowser6.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser6.Name = "WebBrowser6"
        Me.WebBrowser6.Size = New System.Drawing.Size(86, 20)
        Me.WebBrowser6.TabIndex = 398
        Me.WebBrowser6.Url = New System.Uri("http://0", System.UriKind.Absolute)
        '
        'WebBrowser7
        '
        Me.WebBrowser7.Location = New System.Drawing.Point(805, 53)
        Me.WebBrowser7.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser7.Name = "WebBrowser7"
        Me.WebBrowser7.Size = New System.Drawing.Size(86, 20)
        Me.WebBrowser7.TabIndex = 399
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label33.Location = New System.Drawing.Point(20, 178)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 15)
        Me.Label33.TabIndex = 401
        Me.Label33.Text = "Config Size: 0Lines"
        '
        'hidd
        '
        Me.hidd.Location = New System.Drawing.Point(844, 274)
        Me.hidd.Name = "hidd"
        Me.hidd.Size = New System.Drawing.Size(14, 23)
        Me.hidd.TabIndex = 406
        Me.hidd.Text = "0"
        Me.hidd.Visible = False
        '
        'txtServer
        '
        Me.txtServer.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServer.Location = New System.Drawing.Point(805, 246)
        Me.txtServer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(98, 22)
        Me.txtServer.TabIndex = 407
        Me.txtServer.Text = "updates.example"
        Me.txtServer.Visible = False
        '
        'txtFormText
        '
        Me.txtFormText.Location = New System.Drawing.Point(865, 274)
        Me.txtFormText.Name = "txtFormText"
        Me.txtFormText.Size = New System.Drawing.Size(14, 23)
        Me.txtFormText.TabIndex = 403
        Me.txtFormText.Visible = False
        '
        'txtFormLoc
        '
        Me.txtFormLoc.Location = New System.Drawing.Point(805, 274)
        Me.txtFormLoc.Name = "txtFormLoc"
        Me.txtFormLoc.Size = New System.Drawing.Size(14, 23)
        Me.txtFormLoc.TabIndex = 405
        Me.txtFormLoc.Visible = False
        '
        'txtFormSize
        '
        Me.txtFormSize.Location = New System.Drawing.Point(825, 274)
        Me.txtFormSize.Name = "txtFormSize"
        Me.txtFormSize.Size = New System.Drawing.Size(14, 23)
        Me.txtFormSize.TabIndex = 404
        Me.txtFormSize.Visible = False
        '
        'quote
        '
        Me.quote.AutoSize = True
        Me.quote.BackColor = System.Drawing.Color.White
        Me.quote.Location = New System.Drawing.Point(885, 277)
        Me.quote.Name = "quote"
    End Sub

End Class
