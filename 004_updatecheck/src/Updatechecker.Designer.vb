<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Updatechecker
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_check As System.Windows.Forms.Button
    Friend WithEvents btn_create As System.Windows.Forms.Button
    Friend WithEvents btn_download As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkboxProxy As System.Windows.Forms.CheckBox
    Friend WithEvents txtProxyserver As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswort As System.Windows.Forms.TextBox
    Friend WithEvents txtDateigröße As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Updatechecker))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_check = New System.Windows.Forms.Button()
        Me.btn_create = New System.Windows.Forms.Button()
        Me.btn_download = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.chkboxProxy = New System.Windows.Forms.CheckBox()
        Me.txtProxyserver = New System.Windows.Forms.TextBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPasswort = New System.Windows.Forms.TextBox()
        Me.txtDateigröße = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label1, "  ")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(32, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_check
        '
        Me.btn_check.BackColor = System.Drawing.Color.White
        Me.btn_check.Location = New System.Drawing.Point(264, 2)
        Me.btn_check.Name = "btn_check"
        Me.btn_check.Size = New System.Drawing.Size(88, 24)
        Me.btn_check.TabIndex = 4
        Me.btn_check.Text = "&Onlinecheck"
        Me.ToolTip1.SetToolTip(Me.btn_check, "Auf neue Version im Internet prüfen.")
        Me.btn_check.UseVisualStyleBackColor = False
        '
        'btn_create
        '
        Me.btn_create.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_create.Location = New System.Drawing.Point(264, 80)
        Me.btn_create.Name = "btn_create"
        Me.btn_create.Size = New System.Drawing.Size(88, 24)
        Me.btn_create.TabIndex = 5
        Me.btn_create.Text = "erzeuge"
        Me.btn_create.Visible = False
        '
        'btn_download
        '
        Me.btn_download.BackColor = System.Drawing.Color.White
        Me.btn_download.Enabled = False
        Me.btn_download.Location = New System.Drawing.Point(264, 26)
        Me.btn_download.Name = "btn_download"
        Me.btn_download.Size = New System.Drawing.Size(88, 24)
        Me.btn_download.TabIndex = 6
        Me.btn_download.Text = "&Download"
        Me.ToolTip1.SetToolTip(Me.btn_download, "Die neue Version vom Internet runterladen.")
        Me.btn_download.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 212)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(360, 16)
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "privira2_version.txt"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.CheckPathExists = False
        Me.SaveFileDialog2.FileName = "privira2_v10.zip"
        '
        'chkboxProxy
        '
        Me.chkboxProxy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkboxProxy.Location = New System.Drawing.Point(8, 80)
        Me.chkboxProxy.Name = "chkboxProxy"
        Me.chkboxProxy.Size = New System.Drawing.Size(160, 16)
        Me.chkboxProxy.TabIndex = 8
        Me.chkboxProxy.Text = "Proxy Server verwenden"
        Me.ToolTip1.SetToolTip(Me.chkboxProxy, resources.GetString("chkboxProxy.ToolTip"))
        '
        'txtProxyserver
        '
        Me.txtProxyserver.Location = New System.Drawing.Point(112, 112)
        Me.txtProxyserver.Name = "txtProxyserver"
        Me.txtProxyserver.Size = New System.Drawing.Size(240, 20)
        Me.txtProxyserver.TabIndex = 9
        Me.txtProxyserver.Text = "http://"
        Me.ToolTip1.SetToolTip(Me.txtProxyserver, "Server URL Adresse und Anschlussnummer:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://pro" & _
                "xyserver:Port")
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(112, 136)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(112, 20)
        Me.txtUser.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtUser, "Anmelde - Benutzername für Proxyserver Anmeldung.")
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Proxy Server:"
        Me.ToolTip1.SetToolTip(Me.Label3, "http://proxyserver:Port")
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Benutzername:"
        Me.ToolTip1.SetToolTip(Me.Label4, "Anmelde - Benutzername für Proxyserver Anmeldung.")
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Passwort:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label6, "Anmelde - Passwort für Proxyserver Anmeldung.")
        '
        'txtPasswort
        '
        Me.txtPasswort.Location = New System.Drawing.Point(112, 160)
        Me.txtPasswort.Name = "txtPasswort"
        Me.txtPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswort.Size = New System.Drawing.Size(112, 20)
        Me.txtPasswort.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtPasswort, "Anmelde - Passwort für Proxyserver Anmeldung.")
        '
        'txtDateigröße
        '
        Me.txtDateigröße.Location = New System.Drawing.Point(256, 168)
        Me.txtDateigröße.Name = "txtDateigröße"
        Me.txtDateigröße.Size = New System.Drawing.Size(88, 20)
        Me.txtDateigröße.TabIndex = 16
        Me.txtDateigröße.Text = "1067625"
        Me.txtDateigröße.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(248, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 32)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Dateigröße in Byte:"
        Me.Label7.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(230, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 24)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "http://proxyserver:8080"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(-2, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 8)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(194, 3)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(63, 13)
        Me.LabelStatus.TabIndex = 20
        Me.LabelStatus.Text = "LabelStatus"
        Me.LabelStatus.Visible = False
        '
        'Button12
        '
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(0, 0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 24)
        Me.Button12.TabIndex = 23
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Updatechecker
        '
        Me.Controls.Add(Me.txtProxyserver)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtDateigröße)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPasswort)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.chkboxProxy)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btn_download)
        Me.Controls.Add(Me.btn_create)
        Me.Controls.Add(Me.btn_check)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Updatechecker"
        Me.Size = New System.Drawing.Size(360, 228)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
