Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Shared form1a As New frmMain
    Public Shared form2a As New Form2

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents autosavetime As System.Windows.Forms.TextBox
    Friend WithEvents Autosavetimer As System.Windows.Forms.Timer
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As Dedicated_Server_ArmA.lbDotMatrix
    Friend WithEvents ListViewservermods As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents TabPage32 As System.Windows.Forms.TabPage
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents TabControl9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents TabPage34 As System.Windows.Forms.TabPage
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TabControl10 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage35 As System.Windows.Forms.TabPage
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents ListViewspmods As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents tbPort As System.Windows.Forms.TextBox
    Private WithEvents tbHost As System.Windows.Forms.TextBox
    Private WithEvents lvParams As System.Windows.Forms.ListView
    Private WithEvents colKey As System.Windows.Forms.ColumnHeader
    Private WithEvents colVal As System.Windows.Forms.ColumnHeader
    Private WithEvents lvPlayers As System.Windows.Forms.ListView
    Private WithEvents colName As System.Windows.Forms.ColumnHeader
    Private WithEvents colScore As System.Windows.Forms.ColumnHeader
    Private WithEvents colPing As System.Windows.Forms.ColumnHeader
    Private WithEvents colTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents btQuery As System.Windows.Forms.Button
    Friend WithEvents txtGameSpyServerInfo As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button6 As System.Windows.Forms.Button


    Public Sub SetProcessWorkingSetSize()
        Try

            Dim currentprocess As System.Diagnostics.Process = _
                           System.Diagnostics.Process.GetCurrentProcess()
            SetProcessWorkingSetSize(currentprocess.Handle, -1, -1)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents lblComp As System.Windows.Forms.Label
    Friend WithEvents txtIP As System.Windows.Forms.Label
    Friend WithEvents DirectPlayNoWorld As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents Panel14 As System.Windows.Forms.Panel

End Class
