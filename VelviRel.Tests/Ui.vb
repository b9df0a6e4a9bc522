Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' UI work on one thread (Mono's WinForms binds windows and timers to the thread that made
''' them), reaches the program's forms through its own default instances, and answers the modal dialogs that a
''' path shows: each message box is recorded as "title: text" and answered from a queue.
''' </summary>
Friend Module Ui

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private WithEvents Watch As System.Windows.Forms.Timer
    Private DialogFailure As ExceptionDispatchInfo

    ''' <summary>Every message box shown since the last Reset, as "title: text".</summary>
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>Buttons for the next message boxes, in order; when empty, Cancel, No or OK is pressed.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>What to do with the next modal forms other than message boxes (login, output test).</summary>
    Public ReadOnly DialogActions As New Queue(Of Action(Of Form))

    Public ReadOnly Property Forms As Global.VelviRel.My.MyProject.MyForms
        Get
            Return Global.VelviRel.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property HART As AxBAHART5132Lib.AxBahart5132
        Get
            Return Forms.frmVelviRel.HART
        End Get
    End Property

    ''' <summary>Runs the test body on the UI thread with the main window and the communicator up.</summary>
    Public Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each item As Action In Work.GetConsumingEnumerable()
                                          item()
                                      Next
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             StartProgram()
                             body()
                             If DialogFailure IsNot Nothing Then DialogFailure.Throw()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI thread hangs")
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' The program's start: frmMDIMain as main form (its Load shows the splash and the communicator).
    Private Sub StartProgram()
        If Watch Is Nothing Then
            Watch = New System.Windows.Forms.Timer With {.Interval = 50}
            Watch.Start()
        End If
        Answers.Clear()
        DialogActions.Clear()
        DialogFailure = Nothing
        If Not Forms.frmMDIMain.Visible Then Forms.frmMDIMain.Show()
        If Not Forms.frmVelviRel.Visible Then Forms.frmVelviRel.Show()
        Forms.frmVelviRel.cmdStop_Click(Nothing, EventArgs.Empty)
        HART.cPollAddress = 0
        Shown.Clear()
    End Sub

    ''' <summary>Lets the program run for the given time.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Lets the program run until the condition holds (at most ten seconds).</summary>
    Public Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>The message boxes shown, one per line.</summary>
    Public Function ShownText() As String
        Return String.Join(vbLf, Shown)
    End Function

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        Try
            AnswerDialogs()
        Catch ex As Exception
            ' an exception leaving a Tick ends the process under Mono
            DialogFailure = ExceptionDispatchInfo.Capture(ex)
        End Try
    End Sub

    Private Sub AnswerDialogs()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As String = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Shown.Add(f.Text & ": " & text)
                If Answers.Count > 0 Then
                    f.DialogResult = Answers.Dequeue()
                Else
                    Dim buttons = CType(f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                    Dim results = buttons.Where(Function(b) b IsNot Nothing).Select(Function(b) b.DialogResult).ToList()
                    f.DialogResult = If(results.Contains(DialogResult.Cancel), DialogResult.Cancel,
                                        If(results.Contains(DialogResult.No), DialogResult.No, DialogResult.OK))
                End If
            ElseIf f.Modal AndAlso DialogActions.Count > 0 AndAlso Not TypeOf f Is Global.VelviRel.frmSplash Then
                ' run outside this Tick: Mono doesn't tick a timer again while its Tick runs, and the action may
                ' open a message box
                Dim act As Action(Of Form) = DialogActions.Dequeue()
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 act(f)
                                             Catch ex As Exception
                                                 DialogFailure = ExceptionDispatchInfo.Capture(ex)
                                                 f.DialogResult = DialogResult.Cancel
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

End Module
