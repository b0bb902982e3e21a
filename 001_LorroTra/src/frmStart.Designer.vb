<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LorroTraManagerMaximierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PriviRa2ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebmanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PriviRa2DienstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2WebDienstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LorroTraManagerBeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TaskmanagerInInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2ÖffnenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.LorroTraManagerBeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label_event_dienst = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label_event_webdienst = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "LorroTra-Manager"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LorroTraManagerMaximierenToolStripMenuItem, Me.ToolStripSeparator1, Me.PriviRa2ÖffnenToolStripMenuItem, Me.WebmanagerToolStripMenuItem, Me.ToolStripSeparator2, Me.PriviRa2DienstToolStripMenuItem, Me.PriviRa2WebDienstToolStripMenuItem, Me.ToolStripSeparator3, Me.LorroTraManagerBeendenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowItemToolTips = True
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(270, 154)
        '
        'LorroTraManagerMaximierenToolStripMenuItem
        '
        Me.LorroTraManagerMaximierenToolStripMenuItem.Name = "LorroTraManagerMaximierenToolStripMenuItem"
        Me.LorroTraManagerMaximierenToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.LorroTraManagerMaximierenToolStripMenuItem.Text = "LorroTra-Manager anzeigen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(266, 6)
        '
        'PriviRa2ÖffnenToolStripMenuItem
        '
        Me.PriviRa2ÖffnenToolStripMenuItem.Name = "PriviRa2ÖffnenToolStripMenuItem"
        Me.PriviRa2ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.PriviRa2ÖffnenToolStripMenuItem.Text = "PriviRa2 öffnen"
        '
        'WebmanagerToolStripMenuItem
        '
        Me.WebmanagerToolStripMenuItem.Name = "WebmanagerToolStripMenuItem"
        Me.WebmanagerToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.WebmanagerToolStripMenuItem.Text = "Webmanager öffnen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(266, 6)
        '
        'PriviRa2DienstToolStripMenuItem
        '
        Me.PriviRa2DienstToolStripMenuItem.Name = "PriviRa2DienstToolStripMenuItem"
        Me.PriviRa2DienstToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.PriviRa2DienstToolStripMenuItem.Text = "PriviRaService starten / beenden"
        '
        'PriviRa2WebDienstToolStripMenuItem
        '
        Me.PriviRa2WebDienstToolStripMenuItem.Name = "PriviRa2WebDienstToolStripMenuItem"
        Me.PriviRa2WebDienstToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.PriviRa2WebDienstToolStripMenuItem.Text = "PriviRaWebService starten / beenden"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(266, 6)
        '
        'LorroTraManagerBeendenToolStripMenuItem
        '
        Me.LorroTraManagerBeendenToolStripMenuItem.Name = "LorroTraManagerBeendenToolStripMenuItem"
        Me.LorroTraManagerBeendenToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.LorroTraManagerBeendenToolStripMenuItem.Text = "LorroTra-Manager beenden"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaskmanagerInInfoToolStripMenuItem, Me.PriviRa2ÖffnenToolStripMenuItem1, Me.ToolStripSeparator4, Me.LorroTraManagerBeendenToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.ShowItemToolTips = True
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(270, 76)
        '
        'TaskmanagerInInfoToolStripMenuItem
        '
        Me.TaskmanagerInInfoToolStripMenuItem.Name = "TaskmanagerInInfoToolStripMenuItem"
        Me.TaskmanagerInInfoToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.TaskmanagerInInfoToolStripMenuItem.Text = "Taskmanager in Infobereich"
        '
        'PriviRa2ÖffnenToolStripMenuItem1
        '
        Me.PriviRa2ÖffnenToolStripMenuItem1.Name = "PriviRa2ÖffnenToolStripMenuItem1"
        Me.PriviRa2ÖffnenToolStripMenuItem1.Size = New System.Drawing.Size(269, 22)
        Me.PriviRa2ÖffnenToolStripMenuItem1.Text = "PriviRa2 öffnen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(266, 6)
        '
        'LorroTraManagerBeendenToolStripMenuItem1
        '
        Me.LorroTraManagerBeendenToolStripMenuItem1.Name = "LorroTraManagerBeendenToolStripMenuItem1"
        Me.LorroTraManagerBeendenToolStripMenuItem1.Size = New System.Drawing.Size(269, 22)
        Me.LorroTraManagerBeendenToolStripMenuItem1.Text = "LorroTra-Manager beenden"
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.Text = "PriviRa2 Systemüberwachung"
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 30000
        '
        'Timer5
        '
        Me.Timer5.Interval = 200
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 10000
        '
        'Timer7
        '
        Me.Timer7.Enabled = True
        Me.Timer7.Interval = 10000
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.BackgroundImage = Global.LorroTra.My.Resources.Resources.priviraico_grau_png
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(44, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.BackgroundImage = Global.LorroTra.My.Resources.Resources.priviraico_taskmanagerico_grau
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(84, 17)
        Me.Label1.Text = "PriviRaService"
        Me.Label1.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(200, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 36)
        Me.Button5.Text = ""
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.BackgroundImage = Global.LorroTra.My.Resources.Resources.Cancel16x16
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button5.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(246, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 26)
        Me.Button4.Text = "Neustart"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button4, "PriviRaService neu starten")
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(322, 16)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Visible = False
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "PriviRaService ist beendet")
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.BackgroundImage = Global.LorroTra.My.Resources.Resources.webserver_grau_png
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(44, 48)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.BackgroundImage = Global.LorroTra.My.Resources.Resources.webserver_grau_png
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 57)
        Me.Label2.Text = "PriviRaWebService"
        Me.Label2.TabIndex = 8
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(200, 46)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 36)
        Me.Button6.Text = ""
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.BackgroundImage = Global.LorroTra.My.Resources.Resources.Cancel16x16
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button6.TabIndex = 9
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(252, 56)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.BackgroundImage = Global.LorroTra.My.Resources.Resources.webserver_access_grau16
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(322, 56)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Visible = False
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "PriviRaWebService ist beendet")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(360, 12)
        Me.Label5.Text = "CPU / RAM:"
        Me.Label5.Visible = False
        Me.Label5.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(440, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 30)
        Me.Label4.Text = ""
        Me.Label4.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(360, 57)
        Me.Label3.Text = "Intervall (Sek.):"
        Me.Label3.TabIndex = 14
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(470, 53)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(50, 21)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Intervall der Dienststatus Abfrage in Sekunden")
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "5", "10", "15", "30", "60"})
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(526, 52)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 23)
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Button3, "Info zum Intervall")
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(8, 96)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.TabIndex = 17
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "PriviRa2 öffnen")
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(30, 96)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.TabIndex = 18
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "Log (acs_log.dat) öffnen")
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(60, 90)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(160, 28)
        Me.PictureBox14.BackgroundImage = Global.LorroTra.My.Resources.Resources.privira2_banner_klein_sw
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox14.TabIndex = 19
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "Zur Homepage")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(356, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.Text = "Ausblenden"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button1, "LorroTra-Manager in den Infobereich (System Tray) verkleinern")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(462, 92)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 26)
        Me.Button2.Text = "Beenden"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button2, "LorroTra-Manager beenden")
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(570, 97)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.TabIndex = 22
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Ansicht vergrößern")
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(570, 97)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.TabIndex = 23
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Ansicht verkleinern")
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(8, 130)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Info zu Fehlerspeicher, EventLog und Alarmmeldung")
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(30, 128)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(270, 20)
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Fehlerspeicher (letzte Fehlermeldung)")
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(306, 130)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.BackgroundImage = Global.LorroTra.My.Resources.Resources.reload_icon_black_90grad3_16
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox12.TabIndex = 26
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "Fehlerspeicher sofort aktualisieren")
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 182)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.CheckBox1.Text = "Alarm Meldung anzeigen!"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Alarm Meldung vom Fehlerspeicher im Infobereich anzeigen")
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(4, 203)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(246, 2)
        Me.GroupBox5.BackColor = System.Drawing.Color.Gray
        Me.GroupBox5.Visible = False
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(8, 206)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(210, 18)
        Me.CheckBox2.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox2.Text = "PriviRaService überwachen"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.TabIndex = 29
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(222, 204)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 22)
        Me.Button8.Text = "?"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.TabIndex = 30
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(4, 226)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(246, 2)
        Me.GroupBox6.BackColor = System.Drawing.Color.Gray
        Me.GroupBox6.Visible = False
        Me.GroupBox6.TabIndex = 31
        Me.GroupBox6.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(4, 227)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(246, 2)
        Me.GroupBox3.BackColor = System.Drawing.Color.Gray
        Me.GroupBox3.Visible = False
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 230)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(210, 18)
        Me.CheckBox3.ForeColor = System.Drawing.Color.DimGray
        Me.CheckBox3.Text = "PriviRaWebService überwachen"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.TabIndex = 33
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(222, 228)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 22)
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.TabIndex = 34
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(4, 250)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(246, 2)
        Me.GroupBox4.BackColor = System.Drawing.Color.Gray
        Me.GroupBox4.Visible = False
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(350, 130)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox15.BackgroundImage = Global.LorroTra.My.Resources.Resources.event_error_icon_16
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox15.TabIndex = 36
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "Dienst EventLog anzeigen")
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(372, 130)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox16.BackgroundImage = Global.LorroTra.My.Resources.Resources.event_error_icon_16
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox16.TabIndex = 37
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, "WebDienst EventLog anzeigen")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label_event_dienst)
        Me.Panel12.Controls.Add(Me.PictureBox17)
        Me.Panel12.Location = New System.Drawing.Point(254, 180)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(312, 34)
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Visible = False
        Me.Panel12.TabIndex = 38
        '
        'Label_event_dienst
        '
        Me.Label_event_dienst.Location = New System.Drawing.Point(2, 1)
        Me.Label_event_dienst.Name = "Label_event_dienst"
        Me.Label_event_dienst.Size = New System.Drawing.Size(286, 30)
        Me.Label_event_dienst.Text = ""
        Me.Label_event_dienst.TabIndex = 39
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(292, 2)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox17.BackgroundImage = Global.LorroTra.My.Resources.Resources.x_mini
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox17.TabIndex = 40
        Me.PictureBox17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox17, "Dienst EventLog zurücksetzen")
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(570, 180)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Visible = False
        Me.PictureBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox20.TabIndex = 41
        Me.PictureBox20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox20, "EventLog Beschreibung")
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label_event_webdienst)
        Me.Panel13.Controls.Add(Me.PictureBox18)
        Me.Panel13.Location = New System.Drawing.Point(254, 216)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(312, 34)
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Visible = False
        Me.Panel13.TabIndex = 42
        '
        'Label_event_webdienst
        '
        Me.Label_event_webdienst.Location = New System.Drawing.Point(2, 1)
        Me.Label_event_webdienst.Name = "Label_event_webdienst"
        Me.Label_event_webdienst.Size = New System.Drawing.Size(286, 30)
        Me.Label_event_webdienst.Text = ""
        Me.Label_event_webdienst.TabIndex = 43
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(292, 2)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox18.BackgroundImage = Global.LorroTra.My.Resources.Resources.x_mini
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox18.TabIndex = 44
        Me.PictureBox18.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox18, "WebDienst EventLog zurücksetzen")
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(570, 216)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Visible = False
        Me.PictureBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox19.TabIndex = 45
        Me.PictureBox19.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox19, "EventLog Beschreibung")
        '
        'frmStart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(594, 254)
        Me.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.PictureBox19)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmStart"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LorroTra / Dienst Manager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LorroTraManagerMaximierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PriviRa2ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LorroTraManagerBeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskmanagerInInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriviRa2ÖffnenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LorroTraManagerBeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
End Class
