''' <summary>
''' Schedules one power action (shutdown, restart, hibernate or workstation lock) for an hour and
''' minute later the same day, and runs it from a polling timer. cmdsettimer_Click checks the chosen
''' time against the clock. It then calls pw_entry, which shows the password dialog and sets
''' TimeStart only if lblpw holds text afterwards. Timer_Tick refreshes the current-time labels,
''' compares them with the target labels, and on a match disarms, restores the controls and launches
''' the matching system command. Emptying lblpw disarms through lblpw_TextChanged, and the tray icon
''' and menu show, hide or exit the form.
''' </summary>
Public Class mainwindow
    ''' <summary>
    ''' True while a schedule is armed; Timer_Tick reads it on every tick to choose which controls
    ''' are usable and whether to compare times.
    ''' </summary>
    Dim TimeStart As Boolean = False
    Private Sub mainwindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Power Scheduler | ToolsPortal.example Exclusive"
        comsmode.Text = "Shutdown"
        ' The labels hold unpadded numbers, so 9:05 gives "9" and "5"; these strings are what
        ' Timer_Tick later compares with lblhours and lblminutes.
        lbltimeMin.Text = (TimeOfDay.TimeOfDay.Minutes)
        lbltimeHours.Text = (TimeOfDay.Hour)
        domHours.Text = lbltimeHours.Text
        domMin.Text = lbltimeMin.Text
        domHours.DownButton()
        domMin.DownButton()
        'notifyIcon setup
        Me.NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipTitle = "Power Scheduler"
        Me.NotifyIcon.BalloonTipText = "Hi! Welcome to Power Scheduler."
        Me.NotifyIcon.ShowBalloonTip(5)
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Recomputed every tick because the form can be hidden from several handlers; Open is
        ' offered only while there is a hidden form to restore.
        If Me.Visible = False Then
            OpenPowerSchedulerToolStripMenuItem.Enabled = True
        Else
            OpenPowerSchedulerToolStripMenuItem.Enabled = False
        End If
        ' The match below is a text comparison, so it succeeds only when the target labels hold
        ' the same unpadded digits, e.g. "7" equals "7" but "07" would not.
        lbltimeMin.Text = (TimeOfDay.TimeOfDay.Minutes)
        lbltimeHours.Text = (TimeOfDay.Hour)
        ' While armed, the target time is shown and only cancel stays usable, so a second schedule
        ' cannot be set over the first.
        If TimeStart = True Then
            Label4.Visible = True
            Label8.Visible = True
            lblhours.Visible = True
            lblminutes.Visible = True
            cmdcancel.Enabled = True
            cmdsettimer.Enabled = False
            ' Because this runs on every tick, the action fires on the first tick that falls
            ' inside the target minute.
            If Me.lblhours.Text = Me.lbltimeHours.Text And Me.lblminutes.Text = Me.lbltimeMin.Text Then
                ''Start action now!
                Password_Entry.Close()
                Me.NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                Me.NotifyIcon.BalloonTipTitle = "Power Scheduler"
                Me.NotifyIcon.BalloonTipText = "Starting Operation(" & comsmode.Text & ")..."
                Me.NotifyIcon.ShowBalloonTip(1)

                ' The form returns to idle before the process starts, so the next tick will not
                ' fire again. This matters for lock and hibernate, after which the program keeps
                ' running.
                lblhours.Text = 0
                lblminutes.Text = 0
                comsmode.Enabled = True
                domHours.Enabled = True
                domMin.Enabled = True
                cmdsettimer.Enabled = True
                TimeStart = False
                Try
                    ' Matches comsmode.Text exactly; any other text runs nothing, but the schedule
                    ' has already been cleared above.
                    Select Case comsmode.Text
                        Case "Shutdown"
                            Dim startinfo As New ProcessStartInfo
                            startinfo.FileName = "shutdown.exe"
                            ' Shutdown with a zero-second delay; the Restart case uses -r the same
                            ' way, and Hibernate uses -h, which takes no delay.
                            startinfo.Arguments = "-s -t 0"
                            startinfo.WindowStyle = ProcessWindowStyle.Hidden
                            Process.Start(startinfo)
                            TimeStart = False
                            cmdsettimer.Enabled = True
                            Me.ControlBox = True
                        Case "Restart"
                            Dim startinfo As New ProcessStartInfo
                            startinfo.FileName = "shutdown.exe"
                            startinfo.Arguments = "-r -t 0"
                            startinfo.WindowStyle = ProcessWindowStyle.Hidden
                            Process.Start(startinfo)
                            TimeStart = False
                            cmdsettimer.Enabled = True
                            Me.ControlBox = True
                        Case "Hibernate"
                            Dim startinfo As New ProcessStartInfo
                            startinfo.FileName = "shutdown.exe"
                            startinfo.Arguments = "-h"
                            startinfo.WindowStyle = ProcessWindowStyle.Hidden
                            Process.Start(startinfo)
                            TimeStart = False
                            cmdsettimer.Enabled = True
                            Me.ControlBox = True
                        Case "Lock User"
                            Dim startinfo As New ProcessStartInfo
                            startinfo.FileName = "cmd.exe"
                            ' Locks the session by calling LockWorkStation through rundll32,
                            ' started via cmd /c with a hidden window.
                            startinfo.Arguments = "/c rundll32.exe user32.dll, LockWorkStation"
                            startinfo.WindowStyle = ProcessWindowStyle.Hidden
                            Process.Start(startinfo)
                            TimeStart = False
                            cmdsettimer.Enabled = True
                            Me.ControlBox = True
                    End Select
                Catch ex As Exception
                    MsgBox("Error finding the appropriate Shutdown and Annotation Tool.", MsgBoxStyle.Critical)
                    Application.Exit()
                End Try
            End If
        ElseIf TimeStart = False Then
            cmdcancel.Enabled = False
            cmdsettimer.Enabled = True
            Label4.Visible = False
            Label8.Visible = False
            lblhours.Visible = False
            lblminutes.Visible = False
        End If
    End Sub

    Private Sub domMin_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles domMin.SelectedItemChanged
    End Sub

    ''' <summary>
    ''' Accepts only a time strictly later than now on the same day, with no wrap to tomorrow. At
    ''' 14:30, choosing 14:45 passes because the hour is equal and 45 &gt; 30. Choosing 14:30 fails
    ''' because the minute is equal, 13:50 fails because the hour is earlier, and 16:00 passes
    ''' whatever the minutes.
    ''' </summary>
    Private Sub cmdsettimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsettimer.Click
        Dim h, m As Integer
        Dim curHour, curMin As Integer
        Select Case TimeOfDay.Hour
            Case 0
                ' At hour 0 the selector text is compared with the Integer by VB's implicit
                ' conversion; any later hour passes through the ElseIf below.
                If domHours.Text = TimeOfDay.Hour Then
                    If domMin.Text <> TimeOfDay.Minute And domMin.Text >= TimeOfDay.Minute Then
                        pw_entry()
                    Else
                        MsgBox("Invalid time setting! Scheduled time must be greater than Current time.", MsgBoxStyle.Exclamation, "Invalid time setting")
                    End If
                ElseIf domHours.Text >= TimeOfDay.Hour Then
                    pw_entry()
                Else
                    MsgBox("Invalid time setting! Scheduled time must be greater than Current time.", MsgBoxStyle.Exclamation, "Invalid time setting")
                End If
            Case Else
                curHour = TimeOfDay.Hour
                curMin = TimeOfDay.Minute
                ' Assigning Text to an Integer converts the string; text that is not a number
                ' throws here.
                h = domHours.Text
                m = domMin.Text
                If h <= curHour And h <> curHour Then
                    MsgBox("Invalid time setting! Scheduled time must be greater than Current time.", MsgBoxStyle.Exclamation, "Invalid time setting")
                ElseIf h = curHour Or h <= curHour Then
                    If m >= curMin And m <> curMin Then
                        pw_entry()
                    Else
                        MsgBox("Invalid time setting! Scheduled time must be greater than Current time.", MsgBoxStyle.Exclamation, "Invalid time setting")
                    End If

                ElseIf h >= curHour Then
                    pw_entry()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The dialog is modal, so the lblpw check runs only after it closes; an empty lblpw leaves the
    ''' schedule unarmed.
    ''' </summary>
    Public Sub pw_entry()
        Password_Entry.GroupBox1.Text = "New password"
        Password_Entry.Text = "Set a Password"
        Password_Entry.txtpassword.Text = vbNullString
        Password_Entry.txtpassword.Focus()
        Password_Entry.ShowDialog()
        If Me.lblpw.Text <> "" Then

            TimeStart = True
        End If
    End Sub
    ''' <summary>
    ''' Does not change TimeStart itself; the schedule stays armed unless lblpw is emptied, which
    ''' lblpw_TextChanged turns into TimeStart = False.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Password_Entry.GroupBox1.Text = "Enter password"
        Password_Entry.Text = "Enter password"
        Password_Entry.ShowDialog()
    End Sub
    Private Sub NotifyIcon_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon.BalloonTipClicked
        Me.Visible = True
    End Sub
    ''' <summary>
    ''' Left-click toggles the form and also closes About_Box when hiding; right-click opens the
    ''' tray context menu.
    ''' </summary>
    Private Sub NotifyIcon_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NotifyIcon.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If Me.Visible = False Then
                Me.Visible = True
            ElseIf Me.Visible = True Then
                Me.Visible = False
                About_Box.Close()
            End If
        End If
        If e.Button = MouseButtons.Right Then
            NotifyIcon.ContextMenuStrip.Show()
        End If
    End Sub

    ''' <summary>
    ''' Hides the form to the tray; the armed schedule keeps running because Timer_Tick does not
    ''' depend on visibility.
    ''' </summary>
    Private Sub cmdhide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhide.Click
        'Hide to the TrayIcon
        Me.NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipTitle = "Power Scheduler"
        Me.NotifyIcon.BalloonTipText = "Power Scheduler is running in the background, click on this Icon or Balloon to restore the application."
        Me.NotifyIcon.ShowBalloonTip(1)
        OpenPowerSchedulerToolStripMenuItem.Enabled = True
        Me.Visible = False
    End Sub

    Private Sub lblpw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblpw.TextChanged
        ' In VB, comparing a String with Nothing treats Nothing as an empty string, so this also
        ' disarms when the text becomes "".
        If lblpw.Text = Nothing Then
            TimeStart = False
        End If
    End Sub


    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        About_Box.ShowDialog()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Process.Start("http://toolsportal.example")
    End Sub
    ''' <summary>
    ''' Timer_Tick re-enables this item whenever the form is hidden again.
    ''' </summary>
    Private Sub OpenPowerSchedulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPowerSchedulerToolStripMenuItem.Click
        If Me.Visible = False Then
            Me.Visible = True
            OpenPowerSchedulerToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub ExitPowerSchedulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitPowerSchedulerToolStripMenuItem.Click
        ' cmdcancel is enabled only while a schedule is armed, so exiting then goes through the
        ' password dialog instead of the Yes/No prompt.
        If cmdcancel.Enabled = True Then
            Me.Visible = True
            Password_Entry.Text = "Enter password to exit"
            Password_Entry.GroupBox1.Text = "Enter password to exit Power Scheduler:"
            Password_Entry.txtpassword.Focus()
            Password_Entry.ShowDialog()
        Else
            Dim response As Integer = MsgBox("Are you sure you want to exit Power Scheduler?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exit Power Scheduler?")
            If response = MsgBoxResult.Yes Then
                ''User chose Yes
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub TrayMenu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrayMenu.LostFocus
        TrayMenu.Focus()
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.toolsportal.example")
    End Sub
End Class
