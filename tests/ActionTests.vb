Imports System.IO

Public Class ActionTests
    ''' <summary>
    ''' PATH is read once, when the class is first used, so each UseTools call starts from the
    ''' untouched value and never stacks several copies of stubs/ on the front.
    ''' </summary>
    Private Shared ReadOnly OriginalPath As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>
    ''' Puts stubs/ on PATH, or leaves it off, and points the stand-ins at a new, empty record file.
    ''' </summary>
    Private Shared Function UseTools(onPath As Boolean) As String
        ' Climbs four folders up from the test binaries' folder to reach the stubs folder.
        Dim stubs = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs"))
        ' With onPath False, PATH goes back to exactly OriginalPath, which undoes what an earlier
        ' test added.
        Environment.SetEnvironmentVariable("PATH", If(onPath, stubs & Path.PathSeparator, "") & OriginalPath)
        ' GetTempFileName creates an empty file, so an empty read means no tool has run yet.
        Dim actions = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("POWER_SCHEDULER_ACTIONS", actions)
        Return actions
    End Function

    ''' <summary>Moves the recorded target to the current minute, rather than waiting for the clock.</summary>
    Private Shared Sub ReachTarget(main As mainwindow)
        ' CStr gives unpadded numbers, the same form SetActionTime writes into the lists, so at
        ' 9:05 the labels read "9" and "5".
        main.lblhours.Text = CStr(DateTime.Now.Hour)
        main.lblminutes.Text = CStr(DateTime.Now.Minute)
    End Sub

    <Theory>
    <InlineData("Shutdown", "shutdown.exe -s -t 0")>
    <InlineData("Restart", "shutdown.exe -r -t 0")>
    <InlineData("Hibernate", "shutdown.exe -h")>
    <InlineData("Lock User", "cmd.exe /c rundll32.exe user32.dll, LockWorkStation")>
    Sub ScheduledAction_StartsItsToolOnceAndClearsTheSchedule(mode As String, request As String)
        Dim actions = UseTools(True)
        RunProgram(Sub(main)
                       Assert.True(Schedule(main, mode, "secret").Seen)
                       ReachTarget(main)
                       ' Waits up to five seconds for the first line to be recorded.
                       Assert.True(WaitFor(Function() File.ReadAllText(actions) <> ""))
                       ' The condition never holds, so this runs the message loop for three
                       ' seconds; a second launch would show up in that time, and the next line
                       ' expects exactly one line.
                       WaitFor(Function() False, 3)
                       Assert.Equal({request}, File.ReadAllLines(actions))
                       ' An hours label reset to "0" shows that the schedule was cleared after the
                       ' action.
                       Assert.Equal("0", main.lblhours.Text)
                       Assert.True(main.comsmode.Enabled And main.cmdsettimer.Enabled)
                       Assert.False(main.cmdcancel.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Sub ScheduledAction_WithoutItsTool_ShowsTheErrorAndEndsTheProgram()
        UseTools(False)
        Dim ended = RunProgram(Sub(main)
                                   Schedule(main, "Shutdown", "secret")
                                   ' The error box is watched for before the target minute comes,
                                   ' so it is answered with OK as soon as it appears.
                                   Dim errorBox = Press(ProgramName)
                                   ReachTarget(main)
                                   Assert.True(WaitFor(Function() errorBox.Seen))
                                   Assert.Equal("Error finding the appropriate Shutdown and Annotation Tool.", errorBox.Message)
                                   ' Nothing is asserted here; the result that RunProgram returns
                                   ' below shows whether the window was disposed.
                                   WaitFor(Function() main.IsDisposed)
                               End Sub)
        Assert.True(ended)
    End Sub
End Class
