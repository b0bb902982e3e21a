Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSoDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSaDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFrDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMiDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDiDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoDienst7 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonDienst8 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxRestartDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSoDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSaDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFrDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMiDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDiDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoDienst8 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxRestartDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSoDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSaDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFrDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMiDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDiDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoDienst9 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonDienst9 As System.Windows.Forms.Button
    Friend WithEvents ButtonDienst10 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxRestartDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSoDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSaDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFrDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMiDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDiDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMoDienst10 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuadaZoImInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ACSynchro2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriviRa2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirewallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriviRa2BestellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelWerbung As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader

End Class
