Module modStartUp

    Public glbFileName As String = "" ' Global to hold opened file name

    Public Sub Main(args As String())
        'If ftl then grab args (test if array has members)
        If args.Length <> 0 Then glbFileName = args(0)
        If glbFileName <> "" Then MsgBox(glbFileName)

        ' Enabling style based controls
        Application.EnableVisualStyles()
        Application.DoEvents()

        ' This runs a new frmMain, while Program.Main runs the default instance.
        Application.Run(New frmMain)
    End Sub

End Module
