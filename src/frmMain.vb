' Declares the fields, control references, Win32 imports and constants of the partial frmMain
' window class. Fields hold processor, memory, page-file and network-interface values, along with
' control references for tabs, labels, list-view columns, timers, tray icons and memory gauges.
' Win32 imports from kernel32, user32 and wininet, with their message and flag constants, reach
' window dragging, monitor power, system-menu editing, screen-saver power settings, global hot
' keys and connection state. No field has an initializer, so each starts at its type's default
' (Nothing, 0 or False) until code assigns it.
Imports System.Net
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Private Declaration "
    Private alive As String
    ''' <summary>
    ''' Nothing until a thread is created and assigned; any work it runs is off the UI thread, so it
    ''' must marshal through Invoke before touching the controls below.
    ''' </summary>
    Private oThread As Thread


    ' --> System Resource local memberss
    Private _AvailablePageFileSize As ULong
    ''' <summary>
    ''' ULong keeps memory figures unsigned and 64-bit, so values beyond Int32's 2147483647 limit
    ''' fit without overflow; the same holds for the other ULong size fields.
    ''' </summary>
    Private _AvailablePhysicalMemory As ULong
    Private _CPUAddressWidth As String
    Private _CPUDescription As String
    Private _CPUFSBSpeed As String
    Private _CPUL2CacheSize As String
    Private _CPUL2CacheSpeed As String
    ''' <summary>
    ''' Only two per-processor load fields exist, so a machine reporting more processors has no
    ''' field for the third and later loads.
    ''' </summary>
    Private _CPU0LoadPercentage As Integer
    Private _CPU1LoadPercentage As Integer

    Private _CPUManufacturer As String
    Private _CPUName As String
    Private _CPUNumberOfCPUs As Integer
    Private _CPUSocket As String
    Private _CPUSpeed As String
    ''' <summary>
    ''' A System.Management object, whose properties are read by name from a WMI query result and
    ''' come back as Object values that need converting before use.
    ''' </summary>
    Private _Info As ManagementObject
    Private _Initialized As Boolean
    Private _LastPcent As Integer
    Private _MousePosition As Point
    ''' <summary>
    ''' Single rather than Integer, so a version number with a fractional part can be held and
    ''' compared.
    ''' </summary>
    Private _OperatingSystemMajorVersion As Single
    Private _PercentFreePhysicalMemory As Integer
    Private _PercentPhysicalMemoryUsed As Integer
    Private _PercentUsedPage As Integer
    Private _TotalPageFileSize As ULong
    Private _TotalPhysicalMemory As ULong
    Private _KillProcess As String
    Private interfaces As NetworkInterface()

    ''' <summary>
    ''' Win32 SetProcessWorkingSetSize; when a process handle is passed with -1 for both min and
    ''' max, Windows trims that process's working set. The Int32 bounds limit any explicit size to
    ''' 2147483647 bytes.
    ''' </summary>
    Private Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal procHandle As IntPtr, ByVal min As Int32, ByVal max As Int32) As Boolean
#End Region

    Private _currentInterface As NetworkInterface

    Friend WithEvents mission As System.Windows.Forms.ColumnHeader
    Friend WithEvents modq As System.Windows.Forms.ColumnHeader
    Friend WithEvents mode As System.Windows.Forms.ColumnHeader
    Friend WithEvents names As System.Windows.Forms.ColumnHeader
    Friend WithEvents platform As System.Windows.Forms.ColumnHeader
    Friend WithEvents players As System.Windows.Forms.ColumnHeader
    Friend WithEvents port As System.Windows.Forms.ColumnHeader
    Friend WithEvents requiredversion As System.Windows.Forms.ColumnHeader
    Friend WithEvents state As System.Windows.Forms.ColumnHeader
    Friend WithEvents updatedat As System.Windows.Forms.ColumnHeader
    Friend WithEvents version As System.Windows.Forms.ColumnHeader
    Friend WithEvents idtype As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers may update controls
    ''' directly but block the window while they run.
    ''' </summary>
    Friend WithEvents tmrMove As System.Windows.Forms.Timer
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents butinsertbanlist As System.Windows.Forms.Button
    Friend WithEvents UPTime As System.Windows.Forms.Timer
    Friend WithEvents TabControl7 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxTotalRam As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxTotalPhysicalMemory As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxTotalPhysicalMemory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxFreeRam As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxFreePhysicalMemory As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxFreePhysicalMemory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPercentFree As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPercentFreePhysicalMemory As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxPercentFreePhysicalMemory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPercentUsed As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPercentUsedPhysicalMemory As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxPercentUsedPhysicalMemory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPhysicalMemoryStatus As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxPhysicalMemoryStatus As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxUsedRam As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxUsedPhysicalMemory As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxUsedPhysicalMemory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPageFileStatus As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxPageFileStatus As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxPageFileStatus As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxAvailPage As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxAvailablePageFile As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Container for components that need disposing with the form, such as the timers and tray
    ''' icon.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private icoPowerOn As Icon
    Private icoPowerOff As Icon
    Private icoStandBy As Icon
    Private icoMonitor As Icon
    Private mblnOldStandByStatus As Boolean
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NotifyIcon5 As System.Windows.Forms.NotifyIcon

    Private mblnOldPowerOffStatus As Boolean
    'API Calls for the Forms operations
    Private Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Private Const HTCAPTION As Int32 = 2
    'Screen saver timer
    Public Const MONITOR_OFF As Integer = 2
    Public Const MONITOR_LOWPOWER As Integer = 1
    Public Const MONITOR_ON As Integer = 0

    Private Const THUMBNAIL_DATA As Integer = &H501B
    'Methods to click and drag the form
    Private Declare Sub ReleaseCapture Lib "user32" ()
    ''' <summary>
    ''' Declared as a Sub, so whatever SendMessageA returns is discarded; window handles must be
    ''' converted to Integer to fit its parameters.
    ''' </summary>
    Public Declare Sub SendMessage Lib "user32" Alias "SendMessageA" _
(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    'System tray code
    Public Declare Auto Function SystemParametersInfo Lib "User32.dll" Alias "SystemParametersInfo" (ByVal uiAction As System.Int16, ByVal uiParam As System.Int16, ByRef pvParam As System.Int32, ByVal WinIni As System.Int16) As System.Boolean
    ''' <summary>
    ''' With bRevert False, returns a handle to the window's own copy of the system menu, which
    ''' AppendMenu and RemoveMenu can then change.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Integer, ByVal bRevert As Boolean) As Integer
    Private Declare Function AppendMenu Lib "user32" Alias "AppendMenuA" (ByVal hMenu As Integer, ByVal wFlags As Integer, ByVal wIDNewItem As Integer, ByVal lpNewItem As String) As Integer
    ''' <summary>
    ''' With MF_BYPOSITION in wFlags, nPosition is a zero-based index into the menu rather than a
    ''' command id.
    ''' </summary>
    Private Declare Function RemoveMenu Lib "user32" Alias "RemoveMenu" (ByVal hMenu As Long, ByVal nPosition As Long, ByVal wFlags As Long) As Long
    ''' <summary>
    ''' A nonzero return means Windows reports an internet connection; dwflags receives the
    ''' connection-type bits.
    ''' </summary>
    Public Declare Function InternetGetConnectedState _
        Lib "wininet.dll" (ByVal dwflags As Long, _
        ByVal dwReserved As Long) As Long

    Public Const SC_MONITORPOWER As Integer = &HF170
    Public Const WM_SYSCOMMAND As Integer = &H112

    'API used to get state of the standby mode.
    Public Const SPI_GETLOWPOWERACTIVE As Short = 83
    Public Const SPI_GETPOWEROFFACTIVE As Short = 84

    Public Const MF_BYPOSITION As Integer = &H400
    Public Const MF_REMOVE As Integer = &H1000

    'hot key 
    Private Declare Function RegisterHotKey Lib "user32" ( _
                         ByVal hwnd As IntPtr, _
                         ByVal id As Integer, _
                         ByVal fsModifiers As Integer, _
                         ByVal vk As Integer) As Integer

    ''' <summary>
    ''' The id must match the one given to RegisterHotKey for the same window, otherwise the key
    ''' stays registered.
    ''' </summary>
    Private Declare Function UnregisterHotKey Lib "user32" ( _
                         ByVal hwnd As IntPtr, _
                         ByVal id As Integer) As Integer

    ''' <summary>
    ''' Windows posts this message to the registering window each time the hot key is pressed, with
    ''' wParam carrying the hot key id.
    ''' </summary>
    Private Const WM_HOTKEY As Integer = &H312

    ''' <summary>
    ''' Microsoft.VisualBasic.Collection, whose numeric indexes start at 1, not 0.
    ''' </summary>
    Private cColContacts As Collection
    Private cIntCurContact As Integer

    'Mainly class interface

#Region "Form Move"
    Private a As Integer
    Private b As Integer

#End Region

End Class
