Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'servinfobutLoad
        '
        Me.servinfobutLoad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.servinfobutLoad.ForeColor = System.Drawing.Color.Black
        Me.servinfobutLoad.Location = New System.Drawing.Point(392, 3)
        Me.servinfobutLoad.Name = "servinfobutLoad"
        Me.servinfobutLoad.Size = New System.Drawing.Size(105, 22)
        Me.servinfobutLoad.TabIndex = 10
        Me.servinfobutLoad.Text = "Refresh"
        Me.ToolTip1.SetToolTip(Me.servinfobutLoad, "Refresh List")
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(3, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(159, 15)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "Game State"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(4, 161)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(141, 18)
        Me.Label38.TabIndex = 56
        Me.Label38.Text = "Server Mods"
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(3, 111)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(159, 20)
        Me.Label43.TabIndex = 54
        Me.Label43.Text = "Island"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 57)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(159, 15)
        Me.Label45.TabIndex = 52
        Me.Label45.Text = "Host"
        '
        'lblLName
        '
        Me.lblLName.ForeColor = System.Drawing.Color.Black
        Me.lblLName.Location = New System.Drawing.Point(3, 30)
        Me.lblLName.Name = "lblLName"
        Me.lblLName.Size = New System.Drawing.Size(85, 14)
        Me.lblLName.TabIndex = 45
        Me.lblLName.Text = "Creation time"
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(4, 135)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(141, 18)
        Me.Label42.TabIndex = 55
        Me.Label42.Text = "Mission Name"
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(337, 247)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(124, 16)
        Me.Label48.TabIndex = 69
        Me.Label48.Text = "Required Version"
        '
        'Label49
        '
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(263, 83)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(141, 18)
        Me.Label49.TabIndex = 68
        Me.Label49.Text = "Number of Players"
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(263, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(141, 15)
        Me.Label53.TabIndex = 78
        Me.Label53.Text = "Server Port"
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(263, 30)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(141, 14)
        Me.Label51.TabIndex = 66
        Me.Label51.Text = "Language"
        '
        'armarequiredversion
        '
        Me.armarequiredversion.ForeColor = System.Drawing.Color.Black
        Me.armarequiredversion.Location = New System.Drawing.Point(460, 247)
        Me.armarequiredversion.Name = "armarequiredversion"
        Me.armarequiredversion.Size = New System.Drawing.Size(33, 22)
        Me.armarequiredversion.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.armarequiredversion, "Required Version")
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(168, 278)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(124, 16)
        Me.Label52.TabIndex = 79
        Me.Label52.Text = "Server Version"
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(168, 247)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(124, 18)
        Me.Label50.TabIndex = 67
        Me.Label50.Text = "Operating system"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.servinfobutPrev)
        Me.Panel13.Controls.Add(Me.servinfobutNext)
        Me.Panel13.Controls.Add(Me.Label44)
        Me.Panel13.Controls.Add(Me.armaidtype)
        Me.Panel13.Location = New System.Drawing.Point(-8, -17)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(541, 376)
        Me.Panel13.TabIndex = 102
        '
        'servinfobutPrev
        '
        Me.servinfobutPrev.Enabled = False
        Me.servinfobutPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.servinfobutPrev.ForeColor = System.Drawing.Color.Black
        Me.servinfobutPrev.Location = New System.Drawing.Point(293, 320)
        Me.servinfobutPrev.Name = "servinfobutPrev"
        Me.servinfobutPrev.Size = New System.Drawing.Size(105, 22)
        Me.servinfobutPrev.TabIndex = 13
        Me.servinfobutPrev.Text = "< Previous"
        Me.ToolTip1.SetToolTip(Me.servinfobutPrev, "Previous Server")
        '
        'servinfobutNext
        '
        Me.servinfobutNext.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.servinfobutNext.Enabled = False
        Me.servinfobutNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.servinfobutNext.ForeColor = System.Drawing.Color.Black
        Me.servinfobutNext.Location = New System.Drawing.Point(399, 320)
        Me.servinfobutNext.Name = "servinfobutNext"
        Me.servinfobutNext.Size = New System.Drawing.Size(105, 22)
        Me.servinfobutNext.TabIndex = 12
        Me.servinfobutNext.Text = "Next >"
        Me.ToolTip1.SetToolTip(Me.servinfobutNext, "Next Server")
        Me.servinfobutNext.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(31, 17)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(10, 16)
        Me.Label44.TabIndex = 53
        Me.Label44.Text = "Id type"
        Me.Label44.Visible = False
        '
        'armaidtype
        '
        Me.armaidtype.ForeColor = System.Drawing.Color.Black
        Me.armaidtype.Location = New System.Drawing.Point(168, 20)
        Me.armaidtype.Name = "armaidtype"
        Me.armaidtype.Size = New System.Drawing.Size(10, 22)
        Me.armaidtype.TabIndex = 47
        Me.armaidtype.Visible = False
        '
        'TabPage15
        '
        Me.TabPage15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage15.Controls.Add(Me.Panel11)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(505, 332)
        Me.TabPage15.TabIndex = 2
        Me.TabPage15.Text = "New view"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel11.Controls.Add(Me.Label36)
        Me.Panel11.Controls.Add(Me.Label35)
        Me.Panel11.Controls.Add(Me.TextBox17)
        Me.Panel11.Controls.Add(Me.lvwServices)
        Me.Panel11.Location = New System.Drawing.Point(-7, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(520, 356)
        Me.Panel11.TabIndex = 102
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(285, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(0, 13)
        Me.Label36.TabIndex = 5
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(118, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(0, 13)
        Me.Label35.TabIndex = 4
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(11, 6)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(100, 22)
        Me.TextBox17.TabIndex = 3
        '
        'lvwServices
        '
        Me.lvwServices.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwServices.AutoArrange = False
        Me.lvwServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.index, Me.Country, Me.createdat, Me.dedicated, Me.host, Me.island, Me.language, Me.mission, Me.modq, Me.mode, Me.names, Me.platform, Me.players, Me.port, Me.requiredversion, Me.state, Me.updatedat, Me.version, Me.idtype})
        Me.lvwServices.ContextMenuStrip = Me.serverlistcontent
        Me.lvwServices.FullRowSelect = True
        Me.lvwServices.Location = New System.Drawing.Point(8, 34)
        Me.lvwServices.Name = "lvwServices"
        Me.lvwServices.Size = New System.Drawing.Size(504, 293)
        Me.lvwServices.TabIndex = 2
        Me.lvwServices.UseCompatibleStateImageBehavior = False
        Me.lvwServices.View = System.Windows.Forms.View.Details
        '
        'index
        '
        Me.index.Text = "Index"
        Me.index.Width = 3
        '
        'Country
        '
        Me.Country.Text = "Country"
        Me.Country.Width = 0
        '
        'createdat
        '
        Me.createdat.Text = "Created @"
        Me.createdat.Width = 0
        '
        'dedicated
        '
        Me.dedicated.Text = "Dedicated"
        Me.dedicated.Width = 0
        '
        'host
        '
        Me.host.Text = "Host"
        Me.host.Width = 0
        '
        'island
        '
        Me.island.Text = "Island"
        Me.island.Width = 0
        '
        'language
        '
        Me.language.Text = "Language"
        Me.language.Width = 0
        '
        'mission
        '
        Me.mission.Text = "Mission"
        Me.mission.Width = 212
        '
        'modq
        '
        Me.modq.Text = "Server Mods"
        Me.modq.Width = 79
        '
        'mode
        '
        Me.mode.Text = "Game Mode"
        Me.mode.Width = 0
        '
        'names
        '
        Me.names.Text = "Server Name"
        Me.names.Width = 205
        '
        'platform
        '
        Me.platform.Text = "OS"
        Me.platform.Width = 1
        '
        'players
        '
        Me.players.Text = "Num of Players"
        Me.players.Width = 2
        '
        'port
        '
        Me.port.Text = "Server Port"
        Me.port.Width = 0
        '
        'requiredversion
        '
        Me.requiredversion.Text = "Required Version"
        Me.requiredversion.Width = 1
        '
        'state
        '
        Me.state.Text = "Server State"
        Me.state.Width = 0
        '
        'updatedat
        '
        Me.updatedat.Text = "Last Updated"
        Me.updatedat.Width = 0
        '
        'version
        '
        Me.version.Text = "Server Version"
        Me.version.Width = 0
        '
        'idtype
        '
        Me.idtype.Text = "idtype"
        Me.idtype.Width = 0
        '
        'serverlistcontent
        '
        Me.serverlistcontent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DedToolStripMenuItem, Me.ShowServerInfoToolStripMenuItem})
        Me.serverlistcontent.Name = "serverlistcontent"
        Me.serverlistcontent.Size = New System.Drawing.Size(162, 48)
        '
        'DedToolStripMenuItem
        '
        Me.DedToolStripMenuItem.Name = "DedToolStripMenuItem"
        Me.DedToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DedToolStripMenuItem.Text = "Join Server"
        '
        'ShowServerInfoToolStripMenuItem
        '
        Me.ShowServerInfoToolStripMenuItem.Name = "ShowServerInfoToolStripMenuItem"
        Me.ShowServerInfoToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ShowServerInfoToolStripMenuItem.Text = "Show server info"
        '
        'TabPage20
        '
        Me.TabPage20.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage20.Controls.Add(Me.TabControl8)
        Me.TabPage20.Location = New System.Drawing.Point(4, 25)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(516, 358)
        Me.TabPage20.TabIndex = 5
        Me.TabPage20.Text = "Screen Capture"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPage31)
        Me.TabControl8.Controls.Add(Me.TabPage32)
        Me.TabControl8.Location = New System.Drawing.Point(-2, -1)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(517, 362)
        Me.TabControl8.TabIndex = 108
        '
        'TabPage31
        '
        Me.TabPage31.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage31.Controls.Add(Me.Panel25)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31.Size = New System.Drawing.Size(509, 336)
        Me.TabPage31.TabIndex = 0
        Me.TabPage31.Text = "Server Settings"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(-6, -16)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(516, 365)
        Me.Panel25.TabIndex = 104
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.screencapPicture)
        Me.Panel26.Location = New System.Drawing.Point(4, 16)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(515, 340)
        Me.Panel26.TabIndex = 106
        '
        'screencapPicture
        '
        Me.screencapPicture.Location = New System.Drawing.Point(1, 0)
        Me.screencapPicture.Name = "screencapPicture"
        Me.screencapPicture.Size = New System.Drawing.Size(513, 337)
        Me.screencapPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screencapPicture.TabIndex = 9
        Me.screencapPicture.TabStop = False
        '
        'TabPage32
        '
        Me.TabPage32.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage32.Controls.Add(Me.Panel27)
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage32.Size = New System.Drawing.Size(509, 336)
        Me.TabPage32.TabIndex = 1
        Me.TabPage32.Text = "Current Config"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Button2)
        Me.Panel27.Controls.Add(Me.Exif_Thumbnail)
        Me.Panel27.Controls.Add(Me.screencaprb4)
        Me.Panel27.Controls.Add(Me.TextBox5)
        Me.Panel27.Controls.Add(Me.screencapFiletype)
        Me.Panel27.Controls.Add(Me.screencaprb1)
        Me.Panel27.Controls.Add(Me.Label69)
        Me.Panel27.Controls.Add(Me.screencaprb2)
        Me.Panel27.Controls.Add(Me.screencaprb3)
        Me.Panel27.Location = New System.Drawing.Point(-6, -2)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(523, 342)
        Me.Panel27.TabIndex = 296
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(12, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 22)
        Me.Button2.TabIndex = 57
        Me.Button2.Text = "Open image location"
        Me.ToolTip1.SetToolTip(Me.Button2, "Select Install Dir")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Exif_Thumbnail
        '
        Me.Exif_Thumbnail.Location = New System.Drawing.Point(19, 272)
        Me.Exif_Thumbnail.Name = "Exif_Thumbnail"
        Me.Exif_Thumbnail.Size = New System.Drawing.Size(100, 19)
        Me.Exif_Thumbnail.TabIndex = 105
        Me.Exif_Thumbnail.TabStop = False
        '
        'screencaprb4
        '
        Me.screencaprb4.AutoSize = True
        Me.screencaprb4.ForeColor = System.Drawing.Color.Black
        Me.screencaprb4.Location = New System.Drawing.Point(16, 121)
        Me.screencaprb4.Name = "screencaprb4"
        Me.screencaprb4.Size = New System.Drawing.Size(104, 17)
        Me.screencaprb4.TabIndex = 8
        Me.screencaprb4.Text = "launch in paint"
        Me.screencaprb4.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(19, 244)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 22)
        Me.TextBox5.TabIndex = 104
        '
        'screencapFiletype
        '
        Me.screencapFiletype.BackColor = System.Drawing.Color.DarkKhaki
        Me.screencapFiletype.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screencapFiletype.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screencapFiletype.Items.AddRange(New Object() {"Bmp", "Emf", "Gif", "Jpeg", "Png", "Tiff"})
        Me.screencapFiletype.Location = New System.Drawing.Point(15, 160)
        Me.screencapFiletype.Name = "screencapFiletype"
        Me.screencapFiletype.Size = New System.Drawing.Size(34, 78)
        Me.screencapFiletype.Sorted = True
        Me.screencapFiletype.TabIndex = 73
        '
        'screencaprb1
        '
        Me.screencaprb1.AutoSize = True
        Me.screencaprb1.ForeColor = System.Drawing.Color.Black
        Me.screencaprb1.Location = New System.Drawing.Point(16, 50)
        Me.screencaprb1.Name = "screencaprb1"
        Me.screencaprb1.Size = New System.Drawing.Size(60, 17)
        Me.screencaprb1.TabIndex = 101
        Me.screencaprb1.Text = "Screen"
        Me.screencaprb1.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(16, 144)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, 13)
        Me.Label69.TabIndex = 98
        Me.Label69.Text = "Select File type"
        '
        'screencaprb2
        '
        Me.screencaprb2.AutoSize = True
        Me.screencaprb2.ForeColor = System.Drawing.Color.Black
        Me.screencaprb2.Location = New System.Drawing.Point(16, 73)
        Me.screencaprb2.Name = "screencaprb2"
        Me.screencaprb2.Size = New System.Drawing.Size(101, 17)
        Me.screencaprb2.TabIndex = 100
        Me.screencaprb2.Text = "Active window"
        Me.screencaprb2.UseVisualStyleBackColor = True
        '
        'screencaprb3
        '
        Me.screencaprb3.AutoSize = True
        Me.screencaprb3.ForeColor = System.Drawing.Color.Black
        Me.screencaprb3.Location = New System.Drawing.Point(16, 96)
        Me.screencaprb3.Name = "screencaprb3"
        Me.screencaprb3.Size = New System.Drawing.Size(120, 17)
        Me.screencaprb3.TabIndex = 99
        Me.screencaprb3.Text = "Selected rectangle"
        Me.screencaprb3.UseVisualStyleBackColor = True
        Me.screencaprb3.Visible = False
        '
        'TabPage21
        '
        Me.TabPage21.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage21.Controls.Add(Me.TabControl7)
        Me.TabPage21.Location = New System.Drawing.Point(4, 25)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(516, 358)
        Me.TabPage21.TabIndex = 6
        Me.TabPage21.Text = "System Info"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'TabControl7
        '
        Me.TabControl7.Controls.Add(Me.TabPage25)
        Me.TabControl7.Controls.Add(Me.TabPage26)
        Me.TabControl7.Controls.Add(Me.TabPage28)
        Me.TabControl7.Controls.Add(Me.TabPage29)
        Me.TabControl7.Controls.Add(Me.TabPage30)
        Me.TabControl7.Controls.Add(Me.TabPage6)
        Me.TabControl7.Controls.Add(Me.TabPage27)
        Me.TabControl7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl7.HotTrack = True
        Me.TabControl7.Location = New System.Drawing.Point(-3, -3)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(526, 372)
        Me.TabControl7.TabIndex = 418
        '
        'TabPage25
        '
        Me.TabPage25.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage25.Controls.Add(Me.Panel18)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(518, 346)
        Me.TabPage25.TabIndex = 0
        Me.TabPage25.Text = "System info"
        Me.TabPage25.ToolTipText = "Main info"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label90)
        Me.Panel18.Controls.Add(Me.Label89)
        Me.Panel18.Controls.Add(Me.Label41)
        Me.Panel18.Controls.Add(Me.Label82)
        Me.Panel18.Controls.Add(Me.Label83)
        Me.Panel18.Controls.Add(Me.Label84)
        Me.Panel18.Controls.Add(Me.Label85)
        Me.Panel18.Controls.Add(Me.Label86)
        Me.Panel18.Controls.Add(Me.Label87)
        Me.Panel18.Controls.Add(Me.Label88)
        Me.Panel18.Controls.Add(Me.Label91)
        Me.Panel18.Controls.Add(Me.Label96)
        Me.Panel18.Controls.Add(Me.ListView3)
        Me.Panel18.Controls.Add(Me.Label97)
        Me.Panel18.Controls.Add(Me.Label98)
        Me.Panel18.Controls.Add(Me.Label99)
        Me.Panel18.Location = New System.Drawing.Point(-6, -2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(528, 343)
        Me.Panel18.TabIndex = 106
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(78, 287)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(69, 21)
        Me.Label90.TabIndex = 429
        Me.Label90.Text = "Label90"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(301, 287)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(69, 21)
        Me.Label89.TabIndex = 428
        Me.Label89.Text = "Label89"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(264, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(151, 13)
        Me.Label41.TabIndex = 427
        Me.Label41.Text = "OS Version:                           |"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(264, 16)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(155, 13)
        Me.Label82.TabIndex = 426
        Me.Label82.Text = "OS Name:                               |"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(264, 48)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(153, 13)
        Me.Label83.TabIndex = 425
        Me.Label83.Text = "Available Physical Memory: "
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(264, 65)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(131, 13)
        Me.Label84.TabIndex = 424
        Me.Label84.Text = "Total Physical Memory: "
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(264, 96)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(117, 13)
        Me.Label85.TabIndex = 423
        Me.Label85.Text = "TotalVirtualMemory: "
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(264, 81)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(139, 13)
        Me.Label86.TabIndex = 422
        Me.Label86.Text = "AvailableVirtualMemory: "
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(116, 32)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(67, 13)
        Me.Label87.TabIndex = 421
        Me.Label87.Text = "OS Version:"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(116, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(63, 13)
        Me.Label88.TabIndex = 420
        Me.Label88.Text = "OS Name:  "
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(116, 48)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(146, 13)
        Me.Label91.TabIndex = 417
        Me.Label91.Text = "Available Physical Memory: "
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(10, 111)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(38, 13)
        Me.Label96.TabIndex = 403
        Me.Label96.Text = "Drives"
        '
        'ListView3
        '
        Me.ListView3.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView3.AutoArrange = False
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(13, 126)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(499, 132)
        Me.ListView3.TabIndex = 3
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "#"
        Me.ColumnHeader6.Width = 22
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Drive"
        Me.ColumnHeader7.Width = 57
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Total Size"
        Me.ColumnHeader8.Width = 90
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Free space"
        Me.ColumnHeader9.Width = 94
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Format"
        Me.ColumnHeader10.Width = 106
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(116, 65)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(125, 13)
        Me.Label97.TabIndex = 416
        Me.Label97.Text = "Total Physical Memory: "
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(116, 96)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(113, 13)
        Me.Label98.TabIndex = 415
        Me.Label98.Text = "TotalVirtualMemory: "
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(116, 81)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(134, 13)
        Me.Label99.TabIndex = 414
        Me.Label99.Text = "AvailableVirtualMemory: "
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage26.Controls.Add(Me.Panel1)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(518, 346)
        Me.TabPage26.TabIndex = 1
        Me.TabPage26.Text = "Network info"
        Me.TabPage26.ToolTipText = "Missions/Mods"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel1.Controls.Add(Me.ShowInterfaceDetails)
        Me.Panel1.Controls.Add(Me.infoTree)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(519, 341)
        Me.Panel1.TabIndex = 204
        '
        'ShowInterfaceDetails
        '
        Me.ShowInterfaceDetails.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ShowInterfaceDetails.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowInterfaceDetails.ForeColor = System.Drawing.Color.Black
        Me.ShowInterfaceDetails.Location = New System.Drawing.Point(374, 315)
        Me.ShowInterfaceDetails.Name = "ShowInterfaceDetails"
        Me.ShowInterfaceDetails.Size = New System.Drawing.Size(134, 18)
        Me.ShowInterfaceDetails.TabIndex = 411
        Me.ShowInterfaceDetails.Text = "Show selected info"
        Me.ToolTip1.SetToolTip(Me.ShowInterfaceDetails, "Show selected info")
        Me.ShowInterfaceDetails.UseVisualStyleBackColor = True
        '
        'infoTree
        '
        Me.infoTree.Location = New System.Drawing.Point(6, 21)
        Me.infoTree.Name = "infoTree"
        Me.infoTree.ShowNodeToolTips = True
        Me.infoTree.Size = New System.Drawing.Size(499, 288)
        Me.infoTree.TabIndex = 410
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(2, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 13)
        Me.Label26.TabIndex = 407
        Me.Label26.Text = "Network Interfaces"
        '
        'TabPage28
        '
        Me.TabPage28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage28.Controls.Add(Me.Panel20)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(518, 346)
        Me.TabPage28.TabIndex = 7
        Me.TabPage28.Text = "CPU info"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel20.Controls.Add(Me.GroupBoxCpu1Load)
        Me.Panel20.Controls.Add(Me.GroupBoxCpu0Load)
        Me.Panel20.Controls.Add(Me.GroupBoxCpuInfo)
        Me.Panel20.Location = New System.Drawing.Point(-7, -2)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(519, 341)
        Me.Panel20.TabIndex = 202
        '
        'GroupBoxCpu1Load
        '
        Me.GroupBoxCpu1Load.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCpu1Load.Controls.Add(Me.PanelCpu1Load)
        Me.GroupBoxCpu1Load.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxCpu1Load.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCpu1Load.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxCpu1Load.Location = New System.Drawing.Point(410, 5)
        Me.GroupBoxCpu1Load.Name = "GroupBoxCpu1Load"
        Me.GroupBoxCpu1Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxCpu1Load.Size = New System.Drawing.Size(103, 249)
        Me.GroupBoxCpu1Load.TabIndex = 17
        Me.GroupBoxCpu1Load.TabStop = False
        Me.GroupBoxCpu1Load.Text = "CPU 1 Load %"
        '
        'PanelCpu1Load
        '
        Me.PanelCpu1Load.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCpu1Load.BackColor = System.Drawing.Color.Black
        Me.PanelCpu1Load.Controls.Add(Me.PanelMeterCpu1Load)
        Me.PanelCpu1Load.Controls.Add(Me.LabelCpu1Load)
        Me.PanelCpu1Load.Controls.Add(Me.PanelMeterCpu1LoadBackground)
        Me.PanelCpu1Load.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelCpu1Load.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelCpu1Load.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelCpu1Load.Location = New System.Drawing.Point(27, 16)
        Me.PanelCpu1Load.Name = "PanelCpu1Load"
        Me.PanelCpu1Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelCpu1Load.Size = New System.Drawing.Size(48, 224)
        Me.PanelCpu1Load.TabIndex = 0
        Me.PanelCpu1Load.TabStop = True
        '
        'PanelMeterCpu1Load
        '
        Me.PanelMeterCpu1Load.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMeterCpu1Load.BackColor = System.Drawing.Color.Black
        Me.PanelMeterCpu1Load.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterCpu1Load.Name = "PanelMeterCpu1Load"
        Me.PanelMeterCpu1Load.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterCpu1Load.TabIndex = 0
        '
        'LabelCpu1Load
        '
        Me.LabelCpu1Load.BackColor = System.Drawing.Color.Black
        Me.LabelCpu1Load.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCpu1Load.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCpu1Load.ForeColor = System.Drawing.Color.Lime
        Me.LabelCpu1Load.Location = New System.Drawing.Point(0, 202)
        Me.LabelCpu1Load.Name = "LabelCpu1Load"
        Me.LabelCpu1Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCpu1Load.Size = New System.Drawing.Size(48, 17)
        Me.LabelCpu1Load.TabIndex = 1
        Me.LabelCpu1Load.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMeterCpu1LoadBackground
        '
        Me.PanelMeterCpu1LoadBackground.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMeterCpu1LoadBackground.BackColor = System.Drawing.Color.Lime
        Me.PanelMeterCpu1LoadBackground.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelMeterCpu1LoadBackground.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterCpu1LoadBackground.Name = "PanelMeterCpu1LoadBackground"
        Me.PanelMeterCpu1LoadBackground.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterCpu1LoadBackground.TabIndex = 2
        '
        'GroupBoxCpu0Load
        '
        Me.GroupBoxCpu0Load.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCpu0Load.Controls.Add(Me.PanelCpu0Load)
        Me.GroupBoxCpu0Load.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxCpu0Load.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCpu0Load.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxCpu0Load.Location = New System.Drawing.Point(296, 5)
        Me.GroupBoxCpu0Load.Name = "GroupBoxCpu0Load"
        Me.GroupBoxCpu0Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxCpu0Load.Size = New System.Drawing.Size(103, 249)
        Me.GroupBoxCpu0Load.TabIndex = 16
        Me.GroupBoxCpu0Load.TabStop = False
        Me.GroupBoxCpu0Load.Text = "CPU 0 Load %"
        '
        'PanelCpu0Load
        '
        Me.PanelCpu0Load.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCpu0Load.BackColor = System.Drawing.Color.Black
        Me.PanelCpu0Load.Controls.Add(Me.LabelCpu0Load)
        Me.PanelCpu0Load.Controls.Add(Me.PanelMeterCpu0Load)
        Me.PanelCpu0Load.Controls.Add(Me.PanelMeterCpu0LoadBackground)
        Me.PanelCpu0Load.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelCpu0Load.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelCpu0Load.Location = New System.Drawing.Point(27, 16)
        Me.PanelCpu0Load.Name = "PanelCpu0Load"
        Me.PanelCpu0Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelCpu0Load.Size = New System.Drawing.Size(48, 224)
        Me.PanelCpu0Load.TabIndex = 0
        Me.PanelCpu0Load.TabStop = True
        '
        'LabelCpu0Load
        '
        Me.LabelCpu0Load.BackColor = System.Drawing.Color.Black
        Me.LabelCpu0Load.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCpu0Load.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCpu0Load.ForeColor = System.Drawing.Color.Lime
        Me.LabelCpu0Load.Location = New System.Drawing.Point(0, 202)
        Me.LabelCpu0Load.Name = "LabelCpu0Load"
        Me.LabelCpu0Load.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCpu0Load.Size = New System.Drawing.Size(48, 17)
        Me.LabelCpu0Load.TabIndex = 1
        Me.LabelCpu0Load.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMeterCpu0Load
        '
        Me.PanelMeterCpu0Load.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMeterCpu0Load.BackColor = System.Drawing.Color.Black
        Me.PanelMeterCpu0Load.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterCpu0Load.Name = "PanelMeterCpu0Load"
        Me.PanelMeterCpu0Load.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterCpu0Load.TabIndex = 0
        '
        'PanelMeterCpu0LoadBackground
        '
        Me.PanelMeterCpu0LoadBackground.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMeterCpu0LoadBackground.BackColor = System.Drawing.Color.Lime
        Me.PanelMeterCpu0LoadBackground.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelMeterCpu0LoadBackground.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterCpu0LoadBackground.Name = "PanelMeterCpu0LoadBackground"
        Me.PanelMeterCpu0LoadBackground.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterCpu0LoadBackground.TabIndex = 2
        '
        'GroupBoxCpuInfo
        '
        Me.GroupBoxCpuInfo.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxCpuInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBoxCpuInfo.Controls.Add(Me.TableLayoutPanelCpu)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelSocket)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelL2CacheSpeed)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelL2CacheSize)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelFsbSpeed)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelCpuSpeed)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelName)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelDescription)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelManfacturer)
        Me.GroupBoxCpuInfo.Controls.Add(Me.LabelNumCpu)
        Me.GroupBoxCpuInfo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxCpuInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCpuInfo.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxCpuInfo.Location = New System.Drawing.Point(12, 5)
        Me.GroupBoxCpuInfo.Name = "GroupBoxCpuInfo"
        Me.GroupBoxCpuInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxCpuInfo.Size = New System.Drawing.Size(272, 249)
        Me.GroupBoxCpuInfo.TabIndex = 1
        Me.GroupBoxCpuInfo.TabStop = False
        Me.GroupBoxCpuInfo.Text = "CPU Information"
        '
        'TableLayoutPanelCpu
        '
        Me.TableLayoutPanelCpu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelCpu.ColumnCount = 3
        Me.TableLayoutPanelCpu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelCpu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanelCpu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelCpu.Controls.Add(Me.PictureBoxCpu, 1, 0)
        Me.TableLayoutPanelCpu.Location = New System.Drawing.Point(4, 12)
        Me.TableLayoutPanelCpu.Name = "TableLayoutPanelCpu"
        Me.TableLayoutPanelCpu.RowCount = 1
        Me.TableLayoutPanelCpu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelCpu.Size = New System.Drawing.Size(265, 54)
        Me.TableLayoutPanelCpu.TabIndex = 0
        '
        'PictureBoxCpu
        '
        Me.PictureBoxCpu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCpu.Image = CType(resources.GetObject("PictureBoxCpu.Image"), System.Drawing.Image)
        Me.PictureBoxCpu.Location = New System.Drawing.Point(108, 3)
        Me.PictureBoxCpu.Name = "PictureBoxCpu"
        Me.PictureBoxCpu.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxCpu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxCpu.TabIndex = 9
        Me.PictureBoxCpu.TabStop = False
        '
        'LabelSocket
        '
        Me.LabelSocket.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSocket.AutoEllipsis = True
        Me.LabelSocket.ForeColor = System.Drawing.Color.Black
        Me.LabelSocket.Location = New System.Drawing.Point(6, 224)
        Me.LabelSocket.Name = "LabelSocket"
        Me.LabelSocket.Size = New System.Drawing.Size(262, 16)
        Me.LabelSocket.TabIndex = 9
        '
        'LabelL2CacheSpeed
        '
        Me.LabelL2CacheSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelL2CacheSpeed.AutoEllipsis = True
        Me.LabelL2CacheSpeed.ForeColor = System.Drawing.Color.Black
        Me.LabelL2CacheSpeed.Location = New System.Drawing.Point(6, 204)
        Me.LabelL2CacheSpeed.Name = "LabelL2CacheSpeed"
        Me.LabelL2CacheSpeed.Size = New System.Drawing.Size(262, 16)
        Me.LabelL2CacheSpeed.TabIndex = 8
        '
        'LabelL2CacheSize
        '
        Me.LabelL2CacheSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelL2CacheSize.AutoEllipsis = True
        Me.LabelL2CacheSize.ForeColor = System.Drawing.Color.Black
        Me.LabelL2CacheSize.Location = New System.Drawing.Point(6, 184)
        Me.LabelL2CacheSize.Name = "LabelL2CacheSize"
        Me.LabelL2CacheSize.Size = New System.Drawing.Size(262, 16)
        Me.LabelL2CacheSize.TabIndex = 7
        '
        'LabelFsbSpeed
        '
        Me.LabelFsbSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFsbSpeed.AutoEllipsis = True
        Me.LabelFsbSpeed.ForeColor = System.Drawing.Color.Black
        Me.LabelFsbSpeed.Location = New System.Drawing.Point(6, 164)
        Me.LabelFsbSpeed.Name = "LabelFsbSpeed"
        Me.LabelFsbSpeed.Size = New System.Drawing.Size(262, 16)
        Me.LabelFsbSpeed.TabIndex = 6
        '
        'LabelCpuSpeed
        '
        Me.LabelCpuSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCpuSpeed.AutoEllipsis = True
        Me.LabelCpuSpeed.ForeColor = System.Drawing.Color.Black
        Me.LabelCpuSpeed.Location = New System.Drawing.Point(6, 144)
        Me.LabelCpuSpeed.Name = "LabelCpuSpeed"
        Me.LabelCpuSpeed.Size = New System.Drawing.Size(262, 16)
        Me.LabelCpuSpeed.TabIndex = 5
        '
        'LabelName
        '
        Me.LabelName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelName.AutoEllipsis = True
        Me.LabelName.ForeColor = System.Drawing.Color.Black
        Me.LabelName.Location = New System.Drawing.Point(6, 124)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(262, 16)
        Me.LabelName.TabIndex = 4
        '
        'LabelDescription
        '
        Me.LabelDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescription.AutoEllipsis = True
        Me.LabelDescription.ForeColor = System.Drawing.Color.Black
        Me.LabelDescription.Location = New System.Drawing.Point(6, 104)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(262, 16)
        Me.LabelDescription.TabIndex = 3
        '
        'LabelManfacturer
        '
        Me.LabelManfacturer.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelManfacturer.AutoEllipsis = True
        Me.LabelManfacturer.ForeColor = System.Drawing.Color.Black
        Me.LabelManfacturer.Location = New System.Drawing.Point(6, 84)
        Me.LabelManfacturer.Name = "LabelManfacturer"
        Me.LabelManfacturer.Size = New System.Drawing.Size(262, 16)
        Me.LabelManfacturer.TabIndex = 2
        '
        'LabelNumCpu
        '
        Me.LabelNumCpu.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNumCpu.AutoEllipsis = True
        Me.LabelNumCpu.ForeColor = System.Drawing.Color.Black
        Me.LabelNumCpu.Location = New System.Drawing.Point(6, 64)
        Me.LabelNumCpu.Name = "LabelNumCpu"
        Me.LabelNumCpu.Size = New System.Drawing.Size(262, 16)
        Me.LabelNumCpu.TabIndex = 1
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage29.Controls.Add(Me.Panel22)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(518, 346)
        Me.TabPage29.TabIndex = 2
        Me.TabPage29.Text = "Memory info"
        Me.TabPage29.ToolTipText = "Performance setting"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel22.Controls.Add(Me.GroupBoxMeterUsedPhysicalMemory)
        Me.Panel22.Controls.Add(Me.GroupBoxMeterFreePhysicalMemory)
        Me.Panel22.Controls.Add(Me.GroupBoxUsedPageFile)
        Me.Panel22.Controls.Add(Me.GroupBoxPageFileStatus)
        Me.Panel22.Controls.Add(Me.GroupBoxAvailPage)
    End Sub

End Class
