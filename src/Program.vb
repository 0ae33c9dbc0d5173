' Sets text rendering and visual styles, then runs the default frmMain instance centred on screen.
Imports System.Windows.Forms

Module Program
    <STAThread()> _
    Public Sub Main()
        ' This must run before any window is created, or it throws.
        Application.SetCompatibleTextRenderingDefault(True)
        Application.EnableVisualStyles()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.Automatic)
        frmMain.StartPosition = FormStartPosition.CenterScreen
        Application.Run(frmMain)
    End Sub
End Module
