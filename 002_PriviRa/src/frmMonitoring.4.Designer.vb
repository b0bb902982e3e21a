Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonitoring))
        Me.LabelCount.TabIndex = 5
        Me.LabelCount.Visible = False
        Me.LabelSelectIndex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectIndex.Location = New System.Drawing.Point(159, 346)
        Me.LabelSelectIndex.Name = "LabelSelectIndex"
        Me.LabelSelectIndex.Size = New System.Drawing.Size(113, 20)
        Me.LabelSelectIndex.TabIndex = 4
        Me.LabelSelectIndex.Visible = False
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = My.Resources.Resources.windows_datei_add_text
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button2.Location = New System.Drawing.Point(13, 15)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(57, 60)
        Me.Button2.TabIndex = 1
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button2, "Datei hinzufügen...")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.application_remove_16x16
        Me.Button5.Location = New System.Drawing.Point(475, 341)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 25)
        Me.Button5.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button5, "Markierter Eintrag löschen.")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.note_remove16x16
        Me.Button3.Location = New System.Drawing.Point(501, 341)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(25, 25)
        Me.Button3.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button3, "Alle Einträge löschen.")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader24, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader5})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStripFilemonitoring
        Me.ListView1.FullRowSelect = True
        Me.ListView1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListView1.Location = New System.Drawing.Point(13, 82)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(513, 253)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Überwachte Dateien"
        Me.ColumnHeader1.Width = 146
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Start Grösse (KB)"
        Me.ColumnHeader2.Width = 96
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "1.Warnung (KB)"
        Me.ColumnHeader39.Width = 96
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "2.Warnung (KB)"
        Me.ColumnHeader40.Width = 96
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Max Grösse (KB)"
        Me.ColumnHeader3.Width = 95
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Bemerkung"
        Me.ColumnHeader4.Width = 180
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Anzahl Fehler"
        Me.ColumnHeader24.Width = 0
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Anzahl Warnung1"
        Me.ColumnHeader41.Width = 0
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Anzahl Warnung2"
        Me.ColumnHeader42.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Überwachung aktivieren"
        Me.ColumnHeader5.Width = 0
        '
        'ContextMenuStripFilemonitoring
        '
        Me.ContextMenuStripFilemonitoring.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EintragLöschenToolStripMenuItem, Me.AlleEinträgeLöschenToolStripMenuItem})
        Me.ContextMenuStripFilemonitoring.Name = "ContextMenuStripFilemonitoring"
        Me.ContextMenuStripFilemonitoring.Size = New System.Drawing.Size(185, 48)
        '
        'EintragLöschenToolStripMenuItem
        '
        Me.EintragLöschenToolStripMenuItem.Image = My.Resources.Resources.application_remove_16x16
        Me.EintragLöschenToolStripMenuItem.Name = "EintragLöschenToolStripMenuItem"
        Me.EintragLöschenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.EintragLöschenToolStripMenuItem.Text = "Eintrag löschen"
        '
        'AlleEinträgeLöschenToolStripMenuItem
        '
        Me.AlleEinträgeLöschenToolStripMenuItem.Image = My.Resources.Resources.note_remove16x16
        Me.AlleEinträgeLöschenToolStripMenuItem.Name = "AlleEinträgeLöschenToolStripMenuItem"
        Me.AlleEinträgeLöschenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AlleEinträgeLöschenToolStripMenuItem.Text = "Alle Einträge löschen"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "accept16x16.png")
        Me.ImageList1.Images.SetKeyName(1, "cancel_2_16x16.png")
        Me.ImageList1.Images.SetKeyName(2, "file_add16x16.png")
        Me.ImageList1.Images.SetKeyName(3, "note_remove16x16.png")
        Me.ImageList1.Images.SetKeyName(4, "icon_eye16.png")
        Me.ImageList1.Images.SetKeyName(5, "icon_chip16.png")
        Me.ImageList1.Images.SetKeyName(6, "networkicon16.png")
        Me.ImageList1.Images.SetKeyName(7, "icon_drive16.png")
        Me.ImageList1.Images.SetKeyName(8, "icon_ordner16.png")
        Me.ImageList1.Images.SetKeyName(9, "icon_process16.png")
        Me.ImageList1.Images.SetKeyName(10, "icon_datei16.png")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.LabelSelectIndex2)
        Me.TabPage3.Controls.Add(Me.LabelCount2)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.ImageIndex = 8
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(539, 376)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ordnergrösse - Überwachung"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox8.Location = New System.Drawing.Point(70, 39)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 38
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox13.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(2, 55)
        Me.GroupBox13.TabIndex = 35
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "GroupBox13"
        Me.GroupBox13.Visible = False
        '
        'GroupBox14
        '
        Me.GroupBox14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox14.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox14.TabIndex = 37
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
        Me.GroupBox14.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox15.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox15.TabIndex = 36
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "GroupBox15"
        Me.GroupBox15.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox11.Location = New System.Drawing.Point(280, 40)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(2, 43)
        Me.GroupBox11.TabIndex = 33
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        Me.GroupBox11.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox12.Location = New System.Drawing.Point(69, 44)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(213, 2)
        Me.GroupBox12.TabIndex = 32
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        Me.GroupBox12.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(76, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(449, 26)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
    "estartet werden. Ordner Betreff der Grösse überwachen."
        '
        'LabelSelectIndex2
        '
        Me.LabelSelectIndex2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectIndex2.Location = New System.Drawing.Point(159, 346)
        Me.LabelSelectIndex2.Name = "LabelSelectIndex2"
        Me.LabelSelectIndex2.Size = New System.Drawing.Size(113, 20)
        Me.LabelSelectIndex2.TabIndex = 25
        Me.LabelSelectIndex2.Visible = False
        '
        'LabelCount2
        '
        Me.LabelCount2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount2.Location = New System.Drawing.Point(14, 346)
        Me.LabelCount2.Name = "LabelCount2"
        Me.LabelCount2.Size = New System.Drawing.Size(113, 20)
        Me.LabelCount2.TabIndex = 24
        Me.LabelCount2.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Image = My.Resources.Resources.Windows_ordner_add48
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button8.Location = New System.Drawing.Point(13, 15)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(57, 60)
        Me.Button8.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button8, "Ordner hinzufügen...")
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.folder_remove_16x16
        Me.Button6.Location = New System.Drawing.Point(475, 341)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(25, 25)
        Me.Button6.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.Button6, "Markierter Eintrag löschen.")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.note_remove16x16
        Me.Button7.Location = New System.Drawing.Point(501, 341)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(25, 25)
        Me.Button7.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Button7, "Alle Einträge löschen.")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader23, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader10})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStripOrdnermonitoring
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(13, 82)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(513, 253)
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.TabIndex = 22
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Überwachte Ordner"
        Me.ColumnHeader6.Width = 140
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Start Grösse (KB)"
        Me.ColumnHeader7.Width = 96
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "1.Warnung (KB)"
        Me.ColumnHeader35.Width = 96
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "2.Warnung (KB)"
        Me.ColumnHeader36.Width = 96
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Max(Limite) Grösse (KB)"
        Me.ColumnHeader8.Width = 130
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Bemerkung"
        Me.ColumnHeader9.Width = 460
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Anzahl Fehler"
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Anzahl Warnung1"
        Me.ColumnHeader37.Width = 0
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Anzahl Warnung2"
        Me.ColumnHeader38.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Überwachung aktivieren"
        Me.ColumnHeader10.Width = 0
        '
        'ContextMenuStripOrdnermonitoring
        '
        Me.ContextMenuStripOrdnermonitoring.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EintragLöschenToolStripMenuItem1, Me.AlleEinträgeLöschenToolStripMenuItem1})
        Me.ContextMenuStripOrdnermonitoring.Name = "ContextMenuStripOrdnermonitoring"
        Me.ContextMenuStripOrdnermonitoring.Size = New System.Drawing.Size(185, 48)
        '
        'EintragLöschenToolStripMenuItem1
        '
        Me.EintragLöschenToolStripMenuItem1.Image = My.Resources.Resources.folder_remove_16x16
        Me.EintragLöschenToolStripMenuItem1.Name = "EintragLöschenToolStripMenuItem1"
        Me.EintragLöschenToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.EintragLöschenToolStripMenuItem1.Text = "Eintrag löschen"
        '
        'AlleEinträgeLöschenToolStripMenuItem1
        '
        Me.AlleEinträgeLöschenToolStripMenuItem1.Image = My.Resources.Resources.note_remove16x16
        Me.AlleEinträgeLöschenToolStripMenuItem1.Name = "AlleEinträgeLöschenToolStripMenuItem1"
        Me.AlleEinträgeLöschenToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.AlleEinträgeLöschenToolStripMenuItem1.Text = "Alle Einträge löschen"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PictureBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        Me.TabPage4.Controls.Add(Me.GroupBox18)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.LabelSelectIndex3)
        Me.TabPage4.Controls.Add(Me.LabelCount3)
        Me.TabPage4.Controls.Add(Me.Button11)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.Controls.Add(Me.Button10)
        Me.TabPage4.Controls.Add(Me.ListView3)
        Me.TabPage4.ImageIndex = 7
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(539, 376)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Laufwerkgrösse verfügbar - Überwachung"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox9.Location = New System.Drawing.Point(70, 39)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 43
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'GroupBox19
        '
        Me.GroupBox19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox19.Location = New System.Drawing.Point(280, 40)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(2, 43)
        Me.GroupBox19.TabIndex = 42
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "GroupBox19"
        Me.GroupBox19.Visible = False
        '
        'GroupBox20
        '
        Me.GroupBox20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox20.Location = New System.Drawing.Point(69, 44)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(213, 2)
        Me.GroupBox20.TabIndex = 41
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "GroupBox20"
        Me.GroupBox20.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox16.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(2, 55)
        Me.GroupBox16.TabIndex = 38
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "GroupBox16"
        Me.GroupBox16.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox17.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox17.TabIndex = 40
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "GroupBox17"
        Me.GroupBox17.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox18.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox18.TabIndex = 39
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "GroupBox18"
        Me.GroupBox18.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(76, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(457, 26)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Wenn Anpassungen vorgenommen werden muss der Überwachungsdienst beendet und neu g" & _
    "estartet werden. Laufwerke Betreff der Grösse überwachen."
        '
        'LabelSelectIndex3
        '
        Me.LabelSelectIndex3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectIndex3.Location = New System.Drawing.Point(159, 346)
        Me.LabelSelectIndex3.Name = "LabelSelectIndex3"
        Me.LabelSelectIndex3.Size = New System.Drawing.Size(113, 20)
        Me.LabelSelectIndex3.TabIndex = 31
        Me.LabelSelectIndex3.Visible = False
        '
        'LabelCount3
        '
        Me.LabelCount3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCount3.Location = New System.Drawing.Point(14, 346)
        Me.LabelCount3.Name = "LabelCount3"
        Me.LabelCount3.Size = New System.Drawing.Size(113, 20)
        Me.LabelCount3.TabIndex = 30
        Me.LabelCount3.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Image = My.Resources.Resources.icon_drive_add48
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button11.Location = New System.Drawing.Point(13, 15)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(57, 60)
        Me.Button11.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button11, "Laufwerk hinzufügen...")
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Image = My.Resources.Resources.cd_remove_16x16
        Me.Button9.Location = New System.Drawing.Point(475, 341)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(25, 25)
        Me.Button9.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.Button9, "Markierter Eintrag löschen.")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Image = My.Resources.Resources.note_remove16x16
        Me.Button10.Location = New System.Drawing.Point(501, 341)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(25, 25)
        Me.Button10.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.Button10, "Alle Einträge löschen.")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ListView3
        '
        Me.ListView3.CheckBoxes = True
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader22, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader15})
        Me.ListView3.ContextMenuStrip = Me.ContextMenuStripLaufwerkmonitoring
        Me.ListView3.FullRowSelect = True
        Me.ListView3.Location = New System.Drawing.Point(13, 82)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(513, 253)
        Me.ListView3.SmallImageList = Me.ImageList1
        Me.ListView3.TabIndex = 28
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Überwachte Laufwerke"
        Me.ColumnHeader11.Width = 130
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Start Grösse freier Speicherplatz (KB)"
        Me.ColumnHeader12.Width = 190
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "1.Warnung (KB)"
        Me.ColumnHeader31.Width = 96
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "2.Warnung (KB)"
        Me.ColumnHeader32.Width = 96
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Min (Limite) freier Speicherplatz (KB)"
        Me.ColumnHeader13.Width = 190
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Bemerkung"
        Me.ColumnHeader14.Width = 460
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Anzahl Fehler"
        Me.ColumnHeader22.Width = 0
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Anzahl Warnung1"
        Me.ColumnHeader33.Width = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Anzahl Warnung2"
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Überwachung aktivieren"
        Me.ColumnHeader15.Width = 0
        '
        'ContextMenuStripLaufwerkmonitoring
        '
        Me.ContextMenuStripLaufwerkmonitoring.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EintragLöschenToolStripMenuItem2, Me.AlleEinträgeLöschenToolStripMenuItem2})
        Me.ContextMenuStripLaufwerkmonitoring.Name = "ContextMenuStripLaufwerkmonitoring"
        Me.ContextMenuStripLaufwerkmonitoring.Size = New System.Drawing.Size(185, 48)
        '
        'EintragLöschenToolStripMenuItem2
        '
        Me.EintragLöschenToolStripMenuItem2.Image = My.Resources.Resources.cd_remove_16x16
        Me.EintragLöschenToolStripMenuItem2.Name = "EintragLöschenToolStripMenuItem2"
        Me.EintragLöschenToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.EintragLöschenToolStripMenuItem2.Text = "Eintrag löschen"
        '
        'AlleEinträgeLöschenToolStripMenuItem2
        '
        Me.AlleEinträgeLöschenToolStripMenuItem2.Image = My.Resources.Resources.note_remove16x16
        Me.AlleEinträgeLöschenToolStripMenuItem2.Name = "AlleEinträgeLöschenToolStripMenuItem2"
        Me.AlleEinträgeLöschenToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.AlleEinträgeLöschenToolStripMenuItem2.Text = "Alle Einträge löschen"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel16)
        Me.TabPage5.Controls.Add(Me.GroupBox24)
        Me.TabPage5.Controls.Add(Me.GroupBox25)
        Me.TabPage5.Controls.Add(Me.GroupBox21)
        Me.TabPage5.Controls.Add(Me.GroupBox22)
        Me.TabPage5.Controls.Add(Me.GroupBox23)
        Me.TabPage5.Controls.Add(Me.PictureBox10)
        Me.TabPage5.Controls.Add(Me.Button14)
        Me.TabPage5.Controls.Add(Me.ListView4)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.LabelSelectIndex4)
        Me.TabPage5.Controls.Add(Me.LabelCount4)
        Me.TabPage5.Controls.Add(Me.Button12)
        Me.TabPage5.Controls.Add(Me.Button13)
        Me.TabPage5.ImageIndex = 6
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(539, 376)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Net - Überwachung"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Panel_fernwartung_demo)
        Me.Panel16.Controls.Add(Me.Panel27)
        Me.Panel16.Controls.Add(Me.Panel26)
        Me.Panel16.Controls.Add(Me.Label_mac)
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Controls.Add(Me.PictureBox4)
        Me.Panel16.Controls.Add(Me.Label_combobox_konto_select)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Controls.Add(Me.GroupBox5)
        Me.Panel16.Controls.Add(Me.ComboBox_konto)
        Me.Panel16.Controls.Add(Me.Button19)
        Me.Panel16.Controls.Add(Me.PictureBox3)
        Me.Panel16.Controls.Add(Me.Label1_host_remot)
        Me.Panel16.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Panel16.Location = New System.Drawing.Point(129, 84)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(289, 241)
        Me.Panel16.TabIndex = 42
        Me.Panel16.Visible = False
        '
        'Panel_fernwartung_demo
        '
        Me.Panel_fernwartung_demo.BackColor = System.Drawing.Color.Transparent
        Me.Panel_fernwartung_demo.Controls.Add(Me.Label17)
        Me.Panel_fernwartung_demo.Controls.Add(Me.Label16)
        Me.Panel_fernwartung_demo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel_fernwartung_demo.Location = New System.Drawing.Point(0, 22)
        Me.Panel_fernwartung_demo.Name = "Panel_fernwartung_demo"
        Me.Panel_fernwartung_demo.Size = New System.Drawing.Size(288, 220)
        Me.Panel_fernwartung_demo.TabIndex = 69
        '
        'Label17
        '
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Location = New System.Drawing.Point(9, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(266, 35)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Die Funktion Fernwartung ist in der Vollversion freigeschaltet."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(267, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Sie arbeiten mit einer Demo Version!"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.DimGray
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.ForeColor = System.Drawing.Color.DimGray
        Me.Panel27.Location = New System.Drawing.Point(0, 224)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(288, 1)
        Me.Panel27.TabIndex = 75
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.DimGray
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.ForeColor = System.Drawing.Color.DimGray
        Me.Panel26.Location = New System.Drawing.Point(0, 20)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(288, 1)
        Me.Panel26.TabIndex = 74
        '
        'Label_mac
        '
        Me.Label_mac.BackColor = System.Drawing.Color.Gainsboro
        Me.Label_mac.ForeColor = System.Drawing.Color.DimGray
        Me.Label_mac.Location = New System.Drawing.Point(118, 226)
        Me.Label_mac.Name = "Label_mac"
        Me.Label_mac.Size = New System.Drawing.Size(170, 13)
        Me.Label_mac.TabIndex = 73
        Me.Label_mac.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(0, 226)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 13)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "                              MAC:"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.man_icon_24
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(26, 52)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(23, 23)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 71
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Benutzerkonto auswählen")
        '
        'Label_combobox_konto_select
        '
        Me.Label_combobox_konto_select.BackColor = System.Drawing.Color.Transparent
        Me.Label_combobox_konto_select.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_combobox_konto_select.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_combobox_konto_select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_combobox_konto_select.ForeColor = System.Drawing.Color.Gray
        Me.Label_combobox_konto_select.Location = New System.Drawing.Point(26, 76)
        Me.Label_combobox_konto_select.Name = "Label_combobox_konto_select"
        Me.Label_combobox_konto_select.Size = New System.Drawing.Size(256, 41)
        Me.Label_combobox_konto_select.TabIndex = 70
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Location = New System.Drawing.Point(23, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(251, 13)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "Benutzerkonto auswählen für Zugriff auf den Server"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel20)
        Me.GroupBox5.Controls.Add(Me.Panel23)
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox5.Location = New System.Drawing.Point(26, 120)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(256, 90)
        Me.GroupBox5.TabIndex = 67
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Neustart/Herunterfahren/Prozesse/Info//WOL"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.PictureBox14)
        Me.Panel20.Controls.Add(Me.Button27)
        Me.Panel20.Controls.Add(Me.Button18)
        Me.Panel20.Controls.Add(Me.Button20)
        Me.Panel20.Controls.Add(Me.Button31)
        Me.Panel20.Controls.Add(Me.Button21)
        Me.Panel20.Controls.Add(Me.Panel22)
        Me.Panel20.Controls.Add(Me.TextBox1)
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Controls.Add(Me.Panel17)
        Me.Panel20.Controls.Add(Me.Panel19)
        Me.Panel20.Controls.Add(Me.Panel18)
        Me.Panel20.Location = New System.Drawing.Point(6, 19)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(244, 64)
        Me.Panel20.TabIndex = 74
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.info16x16
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.Location = New System.Drawing.Point(221, 41)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox14.TabIndex = 79
        Me.PictureBox14.TabStop = False
        '
        'Button27
        '
        Me.Button27.BackgroundImage = My.Resources.Resources.server_connect_icon_16
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.Location = New System.Drawing.Point(63, 34)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(24, 24)
        Me.Button27.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.Button27, "Wake on LAN")
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Enabled = False
        Me.Button18.Image = My.Resources.Resources.beenden16x16
        Me.Button18.Location = New System.Drawing.Point(3, 3)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 24)
        Me.Button18.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.Button18, "Ziel Computer (Server) herunterfahren.")
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Enabled = False
        Me.Button20.Image = My.Resources.Resources.beenden16x16_r
        Me.Button20.Location = New System.Drawing.Point(33, 3)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 24)
        Me.Button20.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.Button20, "Ziel Computer (Server) neu starten.")
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.BackgroundImage = My.Resources.Resources.Computer_info_16
        Me.Button31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button31.Location = New System.Drawing.Point(33, 34)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(24, 24)
        Me.Button31.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.Button31, "Rechner Informationen von Zielrechner anzeigen, es braucht keine Benutzeranmeldun" & _
        "g.")
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.BackgroundImage = My.Resources.Resources.Task_Manager_Metro_icon_16
        Me.Button21.Image = My.Resources.Resources.Task_Manager_Metro_icon_16
        Me.Button21.Location = New System.Drawing.Point(3, 34)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(24, 24)
        Me.Button21.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.Button21, "Alle Prozesse vom Ziel Computer anzeigen. Es braucht keine Benutzeranmeldung. Die" & _
        " einzige Voraussetzung, RPC Dienst.")
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel22.Location = New System.Drawing.Point(91, 30)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1, 34)
        Me.Panel22.TabIndex = 78
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(63, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(26, 20)
        Me.TextBox1.TabIndex = 68
        Me.TextBox1.Text = "0"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel21.Location = New System.Drawing.Point(121, 30)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(1, 34)
        Me.Panel21.TabIndex = 76
        Me.Panel21.Visible = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel17.Location = New System.Drawing.Point(0, 30)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(242, 1)
        Me.Panel17.TabIndex = 70
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel19.Location = New System.Drawing.Point(29, 30)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1, 34)
        Me.Panel19.TabIndex = 73
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel18.Location = New System.Drawing.Point(60, 30)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1, 34)
        Me.Panel18.TabIndex = 72
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel23.Location = New System.Drawing.Point(161, 66)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(1, 34)
        Me.Panel23.TabIndex = 80
        Me.Panel23.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.clock_select_remain_icon_24
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Location = New System.Drawing.Point(158, 42)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox5.TabIndex = 69
        Me.PictureBox5.TabStop = False
        '
        'ComboBox_konto
        '
        Me.ComboBox_konto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox_konto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_konto.FormattingEnabled = True
        Me.ComboBox_konto.Location = New System.Drawing.Point(52, 52)
        Me.ComboBox_konto.Name = "ComboBox_konto"
        Me.ComboBox_konto.Size = New System.Drawing.Size(227, 21)
        Me.ComboBox_konto.TabIndex = 66
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.BackgroundImage = My.Resources.Resources.x_mini
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button19.Location = New System.Drawing.Point(269, 1)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(18, 18)
        Me.Button19.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.Button19, "Schliessen")
        Me.Button19.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.fernwartung_symbol__2
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox3.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(23, 18)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 62
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Fernwartung")
        '
        'Label1_host_remot
        '
        Me.Label1_host_remot.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1_host_remot.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_host_remot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_host_remot.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1_host_remot.Location = New System.Drawing.Point(23, 0)
        Me.Label1_host_remot.Name = "Label1_host_remot"
        Me.Label1_host_remot.Size = New System.Drawing.Size(265, 19)
        Me.Label1_host_remot.TabIndex = 41
        Me.Label1_host_remot.Text = "Label1_host_remot"
        Me.Label1_host_remot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1_host_remot.Visible = False
        '
        'GroupBox24
        '
        Me.GroupBox24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox24.Location = New System.Drawing.Point(280, 40)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(2, 43)
        Me.GroupBox24.TabIndex = 47
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "GroupBox24"
        Me.GroupBox24.Visible = False
        '
        'GroupBox25
        '
        Me.GroupBox25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox25.Location = New System.Drawing.Point(69, 44)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(213, 2)
        Me.GroupBox25.TabIndex = 46
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        Me.GroupBox25.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox21.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(2, 55)
        Me.GroupBox21.TabIndex = 43
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "GroupBox21"
        Me.GroupBox21.Visible = False
        '
        'GroupBox22
        '
        Me.GroupBox22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox22.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox22.TabIndex = 45
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "GroupBox22"
        Me.GroupBox22.Visible = False
        '
        'GroupBox23
        '
        Me.GroupBox23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox23.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox23.TabIndex = 44
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "GroupBox23"
        Me.GroupBox23.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImage = My.Resources.Resources.add14
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox10.Location = New System.Drawing.Point(70, 39)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 48
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.Image = My.Resources.Resources.networkicon_add48
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button14.Location = New System.Drawing.Point(13, 15)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(57, 60)
        Me.Button14.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button14, "Netzwerkgerät hinzufügen...")
        Me.Button14.UseVisualStyleBackColor = False
        '
        'ListView4
        '
        Me.ListView4.CheckBoxes = True
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader21, Me.ColumnHeader20})
        Me.ListView4.ContextMenuStrip = Me.ContextMenuStripNetmonitoring_listview
        Me.ListView4.FullRowSelect = True
        Me.ListView4.Location = New System.Drawing.Point(13, 82)
        Me.ListView4.MultiSelect = False
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(513, 253)
        Me.ListView4.SmallImageList = Me.ImageList1
        Me.ListView4.TabIndex = 34
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Überwachte IP Adresse"
        Me.ColumnHeader16.Width = 127
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Gerätetyp"
        Me.ColumnHeader17.Width = 113
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Bemerkung"
        Me.ColumnHeader18.Width = 260
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Maximale Time Out (sec)"
        Me.ColumnHeader19.Width = 132
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Anzahl Fehler"
        Me.ColumnHeader21.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Überwachung aktivieren"
        Me.ColumnHeader20.Width = 0
        '
    End Sub
End Class
