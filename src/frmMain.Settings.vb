' Provides the main form's settings logic: it runs contig.exe, keeps the list of paths that
' contig.exe works on, and stores the server options in the registry. A button writes a batch file
' that runs contig.exe on the selected folder and sends the output to output.txt. The batch file
' then writes a DONE marker to outputtext.txt. contigTimer1 polls for that marker and then loads
' the output into a second list. loadsettings and savesettings read and write the same value names
' through regGetValue and regSetValue, which open a key under HKEY_LOCAL_MACHINE on each call.
' Registry values are stored as text and converted back when they are assigned to control
' properties.
Imports System.ServiceProcess
Imports System.Management
Imports System.Threading
Imports System.Net.Mail
Imports System.Net.Sockets
Imports ArMaTeC.Windows.Forms
Imports ArMaTeC.Mail
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Permissions
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Deployment
Imports System.Deployment.Application
Imports System.Object
Imports System.Xml.XPath
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'II__CONTIG PREFS____II'
    Private Sub contigButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contigButton1.Click

        ' Any exception in the steps below ends the run and is shown in a dialog. No batch file is
        ' started after a failure.
        Try
            ' The user is asked only when a Contig process already exists. Cancel launches no
            ' other run.
            If isProcessRunning("Contig", False, "") = True Then
                With New VDialog
                    .Owner = Nothing
                    .Buttons = {New VDialogButton(VDialogResult.OK), New VDialogButton(VDialogResult.Cancel)}
                    .WindowTitle = My.Application.Info.Title
                    .MainInstruction = "Would you like to run more then one Contig session at once"
                    .MainIcon = VDialogIcon.Information
                    .Content = "Multi Contig."
                    .FooterIcon = VDialogIcon.Information
                    .FooterText = "Multi Contig."
                    .Show()
                    If .Result = MsgBoxResult.Ok Then
                        isProcessRunning("Contig", True, "")
                    Else
                        Exit Sub
                    End If
                End With
            End If

            ' Each switch string stays empty unless its checkbox is ticked, so an unticked option
            ' adds nothing to the command line.
            Dim contigs As String = ""
            Dim contigq As String = ""
            Dim contiga As String = ""
            Dim contigv As String = ""

            ' If the executable is missing next to the application, the handler stops before it
            ' writes any file.
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\contig.exe").ToString = False Then
                vistamsgbox("--:Contig.exe not found:-- ", "Message: Can't find contig.exe", 1, 4, "Contig.exe not found.")
                Exit Sub
            End If
            If contigCheckBox1.Checked = True Then
                contigs = "-s "
            End If
            If contigCheckBox2.Checked = True Then
                contigq = " -q "
            End If
            If contigCheckBox3.Checked = True Then
                contiga = " -a "
            End If
            If contigCheckBox4.Checked = True Then
                contigv = " -v "
            End If

            ' With no selection SelectedItem is Nothing, and VB compares Nothing as equal to "".
            ' So both an empty entry and no selection stop here.
            If contigListBox1.SelectedItem = "" Then
                With New VDialog
                    .Owner = Nothing
                    .Buttons = {New VDialogButton(VDialogResult.OK)}
                    .WindowTitle = My.Application.Info.Title
                    .MainInstruction = "Contig cannot be exicuted as no path has been provided"
                    .MainIcon = VDialogIcon.Information
                    .Content = "Contig No path"
                    .FooterIcon = VDialogIcon.Information
                    .FooterText = "Contig No path"
                    .Show()
                End With
                contigLabel1.Text = "Contig cannot be exicuted as no path is provided. Please select a path"

                Exit Sub
            End If


            ' FreeFile hands out the lowest unused number, and nothing is opened between these two
            ' calls, so cT and cB get the same number. That only works because cT is closed before
            ' cB is opened.
            Dim cT As Short = FreeFile()
            Dim cB As Short = FreeFile()
            ' output.txt is reset to a single blank line, so the list later loaded from it never
            ' shows text from an earlier run.
            FileOpen(cT, System.Windows.Forms.Application.StartupPath & "\output.txt", OpenMode.Output)
            PrintLine(cT, "")
            FileClose(cT)

            FileOpen(cB, System.Windows.Forms.Application.StartupPath & "\contig_temp.bat", OpenMode.Output)
            ' The batch file has two commands. The first runs contig.exe and redirects its output
            ' to output.txt. The second writes the DONE marker once the first has finished.
            PrintLine(cB, "echo Please Wait... ")
            'Print Contig path to Batch fie
            PrintLine(cB, contigquote.Text & System.Windows.Forms.Application.StartupPath & "\contig.exe" & contigquote.Text & " " & contigs & contigq & contiga & contigv & contigquote.Text & contigListBox1.SelectedItem & "\*.*" & contigquote.Text & " > " & contigquote.Text & System.Windows.Forms.Application.StartupPath & "\output.txt" & contigquote.Text)
            ' The marker is written only after contig.exe returns, because batch commands run in
            ' order. contigTimer1_Tick waits for this file.
            PrintLine(cB, "" & vbNewLine & "echo DONE > " & contigquote.Text & System.Windows.Forms.Application.StartupPath & "\outputtext.txt" & contigquote.Text & "")
            FileClose(cB)

            contigLabel1.Text = "Running Contig on " & contigListBox1.SelectedItem & " path"
            ' The batch file runs in its own process, so this handler returns at once and the form
            ' stays responsive.
            System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\contig_temp.bat", 0)

            ' From here on the timer owns the rest of the run: it reads the results and deletes
            ' the temporary files.
            contigTimer1.Enabled = True
        Catch ex As Exception
            With New VDialog
                .Owner = Nothing
                .Buttons = {New VDialogButton(VDialogResult.OK)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = vbNewLine & "Contig (GUI): " & ex.Message
                .MainIcon = VDialogIcon.Error
                .Content = "Contig (GUI): " & ex.Message
                .FooterIcon = VDialogIcon.Error
                .FooterText = "Contig (GUI): " & ex.Message
                .Show()
            End With
        End Try

    End Sub

    ''' <summary>
    ''' Removes every selected path from contigListBox1 and then writes the remaining list to
    ''' settings.contig. The saved file therefore always matches the list.
    ''' </summary>
    Private Sub contigButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contigButton4.Click
        ' After Err_Handler reports an error, Resume Next continues with the following statement.
        ' One failed removal does not stop the loop or the save.
        On Error GoTo error_failer
        'check to see if something is selected
        Dim iIndex As Integer

        ' An index of -1 means nothing is selected. GetSelected in the loop below handles one or
        ' many selections.
        If contigListBox1.SelectedIndex = -1 Then
            With New VDialog
                .Owner = Nothing
                .Buttons = {New VDialogButton(VDialogResult.OK)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = "No path has been selected"
                .MainIcon = VDialogIcon.Error
                .Content = "Contig no path selected"
                .FooterIcon = VDialogIcon.Error
                .FooterText = "Contig no path selected"
                .Show()
            End With
            Exit Sub
        End If

        'ok at least one entry is selected
        'loop through and remove all selected items
        For iIndex = contigListBox1.Items.Count - 1 To 0 Step -1
            ' The loop runs from the last index down, so removing an item never shifts the indexes
            ' still to be checked. For example, with items 1 and 3 selected out of 5, item 3 is
            ' removed first and then item 1.
            If contigListBox1.GetSelected(iIndex) = True Then

                'ok remove this one
                contigListBox1.Items.RemoveAt(iIndex)
                ' DoEvents lets the list repaint between removals.
                System.Windows.Forms.Application.DoEvents()

            End If
        Next iIndex

        contigListBox1.Refresh()

        ' Save file

        contigSaveBasicListFile(contigListBox1, System.Windows.Forms.Application.StartupPath & "\settings.contig")
        ' The label is set after the save call has already returned.
        contigLabel1.Text = "Saveing"
        Exit Sub
error_failer:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigButton4_Click")
        Err.Clear()
        Resume Next

    End Sub

    ''' <summary>
    ''' Polls for the end of a run started by contigButton1. The timer stays enabled until the DONE
    ''' marker is found, so ticks before the batch file finishes do nothing.
    ''' </summary>
    Private Sub contigTimer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contigTimer1.Tick
        On Error GoTo error_failer

        ' While a Contig process is still running, output.txt may be incomplete, so this tick is
        ' skipped.
        If isProcessRunning("Contig", False, "") = True Then
            Exit Sub
        End If

        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & "outputtext.txt") Then

            Dim f As Short = FreeFile()
            FileOpen(f, System.Windows.Forms.Application.StartupPath & "\outputtext.txt", OpenMode.Input)

            ' Only the first line of the marker file is read. The batch file writes "DONE" plus a
            ' trailing space, so only the first four characters are compared.
            Dim lineoftext As String = LineInput(f)
            FileClose(f)

            If Microsoft.VisualBasic.Strings.Left(lineoftext, 4) = "DONE" Then
                ' The results are loaded before the temporary files are deleted, so the output is
                ' still on disk when it is read.
                contigLoadBasicListViewFile(contigListBox2, System.Windows.Forms.Application.StartupPath & "\output.txt")
                Kill(System.Windows.Forms.Application.StartupPath & "\output.txt")
                Kill(System.Windows.Forms.Application.StartupPath & "\outputtext.txt")
                Kill(System.Windows.Forms.Application.StartupPath & "\contig_temp.bat")
                ' Under Resume Next, the timer is disabled even if one of the Kill calls failed.
                ' This stops repeated error reports on every tick.
                contigTimer1.Enabled = False
            End If
        End If
        Exit Sub
error_failer:
        Err_Handler(True, Err.Number, Err.Description, "Contig(GUI)", "contigTimer1_Tick")
        Err.Clear()
        Resume Next
    End Sub
#Region " Backgorund"

    ''' <summary>
    ''' When IsOnline returns True, the embedded browser shows a fixed remote directory listing.
    ''' Otherwise the browser is hidden rather than left showing an error page.
    ''' </summary>
    Public Sub GetwebInfo()
        If IsOnline() = True Then
            WebBrowser4.Navigate("http://missionvault.example/Dedicated%20Server%20ArmA%20Files/ArmAMissionVolt//?dir=/UserUploaded")
        Else
            WebBrowser4.Visible = False
        End If

    End Sub
#End Region
#Region " VOn "
    Private Sub VonQuality_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VonQuality.Scroll
        'Build the Reg key if does not exist
        Dim regpathvon As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        ' Every scroll step updates the label and writes the new value straight to the registry,
        ' without waiting for savesettings. A Scroll event comes only from user input, so the
        ' assignment in loadsettings does not trigger this write.
        Label59.Text = "VoN  Quality (" & VonQuality.Value & ")"
        ' CreateSubKey opens the key, or creates it if it is missing, so this works on a first run
        ' before any settings exist.
        My.Computer.Registry.LocalMachine.CreateSubKey(regpathvon).SetValue("VonQuality", VonQuality.Value)
    End Sub
#End Region
#Region " Load Settings "

    ''' <summary>
    ''' Fills every settings control from the registry. Each failed read is reported by Err_Handler,
    ''' and execution then resumes at the next line, so one bad or missing value leaves only that
    ''' control unchanged.
    ''' </summary>
    Sub loadsettings()
        On Error GoTo error_failer


        Dim regpath As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"

        ' The images folder is created here if it is missing, so later code that writes there can
        ' assume it exists.
        If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\images\") Then
            IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\images")
        End If

        'Screenshot 
        screencaprb4.Checked = True
        ' These defaults apply when the registry reads below fail. If the values exist, they
        ' overwrite the defaults.
        screencapFiletype.SelectedIndex = 0

        'Autosave
        ' The time is loaded first: checking the box saves the time box's text.
        autosavetime.Text = regGetValue(regpath, "autosavetime")
        ' The stored text "True" or "False" converts back to Boolean. A missing value comes back
        ' as Nothing and converts to False. Setting Checked can raise CheckBox2_CheckedChanged,
        ' which starts the autosave timer.
        CheckBox2.Checked = regGetValue(regpath, "autosavechecked")
        'Contig
        contigCheckBox1.Checked = regGetValue(regpath, "contigCheck1")
        contigCheckBox2.Checked = regGetValue(regpath, "contigCheck2")
        contigCheckBox3.Checked = regGetValue(regpath, "contigCheck3")
        contigCheckBox4.Checked = regGetValue(regpath, "contigCheck4")
        'Startup
        TextBox1.Text = regGetValue("SOFTWARE\AlvaTro\ArmaDedicatedServer", "ArmApath")
        AutoStartOnLoad.Checked = regGetValue(regpath, "AutoStartOnLoad")
        'Basic tab
        Invisableserver.Checked = regGetValue(regpath, "Invisableserver")
        servername.Text = regGetValue(regpath, "servername")
        portmainserver.Text = regGetValue(regpath, "portmainserver")
        Adminpassword.Text = regGetValue(regpath, "Adminpassword")
        reportingIP.Text = regGetValue(regpath, "reportingIP")
        maxplayers.Text = regGetValue(regpath, "maxplayers")
        'Server Options  
        Restartonerror.Checked = regGetValue(regpath, "Restartonerror")
        DisableVoN.Checked = regGetValue(regpath, "DisableVoN")
        Serverlogging.Checked = regGetValue(regpath, "Serverlogging")
        Persistantbattle.Checked = regGetValue(regpath, "Persistantbattle")
        Netlog.Checked = regGetValue(regpath, "Netlog")
        modcheck.Checked = regGetValue(regpath, "modcheck")
        ' The stored text converts back to an integer for the trackbar. A value outside the
        ' trackbar's range raises an error, which is reported and skipped.
        VonQuality.Value = regGetValue(regpath, "VonQuality")
        ' The label is rebuilt here because setting Value in code does not raise the Scroll
        ' handler that normally updates it.
        Label59.Text = "VoN  Quality (" & VonQuality.Value & ")"
        VonPort.Text = regGetValue(regpath, "VonPort")
        votemissionthres.Text = regGetValue(regpath, "votemissionthres")
        motdtiner.Text = regGetValue(regpath, "motdtiner")
        votetreshold.Text = regGetValue(regpath, "votetreshold")
        cadetmode.Checked = regGetValue(regpath, "cadetmode")
        Veteranmode.Checked = regGetValue(regpath, "Veteranmode")
        checkfilesCB.Checked = regGetValue(regpath, "checkfilesCB")
        Checkaddonsig.Checked = regGetValue(regpath, "Checkaddonsig")
        autobanhacked.Checked = regGetValue(regpath, "autobanhacked")
        autokickhacked.Checked = regGetValue(regpath, "autokickhacked")
        'Advanced
        serverpassword.Text = regGetValue(regpath, "serverpassword")
        maxmessage.Text = regGetValue(regpath, "maxmessage")
        maxguarentpackets.Text = regGetValue(regpath, "maxguarentpackets")
        maxnonguarentpackets.Text = regGetValue(regpath, "maxnonguarentpackets")
        serverBWmax.Text = regGetValue(regpath, "serverBWmax")
        serverBWmaxOver.Text = regGetValue(regpath, "serverBWmaxOver")
        MinErrorSend.Text = regGetValue(regpath, "MinErrorSend")
        MaxCustomFileSize.Text = regGetValue(regpath, "MaxCustomFileSize")
        DirectSound.Checked = regGetValue(regpath, "DirectSound")
        nolimmitondetail.Checked = regGetValue(regpath, "nolimmitondetail")
        DirectPlayUser.Text = regGetValue(regpath, "DirectPlayUser")
        DirectPlayIp.Text = regGetValue(regpath, "DirectPlayIp")
        DirectPlayPort.Text = regGetValue(regpath, "DirectPlayPort")
        DirectPlay.Checked = regGetValue(regpath, "DirectPlay")
        DirectPlayNoSplash.Checked = regGetValue(regpath, "DirectPlayNoSplash")
        DirectPlayWindow.Checked = regGetValue(regpath, "DirectPlayWindow")
        DirectPlayNoWorld.Checked = regGetValue(regpath, "DirectPlayNoWorld")

        'debug
        displayconnection.Checked = regGetValue(regpath, "displayconnection")
        displaydisconnection.Checked = regGetValue(regpath, "displaydisconnection")
        displaydubbleID.Checked = regGetValue(regpath, "displaydubbleID")
        Displayunsigneddata.Checked = regGetValue(regpath, "Displayunsigneddata")

        screencaprb1.Checked = regGetValue(regpath, "screencaprb1")
        screencaprb2.Checked = regGetValue(regpath, "screencaprb2")
        screencaprb3.Checked = regGetValue(regpath, "screencaprb3")
        screencaprb4.Checked = regGetValue(regpath, "screencaprb4")
        ' The stored index is applied on top of the default of 0 set at the start of this method.
        screencapFiletype.SelectedIndex = regGetValue(regpath, "screencaptype")


        battleeye.Checked = regGetValue(regpath, "battleeye")

        Exit Sub
error_failer:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "loadsettings")
        Err.Clear()
        Resume Next
    End Sub
#End Region
#Region " Save Settings "
    ''' <summary>
    ''' Writes every setting under the same value names that loadsettings reads. Under Resume Next,
    ''' one failed write is reported and the remaining writes still run.
    ''' </summary>
    Sub savesettings()
        On Error GoTo error_failer
        Dim regpath As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"

        'Autosave
        regSetValue(regpath, "autosavechecked", CheckBox2.Checked)
        regSetValue(regpath, "autosavetime", autosavetime.Text)
        'Contig
        regSetValue(regpath, "contigCheck1", contigCheckBox1.Checked)
        regSetValue(regpath, "contigCheck2", contigCheckBox2.Checked)
        regSetValue(regpath, "contigCheck3", contigCheckBox3.Checked)
        regSetValue(regpath, "contigCheck4", contigCheckBox4.Checked)
        'Startup
        regSetValue("SOFTWARE\AlvaTro\ArmaDedicatedServer", "ArmApath", TextBox1.Text)
        regSetValue(regpath, "AutoStartOnLoad", AutoStartOnLoad.Checked)

        'Basic tab
        regSetValue(regpath, "Invisableserver", Invisableserver.Checked)
        regSetValue(regpath, "servername", servername.Text)
        regSetValue(regpath, "portmainserver", portmainserver.Text)
        regSetValue(regpath, "Adminpassword", Adminpassword.Text)
        regSetValue(regpath, "reportingIP", reportingIP.Text)
        regSetValue(regpath, "maxplayers", maxplayers.Text)

        'Server Options   
        regSetValue(regpath, "Restartonerror", Restartonerror.Checked)
        regSetValue(regpath, "DisableVoN", DisableVoN.Checked)
        regSetValue(regpath, "Serverlogging", Serverlogging.Checked)
        regSetValue(regpath, "Persistantbattle", Persistantbattle.Checked)
        regSetValue(regpath, "Netlog", Netlog.Checked)
        regSetValue(regpath, "modcheck", modcheck.Checked)
        regSetValue(regpath, "VonQuality", VonQuality.Value)
        regSetValue(regpath, "VonPort", VonPort.Text)
        regSetValue(regpath, "votemissionthres", votemissionthres.Text)
        regSetValue(regpath, "motdtiner", motdtiner.Text)
        regSetValue(regpath, "votetreshold", votetreshold.Text)
        regSetValue(regpath, "cadetmode", cadetmode.Checked)
        regSetValue(regpath, "Veteranmode", Veteranmode.Checked)
        regSetValue(regpath, "checkfilesCB", checkfilesCB.Checked)
        regSetValue(regpath, "Checkaddonsig", Checkaddonsig.Checked)
        regSetValue(regpath, "autobanhacked", autobanhacked.Checked)
        regSetValue(regpath, "autokickhacked", autokickhacked.Checked)

        'Advanced
        regSetValue(regpath, "serverpassword", serverpassword.Text)
        regSetValue(regpath, "maxmessage", maxmessage.Text)
        regSetValue(regpath, "maxguarentpackets", maxguarentpackets.Text)
        regSetValue(regpath, "maxnonguarentpackets", maxnonguarentpackets.Text)
        regSetValue(regpath, "serverBWmax", serverBWmax.Text)
        regSetValue(regpath, "serverBWmaxOver", serverBWmaxOver.Text)
        regSetValue(regpath, "MinErrorSend", MinErrorSend.Text)
        regSetValue(regpath, "MaxCustomFileSize", MaxCustomFileSize.Text)
        regSetValue(regpath, "DirectSound", DirectSound.Checked)
        regSetValue(regpath, "nolimmitondetail", nolimmitondetail.Checked)
        regSetValue(regpath, "DirectPlayUser", DirectPlayUser.Text)
        regSetValue(regpath, "DirectPlayIp", DirectPlayIp.Text)
        regSetValue(regpath, "DirectPlayPort", DirectPlayPort.Text)
        regSetValue(regpath, "DirectPlay", DirectPlay.Checked)
        regSetValue(regpath, "DirectPlayNoSplash", DirectPlayNoSplash.Checked)
        regSetValue(regpath, "DirectPlayWindow", DirectPlayWindow.Checked)
        regSetValue(regpath, "DirectPlayNoWorld", DirectPlayNoWorld.Checked)

        'debug
        regSetValue(regpath, "displayconnection", displayconnection.Checked)
        regSetValue(regpath, "displaydisconnection", displaydisconnection.Checked)
        regSetValue(regpath, "displaydubbleID", displaydubbleID.Checked)
        regSetValue(regpath, "Displayunsigneddata", Displayunsigneddata.Checked)

        regSetValue(regpath, "screencaprb1", screencaprb1.Checked)
        regSetValue(regpath, "screencaprb2", screencaprb2.Checked)
        regSetValue(regpath, "screencaprb3", screencaprb3.Checked)
        regSetValue(regpath, "screencaprb4", screencaprb4.Checked)
        regSetValue(regpath, "screencaptype", screencapFiletype.SelectedIndex)


        regSetValue(regpath, "battleeye", battleeye.Checked)

        ' This flag is written on every save. Nothing in this class reads it back.
        regSetValue(regpath, "DedicatedInstalled", True)
        Exit Sub
error_failer:
        Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "savesetting")
        Err.Clear()
        Resume Next
    End Sub
#End Region
#Region " Get set reg "
    ''' <summary>
    ''' Setting Checked from loadsettings also fires this handler, so loading an enabled autosave
    ''' starts the timer and rewrites both values.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim regpath As String = "SOFTWARE\ArMaTeC\ArmaDedicatedServer"
        ' Checking writes both autosave values at once. Unchecking stops the timer and stores the
        ' unchecked state.
        If CheckBox2.Checked = True Then
            Autosavetimer.Enabled = True
            regSetValue(regpath, "autosavechecked", CheckBox2.Checked)
            regSetValue(regpath, "autosavetime", autosavetime.Text)
        Else
            Autosavetimer.Enabled = False
            regSetValue(regpath, "autosavechecked", CheckBox2.Checked)
        End If

    End Sub

    ''' <summary>
    ''' CreateSubKey opens the key, or creates the whole path if it is missing. Using closes the key
    ''' after each single write. Writing under HKEY_LOCAL_MACHINE usually needs elevated rights; a
    ''' failure throws to the caller's error handler.
    ''' </summary>
    Private Sub regSetValue(ByVal regpath As String, ByVal regkey As String, ByVal value As String)
        ' The 10 ms pause happens on every registry access, so batches of writes add up to a
        ' noticeable delay.
        Threading.Thread.Sleep(10)
        Using key = My.Computer.Registry.LocalMachine.CreateSubKey(regpath)
            key.SetValue(regkey, value)
        End Using
    End Sub

    ''' <summary>
    ''' OpenSubKey returns Nothing when the path does not exist, and the GetValue call then throws.
    ''' In loadsettings that error only skips the one assignment. A missing value name returns
    ''' Nothing, which reaches callers as an empty or default value.
    ''' </summary>
    Private Function regGetValue(ByVal regpath As String, ByVal regkey As String) As String
        Threading.Thread.Sleep(10)
        Using key = My.Computer.Registry.LocalMachine.OpenSubKey(regpath)
            ' GetValue returns an Object, which is converted to String on return. Callers then
            ' convert that string back to the control's property type.
            Return key.GetValue(regkey)
        End Using
    End Function
#End Region
End Class
