''' <summary>
''' A password dialog whose caption picks its job, so the caller must set Text before showing it.
''' "Enter password" unlocks the main window's scheduling controls, "Enter password to exit" ends
''' the application, and any other caption stores a new password and puts the main window in the
''' background. The password lives in mainwindow.lblpw.Text, which all three modes read or write.
''' </summary>
Public Class Password_Entry

    Private Sub Password_Entry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both known captions turn the control box on; any other caption keeps the designer's
        ' setting.
        If Me.Text = "Enter password" Then
            Me.ControlBox = True
        ElseIf Me.Text = "Set a Password" Then
            Me.ControlBox = True
        End If
        Me.txtpassword.Focus()

    End Sub

    Private Sub cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok.Click
        If Me.Text = "Enter password" Then
            If Me.txtpassword.Text = "" Then
                MsgBox("Please check the pasword field!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            ElseIf Me.txtpassword.Text = mainwindow.lblpw.Text Then
                mainwindow.lblhours.Text = "0"
                mainwindow.lblminutes.Text = "0"
                mainwindow.comsmode.Enabled = True
                mainwindow.domHours.Enabled = True
                mainwindow.domMin.Enabled = True
                mainwindow.cmdsettimer.Enabled = True
                ' Unlocking also empties the stored password and resets the displayed time to 0:0.
                mainwindow.lblpw.Text = Nothing
                mainwindow.ControlBox = True
                Me.Close()
            Else
                MsgBox("You supplied an invalid password. Try again.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Me.txtpassword.Text = Nothing
            End If
        ElseIf Me.Text = "Enter password to exit" Then
            ' This mode has no empty-field check, so an empty entry matches whenever lblpw is
            ' empty.
            If Me.txtpassword.Text = mainwindow.lblpw.Text Then
                Application.Exit()
            Else
                MsgBox("You supplied an invalid password.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Invalid password")
                Me.txtpassword.Text = Nothing
            End If
        Else
            ' Reached for every caption other than the two above, such as "Set a Password".
            If Me.txtpassword.Text = "" Then
                MsgBox("Please check the pasword field!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                With mainwindow
                    ' The password is copied before the text box is cleared on the next line.
                    .lblpw.Text = Me.txtpassword.Text
                    Me.txtpassword.Text = Nothing
                    ' The chosen hour and minute are recorded in labels before their inputs are
                    ' disabled.
                    .lblhours.Text = .domHours.Text
                    .lblminutes.Text = .domMin.Text

                    'Disable cotnrols, control box
                    .comsmode.Enabled = False
                    .domHours.Enabled = False
                    .domMin.Enabled = False
                    .cmdsettimer.Enabled = False
                    .NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                    .NotifyIcon.BalloonTipTitle = "Power Scheduler"
                    .NotifyIcon.BalloonTipText = "Task """ & .comsmode.Text & """ scheduled. Starting time: " & .domHours.Text & ": " & .domMin.Text & ". Power Scheduler is running in the background, click on this icon or balloon to restore the application."
                    .NotifyIcon.ShowBalloonTip(1)
                    .ControlBox = False
                    ' Reads lblpw after it was set above, so the message shows the new password.
                    MsgBox("Task """ & mainwindow.comsmode.Text & """ scheduled for: " & mainwindow.domHours.Text & ": " & mainwindow.domMin.Text & ". Power Scheduler will now work in background." & vbCrLf & "Click on the tray Icon to show the application again." & vbCrLf & vbCrLf & "Your password is: """ & mainwindow.lblpw.Text & """", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Task scheduled sucessfully")
                    Me.Close()
                    mainwindow.OpenPowerSchedulerToolStripMenuItem.Enabled = True
                    .Visible = False
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returning focus on every LostFocus keeps typing in the password field.
    ''' </summary>
    Private Sub txtpassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpassword.LostFocus
        txtpassword.Focus()
    End Sub
End Class
