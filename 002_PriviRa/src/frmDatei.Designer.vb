<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatei
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As _
            System.ComponentModel.ComponentResourceManager = New  _
            System.ComponentModel.ComponentResourceManager(GetType(frmDatei))
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxMaxGr = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelDateiGrösse = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxWarnung1 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxWarnung2 = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelDatei = New System.Windows.Forms.Label
        Me.TextBoxBemerkung = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(112, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 29)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "<"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxMaxGr
        '
        Me.TextBoxMaxGr.Enabled = False
        Me.TextBoxMaxGr.Location = New System.Drawing.Point(15, 18)
        Me.TextBoxMaxGr.MaxLength = 15
        Me.TextBoxMaxGr.Name = "TextBoxMaxGr"
        Me.TextBoxMaxGr.Size = New System.Drawing.Size(194, 20)
        Me.TextBoxMaxGr.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextBoxMaxGr, "Maximale grösse der Datei. Eingabe in Kilobyte.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Maximale Datei Grösse (kb):"
        '
        'LabelDateiGrösse
        '
        Me.LabelDateiGrösse.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelDateiGrösse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateiGrösse.Location = New System.Drawing.Point(10, 82)
        Me.LabelDateiGrösse.Name = "LabelDateiGrösse"
        Me.LabelDateiGrösse.Size = New System.Drawing.Size(100, 16)
        Me.LabelDateiGrösse.TabIndex = 1
        Me.LabelDateiGrösse.Text = "LabelDateiGrösse"
        Me.LabelDateiGrösse.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Aktuelle Grösse(kb)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Datei:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.GroupBox17)
        Me.GroupBox3.Controls.Add(Me.GroupBox18)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TabControl1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.LabelDateiGrösse)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(381, 119)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Maximale Grösse der Datei, Angaben in Kb"
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox16.Location = New System.Drawing.Point(2, 24)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(2, 66)
        Me.GroupBox16.TabIndex = 70
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "GroupBox16"
        Me.GroupBox16.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox17.Location = New System.Drawing.Point(2, 24)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox17.TabIndex = 72
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "GroupBox17"
        Me.GroupBox17.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox18.Location = New System.Drawing.Point(2, 88)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox18.TabIndex = 71
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "GroupBox18"
        Me.GroupBox18.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(10, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 18)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, "Umwandlung in nächster Einheit: Megabyte - MB - 1 - MB = 1024 kB oder Gigabyte - G" & _
                "B - 1 - GB = 1024 MB")
        Me.Label8.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(130, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(244, 68)
        Me.TabControl1.TabIndex = 68
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.TextBoxWarnung1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(236, 41)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "1. Warnung"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Red
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Location = New System.Drawing.Point(15, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(194, 2)
        Me.Panel3.TabIndex = 71
        Me.Panel3.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "(1.Wa<Limite) (1.Wa<2.Wa)"
        '
        'TextBoxWarnung1
        '
        Me.TextBoxWarnung1.Enabled = False
        Me.TextBoxWarnung1.Location = New System.Drawing.Point(15, 18)
        Me.TextBoxWarnung1.MaxLength = 15
        Me.TextBoxWarnung1.Name = "TextBoxWarnung1"
        Me.TextBoxWarnung1.Size = New System.Drawing.Size(194, 20)
        Me.TextBoxWarnung1.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.TextBoxWarnung1, "Eingabe in Kilobyte.")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.TextBoxWarnung2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(236, 41)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2. Warnung"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Location = New System.Drawing.Point(15, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(194, 2)
        Me.Panel2.TabIndex = 71
        Me.Panel2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 13)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "(2.Wa<Limite) (2.Wa>1.Wa)"
        '
        'TextBoxWarnung2
        '
        Me.TextBoxWarnung2.Enabled = False
        Me.TextBoxWarnung2.Location = New System.Drawing.Point(15, 18)
        Me.TextBoxWarnung2.MaxLength = 15
        Me.TextBoxWarnung2.Name = "TextBoxWarnung2"
        Me.TextBoxWarnung2.Size = New System.Drawing.Size(194, 20)
        Me.TextBoxWarnung2.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.TextBoxWarnung2, "Eingabe in Kilobyte.")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.TextBoxMaxGr)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(236, 41)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Limite"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Location = New System.Drawing.Point(15, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(194, 2)
        Me.Panel1.TabIndex = 67
        Me.Panel1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelDatei)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 55)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datei überwachen"
        '
        'LabelDatei
        '
        Me.LabelDatei.Location = New System.Drawing.Point(47, 16)
        Me.LabelDatei.Name = "LabelDatei"
        Me.LabelDatei.Size = New System.Drawing.Size(328, 31)
        Me.LabelDatei.TabIndex = 1
        Me.LabelDatei.Text = "LabelDatei"
        Me.LabelDatei.Visible = False
        '
        'TextBoxBemerkung
        '
        Me.TextBoxBemerkung.Enabled = False
        Me.TextBoxBemerkung.Location = New System.Drawing.Point(9, 19)
        Me.TextBoxBemerkung.Name = "TextBoxBemerkung"
        Me.TextBoxBemerkung.Size = New System.Drawing.Size(366, 20)
        Me.TextBoxBemerkung.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxBemerkung)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 52)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bemerkung"
        '
        'Button37
        '
        Me.Button37.Image = My.Resources.Resources.help16x16
        Me.Button37.Location = New System.Drawing.Point(210, 295)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(25, 23)
        Me.Button37.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.Button37, "Hilfe Betreff Dateigrösse überwachen")
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.cancel_2_16x16
        Me.Button3.Location = New System.Drawing.Point(239, 295)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Button3, "Zurück ohne zu speichern.")
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Image = My.Resources.Resources.accept16x16
        Me.Button2.Location = New System.Drawing.Point(320, 295)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Button2, "Datei zur Überwachungsliste hinzufügen und zurück.")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.icon_datei_add16
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(381, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Datei auswählen..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Location = New System.Drawing.Point(394, 307)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(7, 2)
        Me.GroupBox5.TabIndex = 86
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5"
        Me.GroupBox5.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox10.Location = New System.Drawing.Point(392, 23)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(8, 2)
        Me.GroupBox10.TabIndex = 85
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        Me.GroupBox10.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox7.Location = New System.Drawing.Point(400, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(2, 289)
        Me.GroupBox7.TabIndex = 84
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GroupBox7"
        Me.GroupBox7.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.add_bullet_rand_icon16
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(392, 16)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(11, 14)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 87
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'frmDatei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 330)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDatei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datei zur Überwachung hinzufügen"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxGr As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelDateiGrösse As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDatei As System.Windows.Forms.Label
    Friend WithEvents TextBoxBemerkung As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxWarnung1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxWarnung2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
