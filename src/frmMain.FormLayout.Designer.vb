Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'quote
        '
        Me.quote.Size = New System.Drawing.Size(13, 15)
        Me.quote.TabIndex = 402
        Me.quote.Text = """"
        Me.quote.Visible = False
        '
        'OpenDlg
        '
        Me.OpenDlg.DefaultExt = "file"
        Me.OpenDlg.FileName = "armatech.file"
        Me.OpenDlg.Filter = "armatech Backup|armatech.file"
        '
        'FB
        '
        Me.FB.Description = "Select the new path:"
        '
        'Autosavetimer
        '
        Me.Autosavetimer.Interval = 1000
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(5, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(306, 13)
        Me.Label40.TabIndex = 27
        Me.Label40.Text = "Please type  your mission names remember to remove .pbo"
        '
        'txtGameSpyServerInfo
        '
        Me.txtGameSpyServerInfo.Location = New System.Drawing.Point(488, 1)
        Me.txtGameSpyServerInfo.Multiline = True
        Me.txtGameSpyServerInfo.Name = "txtGameSpyServerInfo"
        Me.txtGameSpyServerInfo.Size = New System.Drawing.Size(10, 26)
        Me.txtGameSpyServerInfo.TabIndex = 14
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(805, 319)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(240, 237)
        Me.DataGridView1.TabIndex = 409
        Me.DataGridView1.Visible = False
        '
        'Label55
        '
        Me.Label55.DotHeight = 3
        Me.Label55.DotSpace = 0
        Me.Label55.DotWidth = 3
        Me.Label55.Location = New System.Drawing.Point(24, 505)
        Me.Label55.Name = "Label55"
        Me.Label55.OffColor = System.Drawing.Color.DarkSlateGray
        Me.Label55.OffColorShadow = System.Drawing.Color.Gray
        Me.Label55.OnColor = System.Drawing.Color.Red
        Me.Label55.OnColorShadow = System.Drawing.Color.Red
        Me.Label55.Size = New System.Drawing.Size(123, 15)
        Me.Label55.TabIndex = 408
        '
        'CurrentConfig1
        '
        Me.CurrentConfig1.BackColor = System.Drawing.SystemColors.Control
        Me.CurrentConfig1.ForeColor = System.Drawing.Color.Black
        Me.CurrentConfig1.Location = New System.Drawing.Point(-1, 0)
        Me.CurrentConfig1.Name = "CurrentConfig1"
        Me.CurrentConfig1.Size = New System.Drawing.Size(499, 310)
        Me.CurrentConfig1.TabIndex = 402
        '
        'SERVICES1
        '
        Me.SERVICES1.Location = New System.Drawing.Point(-2, -2)
        Me.SERVICES1.Name = "SERVICES1"
        Me.SERVICES1.Size = New System.Drawing.Size(514, 341)
        Me.SERVICES1.TabIndex = 0
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(245, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 22)
        Me.Button6.TabIndex = 82
        Me.Button6.Text = "Join Now"
        Me.ToolTip1.SetToolTip(Me.Button6, "Directly connect to listed server")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(989, 651)
        Me.Controls.Add(Me.hidd)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtFormText)
        Me.Controls.Add(Me.txtFormLoc)
        Me.Controls.Add(Me.txtFormSize)
        Me.Controls.Add(Me.quote)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.WebBrowser7)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.WebBrowser6)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.lblComp)
        Me.Controls.Add(Me.loadalldefaults)
        Me.Controls.Add(Me.txtIP)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser3)
        Me.Controls.Add(Me.closeserver)
        Me.Controls.Add(Me.Invisableserver)
        Me.Controls.Add(Me.AutoStartOnLoad)
        Me.Controls.Add(Me.btnpath)
        Me.Controls.Add(Me.servertates)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StartSP)
        Me.Controls.Add(Me.btnstart)
        Me.Controls.Add(Me.closearma)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelmeNix ArmA dedicated Server"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabControl6.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.VonQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TabControl9.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.TabControl10.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.TabPage36.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.serverlistcontent.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        CType(Me.screencapPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage32.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.Exif_Thumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.TabControl7.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.GroupBoxCpu1Load.ResumeLayout(False)
        Me.PanelCpu1Load.ResumeLayout(False)
        Me.GroupBoxCpu0Load.ResumeLayout(False)
        Me.PanelCpu0Load.ResumeLayout(False)
        Me.GroupBoxCpuInfo.ResumeLayout(False)
        Me.TableLayoutPanelCpu.ResumeLayout(False)
        CType(Me.PictureBoxCpu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage29.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.GroupBoxMeterUsedPhysicalMemory.ResumeLayout(False)
        Me.PanelUsedPhysicalMemory.ResumeLayout(False)
        Me.PanelMeterUsedPhysicalMemoryBackground.ResumeLayout(False)
        Me.GroupBoxMeterFreePhysicalMemory.ResumeLayout(False)
        Me.PanelFreePhysicalMemory.ResumeLayout(False)
        Me.GroupBoxUsedPageFile.ResumeLayout(False)
        Me.PanelUsedPageFile.ResumeLayout(False)
        Me.GroupBoxPageFileStatus.ResumeLayout(False)
        Me.GroupBoxPageFileStatus.PerformLayout()
        CType(Me.PictureBoxPageFileStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAvailPage.ResumeLayout(False)
        Me.GroupBoxAvailPage.PerformLayout()
        CType(Me.PictureBoxAvailablePageFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTotalPage.ResumeLayout(False)
        Me.GroupBoxTotalPage.PerformLayout()
        CType(Me.PictureBoxTotalPageFileSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTotalRam.ResumeLayout(False)
        Me.GroupBoxTotalRam.PerformLayout()
        CType(Me.PictureBoxTotalPhysicalMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFreeRam.ResumeLayout(False)
        Me.GroupBoxFreeRam.PerformLayout()
        CType(Me.PictureBoxFreePhysicalMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPercentFree.ResumeLayout(False)
        Me.GroupBoxPercentFree.PerformLayout()
        CType(Me.PictureBoxPercentFreePhysicalMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPercentUsed.ResumeLayout(False)
        Me.GroupBoxPercentUsed.PerformLayout()
        CType(Me.PictureBoxPercentUsedPhysicalMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.PictureBoxPhysicalMemoryStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUsedRam.ResumeLayout(False)
        Me.GroupBoxUsedRam.PerformLayout()
        CType(Me.PictureBoxUsedPhysicalMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage30.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contigFileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerformanceCounterCpu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerformanceCounterCpu0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
