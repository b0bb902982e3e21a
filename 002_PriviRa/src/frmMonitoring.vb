#Region "Imports"
Imports System
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Management
Imports System.Windows.Forms
Imports System.Windows.Forms.ToolBarButton
Imports PriviRa.SendEmail
Imports PriviRa.Eventlog
Imports PriviRa.Parameter
Imports PriviRa.Programmeinstellungen
#End Region

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    '#####################################################################################################################################
    '########################################### AB HIER KOMMEN ALLE DIENSTE ############################################################
    '#####################################################################################################################################

#Region "Dienste Design"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoring))

        '
        'CheckBoxDoDienst6
        '
        Me.CheckBoxDoDienst6.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst6.TabIndex = 31
        Me.CheckBoxDoDienst6.Text = "Do"
        Me.CheckBoxDoDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst6
        '
        Me.CheckBoxMiDienst6.AutoSize = True
        Me.CheckBoxMiDienst6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst6.Enabled = False
        Me.CheckBoxMiDienst6.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst6.Name = "CheckBoxMiDienst6"
        Me.CheckBoxMiDienst6.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst6.TabIndex = 30
        Me.CheckBoxMiDienst6.Text = "Mi"
        Me.CheckBoxMiDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst6
        '
        Me.CheckBoxDiDienst6.AutoSize = True
        Me.CheckBoxDiDienst6.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst6.Enabled = False
        Me.CheckBoxDiDienst6.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst6.Name = "CheckBoxDiDienst6"
        Me.CheckBoxDiDienst6.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst6.TabIndex = 29
        Me.CheckBoxDiDienst6.Text = "Di"
        Me.CheckBoxDiDienst6.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst6
        '
        Me.CheckBoxMoDienst6.AutoSize = True
        Me.CheckBoxMoDienst6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst6.Enabled = False
        Me.CheckBoxMoDienst6.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst6.Name = "CheckBoxMoDienst6"
        Me.CheckBoxMoDienst6.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst6.TabIndex = 28
        Me.CheckBoxMoDienst6.Text = "Mo"
        Me.CheckBoxMoDienst6.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst6
        '
        Me.PictureCancelDienst6.Image = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst6.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst6.Name = "PictureCancelDienst6"
        Me.PictureCancelDienst6.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst6.TabIndex = 13
        Me.PictureCancelDienst6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst6, "Überwachung deaktiviert.")
        Me.PictureCancelDienst6.Visible = False
        '
        'PictureWarningDienst6
        '
        Me.PictureWarningDienst6.Image = Global.PriviRa.My.Resources.Resources.warning16x16
        Me.PictureWarningDienst6.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst6.Name = "PictureWarningDienst6"
        Me.PictureWarningDienst6.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst6.TabIndex = 11
        Me.PictureWarningDienst6.TabStop = False
        Me.PictureWarningDienst6.Visible = False
        '
        'PictureDienst_6OK
        '
        Me.PictureDienst_6OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_6OK.Image = Global.PriviRa.My.Resources.Resources.accept16x16
        Me.PictureDienst_6OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_6OK.Name = "PictureDienst_6OK"
        Me.PictureDienst_6OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_6OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_6OK.TabIndex = 12
        Me.PictureDienst_6OK.TabStop = False
        Me.PictureDienst_6OK.Visible = False
        '
        'ButtonStartDienst6
        '
        Me.ButtonStartDienst6.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst6.Name = "ButtonStartDienst6"
        Me.ButtonStartDienst6.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst6.TabIndex = 1
        Me.ButtonStartDienst6.Text = "Starten"
        Me.ButtonStartDienst6.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst6
        '
        Me.ButtonStoppDienst6.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst6.Name = "ButtonStoppDienst6"
        Me.ButtonStoppDienst6.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst6.TabIndex = 3
        Me.ButtonStoppDienst6.Text = "Stop"
        Me.ButtonStoppDienst6.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst6
        '
        Me.ButtonRestartDienst6.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst6.Name = "ButtonRestartDienst6"
        Me.ButtonRestartDienst6.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst6.TabIndex = 2
        Me.ButtonRestartDienst6.Text = "Re-start"
        Me.ButtonRestartDienst6.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst6
        '
        Me.CheckBoxDienst6.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst6.Name = "CheckBoxDienst6"
        Me.CheckBoxDienst6.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst6.TabIndex = 0
        Me.CheckBoxDienst6.Text = "CheckBoxDienst6"
        Me.CheckBoxDienst6.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst6
        '
        Me.PictureBoxPauseDienst6.Image = CType(resources.GetObject("PictureBoxPauseDienst6.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst6.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst6.Name = "PictureBoxPauseDienst6"
        Me.PictureBoxPauseDienst6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst6.TabIndex = 10
        Me.PictureBoxPauseDienst6.TabStop = False
        Me.PictureBoxPauseDienst6.Visible = False
        '
        'PictureBoxStoppDienst6
        '
        Me.PictureBoxStoppDienst6.Image = Global.PriviRa.My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst6.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst6.Name = "PictureBoxStoppDienst6"
        Me.PictureBoxStoppDienst6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst6.TabIndex = 5
        Me.PictureBoxStoppDienst6.TabStop = False
        Me.PictureBoxStoppDienst6.Visible = False
        '
        'PictureBoxRunDienst6
        '
        Me.PictureBoxRunDienst6.Image = CType(resources.GetObject("PictureBoxRunDienst6.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst6.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst6.Name = "PictureBoxRunDienst6"
        Me.PictureBoxRunDienst6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst6.TabIndex = 4
        Me.PictureBoxRunDienst6.TabStop = False
        Me.PictureBoxRunDienst6.Visible = False
        '
        'GroupBoxDienst5
        '
        Me.GroupBoxDienst5.Controls.Add(Me.Panel5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureCancelDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureWarningDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureDienst_5OK)
        Me.GroupBoxDienst5.Controls.Add(Me.ButtonStartDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.ButtonStoppDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.ButtonRestartDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.CheckBoxDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureBoxPauseDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureBoxStoppDienst5)
        Me.GroupBoxDienst5.Controls.Add(Me.PictureBoxRunDienst5)
        Me.GroupBoxDienst5.Location = New System.Drawing.Point(6, 292)
        Me.GroupBoxDienst5.Name = "GroupBoxDienst5"
        Me.GroupBoxDienst5.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst5.TabIndex = 10
        Me.GroupBoxDienst5.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.CheckBoxRestartDienst5)
        Me.Panel5.Controls.Add(Me.ComboBox5)
        Me.Panel5.Controls.Add(Me.CheckBoxSoDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxSaDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxFrDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxDoDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxMiDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxDiDienst5)
        Me.Panel5.Controls.Add(Me.CheckBoxMoDienst5)
        Me.Panel5.Location = New System.Drawing.Point(0, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(0, 52)
        Me.Panel5.TabIndex = 21
        '
        'CheckBoxRestartDienst5
        '
        Me.CheckBoxRestartDienst5.AutoSize = True
        Me.CheckBoxRestartDienst5.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst5.Name = "CheckBoxRestartDienst5"
        Me.CheckBoxRestartDienst5.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst5.TabIndex = 37
        Me.CheckBoxRestartDienst5.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst5, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst5.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox5.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox5.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox5, "Uhrzeit")
        '
        'CheckBoxSoDienst5
        '
        Me.CheckBoxSoDienst5.AutoSize = True
        Me.CheckBoxSoDienst5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst5.Enabled = False
        Me.CheckBoxSoDienst5.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst5.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst5.Name = "CheckBoxSoDienst5"
        Me.CheckBoxSoDienst5.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst5.TabIndex = 34
        Me.CheckBoxSoDienst5.Text = "So"
        Me.CheckBoxSoDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst5
        '
        Me.CheckBoxSaDienst5.AutoSize = True
        Me.CheckBoxSaDienst5.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst5.Enabled = False
        Me.CheckBoxSaDienst5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst5.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst5.Name = "CheckBoxSaDienst5"
        Me.CheckBoxSaDienst5.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst5.TabIndex = 33
        Me.CheckBoxSaDienst5.Text = "Sa"
        Me.CheckBoxSaDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst5
        '
        Me.CheckBoxFrDienst5.AutoSize = True
        Me.CheckBoxFrDienst5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst5.Enabled = False
        Me.CheckBoxFrDienst5.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst5.Name = "CheckBoxFrDienst5"
        Me.CheckBoxFrDienst5.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst5.TabIndex = 32
        Me.CheckBoxFrDienst5.Text = "Fr"
        Me.CheckBoxFrDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst5
        '
        Me.CheckBoxDoDienst5.AutoSize = True
        Me.CheckBoxDoDienst5.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst5.Enabled = False
        Me.CheckBoxDoDienst5.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst5.Name = "CheckBoxDoDienst5"
        Me.CheckBoxDoDienst5.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst5.TabIndex = 31
        Me.CheckBoxDoDienst5.Text = "Do"
        Me.CheckBoxDoDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst5
        '
        Me.CheckBoxMiDienst5.AutoSize = True
        Me.CheckBoxMiDienst5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst5.Enabled = False
        Me.CheckBoxMiDienst5.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst5.Name = "CheckBoxMiDienst5"
        Me.CheckBoxMiDienst5.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst5.TabIndex = 30
        Me.CheckBoxMiDienst5.Text = "Mi"
        Me.CheckBoxMiDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst5
        '
        Me.CheckBoxDiDienst5.AutoSize = True
        Me.CheckBoxDiDienst5.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst5.Enabled = False
        Me.CheckBoxDiDienst5.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst5.Name = "CheckBoxDiDienst5"
        Me.CheckBoxDiDienst5.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst5.TabIndex = 29
        Me.CheckBoxDiDienst5.Text = "Di"
        Me.CheckBoxDiDienst5.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst5
        '
        Me.CheckBoxMoDienst5.AutoSize = True
        Me.CheckBoxMoDienst5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst5.Enabled = False
        Me.CheckBoxMoDienst5.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst5.Name = "CheckBoxMoDienst5"
        Me.CheckBoxMoDienst5.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst5.TabIndex = 28
        Me.CheckBoxMoDienst5.Text = "Mo"
        Me.CheckBoxMoDienst5.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst5
        '
        Me.PictureCancelDienst5.Image = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst5.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst5.Name = "PictureCancelDienst5"
        Me.PictureCancelDienst5.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst5.TabIndex = 12
        Me.PictureCancelDienst5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst5, "Überwachung deaktiviert.")
        Me.PictureCancelDienst5.Visible = False
        '
        'PictureWarningDienst5
        '
        Me.PictureWarningDienst5.Image = Global.PriviRa.My.Resources.Resources.warning16x16
        Me.PictureWarningDienst5.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst5.Name = "PictureWarningDienst5"
        Me.PictureWarningDienst5.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst5.TabIndex = 10
        Me.PictureWarningDienst5.TabStop = False
        Me.PictureWarningDienst5.Visible = False
        '
        'PictureDienst_5OK
        '
        Me.PictureDienst_5OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_5OK.Image = Global.PriviRa.My.Resources.Resources.accept16x16
        Me.PictureDienst_5OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_5OK.Name = "PictureDienst_5OK"
        Me.PictureDienst_5OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_5OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_5OK.TabIndex = 11
        Me.PictureDienst_5OK.TabStop = False
        Me.PictureDienst_5OK.Visible = False
        '
        'ButtonStartDienst5
        '
        Me.ButtonStartDienst5.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst5.Name = "ButtonStartDienst5"
        Me.ButtonStartDienst5.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst5.TabIndex = 1
        Me.ButtonStartDienst5.Text = "Starten"
        Me.ButtonStartDienst5.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst5
        '
        Me.ButtonStoppDienst5.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst5.Name = "ButtonStoppDienst5"
        Me.ButtonStoppDienst5.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst5.TabIndex = 3
        Me.ButtonStoppDienst5.Text = "Stop"
        Me.ButtonStoppDienst5.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst5
        '
        Me.ButtonRestartDienst5.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst5.Name = "ButtonRestartDienst5"
        Me.ButtonRestartDienst5.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst5.TabIndex = 2
        Me.ButtonRestartDienst5.Text = "Re-start"
        Me.ButtonRestartDienst5.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst5
        '
        Me.CheckBoxDienst5.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst5.Name = "CheckBoxDienst5"
        Me.CheckBoxDienst5.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst5.TabIndex = 0
        Me.CheckBoxDienst5.Text = "CheckBoxDienst5"
        Me.CheckBoxDienst5.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst5
        '
        Me.PictureBoxPauseDienst5.Image = CType(resources.GetObject("PictureBoxPauseDienst5.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst5.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst5.Name = "PictureBoxPauseDienst5"
        Me.PictureBoxPauseDienst5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst5.TabIndex = 9
        Me.PictureBoxPauseDienst5.TabStop = False
        Me.PictureBoxPauseDienst5.Visible = False
        '
        'PictureBoxStoppDienst5
        '
        Me.PictureBoxStoppDienst5.Image = Global.PriviRa.My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst5.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst5.Name = "PictureBoxStoppDienst5"
        Me.PictureBoxStoppDienst5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst5.TabIndex = 5
        Me.PictureBoxStoppDienst5.TabStop = False
        Me.PictureBoxStoppDienst5.Visible = False
        '
        'PictureBoxRunDienst5
        '
        Me.PictureBoxRunDienst5.Image = CType(resources.GetObject("PictureBoxRunDienst5.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst5.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst5.Name = "PictureBoxRunDienst5"
        Me.PictureBoxRunDienst5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst5.TabIndex = 4
        Me.PictureBoxRunDienst5.TabStop = False
        Me.PictureBoxRunDienst5.Visible = False
        '
        'GroupBoxDienst4
        '
        Me.GroupBoxDienst4.Controls.Add(Me.Panel4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureCancelDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureWarningDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureDienst_4OK)
        Me.GroupBoxDienst4.Controls.Add(Me.ButtonStartDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.ButtonStoppDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.ButtonRestartDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.CheckBoxDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureBoxPauseDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureBoxStoppDienst4)
        Me.GroupBoxDienst4.Controls.Add(Me.PictureBoxRunDienst4)
        Me.GroupBoxDienst4.Location = New System.Drawing.Point(6, 233)
        Me.GroupBoxDienst4.Name = "GroupBoxDienst4"
        Me.GroupBoxDienst4.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst4.TabIndex = 9
        Me.GroupBoxDienst4.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.CheckBoxRestartDienst4)
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.Panel4.Controls.Add(Me.CheckBoxSoDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxSaDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxFrDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxDoDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxMiDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxDiDienst4)
        Me.Panel4.Controls.Add(Me.CheckBoxMoDienst4)
        Me.Panel4.Location = New System.Drawing.Point(0, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(0, 52)
        Me.Panel4.TabIndex = 20
        '
        'CheckBoxRestartDienst4
        '
        Me.CheckBoxRestartDienst4.AutoSize = True
        Me.CheckBoxRestartDienst4.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst4.Name = "CheckBoxRestartDienst4"
        Me.CheckBoxRestartDienst4.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst4.TabIndex = 37
        Me.CheckBoxRestartDienst4.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst4, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst4.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox4.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox4.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox4, "Uhrzeit")
        '
        'CheckBoxSoDienst4
        '
        Me.CheckBoxSoDienst4.AutoSize = True
        Me.CheckBoxSoDienst4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst4.Enabled = False
        Me.CheckBoxSoDienst4.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst4.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst4.Name = "CheckBoxSoDienst4"
        Me.CheckBoxSoDienst4.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst4.TabIndex = 34
        Me.CheckBoxSoDienst4.Text = "So"
        Me.CheckBoxSoDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst4
        '
        Me.CheckBoxSaDienst4.AutoSize = True
        Me.CheckBoxSaDienst4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst4.Enabled = False
        Me.CheckBoxSaDienst4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst4.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst4.Name = "CheckBoxSaDienst4"
        Me.CheckBoxSaDienst4.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst4.TabIndex = 33
        Me.CheckBoxSaDienst4.Text = "Sa"
        Me.CheckBoxSaDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst4
        '
        Me.CheckBoxFrDienst4.AutoSize = True
        Me.CheckBoxFrDienst4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst4.Enabled = False
        Me.CheckBoxFrDienst4.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst4.Name = "CheckBoxFrDienst4"
        Me.CheckBoxFrDienst4.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst4.TabIndex = 32
        Me.CheckBoxFrDienst4.Text = "Fr"
        Me.CheckBoxFrDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst4
        '
        Me.CheckBoxDoDienst4.AutoSize = True
        Me.CheckBoxDoDienst4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst4.Enabled = False
        Me.CheckBoxDoDienst4.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst4.Name = "CheckBoxDoDienst4"
        Me.CheckBoxDoDienst4.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst4.TabIndex = 31
        Me.CheckBoxDoDienst4.Text = "Do"
        Me.CheckBoxDoDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst4
        '
        Me.CheckBoxMiDienst4.AutoSize = True
        Me.CheckBoxMiDienst4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst4.Enabled = False
        Me.CheckBoxMiDienst4.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst4.Name = "CheckBoxMiDienst4"
        Me.CheckBoxMiDienst4.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst4.TabIndex = 30
        Me.CheckBoxMiDienst4.Text = "Mi"
        Me.CheckBoxMiDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst4
        '
        Me.CheckBoxDiDienst4.AutoSize = True
        Me.CheckBoxDiDienst4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst4.Enabled = False
        Me.CheckBoxDiDienst4.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst4.Name = "CheckBoxDiDienst4"
        Me.CheckBoxDiDienst4.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst4.TabIndex = 29
        Me.CheckBoxDiDienst4.Text = "Di"
        Me.CheckBoxDiDienst4.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst4
        '
        Me.CheckBoxMoDienst4.AutoSize = True
        Me.CheckBoxMoDienst4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst4.Enabled = False
        Me.CheckBoxMoDienst4.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst4.Name = "CheckBoxMoDienst4"
        Me.CheckBoxMoDienst4.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst4.TabIndex = 28
        Me.CheckBoxMoDienst4.Text = "Mo"
        Me.CheckBoxMoDienst4.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst4
        '
        Me.PictureCancelDienst4.Image = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst4.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst4.Name = "PictureCancelDienst4"
        Me.PictureCancelDienst4.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst4.TabIndex = 12
        Me.PictureCancelDienst4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst4, "Überwachung deaktiviert.")
        Me.PictureCancelDienst4.Visible = False
        '
        'PictureWarningDienst4
        '
        Me.PictureWarningDienst4.Image = Global.PriviRa.My.Resources.Resources.warning16x16
        Me.PictureWarningDienst4.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst4.Name = "PictureWarningDienst4"
        Me.PictureWarningDienst4.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst4.TabIndex = 10
        Me.PictureWarningDienst4.TabStop = False
        Me.PictureWarningDienst4.Visible = False
        '
        'PictureDienst_4OK
        '
        Me.PictureDienst_4OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_4OK.Image = Global.PriviRa.My.Resources.Resources.accept16x16
        Me.PictureDienst_4OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_4OK.Name = "PictureDienst_4OK"
        Me.PictureDienst_4OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_4OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_4OK.TabIndex = 11
        Me.PictureDienst_4OK.TabStop = False
        Me.PictureDienst_4OK.Visible = False
        '
        'ButtonStartDienst4
        '
        Me.ButtonStartDienst4.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst4.Name = "ButtonStartDienst4"
        Me.ButtonStartDienst4.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst4.TabIndex = 1
        Me.ButtonStartDienst4.Text = "Starten"
        Me.ButtonStartDienst4.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst4
        '
        Me.ButtonStoppDienst4.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst4.Name = "ButtonStoppDienst4"
        Me.ButtonStoppDienst4.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst4.TabIndex = 3
        Me.ButtonStoppDienst4.Text = "Stop"
        Me.ButtonStoppDienst4.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst4
        '
        Me.ButtonRestartDienst4.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst4.Name = "ButtonRestartDienst4"
        Me.ButtonRestartDienst4.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst4.TabIndex = 2
        Me.ButtonRestartDienst4.Text = "Re-start"
        Me.ButtonRestartDienst4.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst4
        '
        Me.CheckBoxDienst4.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst4.Name = "CheckBoxDienst4"
        Me.CheckBoxDienst4.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst4.TabIndex = 0
        Me.CheckBoxDienst4.Text = "CheckBoxDienst4"
        Me.CheckBoxDienst4.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst4
        '
        Me.PictureBoxPauseDienst4.Image = CType(resources.GetObject("PictureBoxPauseDienst4.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst4.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst4.Name = "PictureBoxPauseDienst4"
        Me.PictureBoxPauseDienst4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst4.TabIndex = 9
        Me.PictureBoxPauseDienst4.TabStop = False
        Me.PictureBoxPauseDienst4.Visible = False
        '
        'PictureBoxStoppDienst4
        '
        Me.PictureBoxStoppDienst4.Image = Global.PriviRa.My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst4.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst4.Name = "PictureBoxStoppDienst4"
        Me.PictureBoxStoppDienst4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst4.TabIndex = 5
        Me.PictureBoxStoppDienst4.TabStop = False
        Me.PictureBoxStoppDienst4.Visible = False
        '
        'PictureBoxRunDienst4
        '
        Me.PictureBoxRunDienst4.Image = CType(resources.GetObject("PictureBoxRunDienst4.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst4.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst4.Name = "PictureBoxRunDienst4"
        Me.PictureBoxRunDienst4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst4.TabIndex = 4
        Me.PictureBoxRunDienst4.TabStop = False
        Me.PictureBoxRunDienst4.Visible = False
        '
        'GroupBoxDienst3
        '
        Me.GroupBoxDienst3.Controls.Add(Me.Panel3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureCancelDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureWarningDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureDienst_3OK)
        Me.GroupBoxDienst3.Controls.Add(Me.ButtonStartDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.ButtonStoppDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.ButtonRestartDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.CheckBoxDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureBoxPauseDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureBoxStoppDienst3)
        Me.GroupBoxDienst3.Controls.Add(Me.PictureBoxRunDienst3)
        Me.GroupBoxDienst3.Location = New System.Drawing.Point(6, 174)
        Me.GroupBoxDienst3.Name = "GroupBoxDienst3"
        Me.GroupBoxDienst3.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst3.TabIndex = 8
        Me.GroupBoxDienst3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.CheckBoxRestartDienst3)
        Me.Panel3.Controls.Add(Me.ComboBox3)
        Me.Panel3.Controls.Add(Me.CheckBoxSoDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxSaDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxFrDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxDoDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxMiDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxDiDienst3)
        Me.Panel3.Controls.Add(Me.CheckBoxMoDienst3)
        Me.Panel3.Location = New System.Drawing.Point(0, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(0, 52)
        Me.Panel3.TabIndex = 19
        '
        'CheckBoxRestartDienst3
        '
        Me.CheckBoxRestartDienst3.AutoSize = True
        Me.CheckBoxRestartDienst3.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst3.Name = "CheckBoxRestartDienst3"
        Me.CheckBoxRestartDienst3.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst3.TabIndex = 37
        Me.CheckBoxRestartDienst3.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst3, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst3.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox3.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox3.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox3, "Uhrzeit")
        '
        'CheckBoxSoDienst3
        '
        Me.CheckBoxSoDienst3.AutoSize = True
        Me.CheckBoxSoDienst3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst3.Enabled = False
        Me.CheckBoxSoDienst3.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst3.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst3.Name = "CheckBoxSoDienst3"
        Me.CheckBoxSoDienst3.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst3.TabIndex = 34
        Me.CheckBoxSoDienst3.Text = "So"
        Me.CheckBoxSoDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst3
        '
        Me.CheckBoxSaDienst3.AutoSize = True
        Me.CheckBoxSaDienst3.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst3.Enabled = False
        Me.CheckBoxSaDienst3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst3.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst3.Name = "CheckBoxSaDienst3"
        Me.CheckBoxSaDienst3.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst3.TabIndex = 33
        Me.CheckBoxSaDienst3.Text = "Sa"
        Me.CheckBoxSaDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst3
        '
        Me.CheckBoxFrDienst3.AutoSize = True
        Me.CheckBoxFrDienst3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst3.Enabled = False
        Me.CheckBoxFrDienst3.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst3.Name = "CheckBoxFrDienst3"
        Me.CheckBoxFrDienst3.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst3.TabIndex = 32
        Me.CheckBoxFrDienst3.Text = "Fr"
        Me.CheckBoxFrDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst3
        '
        Me.CheckBoxDoDienst3.AutoSize = True
        Me.CheckBoxDoDienst3.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst3.Enabled = False
        Me.CheckBoxDoDienst3.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst3.Name = "CheckBoxDoDienst3"
        Me.CheckBoxDoDienst3.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst3.TabIndex = 31
        Me.CheckBoxDoDienst3.Text = "Do"
        Me.CheckBoxDoDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst3
        '
        Me.CheckBoxMiDienst3.AutoSize = True
        Me.CheckBoxMiDienst3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst3.Enabled = False
        Me.CheckBoxMiDienst3.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst3.Name = "CheckBoxMiDienst3"
        Me.CheckBoxMiDienst3.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst3.TabIndex = 30
        Me.CheckBoxMiDienst3.Text = "Mi"
        Me.CheckBoxMiDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst3
        '
        Me.CheckBoxDiDienst3.AutoSize = True
        Me.CheckBoxDiDienst3.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst3.Enabled = False
        Me.CheckBoxDiDienst3.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst3.Name = "CheckBoxDiDienst3"
        Me.CheckBoxDiDienst3.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst3.TabIndex = 29
        Me.CheckBoxDiDienst3.Text = "Di"
        Me.CheckBoxDiDienst3.UseVisualStyleBackColor = False
        '
        'CheckBoxMoDienst3
        '
        Me.CheckBoxMoDienst3.AutoSize = True
        Me.CheckBoxMoDienst3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMoDienst3.Enabled = False
        Me.CheckBoxMoDienst3.Location = New System.Drawing.Point(3, 28)
        Me.CheckBoxMoDienst3.Name = "CheckBoxMoDienst3"
        Me.CheckBoxMoDienst3.Size = New System.Drawing.Size(41, 17)
        Me.CheckBoxMoDienst3.TabIndex = 28
        Me.CheckBoxMoDienst3.Text = "Mo"
        Me.CheckBoxMoDienst3.UseVisualStyleBackColor = False
        '
        'PictureCancelDienst3
        '
        Me.PictureCancelDienst3.Image = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureCancelDienst3.Location = New System.Drawing.Point(224, 8)
        Me.PictureCancelDienst3.Name = "PictureCancelDienst3"
        Me.PictureCancelDienst3.Size = New System.Drawing.Size(16, 16)
        Me.PictureCancelDienst3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureCancelDienst3.TabIndex = 12
        Me.PictureCancelDienst3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureCancelDienst3, "Überwachung deaktiviert.")
        Me.PictureCancelDienst3.Visible = False
        '
        'PictureWarningDienst3
        '
        Me.PictureWarningDienst3.Image = Global.PriviRa.My.Resources.Resources.warning16x16
        Me.PictureWarningDienst3.Location = New System.Drawing.Point(224, 8)
        Me.PictureWarningDienst3.Name = "PictureWarningDienst3"
        Me.PictureWarningDienst3.Size = New System.Drawing.Size(16, 16)
        Me.PictureWarningDienst3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureWarningDienst3.TabIndex = 9
        Me.PictureWarningDienst3.TabStop = False
        Me.PictureWarningDienst3.Visible = False
        '
        'PictureDienst_3OK
        '
        Me.PictureDienst_3OK.BackColor = System.Drawing.SystemColors.Control
        Me.PictureDienst_3OK.Image = Global.PriviRa.My.Resources.Resources.accept16x16
        Me.PictureDienst_3OK.Location = New System.Drawing.Point(224, 8)
        Me.PictureDienst_3OK.Name = "PictureDienst_3OK"
        Me.PictureDienst_3OK.Size = New System.Drawing.Size(16, 16)
        Me.PictureDienst_3OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureDienst_3OK.TabIndex = 11
        Me.PictureDienst_3OK.TabStop = False
        Me.PictureDienst_3OK.Visible = False
        '
        'ButtonStartDienst3
        '
        Me.ButtonStartDienst3.Location = New System.Drawing.Point(6, 31)
        Me.ButtonStartDienst3.Name = "ButtonStartDienst3"
        Me.ButtonStartDienst3.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStartDienst3.TabIndex = 1
        Me.ButtonStartDienst3.Text = "Starten"
        Me.ButtonStartDienst3.UseVisualStyleBackColor = True
        '
        'ButtonStoppDienst3
        '
        Me.ButtonStoppDienst3.Location = New System.Drawing.Point(75, 31)
        Me.ButtonStoppDienst3.Name = "ButtonStoppDienst3"
        Me.ButtonStoppDienst3.Size = New System.Drawing.Size(63, 20)
        Me.ButtonStoppDienst3.TabIndex = 3
        Me.ButtonStoppDienst3.Text = "Stop"
        Me.ButtonStoppDienst3.UseVisualStyleBackColor = True
        '
        'ButtonRestartDienst3
        '
        Me.ButtonRestartDienst3.Location = New System.Drawing.Point(144, 31)
        Me.ButtonRestartDienst3.Name = "ButtonRestartDienst3"
        Me.ButtonRestartDienst3.Size = New System.Drawing.Size(63, 20)
        Me.ButtonRestartDienst3.TabIndex = 2
        Me.ButtonRestartDienst3.Text = "Re-start"
        Me.ButtonRestartDienst3.UseVisualStyleBackColor = True
        '
        'CheckBoxDienst3
        '
        Me.CheckBoxDienst3.Location = New System.Drawing.Point(6, 13)
        Me.CheckBoxDienst3.Name = "CheckBoxDienst3"
        Me.CheckBoxDienst3.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxDienst3.TabIndex = 0
        Me.CheckBoxDienst3.Text = "CheckBoxDienst3"
        Me.CheckBoxDienst3.UseVisualStyleBackColor = True
        '
        'PictureBoxPauseDienst3
        '
        Me.PictureBoxPauseDienst3.Image = CType(resources.GetObject("PictureBoxPauseDienst3.Image"), System.Drawing.Image)
        Me.PictureBoxPauseDienst3.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxPauseDienst3.Name = "PictureBoxPauseDienst3"
        Me.PictureBoxPauseDienst3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseDienst3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPauseDienst3.TabIndex = 8
        Me.PictureBoxPauseDienst3.TabStop = False
        Me.PictureBoxPauseDienst3.Visible = False
        '
        'PictureBoxStoppDienst3
        '
        Me.PictureBoxStoppDienst3.Image = Global.PriviRa.My.Resources.Resources.stop32x32
        Me.PictureBoxStoppDienst3.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxStoppDienst3.Name = "PictureBoxStoppDienst3"
        Me.PictureBoxStoppDienst3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxStoppDienst3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxStoppDienst3.TabIndex = 5
        Me.PictureBoxStoppDienst3.TabStop = False
        Me.PictureBoxStoppDienst3.Visible = False
        '
        'PictureBoxRunDienst3
        '
        Me.PictureBoxRunDienst3.Image = CType(resources.GetObject("PictureBoxRunDienst3.Image"), System.Drawing.Image)
        Me.PictureBoxRunDienst3.Location = New System.Drawing.Point(210, 19)
        Me.PictureBoxRunDienst3.Name = "PictureBoxRunDienst3"
        Me.PictureBoxRunDienst3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxRunDienst3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxRunDienst3.TabIndex = 4
        Me.PictureBoxRunDienst3.TabStop = False
        Me.PictureBoxRunDienst3.Visible = False
        '
        'GroupBoxDienst2
        '
        Me.GroupBoxDienst2.Controls.Add(Me.Panel2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureCancelDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureWarningDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureDienst_2OK)
        Me.GroupBoxDienst2.Controls.Add(Me.ButtonStartDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.ButtonStoppDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.ButtonRestartDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureBoxPauseDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureBoxStoppDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.PictureBoxRunDienst2)
        Me.GroupBoxDienst2.Controls.Add(Me.CheckBoxDienst2)
        Me.GroupBoxDienst2.Location = New System.Drawing.Point(6, 115)
        Me.GroupBoxDienst2.Name = "GroupBoxDienst2"
        Me.GroupBoxDienst2.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst2.TabIndex = 7
        Me.GroupBoxDienst2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.CheckBoxRestartDienst2)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.CheckBoxSoDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxSaDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxFrDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxDoDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxMiDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxDiDienst2)
        Me.Panel2.Controls.Add(Me.CheckBoxMoDienst2)
        Me.Panel2.Location = New System.Drawing.Point(0, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 52)
        Me.Panel2.TabIndex = 18
        '
        'CheckBoxRestartDienst2
        '
        Me.CheckBoxRestartDienst2.AutoSize = True
        Me.CheckBoxRestartDienst2.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst2.Name = "CheckBoxRestartDienst2"
        Me.CheckBoxRestartDienst2.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst2.TabIndex = 37
        Me.CheckBoxRestartDienst2.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst2, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst2.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox2.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "Uhrzeit")
        '
        'CheckBoxSoDienst2
        '
        Me.CheckBoxSoDienst2.AutoSize = True
        Me.CheckBoxSoDienst2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst2.Enabled = False
        Me.CheckBoxSoDienst2.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst2.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst2.Name = "CheckBoxSoDienst2"
        Me.CheckBoxSoDienst2.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst2.TabIndex = 34
        Me.CheckBoxSoDienst2.Text = "So"
        Me.CheckBoxSoDienst2.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst2
        '
        Me.CheckBoxSaDienst2.AutoSize = True
        Me.CheckBoxSaDienst2.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst2.Enabled = False
        Me.CheckBoxSaDienst2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst2.Location = New System.Drawing.Point(172, 28)

    End Sub

#End Region

End Class
