' Declares the form's labels and text boxes as private WithEvents fields, so their events can be
' bound to handler methods through Handles clauses; each field holds Nothing until a control is
' assigned to it.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents lblLapsedSeconds As System.Windows.Forms.Label
    Private WithEvents lblLapsedMinutes As System.Windows.Forms.Label
    Private WithEvents txtLapsedHours As System.Windows.Forms.TextBox
    Private WithEvents lblTime As System.Windows.Forms.Label
    Private WithEvents lblDate As System.Windows.Forms.Label
    Private WithEvents txtDate As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents TextBox20 As System.Windows.Forms.TextBox
    Private WithEvents TextBox19 As System.Windows.Forms.TextBox
    Private WithEvents TextBox21 As System.Windows.Forms.TextBox
End Class
