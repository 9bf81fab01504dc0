''' <summary>
''' Checks the Set Timer button. A time at or before the current minute is refused before any
''' password is asked for. An empty password is refused and leaves nothing scheduled. A valid time
''' with a password fills the schedule labels, disables the inputs and hides the window to the tray.
''' </summary>
Public Class SetTimerTests

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Sub SetTimer_RefusesAnEarlierTimeAndTheCurrentMinute(earlier As Boolean)
        RunProgram(Sub(main)
                       ' DateTime.Today is midnight, always earlier than a SafeNow time, since
                       ' SafeNow waits until at least one minute past midnight; False uses the
                       ' current minute itself.
                       SetActionTime(main, If(earlier, DateTime.Today, SafeNow()))
                       Dim refusal = Press("Invalid time setting")
                       ' Closes the password dialog if it appears; Seen must stay False, which
                       ' shows that the refusal comes before any password is asked for.
                       Dim passwordDialog = Answer("Set a Password", Sub(dialog) dialog.Close())
                       main.cmdsettimer.PerformClick()
                       Assert.StartsWith("Invalid time setting!", refusal.Message)
                       Assert.False(passwordDialog.Seen)
                   End Sub)
    End Sub

    <Fact>
    Sub SetTimer_RefusesAnEmptyPassword()
        RunProgram(Sub(main)
                       SetActionTime(main, SafeNow().AddMinutes(2))
                       ' EnterRefused answers the refusal box, titled with the program name, then
                       ' closes the password dialog.
                       Dim refusal = EnterRefused("Set a Password", "")
                       main.cmdsettimer.PerformClick()
                       Assert.Equal("Please check the pasword field!", refusal.Message)
                       ' After the refusal no password is stored, and the window stays up with its
                       ' inputs enabled.
                       Assert.Equal("", main.lblpw.Text)
                       Assert.True(main.Visible And main.comsmode.Enabled And main.cmdsettimer.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Sub SetTimer_WithAPassword_SchedulesTheTaskAndHidesToTheTray()
        RunProgram(Sub(main)
                       Dim confirmation = Schedule(main, "Restart", "secret")
                       ' The lists hold unpadded numbers, so 9 and 5 give "9: 5", the same form
                       ' the message and the labels must use.
                       Dim target = main.domHours.Text & ": " & main.domMin.Text
                       ' Doubled quotes stand for one quote mark, so the mode appears quoted in
                       ' the message.
                       Assert.Contains("Task ""Restart"" scheduled for: " & target, confirmation.Message)
                       Assert.EndsWith("Your password is: ""secret""", confirmation.Message)
                       Assert.Equal("secret", main.lblpw.Text)
                       Assert.Equal(target, main.lblhours.Text & ": " & main.lblminutes.Text)
                       Assert.False(main.comsmode.Enabled Or main.domHours.Enabled Or main.domMin.Enabled Or main.cmdsettimer.Enabled)
                       Assert.StartsWith("Task ""Restart"" scheduled.", main.NotifyIcon.BalloonTipText)
                       Assert.False(main.Visible)
                       Assert.True(main.OpenPowerSchedulerToolStripMenuItem.Enabled)
                   End Sub)
    End Sub
End Class
