' Stand-in for the maker's dialog library ArMaTeC.Windows.Forms, which is not to be had here: a
' task dialog built from a plain form, and the command link button.
Namespace ArMaTeC.Windows.Forms

    ''' <summary>The answers carry MsgBoxResult's values, so callers compare and assign them freely.</summary>
    Public Enum VDialogResult As Integer
        None = 0
        OK = MsgBoxResult.Ok
        Cancel = MsgBoxResult.Cancel
        Yes = MsgBoxResult.Yes
        No = MsgBoxResult.No
    End Enum

    Public Enum VDialogIcon As Integer
        None = 0
        Information = 1
        Question = 2
        Warning = 3
        [Error] = 4
        SecuritySuccess = 5
    End Enum

    Public Class VDialogButton
        Public ReadOnly Property Result As VDialogResult

        Public Sub New(ByVal result As VDialogResult)
            Me.Result = result
        End Sub
    End Class

    Public Class VDialog
        Public Property Owner As IWin32Window
        Public Property Buttons As VDialogButton() = {New VDialogButton(VDialogResult.OK)}
        Public Property WindowTitle As String = ""
        Public Property MainInstruction As String = ""
        Public Property Content As String = ""
        Public Property MainIcon As VDialogIcon
        Public Property FooterIcon As VDialogIcon
        Public Property FooterText As String = ""
        Public Property ExpandedInformation As String = ""
        Public Property ExpandedControlText As String = ""
        Public Property CollapsedControlText As String = ""
        Public Property ExpandFooterArea As Boolean
        Public Property ExpandedByDefault As Boolean
        Public Property Result As VDialogResult = VDialogResult.None

        ''' <summary>Shows the dialog modally and keeps the pressed button in Result; closing it
        ''' without a button gives Cancel.</summary>
        Public Function Show() As VDialogResult
            Using frm As New Form
                frm.Text = WindowTitle
                frm.FormBorderStyle = FormBorderStyle.FixedDialog
                frm.MinimizeBox = False
                frm.MaximizeBox = False
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.ClientSize = New Size(420, 170)
                Dim icon As Icon = IconOf(MainIcon)
                If icon IsNot Nothing Then frm.Controls.Add(New PictureBox With {.Image = icon.ToBitmap, .Location = New Point(12, 12), .Size = New Size(32, 32)})
                frm.Controls.Add(New Label With {.Name = "MainInstruction", .Text = MainInstruction, .Font = New Font(frm.Font.FontFamily, 11), .ForeColor = Color.Navy, .Location = New Point(52, 12), .Size = New Size(356, 40)})
                frm.Controls.Add(New Label With {.Name = "Content", .Text = Content, .Location = New Point(52, 56), .Size = New Size(356, 36)})
                Dim footer As New Label With {.Name = "Footer", .Text = FooterText, .Location = New Point(12, 130), .Size = New Size(396, 32)}
                frm.Controls.Add(footer)
                If ExpandedInformation <> "" Then
                    Dim details As New TextBox With {.Name = "ExpandedInformation", .Multiline = True, .ReadOnly = True, .Text = ExpandedInformation, .Location = New Point(12, 166), .Size = New Size(396, 90)}
                    Dim toggle As New LinkLabel With {.Location = New Point(12, 100), .Size = New Size(150, 20)}
                    Dim expand = Sub(open As Boolean)
                                     details.Visible = open
                                     toggle.Text = If(open, ExpandedControlText, CollapsedControlText)
                                     frm.ClientSize = New Size(420, If(open, 266, 170))
                                 End Sub
                    AddHandler toggle.LinkClicked, Sub() expand(Not details.Visible)
                    frm.Controls.Add(details)
                    frm.Controls.Add(toggle)
                    expand(ExpandedByDefault)
                End If
                Dim x As Integer = 408
                For i As Integer = Buttons.Length - 1 To 0 Step -1
                    Dim answer As VDialogResult = Buttons(i).Result
                    Dim btn As New Button With {.Text = answer.ToString, .Size = New Size(75, 25), .Location = New Point(x - 75, 100)}
                    AddHandler btn.Click, Sub()
                                              Result = answer
                                              frm.Close()
                                          End Sub
                    frm.Controls.Add(btn)
                    If i = 0 Then frm.AcceptButton = btn
                    x -= 81
                Next
                Result = VDialogResult.Cancel
                frm.ShowDialog(Owner)
            End Using
            Return Result
        End Function

        Private Shared Function IconOf(ByVal value As VDialogIcon) As Icon
            Select Case value
                Case VDialogIcon.Information : Return SystemIcons.Information
                Case VDialogIcon.Question : Return SystemIcons.Question
                Case VDialogIcon.Warning : Return SystemIcons.Warning
                Case VDialogIcon.Error : Return SystemIcons.Error
                Case VDialogIcon.SecuritySuccess : Return SystemIcons.Shield
                Case Else : Return Nothing
            End Select
        End Function
    End Class

    ''' <summary>A button that can show the shield of a step that needs elevation.</summary>
    Public Class CommandLink
        Inherits Button

        Private _showElevationIcon As Boolean

        Public Property ShowElevationIcon As Boolean
            Get
                Return _showElevationIcon
            End Get
            Set(ByVal value As Boolean)
                _showElevationIcon = value
                Image = If(value, SystemIcons.Shield.ToBitmap, Nothing)
                ImageAlign = ContentAlignment.MiddleLeft
                TextImageRelation = TextImageRelation.ImageBeforeText
            End Set
        End Property
    End Class

End Namespace
