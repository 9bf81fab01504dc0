''' <summary>
''' Checks the tray menu's exit item. With nothing scheduled it asks a yes/no question, and only Yes
''' ends the program. With a task scheduled it asks for the password, refuses a wrong one and ends
''' on the right one. Each answer is registered before its click, so the watcher timer finds the
''' modal dialog while the click waits on it.
''' </summary>
Public Class ExitTests

    <Fact>
    Sub Exit_WithNoSchedule_AsksAndOnlyYesEndsTheProgram()
        Dim ended = RunProgram(Sub(main)
                                   ' No must leave the window undisposed, which is checked as soon
                                   ' as the click returns.
                                   Press("Exit Power Scheduler?", DialogResult.No)
                                   main.ExitPowerSchedulerToolStripMenuItem.PerformClick()
                                   Assert.False(main.IsDisposed)
                                   Dim question = Press("Exit Power Scheduler?", DialogResult.Yes)
                                   main.ExitPowerSchedulerToolStripMenuItem.PerformClick()
                                   Assert.Equal("Are you sure you want to exit Power Scheduler?", question.Message)
                                   WaitFor(Function() main.IsDisposed)
                               End Sub)
        Assert.True(ended)
    End Sub

    <Fact>
    Sub Exit_WhileScheduled_EndsOnlyWithTheRightPassword()
        Dim ended = RunProgram(Sub(main)
                                   Schedule(main, "Lock User", "secret")
                                   Assert.True(WaitFor(Function() main.cmdcancel.Enabled))
                                   ' This refusal has its own title, "Invalid password", not the
                                   ' program name.
                                   Dim wrong = EnterRefused("Enter password to exit", "wrong", "Invalid password")
                                   main.ExitPowerSchedulerToolStripMenuItem.PerformClick()
                                   Assert.Equal("You supplied an invalid password.", wrong.Message)
                                   Assert.False(main.IsDisposed)
                                   EnterPassword("Enter password to exit", "secret")
                                   main.ExitPowerSchedulerToolStripMenuItem.PerformClick()
                                   ' The window is disposed during message processing, so the test
                                   ' waits for it, and the returned flag confirms it.
                                   WaitFor(Function() main.IsDisposed)
                               End Sub)
        Assert.True(ended)
    End Sub
End Class
