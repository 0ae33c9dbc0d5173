Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnstart = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.cmnuExit = New System.Windows.Forms.MenuItem
        Me.DirectPlay = New System.Windows.Forms.CheckBox
        Me.DirectPlayNoSplash = New System.Windows.Forms.CheckBox
        Me.StartSP = New System.Windows.Forms.Button
        Me.DirectPlayusermods = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.servermods = New System.Windows.Forms.TextBox
        Me.closearma = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIcon3 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabControl6 = New System.Windows.Forms.TabControl
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.VonQuality = New System.Windows.Forms.TrackBar
        Me.serverlogedit = New System.Windows.Forms.Label
        Me.battleeye = New System.Windows.Forms.CheckBox
        Me.maxplayers = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Restartonerror = New System.Windows.Forms.CheckBox
        Me.reportingIP = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.servermessgae = New System.Windows.Forms.ListBox
        Me.butremovemain = New System.Windows.Forms.Button
        Me.butinsertmain = New System.Windows.Forms.Button
        Me.servername = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.VonPort = New System.Windows.Forms.TextBox
        Me.Serverlogging = New System.Windows.Forms.CheckBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.onlinecheckmain = New System.Windows.Forms.Button
        Me.DisableVoN = New System.Windows.Forms.CheckBox
        Me.Persistantbattle = New System.Windows.Forms.CheckBox
        Me.portmainserver = New System.Windows.Forms.TextBox
        Me.modcheck = New System.Windows.Forms.CheckBox
        Me.Netlog = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.votemissionthres = New System.Windows.Forms.TextBox
        Me.votetreshold = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Adminpassword = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.motdtiner = New System.Windows.Forms.TextBox
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.Label75 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TabControl9 = New System.Windows.Forms.TabControl
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.ListBoxservmiss = New System.Windows.Forms.ListBox
        Me.cadetmode = New System.Windows.Forms.CheckBox
        Me.butremovemission = New System.Windows.Forms.Button
        Me.Veteranmode = New System.Windows.Forms.CheckBox
        Me.butinsertmission = New System.Windows.Forms.Button
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.ListViewservermods = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.userconedit = New System.Windows.Forms.Label
        Me.userdisconedit = New System.Windows.Forms.Label
        Me.dubbleidedit = New System.Windows.Forms.Label
        Me.unsignededit = New System.Windows.Forms.Label
        Me.Displayunsigneddata = New System.Windows.Forms.CheckBox
        Me.displaydubbleID = New System.Windows.Forms.CheckBox
        Me.displaydisconnection = New System.Windows.Forms.CheckBox
        Me.displayconnection = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.serverpassword = New System.Windows.Forms.TextBox
        Me.autobanhacked = New System.Windows.Forms.CheckBox
        Me.autokickhacked = New System.Windows.Forms.CheckBox
        Me.Checkaddonsig = New System.Windows.Forms.CheckBox
        Me.checkfilesCB = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.butinsertfilecheck = New System.Windows.Forms.Button
        Me.butremovefilecheck = New System.Windows.Forms.Button
        Me.ListBoxfilecheck = New System.Windows.Forms.ListBox
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.butremovebanlist = New System.Windows.Forms.Button
        Me.butinsertbanlist = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.DirectSound = New System.Windows.Forms.CheckBox
        Me.nolimmitondetail = New System.Windows.Forms.CheckBox
        Me.playersettings12 = New System.Windows.Forms.Button
        Me.playersettings24 = New System.Windows.Forms.Button
        Me.playersettings32 = New System.Windows.Forms.Button
        Me.playersettings64 = New System.Windows.Forms.Button
        Me.Label67 = New System.Windows.Forms.Label
        Me.MaxCustomFileSize = New System.Windows.Forms.TextBox
        Me.MinErrorSend = New System.Windows.Forms.TextBox
        Me.serverBWmaxOver = New System.Windows.Forms.TextBox
        Me.serverBWmax = New System.Windows.Forms.TextBox
        Me.maxnonguarentpackets = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.maxguarentpackets = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.maxmessage = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.contigLabel1 = New System.Windows.Forms.Label
        Me.contigListBox2 = New System.Windows.Forms.ListBox
        Me.contigquote = New System.Windows.Forms.TextBox
        Me.contigListBox1 = New System.Windows.Forms.ListBox
        Me.contigButton4 = New System.Windows.Forms.Button
        Me.contigButton3 = New System.Windows.Forms.Button
        Me.contigTextBox1 = New System.Windows.Forms.TextBox
        Me.contigCheckBox4 = New System.Windows.Forms.CheckBox
        Me.contigCheckBox3 = New System.Windows.Forms.CheckBox
        Me.contigCheckBox2 = New System.Windows.Forms.CheckBox
        Me.contigCheckBox1 = New System.Windows.Forms.CheckBox
        Me.contigButton1 = New System.Windows.Forms.Button
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser
        Me.Label25 = New System.Windows.Forms.Label
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.TabControl10 = New System.Windows.Forms.TabControl
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.DirectPlayWindow = New System.Windows.Forms.CheckBox
        Me.DirectPlayNoWorld = New System.Windows.Forms.CheckBox
        Me.DirectPlayUser = New System.Windows.Forms.TextBox
        Me.DirectPlayIp = New System.Windows.Forms.TextBox
        Me.DirectPlayPort = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TabPage36 = New System.Windows.Forms.TabPage
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.ListViewspmods = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.tbPort = New System.Windows.Forms.TextBox
        Me.tbHost = New System.Windows.Forms.TextBox
        Me.lvParams = New System.Windows.Forms.ListView
        Me.colKey = New System.Windows.Forms.ColumnHeader
        Me.colVal = New System.Windows.Forms.ColumnHeader
        Me.lvPlayers = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colScore = New System.Windows.Forms.ColumnHeader
        Me.colPing = New System.Windows.Forms.ColumnHeader
        Me.colTime = New System.Windows.Forms.ColumnHeader
        Me.btQuery = New System.Windows.Forms.Button
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Button11 = New System.Windows.Forms.Button
        Me.joinlistserver = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.armaversion = New System.Windows.Forms.TextBox
        Me.armaport = New System.Windows.Forms.TextBox
        Me.armamode = New System.Windows.Forms.TextBox
        Me.lblPNum = New System.Windows.Forms.Label
        Me.lblFName = New System.Windows.Forms.Label
        Me.armadedicated = New System.Windows.Forms.TextBox
        Me.armacountry = New System.Windows.Forms.TextBox
        Me.armaplayers = New System.Windows.Forms.TextBox
        Me.armaplatform = New System.Windows.Forms.TextBox
        Me.armalanguage = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.armaupdatedat = New System.Windows.Forms.TextBox
        Me.armaname = New System.Windows.Forms.TextBox
        Me.armastate = New System.Windows.Forms.TextBox
        Me.armamodq = New System.Windows.Forms.TextBox
        Me.armamission = New System.Windows.Forms.TextBox
        Me.armaisland = New System.Windows.Forms.TextBox
        Me.armahost = New System.Windows.Forms.TextBox
        Me.armacreatedat = New System.Windows.Forms.TextBox
        Me.servinfolblContactNum = New System.Windows.Forms.Label
        Me.servinfobutLoad = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblLName = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.armarequiredversion = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.servinfobutPrev = New System.Windows.Forms.Button
        Me.servinfobutNext = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.armaidtype = New System.Windows.Forms.TextBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.lvwServices = New System.Windows.Forms.ListView
        Me.index = New System.Windows.Forms.ColumnHeader
        Me.Country = New System.Windows.Forms.ColumnHeader
        Me.createdat = New System.Windows.Forms.ColumnHeader
        Me.dedicated = New System.Windows.Forms.ColumnHeader
        Me.host = New System.Windows.Forms.ColumnHeader
        Me.island = New System.Windows.Forms.ColumnHeader
        Me.language = New System.Windows.Forms.ColumnHeader
        Me.mission = New System.Windows.Forms.ColumnHeader
        Me.modq = New System.Windows.Forms.ColumnHeader
        Me.mode = New System.Windows.Forms.ColumnHeader
        Me.names = New System.Windows.Forms.ColumnHeader
        Me.platform = New System.Windows.Forms.ColumnHeader
        Me.players = New System.Windows.Forms.ColumnHeader
        Me.port = New System.Windows.Forms.ColumnHeader
        Me.requiredversion = New System.Windows.Forms.ColumnHeader
        Me.state = New System.Windows.Forms.ColumnHeader
        Me.updatedat = New System.Windows.Forms.ColumnHeader
        Me.version = New System.Windows.Forms.ColumnHeader
        Me.idtype = New System.Windows.Forms.ColumnHeader
        Me.serverlistcontent = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowServerInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.TabControl8 = New System.Windows.Forms.TabControl
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.screencapPicture = New System.Windows.Forms.PictureBox
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Exif_Thumbnail = New System.Windows.Forms.PictureBox
        Me.screencaprb4 = New System.Windows.Forms.CheckBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.screencapFiletype = New System.Windows.Forms.ListBox
        Me.screencaprb1 = New System.Windows.Forms.CheckBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.screencaprb2 = New System.Windows.Forms.CheckBox
        Me.screencaprb3 = New System.Windows.Forms.CheckBox
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.TabControl7 = New System.Windows.Forms.TabControl
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.ListView3 = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ShowInterfaceDetails = New System.Windows.Forms.Button
        Me.infoTree = New System.Windows.Forms.TreeView
        Me.Label26 = New System.Windows.Forms.Label
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.GroupBoxCpu1Load = New System.Windows.Forms.GroupBox
        Me.PanelCpu1Load = New System.Windows.Forms.Panel
        Me.PanelMeterCpu1Load = New System.Windows.Forms.Panel
        Me.LabelCpu1Load = New System.Windows.Forms.Label
        Me.PanelMeterCpu1LoadBackground = New System.Windows.Forms.Panel
        Me.GroupBoxCpu0Load = New System.Windows.Forms.GroupBox
        Me.PanelCpu0Load = New System.Windows.Forms.Panel
        Me.LabelCpu0Load = New System.Windows.Forms.Label
        Me.PanelMeterCpu0Load = New System.Windows.Forms.Panel
        Me.PanelMeterCpu0LoadBackground = New System.Windows.Forms.Panel
        Me.GroupBoxCpuInfo = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanelCpu = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBoxCpu = New System.Windows.Forms.PictureBox
        Me.LabelSocket = New System.Windows.Forms.Label
        Me.LabelL2CacheSpeed = New System.Windows.Forms.Label
        Me.LabelL2CacheSize = New System.Windows.Forms.Label
        Me.LabelFsbSpeed = New System.Windows.Forms.Label
        Me.LabelCpuSpeed = New System.Windows.Forms.Label
        Me.LabelName = New System.Windows.Forms.Label
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.LabelManfacturer = New System.Windows.Forms.Label
        Me.LabelNumCpu = New System.Windows.Forms.Label
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.GroupBoxMeterUsedPhysicalMemory = New System.Windows.Forms.GroupBox
        Me.PanelUsedPhysicalMemory = New System.Windows.Forms.Panel
        Me.LabelUsedPhysicalMemory = New System.Windows.Forms.Label
        Me.PanelMeterUsedPhysicalMemoryBackground = New System.Windows.Forms.Panel
        Me.PanelMeterUsedPhysicalMemory = New System.Windows.Forms.Panel
        Me.GroupBoxMeterFreePhysicalMemory = New System.Windows.Forms.GroupBox
        Me.PanelFreePhysicalMemory = New System.Windows.Forms.Panel
        Me.PanelMeterFreePhysicalMemory = New System.Windows.Forms.Panel
        Me.LabelFreePhysicalMemory = New System.Windows.Forms.Label
        Me.PanelFreePhysicalMemoryBackground = New System.Windows.Forms.Panel
        Me.GroupBoxUsedPageFile = New System.Windows.Forms.GroupBox
        Me.PanelUsedPageFile = New System.Windows.Forms.Panel
        Me.PanelMeterUsedPageFile = New System.Windows.Forms.Panel
        Me.LabelUsedPageFile = New System.Windows.Forms.Label
        Me.PanelMeterUsedPageBackground = New System.Windows.Forms.Panel
        Me.GroupBoxPageFileStatus = New System.Windows.Forms.GroupBox
        Me.PictureBoxPageFileStatus = New System.Windows.Forms.PictureBox
        Me.TextBoxPageFileStatus = New System.Windows.Forms.TextBox
        Me.GroupBoxAvailPage = New System.Windows.Forms.GroupBox
        Me.PictureBoxAvailablePageFile = New System.Windows.Forms.PictureBox
        Me.TextBoxAvailablePageFile = New System.Windows.Forms.TextBox
        Me.GroupBoxTotalPage = New System.Windows.Forms.GroupBox
        Me.PictureBoxTotalPageFileSize = New System.Windows.Forms.PictureBox
        Me.TextBoxTotalPageFile = New System.Windows.Forms.TextBox
        Me.GroupBoxTotalRam = New System.Windows.Forms.GroupBox
        Me.PictureBoxTotalPhysicalMemory = New System.Windows.Forms.PictureBox
        Me.TextBoxTotalPhysicalMemory = New System.Windows.Forms.TextBox
        Me.GroupBoxFreeRam = New System.Windows.Forms.GroupBox
        Me.PictureBoxFreePhysicalMemory = New System.Windows.Forms.PictureBox
        Me.TextBoxFreePhysicalMemory = New System.Windows.Forms.TextBox
        Me.GroupBoxPercentFree = New System.Windows.Forms.GroupBox
        Me.PictureBoxPercentFreePhysicalMemory = New System.Windows.Forms.PictureBox
        Me.TextBoxPercentFreePhysicalMemory = New System.Windows.Forms.TextBox
        Me.GroupBoxPercentUsed = New System.Windows.Forms.GroupBox
        Me.PictureBoxPercentUsedPhysicalMemory = New System.Windows.Forms.PictureBox
        Me.TextBoxPercentUsedPhysicalMemory = New System.Windows.Forms.TextBox
        Me.GroupBoxStatus = New System.Windows.Forms.GroupBox
        Me.PictureBoxPhysicalMemoryStatus = New System.Windows.Forms.PictureBox
        Me.TextBoxPhysicalMemoryStatus = New System.Windows.Forms.TextBox
        Me.GroupBoxUsedRam = New System.Windows.Forms.GroupBox
        Me.PictureBoxUsedPhysicalMemory = New System.Windows.Forms.PictureBox
        Me.TextBoxUsedPhysicalMemory = New System.Windows.Forms.TextBox
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblLapsedSeconds = New System.Windows.Forms.Label
        Me.txtLapsedHours = New System.Windows.Forms.TextBox
        Me.lblDate = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblLapsedMinutes = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.createbakup = New ArMaTeC.Windows.Forms.CommandLink
        Me.CmdOpen = New ArMaTeC.Windows.Forms.CommandLink
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnRemove = New ArMaTeC.Windows.Forms.CommandLink
        Me.btnCreate = New ArMaTeC.Windows.Forms.CommandLink
        Me.Label37 = New System.Windows.Forms.Label
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbOne = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.autosavetime = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Updatedcheck = New ArMaTeC.Windows.Forms.CommandLink
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnpath = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.AutoStartOnLoad = New System.Windows.Forms.CheckBox
        Me.Invisableserver = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.closeserver = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.loadalldefaults = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Button32 = New System.Windows.Forms.Button
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Button35 = New System.Windows.Forms.Button
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.NotifyIcon4 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser
        Me.servertates = New System.Windows.Forms.Label
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon5 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.lblComp = New System.Windows.Forms.Label
        Me.txtIP = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.Button31 = New System.Windows.Forms.Button
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Button34 = New System.Windows.Forms.Button
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.TextBox41 = New System.Windows.Forms.Label
        Me.TextBox52 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.contigToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.contigFolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.contigTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.contigFileSystemWatcher1 = New System.IO.FileSystemWatcher
        Me.contigTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.ImageListTree = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerTimeUp = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMove = New System.Windows.Forms.Timer(Me.components)
        Me.UPTime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCpuLoad = New System.Windows.Forms.Timer(Me.components)
        Me.PerformanceCounterCpu1 = New System.Diagnostics.PerformanceCounter
        Me.PerformanceCounterCpu0 = New System.Diagnostics.PerformanceCounter
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser6 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser7 = New System.Windows.Forms.WebBrowser
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Label33 = New System.Windows.Forms.Label
        Me.hidd = New System.Windows.Forms.TextBox
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtFormText = New System.Windows.Forms.TextBox
        Me.txtFormLoc = New System.Windows.Forms.TextBox
        Me.txtFormSize = New System.Windows.Forms.TextBox
        Me.quote = New System.Windows.Forms.Label
        Me.OpenDlg = New System.Windows.Forms.OpenFileDialog
        Me.FB = New System.Windows.Forms.FolderBrowserDialog
        Me.Autosavetimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtGameSpyServerInfo = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label55 = New Dedicated_Server_ArmA.lbDotMatrix
        Me.CurrentConfig1 = New Dedicated_Server_ArmA.CurrentConfig()
        Me.SERVICES1 = New Dedicated_Server_ArmA.Services()
        Me.Button6 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.VonQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabControl9.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.TabControl10.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.serverlistcontent.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.screencapPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage32.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.Exif_Thumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBoxCpu1Load.SuspendLayout()
        Me.PanelCpu1Load.SuspendLayout()
        Me.GroupBoxCpu0Load.SuspendLayout()
        Me.PanelCpu0Load.SuspendLayout()
        Me.GroupBoxCpuInfo.SuspendLayout()
        Me.TableLayoutPanelCpu.SuspendLayout()
        CType(Me.PictureBoxCpu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage29.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBoxMeterUsedPhysicalMemory.SuspendLayout()
        Me.PanelUsedPhysicalMemory.SuspendLayout()
        Me.PanelMeterUsedPhysicalMemoryBackground.SuspendLayout()
        Me.GroupBoxMeterFreePhysicalMemory.SuspendLayout()
        Me.PanelFreePhysicalMemory.SuspendLayout()
        Me.GroupBoxUsedPageFile.SuspendLayout()
        Me.PanelUsedPageFile.SuspendLayout()
        Me.GroupBoxPageFileStatus.SuspendLayout()
        CType(Me.PictureBoxPageFileStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAvailPage.SuspendLayout()
        CType(Me.PictureBoxAvailablePageFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTotalPage.SuspendLayout()
        CType(Me.PictureBoxTotalPageFileSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTotalRam.SuspendLayout()
        CType(Me.PictureBoxTotalPhysicalMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFreeRam.SuspendLayout()
        CType(Me.PictureBoxFreePhysicalMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPercentFree.SuspendLayout()
        CType(Me.PictureBoxPercentFreePhysicalMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPercentUsed.SuspendLayout()
        CType(Me.PictureBoxPercentUsedPhysicalMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxStatus.SuspendLayout()
        CType(Me.PictureBoxPhysicalMemoryStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxUsedRam.SuspendLayout()
        CType(Me.PictureBoxUsedPhysicalMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage30.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contigFileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerformanceCounterCpu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerformanceCounterCpu0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'btnstart
        Me.btnstart.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnstart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnstart.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnstart.ForeColor = System.Drawing.Color.Black
        Me.btnstart.Location = New System.Drawing.Point(19, 126)
        Me.btnstart.Name = "btnstart"
        Me.btnstart.Size = New System.Drawing.Size(134, 19)
        Me.btnstart.TabIndex = 1
        Me.btnstart.Text = "Start Server"
        Me.ToolTip1.SetToolTip(Me.btnstart, "Start server")
        Me.btnstart.UseVisualStyleBackColor = False
        'FolderBrowserDialog1
        Me.FolderBrowserDialog1.SelectedPath = "C:\Program Files\Bohemia Interactive\ArmA"
        'Button1
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(744, 53)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 27)
        Me.Button1.TabIndex = 60
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Button1, "Help and support")
        Me.Button1.UseVisualStyleBackColor = True
        'Button3
        Me.Button3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(19, 447)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 20)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Support"
        Me.ToolTip1.SetToolTip(Me.Button3, "Support Quillon")
        Me.Button3.UseVisualStyleBackColor = False
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(192, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(500, 23)
        Me.TextBox1.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Enter your Armed Assault game directory")
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Please type  your mission names remember to remove .pbo"
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "ArmA Dedicated server"
        'ContextMenu1
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.cmnuExit})
        'MenuItem1
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Hide"
        'MenuItem2
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Minimize"
        'cmnuExit
        Me.cmnuExit.Index = 2
        Me.cmnuExit.Text = "&Exit"
        'DirectPlay
        Me.DirectPlay.AutoSize = True
        Me.DirectPlay.BackColor = System.Drawing.Color.DarkKhaki
        Me.DirectPlay.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectPlay.ForeColor = System.Drawing.Color.Black
        Me.DirectPlay.Location = New System.Drawing.Point(92, 208)
        Me.DirectPlay.Name = "DirectPlay"
        Me.DirectPlay.Size = New System.Drawing.Size(80, 17)
        Me.DirectPlay.TabIndex = 48
        Me.DirectPlay.Tag = "In ArmA this specifies Direct Play networking option"
        Me.DirectPlay.Text = "Direct play"
        Me.ToolTip1.SetToolTip(Me.DirectPlay, "Connect to a server directly")
        Me.DirectPlay.UseVisualStyleBackColor = False
        'DirectPlayNoSplash
        Me.DirectPlayNoSplash.AutoSize = True
        Me.DirectPlayNoSplash.BackColor = System.Drawing.Color.DarkKhaki
        Me.DirectPlayNoSplash.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectPlayNoSplash.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayNoSplash.Location = New System.Drawing.Point(180, 208)
        Me.DirectPlayNoSplash.Name = "DirectPlayNoSplash"
        Me.DirectPlayNoSplash.Size = New System.Drawing.Size(78, 17)
        Me.DirectPlayNoSplash.TabIndex = 47
        Me.DirectPlayNoSplash.Text = "No Splash"
        Me.ToolTip1.SetToolTip(Me.DirectPlayNoSplash, "Dont show ArmA Intro")
        Me.DirectPlayNoSplash.UseVisualStyleBackColor = False
        'StartSP
        Me.StartSP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.StartSP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartSP.ForeColor = System.Drawing.Color.Black
        Me.StartSP.Location = New System.Drawing.Point(19, 155)
        Me.StartSP.Name = "StartSP"
        Me.StartSP.Size = New System.Drawing.Size(134, 18)
        Me.StartSP.TabIndex = 2
        Me.StartSP.Text = "Start SP Game"
        Me.ToolTip1.SetToolTip(Me.StartSP, "Start Single player")
        Me.StartSP.UseVisualStyleBackColor = True
        'DirectPlayusermods
        Me.DirectPlayusermods.Enabled = False
        Me.DirectPlayusermods.ForeColor = System.Drawing.Color.Black
        Me.DirectPlayusermods.Location = New System.Drawing.Point(113, 307)
        Me.DirectPlayusermods.Name = "DirectPlayusermods"
        Me.DirectPlayusermods.Size = New System.Drawing.Size(396, 22)
        Me.DirectPlayusermods.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.DirectPlayusermods, "Enter your mods u woudl like to use seperated with ;")
        'Timer1
        Me.Timer1.Interval = 1000
        'tmrStatus
        Me.tmrStatus.Interval = 1000
        'servermods
        Me.servermods.Enabled = False
        Me.servermods.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servermods.Location = New System.Drawing.Point(93, 282)
        Me.servermods.Name = "servermods"
        Me.servermods.Size = New System.Drawing.Size(397, 22)
        Me.servermods.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.servermods, "Enter server mods seperated by ;")
        'closearma
        Me.closearma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.closearma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closearma.Location = New System.Drawing.Point(19, 395)
        Me.closearma.Name = "closearma"
        Me.closearma.Size = New System.Drawing.Size(134, 20)
        Me.closearma.TabIndex = 8
        Me.closearma.Text = "Close ArmA"
        Me.ToolTip1.SetToolTip(Me.closearma, "Close All ArmA.exe")
        Me.closearma.UseVisualStyleBackColor = True
        'Timer2
        Me.Timer2.Interval = 1000
        'NotifyIcon2
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "ArmA Server Running"
        'NotifyIcon3
        Me.NotifyIcon3.Icon = CType(resources.GetObject("NotifyIcon3.Icon"), System.Drawing.Icon)
        Me.NotifyIcon3.Text = "ArmA Dedicated server"
        'TabControl1
        Me.TabControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage24)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TabControl1.Location = New System.Drawing.Point(194, 101)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(524, 387)
        Me.TabControl1.TabIndex = 50
        'TabPage1
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(516, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ArmA Server"
        Me.TabPage1.ToolTipText = "Main Dedicated server Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        'TabControl2
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage16)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(1, 1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(513, 358)
        Me.TabControl2.TabIndex = 0
        'TabPage3
        Me.TabPage3.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.TabControl6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(505, 332)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Main info"
        Me.TabPage3.ToolTipText = "Main info"
        Me.TabPage3.UseVisualStyleBackColor = True
        'TabControl6
        Me.TabControl6.Controls.Add(Me.TabPage22)
        Me.TabControl6.Controls.Add(Me.TabPage23)
        Me.TabControl6.Location = New System.Drawing.Point(-3, -2)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(504, 332)
        Me.TabControl6.TabIndex = 107
        'TabPage22
        Me.TabPage22.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage22.Controls.Add(Me.Panel19)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(496, 306)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "Server Settings"
        Me.TabPage22.UseVisualStyleBackColor = True
        'Panel19
        Me.Panel19.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel19.Controls.Add(Me.Panel6)
        Me.Panel19.Location = New System.Drawing.Point(-6, -16)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(508, 365)
        Me.Panel19.TabIndex = 104
        'Panel6
        Me.Panel6.Controls.Add(Me.VonQuality)
        Me.Panel6.Controls.Add(Me.serverlogedit)
        Me.Panel6.Controls.Add(Me.battleeye)
        Me.Panel6.Controls.Add(Me.maxplayers)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.Restartonerror)
        Me.Panel6.Controls.Add(Me.reportingIP)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.servermessgae)
        Me.Panel6.Controls.Add(Me.butremovemain)
        Me.Panel6.Controls.Add(Me.butinsertmain)
        Me.Panel6.Controls.Add(Me.servername)
        Me.Panel6.Controls.Add(Me.Label68)
        Me.Panel6.Controls.Add(Me.VonPort)
        Me.Panel6.Controls.Add(Me.Serverlogging)
        Me.Panel6.Controls.Add(Me.Label59)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.onlinecheckmain)
        Me.Panel6.Controls.Add(Me.DisableVoN)
        Me.Panel6.Controls.Add(Me.Persistantbattle)
        Me.Panel6.Controls.Add(Me.portmainserver)
        Me.Panel6.Controls.Add(Me.modcheck)
        Me.Panel6.Controls.Add(Me.Netlog)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.votemissionthres)
        Me.Panel6.Controls.Add(Me.votetreshold)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.Adminpassword)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Controls.Add(Me.motdtiner)
        Me.Panel6.Location = New System.Drawing.Point(4, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(508, 310)
        Me.Panel6.TabIndex = 106
        'VonQuality
        Me.VonQuality.Location = New System.Drawing.Point(365, 147)
        Me.VonQuality.Name = "VonQuality"
        Me.VonQuality.Size = New System.Drawing.Size(104, 45)
        Me.VonQuality.TabIndex = 125
        Me.VonQuality.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VonQuality.Value = 8
        'serverlogedit
        Me.serverlogedit.AutoSize = True
        Me.serverlogedit.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serverlogedit.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.serverlogedit.Location = New System.Drawing.Point(339, 106)
        Me.serverlogedit.Name = "serverlogedit"
        Me.serverlogedit.Size = New System.Drawing.Size(27, 13)
        Me.serverlogedit.TabIndex = 124
        Me.serverlogedit.Text = "Edit"
        'battleeye
        Me.battleeye.AutoSize = True
        Me.battleeye.BackColor = System.Drawing.Color.DarkKhaki
        Me.battleeye.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.battleeye.ForeColor = System.Drawing.Color.Black
        Me.battleeye.Location = New System.Drawing.Point(242, 200)
        Me.battleeye.Name = "battleeye"
        Me.battleeye.Size = New System.Drawing.Size(76, 17)
        Me.battleeye.TabIndex = 114
        Me.battleeye.Text = "Battle Eye"
        Me.ToolTip1.SetToolTip(Me.battleeye, "Turns On/Off battle eye")
        Me.battleeye.UseVisualStyleBackColor = False
        'maxplayers
        Me.maxplayers.Location = New System.Drawing.Point(438, 56)
        Me.maxplayers.Name = "maxplayers"
        Me.maxplayers.Size = New System.Drawing.Size(53, 22)
        Me.maxplayers.TabIndex = 17
        Me.maxplayers.Text = "65"
        Me.ToolTip1.SetToolTip(Me.maxplayers, "Type your servers Max Players")
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(244, 1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 13)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "Port:"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(430, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 13)
        Me.Label17.TabIndex = 55
        Me.Label17.Text = "Max Players"
        'Restartonerror
        Me.Restartonerror.AutoSize = True
        Me.Restartonerror.BackColor = System.Drawing.Color.DarkKhaki
        Me.Restartonerror.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restartonerror.ForeColor = System.Drawing.Color.Black
        Me.Restartonerror.Location = New System.Drawing.Point(242, 83)
        Me.Restartonerror.Name = "Restartonerror"
        Me.Restartonerror.Size = New System.Drawing.Size(109, 17)
        Me.Restartonerror.TabIndex = 19
        Me.Restartonerror.Text = "Restart On Error"
        Me.ToolTip1.SetToolTip(Me.Restartonerror, "Restart ArmA server if it crashes")
        Me.Restartonerror.UseVisualStyleBackColor = False
        'reportingIP
        Me.reportingIP.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reportingIP.Location = New System.Drawing.Point(247, 56)
        Me.reportingIP.Name = "reportingIP"
        Me.reportingIP.Size = New System.Drawing.Size(188, 22)
        Me.reportingIP.TabIndex = 18
        Me.reportingIP.Text = "armedass.master.gamespy.com"
        Me.ToolTip1.SetToolTip(Me.reportingIP, "Type your servers Reporting ip")
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(244, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 13)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "ArmA Reporting Location"
        'servermessgae
        Me.servermessgae.BackColor = System.Drawing.Color.DarkKhaki
        Me.servermessgae.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.servermessgae.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servermessgae.Location = New System.Drawing.Point(6, 103)
        Me.servermessgae.Name = "servermessgae"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()

    End Sub

End Class
