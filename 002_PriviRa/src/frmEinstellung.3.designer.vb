Partial Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.TextBox_alarmtext_email_datei_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_datei_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_datei_4.Name = "TextBox_alarmtext_email_datei_4"
        Me.TextBox_alarmtext_email_datei_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_datei_4.TabIndex = 39
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Blue
        Me.Label56.Location = New System.Drawing.Point(2, 55)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 18)
        Me.Label56.TabIndex = 38
        Me.Label56.Text = "+"
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(23, 55)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 37
        Me.TextBox9.Text = "#<DateiMon>#"
        Me.TextBox_alarmtext_email_datei_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_datei_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_datei_3.Name = "TextBox_alarmtext_email_datei_3"
        Me.TextBox_alarmtext_email_datei_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_datei_3.TabIndex = 33
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(281, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 18)
        Me.Label57.TabIndex = 36
        Me.Label57.Text = "+"
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(187, 19)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(16, 18)
        Me.Label58.TabIndex = 35
        Me.Label58.Text = "+"
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(87, 19)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(16, 18)
        Me.Label59.TabIndex = 34
        Me.Label59.Text = "+"
        Me.Button28.Image = My.Resources.Resources.info16x16
        Me.Button28.Location = New System.Drawing.Point(352, 50)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(25, 25)
        Me.Button28.TabIndex = 95
        Me.Button28.UseVisualStyleBackColor = True
        Me.TabPage9.Controls.Add(Me.TabControl5)
        Me.TabPage9.Controls.Add(Me.TextBox_alarmtext_email_Ordner_1)
        Me.TabPage9.Controls.Add(Me.TextBox_alarmtext_email_Ordner_2)
        Me.TabPage9.Controls.Add(Me.Label60)
        Me.TabPage9.Controls.Add(Me.Label61)
        Me.TabPage9.Controls.Add(Me.Label62)
        Me.TabPage9.Controls.Add(Me.Label63)
        Me.TabPage9.Controls.Add(Me.Label64)
        Me.TabPage9.Controls.Add(Me.TextBox_alarmtext_email_Ordner_4)
        Me.TabPage9.Controls.Add(Me.Label65)
        Me.TabPage9.Controls.Add(Me.TextBox11)
        Me.TabPage9.Controls.Add(Me.TextBox_alarmtext_email_Ordner_3)
        Me.TabPage9.Controls.Add(Me.Label66)
        Me.TabPage9.Controls.Add(Me.Label67)
        Me.TabPage9.Controls.Add(Me.Label68)
        Me.TabPage9.Controls.Add(Me.TextBox14)
        Me.TabPage9.Controls.Add(Me.Button30)
        Me.TabPage9.ImageIndex = 7
        Me.TabPage9.Location = New System.Drawing.Point(4, 23)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(380, 157)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Ordnerüberwachung"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.TabControl5.Controls.Add(Me.TabPage18)
        Me.TabControl5.Controls.Add(Me.TabPage19)
        Me.TabControl5.ImageList = Me.ImageList1
        Me.TabControl5.Location = New System.Drawing.Point(5, 81)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(371, 74)
        Me.TabControl5.TabIndex = 77
        Me.TabPage18.Controls.Add(Me.Label128)
        Me.TabPage18.Controls.Add(Me.TextBox_Warnung1_text_email_Ordner)
        Me.TabPage18.Controls.Add(Me.Button53)
        Me.TabPage18.ImageIndex = 0
        Me.TabPage18.Location = New System.Drawing.Point(4, 23)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(363, 47)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "1.Warnung"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(6, 6)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(91, 13)
        Me.Label128.TabIndex = 79
        Me.Label128.Text = "1.Textbaustein"
        Me.TextBox_Warnung1_text_email_Ordner.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung1_text_email_Ordner.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung1_text_email_Ordner.Name = "TextBox_Warnung1_text_email_Ordner"
        Me.TextBox_Warnung1_text_email_Ordner.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung1_text_email_Ordner.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.TextBox_Warnung1_text_email_Ordner, "Betreff Zeile")
        Me.Button53.Image = My.Resources.Resources.info16x16
        Me.Button53.Location = New System.Drawing.Point(335, 19)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(25, 25)
        Me.Button53.TabIndex = 77
        Me.Button53.UseVisualStyleBackColor = True
        Me.TabPage19.Controls.Add(Me.Label129)
        Me.TabPage19.Controls.Add(Me.TextBox_Warnung2_text_email_Ordner)
        Me.TabPage19.Controls.Add(Me.Button54)
        Me.TabPage19.ImageIndex = 0
        Me.TabPage19.Location = New System.Drawing.Point(4, 23)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(363, 47)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.Text = "2.Warnung"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(6, 6)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(91, 13)
        Me.Label129.TabIndex = 81
        Me.Label129.Text = "1.Textbaustein"
        Me.TextBox_Warnung2_text_email_Ordner.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung2_text_email_Ordner.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung2_text_email_Ordner.Name = "TextBox_Warnung2_text_email_Ordner"
        Me.TextBox_Warnung2_text_email_Ordner.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung2_text_email_Ordner.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.TextBox_Warnung2_text_email_Ordner, "Betreff Zeile")
        Me.Button54.Image = My.Resources.Resources.info16x16
        Me.Button54.Location = New System.Drawing.Point(335, 19)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(25, 25)
        Me.Button54.TabIndex = 78
        Me.Button54.UseVisualStyleBackColor = True
        Me.TextBox_alarmtext_email_Ordner_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Ordner_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_Ordner_1.Name = "TextBox_alarmtext_email_Ordner_1"
        Me.TextBox_alarmtext_email_Ordner_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Ordner_1.TabIndex = 45
        Me.TextBox_alarmtext_email_Ordner_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Ordner_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_Ordner_2.Name = "TextBox_alarmtext_email_Ordner_2"
        Me.TextBox_alarmtext_email_Ordner_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Ordner_2.TabIndex = 46
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(120, 42)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(91, 13)
        Me.Label60.TabIndex = 59
        Me.Label60.Text = "4.Textbaustein"
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(288, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 13)
        Me.Label61.TabIndex = 58
        Me.Label61.Text = "3.Textbaustein"
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(100, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(91, 13)
        Me.Label62.TabIndex = 57
        Me.Label62.Text = "2.Textbaustein"
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(2, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(91, 13)
        Me.Label63.TabIndex = 56
        Me.Label63.Text = "1.Textbaustein"
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(107, 55)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(16, 18)
        Me.Label64.TabIndex = 55
        Me.Label64.Text = "+"
        Me.TextBox_alarmtext_email_Ordner_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Ordner_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_Ordner_4.Name = "TextBox_alarmtext_email_Ordner_4"
        Me.TextBox_alarmtext_email_Ordner_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Ordner_4.TabIndex = 54
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(2, 55)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(16, 18)
        Me.Label65.TabIndex = 53
        Me.Label65.Text = "+"
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New System.Drawing.Point(23, 55)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 52
        Me.TextBox11.Text = "#<OrdnerMon>#"
        Me.TextBox_alarmtext_email_Ordner_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Ordner_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_Ordner_3.Name = "TextBox_alarmtext_email_Ordner_3"
        Me.TextBox_alarmtext_email_Ordner_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Ordner_3.TabIndex = 48
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(281, 19)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 18)
        Me.Label66.TabIndex = 51
        Me.Label66.Text = "+"
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(187, 19)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(16, 18)
        Me.Label67.TabIndex = 50
        Me.Label67.Text = "+"
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(87, 19)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(16, 18)
        Me.Label68.TabIndex = 49
        Me.Label68.Text = "+"
        Me.TextBox14.Enabled = False
        Me.TextBox14.Location = New System.Drawing.Point(201, 18)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(80, 20)
        Me.TextBox14.TabIndex = 47
        Me.TextBox14.Text = "#<Rechnername>#"
        Me.Button30.Image = My.Resources.Resources.info16x16
        Me.Button30.Location = New System.Drawing.Point(352, 50)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(25, 25)
        Me.Button30.TabIndex = 60
        Me.Button30.UseVisualStyleBackColor = True
        Me.TabPage10.Controls.Add(Me.TabControl4)
        Me.TabPage10.Controls.Add(Me.TextBox_alarmtext_email_Laufwek_1)
        Me.TabPage10.Controls.Add(Me.TextBox_alarmtext_email_Laufwek_2)
        Me.TabPage10.Controls.Add(Me.Label69)
        Me.TabPage10.Controls.Add(Me.Label70)
        Me.TabPage10.Controls.Add(Me.Label71)
        Me.TabPage10.Controls.Add(Me.Label72)
        Me.TabPage10.Controls.Add(Me.Label73)
        Me.TabPage10.Controls.Add(Me.TextBox_alarmtext_email_Laufwek_4)
        Me.TabPage10.Controls.Add(Me.Label74)
        Me.TabPage10.Controls.Add(Me.TextBox13)
        Me.TabPage10.Controls.Add(Me.TextBox_alarmtext_email_Laufwek_3)
        Me.TabPage10.Controls.Add(Me.Label75)
        Me.TabPage10.Controls.Add(Me.Label76)
        Me.TabPage10.Controls.Add(Me.Label77)
        Me.TabPage10.Controls.Add(Me.TextBox16)
        Me.TabPage10.Controls.Add(Me.Button31)
        Me.TabPage10.ImageIndex = 8
        Me.TabPage10.Location = New System.Drawing.Point(4, 23)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(380, 157)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "Laufwerküberwachung"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.TabControl4.Controls.Add(Me.TabPage16)
        Me.TabControl4.Controls.Add(Me.TabPage17)
        Me.TabControl4.ImageList = Me.ImageList1
        Me.TabControl4.Location = New System.Drawing.Point(5, 81)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(371, 74)
        Me.TabControl4.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.TabControl4, "Betreff Zeile")
        Me.TabPage16.Controls.Add(Me.Label90)
        Me.TabPage16.Controls.Add(Me.TextBox_Warnung1_text_email_Laufwek)
        Me.TabPage16.Controls.Add(Me.Button51)
        Me.TabPage16.ImageIndex = 0
        Me.TabPage16.Location = New System.Drawing.Point(4, 23)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(363, 47)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "1.Warnung"
        Me.TabPage16.UseVisualStyleBackColor = True
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(6, 6)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(91, 13)
        Me.Label90.TabIndex = 79
        Me.Label90.Text = "1.Textbaustein"
        Me.TextBox_Warnung1_text_email_Laufwek.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung1_text_email_Laufwek.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung1_text_email_Laufwek.Name = "TextBox_Warnung1_text_email_Laufwek"
        Me.TextBox_Warnung1_text_email_Laufwek.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung1_text_email_Laufwek.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.TextBox_Warnung1_text_email_Laufwek, "Betreff Zeile")
        Me.Button51.Image = My.Resources.Resources.info16x16
        Me.Button51.Location = New System.Drawing.Point(335, 19)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(25, 25)
        Me.Button51.TabIndex = 77
        Me.Button51.UseVisualStyleBackColor = True
        Me.TabPage17.Controls.Add(Me.Label127)
        Me.TabPage17.Controls.Add(Me.TextBox_Warnung2_text_email_Laufwek)
        Me.TabPage17.Controls.Add(Me.Button52)
        Me.TabPage17.ImageIndex = 0
        Me.TabPage17.Location = New System.Drawing.Point(4, 23)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(363, 47)
        Me.TabPage17.TabIndex = 1
        Me.TabPage17.Text = "2.Warnung"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(6, 6)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(91, 13)
        Me.Label127.TabIndex = 81
        Me.Label127.Text = "1.Textbaustein"
        Me.TextBox_Warnung2_text_email_Laufwek.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_Warnung2_text_email_Laufwek.Location = New System.Drawing.Point(9, 22)
        Me.TextBox_Warnung2_text_email_Laufwek.Name = "TextBox_Warnung2_text_email_Laufwek"
        Me.TextBox_Warnung2_text_email_Laufwek.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Warnung2_text_email_Laufwek.TabIndex = 80
        Me.Button52.Image = My.Resources.Resources.info16x16
        Me.Button52.Location = New System.Drawing.Point(335, 19)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(25, 25)
        Me.Button52.TabIndex = 78
        Me.Button52.UseVisualStyleBackColor = True
        Me.TextBox_alarmtext_email_Laufwek_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Laufwek_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_Laufwek_1.Name = "TextBox_alarmtext_email_Laufwek_1"
        Me.TextBox_alarmtext_email_Laufwek_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Laufwek_1.TabIndex = 60
        Me.TextBox_alarmtext_email_Laufwek_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Laufwek_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_Laufwek_2.Name = "TextBox_alarmtext_email_Laufwek_2"
        Me.TextBox_alarmtext_email_Laufwek_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Laufwek_2.TabIndex = 61
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(120, 42)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(91, 13)
        Me.Label69.TabIndex = 74
        Me.Label69.Text = "4.Textbaustein"
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(288, 5)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(91, 13)
        Me.Label70.TabIndex = 73
        Me.Label70.Text = "3.Textbaustein"
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(100, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 13)
        Me.Label71.TabIndex = 72
        Me.Label71.Text = "2.Textbaustein"
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(2, 5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(91, 13)
        Me.Label72.TabIndex = 71
        Me.Label72.Text = "1.Textbaustein"
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(107, 55)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(16, 18)
        Me.Label73.TabIndex = 70
        Me.Label73.Text = "+"
        Me.TextBox_alarmtext_email_Laufwek_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Laufwek_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_Laufwek_4.Name = "TextBox_alarmtext_email_Laufwek_4"
        Me.TextBox_alarmtext_email_Laufwek_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Laufwek_4.TabIndex = 69
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Blue
        Me.Label74.Location = New System.Drawing.Point(2, 55)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(16, 18)
        Me.Label74.TabIndex = 68
        Me.Label74.Text = "+"
        Me.TextBox13.Enabled = False
        Me.TextBox13.Location = New System.Drawing.Point(23, 55)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 67
        Me.TextBox13.Text = "#<LaufwerkMon>#"
        Me.TextBox_alarmtext_email_Laufwek_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Laufwek_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_Laufwek_3.Name = "TextBox_alarmtext_email_Laufwek_3"
        Me.TextBox_alarmtext_email_Laufwek_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Laufwek_3.TabIndex = 63
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Blue
        Me.Label75.Location = New System.Drawing.Point(281, 19)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(16, 18)
        Me.Label75.TabIndex = 66
        Me.Label75.Text = "+"
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Blue
        Me.Label76.Location = New System.Drawing.Point(187, 19)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(16, 18)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "+"
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(87, 19)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(16, 18)
        Me.Label77.TabIndex = 64
        Me.Label77.Text = "+"
        Me.TextBox16.Enabled = False
        Me.TextBox16.Location = New System.Drawing.Point(201, 18)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(80, 20)
        Me.TextBox16.TabIndex = 62
        Me.TextBox16.Text = "#<Rechnername>#"
        Me.Button31.Image = My.Resources.Resources.info16x16
        Me.Button31.Location = New System.Drawing.Point(352, 50)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(25, 25)
        Me.Button31.TabIndex = 75
        Me.Button31.UseVisualStyleBackColor = True
        Me.TabPage11.Controls.Add(Me.Button32)
        Me.TabPage11.Controls.Add(Me.TextBox_alarmtext_email_Netzwerk_4)
        Me.TabPage11.Controls.Add(Me.TextBox_alarmtext_email_Netzwerk_1)
        Me.TabPage11.Controls.Add(Me.TextBox_alarmtext_email_Netzwerk_2)
        Me.TabPage11.Controls.Add(Me.Label89)
        Me.TabPage11.Controls.Add(Me.TextBox_alarmtext_email_Netzwerk_5)
        Me.TabPage11.Controls.Add(Me.Label87)
        Me.TabPage11.Controls.Add(Me.Label88)
        Me.TabPage11.Controls.Add(Me.TextBox22)
        Me.TabPage11.Controls.Add(Me.Label78)
        Me.TabPage11.Controls.Add(Me.Label79)
        Me.TabPage11.Controls.Add(Me.Label80)
        Me.TabPage11.Controls.Add(Me.Label81)
        Me.TabPage11.Controls.Add(Me.Label82)
        Me.TabPage11.Controls.Add(Me.Label83)
        Me.TabPage11.Controls.Add(Me.TextBox15)
        Me.TabPage11.Controls.Add(Me.TextBox_alarmtext_email_Netzwerk_3)
        Me.TabPage11.Controls.Add(Me.Label84)
        Me.TabPage11.Controls.Add(Me.Label85)
        Me.TabPage11.Controls.Add(Me.Label86)
        Me.TabPage11.Controls.Add(Me.TextBox18)
        Me.TabPage11.ImageIndex = 9
        Me.TabPage11.Location = New System.Drawing.Point(4, 23)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(380, 157)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "Netzwerküberwachung"
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.Button32.Image = My.Resources.Resources.info16x16
        Me.Button32.Location = New System.Drawing.Point(352, 50)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(25, 25)
        Me.Button32.TabIndex = 95
        Me.Button32.UseVisualStyleBackColor = True
        Me.TextBox_alarmtext_email_Netzwerk_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Netzwerk_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_Netzwerk_4.Name = "TextBox_alarmtext_email_Netzwerk_4"
        Me.TextBox_alarmtext_email_Netzwerk_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Netzwerk_4.TabIndex = 84
        Me.TextBox_alarmtext_email_Netzwerk_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Netzwerk_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_Netzwerk_1.Name = "TextBox_alarmtext_email_Netzwerk_1"
        Me.TextBox_alarmtext_email_Netzwerk_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Netzwerk_1.TabIndex = 75
        Me.TextBox_alarmtext_email_Netzwerk_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Netzwerk_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_Netzwerk_2.Name = "TextBox_alarmtext_email_Netzwerk_2"
        Me.TextBox_alarmtext_email_Netzwerk_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Netzwerk_2.TabIndex = 76
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(288, 42)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(54, 13)
        Me.Label89.TabIndex = 94
        Me.Label89.Text = "5.Textb."
        Me.TextBox_alarmtext_email_Netzwerk_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Netzwerk_5.Location = New System.Drawing.Point(297, 55)
        Me.TextBox_alarmtext_email_Netzwerk_5.Name = "TextBox_alarmtext_email_Netzwerk_5"
        Me.TextBox_alarmtext_email_Netzwerk_5.Size = New System.Drawing.Size(52, 20)
        Me.TextBox_alarmtext_email_Netzwerk_5.TabIndex = 91
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Blue
        Me.Label87.Location = New System.Drawing.Point(281, 55)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(16, 18)
        Me.Label87.TabIndex = 93
        Me.Label87.Text = "+"
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Blue
        Me.Label88.Location = New System.Drawing.Point(204, 55)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(16, 18)
        Me.Label88.TabIndex = 92
        Me.Label88.Text = "+"
        Me.TextBox22.Enabled = False
        Me.TextBox22.Location = New System.Drawing.Point(218, 55)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(64, 20)
        Me.TextBox22.TabIndex = 90
        Me.TextBox22.Text = "#<Netzwerkgerät>#"
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(120, 42)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(91, 13)
        Me.Label78.TabIndex = 89
        Me.Label78.Text = "4.Textbaustein"
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(288, 5)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(91, 13)
        Me.Label79.TabIndex = 88
        Me.Label79.Text = "3.Textbaustein"
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(100, 5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(91, 13)
        Me.Label80.TabIndex = 87
        Me.Label80.Text = "2.Textbaustein"
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(2, 5)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(91, 13)
        Me.Label81.TabIndex = 86
        Me.Label81.Text = "1.Textbaustein"
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(107, 55)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(16, 18)
        Me.Label82.TabIndex = 85
        Me.Label82.Text = "+"
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Blue
        Me.Label83.Location = New System.Drawing.Point(2, 55)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(16, 18)
        Me.Label83.TabIndex = 83
        Me.Label83.Text = "+"
        Me.TextBox15.Enabled = False
        Me.TextBox15.Location = New System.Drawing.Point(23, 55)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(80, 20)
        Me.TextBox15.TabIndex = 82
        Me.TextBox15.Text = "#<NetzwerkMon>#"
        Me.TextBox_alarmtext_email_Netzwerk_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_Netzwerk_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_Netzwerk_3.Name = "TextBox_alarmtext_email_Netzwerk_3"
        Me.TextBox_alarmtext_email_Netzwerk_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_Netzwerk_3.TabIndex = 78
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Blue
        Me.Label84.Location = New System.Drawing.Point(281, 19)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 18)
        Me.Label84.TabIndex = 81
        Me.Label84.Text = "+"
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Blue
        Me.Label85.Location = New System.Drawing.Point(187, 19)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(16, 18)
        Me.Label85.TabIndex = 80
        Me.Label85.Text = "+"
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Blue
        Me.Label86.Location = New System.Drawing.Point(87, 19)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(16, 18)
        Me.Label86.TabIndex = 79
        Me.Label86.Text = "+"
        Me.TextBox18.Enabled = False
        Me.TextBox18.Location = New System.Drawing.Point(201, 18)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(80, 20)
        Me.TextBox18.TabIndex = 77
        Me.TextBox18.Text = "#<Rechnername>#"
        Me.TabPage13.Controls.Add(Me.TextBox_alarmtext_email_CPU_4)
        Me.TabPage13.Controls.Add(Me.TextBox_alarmtext_email_CPU_1)
        Me.TabPage13.Controls.Add(Me.TextBox_alarmtext_email_CPU_2)
        Me.TabPage13.Controls.Add(Me.Label111)
        Me.TabPage13.Controls.Add(Me.TextBox17)
        Me.TabPage13.Controls.Add(Me.Label102)
        Me.TabPage13.Controls.Add(Me.Label103)
        Me.TabPage13.Controls.Add(Me.Label104)
        Me.TabPage13.Controls.Add(Me.Label105)
        Me.TabPage13.Controls.Add(Me.Label106)
        Me.TabPage13.Controls.Add(Me.Label107)
        Me.TabPage13.Controls.Add(Me.TextBox20)
        Me.TabPage13.Controls.Add(Me.TextBox_alarmtext_email_CPU_3)
        Me.TabPage13.Controls.Add(Me.Label108)
        Me.TabPage13.Controls.Add(Me.Label109)
        Me.TabPage13.Controls.Add(Me.Label110)
        Me.TabPage13.Controls.Add(Me.TextBox23)
        Me.TabPage13.Controls.Add(Me.Button40)
        Me.TabPage13.ImageIndex = 12
        Me.TabPage13.Location = New System.Drawing.Point(4, 23)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(380, 157)
        Me.TabPage13.TabIndex = 4
        Me.TabPage13.Text = "CPU Überwachung"
        Me.TabPage13.UseVisualStyleBackColor = True
        Me.TextBox_alarmtext_email_CPU_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_CPU_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_CPU_4.Name = "TextBox_alarmtext_email_CPU_4"
        Me.TextBox_alarmtext_email_CPU_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_CPU_4.TabIndex = 85
        Me.TextBox_alarmtext_email_CPU_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_CPU_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_CPU_1.Name = "TextBox_alarmtext_email_CPU_1"
        Me.TextBox_alarmtext_email_CPU_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_CPU_1.TabIndex = 76
        Me.TextBox_alarmtext_email_CPU_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_CPU_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_CPU_2.Name = "TextBox_alarmtext_email_CPU_2"
        Me.TextBox_alarmtext_email_CPU_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_CPU_2.TabIndex = 77
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Blue
        Me.Label111.Location = New System.Drawing.Point(204, 55)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(16, 18)
        Me.Label111.TabIndex = 93
        Me.Label111.Text = "+"
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(218, 55)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(80, 20)
        Me.TextBox17.TabIndex = 92
        Me.TextBox17.Text = "#<CPUAuslastungAktuell>#"
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(120, 42)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(91, 13)
        Me.Label102.TabIndex = 90
        Me.Label102.Text = "4.Textbaustein"
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(288, 5)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(91, 13)
        Me.Label103.TabIndex = 89
        Me.Label103.Text = "3.Textbaustein"
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(100, 5)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(91, 13)
        Me.Label104.TabIndex = 88
        Me.Label104.Text = "2.Textbaustein"
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(2, 5)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(91, 13)
        Me.Label105.TabIndex = 87
        Me.Label105.Text = "1.Textbaustein"
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Blue
        Me.Label106.Location = New System.Drawing.Point(107, 55)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(16, 18)
        Me.Label106.TabIndex = 86
        Me.Label106.Text = "+"
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Blue
        Me.Label107.Location = New System.Drawing.Point(2, 55)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(16, 18)
        Me.Label107.TabIndex = 84
        Me.Label107.Text = "+"
        Me.TextBox20.Enabled = False
        Me.TextBox20.Location = New System.Drawing.Point(23, 55)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 83
        Me.TextBox20.Text = "#<CPUAuslastungMax>#"
        Me.TextBox_alarmtext_email_CPU_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_CPU_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_CPU_3.Name = "TextBox_alarmtext_email_CPU_3"
        Me.TextBox_alarmtext_email_CPU_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_CPU_3.TabIndex = 79
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Blue
        Me.Label108.Location = New System.Drawing.Point(281, 19)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(16, 18)
        Me.Label108.TabIndex = 82
        Me.Label108.Text = "+"
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Blue
        Me.Label109.Location = New System.Drawing.Point(187, 19)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(16, 18)
        Me.Label109.TabIndex = 81
        Me.Label109.Text = "+"
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Blue
        Me.Label110.Location = New System.Drawing.Point(87, 19)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(16, 18)
        Me.Label110.TabIndex = 80
        Me.Label110.Text = "+"
        Me.TextBox23.Enabled = False
        Me.TextBox23.Location = New System.Drawing.Point(201, 18)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(80, 20)
        Me.TextBox23.TabIndex = 78
        Me.TextBox23.Text = "#<Rechnername>#"
        Me.Button40.Image = My.Resources.Resources.info16x16
        Me.Button40.Location = New System.Drawing.Point(352, 50)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(25, 25)
        Me.Button40.TabIndex = 91
        Me.Button40.UseVisualStyleBackColor = True
        Me.TabPage14.Controls.Add(Me.TextBox_alarmtext_email_RAM_4)
        Me.TabPage14.Controls.Add(Me.TextBox_alarmtext_email_RAM_1)
        Me.TabPage14.Controls.Add(Me.TextBox_alarmtext_email_RAM_2)
        Me.TabPage14.Controls.Add(Me.Label112)
    End Sub

End Class
