Imports System.Threading

''' <summary>
''' Runs the program's forms on one long-lived UI thread, as the program itself does, and answers
''' the dialogs they open: each dialog's texts are kept in Dialogs and its button named in Answers
''' (or the first one) is pressed.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' The single long-lived UI thread; it is created on the first Run and never replaced.
    ''' </summary>
    Private _thread As Thread
    ''' <summary>
    ''' A hidden control created on the UI thread, whose handle lets Invoke marshal work onto that
    ''' thread.
    ''' </summary>
    Private _context As Control
    ''' <summary>
    ''' Set by the UI thread once _context exists, so that Start does not return before Invoke can
    ''' be used.
    ''' </summary>
    Private ReadOnly _started As New ManualResetEvent(False)
    ''' <summary>
    ''' The UI thread appends to this inside AnswerDialogs, and test threads read it, so both sides
    ''' lock on the list itself.
    ''' </summary>
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>
    ''' Each dialog consumes one answer, even when no button matches it.
    ''' </summary>
    Public ReadOnly Answers As New Queue(Of String)
    Public ReadOnly InputTexts As New Queue(Of String)

    Public Sub Run(ByVal action As Action)
        Start()
        Dim failure As Exception = Nothing
        ' Invoke blocks until the action finishes on the UI thread, and the exception is caught
        ' there so it can be rethrown on the test's thread.
        _context.Invoke(Sub()
                            Try
                                action()
                            Catch ex As Exception
                                failure = ex
                            End Try
                        End Sub)
        If failure IsNot Nothing Then Throw New InvalidOperationException("UI action failed: " & failure.Message, failure)
    End Sub

    Public Function Run(Of T)(ByVal func As Func(Of T)) As T
        Dim result As T
        ' The closure carries the result back, because the Action overload returns nothing.
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>Lets the UI thread handle its messages and timers for a while.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            ' Each DoEvents call is sent through Invoke, so messages and timers are handled on the
            ' UI thread itself.
            Run(Sub() Application.DoEvents())
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Waits, pumping, until the condition holds or the time runs out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 10000) As Boolean
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            ' The condition is evaluated on the UI thread so that it reads controls safely, and it
            ' is checked once more after the time runs out.
            If Run(condition) Then Return True
            Pump(100)
        Loop While Now < until
        Return Run(condition)
    End Function

    Public Function ErrorDialogs() As List(Of String)
        SyncLock Dialogs
            ' Error dialogs are told apart by the text "Module:" in their recorded texts, and the
            ' result is a copy taken under the lock.
            Return Dialogs.Where(Function(d) d.Contains("Module:")).ToList
        End SyncLock
    End Function

    Private Sub Start()
        ' Only the first call starts the thread and prepares the machine.
        If _thread IsNot Nothing Then Return
        TestEnvironment.Prepare()
        _thread = New Thread(AddressOf Loop_) With {.IsBackground = True}
        ' Windows Forms needs a single-threaded apartment for its dialogs and COM-based controls.
        _thread.SetApartmentState(ApartmentState.STA)
        _thread.Start()
        _started.WaitOne()
    End Sub

    Private Sub Loop_()
        _context = New Control
        _context.CreateControl()
        ' Reading Handle forces the window handle to be created on this thread, which binds Invoke
        ' to this thread.
        Dim h = _context.Handle
        ' Modal dialogs run their own message loop, but that loop still dispatches this timer, so
        ' dialogs are answered every 150 ms.
        Dim watcher As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler watcher.Tick, AddressOf AnswerDialogs
        watcher.Start()
        _started.Set()
        Application.Run()
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' OpenForms is copied first because pressing a button can close a form while the loop
        ' runs.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not frm.Modal OrElse Not frm.Visible Then Continue For
            ' For a dialog titled "Error" with the labels "Module: x" and "Oops", this records
            ' "Error: Module: x | Oops".
            Dim texts = AllControls(frm).OfType(Of Label).Select(Function(l) l.Text).Concat(AllControls(frm).OfType(Of TreeView).SelectMany(Function(t) t.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))).Where(Function(t) t <> "")
            Dim boxes = AllControls(frm).OfType(Of TextBox).Where(Function(t) Not t.ReadOnly).ToList
            SyncLock Dialogs
                Dialogs.Add(frm.Text & ": " & String.Join(" | ", texts))
            End SyncLock
            ' Only the first editable text box receives the next queued input.
            If boxes.Count > 0 AndAlso InputTexts.Count > 0 Then boxes(0).Text = InputTexts.Dequeue
            Dim buttons = AllControls(frm).OfType(Of Button).ToList
            Dim wanted As String = If(Answers.Count > 0, Answers.Dequeue, Nothing)
            ' Mnemonic ampersands and case are ignored, so the answer "yes" matches the button
            ' "&Yes".
            Dim target As Button = buttons.FirstOrDefault(Function(b) wanted IsNot Nothing AndAlso b.Text.Replace("&", "").Equals(wanted, StringComparison.OrdinalIgnoreCase))
            ' When no answer is queued or none matches, the leftmost button is pressed.
            If target Is Nothing Then target = buttons.OrderBy(Function(b) b.Left).FirstOrDefault
            If target IsNot Nothing Then
                target.PerformClick()
            Else
                frm.Close()
            End If
        Next
    End Sub

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' The walk is depth-first and lazy, and each control comes before its children.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
