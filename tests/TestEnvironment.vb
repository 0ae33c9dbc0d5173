''' <summary>
''' What a user's machine has before the program starts: the game folder registered under MAIN,
''' as the game's installer writes it, and the manifest that the program writes for its own exe on
''' a first start (so that the test runner is not restarted).
''' </summary>
Public Module TestEnvironment
    Public ReadOnly Property GameFolder As String = Environment.GetEnvironmentVariable("ARMA_GAME_DIR")
    Public ReadOnly Property StartupPath As String = Application.StartupPath

    Public Sub Prepare()
        Dim manifest As String = Path.GetFileName(Application.ExecutablePath) & ".manifest"
        If Not File.Exists(manifest) Then File.WriteAllText(manifest, "")
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Bohemia Interactive Studio\ArmA").SetValue("MAIN", GameFolder)
    End Sub

    ''' <summary>The program's main window, created and shown as Program.Main does.</summary>
    Public Function MainForm() As frmMain
        Dim shown As Boolean = False
        Dim main As frmMain = Ui.Run(Function()
                                         Dim frm As frmMain = My.MyProject.Forms.frmMain
                                         If Not frm.Visible Then
                                             frm.StartPosition = FormStartPosition.CenterScreen
                                             frm.Show()
                                             shown = True
                                         End If
                                         Return frm
                                     End Function)
        ' frmMain_Load leaves its loading threads (settings, lists, system figures) running; they
        ' set the controls a test is about to change, so the first show waits for them.
        If shown AndAlso Not _loaded Then
            Ui.Pump(3000)
            StartupErrors = Ui.ErrorDialogs()
        End If
        _loaded = True
        Return main
    End Function

    Private _loaded As Boolean
    ''' <summary>The error dialogs shown while the main window first loaded, whichever test showed it.</summary>
    Public Property StartupErrors As List(Of String)

    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static

    ''' <summary>A private field or WithEvents control of the form.</summary>
    Public Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim prop = obj.GetType.GetProperty(name, Hidden)
        If prop IsNot Nothing Then Return prop.GetValue(obj)
        Return obj.GetType.GetField(name, Hidden).GetValue(obj)
    End Function

    Public Sub SetMember(ByVal obj As Object, ByVal name As String, ByVal value As Object)
        obj.GetType.GetField(name, Hidden).SetValue(obj, value)
    End Sub

    ''' <summary>Calls a private method of the form, as its event or timer would.</summary>
    Public Function CallMember(ByVal obj As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return obj.GetType.GetMethod(name, Hidden).Invoke(obj, args)
    End Function
End Module
