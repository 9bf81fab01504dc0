''' <summary>
''' Checks that the clock labels follow the current time, and that the schedule labels and cancel
''' button show only once a task is scheduled.
''' </summary>
Public Class ClockTests

    <Fact>
    Sub Clock_KeepsTheTimeAndShowsTheScheduleOnlyWhileItRuns()
        RunProgram(Sub(main)
                       ' A dash that the clock never writes; when it changes, a tick has run since
                       ' this line.
                       main.lbltimeMin.Text = "-"
                       Assert.True(WaitFor(Function() main.lbltimeMin.Text <> "-"))
                       Assert.Equal(CStr(DateTime.Now.Hour), main.lbltimeHours.Text)
                       Assert.False(main.Label4.Visible Or main.lblhours.Visible Or main.lblminutes.Visible Or main.cmdcancel.Enabled)

                       Schedule(main, "Shutdown", "secret")
                       main.Visible = True
                       Assert.True(WaitFor(Function() main.cmdcancel.Enabled))
                       Assert.True(main.Label4.Visible And main.Label8.Visible And main.lblhours.Visible And main.lblminutes.Visible)
                       Assert.False(main.cmdsettimer.Enabled)
                   End Sub)
    End Sub
End Class
