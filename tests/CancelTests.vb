''' <summary>
''' Checks the cancel button's password check on a scheduled Hibernate. An empty or wrong password
''' draws a message box and leaves the button, the schedule and the stored password in place. The
''' right password clears the password label, re-enables the scheduling controls and hides the
''' schedule labels.
''' </summary>
Public Class CancelTests

    <Fact>
    Sub Cancel_RefusesAnEmptyOrWrongPasswordAndTheRightOneClearsTheSchedule()
        RunProgram(Sub(main)
                       Schedule(main, "Hibernate", "secret")
                       ' The window is made visible again before the cancel button is used, since
                       ' scheduling sends it to the tray.
                       main.Visible = True
                       Assert.True(WaitFor(Function() main.cmdcancel.Enabled))

                       Dim empty = EnterRefused("Enter password", "")
                       main.cmdcancel.PerformClick()
                       Assert.Equal("Please check the pasword field!", empty.Message)
                       Dim wrong = EnterRefused("Enter password", "wrong")
                       main.cmdcancel.PerformClick()
                       Assert.Equal("You supplied an invalid password. Try again.", wrong.Message)
                       ' Pumps messages for two seconds so the refused dialogs close before the
                       ' state is checked.
                       WaitFor(Function() False, 2)
                       Assert.True(main.cmdcancel.Enabled)
                       Assert.Equal("secret", main.lblpw.Text)

                       EnterPassword("Enter password", "secret")
                       main.cmdcancel.PerformClick()
                       Assert.Equal("", main.lblpw.Text)
                       Assert.True(main.comsmode.Enabled And main.domHours.Enabled And main.domMin.Enabled)
                       Assert.True(WaitFor(Function() Not main.cmdcancel.Enabled))
                       Assert.True(main.cmdsettimer.Enabled)
                       Assert.False(main.lblhours.Visible)
                   End Sub)
    End Sub
End Class
