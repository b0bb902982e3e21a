' Handles the remote-device part of the monitoring form: Wake on LAN, polling for the device's
' state, and a draggable info panel, plus menu and link items that open web pages in a browser.
' Button27 sends the wake packet and arms Timer13 in "wol" mode. Timer13_Tick then pings on each
' tick, blinking PictureBox3 until the device reaches the state its mode waits for, then logs and
' stops. nStartPos and nDragPos are shared between the panel's MouseDown and MouseMove handlers.
Imports System
Imports System.Management
Imports System.Drawing
Imports System.IO.Ports
Imports System.Diagnostics

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the panel's location when the left button went down; MouseMove adds the cursor's
    ''' screen movement to it.
    ''' </summary>
    Public nStartPos As Point  'Für das Werbefenster
    ''' <summary>
    ''' Holds the cursor's screen position when the left button went down, the reference point for
    ''' the drag offset.
    ''' </summary>
    Public nDragPos As Point   'Für das Werbefenster

    ''' <summary>
    ''' Sends the wake packet only when ServerPing returns -1; any other result shows the "already
    ''' on and reachable" message instead.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        'Wenn Du auf den Button WOL klickst, dann wird ein Magic Packet mit der Mac Adresse die Du vorher eingegeben hast
        'durch das interne LAN Netzwerk gesendet. So dass der PC eingeschaltet wird wenn die Netzwerl Karte des Pcs eingeschaltet ist.
        If ServerPing(Label1_host_remot.Text) = -1 Then
            ' Compares against this exact placeholder text, so the check fails if that label text
            ' is ever worded differently.
            If Label_mac.Text = "Keine MAC Adresse Information." Then
                MsgBox("Wake on LAN kann nicht ausgeführt werden weil keine MAC Information vorhanden ist. " & _
                       "Als dieses Netzwerkgerät aufgenommen wurde war es nicht im Netzwerk erreichbar. Löschen Sie in der Liste " & _
                       "dieses Netzwerkgerät und nehmen Sie es neu auf sobald das Gerät online ist. Das Programm wird dann die MAC Adresse auslesen und aufnehmen.", vbInformation, "Wake on LAN")
                Exit Sub
            End If
            ' The timer is paused during the send. After it is re-enabled, the mode is set to
            ' "wol". Tick runs on the UI thread, so it cannot fire before this handler finishes.
            Timer13.Enabled = False
            ' Strips the ":" and "-" separators, so "AA:BB:CC:DD:EE:FF" or "AA-BB-CC-DD-EE-FF"
            ' both become "AABBCCDDEEFF".
            WakeOnLAN(Label_mac.Text.Replace(":", "").Replace("-", ""))
            Timer13.Enabled = True
            Timer13_für_wol_restart_oder_herunterfahren = "wol"
            ' Log lines are timestamp;category;message. The log list is then reloaded from the
            ' file and its count label refreshed.
            SaveLogFile(sFileLogSet, System.DateTime.Now & ";" & "WOL Befehl" & ";" & "Netzwerkgerät <" & Label1_host_remot.Text & "> wird jetzt aufgeweckt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            MsgBox("Wake on LAN muss nicht ausgeführt werden da das Gerät schon eingeschaltet ist und erreichbar ist.", vbInformation, "Wake on LAN")
        End If
    End Sub

    Private Sub Label1_host_remot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1_host_remot.Click
    End Sub

    ''' <summary>
    ''' Two independent mode checks. On each tick the icon blinks by toggling
    ''' zähler_refresh_icon_network between 1 and 2 until the target ping state appears. Then the
    ''' timer stops and the counter resets to 1, but the mode string stays as it was.
    ''' </summary>
    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick

        If Timer13_für_wol_restart_oder_herunterfahren = "wol" Then
            If ServerPing(Label1_host_remot.Text) = -1 Then
                ' With the counter at 1, it becomes 2 and the "min" icon shows. At any other
                ' value, the "__2" icon shows and the counter goes back to 1.
                If zähler_refresh_icon_network = 1 Then
                    zähler_refresh_icon_network = zähler_refresh_icon_network + 1
                    PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_min
                    ToolTip1.SetToolTip(PictureBox3, "Bitte warten bis Netzwerkgerät online ist...")
                Else
                    PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol__2
                    zähler_refresh_icon_network = 1
                    ToolTip1.SetToolTip(PictureBox3, "Bitte warten bis Netzwerkgerät online ist...")
                End If
            Else
                ' In "wol" mode, any ping result other than -1 counts as success.
                PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_gruen
                ToolTip1.SetToolTip(PictureBox3, "Netzwerkgerät ist im Netzwerk erreichbar")
                Timer13.Enabled = False
                zähler_refresh_icon_network = 1
                SaveLogFile(sFileLogSet, System.DateTime.Now & ";" & "WOL Befehl" & ";" & "Netzwerkgerät <" & Label1_host_remot.Text & "> wurde erfolgreich aufgeweckt.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        End If

        ' In "herunterfahren" mode, success is the reverse: ServerPing returning -1. The log entry
        ' still uses the "WOL Befehl" category.
        If Timer13_für_wol_restart_oder_herunterfahren = "herunterfahren" Then
            If ServerPing(Label1_host_remot.Text) = -1 Then
                PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_rot
                ToolTip1.SetToolTip(PictureBox3, "Netzwerkgerät ist jetzt ausgeschaltet")
                Timer13.Enabled = False
                zähler_refresh_icon_network = 1
                SaveLogFile(sFileLogSet, System.DateTime.Now & ";" & "WOL Befehl" & ";" & "Netzwerkgerät <" & Label1_host_remot.Text & "> wurde erfolgreich ausgeschaltet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else
                If zähler_refresh_icon_network = 1 Then
                    zähler_refresh_icon_network = zähler_refresh_icon_network + 1
                    PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol_min
                    ToolTip1.SetToolTip(PictureBox3, "Bitte warten bis das Netzwerkgerät ausgeschaltet wurde...")
                Else
                    PictureBox3.BackgroundImage = My.Resources.fernwartung_symbol__2
                    zähler_refresh_icon_network = 1
                    ToolTip1.SetToolTip(PictureBox3, "Bitte warten bis das Netzwerkgerät ausgeschaltet wurde...")
                End If
            End If
        End If

    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        MsgBox("Der Rechner muss eine aktive AC Stromzufuhr haben damit die Netzwerkkarte des Zielrechners aktiv ist. Ein Laptop mit der nicht am AC Netz angeschlossen ist kann nicht geweckt werden.", vbInformation, "WOL = Wake on LAN und Voraussetzung")
    End Sub

    Private Sub FAQPriviRa2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQPriviRa2ToolStripMenuItem.Click
        ' Using only releases the Process object after Start; the launched browser keeps running.
        ' The call depends on "chrome.exe" being resolvable.
        Using Proc As New Process
            Proc.StartInfo.FileName = "chrome.exe"
            Proc.StartInfo.Arguments = "https://www.vendor.example/pages/startseite/produkte/privira2.php#privira_anfang_anker"
            Proc.Start()
        End Using
    End Sub

    Private Sub QuadaZoImInternetToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuadaZoImInternetToolStripMenuItem1.Click
        Process.Start("chrome.exe", "https://www.vendor.example")
    End Sub

    Private Sub ACSynchro2ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACSynchro2ToolStripMenuItem2.Click
        Process.Start("chrome.exe", "https://www.vendor.example/pages/startseite/produkte/acsynchro2.php")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Passes the address itself as the file to start, so it relies on shell execution to open
        ' the default handler, unlike the neighbouring items that name chrome.exe.
        Process.Start("https://www.vendor.example/pages/startseite/produkte/acsynchro2.php")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("chrome.exe", "https://www.vendor.example/pages/startseite/produkte/privira2.php#bestellung")
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Only hides the panel; its position from any drag is kept for when it is shown again.
        PanelWerbung3.Visible = False
    End Sub

    Private Sub PanelWerbung3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelWerbung3.MouseDown
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            nStartPos = PanelWerbung3.Location
            ' Screen coordinates are used because the panel moves under the cursor, and
            ' panel-relative mouse coordinates would drift during the drag.
            nDragPos = PanelWerbung3.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub PanelWerbung3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelWerbung3.MouseMove
        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            Dim nCtlPos As Point = PanelWerbung3.PointToScreen(New Point(e.X, e.Y))
            ' Example: start location (100,50), drag start (400,300), cursor now at (430,290)
            ' gives a new position of (130,40).
            Dim NewPos As New Point(nStartPos.X + nCtlPos.X - nDragPos.X, nStartPos.Y + nCtlPos.Y - nDragPos.Y)
            ' Clamps the panel inside the form's client area. Right and bottom are checked after
            ' left and top, so if the panel is larger than the client area, those later checks
            ' win.
            If NewPos.X < Me.ClientRectangle.Left Then NewPos.X = Me.ClientRectangle.Left
            If NewPos.X + PanelWerbung3.Width > Me.ClientRectangle.Right Then NewPos.X = Me.ClientRectangle.Right - PanelWerbung3.Width
            If NewPos.Y < Me.ClientRectangle.Top Then NewPos.Y = Me.ClientRectangle.Top
            If NewPos.Y + PanelWerbung3.Height > Me.ClientRectangle.Bottom Then NewPos.Y = Me.ClientRectangle.Bottom - PanelWerbung3.Height
            PanelWerbung3.Location = NewPos
        End If
    End Sub

    Private Sub PanelWerbung3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelWerbung3.Paint
    End Sub

End Class
