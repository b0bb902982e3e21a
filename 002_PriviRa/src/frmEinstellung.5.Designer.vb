Partial Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellung))
        '
        'Label_Uptime
        '
        Me.ToolTip1.SetToolTip(Me.Label_Uptime, "Wie lange PriviRa2 Server online ist.")
        '
        'Label123
        '
        Me.Label123.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label123.Location = New System.Drawing.Point(3, 5)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(330, 43)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "PriviRa2 Server (Lokaler Server) verwalten. Server runterfahren oder neu starten" & _
            " und vieles mehr."
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button50)
        Me.GroupBox9.Controls.Add(Me.Button49)
        Me.GroupBox9.Controls.Add(Me.Button46)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(383, 44)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Alle Prozesse von PriviRa2 Server (Lokaler Server) anzeigen"
        '
        'Button50
        '
        Me.Button50.Image = My.Resources.Resources.help16x16
        Me.Button50.Location = New System.Drawing.Point(35, 16)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(22, 22)
        Me.Button50.TabIndex = 25
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.BackgroundImage = My.Resources.Resources.process24x24
        Me.Button49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button49.Location = New System.Drawing.Point(35, 13)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(25, 25)
        Me.Button49.TabIndex = 15
        Me.Button49.UseVisualStyleBackColor = True
        Me.Button49.Visible = False
        '
        'Button46
        '
        Me.Button46.BackgroundImage = My.Resources.Resources.Task_Manager_Metro_icon_16
        Me.Button46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button46.Location = New System.Drawing.Point(8, 13)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(25, 25)
        Me.Button46.TabIndex = 12
        Me.Button46.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PictureBox6)
        Me.GroupBox8.Controls.Add(Me.Label124)
        Me.GroupBox8.Controls.Add(Me.TextBox24)
        Me.GroupBox8.Controls.Add(Me.Button48)
        Me.GroupBox8.Controls.Add(Me.Button47)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(383, 64)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "PriviRa2 Server (Lokaler Server) Ausschalten - Neustarten"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.clock_select_remain_icon_24
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Location = New System.Drawing.Point(351, 29)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox6.TabIndex = 70
        Me.PictureBox6.TabStop = False
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(115, 32)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(112, 13)
        Me.Label124.TabIndex = 16
        Me.Label124.Text = "In wieviel Sekunden?:"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(233, 29)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(117, 20)
        Me.TextBox24.TabIndex = 15
        Me.TextBox24.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TextBox24, "Geben Sie Sekunden an wann das Ereigniss gestartet werden soll.  Wenn 0 Dann wird" & _
                " sofort runtergefahren oder neu gestartet.")
        '
        'Button48
        '
        Me.Button48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button48.Image = My.Resources.Resources.beenden_restart
        Me.Button48.Location = New System.Drawing.Point(52, 19)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(38, 38)
        Me.Button48.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Button48, "PriviRa2 Server neu starten.")
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button47.Image = My.Resources.Resources.beenden
        Me.Button47.Location = New System.Drawing.Point(8, 19)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(38, 38)
        Me.Button47.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button47, "PriviRa2 Server herunterfahren.")
        Me.Button47.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(37, 5)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(190, 16)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "ACSynchro2 jetzt bestellen..."
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "Hersteller Webseite: www.vendor-site.example")
        '
        'Timer3
        '
        Me.Timer3.Interval = 60
        '
        'Timer4
        '
        Me.Timer4.Interval = 60
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 500
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 10
        '
        'Timer8
        '
        Me.Timer8.Enabled = True
        Me.Timer8.Interval = 3000
        '
        'PanelWerbung2
        '
        Me.PanelWerbung2.Controls.Add(Me.PictureBox16)
        Me.PanelWerbung2.Controls.Add(Me.LinkLabel2)
        Me.PanelWerbung2.Location = New System.Drawing.Point(157, 0)
        Me.PanelWerbung2.Name = "PanelWerbung2"
        Me.PanelWerbung2.Size = New System.Drawing.Size(241, 24)
        Me.PanelWerbung2.TabIndex = 8
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.acsynchro_klein
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox16.Location = New System.Drawing.Point(10, 3)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(21, 19)
        Me.PictureBox16.TabIndex = 5
        Me.PictureBox16.TabStop = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(10, 452)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(382, 121)
        Me.ListBox2.TabIndex = 9
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(12, 579)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(60, 26)
        Me.Button64.TabIndex = 10
        Me.Button64.Text = "Button64"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'frmEinstellung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 437)
        Me.Controls.Add(Me.Button64)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.PanelWerbung2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEinstellung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.PictureBox_demoversion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabControl6.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWerbung2.ResumeLayout(False)
        Me.PanelWerbung2.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
