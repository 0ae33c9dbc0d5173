Option Explicit On

Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Security.Cryptography
Imports ICSharpCode.SharpZipLib.Zip 'To Unzip files
Imports Microsoft.Win32

''' <summary>
''' Form that runs the whole live-update cycle. Load starts the check, which reads the settings,
''' compares the remote file's Last-Modified header with the stored date and, when they differ,
''' starts a download. AsynDownload reads the file in a chain of asynchronous reads and then runs
''' ContinueInstall on the UI thread. ContinueInstall decrypts if needed, unzips, copies the files
''' into the application folder, records the new date, launches the setup program and exits. The
''' underscore fields carry state between these steps.
''' </summary>
Public Class frmLiveUpdate
    ''' <summary>
    ''' The web client, network stream and output file are opened by Download and shared with the
    ''' AsynDownload callback, which closes them when the stream ends or a read fails.
    ''' </summary>
    Private _oWebClient As WebClient
    Private _oStream As Stream
    Private _oFile As FileStream
    ''' <summary>
    ''' An upper bound of 8191 gives 8192 bytes, which matches the count passed to every BeginRead.
    ''' </summary>
    Private _DataBuffer(8191) As Byte
    ''' <summary>
    ''' Running count of bytes written so far; it is reset before each download and fed to
    ''' DisplayBar.
    ''' </summary>
    Private _iTotalBytes As Integer
    ''' <summary>
    ''' Taken from the HTTP response header and used for the progress bar maximum and the registry
    ''' record.
    ''' </summary>
    Private _iContentLength As Long

    ''' <summary>
    ''' Lets the callback thread hand the byte count to DisplayBar through Invoke, because controls
    ''' must be updated on the UI thread.
    ''' </summary>
    Private Delegate Sub BarInvoker(ByVal KbCount As Integer)

    ''' <summary>
    ''' Subkey under HKEY_LOCAL_MACHINE that ReadRegistry and WriteRegistry both use.
    ''' </summary>
    Const sRegKey As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer\updates"
    Dim _Cancel As Boolean = False
    ''' <summary>
    ''' Last-Modified time of the remote package; after a successful install WriteRegistry stores it
    ''' as the new LastUpdateDate.
    ''' </summary>
    Dim _dLastMod As Date
    ''' <summary>
    ''' Temp path of the downloaded package; btnInstall_Click sets it and ContinueInstall reads and
    ''' deletes it.
    ''' </summary>
    Dim _sEncryptedFile As String
    Dim _sDownloadUrl As String
    Dim _dLastUpdateDate As Date
    Dim _sInstallPath As String
    Dim _sPassword As String
    ''' <summary>
    ''' The string "0" means the package is a plain zip, and any other value means it is decrypted
    ''' first; the registry default is 1.
    ''' </summary>
    Dim _sEncrypted As String

    ''' <summary>
    ''' Fades the form out by lowering Opacity from 1 to 0 in steps of 0.01, about 101 steps,
    ''' synchronously before the close finishes.
    ''' </summary>
    Private Sub frmLiveUpdate_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The cancel flag goes through a Short and back, so False (0) stays False and the
            ' close continues as requested.
            Dim Cancel As Short = eventArgs.Cancel
            Dim I As Double = 1

            Do
                Me.Opacity = I
                I = I - 0.01
            Loop While I >= 0

            eventArgs.Cancel = Cancel

        Catch ex As Exception
            frmMain.vistamsgbox("frmLiveUpdate", ex.Source & ": " & ex.Message, 1, 4, "frmLiveUpdate")
        End Try
    End Sub
    ''' <summary>
    ''' Not wired to a control event here; Load calls it directly to run the check.
    ''' </summary>
    Private Sub btnCheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler

        ReadRegistry()

        ' With no DownloadUrl value there is nothing to check, so the form stays as it is.
        If _sDownloadUrl = "" Then Exit Sub

        'Connect to remote server
        If frmMain.IsOnline Then

            ' A full request is sent, but only the headers are used; the response is closed
            ' without reading the body.
            Dim oRequest As HttpWebRequest = CType(WebRequest.Create(_sDownloadUrl), HttpWebRequest)
            Dim oResponse As HttpWebResponse = CType(oRequest.GetResponse(), HttpWebResponse)
            _iContentLength = oResponse.ContentLength
            ' The maximum is in kilobytes by integer division, so 5,000,000 bytes gives 4882.
            Me.UC1ProgressBar1.Maximum = (_iContentLength \ 1024) 'contentlength in kb

            'Check last modified date on remote server
            _dLastMod = oResponse.LastModified
            oResponse.Close()

            ' An exact date match means the installed package is current. ReadRegistry defaults
            ' the stored date to Now, so a first run almost never matches.
            If _dLastMod = _dLastUpdateDate Then
                UC1Label2.Text = "No new update is available at this time..."
                ' Shrinks the form before hiding it.
                Me.Height = 265
                Me.Hide()
                Exit Sub
            Else
                ' A newer remote date goes straight into the install path.
                btnInstall_Click(Me, EventArgs.Empty)
            End If
        Else
            Me.Hide()
        End If
        Exit Sub
' Errors are logged with False as the first argument, and Resume Next carries on with the
' following statement.
Err_Handler:
        modLogError.Err_Handler(False, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "btnCheckUpdate_Click")
        Err.Clear()
        Resume Next
    End Sub
    Private Sub btnInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo Err_Handler

        'If file has same modified date then title already installed
        'unless user wants to reinstall
        If _dLastMod = _dLastUpdateDate Then
            Dim intSelect As MsgBoxResult
            Dim oDialog As New ArMaTeC.Windows.Forms.VDialog
            With oDialog
                .Owner = Nothing
                .Buttons = New ArMaTeC.Windows.Forms.VDialogButton() {New ArMaTeC.Windows.Forms.VDialogButton(ArMaTeC.Windows.Forms.VDialogResult.Ok), New ArMaTeC.Windows.Forms.VDialogButton(ArMaTeC.Windows.Forms.VDialogResult.Cancel)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = "No new update is available at this time.  Resinstall current version"
                .MainIcon = ArMaTeC.Windows.Forms.VDialogIcon.Information
                .Content = "Live Update."
                .FooterIcon = ArMaTeC.Windows.Forms.VDialogIcon.Information
                .FooterText = "Live Update."
                .Show()
            End With
            intSelect = oDialog.Result

            ' An Ok result returns without downloading; any other result falls through to the
            ' download.
            If intSelect = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        'Reset the total bytes downloaded
        _iTotalBytes = 0

        UC1Label2.Text = "Downloading..."
        ' GetTempFileName creates an empty file; Download then overwrites it with FileMode.Create.
        _sEncryptedFile = System.IO.Path.GetTempFileName()
        'Start download from the remote server
        Download(_sDownloadUrl, _sEncryptedFile)

        ' Download returns after starting the first read; the rest of the install carries on from
        ' AsynDownload.
        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "btnInstall_Click")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Runs on the UI thread once AsynDownload reaches the end of the stream; the downloaded file
    ''' is closed and complete by then.
    ''' </summary>
    Private Sub ContinueInstall()
        On Error GoTo Err_Handler

        Dim intSelect As MsgBoxResult
        Dim sTempFilePath As String
        Dim sTempFileFolder As String

        'If the file is encrypted then decryp it to new temp file
        'Encrypt file should alway have a password
        If _sEncrypted = "0" Then
            ' An unencrypted package is unzipped straight from the downloaded temp file.
            sTempFilePath = _sEncryptedFile
        Else
            sTempFilePath = System.IO.Path.GetTempFileName()
            Application.DoEvents()
            ' Decrypts into a second temp file, leaving the downloaded file as it is.
            DecryptFile(_sPassword, _sEncryptedFile, sTempFilePath)
        End If

        'Prepare temp folder to unzip installer
        sTempFileFolder = System.IO.Path.GetTempFileName()
        ' Cuts the last four characters, the ".tmp" extension, to get a folder name. For example,
        ' "C:\Temp\tmpA1.tmp" becomes "C:\Temp\tmpA1", and the empty temp file itself remains.
        sTempFileFolder = sTempFileFolder.Substring(0, sTempFileFolder.Length - 4)
        ' An existing folder of that name is removed so the unzip starts from an empty folder.
        If System.IO.Directory.Exists(sTempFileFolder) Then
            System.IO.Directory.Delete(sTempFileFolder, True)
            System.IO.Directory.CreateDirectory(sTempFileFolder)
        Else
            System.IO.Directory.CreateDirectory(sTempFileFolder)
        End If

        'Unzip download installer to temp folder
        Unzip(sTempFilePath, sTempFileFolder)

        'Move all the updated files over to the installation folder
        MoveFiles(sTempFileFolder, _sInstallPath)
        ' Unzip and MoveFiles re-raise their errors, so a failure jumps to Err_Handler and skips
        ' the cleanup, registry update and relaunch.
        Application.DoEvents()

        'Delete files after use
        If System.IO.Directory.Exists(sTempFileFolder) Then System.IO.Directory.Delete(sTempFileFolder, True)
        ' When the package was not encrypted, this path is the downloaded file, so the next check
        ' finds it already gone.
        If System.IO.File.Exists(sTempFilePath) Then System.IO.File.Delete(sTempFilePath)
        If System.IO.File.Exists(_sEncryptedFile) Then System.IO.File.Delete(_sEncryptedFile)

        ' Storing the remote date now makes the next check report that no update is available.
        WriteRegistry()

        If _dLastMod = _dLastUpdateDate Then
            Dim oDialog As New ArMaTeC.Windows.Forms.VDialog
            With oDialog
                .Owner = Nothing
                .Buttons = New ArMaTeC.Windows.Forms.VDialogButton() {New ArMaTeC.Windows.Forms.VDialogButton(ArMaTeC.Windows.Forms.VDialogResult.Ok), New ArMaTeC.Windows.Forms.VDialogButton(ArMaTeC.Windows.Forms.VDialogResult.Cancel)}
                .WindowTitle = My.Application.Info.Title
                .MainInstruction = "No new update is available at this time.  Resinstall current version"
                .MainIcon = ArMaTeC.Windows.Forms.VDialogIcon.Information
                .Content = "Live Update."
                .FooterIcon = ArMaTeC.Windows.Forms.VDialogIcon.Information
                .FooterText = "Live Update."
                .Show()
            End With
            intSelect = oDialog.Result
            If intSelect = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        ' Settings are saved and the tray icon is cleared before the setup program starts and the
        ' tool exits.
        frmMain.savesettings()
        frmMain.NotifyIcon1.Icon = Nothing
        ' The path is wrapped in quotes because the file name contains spaces; /silent is passed
        ' to the setup program.
        Shell("""" & Application.StartupPath & "\AlvaTro Dedicated Server Tool setup.exe"" /silent", AppWinStyle.NormalFocus)
        frmMain.exittool()

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "ContinueInstall")
        ' This handler has no Resume, so after logging, the sub ends.
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Loads the update settings into fields; if the key is missing, the fields keep their old
    ''' values.
    ''' </summary>
    Private Sub ReadRegistry()
        On Error GoTo Err_Handler

        Dim oRegKey As RegistryKey

        ' Opens the key read-only, and Nothing is returned when the key does not exist.
        oRegKey = Registry.LocalMachine.OpenSubKey(sRegKey, False)

        If Not oRegKey Is Nothing Then
            _sDownloadUrl = oRegKey.GetValue("DownloadUrl")
            ' Falls back to Now when no date is stored.
            _dLastUpdateDate = oRegKey.GetValue("LastUpdateDate", Now)
            ' The install target is always the running application's folder, not a registry value.
            _sInstallPath = System.Windows.Forms.Application.StartupPath
            _sPassword = oRegKey.GetValue("Password")
            _sEncrypted = oRegKey.GetValue("Encrypted", 1)

            oRegKey.Close()
        Else
            ' The URL stays Nothing, which compares equal to "", so btnCheckUpdate_Click then
            ' exits.
            frmMain.vistamsgbox("ReadRegistry", "Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\AlvaTro\ArmaDedicatedServer\updates.", 1, 4, "ReadRegistry.")
        End If

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "ReadRegistry")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Opens the same key writable to record the installed package's date and size.
    ''' </summary>
    Private Sub WriteRegistry()
        On Error GoTo Err_Handler

        Dim oRegKey As RegistryKey

        oRegKey = Registry.LocalMachine.OpenSubKey(sRegKey, True)

        If Not oRegKey Is Nothing Then
            ' The date is stored as a culture-formatted string, which ReadRegistry turns back into
            ' a Date through implicit conversion.
            oRegKey.SetValue("LastUpdateDate", _dLastMod.ToString)
            oRegKey.SetValue("ContentLength", _iContentLength)

            oRegKey.Close()
        Else
            frmMain.vistamsgbox("ReadRegistry", "Registry is not set for: HKEY_LOCAL_MACHINE\SOFTWARE\AlvaTro\ArmaDedicatedServer\updates.", 1, 4, "ReadRegistry.")
        End If

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "WriteRegistry")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Extracts each file entry into the target folder, creating parent folders as needed. Errors
    ''' are re-raised so ContinueInstall stops.
    ''' </summary>
    Private Sub Unzip(ByVal sFilePath As String, ByVal sInstallPath As String)
        On Error GoTo Err_Handler

        If sFilePath = "" Then Exit Sub

        Dim oZipFile As New ZipFile(sFilePath)
        Dim oZipEntries As System.Collections.IEnumerator
        Dim oZipEntry As ZipEntry
        Dim oStream As System.IO.Stream

        oZipEntries = oZipFile.GetEnumerator

        While oZipEntries.MoveNext
            oZipEntry = oZipEntries.Current
            Application.DoEvents()
            If Not oZipEntry.IsDirectory Then
                ' Zip names use "/"; for example "bin/app.dll" under "C:\T\x" becomes
                ' "C:\T\x\bin\app.dll".
                Dim sTempFilePath As String = sInstallPath & "\" & oZipEntry.Name.ToString.Replace("/", "\")
                ' Entries whose full path falls outside the target folder, such as "../x.dll", are
                ' skipped.
                Dim bInsideFolder As Boolean = IsInsideFolder(sTempFilePath, sInstallPath)
                If bInsideFolder Then
                    oStream = oZipFile.GetInputStream(oZipEntry)
                    Call MakeFolders(oZipEntry.Name, sInstallPath)
                    Dim lFilesize As Long = MakeFile(oStream, sTempFilePath)
                End If
                Application.DoEvents()
            End If
        End While

        ' The enumerator is disposed only if it implements IDisposable.
        If TypeOf (oZipEntries) Is IDisposable Then
            TryCast(oZipEntries, IDisposable).Dispose()
        End If

        oZipFile.Close()

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Unzip")
        Err.Raise(Err.Number, , Err.Description)
    End Sub
    ''' <summary>
    ''' Both paths are made absolute, and the check is case-insensitive.
    ''' </summary>
    Private Function IsInsideFolder(ByVal sPath As String, ByVal sFolder As String) As Boolean
        Try
            ' The trailing separator stops "C:\T\x" from matching "C:\T\xy\file".
            Dim sBase As String = System.IO.Path.GetFullPath(sFolder).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
            Return System.IO.Path.GetFullPath(sPath).StartsWith(sBase, StringComparison.OrdinalIgnoreCase)
        Catch
            ' Paths that GetFullPath rejects count as outside, so their entries are skipped.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Creates every directory prefix of a zip entry name. For "a/b/c.txt", the slashes at 1 and 3
    ''' give "a" and then "a/b", and the loop ends when IndexOf returns -1.
    ''' </summary>
    Private Sub MakeFolders(ByVal sFilePath As String, ByVal sFolderPath As String)
        On Error GoTo Err_Handler

        Dim iSlash As Integer

        iSlash = sFilePath.IndexOf("/")

        ' A name with no slash needs no folders.
        If iSlash = -1 Then Exit Sub
        While iSlash <> -1
            Dim sTemp As String
            Dim sPath As String
            sTemp = sFilePath.Substring(0, iSlash)
            iSlash = sFilePath.IndexOf("/", iSlash + 1)
            sPath = sFolderPath & "\" & sTemp.Replace("/", "\")

            If Not System.IO.Directory.Exists(sPath) Then
                System.IO.Directory.CreateDirectory(sPath)
            End If
        End While

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "MakeFolders")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Copies the entry stream to disk in chunks of up to 2048 bytes and returns the total bytes
    ''' written.
    ''' </summary>
    Private Function MakeFile(ByRef oStream As Stream, ByVal sTempFilePath As String) As Long
        On Error GoTo Err_Handler

        Dim iCount As Integer
        Dim buffer_size As Integer
        Dim lFileSize As Long

        'Write File
        Dim ofs As FileStream
        ofs = System.IO.File.OpenWrite(sTempFilePath)
        buffer_size = 2048
        ' The upper bound of 2048 gives 2049 elements; each read uses at most 2048 of them.
        Dim data((buffer_size)) As Byte
        Do
            iCount = oStream.Read(data, 0, buffer_size)

            If iCount > 0 Then
                ofs.Write(data, 0, iCount)
                lFileSize += iCount
            Else
                Exit Do
            End If
        Loop
        ofs.Close()

        MakeFile = lFileSize

        Exit Function
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "MakeFile")
        Err.Clear()
        Resume Next
    End Function
    ''' <summary>
    ''' Opens the network stream synchronously, creates or truncates the target file and starts the
    ''' first 8192-byte asynchronous read.
    ''' </summary>
    Private Sub Download(ByVal sUrl As String, ByVal sFilePath As String)
        On Error GoTo Err_Handler

        _oWebClient = New WebClient()
        _oStream = _oWebClient.OpenRead(sUrl)
        _oFile = New FileStream(sFilePath, FileMode.Create)
        'Begin downloading the file
        _oStream.BeginRead(_DataBuffer, 0, 8192, AddressOf AsynDownload, Nothing)

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "Download")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Runs on a worker thread for each completed read. It writes the chunk, reports progress and
    ''' starts the next read, so reads never overlap and the single buffer serves all of them.
    ''' </summary>
    Private Sub AsynDownload(ByVal ar As System.IAsyncResult)
        Dim iBytesSize As Integer
        Dim objBarArgs As Object()
        Try
            'get the end of the BeginRead operation
            iBytesSize = _oStream.EndRead(ar)

            'Bytes of size 0 (EOF)
            If (iBytesSize < 1) Then
                'Clean Up
                _oStream.Close()
                ' The file is closed before ContinueInstall runs, so all written bytes are in the
                ' file it reads.
                _oFile.Close()
                _oWebClient.Dispose()
                ' Invoke blocks until ContinueInstall finishes on the UI thread, because it
                ' touches form controls.
                Me.Invoke(New MethodInvoker(AddressOf ContinueInstall))
                Exit Sub
            End If

            'Update the total bytes downloaded
            _iTotalBytes += iBytesSize

            'Write the file data.
            _oFile.Write(_DataBuffer, 0, iBytesSize)
            'Invoke the method that updates the form's progress bar.
            ReDim objBarArgs(0)
            ' The byte total is passed as an object array to match the delegate's one Integer
            ' parameter.
            objBarArgs(0) = _iTotalBytes

            Me.Invoke(New BarInvoker(AddressOf DisplayBar), objBarArgs)

            'Start another download
            _oStream.BeginRead(_DataBuffer, 0, 8192, AddressOf AsynDownload, Nothing)
        Catch ex As Exception
            ' The error number is captured before cleanup so the logging lambda reports it.
            Dim iErr As Integer = Err.Number
            _oStream.Close()
            _oFile.Close()
            _oWebClient.Dispose()
            ' Logging is sent to the UI thread through Invoke.
            Me.Invoke(Sub() modLogError.Err_Handler(True, iErr, ex.Message, "ArmA Dedicated server(GUI)", "AsynDownload"))
        End Try

        If _Cancel = True Then
            _oStream.Dispose()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The Value is set only while it is below Maximum. With Maximum 4882, 4,999,000 bytes sets
    ''' 4881, but 5,000,000 bytes (4882) leaves it unchanged.
    ''' </summary>
    Private Sub DisplayBar(ByVal byteCount As Integer)
        On Error GoTo Err_Handler

        If Me.UC1ProgressBar1.Maximum > (byteCount \ 1024) Then Me.UC1ProgressBar1.Value = (byteCount \ 1024)

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "DisplayBar update")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Decrypts a Rijndael-encrypted file into a new file, reading one byte at a time until
    ''' ReadByte returns -1.
    ''' </summary>
    Private Sub DecryptFile(ByVal sPassword As String, ByVal sOldFilePath As String, ByVal sNewFilePath As String)
        On Error GoTo Err_Handler

        Dim UE As New UnicodeEncoding()
        ' The password is padded to at least 8 characters with '*' and encoded as UTF-16, two
        ' bytes per character, so 8 characters give 16 bytes. The same array is used as both key
        ' and IV, and the IV must match the 16-byte default block size.
        Dim key As Byte() = UE.GetBytes(sPassword.PadRight(8, "*"c))

        'Create a file stream to read from the encrypted file.
        Dim fsCrypt As New FileStream(sOldFilePath, FileMode.Open)

        Dim fsOut As New FileStream(sNewFilePath, FileMode.Create)

        Dim RMCrypto As New RijndaelManaged()

        ' Create a CryptoStream to take the output of the FileStream and run
        ' it through the Decryptor.
        Dim csDecrypt As New CryptoStream(fsCrypt, _
            RMCrypto.CreateDecryptor(key, key), CryptoStreamMode.Read)

        Dim i1 As Integer
        Do
            i1 = csDecrypt.ReadByte()

            ' Loop until we hit the end of the now unencrypted stream.
            If i1 = -1 Then Exit Do

            fsOut.WriteByte(CByte(i1))
        Loop While True

        ' The output is closed first, then the crypto stream and the input. Errors are re-raised
        ' so ContinueInstall stops.
        fsOut.Close()
        'Close the files.
        csDecrypt.Close()
        fsCrypt.Close()

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "DecryptFile")
        Err.Raise(Err.Number, , Err.Description)
    End Sub
    ''' <summary>
    ''' Copies top-level files with overwrite, then moves each subdirectory whole.
    ''' </summary>
    Private Sub MoveFiles(ByVal sSourcePath As String, ByVal sDestinationPath As String)
        On Error GoTo Err_Handler

        Dim sFiles() As String
        Dim iFile As Integer
        Dim sDirectories() As String
        Dim iDirectory As Integer
        Dim sDir As String

        'Create directory if it does not exists
        If Not System.IO.Directory.Exists(sDestinationPath) Then
            Call System.IO.Directory.CreateDirectory(sDestinationPath)
        End If

        Application.DoEvents()

        'Copy files
        sFiles = System.IO.Directory.GetFiles(sSourcePath)
        For iFile = 0 To sFiles.Length - 1
            System.IO.File.Copy(sFiles(iFile), sDestinationPath & "\" & System.IO.Path.GetFileName(sFiles(iFile)), True)
        Next iFile

        Application.DoEvents()

        'Move Directories and files
        sDirectories = System.IO.Directory.GetDirectories(sSourcePath)
        For iDirectory = 0 To sDirectories.Length - 1
            ' Cutting off the source prefix leaves a leading separator, as in "\plugins", which is
            ' appended to the destination path.
            sDir = sDirectories(iDirectory).Substring(sSourcePath.Length)
            If System.IO.Directory.Exists(sDestinationPath & sDir) Then
                ' An existing destination subtree is deleted first, so subfolders are replaced,
                ' not merged. Directory.Move requires source and destination on the same volume.
                System.IO.Directory.Delete(sDestinationPath & sDir, True)
            End If
            Call System.IO.Directory.Move(sDirectories(iDirectory), sDestinationPath & sDir)
        Next iDirectory

        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "MoveFiles")
        Err.Raise(Err.Number, , Err.Description)
    End Sub
    ''' <summary>
    ''' Opening the form starts the update check right away.
    ''' </summary>
    Private Sub frmLiveUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Handler

        btnCheckUpdate_Click(Me, EventArgs.Empty)
        Exit Sub
Err_Handler:
        modLogError.Err_Handler(True, Err.Number, Err.Description, "ArmA Dedicated server(GUI)", "MoveFiles")
        Err.Clear()
        Resume Next
    End Sub
    ''' <summary>
    ''' Hides the form without closing it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
