Partial Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellung))
        Me.CheckBox2.Text = "Überwachte Dienste automatisch starten wenn beendet wird."
        Me.ToolTip1.SetToolTip(Me.CheckBox2, _
        "Wenn der überwachter Dienst abstürzt startet PriviRa2 den Dienst automatisch wi" & _
        "eder.")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(231, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "PriviRa Systemüberwachung aktivieren."
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Überwachung für alle überwachte Objekte auch wenn die Überwachung für das einzelne" & _
        " Objekt aktiviert ist.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.ExtraToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(403, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachUpdatesSuchenToolStripMenuItem, Me.ToolStripSeparator1, Me.ZurückToolStripMenuItem, Me.BeendenToolStripMenuItem})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(195, 6)
        '
        'ZurückToolStripMenuItem
        '
        Me.ZurückToolStripMenuItem.Image = My.Resources.Resources.arrow_left
        Me.ZurückToolStripMenuItem.Name = "ZurückToolStripMenuItem"
        Me.ZurückToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ZurückToolStripMenuItem.Text = "Zurück..."
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = My.Resources.Resources.beenden_new_16
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'ExtraToolStripMenuItem
        '
        Me.ExtraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogAnsehenToolStripMenuItem, Me.ToolStripSeparator2, Me.ACS2TaskmanagerToolStripMenuItem})
        Me.ExtraToolStripMenuItem.Name = "ExtraToolStripMenuItem"
        Me.ExtraToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ExtraToolStripMenuItem.Text = "Extra"
        '
        'LogAnsehenToolStripMenuItem
        '
        Me.LogAnsehenToolStripMenuItem.Image = My.Resources.Resources.log_icon_24
        Me.LogAnsehenToolStripMenuItem.Name = "LogAnsehenToolStripMenuItem"
        Me.LogAnsehenToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.LogAnsehenToolStripMenuItem.Text = "Log ansehen"
        Me.LogAnsehenToolStripMenuItem.ToolTipText = "Protokolldatei anschauen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(273, 6)
        '
        'ACS2TaskmanagerToolStripMenuItem
        '
        Me.ACS2TaskmanagerToolStripMenuItem.Image = My.Resources.Resources.priviraico_taskmanager_png
        Me.ACS2TaskmanagerToolStripMenuItem.Name = "ACS2TaskmanagerToolStripMenuItem"
        Me.ACS2TaskmanagerToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.ACS2TaskmanagerToolStripMenuItem.Text = "ACS2 Taskmanager / Dienstmanager..."
        Me.ACS2TaskmanagerToolStripMenuItem.ToolTipText = "PriviRa2 Taskmanager / Dienstmanager..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProduktInfoToolStripMenuItem, Me.PriviRa2HandbuchToolStripMenuItem, Me.BugReportToolStripMenuItem, Me.FAQPriviRa2ToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'ProduktInfoToolStripMenuItem
        '
        Me.ProduktInfoToolStripMenuItem.Image = My.Resources.Resources.InfoBox16x16
        Me.ProduktInfoToolStripMenuItem.Name = "ProduktInfoToolStripMenuItem"
        Me.ProduktInfoToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ProduktInfoToolStripMenuItem.Text = "Produkt Info..."
        Me.ProduktInfoToolStripMenuItem.ToolTipText = "Prudukt und Lizenz Info"
        '
        'PriviRa2HandbuchToolStripMenuItem
        '
        Me.PriviRa2HandbuchToolStripMenuItem.Image = My.Resources.Resources.book16
        Me.PriviRa2HandbuchToolStripMenuItem.Name = "PriviRa2HandbuchToolStripMenuItem"
        Me.PriviRa2HandbuchToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PriviRa2HandbuchToolStripMenuItem.Text = "PriviRa2 Handbuch"
        Me.PriviRa2HandbuchToolStripMenuItem.ToolTipText = "Handbuch von www.handbuch.example"
        '
        'BugReportToolStripMenuItem
        '
        Me.BugReportToolStripMenuItem.Image = My.Resources.Resources.bug_icon
        Me.BugReportToolStripMenuItem.Name = "BugReportToolStripMenuItem"
        Me.BugReportToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.BugReportToolStripMenuItem.Text = "Bug Report..."
        Me.BugReportToolStripMenuItem.ToolTipText = "Online BugReport"
        '
        'FAQPriviRa2ToolStripMenuItem
        '
        Me.FAQPriviRa2ToolStripMenuItem.Image = My.Resources.Resources.FAQ_icon_16
        Me.FAQPriviRa2ToolStripMenuItem.Name = "FAQPriviRa2ToolStripMenuItem"
        Me.FAQPriviRa2ToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.FAQPriviRa2ToolStripMenuItem.Text = "FAQ PriviRa2"
        Me.FAQPriviRa2ToolStripMenuItem.ToolTipText = "PriviRa2 FAQ im Internet"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 60
        '
        'Timer2
        '
        Me.Timer2.Interval = 60
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Location = New System.Drawing.Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(405, 411)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(397, 385)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Überwachung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.priviraico
        Me.PictureBox1.Location = New System.Drawing.Point(362, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Überwachungseinstellungen")
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(338, 43)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Wenn Einstellungen verändert werden muss der Überwachungsdienst beendet und neu g" & _
        "estartet werden damit die neuen Einstellungen übernommen werden."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.CheckBox5)
        Me.TabPage2.Controls.Add(Me.LabelSelectText)
        Me.TabPage2.Controls.Add(Me.LabelCount)
        Me.TabPage2.Controls.Add(Me.LabelSelectIndex)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.PictureBox12)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(397, 385)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "E-Mail"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 285)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(271, 82)
        Me.ListBox1.TabIndex = 3
        '
        'GroupBox14
        '
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox14.Location = New System.Drawing.Point(277, 296)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(7, 2)
        Me.GroupBox14.TabIndex = 45
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
        Me.GroupBox14.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox13.Location = New System.Drawing.Point(136, 272)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(2, 14)
        Me.GroupBox13.TabIndex = 33
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "GroupBox13"
        Me.GroupBox13.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox12.Location = New System.Drawing.Point(336, 272)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(2, 14)
        Me.GroupBox12.TabIndex = 32
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        Me.GroupBox12.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox11.Location = New System.Drawing.Point(136, 277)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(200, 2)
        Me.GroupBox11.TabIndex = 31
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        Me.GroupBox11.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(276, 244)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox5.TabIndex = 18
        Me.CheckBox5.Text = "Mit Protokoll Datei"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Testemail mit Protokolldatei im Anhang.")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'LabelSelectText
        '
        Me.LabelSelectText.BackColor = System.Drawing.Color.DarkGray
        Me.LabelSelectText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelSelectText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectText.ForeColor = System.Drawing.Color.White
        Me.LabelSelectText.Location = New System.Drawing.Point(6, 367)
        Me.LabelSelectText.Name = "LabelSelectText"
        Me.LabelSelectText.Size = New System.Drawing.Size(271, 16)
        Me.LabelSelectText.TabIndex = 10
        Me.LabelSelectText.Text = "LabelSelectText"
        Me.LabelSelectText.Visible = False
        '
        'LabelCount
        '
        Me.LabelCount.AutoSize = True
        Me.LabelCount.Location = New System.Drawing.Point(330, 369)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(61, 13)
        Me.LabelCount.TabIndex = 9
        Me.LabelCount.Text = "LabelCount"
        Me.LabelCount.Visible = False
        '
        'LabelSelectIndex
        '
        Me.LabelSelectIndex.AutoSize = True
        Me.LabelSelectIndex.Location = New System.Drawing.Point(251, 370)
        Me.LabelSelectIndex.Name = "LabelSelectIndex"
        Me.LabelSelectIndex.Size = New System.Drawing.Size(89, 13)
        Me.LabelSelectIndex.TabIndex = 8
        Me.LabelSelectIndex.Text = "LabelSelectIndex"
        Me.LabelSelectIndex.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(3, 269)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Empfängerliste"
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(330, 43)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Wenn Einstellungen verändert werden muss der Überwachungsdienst beendet und neu g" & _
        "estartet werden damit die neuen Einstellungen übernommen werden."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button61)
        Me.GroupBox3.Controls.Add(Me.ComboBox11)
        Me.GroupBox3.Controls.Add(Me.TextBoxEmailserver)
        Me.GroupBox3.Controls.Add(Me.TextBoxAbsender)
        Me.GroupBox3.Controls.Add(Me.Button39)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.Button35)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.ComboBoxPriority)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TextBoxTimeout)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TextBoxPort)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBoxNachrichtentext)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TextBoxBetreff)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextBoxForm)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxPassword)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBoxUsername)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(385, 183)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Emaileinstellung"
        '
        'Button61
        '
        Me.Button61.BackgroundImage = My.Resources.Resources.man_icon__16png
        Me.Button61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button61.Location = New System.Drawing.Point(90, 23)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(23, 23)
        Me.Button61.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.Button61, "Benutzer für E-Mail Server (SMTP) auswählen.")
        Me.Button61.UseVisualStyleBackColor = True
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(115, 24)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(234, 21)
        Me.ComboBox11.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.ComboBox11, "Benutzerkonto auswählen...")
        Me.ComboBox11.Visible = False
        '
        'TextBoxEmailserver
        '
        Me.TextBoxEmailserver.Location = New System.Drawing.Point(115, 128)
        Me.TextBoxEmailserver.Name = "TextBoxEmailserver"
        Me.TextBoxEmailserver.Size = New System.Drawing.Size(82, 20)
        Me.TextBoxEmailserver.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.TextBoxEmailserver, "Hostname oder IP Adresse vom Emailserver")
        '
        'TextBoxAbsender
        '
        Me.TextBoxAbsender.Location = New System.Drawing.Point(90, 51)
        Me.TextBoxAbsender.Name = "TextBoxAbsender"
        Me.TextBoxAbsender.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxAbsender.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TextBoxAbsender, "Absender Emailadresse")
        '
        'Button39
        '
        Me.Button39.Image = My.Resources.Resources.help16x16
        Me.Button39.Location = New System.Drawing.Point(352, 23)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(23, 23)
        Me.Button39.TabIndex = 24
        Me.Button39.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(200, 156)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(182, 17)
        Me.CheckBox3.TabIndex = 23
        Me.CheckBox3.Text = "Emailbenachrichtigung aktivieren"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Emailbenachrichtigung für alle überwachte Objekte die aktiviert sind.")
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.Image = My.Resources.Resources.help16x16
        Me.Button35.Location = New System.Drawing.Point(90, 127)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(23, 23)
        Me.Button35.TabIndex = 22
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button11.Location = New System.Drawing.Point(90, 75)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(23, 23)
        Me.Button11.TabIndex = 21
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Image = My.Resources.Resources.help16x16
        Me.Button10.Location = New System.Drawing.Point(90, 101)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(23, 23)
        Me.Button10.TabIndex = 20
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ComboBoxPriority
        '
        Me.ComboBoxPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPriority.FormattingEnabled = True
        Me.ComboBoxPriority.Items.AddRange(New Object() {"Hoch", "Normal", "Niedrig"})
        Me.ComboBoxPriority.Location = New System.Drawing.Point(90, 154)
        Me.ComboBoxPriority.Name = "ComboBoxPriority"
        Me.ComboBoxPriority.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxPriority.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.ComboBoxPriority, "Wichtigkeit, standard hoch, der Überwachungsemail.")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Priorität:"
        '
        'TextBoxTimeout
        '
        Me.TextBoxTimeout.Location = New System.Drawing.Point(338, 128)
        Me.TextBoxTimeout.Name = "TextBoxTimeout"
        Me.TextBoxTimeout.Size = New System.Drawing.Size(38, 20)
        Me.TextBoxTimeout.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.TextBoxTimeout, "Timeout in Millisekunden:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Standard 15000" & _
                " = 15 Sekunden dann wird das versenden mit einer Fehlermeldung abgebrochen.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(274, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Timeout ms:"
        Me.ToolTip1.SetToolTip(Me.Label14, "Timeout in Millisekunden:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Standard 15000 = 15 Sekunden")
        '
        'TextBoxPort
        '
        Me.TextBoxPort.Location = New System.Drawing.Point(232, 128)
        Me.TextBoxPort.Name = "TextBoxPort"
        Me.TextBoxPort.Size = New System.Drawing.Size(38, 20)
        Me.TextBoxPort.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.TextBoxPort, "Standard Port 25 für SMTP")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(202, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Port:"
        Me.ToolTip1.SetToolTip(Me.Label13, "Standard Port 25 für SMTP")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "SMPT Server:"
        Me.ToolTip1.SetToolTip(Me.Label12, "Hostname oder IP Adresse")
        '
        'TextBoxNachrichtentext
        '
        Me.TextBoxNachrichtentext.Location = New System.Drawing.Point(115, 102)
        Me.TextBoxNachrichtentext.Name = "TextBoxNachrichtentext"
        Me.TextBoxNachrichtentext.Size = New System.Drawing.Size(261, 20)
        Me.TextBoxNachrichtentext.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TextBoxNachrichtentext, resources.GetString("TextBoxNachrichtentext.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Nachricht-Text:"
        '
        'TextBoxBetreff
        '
        Me.TextBoxBetreff.Location = New System.Drawing.Point(115, 77)
        Me.TextBoxBetreff.Name = "TextBoxBetreff"
        Me.TextBoxBetreff.Size = New System.Drawing.Size(261, 20)
        Me.TextBoxBetreff.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TextBoxBetreff, "Betreffszeile für Email die von der Überwachung versendet wird.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Betreff:"
        '
        'TextBoxForm
        '
        Me.TextBoxForm.Location = New System.Drawing.Point(236, 51)
        Me.TextBoxForm.Name = "TextBoxForm"
        Me.TextBoxForm.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxForm.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TextBoxForm, "Anzeigename (Absendername) für Absenderadresse, kann auch leer gelassen werden.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Absender/Form:"
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Location = New System.Drawing.Point(263, 25)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxPassword.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextBoxPassword, "Passwort für die Anmeldung an Emailserver:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn Anmelden ohne Aut" & _
                "hentifizierung dann leer lassen.")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(204, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Passwort:"
        Me.ToolTip1.SetToolTip(Me.Label7, "Passwort für die Anmeldung an Emailserver:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn Anmelden ohne Aut" & _
                "hentifizierung dann leer lassen.")
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.Location = New System.Drawing.Point(116, 25)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxUsername.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TextBoxUsername, "Benutzername für die Anmeldung an Emailserver:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn Anmelden ohne Auth" & _
                "entifizierung dann leer lassen.")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Benutzername:"
        Me.ToolTip1.SetToolTip(Me.Label6, "Benutzername für die Anmeldung an Emailserver:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn Anmelden ohne Auth" & _
                "entifizierung dann leer lassen.")
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.mail_add16x16
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(283, 285)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(108, 22)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "Hinzufügen"
        Me.ToolTip1.SetToolTip(Me.Button7, "Email Empfängeradresse hinzufügen.")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox12.Location = New System.Drawing.Point(332, 278)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 44
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.email_server_icon_32
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(358, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Emaileinstellungen")
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.forward_new_mail16x16
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(6, 238)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(264, 26)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = "Testnachricht senden..."
        Me.ToolTip1.SetToolTip(Me.Button6, "Unten Empfänger markieren dann Testnachricht senden...")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Image = My.Resources.Resources.note_remove16x16
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(283, 345)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(108, 22)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = "Alle löschen"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Image = My.Resources.Resources.mail_remove16x16
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(283, 315)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(108, 22)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = "Löschen"
        Me.ToolTip1.SetToolTip(Me.Button8, "Markierte Email Empfängeradresse entfernen.")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.PictureBox_demoversion)
        Me.TabPage5.Controls.Add(Me.Button33)
        Me.TabPage5.Controls.Add(Me.PictureBox3)
        Me.TabPage5.Controls.Add(Me.TabControl3)
        Me.TabPage5.Controls.Add(Me.TabControl2)
        Me.TabPage5.Controls.Add(Me.Button26)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(397, 385)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "E-Mail Benachrichtigung"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PictureBox_demoversion
        '
        Me.PictureBox_demoversion.BackgroundImage = My.Resources.Resources.demo_bild_email
        Me.PictureBox_demoversion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_demoversion.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_demoversion.Name = "PictureBox_demoversion"
        Me.PictureBox_demoversion.Size = New System.Drawing.Size(399, 385)
        Me.PictureBox_demoversion.TabIndex = 27
        Me.PictureBox_demoversion.TabStop = False
        '
        'Button33
        '
        Me.Button33.Image = My.Resources.Resources.help16x16
        Me.Button33.Location = New System.Drawing.Point(369, 46)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(25, 25)
        Me.Button33.TabIndex = 22
        Me.Button33.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.email_blue_text2
        Me.PictureBox3.Location = New System.Drawing.Point(348, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 36)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 28
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "EmailText bearbeiten")
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage22)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.ImageList = Me.ImageList1
        Me.TabControl3.Location = New System.Drawing.Point(6, 192)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(388, 184)
        Me.TabControl3.TabIndex = 25
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.Label134)
        Me.TabPage22.Controls.Add(Me.PictureBox11)
        Me.TabPage22.Controls.Add(Me.Button57)
        Me.TabPage22.Controls.Add(Me.TextBox_alarmtext_email_Systemprotokoll_2)
        Me.TabPage22.Controls.Add(Me.Label133)
        Me.TabPage22.Controls.Add(Me.TextBox_alarmtext_email_Systemprotokoll_1)
        Me.TabPage22.Controls.Add(Me.Label132)
        Me.TabPage22.ImageIndex = 5
        Me.TabPage22.Location = New System.Drawing.Point(4, 23)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(380, 157)
        Me.TabPage22.TabIndex = 6
        Me.TabPage22.Text = "Systemprotokoll"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.LightGray
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(34, 14)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(260, 19)
        Me.Label134.TabIndex = 112
        Me.Label134.Text = "Systemprotokoll Versand: Betreff und Nachrichtentext"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = My.Resources.Resources.log_icon_24
        Me.PictureBox11.Location = New System.Drawing.Point(17, 14)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(17, 19)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 111
        Me.PictureBox11.TabStop = False
        '
        'Button57
        '
        Me.Button57.Image = My.Resources.Resources.info16x16
        Me.Button57.Location = New System.Drawing.Point(351, 129)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(25, 25)
        Me.Button57.TabIndex = 110
        Me.Button57.UseVisualStyleBackColor = True
        '
        'TextBox_alarmtext_email_Systemprotokoll_2
        '
        Me.TextBox_alarmtext_email_Systemprotokoll_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Systemprotokoll_2.Location = New System.Drawing.Point(110, 87)
        Me.TextBox_alarmtext_email_Systemprotokoll_2.Name = "TextBox_alarmtext_email_Systemprotokoll_2"
        Me.TextBox_alarmtext_email_Systemprotokoll_2.Size = New System.Drawing.Size(255, 20)
        Me.TextBox_alarmtext_email_Systemprotokoll_2.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.TextBox_alarmtext_email_Systemprotokoll_2, "Nachrichten Text")
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(13, 90)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(91, 13)
        Me.Label133.TabIndex = 109
        Me.Label133.Text = "2.Textbaustein"
        '
        'TextBox_alarmtext_email_Systemprotokoll_1
        '
        Me.TextBox_alarmtext_email_Systemprotokoll_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Systemprotokoll_1.Location = New System.Drawing.Point(110, 50)
        Me.TextBox_alarmtext_email_Systemprotokoll_1.Name = "TextBox_alarmtext_email_Systemprotokoll_1"
        Me.TextBox_alarmtext_email_Systemprotokoll_1.Size = New System.Drawing.Size(255, 20)
        Me.TextBox_alarmtext_email_Systemprotokoll_1.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.TextBox_alarmtext_email_Systemprotokoll_1, "Betreff Zeile")
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(13, 53)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(91, 13)
        Me.Label132.TabIndex = 107
        Me.Label132.Text = "1.Textbaustein"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.TabControl6)
        Me.TabPage8.Controls.Add(Me.TextBox_alarmtext_email_datei_1)
        Me.TabPage8.Controls.Add(Me.TextBox_alarmtext_email_datei_2)
        Me.TabPage8.Controls.Add(Me.TextBox12)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.Label53)
        Me.TabPage8.Controls.Add(Me.Label54)
        Me.TabPage8.Controls.Add(Me.Label55)
        Me.TabPage8.Controls.Add(Me.TextBox_alarmtext_email_datei_4)
        Me.TabPage8.Controls.Add(Me.Label56)
        Me.TabPage8.Controls.Add(Me.TextBox9)
        Me.TabPage8.Controls.Add(Me.TextBox_alarmtext_email_datei_3)
        Me.TabPage8.Controls.Add(Me.Label57)
        Me.TabPage8.Controls.Add(Me.Label58)
        Me.TabPage8.Controls.Add(Me.Label59)
        Me.TabPage8.Controls.Add(Me.Button28)
        Me.TabPage8.ImageIndex = 6
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(380, 157)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Dateiüberwachung"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage20)
        Me.TabControl6.Controls.Add(Me.TabPage21)
        Me.TabControl6.ImageList = Me.ImageList1
        Me.TabControl6.Location = New System.Drawing.Point(5, 81)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(371, 74)
        Me.TabControl6.TabIndex = 96
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label130)
        Me.TabPage20.Controls.Add(Me.TextBox_Warnung1_text_email_Datei)
        Me.TabPage20.Controls.Add(Me.Button55)
        Me.TabPage20.ImageIndex = 0
        Me.TabPage20.Location = New System.Drawing.Point(4, 23)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(363, 47)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "1.Warnung"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(6, 6)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(91, 13)
        Me.Label130.TabIndex = 79
        Me.Label130.Text = "1.Textbaustein"
        '
        'TextBox_Warnung1_text_email_Datei
        '
        Me.TextBox_Warnung1_text_email_Datei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung1_text_email_Datei.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung1_text_email_Datei.Name = "TextBox_Warnung1_text_email_Datei"
        Me.TextBox_Warnung1_text_email_Datei.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung1_text_email_Datei.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.TextBox_Warnung1_text_email_Datei, "Betreff Zeile")
        '
        'Button55
        '
        Me.Button55.Image = My.Resources.Resources.info16x16
        Me.Button55.Location = New System.Drawing.Point(335, 19)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(25, 25)
        Me.Button55.TabIndex = 77
        Me.Button55.UseVisualStyleBackColor = True
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Label131)
        Me.TabPage21.Controls.Add(Me.TextBox_Warnung2_text_email_Datei)
        Me.TabPage21.Controls.Add(Me.Button56)
        Me.TabPage21.ImageIndex = 0
        Me.TabPage21.Location = New System.Drawing.Point(4, 23)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage21.Size = New System.Drawing.Size(363, 47)
        Me.TabPage21.TabIndex = 1
        Me.TabPage21.Text = "2.Warnung"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(6, 6)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(91, 13)
        Me.Label131.TabIndex = 81
        Me.Label131.Text = "1.Textbaustein"
        '
        'TextBox_Warnung2_text_email_Datei
        '
        Me.TextBox_Warnung2_text_email_Datei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung2_text_email_Datei.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung2_text_email_Datei.Name = "TextBox_Warnung2_text_email_Datei"
        Me.TextBox_Warnung2_text_email_Datei.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung2_text_email_Datei.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.TextBox_Warnung2_text_email_Datei, "Betreff Zeile")
        '
        'Button56
        '
        Me.Button56.Image = My.Resources.Resources.info16x16
        Me.Button56.Location = New System.Drawing.Point(335, 19)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(25, 25)
        Me.Button56.TabIndex = 78
        Me.Button56.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "warning16x16.png")
        Me.ImageList1.Images.SetKeyName(1, "Cancel16x16.png")
        Me.ImageList1.Images.SetKeyName(2, "process_remove16x16.png")
        Me.ImageList1.Images.SetKeyName(3, "accept16x16.png")
        Me.ImageList1.Images.SetKeyName(4, "process24x24.png")
        Me.ImageList1.Images.SetKeyName(5, "log-icon.png")
        Me.ImageList1.Images.SetKeyName(6, "icon_datei16.png")
        Me.ImageList1.Images.SetKeyName(7, "icon_ordner16.png")
        Me.ImageList1.Images.SetKeyName(8, "icon_drive16.png")
        Me.ImageList1.Images.SetKeyName(9, "networkicon16.png")
        Me.ImageList1.Images.SetKeyName(10, "Drives-RAM-Drive-icon16.png")
        Me.ImageList1.Images.SetKeyName(11, "icon_CPU16.png")
        Me.ImageList1.Images.SetKeyName(12, "CPU16.png")
        '
        'TextBox_alarmtext_email_datei_1
        '
        Me.TextBox_alarmtext_email_datei_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_datei_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_datei_1.Name = "TextBox_alarmtext_email_datei_1"
        Me.TextBox_alarmtext_email_datei_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_datei_1.TabIndex = 30
        '
        'TextBox_alarmtext_email_datei_2
        '
        Me.TextBox_alarmtext_email_datei_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_datei_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_datei_2.Name = "TextBox_alarmtext_email_datei_2"
        Me.TextBox_alarmtext_email_datei_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_datei_2.TabIndex = 31
        '
        'TextBox12
        '
        Me.TextBox12.Enabled = False
        Me.TextBox12.Location = New System.Drawing.Point(201, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(80, 20)
        Me.TextBox12.TabIndex = 32
        Me.TextBox12.Text = "#<Rechnername>#"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(120, 42)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(91, 13)
        Me.Label51.TabIndex = 44
        Me.Label51.Text = "4.Textbaustein"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(288, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(91, 13)
        Me.Label52.TabIndex = 43
        Me.Label52.Text = "3.Textbaustein"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(100, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(91, 13)
        Me.Label53.TabIndex = 42
        Me.Label53.Text = "2.Textbaustein"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(2, 5)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(91, 13)
        Me.Label54.TabIndex = 41
        Me.Label54.Text = "1.Textbaustein"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(107, 55)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 18)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "+"
    End Sub

End Class
