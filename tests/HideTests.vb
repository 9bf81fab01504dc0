Imports System.Reflection

Public Class HideTests

    ''' <summary>Raises one of the tray icon's events, as a click on the tray does.</summary>
    Private Shared Sub Tray(main As mainwindow, raise As String, ParamArray args As Object())
        ' Looks up a non-public NotifyIcon method by name and invokes it with the given arguments,
        ' raising the same event a click would; a name that is not found fails at Invoke.
        GetType(NotifyIcon).GetMethod(raise, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.NotifyIcon, args)
    End Sub

    <Fact>
    Sub Hide_SendsTheWindowToTheTrayAndOpenBringsItBack()
        RunProgram(Sub(main)
                       main.cmdhide.PerformClick()
                       Assert.False(main.Visible)
                       Assert.True(main.OpenPowerSchedulerToolStripMenuItem.Enabled)
                       ' The balloon text has replaced the welcome text that is set at start.
                       Assert.StartsWith("Power Scheduler is running in the background", main.NotifyIcon.BalloonTipText)
                       main.OpenPowerSchedulerToolStripMenuItem.PerformClick()
                       Assert.True(main.Visible)
                       Assert.False(main.OpenPowerSchedulerToolStripMenuItem.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Sub TrayIcon_LeftClickTogglesTheWindowAndClosesTheAboutBox_BalloonClickShowsIt()
        ' A single left click at 0,0 with no wheel movement.
        Dim leftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        RunProgram(Sub(main)
                       ' The tray click is made while the About box is still open, which should
                       ' both hide the main window and close the box.
                       Dim about = Answer("About", Sub(box) Tray(main, "OnMouseClick", leftClick))
                       main.cmdAbout.PerformClick()
                       Assert.True(about.Seen)
                       Assert.False(main.Visible)
                       Tray(main, "OnMouseClick", leftClick)
                       Assert.True(main.Visible)
                       ' The window is hidden directly, so only the balloon click can bring it
                       ' back.
                       main.Visible = False
                       Tray(main, "OnBalloonTipClicked", EventArgs.Empty)
                       Assert.True(main.Visible)
                   End Sub)
    End Sub
End Class
