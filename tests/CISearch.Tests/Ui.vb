Imports System.Reflection
Imports System.Threading

' Runs the programs' forms on one UI thread, as Windows Forms wants, and answers their message
' boxes as a user would: each box is recorded and closed with the next queued answer, else with
' its first button. Exceptions that reach the UI thread are recorded too.
Public Module Ui
    Private host As Form
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly answered As New List(Of Form)
    Public ReadOnly Shown As New List(Of String)

    Private Sub Start()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 host = New Form
                                 host.CreateControl()
                                 Dim handle As IntPtr = host.Handle
                                 Dim timer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                 AddHandler timer.Tick, AddressOf AnswerBoxes
                                 AddHandler Application.ThreadException, Sub(s, e) Record("Unhandled: " & e.Exception.Message)
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
    End Sub

    Private Sub Record(ByVal text As String)
        SyncLock Shown
            Shown.Add(text)
        End SyncLock
    End Sub

    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' a common dialog, such as the colour picker, is closed with OK as it opened
            If box.GetType().Name = "DialogForm" AndAlso box.Visible Then box.DialogResult = DialogResult.OK
            If box.GetType().Name <> "MessageBoxForm" OrElse Not box.Visible OrElse answered.Contains(box) Then Continue For
            answered.Add(box)
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Record(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
            Dim answer As String = Nothing
            SyncLock answers
                If answers.Count > 0 Then answer = answers.Dequeue()
            End SyncLock
            Dim buttons As Button() = CType(box.GetType().GetField("buttons", flags).GetValue(box), Button()).Where(Function(b) b IsNot Nothing).ToArray()
            Dim chosen As Button = If(buttons.FirstOrDefault(Function(b) b.Text = answer), buttons(0))
            box.BeginInvoke(New Action(AddressOf chosen.PerformClick))
        Next
    End Sub

    ' Answers for the next message boxes, in order.
    Public Sub Answer(ParamArray texts As String())
        SyncLock answers
            Array.ForEach(texts, AddressOf answers.Enqueue)
        End SyncLock
    End Sub

    Public Function Run(Of T)(ByVal work As Func(Of T)) As T
        Start()
        Return CType(host.Invoke(work), T)
    End Function

    Public Sub [Do](ByVal work As Action)
        Start()
        host.Invoke(work)
    End Sub

    ' Shows a form, which runs its Load handler, and clears what earlier tests were shown.
    Public Function Open(Of T As {Form, New})() As T
        SyncLock Shown
            Shown.Clear()
        End SyncLock
        Return Run(Function()
                       Dim form As New T
                       form.Show()
                       Return form
                   End Function)
    End Function

    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Brings the button's tab to the front, as a user must before pressing it, and presses it.
    Public Sub Click(ByVal form As Form, ByVal name As String)
        [Do](Sub()
                 Dim button As Button = Find(Of Button)(form, name)
                 Dim parent As Control = button.Parent
                 Do Until parent Is Nothing
                     If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
                     parent = parent.Parent
                 Loop
                 button.PerformClick()
             End Sub)
    End Sub

    ' Waits for a condition that another thread of the program brings about.
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("condition not met; message boxes: " & String.Join(" | ", Messages()))
            Thread.Sleep(100)
        Loop
    End Sub

    Public Function Messages() As String()
        SyncLock Shown
            Return Shown.ToArray()
        End SyncLock
    End Function
End Module
