Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    Private Sub ListView4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView4.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each tick stores the value from GetCPULast in the shared field intCPULoad. TrackBar1_MouseUp
    ''' later writes that same field into the CPU settings file, so the saved load is whatever the
    ''' last tick read.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        intCPULoad = GetCPULast()
        LabelCPUAuslastung_aktuell.Text = intCPULoad.ToString() & " % Auslastung"
    End Sub

    Private Sub TrackBar1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp
        ' The settings file is only rewritten if it already exists. If it is missing, the user
        ' gets a message and neither the file nor the log changes.
        If System.IO.File.Exists(sFileCPUSet) Then

            ' The CPU settings record has four semicolon fields: threshold, last load, a constant
            ' 0, and the checkbox state. For example, a slider at 80 with a last load of 35 and
            ' the box ticked is saved as "80;35;0;True".
            Text_Save(TrackBar1.Value.ToString() & ";" & intCPULoad.ToString() & ";0;" & CheckBoxCPU_auslastung.Checked.ToString(), sFileCPUSet, 0)
            ' Log records are semicolon-separated: timestamp, area, message, and here a fourth
            ' field holding the new maximum in angle brackets.
            SaveLogFile(sFileLogSet, CStr(Now) & ";CPU Überwachung;CPU Überwachung maxCPU geändert.;MaximumCPU%:  <" & TrackBar1.Value.ToString() & "> ")
            ' The log list in frmLog is reloaded from the file after every write, so its items and
            ' the count label below match the file.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
        Else
            MsgBox(sFileCPUSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' While dragging, only the label text changes. The threshold reaches the settings file only in
    ''' TrackBar1_MouseUp, so a value is persisted when a mouse button is released.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        LabelCPUAuslastung.Text = TrackBar1.Value.ToString()
        LabelCPUAuslastung.Text = LabelCPUAuslastung.Text & "% Auslastung darf nicht überschreiten"
    End Sub

    Private Sub CheckBoxCPU_auslastung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCPU_auslastung.CheckedChanged

    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged

    End Sub

    ''' <summary>
    ''' Click is used, so this runs on user clicks, and by then Checked already holds the new state.
    ''' Both branches overwrite the settings file and log the change before switching the controls.
    ''' </summary>
    Private Sub CheckBoxCPU_auslastung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCPU_auslastung.Click
        If System.IO.File.Exists(sFileCPUSet) Then
            If CheckBoxCPU_auslastung.Checked Then
                Timer3.Enabled = True
                ' Enabling writes "0;0;0;True", which resets the stored threshold and load to
                ' zero. A real threshold is stored only after the slider is moved and released.
                Text_Save("0;" & "0" & ";0;" & CheckBoxCPU_auslastung.Checked.ToString(), sFileCPUSet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";CPU Überwachung;CPU Überwachung aktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                TrackBar1.Enabled = True
                LabelCPUAuslastung.Enabled = True
                LabelCPUAuslastung_aktuell.Enabled = True
                Label2.Enabled = True
                CPU_PictureBox.BackgroundImage = My.Resources.cpu_symbol_
            Else
                Timer3.Enabled = False
                ' Disabling writes "0;0;0;False", and the slider is set back to 0 below, so the
                ' form and the file agree.
                Text_Save("0;0;0;" & CheckBoxCPU_auslastung.Checked.ToString(), sFileCPUSet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";CPU Überwachung;CPU Überwachung deaktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                TrackBar1.Value = 0
                TrackBar1.Enabled = False
                LabelCPUAuslastung.Enabled = False
                LabelCPUAuslastung_aktuell.Enabled = False
                Label2.Enabled = False
                CPU_PictureBox.BackgroundImage = My.Resources.cpu_symbol_disable
            End If
        Else
            MsgBox(sFileCPUSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        MsgBox("CPU Überwachung aktivieren oder deaktivieren. Zusätzlich Maximaler Wert für CPU Auslastung in % angeben. Wenn der Wert überschritten wird sendet die Überwachung eine Benachrichtigung inkl. Log Eintrag.", MsgBoxStyle.Information, "CPUüberwachung aktivieren oder deaktivieren und einen Wert angeben")
    End Sub

    ''' <summary>
    ''' Timer4 keeps the free-memory label current while memory monitoring is on. TrackBar2_Scroll
    ''' pauses it and TrackBar2_MouseUp restarts it.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        LabelMemoryFree_aktuell.Text = CStr(GetFreeMemory()) & " MBytes"
    End Sub

    Private Sub CheckBoxMemoryFree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMemoryFree.CheckedChanged

    End Sub

    ''' <summary>
    ''' The memory counterpart of the CPU checkbox handler, with the same existing-file guard, the
    ''' same four-field record and the same log refresh.
    ''' </summary>
    Private Sub CheckBoxMemoryFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMemoryFree.Click
        If System.IO.File.Exists(sFileMemorySet) Then
            If CheckBoxMemoryFree.Checked Then
                Timer4.Enabled = True
                Text_Save("0;" & "0" & ";0;" & CheckBoxMemoryFree.Checked.ToString(), sFileMemorySet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";Memory Überwachung;Memory Überwachung aktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                TrackBar2.Enabled = True
                LabelMemoryFree.Enabled = True
                LabelMemoryFree_aktuell.Enabled = True
                Label3.Enabled = True
                Memory_PictureBox.BackgroundImage = My.Resources.ram_symbol
                ' The slider's upper limit is set to the free memory measured at activation, so
                ' the minimum threshold cannot be chosen above what is currently free. For
                ' example, 2048 MB free gives a range of 0 to 2048.
                MemoryAktuell_temp = CInt(GetFreeMemory())
                TrackBar2.Maximum = MemoryAktuell_temp
            Else
                Timer4.Enabled = False
                'speicher einstelungsdatei
                Text_Save("0;0;0;" & CheckBoxMemoryFree.Checked.ToString(), sFileMemorySet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";Memory Überwachung;Memory Überwachung deaktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                TrackBar2.Value = 0
                TrackBar2.Enabled = False
                LabelMemoryFree.Enabled = False
                LabelMemoryFree_aktuell.Enabled = False
                ' Disabling sets the label to a bare "0", without the unit that Timer4 appends.
                LabelMemoryFree_aktuell.Text = "0"
                Label3.Enabled = False
                Memory_PictureBox.BackgroundImage = My.Resources.ram_symbol_disable
            End If
        Else
            MsgBox(sFileMemorySet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        MsgBox("Arbeitsspeicher Überwachung aktivieren oder deaktivieren. Zusätzlich Minimaler Wert für Arbeitsspeicher verfügbar in MBytes angeben. Wenn der Wert unterschritten wird sendet die Überwachung eine Benachrichtigung inkl. Log Eintrag.", MsgBoxStyle.Information, "Arbeitsspeicherüberwachung aktivieren oder deaktivieren und einen Wert angeben")
    End Sub

    ''' <summary>
    ''' Saves the memory threshold together with a fresh free-memory reading, for example
    ''' "512;2048;0;True". It then restarts Timer4, which TrackBar2_Scroll paused, whether or not
    ''' the file existed.
    ''' </summary>
    Private Sub TrackBar2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar2.MouseUp

        If System.IO.File.Exists(sFileMemorySet) Then
            Text_Save(TrackBar2.Value.ToString() & ";" & CStr(GetFreeMemory()) & ";0;" & CheckBoxMemoryFree.Checked.ToString(), sFileMemorySet, 0)
            SaveLogFile(sFileLogSet, CStr(Now) & ";Arbeitsspeicher Überwachung;Arbeitsspeicher min geändert.;MinArbeitsspeicherMBytes:  <" & TrackBar2.Value.ToString() & "> ")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
        Else
            MsgBox(sFileMemorySet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Timer4 is stopped while dragging, so the label shows the reading taken here and is not
    ''' overwritten mid-drag.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Timer4.Enabled = False
        ' The maximum is re-read on every scroll step, so the slider range follows the current
        ' free memory rather than the value from activation.
        MemoryAktuell_temp = CInt(GetFreeMemory())
        TrackBar2.Maximum = MemoryAktuell_temp
        LabelMemoryFree_aktuell.Text = MemoryAktuell_temp.ToString() & " MBytes vergügbar"
        LabelMemoryFree.Text = TrackBar2.Value.ToString()
        LabelMemoryFree.Text = LabelMemoryFree.Text & " MBytes muss mindestens vergügbar sein"

    End Sub

    ''' <summary>
    ''' The network settings record has only three fields: current availability, a constant 0, and
    ''' the checkbox state. For example, "True;0;True".
    ''' </summary>
    Private Sub CheckBoxConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxConnect.Click
        'netzwerkverfügbarkeit ein einstellungdsatei
        If System.IO.File.Exists(sFileConnectSet) Then
            If CheckBoxConnect.Checked Then
                Timer5.Enabled = True
                ' When monitoring is switched on, the status is also shown at once below, so the
                ' label is not blank until Timer5 first ticks. The tooltip is only set by
                ' Timer5_Tick.
                Text_Save(CStr(My.Computer.Network.IsAvailable) & ";0;" & CheckBoxConnect.Checked.ToString(), sFileConnectSet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";Netzwerkverfügbarkeit Überwachung;Netzwerkverfügbarkeit Überwachung aktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                PictureBox2.Visible = True
                LabelConnect.Enabled = True
                Label11.Enabled = True
                Label10.Enabled = True
                PictureBoxConnect.BackgroundImage = My.Resources.net_connect
                If My.Computer.Network.IsAvailable Then
                    LabelConnect.Text = "Netzwerkverbindung OK"
                    LabelConnect.BackColor = Color.Black
                    LabelConnect.ForeColor = Color.Lime
                    PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_green
                Else
                    LabelConnect.Text = "keine Netzwerkverbindung"
                    LabelConnect.BackColor = Color.Red
                    LabelConnect.ForeColor = Color.White
                    PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_red
                End If
            Else
                Timer5.Enabled = False
                Text_Save(CStr(My.Computer.Network.IsAvailable) & ";0;" & CheckBoxConnect.Checked.ToString(), sFileConnectSet, 0)
                SaveLogFile(sFileLogSet, CStr(Now) & ";Netzwerkverfügbarkeit Überwachung; Netzwerkverfügbarkeit Überwachung deaktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                LabelConnect.Enabled = False
                LabelConnect.Text = ""
                Label11.Enabled = False
                Label10.Enabled = False
                PictureBoxConnect.BackgroundImage = My.Resources.net_connect_disable
                PictureBox2.BackgroundImage = My.Resources.bullet_ball_grey
                ' On disabling, the status tooltip is cleared to match the grey bullet icon.
                ToolTip1.SetToolTip(PictureBox2, "")
            End If
        Else
            MsgBox(sFileConnectSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' My.Computer.Network.IsAvailable reports whether any network connection is up, not whether a
    ''' particular host answers. Each tick repaints the label, the bullet and the tooltip from that
    ''' single value.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If My.Computer.Network.IsAvailable Then
            LabelConnect.Text = "Netzwerkverbindung OK"
            LabelConnect.BackColor = Color.Black
            LabelConnect.ForeColor = Color.Lime
            PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_green
            ToolTip1.SetToolTip(PictureBox2, "Netzwerk ok")
        Else
            LabelConnect.Text = "keine Netzwerkverbindung"
            LabelConnect.BackColor = Color.Red
            LabelConnect.ForeColor = Color.White
            PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_red
            ToolTip1.SetToolTip(PictureBox2, "Netzwerk nicht ok!")
        End If
    End Sub

    ''' <summary>
    ''' The target form gets this form's name in its Label1 before this form and frmComputerInfo are
    ''' closed.
    ''' </summary>
    Private Sub NachUpdatesSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUpdatesSuchenToolStripMenuItem.Click
        frmUpdate.Show()
        frmUpdate.Label1.Text = "frmMonitoring"
        frmComputerInfo.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' This path also stores the name in the shared frmFormTemp, in addition to the target form's
    ''' Label1.
    ''' </summary>
    Private Sub EinstellungToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungToolStripMenuItem1.Click
        frmEinstellung.Show()
        frmEinstellung.Label1.Text = "frmMonitoring"
        frmFormTemp = "frmMonitoring"
        frmComputerInfo.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The VB End statement below stops the process immediately, without raising the forms' closing
    ''' events.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        End
    End Sub

    ''' <summary>
    ''' The log form is shown by setting Visible rather than calling Show, and it receives this
    ''' form's name in the same way as the other menu targets.
    ''' </summary>
    Private Sub LogAnsehenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogAnsehenToolStripMenuItem1.Click
        frmLog.Visible = True
        frmLog.Label1.Text = "frmMonitoring"
        frmComputerInfo.Close()
        Me.Close()
    End Sub

    Private Sub ProduktInfoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProduktInfoToolStripMenuItem1.Click
        frmAboutBox.Show()
        frmAboutBox.Label1.Text = "frmMonitoring"
        frmComputerInfo.Close()
        Me.Close()
    End Sub

    Private Sub PriviRa2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2ToolStripMenuItem1.Click
        ' Process.Start with a web address opens it through the shell in the default browser. The
        ' next three handlers work the same way.
        Process.Start("https://www.product-vendor.example/pages/startseite/produkte/privira2.php#privira_anfang_anker")
    End Sub

    Private Sub PriviRa2BestellenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2BestellenToolStripMenuItem1.Click
        Process.Start("https://www.product-vendor.example/pages/startseite/produkte/privira2.php")
    End Sub

    Private Sub ACSynchro2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACSynchro2ToolStripMenuItem1.Click
        Process.Start("https://www.product-vendor.example/pages/startseite/produkte/acsynchro2.php")
    End Sub

    Private Sub FirewallToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirewallToolStripMenuItem1.Click
        Process.Start("https://www.product-vendor.example/pages/startseite/produkte/server/ipcop.php")
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        MsgBox("Netzwerkverfügbarkeit Überwachung aktivieren oder deaktivieren. Wenn Netzwerk nicht mehr verfügbar ist wird dies protokolliert aber keine E-Mail Benachrichtigung gesendet. Da der Server kein E-Mail mehr versenden kann wenn das Netzwerk nicht verfügbar ist.", MsgBoxStyle.Information, "Netzwerkverfügbarkeit aktivieren oder deaktivieren")
    End Sub

    ''' <summary>
    ''' LabelSelectIndex4 holds the selected device index as text. Both "" and "-1" mean nothing is
    ''' selected, and then the remote-maintenance panel is not opened.
    ''' </summary>
    Private Sub FernwartungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FernwartungToolStripMenuItem.Click
        If LabelSelectIndex4.Text = "" Or LabelSelectIndex4.Text = "-1" Then
            'Nichts ausgewählt
            MsgBox("Wählen Sie zuerst ein Netzwerkgerät aus.Markieren Sie zuerst ein Objekt in der Liste.", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            'etwas ausgewählt
            Panel16.Visible = True
            ' The account list is cleared first, so opening the panel again does not add the
            ' entries twice.
            ComboBox_konto.Items.Clear()

            Dim Line_35g_Konto_row As String
            Dim Datateivar1 As System.IO.StreamReader
            ' Every line of sFileKonto is passed through SimpleCrypt and added as one entry.
            ' ComboBox_konto_TextChanged later splits the result on ";" into description, user
            ' name and password, so each entry needs at least three fields.
            Datateivar1 = New System.IO.StreamReader(sFileKonto)
            ' Peek returns -1 at the end of the file, so the loop reads until every line is
            ' consumed.
            While Datateivar1.Peek() >= 0
                Line_35g_Konto_row = Datateivar1.ReadLine()
                Line_35g_Konto_row = SimpleCrypt(Line_35g_Konto_row)

                ComboBox_konto.Items.Add(Line_35g_Konto_row)
                'Beispiel= ';Default Administrator; Administrator;password'
            End While
            Datateivar1.Close()
            Label_combobox_konto_select.Text = ""

            Label_combobox_konto_select.Text = "Wählen Sie oben einen Benutzer für diesen Server aus mit Lokalen Adminrechte Betreff Herunterfahren..."
            Label_combobox_konto_select.ForeColor = Color.Gray


            ' ServerPing returning -1 means the host did not answer. The icon and tooltip show
            ' reachability before any command is offered.
            If ServerPing(Label1_host_remot.Text) = -1 Then
                'schon offline
                PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_rot
                ToolTip1.SetToolTip(PictureBox3, "Netzwerkgerät ist im Netzwerk nicht erreichbar!")

            Else

                PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_gruen

                ToolTip1.SetToolTip(PictureBox3, "Netzwerkgerät ist im Netzwerk erreichbar")
            End If

        End If
    End Sub

    ''' <summary>
    ''' The shutdown button is only enabled after an account is chosen in
    ''' ComboBox_konto_TextChanged, which fills ItemKonto. That array supplies the credentials used
    ''' below.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' If the host does not answer, nothing is sent and only a message is shown.
        If ServerPing(Label1_host_remot.Text) = -1 Then
            MsgBox("Der Befehl Herunterfahren muss nicht ausgeführt werden da das Netzwerkgerät schon ausgeschaltet ist. Der Befehl wird nicht ausgeführt!", MsgBoxStyle.Information, "Fernwartung Herunterfahren")
        Else
            'shutdown
            'check if numeric value
            If Not IsNumeric(TextBox1.Text) Then
                MsgBox("Bitte geben Sie die Sekunden als Zahl an.", MsgBoxStyle.Information, "Server Herunterfahren")
                Exit Sub
            End If
            ' Inputs longer than one character are reformatted with no decimals, no leading zero
            ' digit and no grouping. For example, "12.7" becomes "13". If formatting leaves an
            ' empty string, "0" is used.
            If Len(TextBox1.Text) > 1 Then
                TextBox1.Text = FormatNumber(TextBox1.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
                If TextBox1.Text = "" Then
                    TextBox1.Text = "0"
                End If
            End If
            Dim Message As String
            Message = "Wollen Sie den Server jetzt oder nach angegebenen Sekunden herunterfahren?"
            ' DefaultButton2 makes No the default, so pressing Enter cancels. Only Yes falls
            ' through to run the commands.
            Select Case MsgBox(Message, MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Server Herunterfahren")
                Case MsgBoxResult.Yes
                Case MsgBoxResult.No
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            'dosbefehl über process aufrufen

            Dim start0 As New ProcessStartInfo()
            start0.UseShellExecute = True
            start0.FileName = "C:\WINDOWS\system32\net.exe"

            ' net use on the host's IPC$ share opens an authenticated session with the chosen
            ' account, so the remote shutdown runs with those rights. With host SRV01, user admin
            ' and password pw, the arguments are: use "\\SRV01\IPC$" "pw" "/USER:admin".
            start0.Arguments = "use ""\\" & Label1_host_remot.Text & "\IPC$"" """ & ItemKonto(2) & """ ""/USER:" & ItemKonto(1) & """" ''password /USER:username'

            'verbindung mit cmd prefix vorbereiten

            Dim start4 As New ProcessStartInfo()
            start4.UseShellExecute = True
            start4.WindowStyle = ProcessWindowStyle.Normal
            start4.FileName = "C:\Windows\System32\shutdown.exe"
            ' shutdown.exe with -s powers off the machine named by -m, shows the -c text and waits
            ' -t seconds. For example, TextBox1 "30" gives -t 30.
            start4.Arguments = "-s -m ""\\" & Label1_host_remot.Text & """ -c ""Windows wird heruntergefahren"" -t " & TextBox1.Text
            'Herunterfahren

            Process.Start(start0).WaitForExit()

            Process.Start(start4)

            ' Timer13 is disabled before it is re-enabled so its interval starts counting again.
            ' The shared mode string is set to "herunterfahren" so that its tick can tell this
            ' case apart.
            Timer13.Enabled = False

            Timer13_für_wol_restart_oder_herunterfahren = "herunterfahren"

            Timer13.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' Closes the remote panel. It stops Timer13, resets zähler_refresh_icon_network to 1, and
    ''' clears the account so both command buttons are disabled again.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Timer13.Enabled = False
        zähler_refresh_icon_network = 1
        ComboBox_konto.Text = ""
        Button18.Enabled = False
        Button20.Enabled = False
        Panel16.Visible = False
    End Sub

    ''' <summary>
    ''' Records the panel's position and the cursor's screen position when the left button goes
    ''' down. Panel16_MouseMove measures the drag from these shared fields.
    ''' </summary>
    Private Sub Panel16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel16.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            nStartPos = Panel16.Location
            nDragPos = Panel16.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' The new position is the start position plus how far the cursor has moved on screen. For
    ''' example, a start of (100,50), a press at (500,400) and a current cursor of (530,380) give
    ''' (130,30).
    ''' </summary>
    Private Sub Panel16_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel16.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim nNewPos As Point = Panel16.PointToScreen(New Point(e.X, e.Y))
            Dim nDist As New Point(nStartPos.X + nNewPos.X - nDragPos.X, nStartPos.Y + nNewPos.Y - nDragPos.Y)

            ' The position is clamped so the whole panel stays inside the form's client area. For
            ' example, with a client right edge of 400 and a panel width of 300, X can be at most
            ' 100.
            If nDist.X < Me.ClientRectangle.Left Then nDist.X = Me.ClientRectangle.Left
            If nDist.X + Panel16.Width > Me.ClientRectangle.Right Then nDist.X = Me.ClientRectangle.Right - Panel16.Width
            If nDist.Y < Me.ClientRectangle.Top Then nDist.Y = Me.ClientRectangle.Top
            If nDist.Y + Panel16.Height > Me.ClientRectangle.Bottom Then nDist.Y = Me.ClientRectangle.Bottom - Panel16.Height

            Panel16.Location = nDist
        End If
    End Sub

    ''' <summary>
    ''' Although named TextChanged, this handler is wired to SelectedIndexChanged, so it runs when
    ''' an entry is picked. The two command buttons are enabled only when the text is non-empty.
    ''' </summary>
    Private Sub ComboBox_konto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_konto.SelectedIndexChanged
        If ComboBox_konto.Text = "" Then
            Button18.Enabled = False
            Button20.Enabled = False
            Label_combobox_konto_select.ForeColor = Color.Gray
        Else
            Button18.Enabled = True
            Button20.Enabled = True
            'Splittet die Zeile auf
            Line_Konto = ComboBox_konto.Text
            ' ItemKonto and Line_Konto are shared fields. Button18_Click and Button20_Click read
            ' the user name from index 1 and the password from index 2.
            ItemKonto = Split(Line_Konto, ";")
            'ItemKonto(0)= beschreibung ItemKonto(1)=username ItemKonto(2)=password
            '        Beispiel= ';Default Administrator; Administrator;password'
            'Fernwartung Herunterfahren
            Label_combobox_konto_select.ForeColor = Color.RoyalBlue
            Label_combobox_konto_select.Text = ""
            Label_combobox_konto_select.Text = "Bemerkung: " & ItemKonto(0) & vbCrLf & "Benutzername: " & ItemKonto(1) & vbCrLf & "Passwort: " & ItemKonto(2)
        End If
    End Sub

    ''' <summary>
    ''' The restart counterpart of Button18_Click, using the same credential session and input
    ''' handling. It passes -r instead of -s and hides the panel afterwards instead of restarting
    ''' Timer13.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ServerPing(Label1_host_remot.Text) = -1 Then
            MsgBox("Der Befehl Neustart kann nicht ausgeführt werden da das Netzwerkgerät schon ausgeschaltet ist. Der Befehl wird nicht ausgeführt! Versuchen Sie das Gerät mit der Funktion WOL einzuschalten, auch in der Fernwartung verfügbar.", MsgBoxStyle.Information, "Fernwartung Herunterfahren")
        Else
            'check if numeric value
            If Not IsNumeric(TextBox1.Text) Then
                MsgBox("Bitte geben Sie die Sekunden als Zahl an.", MsgBoxStyle.Information, "Server Neustart")
                Exit Sub
            End If
            If Len(TextBox1.Text) > 1 Then
                TextBox1.Text = FormatNumber(TextBox1.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
                If TextBox1.Text = "" Then
                    TextBox1.Text = "0"
                End If
            End If
            Dim Message As String
            Message = "Wollen Sie den Server jetzt oder nach angegebenen Sekunden neu starten?"
            Select Case MsgBox(Message, MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Server Neustart")
                Case MsgBoxResult.Yes
                Case MsgBoxResult.No
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            'dosbefehl über process aufrufen
            'neu starten
            Dim start0 As New ProcessStartInfo()
            start0.UseShellExecute = True
            start0.FileName = "C:\WINDOWS\system32\net.exe"

            start0.Arguments = "use ""\\" & Label1_host_remot.Text & "\IPC$"" """ & ItemKonto(2) & """ ""/USER:" & ItemKonto(1) & """" ''password /USER:username'

            'verbindung mit cmd prefix vorbereiten
            Dim start1 As New ProcessStartInfo()
            start1.UseShellExecute = True
            start1.WindowStyle = ProcessWindowStyle.Normal
            start1.FileName = "C:\Windows\System32\shutdown.exe"
            ' shutdown.exe with -r restarts the machine after the -t delay. For example, host
            ' SRV01 with "60" gives -r -m "\\SRV01" and -t 60.
            start1.Arguments = "-r -m ""\\" & Label1_host_remot.Text & """ -c ""Windows wird neu gestartet"" -t " & TextBox1.Text

            ' The net use session must be established before the restart command runs, so the
            ' first process is awaited and the second is not.
            Process.Start(start0).WaitForExit()
            Process.Start(start1)

            Panel16.Visible = False
        End If
    End Sub

End Class
