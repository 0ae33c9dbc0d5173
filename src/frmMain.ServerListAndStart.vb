' Reads game-server lists from XML into the lvwServices rows and the cColContacts collection of
' clsContact objects, shows one collected server at a time on the detail labels, handles closing
' the window, and writes server.cfg before starting the server. Both loaders replace cColContacts
' with a new Collection. displayCurrentContact reads that collection by the 1-based position
' cIntCurContact, so after a load it should be called with iReset True. Serverstart builds the
' whole configuration from the form's controls and from string values under the program's
' LocalMachine registry key. It calls serverrestart only once the file was written without an
' exception, and frmMain_FormClosing uses ignoreClose to decide whether a user close only
' minimizes the form.
Imports System.Xml
Imports System.Xml.XPath
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.io
Imports Microsoft.Win32
Imports Microsoft.win32.Registry
Imports System.Deployment.Application
Imports System.ServiceProcess
Imports System.Reflection.Assembly
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the detail labels from the clsContact at position cIntCurContact, so the second of
    ''' five entries shows "Number 2 of 5.". The members are read through a late-bound Object, so a
    ''' renamed clsContact property fails only at run time.
    ''' </summary>
    Private Sub displayCurrentContact(ByVal iReset As Boolean)
        'iReset indicates that we should start over from the beginning of the collection
        If iReset = True Then cIntCurContact = 1
        Dim cIntCount As Integer = cColContacts.Count

        servinfolblContactNum.Text = String.Format("ArmA Server Number {0} of {1}.", cIntCurContact.ToString, cIntCount)
        Dim aColContact As Object = cColContacts.Item(cIntCurContact)

        armacountry.Text = aColContact.country
        armacreatedat.Text = aColContact.createdat
        armadedicated.Text = aColContact.dedicated
        armahost.Text = aColContact.host
        armaidtype.Text = aColContact.idtype
        armaisland.Text = aColContact.island
        armalanguage.Text = aColContact.language
        armamission.Text = aColContact.mission
        armamodq.Text = aColContact.modq
        armamode.Text = aColContact.mode
        armaname.Text = aColContact.name
        armaplatform.Text = aColContact.platform
        armaplayers.Text = aColContact.players
        armaport.Text = aColContact.port
        armarequiredversion.Text = aColContact.requiredversion
        armastate.Text = aColContact.state
        armaupdatedat.Text = aColContact.updatedat
        armaversion.Text = aColContact.version
        aColContact = Nothing
    End Sub
    ''' <summary>
    ''' Returns the fixed address of the server-list XML; reading another feed means changing this
    ''' literal.
    ''' </summary>
    Public Function getFile() As String
        Return "http://stats.swec.se/server/list.xml"
    End Function
    ''' <summary>
    ''' Reads the layout whose server details are attributes (hostname, gametype, map, name,
    ''' numplayers) plus a rules block read by position. It returns True once the whole file was
    ''' walked and False on any exception. Unlike loadArmAXml it does not clear lvwServices, so its
    ''' rows are added after any rows already shown, while cColContacts starts empty.
    ''' </summary>
    Private Function loadArmAMonitorXml(ByVal iFileName As String) As Boolean
        Dim cXmlDocument As XmlDocument = New XmlDocument()
        cColContacts = New Collection()
        armacountry.Text = ""
        armacreatedat.Text = ""
        armadedicated.Text = ""
        Dim cLstItem As ListViewItem

        Try
            cXmlDocument.Load(iFileName)

            Dim cXPthNavigator As XPath.XPathNavigator = cXmlDocument.CreateNavigator()
            Dim cXPthNodeIterator As XPath.XPathNodeIterator = cXPthNavigator.Select("ArmAMonitor/server")

            Do While cXPthNodeIterator.MoveNext()
                Dim cStrCountry As String = ""
                Dim cStrCreatedAt As String = ""

                Dim cStrHost As String = ""
                Dim cStrIDType As String = ""
                Dim cStrIsland As String = ""
                Dim cStrMission As String = ""
                Dim cStrMode As String = ""
                Dim cStrName As String = ""
                Dim cStrNumPlayers As String = ""
                Dim cStrPlatform As String = ""
                Dim cStrMod As String = ""
                Dim cStrPort As String = ""
                Dim cStrSignatures As String = ""
                Dim cStrVMWare As String = ""
                Dim cStrRequiredBuild As String = ""
                Dim cStrState As String = ""
                Dim cStrUpdatedAt As String = ""
                Dim cStrVersion As String = ""
                Dim cStrLanguage As String = ""

                Dim aStrRules As String = ""


                cXPthNodeIterator.Current.MoveToFirstChild()
                Do
                    ' Each pass adds one list row with a fixed first column and one clsContact.
                    ' Further columns are appended in the order the matching names are met, so
                    ' they line up only when every server gives its values in the same order.
                    cLstItem = Me.lvwServices.Items.Add("ArmA")

                    cXPthNodeIterator.Current.MoveToFirstAttribute()
                    Do
                        ' Names other than these six add nothing to the row and leave their
                        ' variables empty.
                        Select Case cXPthNodeIterator.Current.Name
                            Case "hostname"
                                cStrHost = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrHost)
                            Case "gametype"
                                cStrMode = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMode)
                            Case "map"
                                cStrIsland = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrIsland)
                            Case "name"
                                cStrName = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrName)
                            Case "numplayers"
                                cStrNumPlayers = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrNumPlayers)
                            Case "rules"
                                ' Inside rules, values are taken by position, not by name.
                                ' Counting the first child as 1, the code reads entries 1, 4 and 9
                                ' through 18, and passes over entries 2, 3 and 5 to 8.
                                cXPthNodeIterator.Current.MoveToFirstChild()
                                aStrRules = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(aStrRules)

                                ' MoveToNext returns False and keeps the navigator in place when
                                ' there is no next sibling. With only 10 entries, for example,
                                ' every read meant for entry 11 or later gives entry 10 again.
                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                cStrMod = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMod)

                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                cXPthNodeIterator.Current.MoveToNext()
                                ' Entry 9 goes into the row only; like cStrSignatures and
                                ' cStrVMWare it is not passed to clsContact.
                                aStrRules = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(aStrRules)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrSignatures = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrSignatures)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrVMWare = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrVMWare)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrPort = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrPort)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrLanguage = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrLanguage)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrPlatform = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrPlatform)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrState = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrState)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrRequiredBuild = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrRequiredBuild)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrVersion = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrVersion)

                                cXPthNodeIterator.Current.MoveToNext()
                                cStrMission = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMission)
                        End Select
                    Loop While cXPthNodeIterator.Current.MoveToNext()
                    ' Country, created-at, id-type and updated-at are never set in this method,
                    ' and dedicated is a literal empty string, so those details are blank for
                    ' contacts from this layout. The trailing comma leaves out Collection.Add's
                    ' key, so entries are reached only by position.
                    cColContacts.Add(New clsContact(cStrCountry, cStrCreatedAt, "", cStrHost, cStrIDType, cStrIsland, cStrLanguage, _
                                                    cStrMission, cStrMod, cStrMode, cStrName, cStrPlatform, cStrNumPlayers, cStrPort, _
                                                    cStrRequiredBuild, cStrState, cStrUpdatedAt, cStrVersion), )

                Loop While cXPthNodeIterator.Current.MoveToNextAttribute()

            Loop
            Return True
        Catch ex As Exception
            ' Any failure, such as an unreachable address or malformed XML, returns False, and the
            ' rows and contacts added before the failure stay in place.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the layout whose server elements hold one child element per detail, matched by name,
    ''' so the child order does not affect clsContact. It returns True when done and False on any
    ''' exception.
    ''' </summary>
    Private Function loadArmAXml(ByVal iFileName As String) As Boolean
        Dim cXmlDocument As XmlDocument = New XmlDocument()
        ' A new Collection replaces the old one on every call, and lvwServices is cleared with
        ' it, so only the rows of this list remain.
        cColContacts = New Collection()
        Me.lvwServices.Items.Clear()
        armacountry.Text = ""
        armacreatedat.Text = ""
        armadedicated.Text = ""
        Dim cLstItem As ListViewItem

        Try
            cXmlDocument.Load(iFileName)

            Dim cXPthNavigator As XPath.XPathNavigator = cXmlDocument.CreateNavigator()
            Dim cXPthNodeIterator As XPath.XPathNodeIterator = cXPthNavigator.Select("servers/server")

            Do While cXPthNodeIterator.MoveNext()
                Dim cStrCountry As String = ""
                Dim cStrCreatedAt As String = ""
                Dim cStrDedicated As String = ""
                Dim cStrHost As String = ""
                Dim cStrIDType As String = ""
                Dim cStrIsland As String = ""
                Dim cStrLanguage As String = ""
                Dim cStrMission As String = ""
                Dim cStrMod As String = ""
                Dim cStrMode As String = ""
                Dim cStrName As String = ""
                Dim cStrPlatform As String = ""
                Dim cStrNumPlayers As String = ""
                Dim cStrPort As String = ""
                Dim cStrRequiredBuild As String = ""
                Dim cStrState As String = ""
                Dim cStrUpdatedAt As String = ""
                Dim cStrVersion As String = ""


                ' For a server element without attributes, MoveToFirstAttribute fails and leaves
                ' the navigator on the element, and MoveToFirstChild then enters its children. At
                ' the end MoveToNextAttribute returns False because the navigator is not on an
                ' attribute, so such a server yields exactly one row and one contact.
                cXPthNodeIterator.Current.MoveToFirstAttribute()
                Do
                    ' Columns are appended in the order the children appear, so a server missing a
                    ' child has its later values one column further left than other rows.
                    cLstItem = Me.lvwServices.Items.Add("ArmA")

                    cXPthNodeIterator.Current.MoveToFirstChild()
                    Do
                        ' The players child fills cStrNumPlayers and required-version fills
                        ' cStrRequiredBuild; children with any other name are ignored.
                        Select Case cXPthNodeIterator.Current.Name
                            Case "host"
                                cStrHost = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrHost)
                            Case "country"
                                cStrCountry = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrCountry)
                            Case "created-at"
                                cStrCreatedAt = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrCreatedAt)
                            Case "dedicated"
                                cStrDedicated = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrDedicated)
                            Case "id-type"
                                cStrIDType = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrIDType)
                            Case "island"
                                cStrIsland = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrIsland)
                            Case "language"
                                cStrLanguage = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrLanguage)
                            Case "mission"
                                cStrMission = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMission)
                            Case "mod"
                                cStrMod = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMod)
                            Case "mode"
                                cStrMode = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrMode)
                            Case "name"
                                cStrName = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrName)
                            Case "platform"
                                cStrPlatform = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrPlatform)
                            Case "players"
                                cStrNumPlayers = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrNumPlayers)
                            Case "port"
                                cStrPort = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrPort)
                            Case "required-version"
                                cStrRequiredBuild = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrRequiredBuild)
                            Case "state"
                                cStrState = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrState)
                            Case "updated-at"
                                cStrUpdatedAt = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrUpdatedAt)
                            Case "version"
                                cStrVersion = cXPthNodeIterator.Current.Value
                                cLstItem.SubItems.Add(cStrVersion)
                        End Select
                    Loop While cXPthNodeIterator.Current.MoveToNext()
                    ' Arguments go in this order: country, created-at, dedicated, host, id type,
                    ' island, language, mission, mod, mode, name, platform, players, port,
                    ' required version, state, updated-at, version. An absent child leaves its
                    ' argument as "".
                    cColContacts.Add(New clsContact(cStrCountry, cStrCreatedAt, cStrDedicated, cStrHost, cStrIDType, cStrIsland, cStrLanguage, _
                                                    cStrMission, cStrMod, cStrMode, cStrName, cStrPlatform, cStrNumPlayers, cStrPort, _
                                                    cStrRequiredBuild, cStrState, cStrUpdatedAt, cStrVersion), )

                Loop While cXPthNodeIterator.Current.MoveToNextAttribute()

            Loop
            Return True
        Catch ex As Exception
            ' Any exception returns False; the list was already cleared, so it keeps only the rows
            ' added before the failure.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens a fixed web page through the shell's default handler.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://community.bistudio.com/wiki/ZalneNo_Dedicated_Server_Tool")
    End Sub


    ''' <summary>
    ''' Opens a fixed donation page the same way.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        System.Diagnostics.Process.Start("http://www.zalneno.com/index.php?page=donate")
    End Sub

    ''' <summary>
    ''' Only a user close with ignoreClose True is cancelled. Every other path, shutdown included,
    ''' releases hotkey id 0 of this window, hides the tray icon and ends the process; the id must
    ''' match the one used when the hotkey was registered.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.WindowsShutDown Then
            UnregisterHotKey(Handle, 0)
        Else
            ' The user's own close minimizes instead; an exit that the program asks for goes ahead.
            ' frmMain_Closing faded the window out; a close that is cancelled shows it again.
            If ignoreClose = True And e.CloseReason = CloseReason.UserClosing Then
                Me.Opacity = 1
                Me.WindowState = FormWindowState.Minimized
                e.Cancel = True
            Else
                UnregisterHotKey(Handle, 0)
            End If

        End If
        ' The tray icon is hidden before End because End terminates the process at once without
        ' disposing the form. An undisposed NotifyIcon can stay in the tray until the pointer
        ' passes over it.
        If Not e.Cancel Then
            NotifyIcon1.Visible = False
            End
        End If

    End Sub
    Private Sub btnstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstart.Click
        Serverstart()
    End Sub
    ''' <summary>
    ''' Writes server.cfg in a fixed order: basic settings, the message list, optional values,
    ''' switches, event handlers, file checks and a Missions class. Any exception shows its text,
    ''' stops writing and skips the restart. Text values are placed between two copies of quote.Text
    ''' as typed, with no escaping, so they must not contain quote.Text themselves.
    ''' </summary>
    Private Sub Serverstart()
        ArmAPathCheck()
        Dim misisonloader As String
        Dim invoke As String
        Dim param2 As String
        Dim comment As String
        Dim number As Integer
        Dim path As String
        Dim file As System.IO.StreamWriter = Nothing
        Try
            ' TextBox1.Text is taken as a folder, and server.cfg there is overwritten (append
            ' False) or created. A missing folder throws and ends in the Catch.
            file = New System.IO.StreamWriter(TextBox1.Text + "\server.cfg", False)

            ' default
            file.WriteLine("   password=" + quote.Text + serverpassword.Text + quote.Text + ";")
            file.WriteLine("   passwordAdmin=" + quote.Text + Adminpassword.Text + quote.Text + ";")


            file.WriteLine("   reportingIP=" + quote.Text + reportingIP.Text + quote.Text + ";")


            file.WriteLine("   maxPlayers=" + maxplayers.Text + ";")
            file.WriteLine("   hostname=" + quote.Text + servername.Text + "" + quote.Text + ";")
            If Checkaddonsig.Checked = True Then
                file.WriteLine("   verifySignatures=1;")
            End If

            ' Every motd line ends with a comma, the last one included; an empty servermessgae
            ' list writes motd[]= with empty braces.
            file.WriteLine("   motd[]=")
            file.WriteLine("   {")
            For number = 0 To servermessgae.Items.Count - 1
                comment = servermessgae.Items(number)
                file.WriteLine("      " + quote.Text + comment + quote.Text + ",")
            Next
            file.WriteLine("   };")

            ' extra
            If votemissionthres.Text = "" Then
            Else
                ' These three optional numbers are written only when their fields are not blank; a
                ' blank field leaves its key out of the file.
                file.WriteLine("   voteMissionPlayers=" + votemissionthres.Text + ";")
            End If
            If motdtiner.Text = "" Then
            Else
                file.WriteLine("   motdInterval=" + motdtiner.Text + ";")
            End If
            If votetreshold.Text = "" Then
            Else
                file.WriteLine("   voteThreshold=" + votetreshold.Text + ";")
            End If

            ' Check
            If DisableVoN.Checked = True Then
                ' vonCodecQuality is written only in this branch, after disableVoN=1. A blank
                ' VonQuality is first set to 3, and the number written comes from
                ' VonQuality.Value.
                file.WriteLine("   disableVoN=1;")
                If VonQuality.Text = "" Then
                    VonQuality.Text = 3
                End If
                file.WriteLine("   vonCodecQuality=" & VonQuality.Value & ";")
            End If
            If CheckBox1.Checked = True Then
                file.WriteLine("   kickduplicate=1;")
            End If
            If modcheck.Checked = True Then
                file.WriteLine("   equalModRequired=1;")
            End If
            If Persistantbattle.Checked = True Then
                file.WriteLine("   persistent=1;")
            End If
            If battleeye.Checked = True Then
                ' BattlEye is the only switch always written, as 1 or 0; the other switches are
                ' left out when unchecked.
                file.WriteLine("   BattlEye=1;")
            Else
                file.WriteLine("   BattlEye=0;")
            End If
            If Serverlogging.Checked = True Then
                ' logfilepath is read under the program's LocalMachine key. If the key is absent,
                ' OpenSubKey returns Nothing and GetValue throws, ending in the Catch without a
                ' restart. An absent value writes an empty string between the quotes.
                path = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("logfilepath"))
                file.WriteLine("   logFile=" + quote.Text + path + quote.Text + ";")
            End If
            ' size
            If MaxCustomFileSize.Text = "" Then
                ' A blank field is set to 0 so MaxCustomFileSize is always written; the box shows
                ' 0 afterwards.
                MaxCustomFileSize.Text = 0
                file.WriteLine("   MaxCustomFileSize=" + MaxCustomFileSize.Text + ";")
            Else
                file.WriteLine("   MaxCustomFileSize=" + MaxCustomFileSize.Text + ";")
            End If


            If autobanhacked.Checked = True Then
                ' The same (_this select 0) value fills %1 in the chat text and is passed to ban;
                ' onDifferentData below does the same with kick.
                file.WriteLine("   onHackedData=" + quote.Text + "server globalChat format['Player %1 is using Modded data and was Banned.', (_this select 0)];ban (_this select 0)" + quote.Text + ";") ' config
            End If

            If autokickhacked.Checked = True Then
                file.WriteLine("   onDifferentData=" + quote.Text + "server globalChat format['Player %1 is using Modded data and was kicked.', (_this select 0)];kick (_this select 0)" + quote.Text + ";") ' config
            End If

            If displayconnection.Checked = True Then
                ' The connect, disconnect, double-ID and unsigned-data script texts come from the
                ' registry values userconedit, userdisconedit, dubbleidedit and unsignededit. Each
                ' is copied between quote.Text as stored, with path reused only as a holder.
                path = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("userconedit"))
                file.WriteLine("   onUserConnected=" + quote.Text + path + quote.Text + ";") ' config
            End If

            If displaydisconnection.Checked = True Then
                path = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("userdisconedit"))
                file.WriteLine("   onUserDisconnected=" + quote.Text + path + quote.Text + ";") ' config
            End If

            If displaydubbleID.Checked = True Then
                path = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("dubbleidedit"))
                file.WriteLine("   doubleIdDetected=" + quote.Text + path + quote.Text + ";") ' config
            End If

            If Displayunsigneddata.Checked = True Then
                path = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\AlvaTro\ArmaDedicatedServer").GetValue("unsignededit"))
                file.WriteLine("   onUnsignedData=" + quote.Text + path + quote.Text + ";") ' config
            End If

            If VonPort.Text = "" Then
            Else
                file.WriteLine("   voiceport=" + VonPort.Text + ";")
            End If

            If checkfilesCB.Checked = True Then
                file.WriteLine("   checkfiles[]={")
                For number = 0 To ListBoxfilecheck.Items.Count - 1
                    comment = ListBoxfilecheck.Items(number)
                    ' ListBoxfilecheck entries are written verbatim, so each must already carry
                    ' its own quotes and trailing comma. An entry equal to two quote.Text copies
                    ' followed by ", " is the empty placeholder and is skipped.
                    If comment = quote.Text + quote.Text + ", " Then
                    Else
                        file.WriteLine("      " + comment)
                    End If
                Next
                file.WriteLine("   };")
            End If

            ' Mission Creation

            file.WriteLine("   class Missions")
            file.WriteLine("   {")


            Dim keyName As String = "SOFTWARE\AlvaTro\ArmaDedicatedServer"
            ' GetValue with default False returns the Boolean False when Missions is absent, and
            ' CStr turns it into "False". Both a missing value and a stored string "False" leave
            ' the Missions class empty.
            Dim ChkRegmiss As String = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyName).GetValue("Missions", False))

            If ChkRegmiss = "False" Then

            Else

                Dim regkey As String = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyName).GetValue("Missions"))

                Dim regkeyseperator As String = "<armaregkey>"
                Dim cverseperator As String = "//"

                ' Neither separator holds regex special characters, so both splits use the literal
                ' text. For example, "a//b//c<armaregkey>d//e//f" gives Mission0 with template=a,
                ' param1=b, param2=c and Mission1 with d, e, f.
                Dim m As String() = RegularExpressions.Regex.Split(regkey, regkeyseperator)
                Dim text As String
                number = 0
                For Each text In m
                    ' Empty pieces, such as the one after a trailing separator, are skipped
                    ' without using a number, so the classes stay numbered 0, 1, 2 without gaps.
                    If text = "" Then
                    Else


                        ' An entry with fewer than three "//" fields makes cur(1) or cur(2) throw.
                        ' The Catch below then shows the error, the rest of server.cfg is not
                        ' written and the server is not restarted. Fields after the third are
                        ' ignored.
                        Dim cur As String() = RegularExpressions.Regex.Split(text, cverseperator)

                        ' cur(0) fills template, cur(1) fills param1 and cur(2) fills param2, so
                        ' each variable name is one off from the key it fills.
                        invoke = cur(0)
                        param2 = cur(1)
                        misisonloader = cur(2)
                        Dim tle As String = number
                        file.WriteLine("   class Mission" + tle)
                        file.WriteLine("   {")
                        file.WriteLine("      template=" + invoke + ";")
                        file.WriteLine("      param1=" + param2 + ";")
                        file.WriteLine("      param2=" + misisonloader + ";")
                        ' Each checked box adds its own cadetMode line: with both checked, 0 and
                        ' then 1 are written, and with neither the key is left out.
                        If Veteranmode.Checked = True Then
                            file.WriteLine("      cadetMode=0;")
                        End If
                        If cadetmode.Checked = True Then
                            file.WriteLine("      cadetMode=1;")
                        End If

                        file.WriteLine("   };")
                        number += 1
                    End If
                Next

            End If

            number = 0

            ' This brace closes the Missions class opened above.
            file.WriteLine("};")
            file.Flush()
            file.Close()

        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace. Exit Sub skips
            ' serverrestart and the balloon, while Finally still runs.
            MessageBox.Show(ex.ToString)
            Exit Sub
        Finally
            ' Finally runs after Exit Sub as well, so the writer is closed after an exception too.
            ' After a successful Close, this second call has no further effect.
            If file IsNot Nothing Then file.Close()
        End Try

        ' Reached only when the whole configuration was written.
        serverrestart()

        ' The timeout "20" is converted to the Integer milliseconds argument, and the balloon text
        ' comes from Label55.
        NotifyIcon1.ShowBalloonTip("20", "Information", Label55.Text, ToolTipIcon.None)


    End Sub


End Class
