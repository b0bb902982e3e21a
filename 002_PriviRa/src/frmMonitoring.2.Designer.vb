Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoring))
        '
        'CheckBoxMoDienst10
        '
        Me.CheckBoxMoDienst10.AutoSize = True
        Me.CheckBoxMoDienst10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst10.Enabled = False
        Me.CheckBoxMoDienst10.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst10.Name = "CheckBoxMoDienst10"
        Me.CheckBoxMoDienst10.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst10.TabIndex = 28
        Me.CheckBoxMoDienst10.Text = "Mo"
        Me.CheckBoxMoDienst10.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst10
        '
        Me.PictureCancelDienst10.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst10.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst10.Name = "PictureCancelDienst10"
        Me.PictureCancelDienst10.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst10.TabIndex = 13
        Me.PictureCancelDienst10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst10, "Überwachung deaktiviert.")
        Me.PictureCancelDienst10.Visible = False
        '
        'PictureWarningDienst10
        '
        Me.PictureWarningDienst10.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst10.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst10.Name = "PictureWarningDienst10"
        Me.PictureWarningDienst10.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst10.TabIndex = 11
        Me.PictureWarningDienst10.TabStop = False
        Me.PictureWarningDienst10.Visible = False
        '
        'PictureDienst_10OK
        '
        Me.PictureDienst_10OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_10OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_10OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_10OK.Name = "PictureDienst_10OK"
        Me.PictureDienst_10OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_10OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_10OK.TabIndex = 12
        Me.PictureDienst_10OK.TabStop = False
        Me.PictureDienst_10OK.Visible = False
        '
        'ButtonStartDienst10
        '
        Me.ButtonStartDienst10.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst10.Name = "ButtonStartDienst10"
        Me.ButtonStartDienst10.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst10.TabIndex = 1
        Me.ButtonStartDienst10.Text = "Starten"
        Me.ButtonStartDienst10.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst10
        '
        Me.ButtonStoppDienst10.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst10.Name = "ButtonStoppDienst10"
        Me.ButtonStoppDienst10.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst10.TabIndex = 3
        Me.ButtonStoppDienst10.Text = "Stop"
        Me.ButtonStoppDienst10.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst10
        '
        Me.ButtonRestartDienst10.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst10.Name = "ButtonRestartDienst10"
        Me.ButtonRestartDienst10.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst10.TabIndex = 2
        Me.ButtonRestartDienst10.Text = "Re-start"
        Me.ButtonRestartDienst10.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst10
        '
        Me.CheckBoxDienst10.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst10.Name = "CheckBoxDienst10"
        Me.CheckBoxDienst10.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst10.TabIndex = 0
        Me.CheckBoxDienst10.Text = "CheckBoxDienst10"
        Me.CheckBoxDienst10.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst10
        '
        Me.PictureBoxPauseDienst10.Image = CType(resources.GetObject("PictureBoxPauseDienst10.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst10.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst10.Name = "PictureBoxPauseDienst10"
        Me.PictureBoxPauseDienst10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst10.TabIndex = 10
        Me.PictureBoxPauseDienst10.TabStop = False
        Me.PictureBoxPauseDienst10.Visible = False
        '
        'PictureBoxStoppDienst10
        '
        Me.PictureBoxStoppDienst10.Image = CType(resources.GetObject("PictureBoxStoppDienst10.Image"), System.Drawing.Image)
        Me.PictureBoxStoppDienst10.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst10.Name = "PictureBoxStoppDienst10"
        Me.PictureBoxStoppDienst10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst10.TabIndex = 5
        Me.PictureBoxStoppDienst10.TabStop = False
        Me.PictureBoxStoppDienst10.Visible = False
        '
        'PictureBoxRunDienst10
        '
        Me.PictureBoxRunDienst10.Image = CType(resources.GetObject("PictureBoxRunDienst10.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst10.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst10.Name = "PictureBoxRunDienst10"
        Me.PictureBoxRunDienst10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst10.TabIndex = 4
        Me.PictureBoxRunDienst10.TabStop = False
        Me.PictureBoxRunDienst10.Visible = False
        '
        'GroupBoxDienst9
        '
        Me.GroupBoxDienst9.Controls.Add(Me.Panel9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureCancelDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureWarningDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureDienst_9OK)
        Me.GroupBoxDienst9.Controls.Add(Me.ButtonStartDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.ButtonStoppDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.ButtonRestartDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.CheckBoxDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureBoxPauseDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureBoxStoppDienst9)
        Me.GroupBoxDienst9.Controls.Add(Me.PictureBoxRunDienst9)
        Me.GroupBoxDienst9.Location = New System.Drawing.Point(273, 233)
        Me.GroupBoxDienst9.Name = "GroupBoxDienst9"
        Me.GroupBoxDienst9.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst9.TabIndex = 14
        Me.GroupBoxDienst9.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.CheckBoxRestartDienst9)
        Me.Panel9.Controls.Add(Me.ComboBox9)
        Me.Panel9.Controls.Add(Me.CheckBoxSoDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxSaDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxFrDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxDoDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxMiDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxDiDienst9)
        Me.Panel9.Controls.Add(Me.CheckBoxMoDienst9)
        Me.Panel9.Location = New System.Drawing.Point(0, 8)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(0, 52)
        Me.Panel9.TabIndex = 25
        '
        'CheckBoxRestartDienst9
        '
        Me.CheckBoxRestartDienst9.AutoSize = True
        Me.CheckBoxRestartDienst9.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst9.Name = "CheckBoxRestartDienst9"
        Me.CheckBoxRestartDienst9.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst9.TabIndex = 37
        Me.CheckBoxRestartDienst9.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst9, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst9.UseVisualStyleBackColor = True
        '
        'ComboBox9
        '
        Me.ComboBox9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox9.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox9.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox9, "Uhrzeit")
        '
        'CheckBoxSoDienst9
        '
        Me.CheckBoxSoDienst9.AutoSize = True
        Me.CheckBoxSoDienst9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst9.Enabled = False
        Me.CheckBoxSoDienst9.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst9.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst9.Name = "CheckBoxSoDienst9"
        Me.CheckBoxSoDienst9.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst9.TabIndex = 34
        Me.CheckBoxSoDienst9.Text = "So"
        Me.CheckBoxSoDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst9
        '
        Me.CheckBoxSaDienst9.AutoSize = True
        Me.CheckBoxSaDienst9.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst9.Enabled = False
        Me.CheckBoxSaDienst9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst9.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst9.Name = "CheckBoxSaDienst9"
        Me.CheckBoxSaDienst9.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst9.TabIndex = 33
        Me.CheckBoxSaDienst9.Text = "Sa"
        Me.CheckBoxSaDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst9
        '
        Me.CheckBoxFrDienst9.AutoSize = True
        Me.CheckBoxFrDienst9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst9.Enabled = False
        Me.CheckBoxFrDienst9.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst9.Name = "CheckBoxFrDienst9"
        Me.CheckBoxFrDienst9.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst9.TabIndex = 32
        Me.CheckBoxFrDienst9.Text = "Fr"
        Me.CheckBoxFrDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst9
        '
        Me.CheckBoxDoDienst9.AutoSize = True
        Me.CheckBoxDoDienst9.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst9.Enabled = False
        Me.CheckBoxDoDienst9.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst9.Name = "CheckBoxDoDienst9"
        Me.CheckBoxDoDienst9.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst9.TabIndex = 31
        Me.CheckBoxDoDienst9.Text = "Do"
        Me.CheckBoxDoDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst9
        '
        Me.CheckBoxMiDienst9.AutoSize = True
        Me.CheckBoxMiDienst9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst9.Enabled = False
        Me.CheckBoxMiDienst9.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst9.Name = "CheckBoxMiDienst9"
        Me.CheckBoxMiDienst9.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst9.TabIndex = 30
        Me.CheckBoxMiDienst9.Text = "Mi"
        Me.CheckBoxMiDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst9
        '
        Me.CheckBoxDiDienst9.AutoSize = True
        Me.CheckBoxDiDienst9.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst9.Enabled = False
        Me.CheckBoxDiDienst9.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst9.Name = "CheckBoxDiDienst9"
        Me.CheckBoxDiDienst9.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst9.TabIndex = 29
        Me.CheckBoxDiDienst9.Text = "Di"
        Me.CheckBoxDiDienst9.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst9
        '
        Me.CheckBoxMoDienst9.AutoSize = True
        Me.CheckBoxMoDienst9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst9.Enabled = False
        Me.CheckBoxMoDienst9.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst9.Name = "CheckBoxMoDienst9"
        Me.CheckBoxMoDienst9.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst9.TabIndex = 28
        Me.CheckBoxMoDienst9.Text = "Mo"
        Me.CheckBoxMoDienst9.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst9
        '
        Me.PictureCancelDienst9.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst9.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst9.Name = "PictureCancelDienst9"
        Me.PictureCancelDienst9.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst9.TabIndex = 13
        Me.PictureCancelDienst9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst9, "Überwachung deaktiviert.")
        Me.PictureCancelDienst9.Visible = False
        '
        'PictureWarningDienst9
        '
        Me.PictureWarningDienst9.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst9.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst9.Name = "PictureWarningDienst9"
        Me.PictureWarningDienst9.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst9.TabIndex = 11
        Me.PictureWarningDienst9.TabStop = False
        Me.PictureWarningDienst9.Visible = False
        '
        'PictureDienst_9OK
        '
        Me.PictureDienst_9OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_9OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_9OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_9OK.Name = "PictureDienst_9OK"
        Me.PictureDienst_9OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_9OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_9OK.TabIndex = 12
        Me.PictureDienst_9OK.TabStop = False
        Me.PictureDienst_9OK.Visible = False
        '
        'ButtonStartDienst9
        '
        Me.ButtonStartDienst9.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst9.Name = "ButtonStartDienst9"
        Me.ButtonStartDienst9.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst9.TabIndex = 1
        Me.ButtonStartDienst9.Text = "Starten"
        Me.ButtonStartDienst9.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst9
        '
        Me.ButtonStoppDienst9.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst9.Name = "ButtonStoppDienst9"
        Me.ButtonStoppDienst9.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst9.TabIndex = 3
        Me.ButtonStoppDienst9.Text = "Stop"
        Me.ButtonStoppDienst9.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst9
        '
        Me.ButtonRestartDienst9.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst9.Name = "ButtonRestartDienst9"
        Me.ButtonRestartDienst9.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst9.TabIndex = 2
        Me.ButtonRestartDienst9.Text = "Re-start"
        Me.ButtonRestartDienst9.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst9
        '
        Me.CheckBoxDienst9.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst9.Name = "CheckBoxDienst9"
        Me.CheckBoxDienst9.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst9.TabIndex = 0
        Me.CheckBoxDienst9.Text = "CheckBoxDienst9"
        Me.CheckBoxDienst9.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst9
        '
        Me.PictureBoxPauseDienst9.Image = CType(resources.GetObject("PictureBoxPauseDienst9.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst9.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst9.Name = "PictureBoxPauseDienst9"
        Me.PictureBoxPauseDienst9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst9.TabIndex = 10
        Me.PictureBoxPauseDienst9.TabStop = False
        Me.PictureBoxPauseDienst9.Visible = False
        '
        'PictureBoxStoppDienst9
        '
        Me.PictureBoxStoppDienst9.Image = CType(resources.GetObject("PictureBoxStoppDienst9.Image"), System.Drawing.Image)
        Me.PictureBoxStoppDienst9.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst9.Name = "PictureBoxStoppDienst9"
        Me.PictureBoxStoppDienst9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst9.TabIndex = 5
        Me.PictureBoxStoppDienst9.TabStop = False
        Me.PictureBoxStoppDienst9.Visible = False
        '
        'PictureBoxRunDienst9
        '
        Me.PictureBoxRunDienst9.Image = CType(resources.GetObject("PictureBoxRunDienst9.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst9.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst9.Name = "PictureBoxRunDienst9"
        Me.PictureBoxRunDienst9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst9.TabIndex = 4
        Me.PictureBoxRunDienst9.TabStop = False
        Me.PictureBoxRunDienst9.Visible = False
        '
        'GroupBoxDienst8
        '
        Me.GroupBoxDienst8.Controls.Add(Me.Panel8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureCancelDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureWarningDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureDienst_8OK)
        Me.GroupBoxDienst8.Controls.Add(Me.ButtonStartDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.ButtonStoppDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.ButtonRestartDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.CheckBoxDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureBoxPauseDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureBoxStoppDienst8)
        Me.GroupBoxDienst8.Controls.Add(Me.PictureBoxRunDienst8)
        Me.GroupBoxDienst8.Location = New System.Drawing.Point(273, 174)
        Me.GroupBoxDienst8.Name = "GroupBoxDienst8"
        Me.GroupBoxDienst8.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst8.TabIndex = 13
        Me.GroupBoxDienst8.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.CheckBoxRestartDienst8)
        Me.Panel8.Controls.Add(Me.ComboBox8)
        Me.Panel8.Controls.Add(Me.CheckBoxSoDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxSaDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxFrDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxDoDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxMiDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxDiDienst8)
        Me.Panel8.Controls.Add(Me.CheckBoxMoDienst8)
        Me.Panel8.Location = New System.Drawing.Point(0, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(0, 52)
        Me.Panel8.TabIndex = 24
        '
        'CheckBoxRestartDienst8
        '
        Me.CheckBoxRestartDienst8.AutoSize = True
        Me.CheckBoxRestartDienst8.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst8.Name = "CheckBoxRestartDienst8"
        Me.CheckBoxRestartDienst8.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst8.TabIndex = 37
        Me.CheckBoxRestartDienst8.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst8, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst8.UseVisualStyleBackColor = True
        '
        'ComboBox8
        '
        Me.ComboBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox8.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox8.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox8, "Uhrzeit")
        '
        'CheckBoxSoDienst8
        '
        Me.CheckBoxSoDienst8.AutoSize = True
        Me.CheckBoxSoDienst8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst8.Enabled = False
        Me.CheckBoxSoDienst8.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst8.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst8.Name = "CheckBoxSoDienst8"
        Me.CheckBoxSoDienst8.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst8.TabIndex = 34
        Me.CheckBoxSoDienst8.Text = "So"
        Me.CheckBoxSoDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst8
        '
        Me.CheckBoxSaDienst8.AutoSize = True
        Me.CheckBoxSaDienst8.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst8.Enabled = False
        Me.CheckBoxSaDienst8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst8.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst8.Name = "CheckBoxSaDienst8"
        Me.CheckBoxSaDienst8.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst8.TabIndex = 33
        Me.CheckBoxSaDienst8.Text = "Sa"
        Me.CheckBoxSaDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst8
        '
        Me.CheckBoxFrDienst8.AutoSize = True
        Me.CheckBoxFrDienst8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst8.Enabled = False
        Me.CheckBoxFrDienst8.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst8.Name = "CheckBoxFrDienst8"
        Me.CheckBoxFrDienst8.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst8.TabIndex = 32
        Me.CheckBoxFrDienst8.Text = "Fr"
        Me.CheckBoxFrDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst8
        '
        Me.CheckBoxDoDienst8.AutoSize = True
        Me.CheckBoxDoDienst8.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst8.Enabled = False
        Me.CheckBoxDoDienst8.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst8.Name = "CheckBoxDoDienst8"
        Me.CheckBoxDoDienst8.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst8.TabIndex = 31
        Me.CheckBoxDoDienst8.Text = "Do"
        Me.CheckBoxDoDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst8
        '
        Me.CheckBoxMiDienst8.AutoSize = True
        Me.CheckBoxMiDienst8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst8.Enabled = False
        Me.CheckBoxMiDienst8.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst8.Name = "CheckBoxMiDienst8"
        Me.CheckBoxMiDienst8.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst8.TabIndex = 30
        Me.CheckBoxMiDienst8.Text = "Mi"
        Me.CheckBoxMiDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst8
        '
        Me.CheckBoxDiDienst8.AutoSize = True
        Me.CheckBoxDiDienst8.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst8.Enabled = False
        Me.CheckBoxDiDienst8.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst8.Name = "CheckBoxDiDienst8"
        Me.CheckBoxDiDienst8.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst8.TabIndex = 29
        Me.CheckBoxDiDienst8.Text = "Di"
        Me.CheckBoxDiDienst8.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst8
        '
        Me.CheckBoxMoDienst8.AutoSize = True
        Me.CheckBoxMoDienst8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst8.Enabled = False
        Me.CheckBoxMoDienst8.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst8.Name = "CheckBoxMoDienst8"
        Me.CheckBoxMoDienst8.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst8.TabIndex = 28
        Me.CheckBoxMoDienst8.Text = "Mo"
        Me.CheckBoxMoDienst8.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst8
        '
        Me.PictureCancelDienst8.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst8.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst8.Name = "PictureCancelDienst8"
        Me.PictureCancelDienst8.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst8.TabIndex = 13
        Me.PictureCancelDienst8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst8, "Überwachung deaktiviert.")
        Me.PictureCancelDienst8.Visible = False
        '
        'PictureWarningDienst8
        '
        Me.PictureWarningDienst8.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst8.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst8.Name = "PictureWarningDienst8"
        Me.PictureWarningDienst8.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst8.TabIndex = 11
        Me.PictureWarningDienst8.TabStop = False
        Me.PictureWarningDienst8.Visible = False
        '
        'PictureDienst_8OK
        '
        Me.PictureDienst_8OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_8OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_8OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_8OK.Name = "PictureDienst_8OK"
        Me.PictureDienst_8OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_8OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_8OK.TabIndex = 12
        Me.PictureDienst_8OK.TabStop = False
        Me.PictureDienst_8OK.Visible = False
        '
        'ButtonStartDienst8
        '
        Me.ButtonStartDienst8.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst8.Name = "ButtonStartDienst8"
        Me.ButtonStartDienst8.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst8.TabIndex = 1
        Me.ButtonStartDienst8.Text = "Starten"
        Me.ButtonStartDienst8.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst8
        '
        Me.ButtonStoppDienst8.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst8.Name = "ButtonStoppDienst8"
        Me.ButtonStoppDienst8.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst8.TabIndex = 3
        Me.ButtonStoppDienst8.Text = "Stop"
        Me.ButtonStoppDienst8.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst8
        '
        Me.ButtonRestartDienst8.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst8.Name = "ButtonRestartDienst8"
        Me.ButtonRestartDienst8.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst8.TabIndex = 2
        Me.ButtonRestartDienst8.Text = "Re-start"
        Me.ButtonRestartDienst8.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst8
        '
        Me.CheckBoxDienst8.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst8.Name = "CheckBoxDienst8"
        Me.CheckBoxDienst8.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst8.TabIndex = 0
        Me.CheckBoxDienst8.Text = "CheckBoxDienst8"
        Me.CheckBoxDienst8.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst8
        '
        Me.PictureBoxPauseDienst8.Image = CType(resources.GetObject("PictureBoxPauseDienst8.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst8.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst8.Name = "PictureBoxPauseDienst8"
        Me.PictureBoxPauseDienst8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst8.TabIndex = 10
        Me.PictureBoxPauseDienst8.TabStop = False
        Me.PictureBoxPauseDienst8.Visible = False
        '
        'PictureBoxStoppDienst8
        '
        Me.PictureBoxStoppDienst8.Image = CType(resources.GetObject("PictureBoxStoppDienst8.Image"), System.Drawing.Image)
        Me.PictureBoxStoppDienst8.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst8.Name = "PictureBoxStoppDienst8"
        Me.PictureBoxStoppDienst8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst8.TabIndex = 5
        Me.PictureBoxStoppDienst8.TabStop = False
        Me.PictureBoxStoppDienst8.Visible = False
        '
        'PictureBoxRunDienst8
        '
        Me.PictureBoxRunDienst8.Image = CType(resources.GetObject("PictureBoxRunDienst8.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst8.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst8.Name = "PictureBoxRunDienst8"
        Me.PictureBoxRunDienst8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst8.TabIndex = 4
        Me.PictureBoxRunDienst8.TabStop = False
        Me.PictureBoxRunDienst8.Visible = False
        '
        'GroupBoxDienst7
        '
        Me.GroupBoxDienst7.Controls.Add(Me.Panel7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureCancelDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureWarningDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureDienst_7OK)
        Me.GroupBoxDienst7.Controls.Add(Me.ButtonStartDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.ButtonStoppDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.ButtonRestartDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.CheckBoxDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureBoxPauseDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureBoxStoppDienst7)
        Me.GroupBoxDienst7.Controls.Add(Me.PictureBoxRunDienst7)
        Me.GroupBoxDienst7.Location = New System.Drawing.Point(273, 115)
        Me.GroupBoxDienst7.Name = "GroupBoxDienst7"
        Me.GroupBoxDienst7.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst7.TabIndex = 12
        Me.GroupBoxDienst7.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.CheckBoxRestartDienst7)
        Me.Panel7.Controls.Add(Me.ComboBox7)
        Me.Panel7.Controls.Add(Me.CheckBoxSoDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxSaDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxFrDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxDoDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxMiDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxDiDienst7)
        Me.Panel7.Controls.Add(Me.CheckBoxMoDienst7)
        Me.Panel7.Location = New System.Drawing.Point(0, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(0, 52)
        Me.Panel7.TabIndex = 23
        '
        'CheckBoxRestartDienst7
        '
        Me.CheckBoxRestartDienst7.AutoSize = True
        Me.CheckBoxRestartDienst7.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst7.Name = "CheckBoxRestartDienst7"
        Me.CheckBoxRestartDienst7.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst7.TabIndex = 37
        Me.CheckBoxRestartDienst7.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst7, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst7.UseVisualStyleBackColor = True
        '
        'ComboBox7
        '
        Me.ComboBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox7.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox7.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox7, "Uhrzeit")
        '
        'CheckBoxSoDienst7
        '
        Me.CheckBoxSoDienst7.AutoSize = True
        Me.CheckBoxSoDienst7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst7.Enabled = False
        Me.CheckBoxSoDienst7.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst7.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst7.Name = "CheckBoxSoDienst7"
        Me.CheckBoxSoDienst7.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst7.TabIndex = 34
        Me.CheckBoxSoDienst7.Text = "So"
        Me.CheckBoxSoDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst7
        '
        Me.CheckBoxSaDienst7.AutoSize = True
        Me.CheckBoxSaDienst7.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst7.Enabled = False
        Me.CheckBoxSaDienst7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst7.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst7.Name = "CheckBoxSaDienst7"
        Me.CheckBoxSaDienst7.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst7.TabIndex = 33
        Me.CheckBoxSaDienst7.Text = "Sa"
        Me.CheckBoxSaDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst7
        '
        Me.CheckBoxFrDienst7.AutoSize = True
        Me.CheckBoxFrDienst7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst7.Enabled = False
        Me.CheckBoxFrDienst7.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst7.Name = "CheckBoxFrDienst7"
        Me.CheckBoxFrDienst7.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst7.TabIndex = 32
        Me.CheckBoxFrDienst7.Text = "Fr"
        Me.CheckBoxFrDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst7
        '
        Me.CheckBoxDoDienst7.AutoSize = True
        Me.CheckBoxDoDienst7.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst7.Enabled = False
        Me.CheckBoxDoDienst7.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst7.Name = "CheckBoxDoDienst7"
        Me.CheckBoxDoDienst7.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst7.TabIndex = 31
        Me.CheckBoxDoDienst7.Text = "Do"
        Me.CheckBoxDoDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst7
        '
        Me.CheckBoxMiDienst7.AutoSize = True
        Me.CheckBoxMiDienst7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst7.Enabled = False
        Me.CheckBoxMiDienst7.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst7.Name = "CheckBoxMiDienst7"
        Me.CheckBoxMiDienst7.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst7.TabIndex = 30
        Me.CheckBoxMiDienst7.Text = "Mi"
        Me.CheckBoxMiDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst7
        '
        Me.CheckBoxDiDienst7.AutoSize = True
        Me.CheckBoxDiDienst7.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst7.Enabled = False
        Me.CheckBoxDiDienst7.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst7.Name = "CheckBoxDiDienst7"
        Me.CheckBoxDiDienst7.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst7.TabIndex = 29
        Me.CheckBoxDiDienst7.Text = "Di"
        Me.CheckBoxDiDienst7.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst7
        '
        Me.CheckBoxMoDienst7.AutoSize = True
        Me.CheckBoxMoDienst7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst7.Enabled = False
        Me.CheckBoxMoDienst7.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst7.Name = "CheckBoxMoDienst7"
        Me.CheckBoxMoDienst7.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst7.TabIndex = 28
        Me.CheckBoxMoDienst7.Text = "Mo"
        Me.CheckBoxMoDienst7.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst7
        '
        Me.PictureCancelDienst7.Image = My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst7.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst7.Name = "PictureCancelDienst7"
        Me.PictureCancelDienst7.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst7.TabIndex = 13
        Me.PictureCancelDienst7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst7, "Überwachung deaktiviert.")
        Me.PictureCancelDienst7.Visible = False
        '
        'PictureWarningDienst7
        '
        Me.PictureWarningDienst7.Image = My.Resources.Resources.warning16x16
        Me.PictureWarningDienst7.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst7.Name = "PictureWarningDienst7"
        Me.PictureWarningDienst7.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst7.TabIndex = 11
        Me.PictureWarningDienst7.TabStop = False
        Me.PictureWarningDienst7.Visible = False
        '
        'PictureDienst_7OK
        '
        Me.PictureDienst_7OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_7OK.Image = My.Resources.Resources.accept16x16
        Me.PictureDienst_7OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_7OK.Name = "PictureDienst_7OK"
        Me.PictureDienst_7OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_7OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_7OK.TabIndex = 12
        Me.PictureDienst_7OK.TabStop = False
        Me.PictureDienst_7OK.Visible = False
        '
        'ButtonStartDienst7
        '
        Me.ButtonStartDienst7.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst7.Name = "ButtonStartDienst7"
        Me.ButtonStartDienst7.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst7.TabIndex = 1
        Me.ButtonStartDienst7.Text = "Starten"
        Me.ButtonStartDienst7.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst7
        '
        Me.ButtonStoppDienst7.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst7.Name = "ButtonStoppDienst7"
        Me.ButtonStoppDienst7.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst7.TabIndex = 3
        Me.ButtonStoppDienst7.Text = "Stop"
        Me.ButtonStoppDienst7.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst7
        '
        Me.ButtonRestartDienst7.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst7.Name = "ButtonRestartDienst7"
        Me.ButtonRestartDienst7.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst7.TabIndex = 2
        Me.ButtonRestartDienst7.Text = "Re-start"
        Me.ButtonRestartDienst7.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst7
        '
        Me.CheckBoxDienst7.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst7.Name = "CheckBoxDienst7"
        Me.CheckBoxDienst7.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst7.TabIndex = 0
        Me.CheckBoxDienst7.Text = "CheckBoxDienst7"
        Me.CheckBoxDienst7.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst7
        '
        Me.PictureBoxPauseDienst7.Image = CType(resources.GetObject("PictureBoxPauseDienst7.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst7.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst7.Name = "PictureBoxPauseDienst7"
        Me.PictureBoxPauseDienst7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst7.TabIndex = 10
        Me.PictureBoxPauseDienst7.TabStop = False
        Me.PictureBoxPauseDienst7.Visible = False
        '
        'PictureBoxStoppDienst7
        '
        Me.PictureBoxStoppDienst7.Image = My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst7.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst7.Name = "PictureBoxStoppDienst7"
        Me.PictureBoxStoppDienst7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst7.TabIndex = 5
        Me.PictureBoxStoppDienst7.TabStop = False
        Me.PictureBoxStoppDienst7.Visible = False
        '
        'PictureBoxRunDienst7
        '
        Me.PictureBoxRunDienst7.Image = CType(resources.GetObject("PictureBoxRunDienst7.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst7.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst7.Name = "PictureBoxRunDienst7"
        Me.PictureBoxRunDienst7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst7.TabIndex = 4
        Me.PictureBoxRunDienst7.TabStop = False
        Me.PictureBoxRunDienst7.Visible = False
        '
        'GroupBoxDienst6
        '
        Me.GroupBoxDienst6.Controls.Add(Me.Panel6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureCancelDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureWarningDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureDienst_6OK)
        Me.GroupBoxDienst6.Controls.Add(Me.ButtonStartDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.ButtonStoppDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.ButtonRestartDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.CheckBoxDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureBoxPauseDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureBoxStoppDienst6)
        Me.GroupBoxDienst6.Controls.Add(Me.PictureBoxRunDienst6)
        Me.GroupBoxDienst6.Location = New System.Drawing.Point(273, 56)
        Me.GroupBoxDienst6.Name = "GroupBoxDienst6"
        Me.GroupBoxDienst6.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst6.TabIndex = 11
        Me.GroupBoxDienst6.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.CheckBoxRestartDienst6)
        Me.Panel6.Controls.Add(Me.ComboBox6)
        Me.Panel6.Controls.Add(Me.CheckBoxSoDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxSaDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxFrDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxDoDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxMiDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxDiDienst6)
        Me.Panel6.Controls.Add(Me.CheckBoxMoDienst6)
        Me.Panel6.Location = New System.Drawing.Point(0, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(0, 52)
        Me.Panel6.TabIndex = 22
        '
        'CheckBoxRestartDienst6
        '
        Me.CheckBoxRestartDienst6.AutoSize = True
        Me.CheckBoxRestartDienst6.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst6.Name = "CheckBoxRestartDienst6"
        Me.CheckBoxRestartDienst6.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst6.TabIndex = 37
        Me.CheckBoxRestartDienst6.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst6, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst6.UseVisualStyleBackColor = True
        '
        'ComboBox6
        '
        Me.ComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox6.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox6.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox6, "Uhrzeit")
        '
        'CheckBoxSoDienst6
        '
        Me.CheckBoxSoDienst6.AutoSize = True
        Me.CheckBoxSoDienst6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst6.Enabled = False
        Me.CheckBoxSoDienst6.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst6.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst6.Name = "CheckBoxSoDienst6"
        Me.CheckBoxSoDienst6.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst6.TabIndex = 34
        Me.CheckBoxSoDienst6.Text = "So"
        Me.CheckBoxSoDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst6
        '
        Me.CheckBoxSaDienst6.AutoSize = True
        Me.CheckBoxSaDienst6.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst6.Enabled = False
        Me.CheckBoxSaDienst6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst6.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst6.Name = "CheckBoxSaDienst6"
        Me.CheckBoxSaDienst6.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst6.TabIndex = 33
        Me.CheckBoxSaDienst6.Text = "Sa"
        Me.CheckBoxSaDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst6
        '
        Me.CheckBoxFrDienst6.AutoSize = True
        Me.CheckBoxFrDienst6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst6.Enabled = False
        Me.CheckBoxFrDienst6.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst6.Name = "CheckBoxFrDienst6"
        Me.CheckBoxFrDienst6.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst6.TabIndex = 32
        Me.CheckBoxFrDienst6.Text = "Fr"
        Me.CheckBoxFrDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst6
        '
        Me.CheckBoxDoDienst6.AutoSize = True
        Me.CheckBoxDoDienst6.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst6.Enabled = False
        Me.CheckBoxDoDienst6.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst6.Name = "CheckBoxDoDienst6"
    End Sub

End Class
