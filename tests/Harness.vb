' Test helpers: run the program's forms on one UI thread, answer its message and input boxes,
' and read the company database the SQL Server stand-in serves (scripts/test.sh starts it fresh).
Public Module UI
    Private mThread As Threading.Thread
    Private ReadOnly mWork As New Concurrent.BlockingCollection(Of Action)
    Private mTimer As Timer
    Private ReadOnly mAnswers As New Queue(Of Object)
    ''' <summary>The text of every message box shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Runs body on the UI thread the program's forms live on; its exception comes back here.</summary>
    Public Sub Run(body As Action)
        If mThread Is Nothing Then
            mThread = New Threading.Thread(AddressOf Loop_) With {.IsBackground = True}
            mThread.SetApartmentState(Threading.ApartmentState.STA)
            mThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim
        mWork.Add(Sub()
                      Try
                          body()
                          Application.DoEvents()
                      Catch ex As Exception
                          err = ex
                      End Try
                      done.Set()
                  End Sub)
        If Not done.Wait(180000) Then Throw New TimeoutException("the UI did not answer")
        If err IsNot Nothing Then Throw New Exception(err.ToString(), err)
    End Sub

    Private Sub Loop_()
        mTimer = New Timer With {.Interval = 100}
        AddHandler mTimer.Tick, AddressOf AnswerDialogs
        mTimer.Start()
        For Each lAction In mWork.GetConsumingEnumerable()
            lAction()
        Next
    End Sub

    ''' <summary>Queues the answers for the next dialogs: a DialogResult for a message box, a String for an
    ''' input box. A dialog with no queued answer gets OK (Yes for Yes/No) or, for an input box, Cancel.</summary>
    Public Sub Answer(ParamArray answers() As Object)
        SyncLock mAnswers
            For Each a In answers
                mAnswers.Enqueue(a)
            Next
        End SyncLock
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim lAnswer As Object = Nothing
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                SyncLock mAnswers
                    If mAnswers.Count > 0 AndAlso TypeOf mAnswers.Peek() Is DialogResult Then lAnswer = mAnswers.Dequeue()
                End SyncLock
                If lAnswer Is Nothing Then
                    Dim lButtons = CType(f.GetType().GetField("msgbox_buttons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                    lAnswer = If(lButtons = MessageBoxButtons.YesNo OrElse lButtons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                End If
                f.DialogResult = CType(lAnswer, DialogResult)
            ElseIf f.Controls.OfType(Of TextBox)().Count = 1 AndAlso f.AcceptButton IsNot Nothing AndAlso f.GetType() Is GetType(Form) Then
                SyncLock mAnswers
                    If mAnswers.Count > 0 AndAlso TypeOf mAnswers.Peek() Is String Then lAnswer = mAnswers.Dequeue()
                End SyncLock
                Messages.Add(String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
                If lAnswer Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    f.Controls.OfType(Of TextBox)().First().Text = CStr(lAnswer)
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    ''' <summary>Raises a control's event as the control itself does (its protected On<Event>).</summary>
    Public Sub Fire(ctl As Control, ev As String, Optional e As EventArgs = Nothing)
        ctl.GetType().GetMethod("On" & ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Calls a form's KeyDown handler for ctl with key k (SendKeys does nothing under bare Xvfb).</summary>
    Public Sub Key(f As Form, handler As String, ctl As Control, k As Keys)
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {ctl, New KeyEventArgs(k)})
    End Sub

    ''' <summary>Runs act on the first visible form of type T once it shows (for forms the program opens modally).</summary>
    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        Dim lTimer As New Timer With {.Interval = 100}
        AddHandler lTimer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    If f Is Nothing Then Exit Sub
                                    lTimer.Stop()
                                    act(f)
                                End Sub
        lTimer.Start()
    End Sub

    Public Sub CloseAll(Of T As Form)()
        For Each f In Application.OpenForms.OfType(Of T)().ToList()
            f.Close()
        Next
    End Sub
End Module

''' <summary>Reads the company database behind the program's back, for the tests' checks.</summary>
Public Module TestDb
    Public Function ConnectionString() As String
        Dim lLines = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServerName.txt"))
        Return "Data Source=" & lLines(0) & ";Initial Catalog=" & lLines(1) & ";User ID=sa;Password=x;Pooling=false"
    End Function

    ''' <summary>The first column of the first row, or Nothing; values are passed as @p0, @p1 ...</summary>
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(ConnectionString()), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Dim r = cmd.ExecuteScalar()
            Return If(IsDBNull(r), Nothing, r)
        End Using
    End Function

    Public Sub Execute(sql As String, ParamArray values() As Object)
        Using cn As New SqlConnection(ConnectionString()), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module

''' <summary>Starts the program as its users do: LoginForm, then the password.</summary>
Friend Module Program
    Public ReadOnly Property Forms As Belmevel.My.MyProject.MyForms
        Get
            Return Belmevel.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Shows LoginForm, types the password and presses OK (on the UI thread).</summary>
    Public Sub Login(password As String)
        Dim f = Forms.LoginForm
        f.Show()
        f.txtPass.Text = password
        f.OK.PerformClick()
    End Sub

    ''' <summary>Logs in as MASTER once per test run; later calls reuse the open main screen.</summary>
    Public Sub LoginAsMaster()
        Run(Sub()
                If Belmevel.gUser = "MASTER" AndAlso Forms.MainScreen.Visible Then Exit Sub
                Login("<MASTER_PASSWORD>")
            End Sub)
    End Sub
End Module
