Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoring))
        Me.ContextMenuStripNetmonitoring_listview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FernwartungToolStripMenuItem, Me.ToolStripSeparator2, Me.EintragLöschenToolStripMenuItem3, Me.AlleEinträgeLöschenToolStripMenuItem3})
        Me.ContextMenuStripNetmonitoring_listview.Name = "ContextMenuStripNetmonitoring_listview"
        Me.ContextMenuStripNetmonitoring_listview.Size = New System.Drawing.Size(185, 76)
        '
        'FernwartungToolStripMenuItem
        '
        Me.FernwartungToolStripMenuItem.Image = My.Resources.Resources.fernwartung_symbol__2
        Me.FernwartungToolStripMenuItem.Name = "FernwartungToolStripMenuItem"
        Me.FernwartungToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.FernwartungToolStripMenuItem.Text = "Fernwartung"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'EintragLöschenToolStripMenuItem3
        '
        Me.EintragLöschenToolStripMenuItem3.Image = My.Resources.Resources.cancel_2_16x16
        Me.EintragLöschenToolStripMenuItem3.Name = "EintragLöschenToolStripMenuItem3"
        Me.EintragLöschenToolStripMenuItem3.Size = New System.Drawing.Size(184, 22)
        Me.EintragLöschenToolStripMenuItem3.Text = "Eintrag löschen"
        '
        'AlleEinträgeLöschenToolStripMenuItem3
        '
        Me.AlleEinträgeLöschenToolStripMenuItem3.Image = My.Resources.Resources.note_remove16x16
        Me.AlleEinträgeLöschenToolStripMenuItem3.Name = "AlleEinträgeLöschenToolStripMenuItem3"
        Me.AlleEinträgeLöschenToolStripMenuItem3.Size = New System.Drawing.Size(184, 22)
        Me.AlleEinträgeLöschenToolStripMenuItem3.Text = "Alle Einträge löschen"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(76, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(460, 26)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
            "estartet werden. Netzwerkg. Betreff der Verbindung überw."
        '
        'LabelSelectIndex4
        '
        Me.LabelSelectIndex4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectIndex4.Location = New System.Drawing.Point(168, 341)
        Me.LabelSelectIndex4.Name = "LabelSelectIndex4"
        Me.LabelSelectIndex4.Size = New System.Drawing.Size(113, 26)
        Me.LabelSelectIndex4.TabIndex = 37
        Me.LabelSelectIndex4.Visible = False
        '
        'LabelCount4
        '
        Me.LabelCount4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount4.Location = New System.Drawing.Point(13, 341)
        Me.LabelCount4.Name = "LabelCount4"
        Me.LabelCount4.Size = New System.Drawing.Size(113, 20)
        Me.LabelCount4.TabIndex = 36
        Me.LabelCount4.Visible = False
        '
        'Button12
        '
        Me.Button12.Image = My.Resources.Resources.cancel_2_16x16
        Me.Button12.Location = New System.Drawing.Point(475, 341)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(25, 25)
        Me.Button12.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.Button12, "Markierter Eintrag löschen.")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Image = My.Resources.Resources.note_remove16x16
        Me.Button13.Location = New System.Drawing.Point(501, 341)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(25, 25)
        Me.Button13.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.Button13, "Alle Einträge löschen.")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.PictureBox6)
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(539, 376)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Hardware Überwachung"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.icon_chip48
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Location = New System.Drawing.Point(5, -2)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(57, 44)
        Me.PictureBox6.TabIndex = 6
        Me.PictureBox6.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel25)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.Panel15)
        Me.GroupBox4.Controls.Add(Me.Button17)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.CheckBoxConnect)
        Me.GroupBox4.Controls.Add(Me.PictureBoxConnect)
        Me.GroupBox4.Controls.Add(Me.LabelConnect)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(527, 75)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Netzwerkverfügbarkeit Überwachen"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Location = New System.Drawing.Point(386, 38)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(134, 4)
        Me.Panel25.TabIndex = 70
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(408, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Netzwerk Status"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.bullet_ball_grey
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(433, 39)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox2.TabIndex = 68
        Me.PictureBox2.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Location = New System.Drawing.Point(382, 19)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(4, 44)
        Me.Panel15.TabIndex = 66
        '
        'Button17
        '
        Me.Button17.Image = My.Resources.Resources.help16x16
        Me.Button17.Location = New System.Drawing.Point(350, 19)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(25, 25)
        Me.Button17.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.Button17, "Hilfe Betreff Netzwerkverfügbarkeit aktivieren/deaktivieren.")
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(56, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(298, 13)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Wenn kein Netzwerk mehr verfügbar ist wird dies protokolliert."
        '
        'PictureBoxConnect
        '
        Me.PictureBoxConnect.BackgroundImage = My.Resources.Resources.net_connect
        Me.PictureBoxConnect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxConnect.Location = New System.Drawing.Point(3, 38)
        Me.PictureBoxConnect.Name = "PictureBoxConnect"
        Me.PictureBoxConnect.Size = New System.Drawing.Size(38, 27)
        Me.PictureBoxConnect.TabIndex = 62
        Me.PictureBoxConnect.TabStop = False
        '
        'LabelConnect
        '
        Me.LabelConnect.BackColor = System.Drawing.Color.Black
        Me.LabelConnect.ForeColor = System.Drawing.Color.Lime
        Me.LabelConnect.Location = New System.Drawing.Point(60, 45)
        Me.LabelConnect.Name = "LabelConnect"
        Me.LabelConnect.Size = New System.Drawing.Size(315, 15)
        Me.LabelConnect.TabIndex = 0
        Me.LabelConnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(0, 357)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(539, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Label9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Memory_PictureBox)
        Me.GroupBox3.Controls.Add(Me.Button16)
        Me.GroupBox3.Controls.Add(Me.Panel13)
        Me.GroupBox3.Controls.Add(Me.CheckBoxMemoryFree)
        Me.GroupBox3.Controls.Add(Me.Panel14)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.LabelMemoryFree)
        Me.GroupBox3.Controls.Add(Me.LabelMemoryFree_aktuell)
        Me.GroupBox3.Controls.Add(Me.TrackBar2)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(5, 139)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(527, 75)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Arbeitsspeicher überwachung aktivieren. Minimaler Wert in MB angeben."
        '
        'Memory_PictureBox
        '
        Me.Memory_PictureBox.BackgroundImage = My.Resources.Resources.ram_symbol
        Me.Memory_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Memory_PictureBox.Location = New System.Drawing.Point(6, 38)
        Me.Memory_PictureBox.Name = "Memory_PictureBox"
        Me.Memory_PictureBox.Size = New System.Drawing.Size(42, 31)
        Me.Memory_PictureBox.TabIndex = 61
        Me.Memory_PictureBox.TabStop = False
        '
        'Button16
        '
        Me.Button16.Image = My.Resources.Resources.help16x16
        Me.Button16.Location = New System.Drawing.Point(350, 19)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(25, 25)
        Me.Button16.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.Button16, "Hilfe Betreff CPU Auslastungsüberwachung aktivieren/deaktivieren.")
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Location = New System.Drawing.Point(382, 19)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(4, 44)
        Me.Panel13.TabIndex = 59
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Location = New System.Drawing.Point(382, 38)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(136, 4)
        Me.Panel14.TabIndex = 57
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(392, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Aktuell Speicher verfügbar"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(76, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(457, 26)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
            "estartet werden. Hardware Betreff Auslastung überwachen."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CPU_PictureBox)
        Me.GroupBox2.Controls.Add(Me.Button37)
        Me.GroupBox2.Controls.Add(Me.Panel12)
        Me.GroupBox2.Controls.Add(Me.CheckBoxCPU_auslastung)
        Me.GroupBox2.Controls.Add(Me.Panel11)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.LabelCPUAuslastung)
        Me.GroupBox2.Controls.Add(Me.LabelCPUAuslastung_aktuell)
        Me.GroupBox2.Controls.Add(Me.TrackBar1)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(5, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(527, 75)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CPU Auslastung überwachung aktivieren. Maximaler Wert in % angeben."
        '
        'CPU_PictureBox
        '
        Me.CPU_PictureBox.BackgroundImage = My.Resources.Resources.cpu_symbol_
        Me.CPU_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CPU_PictureBox.Location = New System.Drawing.Point(6, 38)
        Me.CPU_PictureBox.Name = "CPU_PictureBox"
        Me.CPU_PictureBox.Size = New System.Drawing.Size(42, 31)
        Me.CPU_PictureBox.TabIndex = 61
        Me.CPU_PictureBox.TabStop = False
        '
        'Button37
        '
        Me.Button37.Image = My.Resources.Resources.help16x16
        Me.Button37.Location = New System.Drawing.Point(350, 19)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(25, 25)
        Me.Button37.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.Button37, "Hilfe Betreff CPU Auslastungsüberwachung aktivieren/deaktivieren.")
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Location = New System.Drawing.Point(382, 19)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(4, 44)
        Me.Panel12.TabIndex = 59
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Location = New System.Drawing.Point(382, 38)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(136, 4)
        Me.Panel11.TabIndex = 57
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(392, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Aktuell CPU Auslastung"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.PictureBox11)
        Me.TabPage7.Controls.Add(Me.GroupBox29)
        Me.TabPage7.Controls.Add(Me.GroupBox30)
        Me.TabPage7.Controls.Add(Me.GroupBox26)
        Me.TabPage7.Controls.Add(Me.GroupBox27)
        Me.TabPage7.Controls.Add(Me.GroupBox28)
        Me.TabPage7.Controls.Add(Me.Label12)
        Me.TabPage7.Controls.Add(Me.LabelCount5)
        Me.TabPage7.Controls.Add(Me.LabelSelectIndex5)
        Me.TabPage7.Controls.Add(Me.Button25)
        Me.TabPage7.Controls.Add(Me.Button22)
        Me.TabPage7.Controls.Add(Me.Button23)
        Me.TabPage7.Controls.Add(Me.Button24)
        Me.TabPage7.Controls.Add(Me.ListView5)
        Me.TabPage7.ImageIndex = 4
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(539, 376)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Dateisystem - Überwachung"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox11.Location = New System.Drawing.Point(70, 39)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 51
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'GroupBox29
        '
        Me.GroupBox29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox29.Location = New System.Drawing.Point(280, 40)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(2, 43)
        Me.GroupBox29.TabIndex = 50
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "GroupBox29"
        Me.GroupBox29.Visible = False
        '
        'GroupBox30
        '
        Me.GroupBox30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox30.Location = New System.Drawing.Point(69, 44)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(213, 2)
        Me.GroupBox30.TabIndex = 49
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "GroupBox30"
        Me.GroupBox30.Visible = False
        '
        'GroupBox26
        '
        Me.GroupBox26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox26.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(2, 55)
        Me.GroupBox26.TabIndex = 46
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "GroupBox26"
        Me.GroupBox26.Visible = False
        '
        'GroupBox27
        '
        Me.GroupBox27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox27.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox27.TabIndex = 48
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "GroupBox27"
        Me.GroupBox27.Visible = False
        '
        'GroupBox28
        '
        Me.GroupBox28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox28.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox28.TabIndex = 47
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "GroupBox28"
        Me.GroupBox28.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(76, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(457, 26)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
            "estartet werden. Dateisystem Betreff der Veränderungen."
        '
        'LabelCount5
        '
        Me.LabelCount5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount5.Location = New System.Drawing.Point(14, 345)
        Me.LabelCount5.Name = "LabelCount5"
        Me.LabelCount5.Size = New System.Drawing.Size(113, 20)
        Me.LabelCount5.TabIndex = 33
        Me.LabelCount5.Visible = False
        '
        'LabelSelectIndex5
        '
        Me.LabelSelectIndex5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectIndex5.Location = New System.Drawing.Point(159, 345)
        Me.LabelSelectIndex5.Name = "LabelSelectIndex5"
        Me.LabelSelectIndex5.Size = New System.Drawing.Size(113, 20)
        Me.LabelSelectIndex5.TabIndex = 32
        Me.LabelSelectIndex5.Visible = False
        '
        'Button25
        '
        Me.Button25.BackgroundImage = My.Resources.Resources.Eye_icon_fragezeichen_24
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button25.Location = New System.Drawing.Point(495, 45)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(31, 31)
        Me.Button25.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Button25, "Beschreibung FileWatcher")
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.BackgroundImage = My.Resources.Resources.Eye_cancel_icon_24
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button22.Location = New System.Drawing.Point(475, 341)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(25, 25)
        Me.Button22.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button22, "Markierter Eintrag löschen.")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Image = My.Resources.Resources.note_remove16x16
        Me.Button23.Location = New System.Drawing.Point(501, 341)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(25, 25)
        Me.Button23.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button23, "Alle Einträge löschen.")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.White
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button24.Image = My.Resources.Resources.icon_eye_add48
        Me.Button24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button24.Location = New System.Drawing.Point(13, 15)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(57, 60)
        Me.Button24.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.Button24, "Ordner zur Dateisystemüberwachung hinzufügen.")
        Me.Button24.UseVisualStyleBackColor = False
        '
        'ListView5
        '
        Me.ListView5.CheckBoxes = True
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.ListView5.ContextMenuStrip = Me.ContextMenuStripDateisystem
        Me.ListView5.FullRowSelect = True
        Me.ListView5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListView5.Location = New System.Drawing.Point(13, 82)
        Me.ListView5.MultiSelect = False
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(513, 253)
        Me.ListView5.SmallImageList = Me.ImageList1
        Me.ListView5.TabIndex = 30
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Dateisystemüberwachung Odner"
        Me.ColumnHeader25.Width = 170
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Inkl. Unterordner"
        Me.ColumnHeader26.Width = 96
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Bemerkung"
        Me.ColumnHeader27.Width = 95
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "E-Mailbenachrichtigung"
        Me.ColumnHeader28.Width = 180
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Anzahl Fehler"
        Me.ColumnHeader29.Width = 0
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Überwachung aktivieren"
        Me.ColumnHeader30.Width = 0
        '
        'ContextMenuStripDateisystem
        '
        Me.ContextMenuStripDateisystem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EintragLöschenToolStripMenuItem4, Me.AlleEinträgeLöschenToolStripMenuItem4})
        Me.ContextMenuStripDateisystem.Name = "ContextMenuStripDateisystem"
        Me.ContextMenuStripDateisystem.Size = New System.Drawing.Size(185, 48)
        '
        'EintragLöschenToolStripMenuItem4
        '
        Me.EintragLöschenToolStripMenuItem4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.EintragLöschenToolStripMenuItem4.Image = My.Resources.Resources.Eye_cancel_icon_24
        Me.EintragLöschenToolStripMenuItem4.Name = "EintragLöschenToolStripMenuItem4"
        Me.EintragLöschenToolStripMenuItem4.Size = New System.Drawing.Size(184, 22)
        Me.EintragLöschenToolStripMenuItem4.Text = "Eintrag löschen"
        '
        'AlleEinträgeLöschenToolStripMenuItem4
        '
        Me.AlleEinträgeLöschenToolStripMenuItem4.Image = My.Resources.Resources.note_remove16x16
        Me.AlleEinträgeLöschenToolStripMenuItem4.Name = "AlleEinträgeLöschenToolStripMenuItem4"
        Me.AlleEinträgeLöschenToolStripMenuItem4.Size = New System.Drawing.Size(184, 22)
        Me.AlleEinträgeLöschenToolStripMenuItem4.Text = "Alle Einträge löschen"
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.beenden_new_16
        Me.Button4.Location = New System.Drawing.Point(465, 436)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 24)
        Me.Button4.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button4, "PriviRa beenden")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Image = My.Resources.Resources.info16x16
        Me.Button26.Location = New System.Drawing.Point(384, 436)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(75, 24)
        Me.Button26.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button26, "Allgemeine Information")
        Me.Button26.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(37, 5)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(190, 16)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "ACSynchro2 jetzt bestellen..."
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "Hersteller Webseite: www.hersteller.example")
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(141, 17)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(188, 16)
        Me.LinkLabel3.TabIndex = 3
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "PriviRa2 jetzt bestellen..."
        Me.ToolTip1.SetToolTip(Me.LinkLabel3, "Hersteller Webseite: www.hersteller.example")
        '
        'Button28
        '
        Me.Button28.BackgroundImage = My.Resources.Resources.ok1
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button28.Location = New System.Drawing.Point(7, 169)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(340, 33)
        Me.Button28.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button28, "Weiter...")
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'PanelWerbung
        '
        Me.PanelWerbung.Controls.Add(Me.LinkLabel1)
        Me.PanelWerbung.Controls.Add(Me.PictureBox1)
        Me.PanelWerbung.Location = New System.Drawing.Point(3, 432)
        Me.PanelWerbung.Name = "PanelWerbung"
        Me.PanelWerbung.Size = New System.Drawing.Size(371, 33)
        Me.PanelWerbung.TabIndex = 4
        Me.PanelWerbung.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.privira2_banner_klein_rahmen_rechteck
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'Timer4
        '
        Me.Timer4.Interval = 500
        '
        'Timer5
        '
        Me.Timer5.Interval = 5000
        '
        'Timer6
        '
        Me.Timer6.Interval = 10
        '
        'Timer7
        '
        Me.Timer7.Interval = 10
        '
        'Timer8
        '
        Me.Timer8.Interval = 10
        '
        'Timer9
        '
        Me.Timer9.Interval = 10
        '
        'Timer10
        '
        Me.Timer10.Interval = 10
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Transparent
        Me.Panel24.Controls.Add(Me.PictureBox12)
        Me.Panel24.Location = New System.Drawing.Point(528, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(24, 24)
        Me.Panel24.TabIndex = 5
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.priviraico_grau_png
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox12.TabIndex = 0
        Me.PictureBox12.TabStop = False
        '
        'Timer11
        '
        Me.Timer11.Enabled = True
        Me.Timer11.Interval = 3000
        '
        'Timer13
        '
        Me.Timer13.Interval = 1000
        '
        'PanelWerbung2
        '
        Me.PanelWerbung2.BackColor = System.Drawing.Color.White
        Me.PanelWerbung2.Controls.Add(Me.PictureBox15)
        Me.PanelWerbung2.Controls.Add(Me.LinkLabel2)
        Me.PanelWerbung2.Location = New System.Drawing.Point(273, 1)
        Me.PanelWerbung2.Name = "PanelWerbung2"
        Me.PanelWerbung2.Size = New System.Drawing.Size(234, 24)
        Me.PanelWerbung2.TabIndex = 7
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.acsynchro_klein
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox15.Location = New System.Drawing.Point(10, 3)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(21, 19)
        Me.PictureBox15.TabIndex = 5
        Me.PictureBox15.TabStop = False
        '
        'PanelWerbung3
        '
        Me.PanelWerbung3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelWerbung3.Controls.Add(Me.Button28)
        Me.PanelWerbung3.Controls.Add(Me.Label15)
        Me.PanelWerbung3.Controls.Add(Me.LinkLabel3)
        Me.PanelWerbung3.Controls.Add(Me.PictureBox16)
        Me.PanelWerbung3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelWerbung3.Location = New System.Drawing.Point(0, 167)
        Me.PanelWerbung3.Name = "PanelWerbung3"
        Me.PanelWerbung3.Size = New System.Drawing.Size(358, 214)
        Me.PanelWerbung3.TabIndex = 8
        Me.PanelWerbung3.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(341, 111)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.privira2_banner_klein_rahmen_rechteck
        Me.PictureBox16.Location = New System.Drawing.Point(10, 8)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(125, 33)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.TabIndex = 0
        Me.PictureBox16.TabStop = False
        '
        'frmMonitoring
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(552, 467)
        Me.Controls.Add(Me.PanelWerbung3)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.PanelWerbung)
        Me.Controls.Add(Me.PanelWerbung2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMonitoring"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Systemüberwachung (PriviRa2)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxDienst10.ResumeLayout(False)
        Me.GroupBoxDienst10.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureCancelDienst10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_10OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst9.ResumeLayout(False)
        Me.GroupBoxDienst9.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureCancelDienst9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_9OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst8.ResumeLayout(False)
        Me.GroupBoxDienst8.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureCancelDienst8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_8OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst7.ResumeLayout(False)
        Me.GroupBoxDienst7.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureCancelDienst7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_7OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst6.ResumeLayout(False)
        Me.GroupBoxDienst6.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureCancelDienst6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_6OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst5.ResumeLayout(False)
        Me.GroupBoxDienst5.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureCancelDienst5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_5OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst4.ResumeLayout(False)
        Me.GroupBoxDienst4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureCancelDienst4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_4OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst3.ResumeLayout(False)
        Me.GroupBoxDienst3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureCancelDienst3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_3OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst2.ResumeLayout(False)
        Me.GroupBoxDienst2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureCancelDienst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_2OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDienst1.ResumeLayout(False)
        Me.GroupBoxDienst1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureCancelDienst1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureWarningDienst1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureDienst_1OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPauseDienst1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxStoppDienst1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRunDienst1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripFilemonitoring.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripOrdnermonitoring.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripLaufwerkmonitoring.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel_fernwartung_demo.ResumeLayout(False)
        Me.Panel_fernwartung_demo.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripNetmonitoring_listview.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Memory_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CPU_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDateisystem.ResumeLayout(False)
        Me.PanelWerbung.ResumeLayout(False)
        Me.PanelWerbung.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWerbung2.ResumeLayout(False)
        Me.PanelWerbung2.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWerbung3.ResumeLayout(False)
        Me.PanelWerbung3.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
