Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its own Sub Main does, each time on a new thread (My.Forms keeps one set
''' of default forms for each thread), runs a test's steps on the main window once it is up, and
''' answers the modal dialogs the steps open.
''' </summary>
Friend Module Driver
    ''' <summary>The title MsgBox gives a message box when the program names none.</summary>
    Public Const ProgramName As String = "PowerScheduler"

    ''' <summary>
    ''' Runs the program, and the steps once the clock's first tick has set up the idle controls,
    ''' then ends it and rethrows what the steps threw. Returns whether the main window was closed
    ''' before the steps returned. (Under Mono, a program that ends from inside a modal dialog
    ''' closes its forms but keeps its message loop: that thread is left behind.)
    ''' </summary>
    Function RunProgram(steps As Action(Of mainwindow)) As Boolean
        Dim failure As Exception = Nothing
        Dim closedByProgram As Boolean
        Dim finished As New Threading.ManualResetEventSlim
        Dim program As New Threading.Thread(
            Sub()
                Dim starter As New Timer With {.Interval = 100}
                AddHandler starter.Tick,
                    Sub()
                        Dim main = Power_Scheduler.My.MyProject.Forms.mainwindow
                        If Not main.Visible Or main.cmdcancel.Enabled Then Return
                        starter.Stop()
                        main.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    steps(main)
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                closedByProgram = main.IsDisposed
                                Application.Exit()
                                finished.Set()
                            End Sub))
                    End Sub
                starter.Start()
                Try
                    GetType(mainwindow).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                Catch ex As Exception
                    failure = ex
                End Try
                finished.Set()
            End Sub)
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.IsBackground = True
        program.Start()
        Assert.True(finished.Wait(TimeSpan.FromMinutes(4)), "The steps did not finish.")
        program.Join(TimeSpan.FromSeconds(5))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Return closedByProgram
    End Function

    ''' <summary>What was seen of a dialog that <see cref="Answer"/> waits for.</summary>
    Friend Class Reply
        Public Seen As Boolean
        Public Message As String
    End Class

    ''' <summary>
    ''' Waits for the next visible form with this title and acts on it once, after the tick that
    ''' found it has returned. A message box's text is kept in the reply.
    ''' </summary>
    Function Answer(title As String, act As Action(Of Form)) As Reply
        Dim reply As New Reply
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.Visible AndAlso open.Text = title Then
                        watch.Stop()
                        reply.Seen = True
                        Dim text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then reply.Message = text.GetValue(open)
                        open.BeginInvoke(New MethodInvoker(Sub() act(open)))
                        Return
                    End If
                Next
            End Sub
        watch.Start()
        Return reply
    End Function

    ''' <summary>Answers a message box with the given title by pressing the given button.</summary>
    Function Press(title As String, Optional result As DialogResult = DialogResult.OK) As Reply
        Return Answer(title, Sub(box) box.DialogResult = result)
    End Function

    ''' <summary>Types a password into the open Password_Entry with this title and presses OK.</summary>
    Function EnterPassword(title As String, password As String) As Reply
        Return Answer(title, Sub(dialog)
                                 Dim entry = DirectCast(dialog, Password_Entry)
                                 entry.txtpassword.Text = password
                                 entry.cmdok.PerformClick()
                             End Sub)
    End Function

    ''' <summary>
    ''' Types a password that the dialog with this title is to refuse and presses OK, dismisses the
    ''' refusal, a message box with the given title, then closes the dialog. The reply holds the refusal.
    ''' </summary>
    Function EnterRefused(title As String, password As String, Optional refusalTitle As String = ProgramName) As Reply
        Dim refusal = Answer(refusalTitle, Sub(box)
                                               box.DialogResult = DialogResult.OK
                                               Answer(title, Sub(dialog) dialog.Close())
                                           End Sub)
        EnterPassword(title, password)
        Return refusal
    End Function

    ''' <summary>Lets the program's message loop run until the condition holds, for at most the given time.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 5) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' The current time, once the clock is where a minute before and two after still fall today
    ''' and the minute will not turn within the next seconds.
    ''' </summary>
    Function SafeNow() As DateTime
        WaitFor(Function()
                    Dim now = DateTime.Now
                    Return now.TimeOfDay.TotalMinutes >= 1 AndAlso now.TimeOfDay.TotalMinutes < 1437 AndAlso now.Second < 50
                End Function, 120)
        Return DateTime.Now
    End Function

    ''' <summary>Sets the action time on the main window's two lists.</summary>
    Sub SetActionTime(main As mainwindow, time As DateTime)
        main.domHours.Text = CStr(time.Hour)
        main.domMin.Text = CStr(time.Minute)
    End Sub

    ''' <summary>Schedules the mode through Set Timer and the "Set a Password" dialog, two minutes ahead.</summary>
    Function Schedule(main As mainwindow, mode As String, password As String) As Reply
        main.comsmode.Text = mode
        SetActionTime(main, SafeNow().AddMinutes(2))
        Dim confirmation = Press("Task scheduled sucessfully")
        EnterPassword("Set a Password", password)
        main.cmdsettimer.PerformClick()
        Return confirmation
    End Function
End Module
