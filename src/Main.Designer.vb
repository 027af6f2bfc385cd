<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ActivityEnabled = New System.Windows.Forms.CheckBox()
        Me.ProcessName = New System.Windows.Forms.ComboBox()
        Me.LblProcessName = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TitleSeparator = New System.Windows.Forms.TextBox()
        Me.LblTitleSeparator = New System.Windows.Forms.Label()
        Me.StatusFormat = New System.Windows.Forms.ComboBox()
        Me.ToStatusFormat = New System.Windows.Forms.Label()
        Me.RadOffice = New System.Windows.Forms.RadioButton()
        Me.RadGames = New System.Windows.Forms.RadioButton()
        Me.RadMusic = New System.Windows.Forms.RadioButton()
        Me.LblActivityType = New System.Windows.Forms.Label()
        Me.Conditional = New System.Windows.Forms.TextBox()
        Me.LblConditional = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Status = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.States = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 900
        '
        'ActivityEnabled
        '
        Me.ActivityEnabled.AutoSize = True
        Me.ActivityEnabled.BackColor = System.Drawing.Color.Transparent
        Me.ActivityEnabled.Checked = True
        Me.ActivityEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ActivityEnabled.Location = New System.Drawing.Point(278, 11)
        Me.ActivityEnabled.Name = "ActivityEnabled"
        Me.ActivityEnabled.Size = New System.Drawing.Size(58, 17)
        Me.ActivityEnabled.TabIndex = 6
        Me.ActivityEnabled.Text = "Enable"
        Me.ActivityEnabled.UseVisualStyleBackColor = False
        Me.ActivityEnabled.Visible = False
        '
        'ProcessName
        '
        Me.ProcessName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProcessName.FormattingEnabled = True
        Me.ProcessName.Location = New System.Drawing.Point(129, 49)
        Me.ProcessName.Name = "ProcessName"
        Me.ProcessName.Size = New System.Drawing.Size(173, 21)
        Me.ProcessName.Sorted = True
        Me.ProcessName.TabIndex = 8
        Me.ProcessName.Text = "Spotify"
        '
        'LblProcessName
        '
        Me.LblProcessName.AutoSize = True
        Me.LblProcessName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProcessName.Location = New System.Drawing.Point(51, 52)
        Me.LblProcessName.Name = "LblProcessName"
        Me.LblProcessName.Size = New System.Drawing.Size(78, 13)
        Me.LblProcessName.TabIndex = 9
        Me.LblProcessName.Text = "Process Name:"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TitleSeparator)
        Me.GroupBox1.Controls.Add(Me.LblTitleSeparator)
        Me.GroupBox1.Controls.Add(Me.StatusFormat)
        Me.GroupBox1.Controls.Add(Me.ToStatusFormat)
        Me.GroupBox1.Controls.Add(Me.RadOffice)
        Me.GroupBox1.Controls.Add(Me.RadGames)
        Me.GroupBox1.Controls.Add(Me.RadMusic)
        Me.GroupBox1.Controls.Add(Me.LblActivityType)
        Me.GroupBox1.Controls.Add(Me.Conditional)
        Me.GroupBox1.Controls.Add(Me.LblConditional)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(30, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(289, 127)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Advanced"
        '
        'TitleSeparator
        '
        Me.TitleSeparator.Location = New System.Drawing.Point(99, 76)
        Me.TitleSeparator.Name = "TitleSeparator"
        Me.TitleSeparator.Size = New System.Drawing.Size(177, 21)
        Me.TitleSeparator.TabIndex = 28
        Me.TitleSeparator.Text = "-"
        Me.TitleSeparator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTitleSeparator
        '
        Me.LblTitleSeparator.AutoSize = True
        Me.LblTitleSeparator.Location = New System.Drawing.Point(13, 79)
        Me.LblTitleSeparator.Name = "LblTitleSeparator"
        Me.LblTitleSeparator.Size = New System.Drawing.Size(82, 13)
        Me.LblTitleSeparator.TabIndex = 27
        Me.LblTitleSeparator.Text = "Title Separator:"
        '
        'StatusFormat
        '
        Me.StatusFormat.FormattingEnabled = True
        Me.StatusFormat.Items.AddRange(New Object() {"{1} - {0}", "{1} - {0} - {process_name}", "{0} - {1}", "{0} - {1} - {process_name}", "{window_title}", "{process_name}"})
        Me.StatusFormat.Location = New System.Drawing.Point(42, 43)
        Me.StatusFormat.Name = "StatusFormat"
        Me.StatusFormat.Size = New System.Drawing.Size(234, 21)
        Me.StatusFormat.TabIndex = 26
        Me.StatusFormat.Text = "{1} - {0}"
        '
        'ToStatusFormat
        '
        Me.ToStatusFormat.AutoSize = True
        Me.ToStatusFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToStatusFormat.Location = New System.Drawing.Point(13, 46)
        Me.ToStatusFormat.Name = "ToStatusFormat"
        Me.ToStatusFormat.Size = New System.Drawing.Size(23, 13)
        Me.ToStatusFormat.TabIndex = 25
        Me.ToStatusFormat.Text = "To:"
        '
        'RadOffice
        '
        Me.RadOffice.AutoSize = True
        Me.RadOffice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadOffice.Location = New System.Drawing.Point(222, 103)
        Me.RadOffice.Name = "RadOffice"
        Me.RadOffice.Size = New System.Drawing.Size(54, 17)
        Me.RadOffice.TabIndex = 24
        Me.RadOffice.TabStop = True
        Me.RadOffice.Text = "Office"
        Me.RadOffice.UseVisualStyleBackColor = True
        '
        'RadGames
        '
        Me.RadGames.AutoSize = True
        Me.RadGames.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadGames.Location = New System.Drawing.Point(161, 103)
        Me.RadGames.Name = "RadGames"
        Me.RadGames.Size = New System.Drawing.Size(57, 17)
        Me.RadGames.TabIndex = 23
        Me.RadGames.TabStop = True
        Me.RadGames.Text = "Games"
        Me.RadGames.UseVisualStyleBackColor = True
        '
        'RadMusic
        '
        Me.RadMusic.AutoSize = True
        Me.RadMusic.Checked = True
        Me.RadMusic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadMusic.Location = New System.Drawing.Point(107, 103)
        Me.RadMusic.Name = "RadMusic"
        Me.RadMusic.Size = New System.Drawing.Size(51, 17)
        Me.RadMusic.TabIndex = 22
        Me.RadMusic.TabStop = True
        Me.RadMusic.Text = "Music"
        Me.RadMusic.UseVisualStyleBackColor = True
        '
        'LblActivityType
        '
        Me.LblActivityType.AutoSize = True
        Me.LblActivityType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblActivityType.Location = New System.Drawing.Point(13, 105)
        Me.LblActivityType.Name = "LblActivityType"
        Me.LblActivityType.Size = New System.Drawing.Size(74, 13)
        Me.LblActivityType.TabIndex = 21
        Me.LblActivityType.Text = "Activity Type:"
        '
        'Conditional
        '
        Me.Conditional.Location = New System.Drawing.Point(190, 16)
        Me.Conditional.Name = "Conditional"
        Me.Conditional.Size = New System.Drawing.Size(86, 21)
        Me.Conditional.TabIndex = 20
        Me.Conditional.Text = " - "
        '
        'LblConditional
        '
        Me.LblConditional.AutoSize = True
        Me.LblConditional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblConditional.Location = New System.Drawing.Point(13, 19)
        Me.LblConditional.Name = "LblConditional"
        Me.LblConditional.Size = New System.Drawing.Size(172, 13)
        Me.LblConditional.TabIndex = 19
        Me.LblConditional.Text = "Set status if window title contains:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(252, 237)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 21)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Hide"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(14, 237)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 21)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Defaults"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.Status.BackColor = System.Drawing.Color.Transparent
        Me.Status.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Status.Location = New System.Drawing.Point(46, 3)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(290, 30)
        Me.Status.TabIndex = 2
        Me.Status.Text = "Stay Inside Your Station - c.telvolio"
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'States
        '
        Me.States.ImageStream = CType(resources.GetObject("States.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.States.TransparentColor = System.Drawing.Color.Transparent
        Me.States.Images.SetKeyName(0, "on")
        Me.States.Images.SetKeyName(1, "off")
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(341, 269)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblProcessName)
        Me.Controls.Add(Me.ProcessName)
        Me.Controls.Add(Me.ActivityEnabled)
        Me.Controls.Add(Me.Status)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "Multi Messenger Presence"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ActivityEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents ProcessName As System.Windows.Forms.ComboBox
    Friend WithEvents LblProcessName As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusFormat As System.Windows.Forms.ComboBox
    Friend WithEvents ToStatusFormat As System.Windows.Forms.Label
    Friend WithEvents RadOffice As System.Windows.Forms.RadioButton
    Friend WithEvents RadGames As System.Windows.Forms.RadioButton
    Friend WithEvents RadMusic As System.Windows.Forms.RadioButton
    Friend WithEvents LblActivityType As System.Windows.Forms.Label
    Friend WithEvents Conditional As System.Windows.Forms.TextBox
    Friend WithEvents LblConditional As System.Windows.Forms.Label
    Friend WithEvents TitleSeparator As System.Windows.Forms.TextBox
    Friend WithEvents LblTitleSeparator As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents States As System.Windows.Forms.ImageList

End Class
