Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents onlinecheckmain As System.Windows.Forms.Button
    Friend WithEvents DisableVoN As System.Windows.Forms.CheckBox
    Friend WithEvents Persistantbattle As System.Windows.Forms.CheckBox
    Friend WithEvents portmainserver As System.Windows.Forms.TextBox
    Friend WithEvents modcheck As System.Windows.Forms.CheckBox
    Friend WithEvents Netlog As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents votemissionthres As System.Windows.Forms.TextBox
    Friend WithEvents votetreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Adminpassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents motdtiner As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ListBoxservmiss As System.Windows.Forms.ListBox
    Friend WithEvents CurrentConfig1 As Dedicated_Server_ArmA.CurrentConfig
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents serverlistcontent As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowServerInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents battleeye As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As ArMaTeC.Windows.Forms.CommandLink
    Friend WithEvents btnCreate As ArMaTeC.Windows.Forms.CommandLink
    Private WithEvents Label37 As System.Windows.Forms.Label
    Private WithEvents rbAll As System.Windows.Forms.RadioButton
    Private WithEvents rbOne As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Updatedcheck As ArMaTeC.Windows.Forms.CommandLink
    Friend WithEvents createbakup As ArMaTeC.Windows.Forms.CommandLink
    Friend WithEvents CmdOpen As ArMaTeC.Windows.Forms.CommandLink
    Friend WithEvents hidd As System.Windows.Forms.TextBox
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtFormText As System.Windows.Forms.TextBox
    Friend WithEvents txtFormLoc As System.Windows.Forms.TextBox
    Friend WithEvents txtFormSize As System.Windows.Forms.TextBox
    Friend WithEvents quote As System.Windows.Forms.Label
    Friend WithEvents OpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FB As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents userconedit As System.Windows.Forms.Label
    Friend WithEvents userdisconedit As System.Windows.Forms.Label
    Friend WithEvents dubbleidedit As System.Windows.Forms.Label
    Friend WithEvents unsignededit As System.Windows.Forms.Label
    Friend WithEvents serverlogedit As System.Windows.Forms.Label
    Friend WithEvents VonQuality As System.Windows.Forms.TrackBar
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents SERVICES1 As Dedicated_Server_ArmA.Services

    Private IpEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(Environment.MachineName)
    Private dtBootTime As DateTime = Nothing
    Private _Native As NativeMethods = New NativeMethods()
    Private CheckConn As CheckInternetConnection = New CheckInternetConnection()
    Private Pen As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Red, 2.0F)
    Private mblnMonitorStandBy As Boolean = False
    Private mblnMonitorOff As Boolean = False
    Private mblnMinToTray As Boolean = False
    Private mblnStandBy As Boolean = False
    Private mblnOff As Boolean = False
    Private loading As Boolean = True
    Private sc As clsScreenCapture = New clsScreenCapture()
    Private ignoreClose As Boolean = True
    Friend screencapimage As clsImg = New clsImg()
    Private servermodchecked As Boolean = False
    Private Clientmodchecked As Boolean = False
    Private newPoint As System.Drawing.Point = Nothing

    Public Sub New()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NotifyIcon1.Icon = Me.Icon
        UPTime.Enabled = True
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnstart As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents StartSP As System.Windows.Forms.Button
    Friend WithEvents DirectPlayNoSplash As System.Windows.Forms.CheckBox
    Friend WithEvents DirectPlay As System.Windows.Forms.CheckBox
    Friend WithEvents DirectPlayusermods As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
