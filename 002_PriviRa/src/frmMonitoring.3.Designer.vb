Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoring))
        '
        'CheckBoxSaDienst2
        '
        Me.CheckBoxSaDienst2.Name = "CheckBoxSaDienst2"
        Me.CheckBoxSaDienst2.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst2.TabIndex = 33
        Me.CheckBoxSaDienst2.Text = "Sa"
        Me.CheckBoxSaDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst2
        '
        Me.CheckBoxFrDienst2.AutoSize = True
        Me.CheckBoxFrDienst2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst2.Enabled = False
        Me.CheckBoxFrDienst2.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst2.Name = "CheckBoxFrDienst2"
        Me.CheckBoxFrDienst2.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst2.TabIndex = 32
        Me.CheckBoxFrDienst2.Text = "Fr"
        Me.CheckBoxFrDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst2
        '
        Me.CheckBoxDoDienst2.AutoSize = True
        Me.CheckBoxDoDienst2.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst2.Enabled = False
        Me.CheckBoxDoDienst2.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst2.Name = "CheckBoxDoDienst2"
        Me.CheckBoxDoDienst2.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst2.TabIndex = 31
        Me.CheckBoxDoDienst2.Text = "Do"
        Me.CheckBoxDoDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst2
        '
        Me.CheckBoxMiDienst2.AutoSize = True
        Me.CheckBoxMiDienst2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst2.Enabled = False
        Me.CheckBoxMiDienst2.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst2.Name = "CheckBoxMiDienst2"
        Me.CheckBoxMiDienst2.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst2.TabIndex = 30
        Me.CheckBoxMiDienst2.Text = "Mi"
        Me.CheckBoxMiDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst2
        '
        Me.CheckBoxDiDienst2.AutoSize = True
        Me.CheckBoxDiDienst2.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst2.Enabled = False
        Me.CheckBoxDiDienst2.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst2.Name = "CheckBoxDiDienst2"
        Me.CheckBoxDiDienst2.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst2.TabIndex = 29
        Me.CheckBoxDiDienst2.Text = "Di"
        Me.CheckBoxDiDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst2
        '
        Me.CheckBoxMoDienst2.AutoSize = True
        Me.CheckBoxMoDienst2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst2.Enabled = False
        Me.CheckBoxMoDienst2.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst2.Name = "CheckBoxMoDienst2"
        Me.CheckBoxMoDienst2.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst2.TabIndex = 28
        Me.CheckBoxMoDienst2.Text = "Mo"
        Me.CheckBoxMoDienst2.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst2
        '
        Me.PictureCancelDienst2.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst2.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst2.Name = "PictureCancelDienst2"
        Me.PictureCancelDienst2.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst2.TabIndex = 11
        Me.PictureCancelDienst2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst2, "Überwachung deaktiviert.")
        Me.PictureCancelDienst2.Visible = False
        '
        'PictureWarningDienst2
        '
        Me.PictureWarningDienst2.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst2.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst2.Name = "PictureWarningDienst2"
        Me.PictureWarningDienst2.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst2.TabIndex = 9
        Me.PictureWarningDienst2.TabStop = False
        Me.PictureWarningDienst2.Visible = False
        '
        'PictureDienst_2OK
        '
        Me.PictureDienst_2OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_2OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_2OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_2OK.Name = "PictureDienst_2OK"
        Me.PictureDienst_2OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_2OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_2OK.TabIndex = 10
        Me.PictureDienst_2OK.TabStop = False
        Me.PictureDienst_2OK.Visible = False
        '
        'ButtonStartDienst2
        '
        Me.ButtonStartDienst2.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst2.Name = "ButtonStartDienst2"
        Me.ButtonStartDienst2.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst2.TabIndex = 1
        Me.ButtonStartDienst2.Text = "Starten"
        Me.ButtonStartDienst2.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst2
        '
        Me.ButtonStoppDienst2.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst2.Name = "ButtonStoppDienst2"
        Me.ButtonStoppDienst2.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst2.TabIndex = 3
        Me.ButtonStoppDienst2.Text = "Stop"
        Me.ButtonStoppDienst2.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst2
        '
        Me.ButtonRestartDienst2.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst2.Name = "ButtonRestartDienst2"
        Me.ButtonRestartDienst2.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst2.TabIndex = 2
        Me.ButtonRestartDienst2.Text = "Re-start"
        Me.ButtonRestartDienst2.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst2
        '
        Me.PictureBoxPauseDienst2.Image = CType(resources.GetObject("PictureBoxPauseDienst2.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst2.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst2.Name = "PictureBoxPauseDienst2"
        Me.PictureBoxPauseDienst2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst2.TabIndex = 7
        Me.PictureBoxPauseDienst2.TabStop = False
        Me.PictureBoxPauseDienst2.Visible = False
        '
        'PictureBoxStoppDienst2
        '
        Me.PictureBoxStoppDienst2.Image = My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst2.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst2.Name = "PictureBoxStoppDienst2"
        Me.PictureBoxStoppDienst2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst2.TabIndex = 5
        Me.PictureBoxStoppDienst2.TabStop = False
        Me.PictureBoxStoppDienst2.Visible = False
        '
        'PictureBoxRunDienst2
        '
        Me.PictureBoxRunDienst2.Image = CType(resources.GetObject("PictureBoxRunDienst2.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst2.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst2.Name = "PictureBoxRunDienst2"
        Me.PictureBoxRunDienst2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst2.TabIndex = 4
        Me.PictureBoxRunDienst2.TabStop = False
        Me.PictureBoxRunDienst2.Visible = False
        '
        'CheckBoxDienst2
        '
        Me.CheckBoxDienst2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDienst2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDienst2.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst2.Name = "CheckBoxDienst2"
        Me.CheckBoxDienst2.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst2.TabIndex = 0
        Me.CheckBoxDienst2.Text = "CheckBoxDienst2"
        Me.CheckBoxDienst2.UseVisualStyleBackColor = True
        '
        'GroupBoxDienst1
        '
        Me.GroupBoxDienst1.Controls.Add(Me.Panel1)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureCancelDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureWarningDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureDienst_1OK)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureBoxPauseDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.ButtonStartDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.ButtonStoppDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.ButtonRestartDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureBoxStoppDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.PictureBoxRunDienst1)
        Me.GroupBoxDienst1.Controls.Add(Me.CheckBoxDienst1)
        Me.GroupBoxDienst1.Location = New System.Drawing.Point(6, 56)
        Me.GroupBoxDienst1.Name = "GroupBoxDienst1"
        Me.GroupBoxDienst1.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst1.TabIndex = 6
        Me.GroupBoxDienst1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CheckBoxRestartDienst1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.CheckBoxSoDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxSaDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxFrDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxDoDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxMiDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxDiDienst1)
        Me.Panel1.Controls.Add(Me.CheckBoxMoDienst1)
        Me.Panel1.Location = New System.Drawing.Point(0, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(0, 52)
        Me.Panel1.TabIndex = 11
        '
        'CheckBoxRestartDienst1
        '
        Me.CheckBoxRestartDienst1.AutoSize = True
        Me.CheckBoxRestartDienst1.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst1.Name = "CheckBoxRestartDienst1"
        Me.CheckBoxRestartDienst1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst1.TabIndex = 36
        Me.CheckBoxRestartDienst1.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst1, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox1.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Uhrzeit")
        '
        'CheckBoxSoDienst1
        '
        Me.CheckBoxSoDienst1.AutoSize = True
        Me.CheckBoxSoDienst1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst1.Enabled = False
        Me.CheckBoxSoDienst1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxSoDienst1.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst1.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst1.Name = "CheckBoxSoDienst1"
        Me.CheckBoxSoDienst1.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst1.TabIndex = 34
        Me.CheckBoxSoDienst1.Text = "So"
        Me.CheckBoxSoDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst1
        '
        Me.CheckBoxSaDienst1.AutoSize = True
        Me.CheckBoxSaDienst1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst1.Enabled = False
        Me.CheckBoxSaDienst1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CheckBoxSaDienst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst1.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst1.Name = "CheckBoxSaDienst1"
        Me.CheckBoxSaDienst1.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst1.TabIndex = 33
        Me.CheckBoxSaDienst1.Text = "Sa"
        Me.CheckBoxSaDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst1
        '
        Me.CheckBoxFrDienst1.AutoSize = True
        Me.CheckBoxFrDienst1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst1.Enabled = False
        Me.CheckBoxFrDienst1.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst1.Name = "CheckBoxFrDienst1"
        Me.CheckBoxFrDienst1.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst1.TabIndex = 32
        Me.CheckBoxFrDienst1.Text = "Fr"
        Me.CheckBoxFrDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst1
        '
        Me.CheckBoxDoDienst1.AutoSize = True
        Me.CheckBoxDoDienst1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst1.Enabled = False
        Me.CheckBoxDoDienst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDoDienst1.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst1.Name = "CheckBoxDoDienst1"
        Me.CheckBoxDoDienst1.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst1.TabIndex = 31
        Me.CheckBoxDoDienst1.Text = "Do"
        Me.CheckBoxDoDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst1
        '
        Me.CheckBoxMiDienst1.AutoSize = True
        Me.CheckBoxMiDienst1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst1.Enabled = False
        Me.CheckBoxMiDienst1.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst1.Name = "CheckBoxMiDienst1"
        Me.CheckBoxMiDienst1.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst1.TabIndex = 30
        Me.CheckBoxMiDienst1.Text = "Mi"
        Me.CheckBoxMiDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst1
        '
        Me.CheckBoxDiDienst1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst1.Enabled = False
        Me.CheckBoxDiDienst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDiDienst1.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst1.Name = "CheckBoxDiDienst1"
        Me.CheckBoxDiDienst1.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst1.TabIndex = 29
        Me.CheckBoxDiDienst1.Text = "Di"
        Me.CheckBoxDiDienst1.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst1
        '
        Me.CheckBoxMoDienst1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst1.Enabled = False
        Me.CheckBoxMoDienst1.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst1.Name = "CheckBoxMoDienst1"
        Me.CheckBoxMoDienst1.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst1.TabIndex = 28
        Me.CheckBoxMoDienst1.Text = "Mo"
        Me.CheckBoxMoDienst1.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst1
        '
        Me.PictureCancelDienst1.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst1.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst1.Name = "PictureCancelDienst1"
        Me.PictureCancelDienst1.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst1.TabIndex = 10
        Me.PictureCancelDienst1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst1, "Überwachung deaktiviert.")
        Me.PictureCancelDienst1.Visible = False
        '
        'PictureWarningDienst1
        '
        Me.PictureWarningDienst1.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst1.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst1.Name = "PictureWarningDienst1"
        Me.PictureWarningDienst1.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst1.TabIndex = 9
        Me.PictureWarningDienst1.TabStop = False
        Me.PictureWarningDienst1.Visible = False
        '
        'PictureDienst_1OK
        '
        Me.PictureDienst_1OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_1OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_1OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_1OK.Name = "PictureDienst_1OK"
        Me.PictureDienst_1OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_1OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_1OK.TabIndex = 8
        Me.PictureDienst_1OK.TabStop = False
        Me.PictureDienst_1OK.Visible = False
        '
        'PictureBoxPauseDienst1
        '
        Me.PictureBoxPauseDienst1.Image = My.Resources.Resources.pause32x32
        Me.PictureBoxPauseDienst1.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst1.Name = "PictureBoxPauseDienst1"
        Me.PictureBoxPauseDienst1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst1.TabIndex = 6
        Me.PictureBoxPauseDienst1.TabStop = False
        Me.PictureBoxPauseDienst1.Visible = False
        '
        'ButtonStartDienst1
        '
        Me.ButtonStartDienst1.Enabled = False
        Me.ButtonStartDienst1.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst1.Name = "ButtonStartDienst1"
        Me.ButtonStartDienst1.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst1.TabIndex = 1
        Me.ButtonStartDienst1.Text = "Starten"
        Me.ButtonStartDienst1.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst1
        '
        Me.ButtonStoppDienst1.Enabled = False
        Me.ButtonStoppDienst1.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst1.Name = "ButtonStoppDienst1"
        Me.ButtonStoppDienst1.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst1.TabIndex = 3
        Me.ButtonStoppDienst1.Text = "Stop"
        Me.ButtonStoppDienst1.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst1
        '
        Me.ButtonRestartDienst1.Enabled = False
        Me.ButtonRestartDienst1.Location = New System.Drawing.Point(141, 31)
        Me.ButtonRestartDienst1.Name = "ButtonRestartDienst1"
        Me.ButtonRestartDienst1.Size = New System.Drawing.Size(66, 20)
        Me.ButtonRestartDienst1.TabIndex = 2
        Me.ButtonRestartDienst1.Text = "Re-start"
        Me.ButtonRestartDienst1.UseVisualStyleBackColor = True
        '
        'PictureBoxStoppDienst1
        '
        Me.PictureBoxStoppDienst1.Image = My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst1.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst1.Name = "PictureBoxStoppDienst1"
        Me.PictureBoxStoppDienst1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst1.TabIndex = 5
        Me.PictureBoxStoppDienst1.TabStop = False
        Me.PictureBoxStoppDienst1.Visible = False
        '
        'PictureBoxRunDienst1
        '
        Me.PictureBoxRunDienst1.Image = My.Resources.Resources.play32x32
        Me.PictureBoxRunDienst1.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst1.Name = "PictureBoxRunDienst1"
        Me.PictureBoxRunDienst1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst1.TabIndex = 4
        Me.PictureBoxRunDienst1.TabStop = False
        Me.PictureBoxRunDienst1.Visible = False
        '
        'CheckBoxDienst1
        '
        Me.CheckBoxDienst1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDienst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDienst1.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst1.Name = "CheckBoxDienst1"
        Me.CheckBoxDienst1.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst1.TabIndex = 0
        Me.CheckBoxDienst1.Text = "CheckBoxDienst1"
        Me.CheckBoxDienst1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.ExtraToolStripMenuItem1, Me.ToolStripMenuItem5})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(552, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachUpdatesSuchenToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NachUpdatesSuchenToolStripMenuItem
        '
        Me.NachUpdatesSuchenToolStripMenuItem.Image = My.Resources.Resources.globe16x16
        Me.NachUpdatesSuchenToolStripMenuItem.Name = "NachUpdatesSuchenToolStripMenuItem"
        Me.NachUpdatesSuchenToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.NachUpdatesSuchenToolStripMenuItem.Text = "Nach Updates suchen..."
        Me.NachUpdatesSuchenToolStripMenuItem.ToolTipText = "Nach neuste Version im Internet suchen."
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Image = My.Resources.Resources.beenden_new_16
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        Me.BeendenToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.BeendenToolStripMenuItem1.Text = "Beenden"
        '
        'ExtraToolStripMenuItem1
        '
        Me.ExtraToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinstellungToolStripMenuItem1, Me.LogAnsehenToolStripMenuItem1, Me.ToolStripSeparator3, Me.ACS2TaskmanagerToolStripMenuItem})
        Me.ExtraToolStripMenuItem1.Name = "ExtraToolStripMenuItem1"
        Me.ExtraToolStripMenuItem1.Size = New System.Drawing.Size(45, 20)
        Me.ExtraToolStripMenuItem1.Text = "Extra"
        '
        'EinstellungToolStripMenuItem1
        '
        Me.EinstellungToolStripMenuItem1.Image = My.Resources.Resources.setting16x16
        Me.EinstellungToolStripMenuItem1.Name = "EinstellungToolStripMenuItem1"
        Me.EinstellungToolStripMenuItem1.Size = New System.Drawing.Size(274, 22)
        Me.EinstellungToolStripMenuItem1.Text = "Einstellung"
        Me.EinstellungToolStripMenuItem1.ToolTipText = "Programmeinstellungen"
        '
        'LogAnsehenToolStripMenuItem1
        '
        Me.LogAnsehenToolStripMenuItem1.Image = My.Resources.Resources.log_icon_24
        Me.LogAnsehenToolStripMenuItem1.Name = "LogAnsehenToolStripMenuItem1"
        Me.LogAnsehenToolStripMenuItem1.Size = New System.Drawing.Size(274, 22)
        Me.LogAnsehenToolStripMenuItem1.Text = "Log ansehen"
        Me.LogAnsehenToolStripMenuItem1.ToolTipText = "Protokolldatei anschauen..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(271, 6)
        '
        'ACS2TaskmanagerToolStripMenuItem
        '
        Me.ACS2TaskmanagerToolStripMenuItem.Image = My.Resources.Resources.priviraico_taskmanager_png
        Me.ACS2TaskmanagerToolStripMenuItem.Name = "ACS2TaskmanagerToolStripMenuItem"
        Me.ACS2TaskmanagerToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ACS2TaskmanagerToolStripMenuItem.Text = "ACS2 Taskmanager / Dienstmanager..."
        Me.ACS2TaskmanagerToolStripMenuItem.ToolTipText = "PriviRa2 Taskmanager / Dienstmanager"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProduktInfoToolStripMenuItem1, Me.ToolStripSeparator4, Me.PriviRa2HandbuchToolStripMenuItem, Me.BugReportToolStripMenuItem, Me.FAQPriviRa2ToolStripMenuItem, Me.ToolStripSeparator1, Me.QuadaZoImInternetToolStripMenuItem1, Me.ACSynchro2ToolStripMenuItem2})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem5.Text = "?"
        '
        'ProduktInfoToolStripMenuItem1
        '
        Me.ProduktInfoToolStripMenuItem1.Image = My.Resources.Resources.InfoBox16x16
        Me.ProduktInfoToolStripMenuItem1.Name = "ProduktInfoToolStripMenuItem1"
        Me.ProduktInfoToolStripMenuItem1.Size = New System.Drawing.Size(267, 22)
        Me.ProduktInfoToolStripMenuItem1.Text = "Produkt Info"
        Me.ProduktInfoToolStripMenuItem1.ToolTipText = "Prudukt und Lizenz Info"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(264, 6)
        '
        'PriviRa2HandbuchToolStripMenuItem
        '
        Me.PriviRa2HandbuchToolStripMenuItem.Image = My.Resources.Resources.book16
        Me.PriviRa2HandbuchToolStripMenuItem.Name = "PriviRa2HandbuchToolStripMenuItem"
        Me.PriviRa2HandbuchToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.PriviRa2HandbuchToolStripMenuItem.Text = "PriviRa2 Handbuch im Internet..."
        Me.PriviRa2HandbuchToolStripMenuItem.ToolTipText = "Handbuch von www.quadazo.example"
        '
        'BugReportToolStripMenuItem
        '
        Me.BugReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BugReportToolStripMenuItem.Image = My.Resources.Resources.bug_icon
        Me.BugReportToolStripMenuItem.Name = "BugReportToolStripMenuItem"
        Me.BugReportToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.BugReportToolStripMenuItem.Text = "Bug Report..."
        Me.BugReportToolStripMenuItem.ToolTipText = "Online BugReport"
        '
        'FAQPriviRa2ToolStripMenuItem
        '
        Me.FAQPriviRa2ToolStripMenuItem.Image = My.Resources.Resources.FAQ_icon_16
        Me.FAQPriviRa2ToolStripMenuItem.Name = "FAQPriviRa2ToolStripMenuItem"
        Me.FAQPriviRa2ToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.FAQPriviRa2ToolStripMenuItem.Text = "FAQ PriviRa2..."
        Me.FAQPriviRa2ToolStripMenuItem.ToolTipText = "PriviRa2 FAQ im Internet"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(264, 6)
        '
        'QuadaZoImInternetToolStripMenuItem1
        '
        Me.QuadaZoImInternetToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PriviRa2ToolStripMenuItem1, Me.PriviRa2BestellenToolStripMenuItem1, Me.ACSynchro2ToolStripMenuItem1, Me.FirewallToolStripMenuItem1})
        Me.QuadaZoImInternetToolStripMenuItem1.Image = My.Resources.Resources.globe16x16
        Me.QuadaZoImInternetToolStripMenuItem1.Name = "QuadaZoImInternetToolStripMenuItem1"
        Me.QuadaZoImInternetToolStripMenuItem1.Size = New System.Drawing.Size(267, 22)
        Me.QuadaZoImInternetToolStripMenuItem1.Text = "QuadaZo im Internet..."
        '
        'PriviRa2ToolStripMenuItem1
        '
        Me.PriviRa2ToolStripMenuItem1.Image = My.Resources.Resources.priviraico
        Me.PriviRa2ToolStripMenuItem1.Name = "PriviRa2ToolStripMenuItem1"
        Me.PriviRa2ToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.PriviRa2ToolStripMenuItem1.Text = "PriviRa2"
        '
        'PriviRa2BestellenToolStripMenuItem1
        '
        Me.PriviRa2BestellenToolStripMenuItem1.Image = My.Resources.Resources.shopping_cart_down_16x16
        Me.PriviRa2BestellenToolStripMenuItem1.Name = "PriviRa2BestellenToolStripMenuItem1"
        Me.PriviRa2BestellenToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.PriviRa2BestellenToolStripMenuItem1.Text = "PriviRa2 bestellen..."
        '
        'ACSynchro2ToolStripMenuItem1
        '
        Me.ACSynchro2ToolStripMenuItem1.Image = My.Resources.Resources.acsynchro_klein
        Me.ACSynchro2ToolStripMenuItem1.Name = "ACSynchro2ToolStripMenuItem1"
        Me.ACSynchro2ToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.ACSynchro2ToolStripMenuItem1.Text = "ACSynchro2"
        '
        'FirewallToolStripMenuItem1
        '
        Me.FirewallToolStripMenuItem1.Image = My.Resources.Resources.net_16
        Me.FirewallToolStripMenuItem1.Name = "FirewallToolStripMenuItem1"
        Me.FirewallToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.FirewallToolStripMenuItem1.Text = "Firewall"
        '
        'ACSynchro2ToolStripMenuItem2
        '
        Me.ACSynchro2ToolStripMenuItem2.Image = My.Resources.Resources.acsynchro_klein
        Me.ACSynchro2ToolStripMenuItem2.Name = "ACSynchro2ToolStripMenuItem2"
        Me.ACSynchro2ToolStripMenuItem2.Size = New System.Drawing.Size(267, 22)
        Me.ACSynchro2ToolStripMenuItem2.Text = "ACSynchro2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachUpgradeSuchenToolStripMenuItem1, Me.ToolStripMenuItem3, Me.BeendenToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripMenuItem1.Text = "Datei"
        '
        'NachUpgradeSuchenToolStripMenuItem1
        '
        Me.NachUpgradeSuchenToolStripMenuItem1.Image = My.Resources.Resources.up_16x16
        Me.NachUpgradeSuchenToolStripMenuItem1.Name = "NachUpgradeSuchenToolStripMenuItem1"
        Me.NachUpgradeSuchenToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.NachUpgradeSuchenToolStripMenuItem1.Text = "Nach Updates suchen..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(195, 6)
        Me.ToolStripMenuItem3.Visible = False
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = My.Resources.Resources.beenden16x16
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'ExtraToolStripMenuItem
        '
        Me.ExtraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinstellungToolStripMenuItem, Me.LogAnsehenToolStripMenuItem})
        Me.ExtraToolStripMenuItem.Name = "ExtraToolStripMenuItem"
        Me.ExtraToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ExtraToolStripMenuItem.Text = "Extra"
        '
        'EinstellungToolStripMenuItem
        '
        Me.EinstellungToolStripMenuItem.Image = My.Resources.Resources.setting16x16
        Me.EinstellungToolStripMenuItem.Name = "EinstellungToolStripMenuItem"
        Me.EinstellungToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.EinstellungToolStripMenuItem.Text = "Einstellung"
        '
        'LogAnsehenToolStripMenuItem
        '
        Me.LogAnsehenToolStripMenuItem.Image = My.Resources.Resources.page24x24
        Me.LogAnsehenToolStripMenuItem.Name = "LogAnsehenToolStripMenuItem"
        Me.LogAnsehenToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.LogAnsehenToolStripMenuItem.Text = "Log ansehen..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProduktInfoToolStripMenuItem, Me.ToolStripMenuItem4, Me.QuadaZoImInternetToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem2.Text = "?"
        '
        'ProduktInfoToolStripMenuItem
        '
        Me.ProduktInfoToolStripMenuItem.Image = My.Resources.Resources.InfoBox16x16
        Me.ProduktInfoToolStripMenuItem.Name = "ProduktInfoToolStripMenuItem"
        Me.ProduktInfoToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ProduktInfoToolStripMenuItem.Text = "Produkt Info..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(212, 6)
        Me.ToolStripMenuItem4.Visible = False
        '
        'QuadaZoImInternetToolStripMenuItem
        '
        Me.QuadaZoImInternetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PriviRa2ToolStripMenuItem, Me.PriviRa2BestellenToolStripMenuItem, Me.ACSynchro2ToolStripMenuItem, Me.FirewallToolStripMenuItem})
        Me.QuadaZoImInternetToolStripMenuItem.Image = My.Resources.Resources.globe16x16
        Me.QuadaZoImInternetToolStripMenuItem.Name = "QuadaZoImInternetToolStripMenuItem"
        Me.QuadaZoImInternetToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.QuadaZoImInternetToolStripMenuItem.Text = "QuadaZo im Internet"
        Me.QuadaZoImInternetToolStripMenuItem.Visible = False
        '
        'PriviRa2ToolStripMenuItem
        '
        Me.PriviRa2ToolStripMenuItem.Image = My.Resources.Resources.priviraico
        Me.PriviRa2ToolStripMenuItem.Name = "PriviRa2ToolStripMenuItem"
        Me.PriviRa2ToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PriviRa2ToolStripMenuItem.Text = "PriviRa2"
        '
        'PriviRa2BestellenToolStripMenuItem
        '
        Me.PriviRa2BestellenToolStripMenuItem.Image = My.Resources.Resources.shopping_cart_down_16x16
        Me.PriviRa2BestellenToolStripMenuItem.Name = "PriviRa2BestellenToolStripMenuItem"
        Me.PriviRa2BestellenToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PriviRa2BestellenToolStripMenuItem.Text = "PriviRa2 bestellen..."
        '
        'ACSynchro2ToolStripMenuItem
        '
        Me.ACSynchro2ToolStripMenuItem.Image = My.Resources.Resources.acsynchro_klein
        Me.ACSynchro2ToolStripMenuItem.Name = "ACSynchro2ToolStripMenuItem"
        Me.ACSynchro2ToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ACSynchro2ToolStripMenuItem.Text = "ACSynchro2"
        '
        'FirewallToolStripMenuItem
        '
        Me.FirewallToolStripMenuItem.Name = "FirewallToolStripMenuItem"
        Me.FirewallToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.FirewallToolStripMenuItem.Text = "Firewall"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(130, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(188, 16)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "PriviRa2 jetzt bestellen..."
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Hersteller Webseite: www.quadazo.example")
        '
        'CheckBoxCPU_auslastung
        '
        Me.CheckBoxCPU_auslastung.AutoSize = True
        Me.CheckBoxCPU_auslastung.Location = New System.Drawing.Point(15, 19)
        Me.CheckBoxCPU_auslastung.Name = "CheckBoxCPU_auslastung"
        Me.CheckBoxCPU_auslastung.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxCPU_auslastung.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.CheckBoxCPU_auslastung, "CPU Überwachung aktivieren/deaktivieren")
        Me.CheckBoxCPU_auslastung.UseVisualStyleBackColor = True
        '
        'LabelCPUAuslastung
        '
        Me.LabelCPUAuslastung.BackColor = System.Drawing.Color.Black
        Me.LabelCPUAuslastung.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCPUAuslastung.ForeColor = System.Drawing.Color.Lime
        Me.LabelCPUAuslastung.Location = New System.Drawing.Point(60, 45)
        Me.LabelCPUAuslastung.Name = "LabelCPUAuslastung"
        Me.LabelCPUAuslastung.Size = New System.Drawing.Size(315, 15)
        Me.LabelCPUAuslastung.TabIndex = 55
        Me.LabelCPUAuslastung.Text = "0 % Auslastung"
        Me.LabelCPUAuslastung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabelCPUAuslastung, "Maximaler Wert CPU Auslastung in %.")
        '
        'LabelCPUAuslastung_aktuell
        '
        Me.LabelCPUAuslastung_aktuell.BackColor = System.Drawing.Color.Black
        Me.LabelCPUAuslastung_aktuell.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCPUAuslastung_aktuell.ForeColor = System.Drawing.Color.Lime
        Me.LabelCPUAuslastung_aktuell.Location = New System.Drawing.Point(392, 45)
        Me.LabelCPUAuslastung_aktuell.Name = "LabelCPUAuslastung_aktuell"
        Me.LabelCPUAuslastung_aktuell.Size = New System.Drawing.Size(119, 15)
        Me.LabelCPUAuslastung_aktuell.TabIndex = 54
        Me.LabelCPUAuslastung_aktuell.Text = "0 % Auslastung"
        Me.LabelCPUAuslastung_aktuell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabelCPUAuslastung_aktuell, "Aktueller Wert CPU Auslastung in %.")
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.White
        Me.TrackBar1.Location = New System.Drawing.Point(60, 19)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(293, 22)
        Me.TrackBar1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TrackBar1, "Maximaler Wert für CPU Auslastung in % auswählen.")
        '
        'CheckBoxMemoryFree
        '
        Me.CheckBoxMemoryFree.AutoSize = True
        Me.CheckBoxMemoryFree.Location = New System.Drawing.Point(15, 19)
        Me.CheckBoxMemoryFree.Name = "CheckBoxMemoryFree"
        Me.CheckBoxMemoryFree.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMemoryFree.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.CheckBoxMemoryFree, "Arbeitsspeicher Überwachung aktivieren/deaktivieren")
        Me.CheckBoxMemoryFree.UseVisualStyleBackColor = True
        '
        'LabelMemoryFree
        '
        Me.LabelMemoryFree.BackColor = System.Drawing.Color.Black
        Me.LabelMemoryFree.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMemoryFree.ForeColor = System.Drawing.Color.Lime
        Me.LabelMemoryFree.Location = New System.Drawing.Point(60, 45)
        Me.LabelMemoryFree.Name = "LabelMemoryFree"
        Me.LabelMemoryFree.Size = New System.Drawing.Size(315, 15)
        Me.LabelMemoryFree.TabIndex = 55
        Me.LabelMemoryFree.Text = "0 MB Verfügbar"
        Me.LabelMemoryFree.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabelMemoryFree, "Minimaler Wert Arbeitsspeicher verfügbar in MBytes.")
        '
        'LabelMemoryFree_aktuell
        '
        Me.LabelMemoryFree_aktuell.BackColor = System.Drawing.Color.Black
        Me.LabelMemoryFree_aktuell.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMemoryFree_aktuell.ForeColor = System.Drawing.Color.Lime
        Me.LabelMemoryFree_aktuell.Location = New System.Drawing.Point(392, 45)
        Me.LabelMemoryFree_aktuell.Name = "LabelMemoryFree_aktuell"
        Me.LabelMemoryFree_aktuell.Size = New System.Drawing.Size(119, 15)
        Me.LabelMemoryFree_aktuell.TabIndex = 54
        Me.LabelMemoryFree_aktuell.Text = "0 MB Verfügbar"
        Me.LabelMemoryFree_aktuell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabelMemoryFree_aktuell, "Aktueller Wert Arbeitsspeicher verfügbar in MBytes.")
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.BackColor = System.Drawing.Color.White
        Me.TrackBar2.Location = New System.Drawing.Point(60, 19)
        Me.TrackBar2.Maximum = 0
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(293, 22)
        Me.TrackBar2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TrackBar2, "Minimaler Wert Arbeitsspeicher verfügbar in MBytes auswählen.")
        '
        'CheckBoxConnect
        '
        Me.CheckBoxConnect.AutoSize = True
        Me.CheckBoxConnect.Location = New System.Drawing.Point(15, 19)
        Me.CheckBoxConnect.Name = "CheckBoxConnect"
        Me.CheckBoxConnect.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxConnect.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.CheckBoxConnect, "Arbeitsspeicher Überwachung aktivieren/deaktivieren")
        Me.CheckBoxConnect.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(3, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(547, 403)
        Me.TabControl1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TabControl1, "Objekt zur Überwachung hinzufügen...")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button15)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageIndex = 9
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(539, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Windows - Dienste Überwachung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.Image = My.Resources.Resources.update
        Me.Button15.Location = New System.Drawing.Point(521, -1)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(22, 20)
        Me.Button15.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.Button15, "Ansicht aktualisieren")
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox13)
        Me.TabPage2.Controls.Add(Me.PictureBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.LabelCount)
        Me.TabPage2.Controls.Add(Me.LabelSelectIndex)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.ImageIndex = 10
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(539, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dateigrösse - Überwachung"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox13.Location = New System.Drawing.Point(309, 344)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(91, 21)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabIndex = 36
        Me.PictureBox13.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(70, 39)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 35
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox8.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(2, 55)
        Me.GroupBox8.TabIndex = 32
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "GroupBox8"
        Me.GroupBox8.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox10.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox10.TabIndex = 34
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        Me.GroupBox10.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox9.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox9.TabIndex = 33
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        Me.GroupBox9.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox7.Location = New System.Drawing.Point(280, 40)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(2, 43)
        Me.GroupBox7.TabIndex = 31
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GroupBox7"
        Me.GroupBox7.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox6.Location = New System.Drawing.Point(69, 44)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(213, 2)
        Me.GroupBox6.TabIndex = 30
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        Me.GroupBox6.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(76, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(450, 29)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
            "estartet werden. Dateien Betreff der Grösse überwachen."
        '
        'LabelCount
        '
        Me.LabelCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount.Location = New System.Drawing.Point(14, 346)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(113, 20)
    End Sub

End Class
