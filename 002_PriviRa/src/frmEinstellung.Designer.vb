Partial Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER 
    'MAY BE MODIFIED USING THE WINDOWS FORM DESIGNER. 
    'DO NOT MODIFY USING THE CODE EDITOR. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellung))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button60 = New System.Windows.Forms.Button
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.SoCheck = New System.Windows.Forms.CheckBox
        Me.SaCheck = New System.Windows.Forms.CheckBox
        Me.FrCheck = New System.Windows.Forms.CheckBox
        Me.DoCheck = New System.Windows.Forms.CheckBox
        Me.MiCheck = New System.Windows.Forms.CheckBox
        Me.DiCheck = New System.Windows.Forms.CheckBox
        Me.MoCheck = New System.Windows.Forms.CheckBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button22 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NachUpdatesSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ZurückToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogAnsehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ACS2TaskmanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ProduktInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PriviRa2HandbuchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BugReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FAQPriviRa2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.LabelSelectText = New System.Windows.Forms.Label
        Me.LabelCount = New System.Windows.Forms.Label
        Me.LabelSelectIndex = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button61 = New System.Windows.Forms.Button
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.TextBoxEmailserver = New System.Windows.Forms.TextBox
        Me.TextBoxAbsender = New System.Windows.Forms.TextBox
        Me.Button39 = New System.Windows.Forms.Button
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.ComboBoxPriority = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBoxTimeout = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxPort = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxNachrichtentext = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxBetreff = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxForm = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxPassword = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxUsername = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.PictureBox_demoversion = New System.Windows.Forms.PictureBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.Label134 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Button57 = New System.Windows.Forms.Button
        Me.TextBox_alarmtext_email_Systemprotokoll_2 = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_Systemprotokoll_1 = New System.Windows.Forms.TextBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabControl6 = New System.Windows.Forms.TabControl
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.Label130 = New System.Windows.Forms.Label
        Me.TextBox_Warnung1_text_email_Datei = New System.Windows.Forms.TextBox
        Me.Button55 = New System.Windows.Forms.Button
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.Label131 = New System.Windows.Forms.Label
        Me.TextBox_Warnung2_text_email_Datei = New System.Windows.Forms.TextBox
        Me.Button56 = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TextBox_alarmtext_email_datei_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_datei_2 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_datei_4 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_datei_3 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Button28 = New System.Windows.Forms.Button
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Label128 = New System.Windows.Forms.Label
        Me.TextBox_Warnung1_text_email_Ordner = New System.Windows.Forms.TextBox
        Me.Button53 = New System.Windows.Forms.Button
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.Label129 = New System.Windows.Forms.Label
        Me.TextBox_Warnung2_text_email_Ordner = New System.Windows.Forms.TextBox
        Me.Button54 = New System.Windows.Forms.Button
        Me.TextBox_alarmtext_email_Ordner_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Ordner_2 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_Ordner_4 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Ordner_3 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Button30 = New System.Windows.Forms.Button
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.Label90 = New System.Windows.Forms.Label
        Me.TextBox_Warnung1_text_email_Laufwek = New System.Windows.Forms.TextBox
        Me.Button51 = New System.Windows.Forms.Button
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.Label127 = New System.Windows.Forms.Label
        Me.TextBox_Warnung2_text_email_Laufwek = New System.Windows.Forms.TextBox
        Me.Button52 = New System.Windows.Forms.Button
        Me.TextBox_alarmtext_email_Laufwek_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Laufwek_2 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_Laufwek_4 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Laufwek_3 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Button31 = New System.Windows.Forms.Button
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Button32 = New System.Windows.Forms.Button
        Me.TextBox_alarmtext_email_Netzwerk_4 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Netzwerk_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Netzwerk_2 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_Netzwerk_5 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_Netzwerk_3 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TextBox_alarmtext_email_CPU_4 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_CPU_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_CPU_2 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_CPU_3 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Button40 = New System.Windows.Forms.Button
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.TextBox_alarmtext_email_RAM_4 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_RAM_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_RAM_2 = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_RAM_3 = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Button41 = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TextBox_alarmtext_email_dienst_deaktiv_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_deaktiv_2 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_dienst_deaktiv_4 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_deaktiv_3 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.TextBox_alarmtext_email_dienst_restart_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_restart_2 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_dienst_restart_4 = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_restart_3 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Button36 = New System.Windows.Forms.Button
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TextBox_alarmtext_email_dienst_beendet_1 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_beendet_2 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox_alarmtext_email_dienst_beendet_4 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox_alarmtext_email_dienst_beendet_3 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Button45 = New System.Windows.Forms.Button
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.LabelCount5 = New System.Windows.Forms.Label
        Me.LabelSelectIndex5 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.LabelBenutzername = New System.Windows.Forms.Label
        Me.LabelDomänName = New System.Windows.Forms.Label
        Me.LabelCPUName = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.CheckBoxBenutzer = New System.Windows.Forms.CheckBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.Button38 = New System.Windows.Forms.Button
        Me.CheckBoxWebserverEx = New System.Windows.Forms.CheckBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.LabelDefaultPage = New System.Windows.Forms.Label
        Me.LabelWebRoot = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label138 = New System.Windows.Forms.Label
        Me.Button63 = New System.Windows.Forms.Button
        Me.Button62 = New System.Windows.Forms.Button
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Button59 = New System.Windows.Forms.Button
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Button58 = New System.Windows.Forms.Button
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label_Uptime = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button49 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelWerbung2 = New System.Windows.Forms.Panel
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Button64 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox_demoversion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWerbung2.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button60)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.GroupBox17)
        Me.GroupBox1.Controls.Add(Me.Label135)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.Button37)
        Me.GroupBox1.Controls.Add(Me.Button34)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.SoCheck)
        Me.GroupBox1.Controls.Add(Me.SaCheck)
        Me.GroupBox1.Controls.Add(Me.FrCheck)
        Me.GroupBox1.Controls.Add(Me.DoCheck)
        Me.GroupBox1.Controls.Add(Me.MiCheck)
        Me.GroupBox1.Controls.Add(Me.DiCheck)
        Me.GroupBox1.Controls.Add(Me.MoCheck)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Button25)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(383, 331)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Überwachung"
        '
        'Button60
        '
        Me.Button60.BackgroundImage = My.Resources.Resources.man_icon__16png
        Me.Button60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button60.Location = New System.Drawing.Point(131, 164)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(23, 23)
        Me.Button60.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.Button60, "Benutzer für Dienstanmeldung auswählen")
        Me.Button60.UseVisualStyleBackColor = True
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(156, 165)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox10.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.ComboBox10, "Benutzerkonto auswählen...")
        Me.ComboBox10.Visible = False
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox17.Location = New System.Drawing.Point(309, 114)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(6, 2)
        Me.GroupBox17.TabIndex = 55
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "GroupBox17"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label135.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label135.Location = New System.Drawing.Point(314, 107)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(53, 15)
        Me.Label135.TabIndex = 54
        Me.Label135.Text = "Label135"
        Me.ToolTip1.SetToolTip(Me.Label135, "Umwandlung in Minuten und Sekunden")
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(156, 166)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(66, 20)
        Me.TextBox2.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Benutzername (Domäne Benutzer oder Lokaler Benutzer, Beispiel: meinDomäne\Benutzer" & _
                "name oder Computername\Benutzername) für den Dienstanmeldung.")
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Black
        Me.Label101.ForeColor = System.Drawing.Color.Lime
        Me.Label101.Location = New System.Drawing.Point(267, 7)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(115, 15)
        Me.Label101.TabIndex = 53
        Me.Label101.Text = "Bitte warten..."
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button37
        '
        Me.Button37.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button37.Location = New System.Drawing.Point(231, 15)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(23, 23)
        Me.Button37.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.Button37, "Hilfe Betreff Systemüberwachung aktivieren/deaktivieren.")
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button34.Location = New System.Drawing.Point(314, 52)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(23, 23)
        Me.Button34.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.Button34, "Hilfe Betreff Wochenplan der Systemüberwachung.")
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Überwachung Wochenplan"
        '
        'SoCheck
        '
        Me.SoCheck.AutoSize = True
        Me.SoCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.SoCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoCheck.Location = New System.Drawing.Point(271, 55)
        Me.SoCheck.Name = "SoCheck"
        Me.SoCheck.Size = New System.Drawing.Size(39, 17)
        Me.SoCheck.TabIndex = 49
        Me.SoCheck.Text = "So"
        Me.ToolTip1.SetToolTip(Me.SoCheck, "Sonntag")
        Me.SoCheck.UseVisualStyleBackColor = False
        '
        'SaCheck
        '
        Me.SaCheck.AutoSize = True
        Me.SaCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.SaCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaCheck.Location = New System.Drawing.Point(226, 55)
        Me.SaCheck.Name = "SaCheck"
        Me.SaCheck.Size = New System.Drawing.Size(39, 17)
        Me.SaCheck.TabIndex = 48
        Me.SaCheck.Text = "Sa"
        Me.ToolTip1.SetToolTip(Me.SaCheck, "Samstag")
        Me.SaCheck.UseVisualStyleBackColor = False
        '
        'FrCheck
        '
        Me.FrCheck.AutoSize = True
        Me.FrCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.FrCheck.ForeColor = System.Drawing.Color.RoyalBlue
        Me.FrCheck.Location = New System.Drawing.Point(185, 55)
        Me.FrCheck.Name = "FrCheck"
        Me.FrCheck.Size = New System.Drawing.Size(35, 17)
        Me.FrCheck.TabIndex = 47
        Me.FrCheck.Text = "Fr"
        Me.ToolTip1.SetToolTip(Me.FrCheck, "Freitag")
        Me.FrCheck.UseVisualStyleBackColor = False
        '
        'DoCheck
        '
        Me.DoCheck.AutoSize = True
        Me.DoCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.DoCheck.ForeColor = System.Drawing.Color.RoyalBlue
        Me.DoCheck.Location = New System.Drawing.Point(141, 55)
        Me.DoCheck.Name = "DoCheck"
        Me.DoCheck.Size = New System.Drawing.Size(40, 17)
        Me.DoCheck.TabIndex = 46
        Me.DoCheck.Text = "Do"
        Me.ToolTip1.SetToolTip(Me.DoCheck, "Donnerstag")
        Me.DoCheck.UseVisualStyleBackColor = False
        '
        'MiCheck
        '
        Me.MiCheck.AutoSize = True
        Me.MiCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.MiCheck.ForeColor = System.Drawing.Color.RoyalBlue
        Me.MiCheck.Location = New System.Drawing.Point(98, 55)
        Me.MiCheck.Name = "MiCheck"
        Me.MiCheck.Size = New System.Drawing.Size(37, 17)
        Me.MiCheck.TabIndex = 45
        Me.MiCheck.Text = "Mi"
        Me.ToolTip1.SetToolTip(Me.MiCheck, "Mittwoch")
        Me.MiCheck.UseVisualStyleBackColor = False
        '
        'DiCheck
        '
        Me.DiCheck.AutoSize = True
        Me.DiCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.DiCheck.ForeColor = System.Drawing.Color.RoyalBlue
        Me.DiCheck.Location = New System.Drawing.Point(56, 55)
        Me.DiCheck.Name = "DiCheck"
        Me.DiCheck.Size = New System.Drawing.Size(36, 17)
        Me.DiCheck.TabIndex = 44
        Me.DiCheck.Text = "Di"
        Me.ToolTip1.SetToolTip(Me.DiCheck, "Dienstag")
        Me.DiCheck.UseVisualStyleBackColor = False
        '
        'MoCheck
        '
        Me.MoCheck.AutoSize = True
        Me.MoCheck.BackColor = System.Drawing.Color.Gainsboro
        Me.MoCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoCheck.ForeColor = System.Drawing.Color.RoyalBlue
        Me.MoCheck.Location = New System.Drawing.Point(7, 55)
        Me.MoCheck.Name = "MoCheck"
        Me.MoCheck.Size = New System.Drawing.Size(41, 17)
        Me.MoCheck.TabIndex = 43
        Me.MoCheck.Text = "Mo"
        Me.ToolTip1.SetToolTip(Me.MoCheck, "Montag")
        Me.MoCheck.UseVisualStyleBackColor = False
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(143, 130)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(168, 13)
        Me.Label100.TabIndex = 33
        Me.Label100.Text = "Meldungen zurücksetzen nach(h):"
        '
        'ComboBox5
        '
        Me.ComboBox5.DisplayMember = "10"
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.ComboBox5.Location = New System.Drawing.Point(311, 130)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(41, 21)
        Me.ComboBox5.TabIndex = 32
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(2, 150)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(220, 13)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Überwachungsdienst - Anmeldeinformationen"
        '
        'Button25
        '
        Me.Button25.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.Location = New System.Drawing.Point(354, 164)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(23, 23)
        Me.Button25.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button25, "Hilfe Betreff Anmeldeinformationen.")
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(228, 169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Passwort:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(284, 166)
        Me.TextBox3.MaxLength = 0
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.Size = New System.Drawing.Size(66, 20)
        Me.TextBox3.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Passwort für den Dienstanmeldung.")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(80, 170)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Benutzer:"
        '
        'ComboBox4
        '
        Me.ComboBox4.DisplayMember = "10"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"LocalSystem", "User"})
        Me.ComboBox4.Location = New System.Drawing.Point(6, 166)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(59, 21)
        Me.ComboBox4.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.ComboBox4, "Systemaccount oder Benutzeraccount")
        '
        'Button12
        '
        Me.Button12.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button12.Location = New System.Drawing.Point(354, 129)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(23, 23)
        Me.Button12.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button12, "Hilfe Betreff Anzahl gleiche Meldungen und zurücksetzen.")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(121, 126)
        Me.TextBox1.MaxLength = 3
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(22, 20)
        Me.TextBox1.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TextBox1, resources.GetString("TextBox1.ToolTip"))
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(2, 130)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Anz.gleiche Meldungen:"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Button22)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 194)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 126)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PriviRa - Überwachungsdienst (PriviRaService)"
        '
        'Button22
        '
        Me.Button22.BackgroundImage = My.Resources.Resources.help16x16
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button22.Location = New System.Drawing.Point(335, 82)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(24, 24)
        Me.Button22.TabIndex = 23
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(7, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(355, 4)
        Me.Panel1.TabIndex = 8
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(7, 46)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(355, 18)
        Me.ProgressBar1.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(139, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 37)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.AutoSize = True
        Me.Button5.Image = My.Resources.Resources.stop32x32
        Me.Button5.Location = New System.Drawing.Point(95, 82)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(38, 38)
        Me.Button5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button5, "Überwachungsdienst beenden.")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Image = My.Resources.Resources.pause32x32
        Me.Button4.Location = New System.Drawing.Point(51, 82)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(38, 38)
        Me.Button4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button4, "Überwachungsdienst pausieren.")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Image = My.Resources.Resources.play32x32
        Me.Button3.Location = New System.Drawing.Point(7, 82)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(38, 38)
        Me.Button3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button3, "Überwachungsdienst starten...")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(188, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(174, 21)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "PriviRa - Dienst deinstallieren"
        Me.ToolTip1.SetToolTip(Me.Button2, "Überwachungsdienst deinstallieren.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(7, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(174, 21)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "PriviRa - Dienst installieren"
        Me.ToolTip1.SetToolTip(Me.Button1, "Überwachungsdienst installieren:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn der Überwachungsdienst installiert ist" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "kann in der Verw" & _
                "altung vom Betriebssystem unter Dienste " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der Überwachungsdienst kontrolliert we" & _
                "rden.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(241, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Abfrage Intervall der Überwachung in Sekunden.:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DisplayMember = "10"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "180", "300", "600", "900", "1200", "1500", "1800", "2100", "2400", "2700", "3000", "3300", "3600", "3900", "4200", "4500", "4800", "5100", "5400", "5700", "6000", "6300", "6600", "6900", "7200", "7500", "7800", "8100", "8400", "8700", "9000", "9300", "9600", "9900", "10200", "10500", "10800", "14400", "18000", "21600"})
        Me.ComboBox1.Location = New System.Drawing.Point(246, 104)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Angabe in Sekunden")
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(7, 83)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(314, 17)
        Me.CheckBox2.TabIndex = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
