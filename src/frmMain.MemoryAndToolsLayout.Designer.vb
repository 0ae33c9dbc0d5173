Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Panel22.Controls.Add(Me.GroupBoxTotalPage)
        Me.Panel22.Controls.Add(Me.GroupBoxTotalRam)
        Me.Panel22.Controls.Add(Me.GroupBoxFreeRam)
        Me.Panel22.Controls.Add(Me.GroupBoxPercentFree)
        Me.Panel22.Controls.Add(Me.GroupBoxPercentUsed)
        Me.Panel22.Controls.Add(Me.GroupBoxStatus)
        Me.Panel22.Controls.Add(Me.GroupBoxUsedRam)
        Me.Panel22.Location = New System.Drawing.Point(-7, -2)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(519, 341)
        Me.Panel22.TabIndex = 203
        '
        'GroupBoxMeterUsedPhysicalMemory
        '
        Me.GroupBoxMeterUsedPhysicalMemory.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxMeterUsedPhysicalMemory.Controls.Add(Me.PanelUsedPhysicalMemory)
        Me.GroupBoxMeterUsedPhysicalMemory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxMeterUsedPhysicalMemory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxMeterUsedPhysicalMemory.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxMeterUsedPhysicalMemory.Location = New System.Drawing.Point(12, 5)
        Me.GroupBoxMeterUsedPhysicalMemory.Name = "GroupBoxMeterUsedPhysicalMemory"
        Me.GroupBoxMeterUsedPhysicalMemory.Size = New System.Drawing.Size(80, 249)
        Me.GroupBoxMeterUsedPhysicalMemory.TabIndex = 0
        Me.GroupBoxMeterUsedPhysicalMemory.TabStop = False
        Me.GroupBoxMeterUsedPhysicalMemory.Text = "Used Memory %"
        '
        'PanelUsedPhysicalMemory
        '
        Me.PanelUsedPhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.PanelUsedPhysicalMemory.Controls.Add(Me.LabelUsedPhysicalMemory)
        Me.PanelUsedPhysicalMemory.Controls.Add(Me.PanelMeterUsedPhysicalMemory)
        Me.PanelUsedPhysicalMemory.Controls.Add(Me.PanelMeterUsedPhysicalMemoryBackground)
        Me.PanelUsedPhysicalMemory.Location = New System.Drawing.Point(16, 16)
        Me.PanelUsedPhysicalMemory.Name = "PanelUsedPhysicalMemory"
        Me.PanelUsedPhysicalMemory.Size = New System.Drawing.Size(48, 224)
        Me.PanelUsedPhysicalMemory.TabIndex = 0
        '
        'LabelUsedPhysicalMemory
        '
        Me.LabelUsedPhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.LabelUsedPhysicalMemory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUsedPhysicalMemory.ForeColor = System.Drawing.Color.Lime
        Me.LabelUsedPhysicalMemory.Location = New System.Drawing.Point(0, 202)
        Me.LabelUsedPhysicalMemory.Name = "LabelUsedPhysicalMemory"
        Me.LabelUsedPhysicalMemory.Size = New System.Drawing.Size(48, 17)
        Me.LabelUsedPhysicalMemory.TabIndex = 1
        Me.LabelUsedPhysicalMemory.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMeterUsedPhysicalMemory
        '
        Me.PanelMeterUsedPhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.PanelMeterUsedPhysicalMemory.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterUsedPhysicalMemory.Name = "PanelMeterUsedPhysicalMemory"
        Me.PanelMeterUsedPhysicalMemory.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterUsedPhysicalMemory.TabIndex = 0
        '
        'PanelMeterUsedPhysicalMemoryBackground
        '
        Me.PanelMeterUsedPhysicalMemoryBackground.BackColor = System.Drawing.Color.Lime
        Me.PanelMeterUsedPhysicalMemoryBackground.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterUsedPhysicalMemoryBackground.Name = "PanelMeterUsedPhysicalMemoryBackground"
        Me.PanelMeterUsedPhysicalMemoryBackground.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterUsedPhysicalMemoryBackground.TabIndex = 2
        '
        'GroupBoxMeterFreePhysicalMemory
        '
        Me.GroupBoxMeterFreePhysicalMemory.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxMeterFreePhysicalMemory.Controls.Add(Me.PanelFreePhysicalMemory)
        Me.GroupBoxMeterFreePhysicalMemory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxMeterFreePhysicalMemory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxMeterFreePhysicalMemory.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxMeterFreePhysicalMemory.Location = New System.Drawing.Point(96, 5)
        Me.GroupBoxMeterFreePhysicalMemory.Name = "GroupBoxMeterFreePhysicalMemory"
        Me.GroupBoxMeterFreePhysicalMemory.Size = New System.Drawing.Size(80, 249)
        Me.GroupBoxMeterFreePhysicalMemory.TabIndex = 1
        Me.GroupBoxMeterFreePhysicalMemory.TabStop = False
        Me.GroupBoxMeterFreePhysicalMemory.Text = "Free Memory %"
        '
        'PanelFreePhysicalMemory
        '
        Me.PanelFreePhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.PanelFreePhysicalMemory.Controls.Add(Me.LabelFreePhysicalMemory)
        Me.PanelFreePhysicalMemory.Controls.Add(Me.PanelMeterFreePhysicalMemory)
        Me.PanelFreePhysicalMemory.Controls.Add(Me.PanelFreePhysicalMemoryBackground)
        Me.PanelFreePhysicalMemory.Location = New System.Drawing.Point(16, 16)
        Me.PanelFreePhysicalMemory.Name = "PanelFreePhysicalMemory"
        Me.PanelFreePhysicalMemory.Size = New System.Drawing.Size(48, 224)
        Me.PanelFreePhysicalMemory.TabIndex = 0
        '
        'LabelFreePhysicalMemory
        '
        Me.LabelFreePhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.LabelFreePhysicalMemory.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFreePhysicalMemory.ForeColor = System.Drawing.Color.Lime
        Me.LabelFreePhysicalMemory.Location = New System.Drawing.Point(0, 202)
        Me.LabelFreePhysicalMemory.Name = "LabelFreePhysicalMemory"
        Me.LabelFreePhysicalMemory.Size = New System.Drawing.Size(48, 17)
        Me.LabelFreePhysicalMemory.TabIndex = 1
        Me.LabelFreePhysicalMemory.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMeterFreePhysicalMemory
        '
        Me.PanelMeterFreePhysicalMemory.BackColor = System.Drawing.Color.Black
        Me.PanelMeterFreePhysicalMemory.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterFreePhysicalMemory.Name = "PanelMeterFreePhysicalMemory"
        Me.PanelMeterFreePhysicalMemory.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterFreePhysicalMemory.TabIndex = 0
        '
        'PanelFreePhysicalMemoryBackground
        '
        Me.PanelFreePhysicalMemoryBackground.BackColor = System.Drawing.Color.Lime
        Me.PanelFreePhysicalMemoryBackground.Location = New System.Drawing.Point(8, 12)
        Me.PanelFreePhysicalMemoryBackground.Name = "PanelFreePhysicalMemoryBackground"
        Me.PanelFreePhysicalMemoryBackground.Size = New System.Drawing.Size(32, 185)
        Me.PanelFreePhysicalMemoryBackground.TabIndex = 2
        '
        'GroupBoxUsedPageFile
        '
        Me.GroupBoxUsedPageFile.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxUsedPageFile.Controls.Add(Me.PanelUsedPageFile)
        Me.GroupBoxUsedPageFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBoxUsedPageFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxUsedPageFile.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxUsedPageFile.Location = New System.Drawing.Point(180, 5)
        Me.GroupBoxUsedPageFile.Name = "GroupBoxUsedPageFile"
        Me.GroupBoxUsedPageFile.Size = New System.Drawing.Size(80, 249)
        Me.GroupBoxUsedPageFile.TabIndex = 2
        Me.GroupBoxUsedPageFile.TabStop = False
        Me.GroupBoxUsedPageFile.Text = "Used Page File %"
        '
        'PanelUsedPageFile
        '
        Me.PanelUsedPageFile.BackColor = System.Drawing.Color.Black
        Me.PanelUsedPageFile.Controls.Add(Me.LabelUsedPageFile)
        Me.PanelUsedPageFile.Controls.Add(Me.PanelMeterUsedPageFile)
        Me.PanelUsedPageFile.Controls.Add(Me.PanelMeterUsedPageBackground)
        Me.PanelUsedPageFile.Location = New System.Drawing.Point(16, 16)
        Me.PanelUsedPageFile.Name = "PanelUsedPageFile"
        Me.PanelUsedPageFile.Size = New System.Drawing.Size(48, 224)
        Me.PanelUsedPageFile.TabIndex = 0
        '
        'LabelUsedPageFile
        '
        Me.LabelUsedPageFile.BackColor = System.Drawing.Color.Black
        Me.LabelUsedPageFile.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUsedPageFile.ForeColor = System.Drawing.Color.Lime
        Me.LabelUsedPageFile.Location = New System.Drawing.Point(0, 202)
        Me.LabelUsedPageFile.Name = "LabelUsedPageFile"
        Me.LabelUsedPageFile.Size = New System.Drawing.Size(48, 17)
        Me.LabelUsedPageFile.TabIndex = 1
        Me.LabelUsedPageFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelMeterUsedPageFile
        '
        Me.PanelMeterUsedPageFile.BackColor = System.Drawing.Color.Black
        Me.PanelMeterUsedPageFile.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterUsedPageFile.Name = "PanelMeterUsedPageFile"
        Me.PanelMeterUsedPageFile.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterUsedPageFile.TabIndex = 0
        '
        'PanelMeterUsedPageBackground
        '
        Me.PanelMeterUsedPageBackground.BackColor = System.Drawing.Color.Lime
        Me.PanelMeterUsedPageBackground.Location = New System.Drawing.Point(8, 12)
        Me.PanelMeterUsedPageBackground.Name = "PanelMeterUsedPageBackground"
        Me.PanelMeterUsedPageBackground.Size = New System.Drawing.Size(32, 185)
        Me.PanelMeterUsedPageBackground.TabIndex = 2
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxStatus.Controls.Add(Me.PictureBoxPhysicalMemoryStatus)
        Me.GroupBoxStatus.Controls.Add(Me.TextBoxPhysicalMemoryStatus)
        Me.GroupBoxStatus.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStatus.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxStatus.Location = New System.Drawing.Point(266, 5)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(246, 46)
        Me.GroupBoxStatus.TabIndex = 3
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "Memory Status"
        '
        'PictureBoxPhysicalMemoryStatus
        '
        Me.PictureBoxPhysicalMemoryStatus.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxPhysicalMemoryStatus.Name = "PictureBoxPhysicalMemoryStatus"
        Me.PictureBoxPhysicalMemoryStatus.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxPhysicalMemoryStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPhysicalMemoryStatus.TabIndex = 0
        Me.PictureBoxPhysicalMemoryStatus.TabStop = False
        '
        'TextBoxPhysicalMemoryStatus
        '
        Me.TextBoxPhysicalMemoryStatus.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxPhysicalMemoryStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPhysicalMemoryStatus.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxPhysicalMemoryStatus.Name = "TextBoxPhysicalMemoryStatus"
        Me.TextBoxPhysicalMemoryStatus.ReadOnly = True
        Me.TextBoxPhysicalMemoryStatus.Size = New System.Drawing.Size(210, 15)
        Me.TextBoxPhysicalMemoryStatus.TabIndex = 1
        '
        'GroupBoxTotalRam
        '
        Me.GroupBoxTotalRam.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxTotalRam.Controls.Add(Me.PictureBoxTotalPhysicalMemory)
        Me.GroupBoxTotalRam.Controls.Add(Me.TextBoxTotalPhysicalMemory)
        Me.GroupBoxTotalRam.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTotalRam.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxTotalRam.Location = New System.Drawing.Point(266, 55)
        Me.GroupBoxTotalRam.Name = "GroupBoxTotalRam"
        Me.GroupBoxTotalRam.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxTotalRam.TabIndex = 4
        Me.GroupBoxTotalRam.TabStop = False
        Me.GroupBoxTotalRam.Text = "Total Physical Memory"
        '
        'PictureBoxTotalPhysicalMemory
        '
        Me.PictureBoxTotalPhysicalMemory.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxTotalPhysicalMemory.Name = "PictureBoxTotalPhysicalMemory"
        Me.PictureBoxTotalPhysicalMemory.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxTotalPhysicalMemory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTotalPhysicalMemory.TabIndex = 0
        Me.PictureBoxTotalPhysicalMemory.TabStop = False
        '
        'TextBoxTotalPhysicalMemory
        '
        Me.TextBoxTotalPhysicalMemory.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxTotalPhysicalMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTotalPhysicalMemory.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxTotalPhysicalMemory.Name = "TextBoxTotalPhysicalMemory"
        Me.TextBoxTotalPhysicalMemory.ReadOnly = True
        Me.TextBoxTotalPhysicalMemory.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxTotalPhysicalMemory.TabIndex = 1
        '
        'GroupBoxFreeRam
        '
        Me.GroupBoxFreeRam.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxFreeRam.Controls.Add(Me.PictureBoxFreePhysicalMemory)
        Me.GroupBoxFreeRam.Controls.Add(Me.TextBoxFreePhysicalMemory)
        Me.GroupBoxFreeRam.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxFreeRam.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxFreeRam.Location = New System.Drawing.Point(392, 55)
        Me.GroupBoxFreeRam.Name = "GroupBoxFreeRam"
        Me.GroupBoxFreeRam.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxFreeRam.TabIndex = 5
        Me.GroupBoxFreeRam.TabStop = False
        Me.GroupBoxFreeRam.Text = "Free Physical Memory"
        '
        'PictureBoxFreePhysicalMemory
        '
        Me.PictureBoxFreePhysicalMemory.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxFreePhysicalMemory.Name = "PictureBoxFreePhysicalMemory"
        Me.PictureBoxFreePhysicalMemory.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxFreePhysicalMemory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxFreePhysicalMemory.TabIndex = 0
        Me.PictureBoxFreePhysicalMemory.TabStop = False
        '
        'TextBoxFreePhysicalMemory
        '
        Me.TextBoxFreePhysicalMemory.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxFreePhysicalMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxFreePhysicalMemory.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxFreePhysicalMemory.Name = "TextBoxFreePhysicalMemory"
        Me.TextBoxFreePhysicalMemory.ReadOnly = True
        Me.TextBoxFreePhysicalMemory.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxFreePhysicalMemory.TabIndex = 1
        '
        'GroupBoxUsedRam
        '
        Me.GroupBoxUsedRam.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxUsedRam.Controls.Add(Me.PictureBoxUsedPhysicalMemory)
        Me.GroupBoxUsedRam.Controls.Add(Me.TextBoxUsedPhysicalMemory)
        Me.GroupBoxUsedRam.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxUsedRam.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxUsedRam.Location = New System.Drawing.Point(266, 105)
        Me.GroupBoxUsedRam.Name = "GroupBoxUsedRam"
        Me.GroupBoxUsedRam.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxUsedRam.TabIndex = 6
        Me.GroupBoxUsedRam.TabStop = False
        Me.GroupBoxUsedRam.Text = "Used Physical Memory"
        '
        'PictureBoxUsedPhysicalMemory
        '
        Me.PictureBoxUsedPhysicalMemory.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxUsedPhysicalMemory.Name = "PictureBoxUsedPhysicalMemory"
        Me.PictureBoxUsedPhysicalMemory.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxUsedPhysicalMemory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxUsedPhysicalMemory.TabIndex = 0
        Me.PictureBoxUsedPhysicalMemory.TabStop = False
        '
        'TextBoxUsedPhysicalMemory
        '
        Me.TextBoxUsedPhysicalMemory.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxUsedPhysicalMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUsedPhysicalMemory.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxUsedPhysicalMemory.Name = "TextBoxUsedPhysicalMemory"
        Me.TextBoxUsedPhysicalMemory.ReadOnly = True
        Me.TextBoxUsedPhysicalMemory.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxUsedPhysicalMemory.TabIndex = 1
        '
        'GroupBoxPercentFree
        '
        Me.GroupBoxPercentFree.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxPercentFree.Controls.Add(Me.PictureBoxPercentFreePhysicalMemory)
        Me.GroupBoxPercentFree.Controls.Add(Me.TextBoxPercentFreePhysicalMemory)
        Me.GroupBoxPercentFree.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPercentFree.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxPercentFree.Location = New System.Drawing.Point(392, 105)
        Me.GroupBoxPercentFree.Name = "GroupBoxPercentFree"
        Me.GroupBoxPercentFree.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxPercentFree.TabIndex = 7
        Me.GroupBoxPercentFree.TabStop = False
        Me.GroupBoxPercentFree.Text = "Free Memory %"
        '
        'PictureBoxPercentFreePhysicalMemory
        '
        Me.PictureBoxPercentFreePhysicalMemory.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxPercentFreePhysicalMemory.Name = "PictureBoxPercentFreePhysicalMemory"
        Me.PictureBoxPercentFreePhysicalMemory.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxPercentFreePhysicalMemory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPercentFreePhysicalMemory.TabIndex = 0
        Me.PictureBoxPercentFreePhysicalMemory.TabStop = False
        '
        'TextBoxPercentFreePhysicalMemory
        '
        Me.TextBoxPercentFreePhysicalMemory.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxPercentFreePhysicalMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPercentFreePhysicalMemory.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxPercentFreePhysicalMemory.Name = "TextBoxPercentFreePhysicalMemory"
        Me.TextBoxPercentFreePhysicalMemory.ReadOnly = True
        Me.TextBoxPercentFreePhysicalMemory.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxPercentFreePhysicalMemory.TabIndex = 1
        '
        'GroupBoxPercentUsed
        '
        Me.GroupBoxPercentUsed.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxPercentUsed.Controls.Add(Me.PictureBoxPercentUsedPhysicalMemory)
        Me.GroupBoxPercentUsed.Controls.Add(Me.TextBoxPercentUsedPhysicalMemory)
        Me.GroupBoxPercentUsed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPercentUsed.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxPercentUsed.Location = New System.Drawing.Point(266, 155)
        Me.GroupBoxPercentUsed.Name = "GroupBoxPercentUsed"
        Me.GroupBoxPercentUsed.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxPercentUsed.TabIndex = 8
        Me.GroupBoxPercentUsed.TabStop = False
        Me.GroupBoxPercentUsed.Text = "Used Memory %"
        '
        'PictureBoxPercentUsedPhysicalMemory
        '
        Me.PictureBoxPercentUsedPhysicalMemory.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxPercentUsedPhysicalMemory.Name = "PictureBoxPercentUsedPhysicalMemory"
        Me.PictureBoxPercentUsedPhysicalMemory.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxPercentUsedPhysicalMemory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPercentUsedPhysicalMemory.TabIndex = 0
        Me.PictureBoxPercentUsedPhysicalMemory.TabStop = False
        '
        'TextBoxPercentUsedPhysicalMemory
        '
        Me.TextBoxPercentUsedPhysicalMemory.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxPercentUsedPhysicalMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPercentUsedPhysicalMemory.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxPercentUsedPhysicalMemory.Name = "TextBoxPercentUsedPhysicalMemory"
        Me.TextBoxPercentUsedPhysicalMemory.ReadOnly = True
        Me.TextBoxPercentUsedPhysicalMemory.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxPercentUsedPhysicalMemory.TabIndex = 1
        '
        'GroupBoxPageFileStatus
        '
        Me.GroupBoxPageFileStatus.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxPageFileStatus.Controls.Add(Me.PictureBoxPageFileStatus)
        Me.GroupBoxPageFileStatus.Controls.Add(Me.TextBoxPageFileStatus)
        Me.GroupBoxPageFileStatus.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPageFileStatus.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxPageFileStatus.Location = New System.Drawing.Point(392, 155)
        Me.GroupBoxPageFileStatus.Name = "GroupBoxPageFileStatus"
        Me.GroupBoxPageFileStatus.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxPageFileStatus.TabIndex = 9
        Me.GroupBoxPageFileStatus.TabStop = False
        Me.GroupBoxPageFileStatus.Text = "Page File Status"
        '
        'PictureBoxPageFileStatus
        '
        Me.PictureBoxPageFileStatus.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxPageFileStatus.Name = "PictureBoxPageFileStatus"
        Me.PictureBoxPageFileStatus.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxPageFileStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPageFileStatus.TabIndex = 0
        Me.PictureBoxPageFileStatus.TabStop = False
        '
        'TextBoxPageFileStatus
        '
        Me.TextBoxPageFileStatus.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxPageFileStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPageFileStatus.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxPageFileStatus.Name = "TextBoxPageFileStatus"
        Me.TextBoxPageFileStatus.ReadOnly = True
        Me.TextBoxPageFileStatus.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxPageFileStatus.TabIndex = 1
        '
        'GroupBoxTotalPage
        '
        Me.GroupBoxTotalPage.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxTotalPage.Controls.Add(Me.PictureBoxTotalPageFileSize)
        Me.GroupBoxTotalPage.Controls.Add(Me.TextBoxTotalPageFile)
        Me.GroupBoxTotalPage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTotalPage.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxTotalPage.Location = New System.Drawing.Point(266, 205)
        Me.GroupBoxTotalPage.Name = "GroupBoxTotalPage"
        Me.GroupBoxTotalPage.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxTotalPage.TabIndex = 10
        Me.GroupBoxTotalPage.TabStop = False
        Me.GroupBoxTotalPage.Text = "Total Page File"
        '
        'PictureBoxTotalPageFileSize
        '
        Me.PictureBoxTotalPageFileSize.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxTotalPageFileSize.Name = "PictureBoxTotalPageFileSize"
        Me.PictureBoxTotalPageFileSize.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxTotalPageFileSize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTotalPageFileSize.TabIndex = 0
        Me.PictureBoxTotalPageFileSize.TabStop = False
        '
        'TextBoxTotalPageFile
        '
        Me.TextBoxTotalPageFile.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxTotalPageFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxTotalPageFile.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxTotalPageFile.Name = "TextBoxTotalPageFile"
        Me.TextBoxTotalPageFile.ReadOnly = True
        Me.TextBoxTotalPageFile.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxTotalPageFile.TabIndex = 1
        '
        'GroupBoxAvailPage
        '
        Me.GroupBoxAvailPage.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxAvailPage.Controls.Add(Me.PictureBoxAvailablePageFile)
        Me.GroupBoxAvailPage.Controls.Add(Me.TextBoxAvailablePageFile)
        Me.GroupBoxAvailPage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAvailPage.ForeColor = System.Drawing.Color.Black
        Me.GroupBoxAvailPage.Location = New System.Drawing.Point(392, 205)
        Me.GroupBoxAvailPage.Name = "GroupBoxAvailPage"
        Me.GroupBoxAvailPage.Size = New System.Drawing.Size(120, 46)
        Me.GroupBoxAvailPage.TabIndex = 11
        Me.GroupBoxAvailPage.TabStop = False
        Me.GroupBoxAvailPage.Text = "Available Page File"
        '
        'PictureBoxAvailablePageFile
        '
        Me.PictureBoxAvailablePageFile.Location = New System.Drawing.Point(6, 20)
        Me.PictureBoxAvailablePageFile.Name = "PictureBoxAvailablePageFile"
        Me.PictureBoxAvailablePageFile.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxAvailablePageFile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAvailablePageFile.TabIndex = 0
        Me.PictureBoxAvailablePageFile.TabStop = False
        '
        'TextBoxAvailablePageFile
        '
        Me.TextBoxAvailablePageFile.BackColor = System.Drawing.Color.DarkKhaki
        Me.TextBoxAvailablePageFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAvailablePageFile.Location = New System.Drawing.Point(30, 22)
        Me.TextBoxAvailablePageFile.Name = "TextBoxAvailablePageFile"
        Me.TextBoxAvailablePageFile.ReadOnly = True
        Me.TextBoxAvailablePageFile.Size = New System.Drawing.Size(84, 15)
        Me.TextBoxAvailablePageFile.TabIndex = 1
        '
        'TabPage30
        '
        Me.TabPage30.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage30.Controls.Add(Me.Panel23)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(518, 346)
        Me.TabPage30.TabIndex = 3
        Me.TabPage30.Text = "Uptime"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel23.Controls.Add(Me.lblDate)
        Me.Panel23.Controls.Add(Me.txtDate)
        Me.Panel23.Controls.Add(Me.lblTime)
        Me.Panel23.Controls.Add(Me.TextBox19)
        Me.Panel23.Controls.Add(Me.Label12)
        Me.Panel23.Controls.Add(Me.txtLapsedHours)
        Me.Panel23.Controls.Add(Me.lblLapsedMinutes)
        Me.Panel23.Controls.Add(Me.TextBox20)
        Me.Panel23.Controls.Add(Me.lblLapsedSeconds)
        Me.Panel23.Controls.Add(Me.TextBox21)
        Me.Panel23.Location = New System.Drawing.Point(-2, -2)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(519, 341)
        Me.Panel23.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(20, 23)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Boot date:"
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(130, 20)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(220, 22)
        Me.txtDate.TabIndex = 1
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(20, 53)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.TabIndex = 2
        Me.lblTime.Text = "Boot time:"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(130, 50)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(220, 22)
        Me.TextBox19.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(20, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Hours since boot:"
        '
        'txtLapsedHours
        '
        Me.txtLapsedHours.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLapsedHours.Location = New System.Drawing.Point(130, 100)
        Me.txtLapsedHours.Name = "txtLapsedHours"
        Me.txtLapsedHours.ReadOnly = True
        Me.txtLapsedHours.Size = New System.Drawing.Size(60, 22)
        Me.txtLapsedHours.TabIndex = 5
        '
        'lblLapsedMinutes
        '
        Me.lblLapsedMinutes.AutoSize = True
        Me.lblLapsedMinutes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLapsedMinutes.Location = New System.Drawing.Point(20, 133)
        Me.lblLapsedMinutes.Name = "lblLapsedMinutes"
        Me.lblLapsedMinutes.TabIndex = 6
        Me.lblLapsedMinutes.Text = "Minutes:"
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(130, 130)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(60, 22)
        Me.TextBox20.TabIndex = 7
        '
        'lblLapsedSeconds
        '
        Me.lblLapsedSeconds.AutoSize = True
        Me.lblLapsedSeconds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLapsedSeconds.Location = New System.Drawing.Point(20, 163)
        Me.lblLapsedSeconds.Name = "lblLapsedSeconds"
        Me.lblLapsedSeconds.TabIndex = 8
        Me.lblLapsedSeconds.Text = "Seconds:"
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(130, 160)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(60, 22)
        Me.TextBox21.TabIndex = 9
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.Panel17)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(518, 346)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Name = "Panel17"
        Me.Panel17.TabIndex = 0
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage27.Controls.Add(Me.Panel24)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(518, 346)
        Me.TabPage27.TabIndex = 6
        Me.TabPage27.Text = "Services"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel24.Controls.Add(Me.SERVICES1)
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(514, 341)
        Me.Panel24.TabIndex = 0
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage13.Controls.Add(Me.WebBrowser5)
        Me.TabPage13.Controls.Add(Me.Panel9)
        Me.TabPage13.Location = New System.Drawing.Point(4, 25)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(516, 358)
        Me.TabPage13.TabIndex = 7
        Me.TabPage13.Text = "Chat"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'WebBrowser5
        '
        Me.WebBrowser5.Location = New System.Drawing.Point(0, 36)
        Me.WebBrowser5.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser5.Name = "WebBrowser5"
        Me.WebBrowser5.Size = New System.Drawing.Size(514, 320)
        Me.WebBrowser5.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel9.Controls.Add(Me.Label56)
        Me.Panel9.Controls.Add(Me.Button15)
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(514, 36)
        Me.Panel9.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 11)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Clan chat"
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(420, 6)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(85, 24)
        Me.Button15.TabIndex = 1
        Me.Button15.Text = "Open chat"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TabPage24
        '
        Me.TabPage24.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage24.Controls.Add(Me.Panel21)
        Me.TabPage24.Location = New System.Drawing.Point(4, 25)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(516, 358)
        Me.TabPage24.TabIndex = 8
        Me.TabPage24.Text = "Settings"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel21.Controls.Add(Me.GroupBox3)
        Me.Panel21.Controls.Add(Me.GroupBox4)
        Me.Panel21.Controls.Add(Me.GroupBox1)
        Me.Panel21.Controls.Add(Me.GroupBox2)
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(514, 356)
        Me.Panel21.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.createbakup)
        Me.GroupBox1.Controls.Add(Me.CmdOpen)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 70)
        Me.GroupBox1.TabIndex = 397
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup and restore settings"
        '
        'createbakup
        '
        Me.createbakup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.createbakup.Location = New System.Drawing.Point(8, 20)
        Me.createbakup.Name = "createbakup"
        Me.createbakup.Size = New System.Drawing.Size(222, 41)
        Me.createbakup.TabIndex = 0
        Me.createbakup.Text = "Backup settings"
        '
        'CmdOpen
        '
        Me.CmdOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdOpen.Location = New System.Drawing.Point(250, 20)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.Size = New System.Drawing.Size(222, 41)
        Me.CmdOpen.TabIndex = 1
        Me.CmdOpen.Text = "Restore settings"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnRemove)
        Me.GroupBox2.Controls.Add(Me.btnCreate)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.rbAll)
        Me.GroupBox2.Controls.Add(Me.rbOne)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 190)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 96)
        Me.GroupBox2.TabIndex = 398
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Desktop shortcut"
        '
        'btnRemove
        '
        Me.btnRemove.Enabled = False
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.Location = New System.Drawing.Point(250, 44)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(222, 41)
        Me.btnRemove.TabIndex = 397
        Me.btnRemove.Text = "Remove shortcut"
        '
        'btnCreate
        '
        Me.btnCreate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCreate.Location = New System.Drawing.Point(8, 44)
    End Sub

End Class
