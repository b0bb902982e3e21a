<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComputerInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComputerInfo))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.LabelWindowsGUID = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.LabelWindowsOS = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.LabelWindowsverzeichnis = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.LabelMacRemote = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label_HostIP = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label_Systemtyp = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label_Hersteller = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelWindowsversion = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label_Benutzer = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label_WLaufzeit = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label_RAM_free = New System.Windows.Forms.Label()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label_RAM = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(899, 35)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(38, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Hersteller und Modell Angaben:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(38, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Host-IP Adresse:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(38, 291)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Physikalischer Arbeitsspeicher:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(38, 359)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Windows Laufzeit:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(38, 385)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 26)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Angemeldeter Benutzer am System:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 647.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox25, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelWindowsGUID, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox24, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox20, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelWindowsOS, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox19, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox16, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelWindowsverzeichnis, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox15, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox14, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMacRemote, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox13, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_HostIP, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox7, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_Systemtyp, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox9, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_Hersteller, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox8, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox6, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox18, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelWindowsversion, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox17, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox5, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_Benutzer, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox12, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox4, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_WLaufzeit, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox11, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox22, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_RAM_free, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox21, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox3, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_RAM, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox10, 3, 8)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 35)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(899, 415)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'PictureBox25
        '
        Me.PictureBox25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox25.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox25.Location = New System.Drawing.Point(867, 251)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox25.TabIndex = 26
        Me.PictureBox25.TabStop = False
        '
        'LabelWindowsGUID
        '
        Me.LabelWindowsGUID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelWindowsGUID.AutoSize = True
        Me.LabelWindowsGUID.Location = New System.Drawing.Point(218, 257)
        Me.LabelWindowsGUID.Name = "LabelWindowsGUID"
        Me.LabelWindowsGUID.Size = New System.Drawing.Size(72, 13)
        Me.LabelWindowsGUID.TabIndex = 26
        Me.LabelWindowsGUID.Text = "Bitte warten..."
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label14.Location = New System.Drawing.Point(38, 257)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Windows GUID:"
        '
        'PictureBox24
        '
        Me.PictureBox24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox24.BackgroundImage = Global.PriviRa.My.Resources.Resources.windows_ID_icon24
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox24.Location = New System.Drawing.Point(5, 251)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox24.TabIndex = 26
        Me.PictureBox24.TabStop = False
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(38, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "WindowsOS:"
        '
        'PictureBox20
        '
        Me.PictureBox20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox20.BackgroundImage = Global.PriviRa.My.Resources.Resources.system_windows_icon24
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox20.Location = New System.Drawing.Point(5, 176)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox20.TabIndex = 25
        Me.PictureBox20.TabStop = False
        '
        'LabelWindowsOS
        '
        Me.LabelWindowsOS.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelWindowsOS.AutoSize = True
        Me.LabelWindowsOS.Location = New System.Drawing.Point(218, 182)
        Me.LabelWindowsOS.Name = "LabelWindowsOS"
        Me.LabelWindowsOS.Size = New System.Drawing.Size(72, 13)
        Me.LabelWindowsOS.TabIndex = 25
        Me.LabelWindowsOS.Text = "Bitte warten..."
        '
        'PictureBox19
        '
        Me.PictureBox19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox19.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Location = New System.Drawing.Point(867, 176)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox19.TabIndex = 26
        Me.PictureBox19.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox16.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Location = New System.Drawing.Point(867, 142)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox16.TabIndex = 25
        Me.PictureBox16.TabStop = False
        '
        'LabelWindowsverzeichnis
        '
        Me.LabelWindowsverzeichnis.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelWindowsverzeichnis.AutoSize = True
        Me.LabelWindowsverzeichnis.Location = New System.Drawing.Point(218, 148)
        Me.LabelWindowsverzeichnis.Name = "LabelWindowsverzeichnis"
        Me.LabelWindowsverzeichnis.Size = New System.Drawing.Size(72, 13)
        Me.LabelWindowsverzeichnis.TabIndex = 24
        Me.LabelWindowsverzeichnis.Text = "Bitte warten..."
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(38, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Windowsverzeichnis:"
        '
        'PictureBox15
        '
        Me.PictureBox15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox15.BackgroundImage = Global.PriviRa.My.Resources.Resources.Windows_Ordner24_sw
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox15.Location = New System.Drawing.Point(5, 142)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox15.TabIndex = 24
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox14.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Location = New System.Drawing.Point(867, 39)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox14.TabIndex = 25
        Me.PictureBox14.TabStop = False
        '
        'LabelMacRemote
        '
        Me.LabelMacRemote.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelMacRemote.AutoSize = True
        Me.LabelMacRemote.Location = New System.Drawing.Point(218, 45)
        Me.LabelMacRemote.Name = "LabelMacRemote"
        Me.LabelMacRemote.Size = New System.Drawing.Size(72, 13)
        Me.LabelMacRemote.TabIndex = 21
        Me.LabelMacRemote.Text = "Bitte warten..."
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(38, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "MAC Adresse:"
        '
        'PictureBox13
        '
        Me.PictureBox13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox13.BackgroundImage = Global.PriviRa.My.Resources.Resources.nic_hardware_info_icon24
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox13.Location = New System.Drawing.Point(5, 39)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox13.TabIndex = 21
        Me.PictureBox13.TabStop = False
        '
        'Label_HostIP
        '
        Me.Label_HostIP.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_HostIP.AutoSize = True
        Me.Label_HostIP.Location = New System.Drawing.Point(218, 11)
        Me.Label_HostIP.Name = "Label_HostIP"
        Me.Label_HostIP.Size = New System.Drawing.Size(72, 13)
        Me.Label_HostIP.TabIndex = 18
        Me.Label_HostIP.Text = "Bitte warten..."
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox7.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(867, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox7.TabIndex = 23
        Me.PictureBox7.TabStop = False
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(38, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Systemtyp:"
        '
        'Label_Systemtyp
        '
        Me.Label_Systemtyp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_Systemtyp.AutoSize = True
        Me.Label_Systemtyp.Location = New System.Drawing.Point(218, 114)
        Me.Label_Systemtyp.Name = "Label_Systemtyp"
        Me.Label_Systemtyp.Size = New System.Drawing.Size(72, 13)
        Me.Label_Systemtyp.TabIndex = 21
        Me.Label_Systemtyp.Text = "Bitte warten..."
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox9.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(867, 108)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox9.TabIndex = 24
        Me.PictureBox9.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox2.BackgroundImage = Global.PriviRa.My.Resources.Resources.label_alt_icon_24
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(5, 73)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label_Hersteller
        '
        Me.Label_Hersteller.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_Hersteller.AutoSize = True
        Me.Label_Hersteller.Location = New System.Drawing.Point(218, 79)
        Me.Label_Hersteller.Name = "Label_Hersteller"
        Me.Label_Hersteller.Size = New System.Drawing.Size(72, 13)
        Me.Label_Hersteller.TabIndex = 19
        Me.Label_Hersteller.Text = "Bitte warten..."
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox8.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(867, 73)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox8.TabIndex = 24
        Me.PictureBox8.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox6.BackgroundImage = Global.PriviRa.My.Resources.Resources.windows_typ_icon24
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Location = New System.Drawing.Point(5, 108)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox6.TabIndex = 21
        Me.PictureBox6.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox18.BackgroundImage = Global.PriviRa.My.Resources.Resources.windows_Version_icon24
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox18.Location = New System.Drawing.Point(5, 214)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox18.TabIndex = 24
        Me.PictureBox18.TabStop = False
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(38, 220)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Windowsversion:"
        '
        'LabelWindowsversion
        '
        Me.LabelWindowsversion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LabelWindowsversion.AutoSize = True
        Me.LabelWindowsversion.Location = New System.Drawing.Point(218, 220)
        Me.LabelWindowsversion.Name = "LabelWindowsversion"
        Me.LabelWindowsversion.Size = New System.Drawing.Size(72, 13)
        Me.LabelWindowsversion.TabIndex = 25
        Me.LabelWindowsversion.Text = "Bitte warten..."
        '
        'PictureBox17
        '
        Me.PictureBox17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox17.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(867, 214)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox17.TabIndex = 25
        Me.PictureBox17.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox1.BackgroundImage = Global.PriviRa.My.Resources.Resources.Computer_host_icon24
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox5.BackgroundImage = Global.PriviRa.My.Resources.Resources.Apps_windows_users_icon24
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Location = New System.Drawing.Point(5, 387)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 17
        Me.PictureBox5.TabStop = False
        '
        'Label_Benutzer
        '
        Me.Label_Benutzer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_Benutzer.AutoSize = True
        Me.Label_Benutzer.Location = New System.Drawing.Point(218, 392)
        Me.Label_Benutzer.Name = "Label_Benutzer"
        Me.Label_Benutzer.Size = New System.Drawing.Size(72, 13)
        Me.Label_Benutzer.TabIndex = 22
        Me.Label_Benutzer.Text = "Bitte warten..."
        '
        'PictureBox12
        '
        Me.PictureBox12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox12.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(867, 388)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox12.TabIndex = 24
        Me.PictureBox12.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox4.BackgroundImage = Global.PriviRa.My.Resources.Resources.time_go_icon_24
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(5, 353)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        '
        'Label_WLaufzeit
        '
        Me.Label_WLaufzeit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_WLaufzeit.AutoSize = True
        Me.Label_WLaufzeit.Location = New System.Drawing.Point(218, 359)
        Me.Label_WLaufzeit.Name = "Label_WLaufzeit"
        Me.Label_WLaufzeit.Size = New System.Drawing.Size(72, 13)
        Me.Label_WLaufzeit.TabIndex = 21
        Me.Label_WLaufzeit.Text = "Bitte warten..."
        '
        'PictureBox11
        '
        Me.PictureBox11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox11.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(867, 354)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 24
        Me.PictureBox11.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox22.BackgroundImage = Global.PriviRa.My.Resources.Resources.Drives_RAM_Drive_icon24
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox22.Location = New System.Drawing.Point(5, 319)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox22.TabIndex = 24
        Me.PictureBox22.TabStop = False
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label13.Location = New System.Drawing.Point(38, 319)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 26)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Freier Physikalischer Arbeitsspeicher:"
        '
        'Label_RAM_free
        '
        Me.Label_RAM_free.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_RAM_free.AutoSize = True
        Me.Label_RAM_free.Location = New System.Drawing.Point(218, 325)
        Me.Label_RAM_free.Name = "Label_RAM_free"
        Me.Label_RAM_free.Size = New System.Drawing.Size(72, 13)
        Me.Label_RAM_free.TabIndex = 24
        Me.Label_RAM_free.Text = "Bitte warten..."
        '
        'PictureBox21
        '
        Me.PictureBox21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox21.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Location = New System.Drawing.Point(867, 320)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox21.TabIndex = 25
        Me.PictureBox21.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox3.BackgroundImage = Global.PriviRa.My.Resources.Resources.Drives_RAM_Drive_icon24
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(5, 285)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'Label_RAM
        '
        Me.Label_RAM.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_RAM.AutoSize = True
        Me.Label_RAM.Location = New System.Drawing.Point(218, 291)
        Me.Label_RAM.Name = "Label_RAM"
        Me.Label_RAM.Size = New System.Drawing.Size(72, 13)
        Me.Label_RAM.TabIndex = 20
        Me.Label_RAM.Text = "Bitte warten..."
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PictureBox10.BackgroundImage = Global.PriviRa.My.Resources.Resources.Cancel16x16
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(867, 285)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox10.TabIndex = 24
        Me.PictureBox10.TabStop = False
        '
        'Button2
        '
        Me.Button2.Image = Global.PriviRa.My.Resources.Resources.arrow_left_16
        Me.Button2.Location = New System.Drawing.Point(851, 453)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(44, 28)
        Me.Button2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.Button2, "Zurück")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button4.Image = Global.PriviRa.My.Resources.Resources.refresh_green
        Me.Button4.Location = New System.Drawing.Point(803, 453)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(44, 28)
        Me.Button4.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.Button4, "Informationen neu auslesen.")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(136, 540)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 18)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(234, 545)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 13)
        Me.Button3.TabIndex = 22
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button5
        '
        Me.Button5.Image = Global.PriviRa.My.Resources.Resources.Computer_info_16
        Me.Button5.Location = New System.Drawing.Point(752, 453)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 28)
        Me.Button5.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button5, "Informationen in Texteditor anzeigen.")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(33, 450)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(866, 35)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Bitte warten..."
        '
        'PictureBox23
        '
        Me.PictureBox23.BackgroundImage = Global.PriviRa.My.Resources.Resources.bullet_ball_grey
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Location = New System.Drawing.Point(0, 450)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(34, 35)
        Me.PictureBox23.TabIndex = 25
        Me.PictureBox23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox23, "Windows OS Status.")
        '
        'frmComputerInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(898, 485)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComputerInfo"
        Me.Text = "Computer Informationen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label_HostIP As System.Windows.Forms.Label
    Friend WithEvents Label_Hersteller As System.Windows.Forms.Label
    Friend WithEvents Label_RAM As System.Windows.Forms.Label
    Friend WithEvents Label_WLaufzeit As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_Systemtyp As System.Windows.Forms.Label
    Friend WithEvents Label_Benutzer As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMacRemote As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelWindowsverzeichnis As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelWindowsversion As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelWindowsOS As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label_RAM_free As System.Windows.Forms.Label
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelWindowsGUID As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
