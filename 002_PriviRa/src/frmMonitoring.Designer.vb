Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonDienst10 = New System.Windows.Forms.Button()
        Me.ButtonDienst9 = New System.Windows.Forms.Button()
        Me.ButtonDienst8 = New System.Windows.Forms.Button()
        Me.ButtonDienst7 = New System.Windows.Forms.Button()
        Me.ButtonDienst6 = New System.Windows.Forms.Button()
        Me.ButtonDienst5 = New System.Windows.Forms.Button()
        Me.ButtonDienst4 = New System.Windows.Forms.Button()
        Me.ButtonDienst3 = New System.Windows.Forms.Button()
        Me.ButtonDienst2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonDienst1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBoxDienst10 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst10 = New System.Windows.Forms.CheckBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst10 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst10 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst10 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_10OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst10 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst10 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst10 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst10 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst10 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst10 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst10 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst9 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst9 = New System.Windows.Forms.CheckBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst9 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst9 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst9 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_9OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst9 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst9 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst9 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst9 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst9 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst9 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst9 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst8 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst8 = New System.Windows.Forms.CheckBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst8 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst8 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst8 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_8OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst8 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst8 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst8 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst8 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst8 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst8 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst8 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst7 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst7 = New System.Windows.Forms.CheckBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst7 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst7 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst7 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_7OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst7 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst7 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst7 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst7 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst7 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst7 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst7 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst6 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst6 = New System.Windows.Forms.CheckBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst6 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst6 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst6 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_6OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst6 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst6 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst6 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst6 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst6 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst5 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst5 = New System.Windows.Forms.CheckBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst5 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst5 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst5 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_5OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst5 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst5 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst5 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst5 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst5 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst4 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst4 = New System.Windows.Forms.CheckBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst4 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst4 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst4 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_4OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst4 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst4 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst4 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst4 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst4 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst3 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst3 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst3 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst3 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_3OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst3 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst3 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst3 = New System.Windows.Forms.Button()
        Me.CheckBoxDienst3 = New System.Windows.Forms.CheckBox()
        Me.PictureBoxPauseDienst3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst3 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDienst2 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst2 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst2 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst2 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_2OK = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst2 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst2 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst2 = New System.Windows.Forms.Button()
        Me.PictureBoxPauseDienst2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStoppDienst2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst2 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxDienst2 = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDienst1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBoxRestartDienst1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSoDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSaDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFrDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDoDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMiDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiDienst1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMoDienst1 = New System.Windows.Forms.CheckBox()
        Me.PictureCancelDienst1 = New System.Windows.Forms.PictureBox()
        Me.PictureWarningDienst1 = New System.Windows.Forms.PictureBox()
        Me.PictureDienst_1OK = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPauseDienst1 = New System.Windows.Forms.PictureBox()
        Me.ButtonStartDienst1 = New System.Windows.Forms.Button()
        Me.ButtonStoppDienst1 = New System.Windows.Forms.Button()
        Me.ButtonRestartDienst1 = New System.Windows.Forms.Button()
        Me.PictureBoxStoppDienst1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRunDienst1 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxDienst1 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUpdatesSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogAnsehenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ACS2TaskmanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProduktInfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PriviRa2HandbuchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQPriviRa2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuadaZoImInternetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2BestellenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACSynchro2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirewallToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACSynchro2ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUpgradeSuchenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogAnsehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProduktInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuadaZoImInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriviRa2BestellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACSynchro2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirewallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxCPU_auslastung = New System.Windows.Forms.CheckBox()
        Me.LabelCPUAuslastung = New System.Windows.Forms.Label()
        Me.LabelCPUAuslastung_aktuell = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxMemoryFree = New System.Windows.Forms.CheckBox()
        Me.LabelMemoryFree = New System.Windows.Forms.Label()
        Me.LabelMemoryFree_aktuell = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.CheckBoxConnect = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelCount = New System.Windows.Forms.Label()
        Me.LabelSelectIndex = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader42 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStripFilemonitoring = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EintragLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleEinträgeLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelSelectIndex2 = New System.Windows.Forms.Label()
        Me.LabelCount2 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStripOrdnermonitoring = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EintragLöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleEinträgeLöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelSelectIndex3 = New System.Windows.Forms.Label()
        Me.LabelCount3 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStripLaufwerkmonitoring = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EintragLöschenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleEinträgeLöschenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel_fernwartung_demo = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label_mac = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label_combobox_konto_select = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ComboBox_konto = New System.Windows.Forms.ComboBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1_host_remot = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStripNetmonitoring_listview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FernwartungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EintragLöschenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleEinträgeLöschenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelSelectIndex4 = New System.Windows.Forms.Label()
        Me.LabelCount4 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBoxConnect = New System.Windows.Forms.PictureBox()
        Me.LabelConnect = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Memory_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CPU_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelCount5 = New System.Windows.Forms.Label()
        Me.LabelSelectIndex5 = New System.Windows.Forms.Label()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStripDateisystem = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EintragLöschenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlleEinträgeLöschenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelWerbung = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelWerbung2 = New System.Windows.Forms.Panel()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PanelWerbung3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxDienst10.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureCancelDienst10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_10OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst9.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureCancelDienst9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_9OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureCancelDienst8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_8OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureCancelDienst7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_7OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureCancelDienst6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_6OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureCancelDienst5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_5OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureCancelDienst4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_4OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureCancelDienst3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_3OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureCancelDienst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_2OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDienst1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureCancelDienst1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureWarningDienst1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureDienst_1OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPauseDienst1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStoppDienst1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRunDienst1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripFilemonitoring.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripOrdnermonitoring.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripLaufwerkmonitoring.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel_fernwartung_demo.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripNetmonitoring_listview.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Memory_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CPU_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDateisystem.SuspendLayout()
        Me.PanelWerbung.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWerbung2.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWerbung3.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonDienst10)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst9)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst8)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst7)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst6)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst5)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst4)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst3)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ButtonDienst1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst10)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst9)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst8)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst7)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst6)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst5)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst4)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst3)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst2)
        Me.GroupBox1.Controls.Add(Me.GroupBoxDienst1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 360)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Windows - Dienst - Überwachung"
        '
        'ButtonDienst10
        '
        Me.ButtonDienst10.BackColor = System.Drawing.Color.White
        Me.ButtonDienst10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst10.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst10.Location = New System.Drawing.Point(260, 339)
        Me.ButtonDienst10.Name = "ButtonDienst10"
        Me.ButtonDienst10.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst10.TabIndex = 45
        Me.ButtonDienst10.UseVisualStyleBackColor = False
        '
        'ButtonDienst9
        '
        Me.ButtonDienst9.BackColor = System.Drawing.Color.White
        Me.ButtonDienst9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst9.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst9.Location = New System.Drawing.Point(260, 280)
        Me.ButtonDienst9.Name = "ButtonDienst9"
        Me.ButtonDienst9.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst9.TabIndex = 44
        Me.ButtonDienst9.UseVisualStyleBackColor = False
        '
        'ButtonDienst8
        '
        Me.ButtonDienst8.BackColor = System.Drawing.Color.White
        Me.ButtonDienst8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst8.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst8.Location = New System.Drawing.Point(260, 221)
        Me.ButtonDienst8.Name = "ButtonDienst8"
        Me.ButtonDienst8.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst8.TabIndex = 43
        Me.ButtonDienst8.UseVisualStyleBackColor = False
        '
        'ButtonDienst7
        '
        Me.ButtonDienst7.BackColor = System.Drawing.Color.White
        Me.ButtonDienst7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst7.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst7.Location = New System.Drawing.Point(260, 162)
        Me.ButtonDienst7.Name = "ButtonDienst7"
        Me.ButtonDienst7.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst7.TabIndex = 42
        Me.ButtonDienst7.UseVisualStyleBackColor = False
        '
        'ButtonDienst6
        '
        Me.ButtonDienst6.BackColor = System.Drawing.Color.White
        Me.ButtonDienst6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst6.Location = New System.Drawing.Point(260, 103)
        Me.ButtonDienst6.Name = "ButtonDienst6"
        Me.ButtonDienst6.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst6.TabIndex = 41
        Me.ButtonDienst6.UseVisualStyleBackColor = False
        '
        'ButtonDienst5
        '
        Me.ButtonDienst5.BackColor = System.Drawing.Color.White
        Me.ButtonDienst5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst5.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst5.Location = New System.Drawing.Point(251, 298)
        Me.ButtonDienst5.Name = "ButtonDienst5"
        Me.ButtonDienst5.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst5.TabIndex = 40
        Me.ButtonDienst5.UseVisualStyleBackColor = False
        '
        'ButtonDienst4
        '
        Me.ButtonDienst4.BackColor = System.Drawing.Color.White
        Me.ButtonDienst4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst4.Location = New System.Drawing.Point(251, 239)
        Me.ButtonDienst4.Name = "ButtonDienst4"
        Me.ButtonDienst4.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst4.TabIndex = 39
        Me.ButtonDienst4.UseVisualStyleBackColor = False
        '
        'ButtonDienst3
        '
        Me.ButtonDienst3.BackColor = System.Drawing.Color.White
        Me.ButtonDienst3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst3.Location = New System.Drawing.Point(251, 180)
        Me.ButtonDienst3.Name = "ButtonDienst3"
        Me.ButtonDienst3.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst3.TabIndex = 38
        Me.ButtonDienst3.UseVisualStyleBackColor = False
        '
        'ButtonDienst2
        '
        Me.ButtonDienst2.BackColor = System.Drawing.Color.White
        Me.ButtonDienst2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst2.Location = New System.Drawing.Point(251, 121)
        Me.ButtonDienst2.Name = "ButtonDienst2"
        Me.ButtonDienst2.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst2.TabIndex = 37
        Me.ButtonDienst2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(322, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'ButtonDienst1
        '
        Me.ButtonDienst1.BackColor = System.Drawing.Color.White
        Me.ButtonDienst1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDienst1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDienst1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ButtonDienst1.Location = New System.Drawing.Point(251, 62)
        Me.ButtonDienst1.Name = "ButtonDienst1"
        Me.ButtonDienst1.Size = New System.Drawing.Size(14, 10)
        Me.ButtonDienst1.TabIndex = 17
        Me.ButtonDienst1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Image = My.Resources.Resources.process_add24x24
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(6, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(512, 31)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Windows - Dienste zur Überwachung hinzufügen oder entfernen..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBoxDienst10
        '
        Me.GroupBoxDienst10.Controls.Add(Me.Panel10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureCancelDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureWarningDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureDienst_10OK)
        Me.GroupBoxDienst10.Controls.Add(Me.ButtonStartDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.ButtonStoppDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.ButtonRestartDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.CheckBoxDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureBoxPauseDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureBoxStoppDienst10)
        Me.GroupBoxDienst10.Controls.Add(Me.PictureBoxRunDienst10)
        Me.GroupBoxDienst10.Location = New System.Drawing.Point(273, 292)
        Me.GroupBoxDienst10.Name = "GroupBoxDienst10"
        Me.GroupBoxDienst10.Size = New System.Drawing.Size(246, 57)
        Me.GroupBoxDienst10.TabIndex = 15
        Me.GroupBoxDienst10.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.CheckBoxRestartDienst10)
        Me.Panel10.Controls.Add(Me.ComboBox10)
        Me.Panel10.Controls.Add(Me.CheckBoxSoDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxSaDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxFrDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxDoDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxMiDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxDiDienst10)
        Me.Panel10.Controls.Add(Me.CheckBoxMoDienst10)
        Me.Panel10.Location = New System.Drawing.Point(0, 8)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(0, 52)
        Me.Panel10.TabIndex = 26
        '
        'CheckBoxRestartDienst10
        '
        Me.CheckBoxRestartDienst10.AutoSize = True
        Me.CheckBoxRestartDienst10.Location = New System.Drawing.Point(3, 5)
        Me.CheckBoxRestartDienst10.Name = "CheckBoxRestartDienst10"
        Me.CheckBoxRestartDienst10.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRestartDienst10.TabIndex = 37
        Me.CheckBoxRestartDienst10.Text = "Restart Plan aktiv"
        Me.ToolTip1.SetToolTip(Me.CheckBoxRestartDienst10, "Zeitplan um den Dienst zu restarten.")
        Me.CheckBoxRestartDienst10.UseVisualStyleBackColor = True
        '
        'ComboBox10
        '
        Me.ComboBox10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.ComboBox10.Location = New System.Drawing.Point(119, 3)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox10.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.ComboBox10, "Uhrzeit")
        '
        'CheckBoxSoDienst10
        '
        Me.CheckBoxSoDienst10.AutoSize = True
        Me.CheckBoxSoDienst10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxSoDienst10.Enabled = False
        Me.CheckBoxSoDienst10.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxSoDienst10.Location = New System.Drawing.Point(206, 28)
        Me.CheckBoxSoDienst10.Name = "CheckBoxSoDienst10"
        Me.CheckBoxSoDienst10.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSoDienst10.TabIndex = 34
        Me.CheckBoxSoDienst10.Text = "So"
        Me.CheckBoxSoDienst10.UseVisualStyleBackColor = False
        '
        'CheckBoxSaDienst10
        '
        Me.CheckBoxSaDienst10.AutoSize = True
        Me.CheckBoxSaDienst10.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSaDienst10.Enabled = False
        Me.CheckBoxSaDienst10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSaDienst10.Location = New System.Drawing.Point(172, 28)
        Me.CheckBoxSaDienst10.Name = "CheckBoxSaDienst10"
        Me.CheckBoxSaDienst10.Size = New System.Drawing.Size(39, 17)
        Me.CheckBoxSaDienst10.TabIndex = 33
        Me.CheckBoxSaDienst10.Text = "Sa"
        Me.CheckBoxSaDienst10.UseVisualStyleBackColor = False
        '
        'CheckBoxFrDienst10
        '
        Me.CheckBoxFrDienst10.AutoSize = True
        Me.CheckBoxFrDienst10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxFrDienst10.Enabled = False
        Me.CheckBoxFrDienst10.Location = New System.Drawing.Point(140, 28)
        Me.CheckBoxFrDienst10.Name = "CheckBoxFrDienst10"
        Me.CheckBoxFrDienst10.Size = New System.Drawing.Size(35, 17)
        Me.CheckBoxFrDienst10.TabIndex = 32
        Me.CheckBoxFrDienst10.Text = "Fr"
        Me.CheckBoxFrDienst10.UseVisualStyleBackColor = False
        '
        'CheckBoxDoDienst10
        '
        Me.CheckBoxDoDienst10.AutoSize = True
        Me.CheckBoxDoDienst10.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDoDienst10.Enabled = False
        Me.CheckBoxDoDienst10.Location = New System.Drawing.Point(104, 28)
        Me.CheckBoxDoDienst10.Name = "CheckBoxDoDienst10"
        Me.CheckBoxDoDienst10.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxDoDienst10.TabIndex = 31
        Me.CheckBoxDoDienst10.Text = "Do"
        Me.CheckBoxDoDienst10.UseVisualStyleBackColor = False
        '
        'CheckBoxMiDienst10
        '
        Me.CheckBoxMiDienst10.AutoSize = True
        Me.CheckBoxMiDienst10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxMiDienst10.Enabled = False
        Me.CheckBoxMiDienst10.Location = New System.Drawing.Point(71, 28)
        Me.CheckBoxMiDienst10.Name = "CheckBoxMiDienst10"
        Me.CheckBoxMiDienst10.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxMiDienst10.TabIndex = 30
        Me.CheckBoxMiDienst10.Text = "Mi"
        Me.CheckBoxMiDienst10.UseVisualStyleBackColor = False
        '
        'CheckBoxDiDienst10
        '
        Me.CheckBoxDiDienst10.AutoSize = True
        Me.CheckBoxDiDienst10.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxDiDienst10.Enabled = False
        Me.CheckBoxDiDienst10.Location = New System.Drawing.Point(38, 28)
        Me.CheckBoxDiDienst10.Name = "CheckBoxDiDienst10"
        Me.CheckBoxDiDienst10.Size = New System.Drawing.Size(36, 17)
        Me.CheckBoxDiDienst10.TabIndex = 29
        Me.CheckBoxDiDienst10.Text = "Di"
        Me.CheckBoxDiDienst10.UseVisualStyleBackColor = False

        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
    End Sub
End Class
