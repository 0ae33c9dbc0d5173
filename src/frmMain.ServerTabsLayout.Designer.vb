Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("CUSTOMaddons", 2)
        '
        'servermessgae
        '
        Me.servermessgae.Size = New System.Drawing.Size(230, 169)
        Me.servermessgae.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.servermessgae, "Current message of the day")
        '
        'butremovemain
        '
        Me.butremovemain.BackColor = System.Drawing.Color.Transparent
        Me.butremovemain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butremovemain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butremovemain.ForeColor = System.Drawing.Color.Black
        Me.butremovemain.Location = New System.Drawing.Point(128, 276)
        Me.butremovemain.Name = "butremovemain"
        Me.butremovemain.Size = New System.Drawing.Size(88, 24)
        Me.butremovemain.TabIndex = 103
        Me.butremovemain.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.butremovemain, "Remove selected message of the day")
        Me.butremovemain.UseVisualStyleBackColor = False
        '
        'butinsertmain
        '
        Me.butinsertmain.BackColor = System.Drawing.Color.Transparent
        Me.butinsertmain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butinsertmain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butinsertmain.ForeColor = System.Drawing.Color.Black
        Me.butinsertmain.Location = New System.Drawing.Point(27, 276)
        Me.butinsertmain.Name = "butinsertmain"
        Me.butinsertmain.Size = New System.Drawing.Size(88, 24)
        Me.butinsertmain.TabIndex = 104
        Me.butinsertmain.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.butinsertmain, "Insert your message of the day")
        Me.butinsertmain.UseVisualStyleBackColor = False
        '
        'servername
        '
        Me.servername.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servername.Location = New System.Drawing.Point(8, 17)
        Me.servername.Name = "servername"
        Me.servername.Size = New System.Drawing.Size(229, 22)
        Me.servername.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.servername, "Type your Server list Display name")
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(372, 106)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 13)
        Me.Label68.TabIndex = 112
        Me.Label68.Text = "VoN  Port"
        '
        'VonPort
        '
        Me.VonPort.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VonPort.Location = New System.Drawing.Point(452, 104)
        Me.VonPort.Name = "VonPort"
        Me.VonPort.Size = New System.Drawing.Size(38, 22)
        Me.VonPort.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.VonPort, "Voice over network port default is server port (+3)")
        '
        'Serverlogging
        '
        Me.Serverlogging.AutoSize = True
        Me.Serverlogging.BackColor = System.Drawing.Color.DarkKhaki
        Me.Serverlogging.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Serverlogging.ForeColor = System.Drawing.Color.Black
        Me.Serverlogging.Location = New System.Drawing.Point(242, 105)
        Me.Serverlogging.Name = "Serverlogging"
        Me.Serverlogging.Size = New System.Drawing.Size(95, 17)
        Me.Serverlogging.TabIndex = 107
        Me.Serverlogging.Text = "Server Logfile"
        Me.ToolTip1.SetToolTip(Me.Serverlogging, "Turn on/off server log")
        Me.Serverlogging.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(372, 131)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(89, 13)
        Me.Label59.TabIndex = 109
        Me.Label59.Text = "VoN  Quality (--)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "Server Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Message of the day"
        '
        'onlinecheckmain
        '
        Me.onlinecheckmain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.onlinecheckmain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.onlinecheckmain.ForeColor = System.Drawing.Color.Black
        Me.onlinecheckmain.Location = New System.Drawing.Point(323, 15)
        Me.onlinecheckmain.Name = "onlinecheckmain"
        Me.onlinecheckmain.Size = New System.Drawing.Size(93, 22)
        Me.onlinecheckmain.TabIndex = 1
        Me.onlinecheckmain.Text = "Online Check"
        Me.onlinecheckmain.UseVisualStyleBackColor = True
        '
        'DisableVoN
        '
        Me.DisableVoN.AutoSize = True
        Me.DisableVoN.BackColor = System.Drawing.Color.DarkKhaki
        Me.DisableVoN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisableVoN.ForeColor = System.Drawing.Color.Black
        Me.DisableVoN.Location = New System.Drawing.Point(373, 83)
        Me.DisableVoN.Name = "DisableVoN"
        Me.DisableVoN.Size = New System.Drawing.Size(89, 17)
        Me.DisableVoN.TabIndex = 20
        Me.DisableVoN.Text = "Disable VoN"
        Me.ToolTip1.SetToolTip(Me.DisableVoN, "Turn on/off Voice over network V.O.N.")
        Me.DisableVoN.UseVisualStyleBackColor = False
        '
        'Persistantbattle
        '
        Me.Persistantbattle.AutoSize = True
        Me.Persistantbattle.BackColor = System.Drawing.Color.DarkKhaki
        Me.Persistantbattle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Persistantbattle.ForeColor = System.Drawing.Color.Black
        Me.Persistantbattle.Location = New System.Drawing.Point(242, 128)
        Me.Persistantbattle.Name = "Persistantbattle"
        Me.Persistantbattle.Size = New System.Drawing.Size(132, 17)
        Me.Persistantbattle.TabIndex = 64
        Me.Persistantbattle.Text = "Persistent battlefield"
        Me.ToolTip1.SetToolTip(Me.Persistantbattle, "Keeps the server running even if empty")
        Me.Persistantbattle.UseVisualStyleBackColor = False
        '
        'portmainserver
        '
        Me.portmainserver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portmainserver.Location = New System.Drawing.Point(247, 17)
        Me.portmainserver.Name = "portmainserver"
        Me.portmainserver.Size = New System.Drawing.Size(64, 22)
        Me.portmainserver.TabIndex = 61
        Me.portmainserver.Text = "2302"
        Me.ToolTip1.SetToolTip(Me.portmainserver, "Type your servers Port")
        '
        'modcheck
        '
        Me.modcheck.AutoSize = True
        Me.modcheck.BackColor = System.Drawing.Color.DarkKhaki
        Me.modcheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modcheck.ForeColor = System.Drawing.Color.Black
        Me.modcheck.Location = New System.Drawing.Point(242, 177)
        Me.modcheck.Name = "modcheck"
        Me.modcheck.Size = New System.Drawing.Size(84, 17)
        Me.modcheck.TabIndex = 24
        Me.modcheck.Text = "Mod Check"
        Me.ToolTip1.SetToolTip(Me.modcheck, "Check that clients connecting have the same mod running as the server")
        Me.modcheck.UseVisualStyleBackColor = False
        '
        'Netlog
        '
        Me.Netlog.AutoSize = True
        Me.Netlog.BackColor = System.Drawing.Color.DarkKhaki
        Me.Netlog.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Netlog.ForeColor = System.Drawing.Color.Black
        Me.Netlog.Location = New System.Drawing.Point(242, 152)
        Me.Netlog.Name = "Netlog"
        Me.Netlog.Size = New System.Drawing.Size(61, 17)
        Me.Netlog.TabIndex = 22
        Me.Netlog.Text = "Netlog"
        Me.ToolTip1.SetToolTip(Me.Netlog, "Output a Netlog of the servers activity")
        Me.Netlog.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(269, 225)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(127, 13)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Vote mission Threshold"
        '
        'votemissionthres
        '
        Me.votemissionthres.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.votemissionthres.Location = New System.Drawing.Point(239, 222)
        Me.votemissionthres.Name = "votemissionthres"
        Me.votemissionthres.Size = New System.Drawing.Size(28, 22)
        Me.votemissionthres.TabIndex = 27
        Me.votemissionthres.Text = "3"
        Me.ToolTip1.SetToolTip(Me.votemissionthres, "Vote missions threshold")
        '
        'votetreshold
        '
        Me.votetreshold.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.votetreshold.Location = New System.Drawing.Point(239, 250)
        Me.votetreshold.Name = "votetreshold"
        Me.votetreshold.Size = New System.Drawing.Size(28, 22)
        Me.votetreshold.TabIndex = 25
        Me.votetreshold.Text = "0.33"
        Me.ToolTip1.SetToolTip(Me.votetreshold, "Type your servers Vote threshold")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Admin Password"
        '
        'Adminpassword
        '
        Me.Adminpassword.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adminpassword.Location = New System.Drawing.Point(8, 56)
        Me.Adminpassword.Name = "Adminpassword"
        Me.Adminpassword.Size = New System.Drawing.Size(229, 22)
        Me.Adminpassword.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Adminpassword, "Type your servers Admin Password")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(269, 252)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Vote Threshold"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(266, 282)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "Motd Interval"
        '
        'motdtiner
        '
        Me.motdtiner.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.motdtiner.Location = New System.Drawing.Point(239, 278)
        Me.motdtiner.Name = "motdtiner"
        Me.motdtiner.Size = New System.Drawing.Size(28, 22)
        Me.motdtiner.TabIndex = 26
        Me.motdtiner.Text = "1"
        Me.ToolTip1.SetToolTip(Me.motdtiner, "Message of the day message delay")
        '
        'TabPage23
        '
        Me.TabPage23.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage23.Controls.Add(Me.CurrentConfig1)
        Me.TabPage23.Controls.Add(Me.Label75)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(496, 306)
        Me.TabPage23.TabIndex = 1
        Me.TabPage23.Text = "Current Config"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(3, 313)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 13)
        Me.Label75.TabIndex = 295
        Me.Label75.Text = "info"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(505, 332)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Missions/Mods"
        Me.TabPage4.ToolTipText = "Missions/Mods"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TabControl9)
        Me.Panel5.Location = New System.Drawing.Point(-2, -2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(508, 363)
        Me.Panel5.TabIndex = 134
        '
        'TabControl9
        '
        Me.TabControl9.Controls.Add(Me.TabPage33)
        Me.TabControl9.Controls.Add(Me.TabPage34)
        Me.TabControl9.Location = New System.Drawing.Point(-1, 0)
        Me.TabControl9.Name = "TabControl9"
        Me.TabControl9.SelectedIndex = 0
        Me.TabControl9.Size = New System.Drawing.Size(504, 332)
        Me.TabControl9.TabIndex = 207
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage33.Controls.Add(Me.Panel28)
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage33.Size = New System.Drawing.Size(496, 306)
        Me.TabPage33.TabIndex = 0
        Me.TabPage33.Text = "Mission Settings"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel28.Controls.Add(Me.ListBoxservmiss)
        Me.Panel28.Controls.Add(Me.Label1)
        Me.Panel28.Controls.Add(Me.cadetmode)
        Me.Panel28.Controls.Add(Me.butremovemission)
        Me.Panel28.Controls.Add(Me.Veteranmode)
        Me.Panel28.Controls.Add(Me.butinsertmission)
        Me.Panel28.Location = New System.Drawing.Point(-6, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(508, 309)
        Me.Panel28.TabIndex = 104
        '
        'ListBoxservmiss
        '
        Me.ListBoxservmiss.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListBoxservmiss.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxservmiss.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxservmiss.Location = New System.Drawing.Point(14, 53)
        Me.ListBoxservmiss.Name = "ListBoxservmiss"
        Me.ListBoxservmiss.Size = New System.Drawing.Size(480, 247)
        Me.ListBoxservmiss.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.ListBoxservmiss, "Mission name")
        '
        'cadetmode
        '
        Me.cadetmode.AutoSize = True
        Me.cadetmode.Checked = True
        Me.cadetmode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cadetmode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cadetmode.ForeColor = System.Drawing.Color.Black
        Me.cadetmode.Location = New System.Drawing.Point(13, 29)
        Me.cadetmode.Name = "cadetmode"
        Me.cadetmode.Size = New System.Drawing.Size(98, 17)
        Me.cadetmode.TabIndex = 131
        Me.cadetmode.Text = " Cadet  Mode "
        Me.ToolTip1.SetToolTip(Me.cadetmode, "Cadet mode")
        Me.cadetmode.UseVisualStyleBackColor = True
        '
        'butremovemission
        '
        Me.butremovemission.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butremovemission.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butremovemission.Location = New System.Drawing.Point(374, 22)
        Me.butremovemission.Name = "butremovemission"
        Me.butremovemission.Size = New System.Drawing.Size(123, 24)
        Me.butremovemission.TabIndex = 122
        Me.butremovemission.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.butremovemission, "Remove selected mission from list")
        '
        'Veteranmode
        '
        Me.Veteranmode.AutoSize = True
        Me.Veteranmode.BackColor = System.Drawing.Color.DarkKhaki
        Me.Veteranmode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Veteranmode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Veteranmode.ForeColor = System.Drawing.Color.Black
        Me.Veteranmode.Location = New System.Drawing.Point(115, 27)
        Me.Veteranmode.Name = "Veteranmode"
        Me.Veteranmode.Size = New System.Drawing.Size(105, 18)
        Me.Veteranmode.TabIndex = 132
        Me.Veteranmode.Text = "Veteran Mode"
        Me.Veteranmode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Veteranmode, "Veteran Mode")
        Me.Veteranmode.UseVisualStyleBackColor = False
        '
        'butinsertmission
        '
        Me.butinsertmission.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butinsertmission.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butinsertmission.Location = New System.Drawing.Point(245, 22)
        Me.butinsertmission.Name = "butinsertmission"
        Me.butinsertmission.Size = New System.Drawing.Size(123, 24)
        Me.butinsertmission.TabIndex = 117
        Me.butinsertmission.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.butinsertmission, "Insert entered mission")
        '
        'TabPage34
        '
        Me.TabPage34.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage34.Controls.Add(Me.Label79)
        Me.TabPage34.Controls.Add(Me.servermods)
        Me.TabPage34.Controls.Add(Me.Label19)
        Me.TabPage34.Controls.Add(Me.Panel29)
        Me.TabPage34.Location = New System.Drawing.Point(4, 22)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage34.Size = New System.Drawing.Size(496, 306)
        Me.TabPage34.TabIndex = 1
        Me.TabPage34.Text = "Server Mods"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(3, 313)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(28, 13)
        Me.Label79.TabIndex = 295
        Me.Label79.Text = "info"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(2, 286)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Tag = ""
        Me.Label19.Text = "Server Mods"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel29.Controls.Add(Me.ListViewservermods)
        Me.Panel29.Location = New System.Drawing.Point(-6, -1)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(508, 309)
        Me.Panel29.TabIndex = 296
        '
        'ListViewservermods
        '
        Me.ListViewservermods.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListViewservermods.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewservermods.CheckBoxes = True
        Me.ListViewservermods.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        ListViewItem1.StateImageIndex = 0
        Me.ListViewservermods.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListViewservermods.LabelWrap = False
        Me.ListViewservermods.LargeImageList = Me.ImageList1
        Me.ListViewservermods.Location = New System.Drawing.Point(9, 3)
        Me.ListViewservermods.Name = "ListViewservermods"
        Me.ListViewservermods.Size = New System.Drawing.Size(490, 260)
        Me.ListViewservermods.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewservermods.TabIndex = 206
        Me.ListViewservermods.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "arma.ico")
        Me.ImageList1.Images.SetKeyName(1, "armaclient.ico")
        Me.ImageList1.Images.SetKeyName(2, "armaserver.ico")
        '
        'TabPage16
        '
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage16.Controls.Add(Me.TabControl4)
        Me.TabPage16.Controls.Add(Me.Panel7)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(505, 332)
        Me.TabPage16.TabIndex = 7
        Me.TabPage16.Text = "Security"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.TabControl4.Controls.Add(Me.TabPage17)
        Me.TabControl4.Controls.Add(Me.TabPage18)
        Me.TabControl4.Controls.Add(Me.TabPage19)
        Me.TabControl4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl4.Location = New System.Drawing.Point(-1, -2)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(505, 333)
        Me.TabControl4.TabIndex = 114
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage17.Controls.Add(Me.Panel14)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(497, 307)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "Connection"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.userconedit)
        Me.Panel14.Controls.Add(Me.userdisconedit)
        Me.Panel14.Controls.Add(Me.dubbleidedit)
        Me.Panel14.Controls.Add(Me.unsignededit)
        Me.Panel14.Controls.Add(Me.Displayunsigneddata)
        Me.Panel14.Controls.Add(Me.displaydubbleID)
        Me.Panel14.Controls.Add(Me.displaydisconnection)
        Me.Panel14.Controls.Add(Me.displayconnection)
        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Controls.Add(Me.serverpassword)
        Me.Panel14.Controls.Add(Me.autobanhacked)
        Me.Panel14.Controls.Add(Me.autokickhacked)
        Me.Panel14.Controls.Add(Me.Checkaddonsig)
        Me.Panel14.Controls.Add(Me.checkfilesCB)
        Me.Panel14.Controls.Add(Me.CheckBox1)
        Me.Panel14.Location = New System.Drawing.Point(-6, -24)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(505, 357)
        Me.Panel14.TabIndex = 108
        '
        'userconedit
        '
        Me.userconedit.AutoSize = True
        Me.userconedit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userconedit.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.userconedit.Location = New System.Drawing.Point(7, 182)
        Me.userconedit.Name = "userconedit"
        Me.userconedit.Size = New System.Drawing.Size(27, 13)
        Me.userconedit.TabIndex = 123
        Me.userconedit.Text = "Edit"
        '
        'userdisconedit
        '
        Me.userdisconedit.AutoSize = True
        Me.userdisconedit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userdisconedit.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.userdisconedit.Location = New System.Drawing.Point(7, 218)
        Me.userdisconedit.Name = "userdisconedit"
        Me.userdisconedit.Size = New System.Drawing.Size(27, 13)
        Me.userdisconedit.TabIndex = 122
        Me.userdisconedit.Text = "Edit"
        '
        'dubbleidedit
        '
        Me.dubbleidedit.AutoSize = True
        Me.dubbleidedit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dubbleidedit.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.dubbleidedit.Location = New System.Drawing.Point(7, 253)
        Me.dubbleidedit.Name = "dubbleidedit"
        Me.dubbleidedit.Size = New System.Drawing.Size(27, 13)
        Me.dubbleidedit.TabIndex = 121
        Me.dubbleidedit.Text = "Edit"
        '
        'unsignededit
        '
        Me.unsignededit.AutoSize = True
        Me.unsignededit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unsignededit.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.unsignededit.Location = New System.Drawing.Point(7, 289)
        Me.unsignededit.Name = "unsignededit"
        Me.unsignededit.Size = New System.Drawing.Size(27, 13)
        Me.unsignededit.TabIndex = 120
        Me.unsignededit.Text = "Edit"
        '
        'Displayunsigneddata
        '
        Me.Displayunsigneddata.AutoSize = True
        Me.Displayunsigneddata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Displayunsigneddata.ForeColor = System.Drawing.Color.Black
        Me.Displayunsigneddata.Location = New System.Drawing.Point(10, 269)
        Me.Displayunsigneddata.Name = "Displayunsigneddata"
        Me.Displayunsigneddata.Size = New System.Drawing.Size(208, 17)
        Me.Displayunsigneddata.TabIndex = 117
        Me.Displayunsigneddata.Text = "Display Message on Unsigned Data"
        Me.ToolTip1.SetToolTip(Me.Displayunsigneddata, "beta")
        Me.Displayunsigneddata.UseVisualStyleBackColor = True
        '
        'displaydubbleID
        '
        Me.displaydubbleID.AutoSize = True
        Me.displaydubbleID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.displaydubbleID.ForeColor = System.Drawing.Color.Black
        Me.displaydubbleID.Location = New System.Drawing.Point(10, 234)
        Me.displaydubbleID.Name = "displaydubbleID"
        Me.displaydubbleID.Size = New System.Drawing.Size(227, 17)
        Me.displaydubbleID.TabIndex = 116
        Me.displaydubbleID.Text = "Display Message on doubleId Detected"
        Me.ToolTip1.SetToolTip(Me.displaydubbleID, "beta")
        Me.displaydubbleID.UseVisualStyleBackColor = True
        '
        'displaydisconnection
        '
        Me.displaydisconnection.AutoSize = True
        Me.displaydisconnection.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.displaydisconnection.ForeColor = System.Drawing.Color.Black
        Me.displaydisconnection.Location = New System.Drawing.Point(10, 199)
        Me.displaydisconnection.Name = "displaydisconnection"
        Me.displaydisconnection.Size = New System.Drawing.Size(233, 17)
        Me.displaydisconnection.TabIndex = 115
        Me.displaydisconnection.Text = "Display Message on User DisConnection"
        Me.ToolTip1.SetToolTip(Me.displaydisconnection, "beta")
        Me.displaydisconnection.UseVisualStyleBackColor = True
        '
        'displayconnection
        '
        Me.displayconnection.AutoSize = True
        Me.displayconnection.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.displayconnection.ForeColor = System.Drawing.Color.Black
        Me.displayconnection.Location = New System.Drawing.Point(10, 162)
        Me.displayconnection.Name = "displayconnection"
        Me.displayconnection.Size = New System.Drawing.Size(217, 17)
        Me.displayconnection.TabIndex = 114
        Me.displayconnection.Text = "Display Message on User Connection"
        Me.ToolTip1.SetToolTip(Me.displayconnection, "beta")
        Me.displayconnection.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(320, 305)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Server Password"
        '
        'serverpassword
        '
        Me.serverpassword.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverpassword.Location = New System.Drawing.Point(414, 302)
        Me.serverpassword.Name = "serverpassword"
        Me.serverpassword.Size = New System.Drawing.Size(77, 22)
        Me.serverpassword.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.serverpassword, "Type your servers access Password")
        '
        'autobanhacked
        '
        Me.autobanhacked.AutoSize = True
        Me.autobanhacked.BackColor = System.Drawing.Color.DarkKhaki
        Me.autobanhacked.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autobanhacked.ForeColor = System.Drawing.Color.Black
        Me.autobanhacked.Location = New System.Drawing.Point(10, 93)
        Me.autobanhacked.Name = "autobanhacked"
        Me.autobanhacked.Size = New System.Drawing.Size(159, 17)
        Me.autobanhacked.TabIndex = 111
        Me.autobanhacked.Text = "Auto ban hacked addons "
        Me.ToolTip1.SetToolTip(Me.autobanhacked, "Turn on/off auto ban hacked data users")
        Me.autobanhacked.UseVisualStyleBackColor = False
        '
        'autokickhacked
        '
        Me.autokickhacked.AutoSize = True
        Me.autokickhacked.BackColor = System.Drawing.Color.DarkKhaki
        Me.autokickhacked.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autokickhacked.ForeColor = System.Drawing.Color.Black
        Me.autokickhacked.Location = New System.Drawing.Point(10, 127)
        Me.autokickhacked.Name = "autokickhacked"
        Me.autokickhacked.Size = New System.Drawing.Size(147, 17)
        Me.autokickhacked.TabIndex = 110
        Me.autokickhacked.Text = "Auto kick modified files"
        Me.ToolTip1.SetToolTip(Me.autokickhacked, "Turn on/off kick modified data users")
        Me.autokickhacked.UseVisualStyleBackColor = False
        '
        'Checkaddonsig
        '
        Me.Checkaddonsig.AutoSize = True
        Me.Checkaddonsig.BackColor = System.Drawing.Color.DarkKhaki
        Me.Checkaddonsig.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Checkaddonsig.ForeColor = System.Drawing.Color.Black
        Me.Checkaddonsig.Location = New System.Drawing.Point(10, 61)
        Me.Checkaddonsig.Name = "Checkaddonsig"
        Me.Checkaddonsig.Size = New System.Drawing.Size(152, 17)
        Me.Checkaddonsig.TabIndex = 66
        Me.Checkaddonsig.Text = "Check addon Signatures"
        Me.ToolTip1.SetToolTip(Me.Checkaddonsig, "Check all file Signatures")
        Me.Checkaddonsig.UseVisualStyleBackColor = False
        '
        'checkfilesCB
        '
        Me.checkfilesCB.AutoSize = True
        Me.checkfilesCB.BackColor = System.Drawing.Color.DarkKhaki
        Me.checkfilesCB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkfilesCB.ForeColor = System.Drawing.Color.Black
        Me.checkfilesCB.Location = New System.Drawing.Point(10, 29)
        Me.checkfilesCB.Name = "checkfilesCB"
        Me.checkfilesCB.Size = New System.Drawing.Size(83, 17)
        Me.checkfilesCB.TabIndex = 65
        Me.checkfilesCB.Text = "Check Files"
        Me.ToolTip1.SetToolTip(Me.checkfilesCB, "Turns on check files mode")
        Me.checkfilesCB.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.DarkKhaki
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(5, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox1.TabIndex = 64
        Me.CheckBox1.Text = "Check ID's"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check and kick Duplicate ID")
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage18.Controls.Add(Me.Panel4)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(497, 307)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "File Check"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel4.Controls.Add(Me.butinsertfilecheck)
        Me.Panel4.Controls.Add(Me.butremovefilecheck)
        Me.Panel4.Controls.Add(Me.ListBoxfilecheck)
        Me.Panel4.Location = New System.Drawing.Point(-5, -15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(508, 351)
        Me.Panel4.TabIndex = 103
        '
        'butinsertfilecheck
        '
        Me.butinsertfilecheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butinsertfilecheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butinsertfilecheck.Location = New System.Drawing.Point(259, 18)
        Me.butinsertfilecheck.Name = "butinsertfilecheck"
        Me.butinsertfilecheck.Size = New System.Drawing.Size(113, 23)
        Me.butinsertfilecheck.TabIndex = 102
        Me.butinsertfilecheck.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.butinsertfilecheck, "Insert Filename to check list")
        '
        'butremovefilecheck
        '
        Me.butremovefilecheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butremovefilecheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butremovefilecheck.Location = New System.Drawing.Point(378, 18)
        Me.butremovefilecheck.Name = "butremovefilecheck"
        Me.butremovefilecheck.Size = New System.Drawing.Size(113, 23)
        Me.butremovefilecheck.TabIndex = 77
        Me.butremovefilecheck.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.butremovefilecheck, "Remove selected file from check list")
        '
        'ListBoxfilecheck
        '
        Me.ListBoxfilecheck.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListBoxfilecheck.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxfilecheck.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxfilecheck.Location = New System.Drawing.Point(7, 51)
        Me.ListBoxfilecheck.Name = "ListBoxfilecheck"
        Me.ListBoxfilecheck.Size = New System.Drawing.Size(487, 260)
        Me.ListBoxfilecheck.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.ListBoxfilecheck, "Files to be checked on client connection")
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage19.Controls.Add(Me.Panel15)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(497, 307)
        Me.TabPage19.TabIndex = 2
        Me.TabPage19.Text = "Server Ban List"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel15.Controls.Add(Me.butremovebanlist)
        Me.Panel15.Controls.Add(Me.butinsertbanlist)
        Me.Panel15.Controls.Add(Me.ListBox1)
        Me.Panel15.Location = New System.Drawing.Point(-2, -2)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(504, 335)
        Me.Panel15.TabIndex = 203
        '
        'butremovebanlist
        '
        Me.butremovebanlist.BackColor = System.Drawing.Color.DarkKhaki
        Me.butremovebanlist.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butremovebanlist.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butremovebanlist.Location = New System.Drawing.Point(375, 5)
        Me.butremovebanlist.Name = "butremovebanlist"
        Me.butremovebanlist.Size = New System.Drawing.Size(113, 23)
        Me.butremovebanlist.TabIndex = 77
        Me.butremovebanlist.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.butremovebanlist, "Remove selected ban from list")
        Me.butremovebanlist.UseVisualStyleBackColor = False
        '
        'butinsertbanlist
        '
        Me.butinsertbanlist.BackColor = System.Drawing.Color.DarkKhaki
        Me.butinsertbanlist.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butinsertbanlist.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butinsertbanlist.Location = New System.Drawing.Point(256, 5)
        Me.butinsertbanlist.Name = "butinsertbanlist"
        Me.butinsertbanlist.Size = New System.Drawing.Size(113, 23)
        Me.butinsertbanlist.TabIndex = 68
        Me.butinsertbanlist.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.butinsertbanlist, "Insert ban to list")
        Me.butinsertbanlist.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.DarkKhaki
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(10, 35)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(477, 260)
        Me.ListBox1.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.ListBox1, "ArmA server ban list")
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel7.Location = New System.Drawing.Point(-9, -2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(519, 309)
        Me.Panel7.TabIndex = 202
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.TabControl5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(505, 332)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Performance"
        Me.TabPage5.ToolTipText = "Performance setting"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage8)
        Me.TabControl5.Controls.Add(Me.TabPage9)
        Me.TabControl5.Location = New System.Drawing.Point(0, -2)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(504, 332)
        Me.TabControl5.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage8.Controls.Add(Me.Panel8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(496, 306)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Server Proformance"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel8.Controls.Add(Me.DirectSound)
        Me.Panel8.Controls.Add(Me.nolimmitondetail)
        Me.Panel8.Controls.Add(Me.playersettings12)
        Me.Panel8.Controls.Add(Me.playersettings24)
        Me.Panel8.Controls.Add(Me.playersettings32)
        Me.Panel8.Controls.Add(Me.playersettings64)
        Me.Panel8.Controls.Add(Me.Label67)
        Me.Panel8.Controls.Add(Me.MaxCustomFileSize)
        Me.Panel8.Controls.Add(Me.MinErrorSend)
        Me.Panel8.Controls.Add(Me.serverBWmaxOver)
        Me.Panel8.Controls.Add(Me.serverBWmax)
        Me.Panel8.Controls.Add(Me.maxnonguarentpackets)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.maxguarentpackets)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.maxmessage)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Location = New System.Drawing.Point(-6, -16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(508, 365)
        Me.Panel8.TabIndex = 104
        '
        'DirectSound
        '
        Me.DirectSound.AutoSize = True
        Me.DirectSound.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectSound.ForeColor = System.Drawing.Color.Black
        Me.DirectSound.Location = New System.Drawing.Point(11, 238)
        Me.DirectSound.Name = "DirectSound"
        Me.DirectSound.Size = New System.Drawing.Size(92, 17)
        Me.DirectSound.TabIndex = 116
        Me.DirectSound.Text = "Direct sound"
        Me.DirectSound.UseVisualStyleBackColor = True
        '
        'nolimmitondetail
        '
        Me.nolimmitondetail.AutoSize = True
        Me.nolimmitondetail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nolimmitondetail.ForeColor = System.Drawing.Color.Black
        Me.nolimmitondetail.Location = New System.Drawing.Point(11, 262)
        Me.nolimmitondetail.Name = "nolimmitondetail"
        Me.nolimmitondetail.Size = New System.Drawing.Size(183, 17)
        Me.nolimmitondetail.TabIndex = 115
        Me.nolimmitondetail.Text = "No limit for Tree Level of Detail"
        Me.nolimmitondetail.UseVisualStyleBackColor = True
        '
        'playersettings12
        '
        Me.playersettings12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.playersettings12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playersettings12.Location = New System.Drawing.Point(337, 293)
        Me.playersettings12.Name = "playersettings12"
        Me.playersettings12.Size = New System.Drawing.Size(75, 21)
        Me.playersettings12.TabIndex = 72
        Me.playersettings12.Text = "12 Player"
        Me.ToolTip1.SetToolTip(Me.playersettings12, "Performance settings for a 12 Player server")
        Me.playersettings12.UseVisualStyleBackColor = True
        '
        'playersettings24
        '
        Me.playersettings24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.playersettings24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playersettings24.Location = New System.Drawing.Point(256, 293)
        Me.playersettings24.Name = "playersettings24"
        Me.playersettings24.Size = New System.Drawing.Size(75, 21)
        Me.playersettings24.TabIndex = 71
        Me.playersettings24.Text = "24 Player"
        Me.ToolTip1.SetToolTip(Me.playersettings24, "Performance settings for a 24 Player server")
        Me.playersettings24.UseVisualStyleBackColor = True
        '
        'playersettings32
        '
        Me.playersettings32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.playersettings32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playersettings32.Location = New System.Drawing.Point(175, 293)
        Me.playersettings32.Name = "playersettings32"
        Me.playersettings32.Size = New System.Drawing.Size(75, 21)
        Me.playersettings32.TabIndex = 70
        Me.playersettings32.Text = "32 Player"
        Me.ToolTip1.SetToolTip(Me.playersettings32, "Performance settings for a 32 Player server")
        Me.playersettings32.UseVisualStyleBackColor = True
        '
        'playersettings64
        '
        Me.playersettings64.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.playersettings64.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playersettings64.Location = New System.Drawing.Point(94, 293)
        Me.playersettings64.Name = "playersettings64"
        Me.playersettings64.Size = New System.Drawing.Size(75, 21)
        Me.playersettings64.TabIndex = 69
        Me.playersettings64.Text = "64 Player"
        Me.ToolTip1.SetToolTip(Me.playersettings64, "Performance settings for a 64 Player server")
        Me.playersettings64.UseVisualStyleBackColor = True
    End Sub
End Class
