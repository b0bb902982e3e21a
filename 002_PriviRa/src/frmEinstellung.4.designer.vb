Partial Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellung))
        Me.TabPage14.Controls.Add(Me.TextBox21)
        Me.TabPage14.Controls.Add(Me.Label113)
        Me.TabPage14.Controls.Add(Me.Label114)
        Me.TabPage14.Controls.Add(Me.Label115)
        Me.TabPage14.Controls.Add(Me.Label116)
        Me.TabPage14.Controls.Add(Me.Label117)
        Me.TabPage14.Controls.Add(Me.Label118)
        Me.TabPage14.Controls.Add(Me.TextBox25)
        Me.TabPage14.Controls.Add(Me.TextBox_alarmtext_email_RAM_3)
        Me.TabPage14.Controls.Add(Me.Label119)
        Me.TabPage14.Controls.Add(Me.Label120)
        Me.TabPage14.Controls.Add(Me.Label121)
        Me.TabPage14.Controls.Add(Me.TextBox27)
        Me.TabPage14.Controls.Add(Me.Button41)
        Me.TabPage14.ImageIndex = 10
        Me.TabPage14.Location = New System.Drawing.Point(4, 23)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(380, 157)
        Me.TabPage14.TabIndex = 5
        Me.TabPage14.Text = "RAM Überwachung"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'TextBox_alarmtext_email_RAM_4
        '
        Me.TextBox_alarmtext_email_RAM_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_RAM_4.Location = New System.Drawing.Point(123, 55)
        Me.TextBox_alarmtext_email_RAM_4.Name = "TextBox_alarmtext_email_RAM_4"
        Me.TextBox_alarmtext_email_RAM_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_RAM_4.TabIndex = 103
        '
        'TextBox_alarmtext_email_RAM_1
        '
        Me.TextBox_alarmtext_email_RAM_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_RAM_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_RAM_1.Name = "TextBox_alarmtext_email_RAM_1"
        Me.TextBox_alarmtext_email_RAM_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_RAM_1.TabIndex = 94
        '
        'TextBox_alarmtext_email_RAM_2
        '
        Me.TextBox_alarmtext_email_RAM_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_RAM_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_RAM_2.Name = "TextBox_alarmtext_email_RAM_2"
        Me.TextBox_alarmtext_email_RAM_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_RAM_2.TabIndex = 95
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Blue
        Me.Label112.Location = New System.Drawing.Point(204, 55)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(16, 18)
        Me.Label112.TabIndex = 111
        Me.Label112.Text = "+"
        '
        'TextBox21
        '
        Me.TextBox21.Enabled = False
        Me.TextBox21.Location = New System.Drawing.Point(218, 55)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(80, 20)
        Me.TextBox21.TabIndex = 110
        Me.TextBox21.Text = "#<RAMVerfügbarAktuell>#"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(120, 42)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(91, 13)
        Me.Label113.TabIndex = 108
        Me.Label113.Text = "4.Textbaustein"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(288, 5)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(91, 13)
        Me.Label114.TabIndex = 107
        Me.Label114.Text = "3.Textbaustein"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(100, 5)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(91, 13)
        Me.Label115.TabIndex = 106
        Me.Label115.Text = "2.Textbaustein"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(2, 5)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(91, 13)
        Me.Label116.TabIndex = 105
        Me.Label116.Text = "1.Textbaustein"
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Blue
        Me.Label117.Location = New System.Drawing.Point(107, 55)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(16, 18)
        Me.Label117.TabIndex = 104
        Me.Label117.Text = "+"
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Blue
        Me.Label118.Location = New System.Drawing.Point(2, 55)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(16, 18)
        Me.Label118.TabIndex = 102
        Me.Label118.Text = "+"
        '
        'TextBox25
        '
        Me.TextBox25.Enabled = False
        Me.TextBox25.Location = New System.Drawing.Point(23, 55)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(80, 20)
        Me.TextBox25.TabIndex = 101
        Me.TextBox25.Text = "#<RAMVerfügbarMin>#"
        '
        'TextBox_alarmtext_email_RAM_3
        '
        Me.TextBox_alarmtext_email_RAM_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_RAM_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_RAM_3.Name = "TextBox_alarmtext_email_RAM_3"
        Me.TextBox_alarmtext_email_RAM_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_RAM_3.TabIndex = 97
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Blue
        Me.Label119.Location = New System.Drawing.Point(281, 19)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(16, 18)
        Me.Label119.TabIndex = 100
        Me.Label119.Text = "+"
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Blue
        Me.Label120.Location = New System.Drawing.Point(187, 19)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(16, 18)
        Me.Label120.TabIndex = 99
        Me.Label120.Text = "+"
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.Location = New System.Drawing.Point(87, 19)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(16, 18)
        Me.Label121.TabIndex = 98
        Me.Label121.Text = "+"
        '
        'TextBox27
        '
        Me.TextBox27.Enabled = False
        Me.TextBox27.Location = New System.Drawing.Point(201, 18)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(80, 20)
        Me.TextBox27.TabIndex = 96
        Me.TextBox27.Text = "#<Rechnername>#"
        '
        'Button41
        '
        Me.Button41.Image = Global.PriviRa.My.Resources.Resources.info16x16
        Me.Button41.Location = New System.Drawing.Point(352, 50)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(25, 25)
        Me.Button41.TabIndex = 109
        Me.Button41.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.Location = New System.Drawing.Point(6, 82)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(388, 104)
        Me.TabControl2.TabIndex = 24
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TextBox_alarmtext_email_dienst_deaktiv_1)
        Me.TabPage6.Controls.Add(Me.TextBox_alarmtext_email_dienst_deaktiv_2)
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.Button27)
        Me.TabPage6.Controls.Add(Me.Label41)
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.TextBox_alarmtext_email_dienst_deaktiv_4)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.TextBox8)
        Me.TabPage6.Controls.Add(Me.TextBox_alarmtext_email_dienst_deaktiv_3)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.ImageIndex = 2
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(380, 77)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Dienst Re-startplan Fehler"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TextBox_alarmtext_email_dienst_deaktiv_1
        '
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.Name = "TextBox_alarmtext_email_dienst_deaktiv_1"
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_deaktiv_1.TabIndex = 0
        '
        'TextBox_alarmtext_email_dienst_deaktiv_2
        '
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Name = "TextBox_alarmtext_email_dienst_deaktiv_2"
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(201, 18)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.Text = "#<Dienstname>#"
        '
        'Button27
        '
        Me.Button27.Image = Global.PriviRa.My.Resources.Resources.info16x16
        Me.Button27.Location = New System.Drawing.Point(352, 50)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(25, 25)
        Me.Button27.TabIndex = 23
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(120, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(91, 13)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "4.Textbaustein"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(288, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(91, 13)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "3.Textbaustein"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(100, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(91, 13)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "2.Textbaustein"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(2, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(91, 13)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "1.Textbaustein"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(107, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 18)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "+"
        '
        'TextBox_alarmtext_email_dienst_deaktiv_4
        '
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.Location = New System.Drawing.Point(123, 44)
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.Name = "TextBox_alarmtext_email_dienst_deaktiv_4"
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(2, 45)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 18)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "+"
        '
        'TextBox8
        '
        Me.TextBox8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(23, 44)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 7
        Me.TextBox8.Text = "#<Rechnername>#"
        '
        'TextBox_alarmtext_email_dienst_deaktiv_3
        '
        Me.TextBox_alarmtext_email_dienst_deaktiv_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_deaktiv_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_dienst_deaktiv_3.Name = "TextBox_alarmtext_email_dienst_deaktiv_3"
        Me.TextBox_alarmtext_email_dienst_deaktiv_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_deaktiv_3.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(281, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 18)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "+"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(187, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 18)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "+"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(87, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 18)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "+"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.TextBox_alarmtext_email_dienst_restart_1)
        Me.TabPage12.Controls.Add(Me.TextBox_alarmtext_email_dienst_restart_2)
        Me.TabPage12.Controls.Add(Me.TextBox4)
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.Controls.Add(Me.Label92)
        Me.TabPage12.Controls.Add(Me.Label93)
        Me.TabPage12.Controls.Add(Me.Label94)
        Me.TabPage12.Controls.Add(Me.Label95)
        Me.TabPage12.Controls.Add(Me.TextBox_alarmtext_email_dienst_restart_4)
        Me.TabPage12.Controls.Add(Me.Label96)
        Me.TabPage12.Controls.Add(Me.TextBox19)
        Me.TabPage12.Controls.Add(Me.TextBox_alarmtext_email_dienst_restart_3)
        Me.TabPage12.Controls.Add(Me.Label97)
        Me.TabPage12.Controls.Add(Me.Label98)
        Me.TabPage12.Controls.Add(Me.Label99)
        Me.TabPage12.Controls.Add(Me.Button36)
        Me.TabPage12.ImageIndex = 4
        Me.TabPage12.Location = New System.Drawing.Point(4, 23)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(380, 77)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "Dienst Re-startplan gestartet"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TextBox_alarmtext_email_dienst_restart_1
        '
        Me.TextBox_alarmtext_email_dienst_restart_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_restart_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_dienst_restart_1.Name = "TextBox_alarmtext_email_dienst_restart_1"
        Me.TextBox_alarmtext_email_dienst_restart_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_restart_1.TabIndex = 24
        '
        'TextBox_alarmtext_email_dienst_restart_2
        '
        Me.TextBox_alarmtext_email_dienst_restart_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_restart_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_dienst_restart_2.Name = "TextBox_alarmtext_email_dienst_restart_2"
        Me.TextBox_alarmtext_email_dienst_restart_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_restart_2.TabIndex = 25
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(201, 18)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 26
        Me.TextBox4.Text = "#<Dienstname>#"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(120, 65)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(91, 13)
        Me.Label91.TabIndex = 38
        Me.Label91.Text = "4.Textbaustein"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(288, 5)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(91, 13)
        Me.Label92.TabIndex = 37
        Me.Label92.Text = "3.Textbaustein"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(100, 5)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(91, 13)
        Me.Label93.TabIndex = 36
        Me.Label93.Text = "2.Textbaustein"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(2, 5)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(91, 13)
        Me.Label94.TabIndex = 35
        Me.Label94.Text = "1.Textbaustein"
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Blue
        Me.Label95.Location = New System.Drawing.Point(107, 45)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(16, 18)
        Me.Label95.TabIndex = 34
        Me.Label95.Text = "+"
        '
        'TextBox_alarmtext_email_dienst_restart_4
        '
        Me.TextBox_alarmtext_email_dienst_restart_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_restart_4.Location = New System.Drawing.Point(123, 44)
        Me.TextBox_alarmtext_email_dienst_restart_4.Name = "TextBox_alarmtext_email_dienst_restart_4"
        Me.TextBox_alarmtext_email_dienst_restart_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_restart_4.TabIndex = 33
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Blue
        Me.Label96.Location = New System.Drawing.Point(2, 45)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(16, 18)
        Me.Label96.TabIndex = 32
        Me.Label96.Text = "+"
        '
        'TextBox19
        '
        Me.TextBox19.Enabled = False
        Me.TextBox19.Location = New System.Drawing.Point(23, 44)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(80, 20)
        Me.TextBox19.TabIndex = 31
        Me.TextBox19.Text = "#<Rechnername>#"
        '
        'TextBox_alarmtext_email_dienst_restart_3
        '
        Me.TextBox_alarmtext_email_dienst_restart_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_restart_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_dienst_restart_3.Name = "TextBox_alarmtext_email_dienst_restart_3"
        Me.TextBox_alarmtext_email_dienst_restart_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_restart_3.TabIndex = 27
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Blue
        Me.Label97.Location = New System.Drawing.Point(281, 19)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(16, 18)
        Me.Label97.TabIndex = 30
        Me.Label97.Text = "+"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Blue
        Me.Label98.Location = New System.Drawing.Point(187, 19)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(16, 18)
        Me.Label98.TabIndex = 29
        Me.Label98.Text = "+"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.Location = New System.Drawing.Point(87, 19)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(16, 18)
        Me.Label99.TabIndex = 28
        Me.Label99.Text = "+"
        '
        'Button36
        '
        Me.Button36.Image = Global.PriviRa.My.Resources.Resources.info16x16
        Me.Button36.Location = New System.Drawing.Point(352, 50)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(25, 25)
        Me.Button36.TabIndex = 39
        Me.Button36.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TextBox_alarmtext_email_dienst_beendet_1)
        Me.TabPage7.Controls.Add(Me.TextBox_alarmtext_email_dienst_beendet_2)
        Me.TabPage7.Controls.Add(Me.TextBox10)
        Me.TabPage7.Controls.Add(Me.Label42)
        Me.TabPage7.Controls.Add(Me.Label43)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.Label45)
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.TextBox_alarmtext_email_dienst_beendet_4)
        Me.TabPage7.Controls.Add(Me.Label47)
        Me.TabPage7.Controls.Add(Me.TextBox7)
        Me.TabPage7.Controls.Add(Me.TextBox_alarmtext_email_dienst_beendet_3)
        Me.TabPage7.Controls.Add(Me.Label48)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.Button29)
        Me.TabPage7.ImageIndex = 2
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(380, 77)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Dienst Überwachung"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TextBox_alarmtext_email_dienst_beendet_1
        '
        Me.TextBox_alarmtext_email_dienst_beendet_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_beendet_1.Location = New System.Drawing.Point(5, 18)
        Me.TextBox_alarmtext_email_dienst_beendet_1.Name = "TextBox_alarmtext_email_dienst_beendet_1"
        Me.TextBox_alarmtext_email_dienst_beendet_1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_beendet_1.TabIndex = 15
        '
        'TextBox_alarmtext_email_dienst_beendet_2
        '
        Me.TextBox_alarmtext_email_dienst_beendet_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_beendet_2.Location = New System.Drawing.Point(103, 18)
        Me.TextBox_alarmtext_email_dienst_beendet_2.Name = "TextBox_alarmtext_email_dienst_beendet_2"
        Me.TextBox_alarmtext_email_dienst_beendet_2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_beendet_2.TabIndex = 16
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(201, 18)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 17
        Me.TextBox10.Text = "#<Dienstname>#"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(120, 65)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 13)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "4.Textbaustein"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(288, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(91, 13)
        Me.Label43.TabIndex = 28
        Me.Label43.Text = "3.Textbaustein"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(100, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(91, 13)
        Me.Label44.TabIndex = 27
        Me.Label44.Text = "2.Textbaustein"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(2, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 13)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "1.Textbaustein"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.Location = New System.Drawing.Point(107, 45)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 18)
        Me.Label46.TabIndex = 25
        Me.Label46.Text = "+"
        '
        'TextBox_alarmtext_email_dienst_beendet_4
        '
        Me.TextBox_alarmtext_email_dienst_beendet_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_beendet_4.Location = New System.Drawing.Point(123, 44)
        Me.TextBox_alarmtext_email_dienst_beendet_4.Name = "TextBox_alarmtext_email_dienst_beendet_4"
        Me.TextBox_alarmtext_email_dienst_beendet_4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_beendet_4.TabIndex = 24
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(2, 45)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 18)
        Me.Label47.TabIndex = 23
        Me.Label47.Text = "+"
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(23, 44)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 22
        Me.TextBox7.Text = "#<Rechnername>#"
        '
        'TextBox_alarmtext_email_dienst_beendet_3
        '
        Me.TextBox_alarmtext_email_dienst_beendet_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox_alarmtext_email_dienst_beendet_3.Location = New System.Drawing.Point(296, 18)
        Me.TextBox_alarmtext_email_dienst_beendet_3.Name = "TextBox_alarmtext_email_dienst_beendet_3"
        Me.TextBox_alarmtext_email_dienst_beendet_3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_alarmtext_email_dienst_beendet_3.TabIndex = 18
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(281, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 18)
        Me.Label48.TabIndex = 21
        Me.Label48.Text = "+"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(187, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 18)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "+"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(87, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 18)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "+"
        '
        'Button29
        '
        Me.Button29.Image = Global.PriviRa.My.Resources.Resources.info16x16
        Me.Button29.Location = New System.Drawing.Point(352, 50)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(25, 25)
        Me.Button29.TabIndex = 30
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(6, 48)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(357, 21)
        Me.Button26.TabIndex = 23
        Me.Button26.Text = "Email Benachrichtigungstext zurücksetzen (Standard Text)"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(3, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(330, 42)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Wenn Einstellungen verändert werden muss der Überwachungsdienst beendet und neu ge" & _
            "startet werden damit die neuen Einstellungen übernommen werden."
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(397, 385)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Sicherheit"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button45)
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.LabelCount5)
        Me.GroupBox7.Controls.Add(Me.LabelSelectIndex5)
        Me.GroupBox7.Controls.Add(Me.Label122)
        Me.GroupBox7.Controls.Add(Me.ListView1)
        Me.GroupBox7.Controls.Add(Me.Button43)
        Me.GroupBox7.Controls.Add(Me.Button44)
        Me.GroupBox7.Controls.Add(Me.Button42)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 176)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(383, 200)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Benutzer-Anmelde Konto verwalten"
        '
        'Button45
        '
        Me.Button45.Image = Global.PriviRa.My.Resources.Resources.help16x16
        Me.Button45.Location = New System.Drawing.Point(117, 173)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(22, 22)
        Me.Button45.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.Button45, "Hilfe Betreff Wochenplan der Systemüberwachung.")
        Me.Button45.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(6, 177)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(115, 17)
        Me.CheckBox4.TabIndex = 43
        Me.CheckBox4.Text = "Passwörter zeigen!"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'LabelCount5
        '
        Me.LabelCount5.AutoSize = True
        Me.LabelCount5.Location = New System.Drawing.Point(312, 182)
        Me.LabelCount5.Name = "LabelCount5"
        Me.LabelCount5.Size = New System.Drawing.Size(67, 13)
        Me.LabelCount5.TabIndex = 6
        Me.LabelCount5.Text = "LabelCount5"
        Me.LabelCount5.Visible = False
        '
        'LabelSelectIndex5
        '
        Me.LabelSelectIndex5.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelSelectIndex5.Location = New System.Drawing.Point(323, 157)
        Me.LabelSelectIndex5.Name = "LabelSelectIndex5"
        Me.LabelSelectIndex5.Size = New System.Drawing.Size(56, 22)
        Me.LabelSelectIndex5.TabIndex = 7
        Me.LabelSelectIndex5.Visible = False
        '
        'Label122
        '
        Me.Label122.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label122.Location = New System.Drawing.Point(3, 16)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(382, 52)
        Me.Label122.TabIndex = 42
        Me.Label122.Text = resources.GetString("Label122.Text")
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(6, 71)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(311, 100)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Bemerkung"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Benutzername"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Passwort"
        '
        'Button43
        '
        Me.Button43.BackgroundImage = Global.PriviRa.My.Resources.Resources.user_remove_icon_16
        Me.Button43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button43.Location = New System.Drawing.Point(323, 129)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(25, 25)
        Me.Button43.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.Button43, "Markierter Eintrag löschen.")
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Image = Global.PriviRa.My.Resources.Resources.page_remove16x16
        Me.Button44.Location = New System.Drawing.Point(349, 129)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(25, 25)
        Me.Button44.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Button44, "Alle Einträge löschen.")
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.BackgroundImage = Global.PriviRa.My.Resources.Resources.user_accept_icon_48
        Me.Button42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button42.Location = New System.Drawing.Point(323, 71)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(51, 52)
        Me.Button42.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button42, "Konto hinzufügen")
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label21.Location = New System.Drawing.Point(3, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(330, 43)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Wenn Einstellungen verändert werden muss der Überwachungsdienst beendet und neu ge" & _
            "startet werden damit die neuen Einstellungen übernommen werden."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.LabelBenutzername)
        Me.GroupBox4.Controls.Add(Me.LabelDomänName)
        Me.GroupBox4.Controls.Add(Me.LabelCPUName)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.CheckBoxBenutzer)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(383, 119)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Benutzer Informationen überwachen"
        '
        'Button13
        '
        Me.Button13.BackgroundImage = Global.PriviRa.My.Resources.Resources.info16x16
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button13.Location = New System.Drawing.Point(352, 12)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 24)
        Me.Button13.TabIndex = 22
        Me.Button13.UseVisualStyleBackColor = True
        '
        'LabelBenutzername
        '
        Me.LabelBenutzername.AutoSize = True
        Me.LabelBenutzername.Location = New System.Drawing.Point(86, 65)
        Me.LabelBenutzername.Name = "LabelBenutzername"
        Me.LabelBenutzername.Size = New System.Drawing.Size(101, 13)
        Me.LabelBenutzername.TabIndex = 6
        Me.LabelBenutzername.Text = "LabelBenutzername"
        '
        'LabelDomänName
        '
        Me.LabelDomänName.AutoSize = True
        Me.LabelDomänName.Location = New System.Drawing.Point(86, 39)
        Me.LabelDomänName.Name = "LabelDomänName"
        Me.LabelDomänName.Size = New System.Drawing.Size(95, 13)
        Me.LabelDomänName.TabIndex = 5
        Me.LabelDomänName.Text = "LabelDomänName"
        '
        'LabelCPUName
        '
        Me.LabelCPUName.AutoSize = True
        Me.LabelCPUName.Location = New System.Drawing.Point(86, 16)
        Me.LabelCPUName.Name = "LabelCPUName"
        Me.LabelCPUName.Size = New System.Drawing.Size(83, 13)
        Me.LabelCPUName.TabIndex = 4
        Me.LabelCPUName.Text = "LabelCPUName"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(78, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Benutzername:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Domänename:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Rechnername:"
        '
        'CheckBoxBenutzer
        '
        Me.CheckBoxBenutzer.AutoSize = True
        Me.CheckBoxBenutzer.Location = New System.Drawing.Point(6, 90)
        Me.CheckBoxBenutzer.Name = "CheckBoxBenutzer"
        Me.CheckBoxBenutzer.Size = New System.Drawing.Size(185, 17)
        Me.CheckBoxBenutzer.TabIndex = 0
        Me.CheckBoxBenutzer.Text = "Benutzeranmeldung überwachen."
        Me.ToolTip1.SetToolTip(Me.CheckBoxBenutzer, "Angemeldeter Benutzer überwachen.")
        Me.CheckBoxBenutzer.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = Global.PriviRa.My.Resources.Resources.user_new_icon_32
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(362, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Angemeldeter Benutzer überwachen und Benutzerkonto verwalten")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Controls.Add(Me.Button38)
        Me.TabPage4.Controls.Add(Me.CheckBoxWebserverEx)
        Me.TabPage4.Controls.Add(Me.LinkLabel1)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.PictureBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(397, 385)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Webserver (Webzugriff)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = Global.PriviRa.My.Resources.Resources.warten_html_
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ProgressBar3)
        Me.Panel4.Location = New System.Drawing.Point(12, 244)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(371, 132)
        Me.Panel4.TabIndex = 54
        Me.Panel4.Visible = False
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar3.Location = New System.Drawing.Point(0, 109)
        Me.ProgressBar3.MarqueeAnimationSpeed = 500
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(369, 21)
        Me.ProgressBar3.TabIndex = 3
        '
        'Button38
        '
        Me.Button38.Image = Global.PriviRa.My.Resources.Resources.help16x16
        Me.Button38.Location = New System.Drawing.Point(120, 216)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(23, 23)
        Me.Button38.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.Button38, "Hilfe Betreff externer Webserver")
        Me.Button38.UseVisualStyleBackColor = True
        '
        'CheckBoxWebserverEx
        '
        Me.CheckBoxWebserverEx.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWebserverEx.Location = New System.Drawing.Point(12, 218)
    End Sub

End Class
