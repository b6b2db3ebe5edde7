Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program on a UI thread of its own, through TermAdminMod.Main as its users start it,
''' and answers the dialogs it opens: each expected dialog is handled, in order, once it shows.
''' </summary>
Public Module Ui
    Public Const Login As String = "M/LAKE42"
    Public main As TermAdminMain
    Public Prompts As New List(Of String)
    Private host As Form
    Private ReadOnly expected As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly hooked As New HashSet(Of Form)
    Private failure As Exception

    ' Signs in with the seed's access string; the main form stays open for every test.
    Public Sub Start()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Answer(Login)
        Dim t As New Thread(Sub()
                                host = New Form
                                Dim h As IntPtr = host.Handle
                                Dim poll As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler poll.Tick, Sub()
                                                          Poll_Tick()
                                                          If main Is Nothing AndAlso SignedIn Then
                                                              main = Application.OpenForms.OfType(Of TermAdminMain)().FirstOrDefault()
                                                              If main IsNot Nothing Then ready.Set()
                                                          End If
                                                      End Sub
                                poll.Start()
                                TermAdminMod.Main()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(ready.WaitOne(60000), "the main form did not open")
        expected.Clear()
    End Sub

    ' Runs the action on the UI thread and returns when it and the dialogs it opened have ended.
    Public Sub Run(ByVal action As Action)
        failure = Nothing
        Prompts.Clear()
        Dim done As IAsyncResult = host.BeginInvoke(New Action(Sub() Guard(action, Nothing)))
        Assert.True(done.AsyncWaitHandle.WaitOne(120000), "the program did not come back")
        SyncLock expected
            Dim left As Integer = expected.Count
            expected.Clear()
            If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
            Assert.True(left = 0, left & " expected dialog(s) never shown")
        End SyncLock
    End Sub

    Private Sub Guard(ByVal action As Action, ByVal dialog As Form)
        Try
            action()
        Catch ex As Exception
            If failure Is Nothing Then failure = ex
            If dialog IsNot Nothing Then dialog.DialogResult = DialogResult.OK
        End Try
    End Sub

    Public Sub Expect(Of T As Form)(ByVal handle As Action(Of T), Optional ByVal typeName As String = Nothing)
        SyncLock expected
            expected.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                Function(f) TypeOf f Is T AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName), Sub(f) handle(CType(f, T))))
        End SyncLock
    End Sub

    ' Answers the next Qax prompt with OK, or cancels it, after typing text into its entry.
    Public Sub Answer(Optional ByVal text As String = Nothing, Optional ByVal ok As Boolean = True)
        Expect(Of Qax)(Sub(q)
                           If text IsNot Nothing Then q.txtEntry.Text = text
                           If ok Then q.btnOK.PerformClick() Else q.DialogResult = DialogResult.Cancel
                       End Sub)
    End Sub

    Public Sub AnswerDates(ByVal first As String, Optional ByVal last As String = Nothing)
        Expect(Of Qax)(Sub(q)
                           q.dtpStart.Value = Date.Parse(first)
                           If last IsNot Nothing Then q.dtpEnd.Value = Date.Parse(last)
                           q.btnOK.PerformClick()
                       End Sub)
    End Sub

    ' Counts a print preview's pages by printing its document through a PreviewPrintController.
    Public Sub CountPages(ByVal pages As Action(Of Integer))
        Expect(Of PrintPreviewDialog)(Sub(p)
                                          Dim ppc As New PreviewPrintController
                                          p.Document.PrintController = ppc
                                          p.Document.Print()
                                          pages(ppc.GetPreviewPageInfo().Length)
                                          p.Close()
                                      End Sub)
    End Sub

    Private Sub Poll_Tick()
        Dim item As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Dim shown As Form = Nothing
        SyncLock expected
            If expected.Count = 0 Then Return
            item = expected.Peek()
            For Each f As Form In Application.OpenForms
                If f.Visible AndAlso Not seen.Contains(f) AndAlso item.Key(f) Then shown = f
            Next
            If shown Is Nothing Then Return
            expected.Dequeue()
        End SyncLock
        seen.Add(shown)
        If hooked.Add(shown) Then AddHandler shown.VisibleChanged, Sub(f, e) If Not CType(f, Form).Visible Then seen.Remove(CType(f, Form))
        If TypeOf shown Is Qax Then Prompts.Add(qa.labMessage.Text.Replace(vbCrLf, "|"))
        host.BeginInvoke(New Action(Sub() Guard(Sub() item.Value.Invoke(shown), shown)))
    End Sub

    ' Raises one of a form's private handlers, as the event would.
    Public Sub Raise(ByVal handler As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal form As Form = Nothing)
        If form Is Nothing Then form = main
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {If(sender, form), If(e, EventArgs.Empty)})
    End Sub

    ' Picks the organisation afresh, then the group and the venue, as clicks on the lists do.
    Public Sub Pick(ByVal group As String, Optional ByVal venue As String = Nothing)
        main.btnOrg.PerformClick()
        main.lstGrp.SelectedIndex = main.lstGrp.Items.IndexOf(group)
        Raise("lstGrp_Click")
        If venue Is Nothing Then Return
        For Each item As ListViewItem In main.lstVen.Items
            item.Selected = (item.Text = venue)
        Next
        Raise("lstVen_Click")
    End Sub
End Module
