Imports Microsoft.Win32
Public Class Create
    ''' <summary>
    ''' Writes "&lt;exe name&gt;.manifest" into the current working directory, because only the file
    ''' name is kept. For example, "C:\Tools\Fun.exe" gives "Fun.exe.manifest". Returns True when
    ''' the file is written and False when a file of that name already exists, which is left
    ''' untouched. A path with no backslash is used whole.
    ''' </summary>
    Public Function WriteManifestIfMissing(ByVal FullAppExeNameAndPath As String) As Boolean


        ' EXAMPLE:   C\Windows\Fun.exe
        Dim sAppNameAndExtension As String

        'When you look for things in a String backwards the Slash is the last character
        Dim LastSlashIndex As Integer
        'Get the last index
        LastSlashIndex = FullAppExeNameAndPath.LastIndexOf("\")

        'Now include the slash in substring
        LastSlashIndex = LastSlashIndex + 1

        'Now stip out the app name and extension
        sAppNameAndExtension = FullAppExeNameAndPath.Substring(LastSlashIndex, FullAppExeNameAndPath.Length - LastSlashIndex)

        'Final manifest cat name
        Dim ManifestPathandFile As String

        'Create the manifest file name
        ManifestPathandFile = sAppNameAndExtension & ".manifest"

        'Check to see if it already exists
        If System.IO.File.Exists(ManifestPathandFile) = False Then
            'Open the file
            FileOpen(1, ManifestPathandFile, OpenMode.Binary)

            'Write into the manifest file
            FilePut(1, "<?xml version='1.0' encoding='UTF-8' standalone='yes'?>" & Environment.NewLine)
            FilePut(1, "<assembly xmlns='urn:schemas-microsoft-com:asm.v1' manifestVersion='1.0'>" & Environment.NewLine)
            FilePut(1, "<assemblyIdentity version='1.0.0.0' processorArchitecture='X86' name='zx.exe' type='win32' />" & Environment.NewLine)
            FilePut(1, "<description>zxapplication</description>" & Environment.NewLine)
            FilePut(1, "<dependency>" & Environment.NewLine)
            FilePut(1, "<dependentAssembly>" & Environment.NewLine)
            ' This dependency on Common-Controls version 6.0 is what makes the window controls
            ' draw with visual styles.
            FilePut(1, "<assemblyIdentity type='win32' name='Microsoft.Windows.Common-Controls' version='6.0.0.0' processorArchitecture='X86' publicKeyToken='6595b64144ccf1df' language='*' />" & Environment.NewLine)
            FilePut(1, "</dependentAssembly>" & Environment.NewLine)
            FilePut(1, "</dependency>" & Environment.NewLine)
            FilePut(1, "</assembly>" & Environment.NewLine)

            'Close the file
            FileClose(1)

            'Manifest created
            Return True


        Else

            'File exists already
            Return False

        End If

    End Function

    ''' <summary>
    ''' Sets FlatStyle.System on the button-type controls of a whole control tree. With bFirstRun
    ''' True, CallingForm must be given and ccontrol is not read. Otherwise ccontrol must not be
    ''' Nothing.
    ''' </summary>
    Public Sub SetControlsToFlatStyle(ByVal ccontrol As Windows.Forms.Control, Optional ByVal CallingForm As Windows.Forms.Form = Nothing, Optional ByVal bFirstRun As Boolean = False)
        'This sub recurses all controls and sets the flatstye and requires calling from one controls Click or GotFocus event

        'in production code you'd more likely want to use the GotFocus event so each clicked control is set to flat style, which
        'would reduce cpu requirements on large forms that gets called in big apps more often.

        'This sub call requires a form be passed by name along with a bool set to true as such in
        ' the first control call (this is only required on the first call to set all the controls to flat style
        'using either a Tab page control of container for a body or a form
        '(All Child controls are set on first container control type Tab page or frame and form)

        Dim i As Integer


        ' Both branches match only types whose direct base is ButtonBase, such as Button, CheckBox
        ' and RadioButton. A class derived from one of those is skipped.
        If bFirstRun Then
            'Look for choice of containers or a form as a container (all are visible for seeing at form model time)
            For i = 0 To CallingForm.Controls.Count - 1
                'Check for controls of button base type

                If CallingForm.Controls(i).GetType.BaseType Is GetType(System.Windows.Forms.ButtonBase) Then
                    'set flat style for first container
                    CType(CallingForm.Controls(i), System.Windows.Forms.ButtonBase).FlatStyle = Windows.Forms.FlatStyle.System
                End If

                ' The nested call passes only the control, so bFirstRun falls back to False and
                ' each child's own controls go through the Else branch.
                SetControlsToFlatStyle(CallingForm.Controls(i))

            Next i


        Else

            'To get here first time the caller control needs to be on a tabe page control that can be selected in the form
            'designer visible tab control prior to setting any controls on the tab page
            ' all or nearly all controls should be fully contained in your GUI

            'Look for choice of containers or a form (cast as a control) as a container (all are visible
            'for seeing at form model time)
            For i = 0 To ccontrol.Controls.Count - 1

                'Check for controls Button Base type

                If ccontrol.Controls(i).GetType.BaseType Is GetType(System.Windows.Forms.ButtonBase) Then
                    'set flat style for first container
                    CType(ccontrol.Controls(i), System.Windows.Forms.ButtonBase).FlatStyle = Windows.Forms.FlatStyle.System
                End If

                ' Inside this loop ccontrol always has at least one child, so every child is
                ' entered. A child with no controls returns after an empty loop.
                If ccontrol.HasChildren Then  'there is another control on the first control
                    'So Recurse until all the controls have been set in the form or first contol
                    SetControlsToFlatStyle(ccontrol.Controls(i))

                End If

            Next i


        End If

    End Sub


End Class
