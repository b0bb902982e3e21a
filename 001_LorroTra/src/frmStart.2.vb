' Polls the Windows services PriviRaService and PriviRaWebService through ServiceController, shows
' their state in icons, tooltips, menu items and buttons, and lets the user start, resume, restart
' or stop them from the same form. Timer1 and Timer2 get their interval from ComboBox1, Timer3
' shows CPU load and free memory, Timer4 reads the first line of the event file into TextBox1 and
' raises a tray alarm, and Timer5 animates the refresh icon. Settings are written back through
' Text_Save with an index: 0 for the alarm checkbox, 1 for the expanded window, 2 for the
' interval, and 3 and 4 for monitoring of the two services. msgbox_webdienst_installiert is shared
' state: Timer2 sets it, and the web manager handlers read it to choose between opening the
' browser and showing a message.
Imports System.ServiceProcess 'Dienste
Imports System.Threading 'Pause
Imports System.IO
Imports System.Diagnostics

Partial Public Class frmStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the CPU load and free memory text that Timer3 writes.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Made visible by Timer3 on its first tick.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Stop marker for the web service: Timer2 shows it while PriviRaWebService is paused or
    ''' stopped, and a click on it explains how to start the service.
    ''' </summary>
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Manual refresh control: a click starts the three-frame Timer5 animation, which also rereads
    ''' the event file.
    ''' </summary>
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Timer2 enables this item only while PriviRaWebService runs, and a click opens the same
    ''' address as PictureBox11.
    ''' </summary>
    Friend WithEvents WebmanagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Alarm tray icon, which Timer4 makes visible only when CheckBox1 is checked and a new event
    ''' line arrives.
    ''' </summary>
    Friend WithEvents NotifyIcon2 As System.Windows.Forms.NotifyIcon

    '********************************************************
    '**************LorroTra*****************************
    '********************************************************

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Runs on every Timer2 interval and redraws all web service controls from the current
        ' status of PriviRaWebService.
        Dim oService As New ServiceController
        Dim a As Integer
        ' b is a snapshot of all services taken once per tick, and the loop below matches by
        ' display name.
        Dim b As ServiceController() = ServiceController.GetServices

        ' The not-installed look is applied first and stays in place when no service has this
        ' display name. A matching service overwrites it further down.
        PictureBox2.BackgroundImage = My.Resources.webserver_grau_png
        PictureBox3.BackgroundImage = My.Resources.webserver_grau_png
        ToolTip1.SetToolTip(PictureBox2, "PriviRaWebService nicht installiert!")
        PictureBox5.Visible = False
        Button6.BackgroundImage = My.Resources.Cancel16x16
        ToolTip1.SetToolTip(Button6, "PriviRaWebService ist nicht installiert!")
        Button6.Enabled = False
        PriviRa2WebDienstToolStripMenuItem.Image = My.Resources.Cancel_grau_16x16
        PriviRa2WebDienstToolStripMenuItem.Enabled = False
        PriviRa2WebDienstToolStripMenuItem.ToolTipText = "PriviRaWebService ist nicht installiert!"
        PictureBox11.BackgroundImage = My.Resources.webserver_access_grau16
        ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst installieren!)")
        ' This text is what PictureBox11 and the Webmanager menu show instead of opening the
        ' browser. Only the running branch empties it.
        msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst installieren!)"
        WebmanagerToolStripMenuItem.Enabled = False
        WebmanagerToolStripMenuItem.ToolTipText = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst installieren!)"

        For a = 0 To b.Length - 1
            oService = b(a)
            If (oService.DisplayName = "PriviRaWebService") Then
                ' Paused and Stopped give the same look apart from the tooltip wording. Every
                ' other status, including StartPending and StopPending, falls to the running
                ' branch.
                If oService.Status = ServiceControllerStatus.Paused Then
                    PictureBox2.BackgroundImage = My.Resources.webserver_cancel_png32
                    PictureBox3.BackgroundImage = My.Resources.webserver_png_2
                    ToolTip1.SetToolTip(PictureBox2, "PriviRaWebService wurde angehalten!")
                    PictureBox5.Visible = True
                    PriviRa2WebDienstToolStripMenuItem.Image = My.Resources.play_blue_icon_16
                    PriviRa2WebDienstToolStripMenuItem.Enabled = True
                    PriviRa2WebDienstToolStripMenuItem.ToolTipText = "PriviRaWebService kann gestartet werden!"
                    Button6.BackgroundImage = My.Resources.play32x32
                    Button6.Enabled = True
                    ToolTip1.SetToolTip(Button6, "PriviRaWebService kann gestartet werden!")
                    PictureBox11.BackgroundImage = My.Resources.webserver_access_grau16
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst fortsetzen!)")
                    msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst fortsetzen!)"
                    WebmanagerToolStripMenuItem.Enabled = False
                    WebmanagerToolStripMenuItem.ToolTipText = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst fortsetzen!)"
                ElseIf oService.Status = ServiceControllerStatus.Stopped Then
                    ' From here on, any error jumps to L0 and ends the tick, so services later in
                    ' b are not checked in that tick. Once this branch has run, the handler stays
                    ' armed for the rest of the sub.
                    On Error GoTo L0
                    PictureBox2.BackgroundImage = My.Resources.webserver_cancel_png32
                    PictureBox3.BackgroundImage = My.Resources.webserver_png_2
                    ToolTip1.SetToolTip(PictureBox2, "PriviRaWebService wurde beendet!")
                    PictureBox5.Visible = True
                    PriviRa2WebDienstToolStripMenuItem.Image = My.Resources.play_blue_icon_16
                    PriviRa2WebDienstToolStripMenuItem.Enabled = True
                    PriviRa2WebDienstToolStripMenuItem.ToolTipText = "PriviRaWebService kann gestartet werden!"
                    Button6.BackgroundImage = My.Resources.play32x32
                    Button6.Enabled = True
                    ToolTip1.SetToolTip(Button6, "PriviRaWebService kann gestartet werden!")
                    PictureBox11.BackgroundImage = My.Resources.webserver_access_grau16
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)")
                    msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)"
                    WebmanagerToolStripMenuItem.Enabled = False
                    WebmanagerToolStripMenuItem.ToolTipText = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)"
                Else
                    PictureBox2.BackgroundImage = My.Resources.webserver_ok_png32
                    ToolTip1.SetToolTip(PictureBox2, "PriviRaWebService Dienst läuft...ok")
                    PictureBox5.Visible = False
                    PriviRa2WebDienstToolStripMenuItem.Image = My.Resources.stop_blue_icon_16
                    PriviRa2WebDienstToolStripMenuItem.Enabled = True
                    PriviRa2WebDienstToolStripMenuItem.ToolTipText = "PriviRaWebService kann beendet werden!"
                    Button6.BackgroundImage = My.Resources.stop32x32
                    Button6.Enabled = True
                    ToolTip1.SetToolTip(Button6, "PriviRaWebService kann beendet werden!")
                    PictureBox11.BackgroundImage = My.Resources.webserver_access16
                    ' The config is reread on every running tick, so the tooltip follows changes
                    ' to WebIP and WebPort without a restart.
                    iniread_config_ini()
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen (http://" & WebIP.ToString & ":" & WebPort.ToString & ")...")
                    ' An empty string tells both click handlers that the web manager may be
                    ' opened.
                    msgbox_webdienst_installiert = ""
                    WebmanagerToolStripMenuItem.Enabled = True
                    WebmanagerToolStripMenuItem.ToolTipText = "Webmanager öffnen..."
                    ' zähler3 swaps the traffic icon. Starting from 0, a tick draws the up icon
                    ' and leaves 1. The next tick sees 1, draws the down icon and resets to 0, so
                    ' the two icons alternate on each Timer2 tick while the service runs.
                    If zähler3 = 1 Then
                        zähler3 = zähler3 + 1
                        PictureBox3.BackgroundImage = My.Resources.webserver_down_icon32
                        zähler3 = 0
                    Else
                        zähler3 = zähler3 + 1
                        PictureBox3.BackgroundImage = My.Resources.webserver_up_icon32
                    End If
                End If
            End If
        Next a
' This label is reached only by an error after the Stopped branch armed the handler. A normal run
' falls through to End Sub.
L0:
    End Sub

    ''' <summary>
    ''' Saves the chosen interval at index 2 and then applies it to both polling timers. Both timers
    ''' are stopped before the change and started again afterward.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If File.Exists(sFileTaskman_config) Then
            Text_Save(ComboBox1.Text, sFileTaskman_config, 2)
        Else
            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", vbInformation)
        End If
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' ComboBox1.Text is in seconds, so "3" gives 3000 ms. Text that cannot be converted to a
        ' number throws here, after Text_Save has already stored it.
        Timer1.Interval = ComboBox1.Text * 1000
        Timer2.Interval = ComboBox1.Text * 1000
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
    End Sub

    ''' <summary>
    ''' End stops the process at once, so no form closing events are raised.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("Intervall für Dienststatus Abfrage. Nach wieviele Sekunden soll immer wieder der Status beider Dienste erfragt werden (PriviRa Dienst und PriviRaWeb Dienst). Der Standard 3 Sekunden kann belassen werden.", vbInformation, "Intervall")
    End Sub

    ''' <summary>
    ''' Restarts PriviRaService whatever its current state.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim oService As New ServiceController
        Dim a As Integer
        Dim b As ServiceController() = ServiceController.GetServices

        ' A stop that has not ended after 8000 ms or a refused start jumps to L0.
        On Error GoTo L0
        ' Every service with this display name is handled, because the loop does not stop after
        ' the first match.
        For a = 0 To b.Length - 1
            oService = b(a)
            If (oService.DisplayName = "PriviRaService") Then
                ' A paused service is stopped and then started, because Start needs a stopped
                ' service. The 8000 ms wait lets Stop finish before Start is called.
                If oService.Status = ServiceControllerStatus.Paused Then
                    oService.Stop()
                    oService.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))
                    oService.Start()
                ElseIf oService.Status = ServiceControllerStatus.Stopped Then
                    oService.Start()
                Else
                    ' Running and every pending status take this branch. A Stop that fails also
                    ' lands at L0.
                    oService.Stop()
                    oService.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))
                    oService.Start()
                End If
            End If
        Next a
        ' Without this exit, a successful restart would fall through into the error message.
        Exit Sub
L0:
        MsgBox("PriviRaService Überwachungsdienst kann nicht neu gestartet werden. Der Dienst wurde nicht rechtzeitig beendet oder kann nicht gestartet werden.", vbInformation, "PriviRa Überwachungsdienst")
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The memory value is converted with CInt, which rounds, so 1843.6 MB shows as 1844.
        intCPULoad = GetCPULast()
        Label4.Text = (intCPULoad.ToString) + " % " & vbCrLf & CInt(GetFreeMemory()) & " Mb RAM frei"
        Label5.Visible = True
    End Sub

    Public Function GetFreeMemory() As Single
        ' A new counter is created on every call and stored in perfCounterMem, replacing the
        ' previous one. Available MBytes is an instantaneous counter, so the first NextValue
        ' already gives a usable value.
        perfCounterMem = New PerformanceCounter("Memory", "Available MBytes")
        Return perfCounterMem.NextValue
    End Function

    Private Sub TaskmanagerInInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskmanagerInInfoToolStripMenuItem.Click
        ' Both polling timers keep running while the form is hidden, so the status icons and the
        ' tray state stay current.
        Timer1.Enabled = True
        Timer2.Enabled = True
        ShowInTaskbar = False 'Das Programm wird nicht mehr auf die Leiste angezeigt
        Visible = False
        WindowState = FormWindowState.Minimized
        ShowInTaskbar = False
    End Sub

    Private Sub PriviRa2ÖffnenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2ÖffnenToolStripMenuItem1.Click
        ' Any failure, such as PriviRa.exe not being found, is passed over silently.
        On Error Resume Next
        Dim PR As New Process
        PR.StartInfo.FileName = Application.StartupPath & "\PriviRa.exe"
        ' A new PriviRa.exe is started only when IsAppRunning reports False. PR is prepared before
        ' the check either way.
        If IsAppRunning("PriviRa.exe", False, eActionState.DoActivate) = False Then
            PR.Start()
        End If
    End Sub

    Private Sub LorroTraManagerBeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LorroTraManagerBeendenToolStripMenuItem1.Click
        End
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        MsgBox("Überwachungsdienst ist beendet. Starten Sie den Dienst hier oder in den Einstellung.", vbInformation, "Überwachungsdienst starten")
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MsgBox("Webdienst in beendet.Starten Sie den Wendienst hier oder in den Einstellungen.", vbInformation, "Webdienst starten")
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Only the first line of the event file is read, shown and compared. A missing or locked
        ' file is read again at the next tick.
        Try
            Using sr As New System.IO.StreamReader(sFileTaskman_event)
                'den Text aus der Datei lesen
                sLine_Taskman_event1 = sr.ReadLine()
            End Using
        Catch ex As IOException
            Exit Sub
        End Try
        TextBox1.Text = sLine_Taskman_event1
        If CheckBox1.Checked Then
            ' No alarm is raised for the cleared or empty markers, for an empty line, or for the
            ' line already alerted. sLine_Taskman_event2 remembers the last alerted text, so an
            ' unchanged line does not raise the balloon again on every tick and instead hides the
            ' tray icon.
            If sLine_Taskman_event1 = "Fehlerspeicher geleert." Or sLine_Taskman_event1 = "Fehlerspeicher leer." Or sLine_Taskman_event1 = "" Or sLine_Taskman_event1 = sLine_Taskman_event2 Then
                NotifyIcon2.Visible = False
            Else
                NotifyIcon2.Text = "PriviRa2 Systemüberwachung"
                NotifyIcon2.Icon = My.Resources.Alert_rund_ico
                NotifyIcon2.BalloonTipTitle = "Alarm von Systemüberwachung!"
                NotifyIcon2.BalloonTipText = sLine_Taskman_event1
                NotifyIcon2.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon2.Visible = True
                NotifyIcon2.ShowBalloonTip(300000)
                sLine_Taskman_event2 = sLine_Taskman_event1
            End If
        Else
            ' sLine_Taskman_event2 keeps its value while the box is unchecked, so checking it
            ' again does not repeat the alarm for a line already shown.
            NotifyIcon2.Visible = False
        End If
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        MsgBox("+ Im Fehlerspeicher wird immer die letzte Fehlermeldung angezeigt. In den beiden EventLogs werden immer der letzte unerwartete Dienst Stopp protokolliert. EvenLog wird nur bei Ereignissen angezeigt. Dies wird mit einem Mehr Icon bemerkbar gemacht." & vbCrLf & "+ Fehler und Warnungen von der Überwachung werden angezeigt." & vbCrLf & "+ Wenn der Überwachungsdienst beendet und neu gestartet oder der Überwachungszähler (Meldungen zurücksetzen - in PriviRa2 Einstellungen) zurückgesetzt wird, wird der Fehlerspeicher, Dienst EventLog und WebDienst EventLog geleert." & vbCrLf & "--------------------------------------------------------------------------" & vbCrLf & "+ Unten links, Fehlerspeicher sofort aktualisieren. Der Fehlerspeicher wird immer nach ca. 30 Sekunden aktualisiert." & vbCrLf & "--------------------------------------------------------------------------" & vbCrLf & "+ Unten kann - Alarm Meldung anzeigen! - deaktiviert oder aktiviert werden. Dabei geht es um Meldungen vom Fehlerspeicher die im Infofeld der Startleiste (System Tray) zusätzlich angezeigt werden.", vbInformation, "Fehlerspeicher, EventLog und Alarmmeldung")
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' A height of 206 collapses the form, and PictureBox9 then serves to expand it again.
        ' Index 1 stores "False" for the collapsed state.
        Me.Height = 206
        PictureBox9.Visible = True
        If File.Exists(sFileTaskman_config) Then
            Text_Save("False", sFileTaskman_config, 1)
        Else
            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", vbInformation)
        End If
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        ' Reverse of PictureBox8_Click: a height of 293 and "True" at index 1.
        Me.Height = 293
        PictureBox9.Visible = False
        If File.Exists(sFileTaskman_config) Then
            Text_Save("True", sFileTaskman_config, 1)
        Else
            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", vbInformation)
        End If
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        OpenInNotepad("acs_log.dat")
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        ' Empty means PriviRaWebService was running at the last Timer2 tick. The address is built
        ' from WebIP and WebPort freshly read from the config.
        If msgbox_webdienst_installiert = "" Then
            iniread_config_ini()
            Process.Start("http://" & WebIP.ToString & ":" & WebPort.ToString)
        Else
            MsgBox(msgbox_webdienst_installiert, vbInformation, "Webmanager öffnen...")
        End If
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        ' Timer5 disables itself after the third frame, so each click plays the animation once
        ' when zähler_refresh_icon starts at 1.
        Timer5.Enabled = True
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' zähler_refresh_icon steps through 1, 2, 3 and back to 1. Only the values 1 to 3 are
        ' handled, so any other value leaves the timer running without changing the icon.
        If zähler_refresh_icon = 1 Then
            zähler_refresh_icon = zähler_refresh_icon + 1
            PictureBox12.BackgroundImage = My.Resources.reload_icon_black_90grad1_16
            ' The first frame rereads the event file as Timer4 does but only updates TextBox1,
            ' without the alarm logic. An IOException skips the rest of this tick after the
            ' counter has already moved to 2, so the animation still finishes.
            Try
                Using sr As New System.IO.StreamReader(sFileTaskman_event)
                    'den Text aus der Datei lesen
                    sLine_Taskman_event1 = sr.ReadLine()
                End Using
            Catch ex As IOException
                Exit Sub
            End Try
            TextBox1.Text = sLine_Taskman_event1
        ElseIf zähler_refresh_icon = 2 Then
            zähler_refresh_icon = zähler_refresh_icon + 1
            PictureBox12.BackgroundImage = My.Resources.reload_icon_black_90grad2_16
        ElseIf zähler_refresh_icon = 3 Then
            PictureBox12.BackgroundImage = My.Resources.reload_icon_black_90grad3_16
            zähler_refresh_icon = 1
            Timer5.Enabled = False
        End If
    End Sub

    Private Sub WebmanagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebmanagerToolStripMenuItem.Click
        ' Same gate and address as PictureBox11_Click.
        If msgbox_webdienst_installiert = "" Then
            iniread_config_ini()
            Process.Start("http://" & WebIP.ToString & ":" & WebPort.ToString)
        Else
            MsgBox(msgbox_webdienst_installiert, vbInformation, "Webmanager öffnen...")
        End If
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If File.Exists(sFileTaskman_config) Then
            ' Index 0 holds the alarm setting as "True" or "False". Timer4 reads CheckBox1.Checked
            ' directly, so the change takes effect at the next tick even if saving fails.
            Text_Save(CheckBox1.Checked.ToString, sFileTaskman_config, 0)
        Else
            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Writes the interval to index 2 again when the box has been validated, without touching the
    ''' timer intervals.
    ''' </summary>
    Private Sub ComboBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Validated
        If File.Exists(sFileTaskman_config) Then
            Text_Save(ComboBox1.Text, sFileTaskman_config, 2)
        Else
            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Resumes, starts or, after confirmation, stops PriviRaService depending on its current
    ''' status.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim sLineService As String
        Dim TaskmanServiceBeenden As String

        ' These defaults decide the outcome at L0. The start text triggers the failure message if
        ' an error arrives before the status has been read back.
        TaskmanServiceBeenden = "nicht_beenden"
        sLineService = "Dienst wird gestartet..."

        Dim oService As New ServiceController
        For Each oService In ServiceController.GetServices
            If (oService.DisplayName = "PriviRaService") Then
                If oService.Status = ServiceControllerStatus.Paused Then
                    sLineService = "Dienst wird fortgesetzt..."
                    ' sLine_setAppFile13 gives the wait in milliseconds. WaitForStatus throws
                    ' System.ServiceProcess.TimeoutException when Running is not reached in time,
                    ' which jumps to L0.
                    On Error GoTo L0
                    oService.Continue()
                    ' CInt converts sLine_setAppFile13, so "5000" waits 5 seconds. A value that
                    ' does not convert raises an error that also lands at L0.
                    oService.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(CInt(sLine_setAppFile13)))
                    ' After a successful wait, the status text replaces the default, so no failure
                    ' message follows.
                    sLineService = oService.Status.ToString
                ElseIf oService.Status = ServiceControllerStatus.Stopped Then
                    sLineService = "Dienst wird gestartet..."
                    On Error GoTo L0
                    oService.Start()
                    oService.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                    sLineService = oService.Status.ToString
                ElseIf oService.Status = ServiceControllerStatus.Running AndAlso oService.CanStop Then
                    Dim Text As String
                    Text = "Wollen Sie den Dienst(PriviRaService) wirklich beenden? Wenn Ja dann wird vorher die Überwachung für diesen Dienst deaktiviert. Ansonsten würde der Dienst wieder automatisch gestartet werden."
                    ' DefaultButton2 makes No the default answer.
                    Select Case MsgBox(Text, MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, "PriviRaService beenden!")
                        Case MsgBoxResult.Yes
                            ' Monitoring is switched off at index 3 before the stop, so the
                            ' monitor does not restart the service. The stop goes ahead even when
                            ' the config file is missing.
                            If File.Exists(sFileTaskman_config) Then
                                Text_Save("False", sFileTaskman_config, 3)
                                CheckBox2.Checked = False
                            Else
                                MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", vbInformation)
                            End If
                            oService.Stop()
                            ' DienstDateienTempDelet runs only after WarteAufDienstStatus returns.
                            WarteAufDienstStatus(oService, ServiceControllerStatus.Stopped)
                            sLineService = oService.Status.ToString
                            DienstDateienTempDelet()
                            TaskmanServiceBeenden = "beenden"
                        Case MsgBoxResult.No
                            TaskmanServiceBeenden = "nicht_beenden"
                    End Select
                End If
            End If
        Next
        '-----------------------------
L0:
        ' TaskmanServiceBeenden becomes "beenden" only after a confirmed stop, and every other
        ' path leaves here unless an error jumped to L0.
        If TaskmanServiceBeenden = "nicht_beenden" And Err.Number = 0 Then Exit Sub
        ' Only a start failure leaves the default text in place. A failed resume leaves "Dienst
        ' wird fortgesetzt..." and a confirmed stop leaves the status text, so neither of them
        ' shows this message.
        If sLineService = "Dienst wird gestartet..." Then
            MsgBox("PriviRaService Überwachungsdienst kann nicht gestartet werden. Dienst ist deaktiviert, der Dienst ist bereits am starten oder die Anmelde Informationen vom PriviRaService - Dienst stimmen nicht weil der Benutzername nicht vorhanden ist oder das Passwort falsch ist.", vbInformation, "PriviRa Überwachungsdienst")
        End If
    End Sub

    ''' <summary>
    ''' Resumes, starts or, after confirmation, stops PriviRaWebService depending on its current
    ''' status.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim oService As New ServiceController
        Dim a As Integer
        Dim b As ServiceController() = ServiceController.GetServices

        ' The status of the matched web service at this moment chooses between resume, start and
        ' stop.
        For a = 0 To b.Length - 1
            oService = b(a)
            If (oService.DisplayName = "PriviRaWebService") Then
                If oService.Status = ServiceControllerStatus.Paused Then
                    ' On this path no error handler is armed unless an earlier iteration ran the
                    ' Stopped branch, so a failing Continue raises an exception out of the click
                    ' handler.
                    oService.Continue()
                    ' The UI thread waits at most 8 seconds for the service to report Running.
                    WarteAufDienstStatus(oService, ServiceControllerStatus.Running)
                    ' After a resume or start, a True sLine_setAppFile153 is cleared by writing
                    ' "False" at index 152 of sFileAppSet. The variable itself is not changed
                    ' here.
                    If File.Exists(sFileAppSet) Then
                        If sLine_setAppFile153 = True Then
                            Text_Save("False", sFileAppSet, 152)
                        End If
                    Else
                        MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", vbInformation)
                    End If
                ElseIf oService.Status = ServiceControllerStatus.Stopped Then
                    ' From here on, any error, including the 8000 ms wait timing out, jumps to L0
                    ' and shows the start failure message.
                    On Error GoTo L0
                    oService.Start()
                    oService.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                    If File.Exists(sFileAppSet) Then
                        If sLine_setAppFile153 = True Then
                            Text_Save("False", sFileAppSet, 152)
                        End If
                    Else
                        MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", vbInformation)
                    End If
                Else
                    ' This path rescans all services and handles every one with this display name
                    ' again, reading CanStop from the fresh controller.
                    Dim oService2 As New ServiceController
                    Dim a2 As Integer
                    Dim b2 As ServiceController() = ServiceController.GetServices
                    For a2 = 0 To b2.Length - 1
                        oService2 = b2(a2)
                        If (oService2.DisplayName = "PriviRaWebService") Then
                            If oService2.CanStop = True Then
                                Dim Text As String
                                Text = "Wollen Sie den Dienst(PriviRaWebService) wirklich beenden? Wenn Ja dann wird vorher die Überwachung für diesen Dienst deaktiviert. Ansonsten würde der Dienst wieder automatisch gestartet werden."
                                Select Case MsgBox(Text, MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, "PriviRaWebService beenden!")
                                    Case MsgBoxResult.Yes
                                        If File.Exists(sFileTaskman_config) Then
                                            ' Index 4 switches off monitoring of the web service
                                            ' before the stop, and CheckBox3 is unchecked to
                                            ' match.
                                            Text_Save("False", sFileTaskman_config, 4)
                                            CheckBox3.Checked = False
                                        Else
                                            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", vbInformation)
                                        End If
                                        oService2.Stop()
                                        WarteAufDienstStatus(oService2, ServiceControllerStatus.Stopped)
                                    Case MsgBoxResult.No
                                End Select
                            Else
                                MsgBox("PriviRaWebService (Webserver) Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.", vbInformation, "PriviRaWebService Webserver - Dienst stoppen")
                            End If
                        End If
                    Next a2

                End If
            End If
        Next a
        '-----------------------------
L0:
        ' Err.Number is nonzero only after a jump from the Stopped branch. A normal end of the
        ' loop reaches this point with 0.
        If Err.Number <> 0 Then
            MsgBox("PriviRaWebService kann nicht gestartet werden. Der Dienst ist deaktiviert oder der Dienst ist bereits am starten.", vbInformation, "PriviRaWebService Webserver - Dienst")
        End If
    End Sub
End Class
