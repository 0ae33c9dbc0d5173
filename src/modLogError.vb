''' <summary>
''' Records an error by appending one line to ErrorLog.txt in the application folder, then can show
''' a dialog naming the module and function, with the full details in a collapsible footer.
''' </summary>
Module modLogError

    Public Sub Err_Handler(Optional ByVal vblnDisplayError As Boolean = True, Optional ByVal vstrErrNumber As String = Nothing, Optional ByVal vstrErrDescription As String = Nothing, Optional ByVal vstrModuleName As String = Nothing, Optional ByVal vstrProcName As String = Nothing)
        ' A failing step, such as a locked log file, is skipped and the next one runs, so logging
        ' problems never surface to the caller.
        On Error Resume Next
        Dim vintFile As Integer
        'Open the output file and write the error message:
        vintFile = FreeFile()
        FileOpen(vintFile, My.Application.Info.DirectoryPath & "\ErrorLog.txt", OpenMode.Append)
        ' Each WriteLine call writes one comma-separated record with strings quoted; the version's
        ' third part is Revision, not Build.
        WriteLine(vintFile, Now(), vstrErrNumber, vstrErrDescription, vstrModuleName, vstrProcName, My.Application.Info.Title & " v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision, Environ("username"), Environ("computername"))
        FileClose(vintFile)
        Dim vstrTemp As String
        vstrTemp = "Error occured: "
        vstrTemp = vstrTemp & vstrErrNumber & vbCrLf
        vstrTemp = vstrTemp & "Description: " & vstrErrDescription & vbCrLf
        vstrTemp = vstrTemp & "Module: " & vstrModuleName & vbCrLf
        vstrTemp = vstrTemp & "Function: " & vstrProcName
        ' A topmost Form2 would stay above the dialog, so it is sent back first.
        Form2.SendToBack()
        Form2.TopMost = False
        'Display message if required
        Dim VDialog1 As New ArMaTeC.Windows.Forms.VDialog()
        ' When vblnDisplayError is False the error is only logged.
        If vblnDisplayError Then
            With VDialog1
                .Owner = Nothing

                .Buttons = New ArMaTeC.Windows.Forms.VDialogButton() {New ArMaTeC.Windows.Forms.VDialogButton(ArMaTeC.Windows.Forms.VDialogResult.OK)}

                .WindowTitle = My.Application.Info.Title & " - " & "ERROR"
                .MainInstruction = "Module: " & vstrModuleName
                .MainIcon = ArMaTeC.Windows.Forms.VDialogIcon.Error
                .Content = "Function: " & vstrProcName
                .FooterIcon = ArMaTeC.Windows.Forms.VDialogIcon.Information
                .FooterText = "ArMaTeC Error Reporter."
                .ExpandedControlText = "Hide Extra Info"
                .CollapsedControlText = "Show Extra Info"
                ' The combined detail text shows only after the user expands it.
                .ExpandedInformation = vstrTemp
                .ExpandFooterArea = True
                .ExpandedByDefault = False

                .Show()
            End With
        End If

    End Sub

End Module
