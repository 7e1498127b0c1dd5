Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its start does, My.Application.Run on a thread of its own, so that the
''' default instances are that thread's; runs a test's steps on that thread and answers the modal
''' dialogs that the steps open, in the order the test expects them. Dispose closes the program.
''' </summary>
Public NotInheritable Class Ui
    Implements IDisposable

    Public ReadOnly Main As BRATETRA.Form1
    ''' <summary>The texts of the message boxes that ExpectMessage closed, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private ReadOnly program As Thread
    Private ReadOnly answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private answerTimer As System.Windows.Forms.Timer
    Private answerFailure As Exception
    Private shownDialog As Form
    Private shownSince As Date

    Public Sub New()
        Dim earlier = Application.OpenForms.OfType(Of BRATETRA.Form1)().ToList()
        program = New Thread(Sub() BRATETRA.My.MyProject.Application.Run(New String() {}))
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        Dim until = Now.AddSeconds(30)
        Do While Main Is Nothing
            If Now > until Then Throw New TimeoutException("the main window did not open")
            Thread.Sleep(50)
            Main = Application.OpenForms.OfType(Of BRATETRA.Form1)().FirstOrDefault(Function(f) f.IsHandleCreated AndAlso Not earlier.Contains(f))
        Loop
        [Do](Sub()
                 answerTimer = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                 AddHandler answerTimer.Tick, AddressOf AnswerDialog
             End Sub)
    End Sub

    ''' <summary>The next dialog of type T that shows gets act.</summary>
    Public Sub Expect(Of T As Form)(act As Action(Of T))
        SyncLock answers
            answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(GetType(T).Name, Sub(f) act(DirectCast(f, T))))
        End SyncLock
    End Sub

    ''' <summary>The next message box is read into Messages and closed.</summary>
    Public Sub ExpectMessage()
        SyncLock answers
            answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))("MessageBoxForm",
                Sub(f)
                    ' Mono's message box keeps its text in this field.
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.Close()
                End Sub))
        End SyncLock
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        Dim answer As KeyValuePair(Of String, Action(Of Form))
        Dim dialog As Form
        SyncLock answers
            If answers.Count = 0 Then Return
            answer = answers.Peek()
            dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = answer.Key)
            ' A dialog that has just shown may still be waiting for its window: act once it has stood a while.
            If dialog IsNot shownDialog Then shownDialog = dialog : shownSince = Now
            If dialog Is Nothing OrElse Now < shownSince.AddMilliseconds(300) Then Return
            answers.Dequeue()
        End SyncLock
        ' Acted on later, not in the tick: Mono fires no tick while one runs, and the act may open a dialog.
        dialog.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     answer.Value.Invoke(dialog)
                                                 Catch ex As Exception
                                                     answerFailure = ex
                                                 End Try
                                             End Sub))
    End Sub

    ''' <summary>Runs a step on the program's thread and waits for it; its exception is rethrown here.</summary>
    Public Sub [Do](action As Action)
        Run(action)
        SyncLock answers
            Assert.True(answers.Count = 0, "a dialog that the test expected did not show")
        End SyncLock
    End Sub

    Private Sub Run(action As Action)
        Dim failure As Exception = Nothing
        Dim result = Main.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(30)) Then
            Throw New TimeoutException("the step did not end: a dialog is still open")
        End If
        If failure Is Nothing Then failure = answerFailure
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Function Read(Of T)(value As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = value())
        Return result
    End Function

    ''' <summary>Waits, the program running, until the condition holds on its thread.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim until = Now.AddSeconds(seconds)
        Do Until Read(condition)
            If Now > until Then Throw New TimeoutException("the program did not reach the state the test waits for")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Starts a step that opens a modal dialog T and returns the dialog once it shows.</summary>
    Public Function Open(Of T As Form)(opens As MethodInvoker) As T
        Dim dialog As T = Nothing
        Main.BeginInvoke(opens)
        WaitFor(Function()
                    dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    Return dialog IsNot Nothing
                End Function)
        Return dialog
    End Function

    ''' <summary>
    ''' Enters a station as a user does: Half-Wave Dipole at its typical gain (2.15 dBi), or another
    ''' antenna by name at 3 dBi, RG-8X, the line's length, the power and the frequency. The main
    ''' window's timer then calculates.
    ''' </summary>
    Public Sub EnterStation(power As String, freq As String, Optional length As String = "50", Optional antenna As String = Nothing)
        If antenna IsNot Nothing Then Expect(Of BRATETRA.OtherAnt)(Sub(o)
                                                                       o.AntTextBox.Text = antenna
                                                                       o.OKButton.PerformClick()
                                                                   End Sub)
        Expect(Of BRATETRA.GainForm)(Sub(g)
                                         If antenna IsNot Nothing Then g.TextBox1.Text = "3"
                                         g.Button1.PerformClick()
                                     End Sub)
        [Do](Sub()
                 Click(Main.SelAntTextbox)
                 Main.AntListBox.SelectedIndex = If(antenna Is Nothing, 1, 8)
                 Click(Main.SelCoaxTextBox)
                 Main.CoaxListBox.SelectedIndex = 4
                 Main.LengthTextBox.Text = length
                 Main.PowerTextBox.Text = power
                 Main.FreqTextBox.Text = freq
             End Sub)
    End Sub

    ''' <summary>A user's click on a control that has no PerformClick, such as a text box.</summary>
    Public Shared Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The dialogs first, each ending its modal loop, then the main window, which ends the program.
        WaitFor(Function()
                    Dim dialogs = Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Main AndAlso Not f.InvokeRequired AndAlso f.Visible).ToList()
                    dialogs.ForEach(Sub(f) f.Close())
                    Return dialogs.Count = 0
                End Function)
        Main.BeginInvoke(New MethodInvoker(Sub()
                                               answerTimer.Dispose()
                                               Main.Close()
                                           End Sub))
        program.Join(10000)
        ' The program's forms, fonts and icons are finalized now, not when the test run unloads: Mono
        ' can crash finalizing them then.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
