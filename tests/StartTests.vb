''' <summary>
''' Checks the main window as it first appears: its title, Shutdown as the default mode, the picture
''' and icons loaded, the welcome balloon text, and a clock showing the current time.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_OpensTheMainWindowWithItsResourcesModeAndClock()
        RunProgram(Sub(main)
                       Dim before = DateTime.Now
                       Assert.Equal("Power Scheduler | ToolsPortal.example Exclusive", main.Text)
                       Assert.Equal("Shutdown", main.comsmode.Text)
                       ' Either the current minute or the one before is accepted, since the labels
                       ' may have been set before the minute turned; "H:m" matches the unpadded
                       ' labels.
                       Assert.Contains(main.lbltimeHours.Text & ":" & main.lbltimeMin.Text,
                                       {before.AddMinutes(-1).ToString("H:m"), before.ToString("H:m")})
                       Assert.NotNull(main.PictureBox1.Image)
                       Assert.NotNull(main.Icon)
                       Assert.NotNull(main.NotifyIcon.Icon)
                       Assert.Equal("Hi! Welcome to Power Scheduler.", main.NotifyIcon.BalloonTipText)
                   End Sub)
    End Sub
End Class
