<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainwindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainwindow))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.cmdhide = New System.Windows.Forms.Button()
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.cmdsettimer = New System.Windows.Forms.Button()
        Me.domMin = New System.Windows.Forms.DomainUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.domHours = New System.Windows.Forms.DomainUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comsmode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbltimeMin = New System.Windows.Forms.Label()
        Me.lbltimeHours = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.lblhours = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblminutes = New System.Windows.Forms.Label()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenPowerSchedulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitPowerSchedulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblpw = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.TrayMenu.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdAbout)
        Me.GroupBox1.Controls.Add(Me.cmdhide)
        Me.GroupBox1.Controls.Add(Me.cmdcancel)
        Me.GroupBox1.Controls.Add(Me.cmdsettimer)
        Me.GroupBox1.Controls.Add(Me.domMin)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.domHours)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comsmode)
        Me.GroupBox1.Location = New System.Drawing.Point(146, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 130)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Power Settings"
        '
        'cmdAbout
        '
        Me.cmdAbout.Location = New System.Drawing.Point(205, 99)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(75, 23)
        Me.cmdAbout.TabIndex = 11
        Me.cmdAbout.Text = "&About"
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdhide
        '
        Me.cmdhide.Location = New System.Drawing.Point(205, 70)
        Me.cmdhide.Name = "cmdhide"
        Me.cmdhide.Size = New System.Drawing.Size(75, 23)
        Me.cmdhide.TabIndex = 10
        Me.cmdhide.Text = "&Hide"
        Me.cmdhide.UseVisualStyleBackColor = True
        '
        'cmdcancel
        '
        Me.cmdcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdcancel.Location = New System.Drawing.Point(205, 41)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdcancel.TabIndex = 10
        Me.cmdcancel.Text = "&Cancel"
        Me.cmdcancel.UseVisualStyleBackColor = True
        '
        'cmdsettimer
        '
        Me.cmdsettimer.Location = New System.Drawing.Point(205, 12)
        Me.cmdsettimer.Name = "cmdsettimer"
        Me.cmdsettimer.Size = New System.Drawing.Size(75, 23)
        Me.cmdsettimer.TabIndex = 10
        Me.cmdsettimer.Text = "&Set Timer"
        Me.cmdsettimer.UseVisualStyleBackColor = True
        '
        'domMin
        '
        Me.domMin.Items.Add("59")
        Me.domMin.Items.Add("58")
        Me.domMin.Items.Add("57")
        Me.domMin.Items.Add("56")
        Me.domMin.Items.Add("55")
        Me.domMin.Items.Add("54")
        Me.domMin.Items.Add("53")
        Me.domMin.Items.Add("52")
        Me.domMin.Items.Add("51")
        Me.domMin.Items.Add("50")
        Me.domMin.Items.Add("49")
        Me.domMin.Items.Add("48")
        Me.domMin.Items.Add("47")
        Me.domMin.Items.Add("46")
        Me.domMin.Items.Add("45")
        Me.domMin.Items.Add("44")
        Me.domMin.Items.Add("43")
        Me.domMin.Items.Add("42")
        Me.domMin.Items.Add("41")
        Me.domMin.Items.Add("40")
        Me.domMin.Items.Add("39")
        Me.domMin.Items.Add("38")
        Me.domMin.Items.Add("37")
        Me.domMin.Items.Add("36")
        Me.domMin.Items.Add("35")
        Me.domMin.Items.Add("34")
        Me.domMin.Items.Add("33")
        Me.domMin.Items.Add("32")
        Me.domMin.Items.Add("31")
        Me.domMin.Items.Add("30")
        Me.domMin.Items.Add("29")
        Me.domMin.Items.Add("28")
        Me.domMin.Items.Add("27")
        Me.domMin.Items.Add("26")
        Me.domMin.Items.Add("25")
        Me.domMin.Items.Add("24")
        Me.domMin.Items.Add("23")
        Me.domMin.Items.Add("22")
        Me.domMin.Items.Add("21")
        Me.domMin.Items.Add("20")
        Me.domMin.Items.Add("19")
        Me.domMin.Items.Add("18")
        Me.domMin.Items.Add("17")
        Me.domMin.Items.Add("16")
        Me.domMin.Items.Add("15")
        Me.domMin.Items.Add("14")
        Me.domMin.Items.Add("13")
        Me.domMin.Items.Add("12")
        Me.domMin.Items.Add("11")
        Me.domMin.Items.Add("10")
        Me.domMin.Items.Add("9")
        Me.domMin.Items.Add("8")
        Me.domMin.Items.Add("7")
        Me.domMin.Items.Add("6")
        Me.domMin.Items.Add("5")
        Me.domMin.Items.Add("4")
        Me.domMin.Items.Add("3")
        Me.domMin.Items.Add("2")
        Me.domMin.Items.Add("1")
        Me.domMin.Items.Add("0")
        Me.domMin.Location = New System.Drawing.Point(75, 91)
        Me.domMin.Name = "domMin"
        Me.domMin.ReadOnly = True
        Me.domMin.Size = New System.Drawing.Size(41, 20)
        Me.domMin.TabIndex = 6
        Me.domMin.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = ":"
        '
        'domHours
        '
        Me.domHours.Items.Add("23")
        Me.domHours.Items.Add("22")
        Me.domHours.Items.Add("21")
        Me.domHours.Items.Add("20")
        Me.domHours.Items.Add("19")
        Me.domHours.Items.Add("18")
        Me.domHours.Items.Add("17")
        Me.domHours.Items.Add("16")
        Me.domHours.Items.Add("15")
        Me.domHours.Items.Add("14")
        Me.domHours.Items.Add("13")
        Me.domHours.Items.Add("12")
        Me.domHours.Items.Add("11")
        Me.domHours.Items.Add("10")
        Me.domHours.Items.Add("9")
        Me.domHours.Items.Add("8")
        Me.domHours.Items.Add("7")
        Me.domHours.Items.Add("6")
        Me.domHours.Items.Add("5")
        Me.domHours.Items.Add("4")
        Me.domHours.Items.Add("3")
        Me.domHours.Items.Add("2")
        Me.domHours.Items.Add("1")
        Me.domHours.Items.Add("0")
        Me.domHours.Location = New System.Drawing.Point(12, 91)
        Me.domHours.Name = "domHours"
        Me.domHours.ReadOnly = True
        Me.domHours.Size = New System.Drawing.Size(41, 20)
        Me.domHours.TabIndex = 4
        Me.domHours.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Action Time: (HH:MM)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Shutdown Mode:"
        '
        'comsmode
        '
        Me.comsmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comsmode.FormattingEnabled = True
        Me.comsmode.Items.AddRange(New Object() {"Shutdown", "Restart", "Hibernate", "Lock User"})
        Me.comsmode.Location = New System.Drawing.Point(12, 41)
        Me.comsmode.Name = "comsmode"
        Me.comsmode.Size = New System.Drawing.Size(118, 21)
        Me.comsmode.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Operation starts at:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(280, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Current Local Time:"
        '
        'lbltimeMin
        '
        Me.lbltimeMin.AutoSize = True
        Me.lbltimeMin.Location = New System.Drawing.Point(402, 5)
        Me.lbltimeMin.Name = "lbltimeMin"
        Me.lbltimeMin.Size = New System.Drawing.Size(13, 13)
        Me.lbltimeMin.TabIndex = 8
        Me.lbltimeMin.Text = "0"
        '
        'lbltimeHours
        '
        Me.lbltimeHours.AutoSize = True
        Me.lbltimeHours.Location = New System.Drawing.Point(381, 5)
        Me.lbltimeHours.Name = "lbltimeHours"
        Me.lbltimeHours.Size = New System.Drawing.Size(13, 13)
        Me.lbltimeHours.TabIndex = 8
        Me.lbltimeHours.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(396, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = ":"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 1000
        '
        'lblhours
        '
        Me.lblhours.AutoSize = True
        Me.lblhours.Location = New System.Drawing.Point(107, 4)
        Me.lblhours.Name = "lblhours"
        Me.lblhours.Size = New System.Drawing.Size(13, 13)
        Me.lblhours.TabIndex = 8
        Me.lblhours.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(123, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = ":"
        '
        'lblminutes
        '
        Me.lblminutes.AutoSize = True
        Me.lblminutes.Location = New System.Drawing.Point(130, 4)
        Me.lblminutes.Name = "lblminutes"
        Me.lblminutes.Size = New System.Drawing.Size(13, 13)
        Me.lblminutes.TabIndex = 8
        Me.lblminutes.Text = "0"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.ContextMenuStrip = Me.TrayMenu
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Power Scheduler"
        Me.NotifyIcon.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenPowerSchedulerToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitPowerSchedulerToolStripMenuItem})
        Me.TrayMenu.Name = "TrayMenu"
        Me.TrayMenu.Size = New System.Drawing.Size(195, 54)
        '
        'OpenPowerSchedulerToolStripMenuItem
        '
        Me.OpenPowerSchedulerToolStripMenuItem.Image = My.Resources.Resources.Times_and_Dates2
        Me.OpenPowerSchedulerToolStripMenuItem.Name = "OpenPowerSchedulerToolStripMenuItem"
        Me.OpenPowerSchedulerToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.OpenPowerSchedulerToolStripMenuItem.Text = "&Open Power Scheduler"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'ExitPowerSchedulerToolStripMenuItem
        '
        Me.ExitPowerSchedulerToolStripMenuItem.Name = "ExitPowerSchedulerToolStripMenuItem"
        Me.ExitPowerSchedulerToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ExitPowerSchedulerToolStripMenuItem.Text = "&Exit Power Scheduler"
        '
        'lblpw
        '
        Me.lblpw.AutoSize = True
        Me.lblpw.Location = New System.Drawing.Point(12, 153)
        Me.lblpw.Name = "lblpw"
        Me.lblpw.Size = New System.Drawing.Size(0, 13)
        Me.lblpw.TabIndex = 10
        Me.lblpw.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(264, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "©Fabrikam Works 2008-2013"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 158)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(95, 13)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "ToolsPortal Homepage"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Times_and_Dates
        Me.PictureBox1.Location = New System.Drawing.Point(12, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'mainwindow
        '
        Me.AcceptButton = Me.cmdsettimer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.cmdcancel
        Me.ClientSize = New System.Drawing.Size(444, 181)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblpw)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblminutes)
        Me.Controls.Add(Me.lbltimeMin)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblhours)
        Me.Controls.Add(Me.lbltimeHours)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mainwindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Power Scheduler"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TrayMenu.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents domHours As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comsmode As System.Windows.Forms.ComboBox
    Friend WithEvents domMin As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbltimeMin As System.Windows.Forms.Label
    Friend WithEvents lbltimeHours As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdsettimer As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblhours As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblminutes As System.Windows.Forms.Label
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmdhide As System.Windows.Forms.Button
    Friend WithEvents lblpw As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents TrayMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenPowerSchedulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitPowerSchedulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
