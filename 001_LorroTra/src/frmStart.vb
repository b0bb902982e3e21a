' Runs a tray-based manager window that shows whether the Windows services PriviRaService and
' PriviRaWebService are missing, paused, stopped or running, and lets the user hide, restore or
' quit it from the tray. On load it makes sure three event text files and a five-line config file
' exist. It shows the first line of each event file and restores checkbox states, window height
' and the polling interval from the config. If PriviRa.exe isn't found it ends the process;
' otherwise it scans the installed services once to set icons, buttons and menu items. Timer1 then
' repeats the PriviRaService scan on every tick.
Imports System.IO
Imports System.Threading
Imports System.Diagnostics.EventLog
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.ServiceProcess

Partial Public Class frmStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tray icon is the only visible surface while the form is hidden, so each service scan
    ''' rewrites its Icon and Text to reflect the current PriviRaService state.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PriviRa2DienstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriviRa2WebDienstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_event_dienst As System.Windows.Forms.Label
    Friend WithEvents Label_event_webdienst As System.Windows.Forms.Label

    'Starttafel
    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ShowInTaskbar is set to False again after several later steps in this method, so the
        ' form stays out of the taskbar while it is being set up.
        Me.ShowInTaskbar = False
        'FileInfo zum prüfen ob die Datei vorhanden ist
        Dim prüf As New FileInfo(sFileTaskman_event)
        ' Each event file is created with a placeholder line only when it is missing, so every
        ' later StreamReader in this method opens a file that exists.
        Dim prüf_dienst As New FileInfo(sFileTaskman_event_dienst)
        Dim prüf_webdienst As New FileInfo(sFileTaskman_event_webdienst)
        'Prüfen ob die Datei vorhanden ist
        If Not prüf.Exists Then ' Wenn die Datei nicht vorhanden ist, die Datei erstellen
            Dim FS As New StreamWriter(sFileTaskman_event)
            FS.WriteLine("Fehlerspeicher leer.")
            FS.Close()
        End If
        If Not prüf_dienst.Exists Then ' Wenn die Datei nicht vorhanden ist, die Datei erstellen
            Dim FS As New StreamWriter(sFileTaskman_event_dienst)
            FS.WriteLine("Dienst EventLog leer")
            FS.Close()
        End If
        If Not prüf_webdienst.Exists Then ' Wenn die Datei nicht vorhanden ist, die Datei erstellen
            Dim FS As New StreamWriter(sFileTaskman_event_webdienst)
            FS.WriteLine("WebDienst EventLog leer")
            FS.Close()
        End If
        ' Only the first line of each event file is read, and each reader is closed right away so
        ' the files stay free for writing by other code.
        Dim TMEVENTREADER As New StreamReader(sFileTaskman_event)
        sLine_Taskman_event1 = TMEVENTREADER.ReadLine
        TMEVENTREADER.Close()
        ' The main event line goes to the text box as is, with no placeholder check, unlike the
        ' two service labels below.
        TextBox1.Text = sLine_Taskman_event1
        Dim TMEVENTDIENSTREADER As New StreamReader(sFileTaskman_event_dienst)
        sLine_Taskman_event_dienst = TMEVENTDIENSTREADER.ReadLine
        TMEVENTDIENSTREADER.Close()
        Label_event_dienst.Text = sLine_Taskman_event_dienst
        ' The red marker picture is shown only when the file holds a real entry: the placeholder
        ' text written above or an empty first line both hide it. For example, a file whose first
        ' line is "Dienst EventLog leer" leaves PictureBox15 hidden.
        If Label_event_dienst.Text = "Dienst EventLog leer" Or Label_event_dienst.Text = "" Then
            PictureBox15.Visible = False
        Else
            PictureBox15.Visible = True
        End If
        Dim TMEVENTWEBDIENSTREADER As New StreamReader(sFileTaskman_event_webdienst)
        sLine_Taskman_event_webdienst = TMEVENTWEBDIENSTREADER.ReadLine
        TMEVENTWEBDIENSTREADER.Close()
        Label_event_webdienst.Text = sLine_Taskman_event_webdienst
        ' Same rule as for the service label, using the web service placeholder text, so
        ' PictureBox16 appears only for a real entry.
        If Label_event_webdienst.Text = "WebDienst EventLog leer" Or Label_event_webdienst.Text = "" Then
            PictureBox16.Visible = False
        Else
            PictureBox16.Visible = True
        End If

        'FileInfo zum prüfen ob die Datei vorhanden ist
        Dim prüf_config As New FileInfo(sFileTaskman_config)
        'Prüfen ob die datei vorhanden ist
        If Not prüf_config.Exists Then 'Wenn die Datei nicht vorhanden ist, die Datei erstellen
            ' Default config, in the order it is read back below: CheckBox1 state, window size
            ' flag, polling interval in seconds, CheckBox2 state, CheckBox3 state. Any change to
            ' this layout must be mirrored in the reads that follow.
            Dim FS As New StreamWriter(sFileTaskman_config)
            FS.WriteLine("True")
            FS.WriteLine("True")
            FS.WriteLine("3")
            FS.WriteLine("False")
            FS.WriteLine("False")
            FS.Close()
        End If
        Dim TMCONFREADER As New StreamReader(sFileTaskman_config)
        ' The lines are read strictly in the written order, so a file with lines swapped or
        ' missing puts values into the wrong settings. The Boolean lines go through CBool, which
        ' accepts text such as "True" and "False".
        sLine_Taskman_config_ckeckbox1 = CBool(TMCONFREADER.ReadLine)
        sLine_Taskman_Fensterstatus = CBool(TMCONFREADER.ReadLine)
        ' The interval stays text here; it reaches the timers through ComboBox1.Text further down.
        sLine_Taskman_Intervall = TMCONFREADER.ReadLine
        sLine_Taskman_config_ckeckbox2 = CBool(TMCONFREADER.ReadLine)
        sLine_Taskman_config_ckeckbox3 = CBool(TMCONFREADER.ReadLine)
        TMCONFREADER.Close()
        CheckBox1.Checked = sLine_Taskman_config_ckeckbox1
        CheckBox2.Checked = sLine_Taskman_config_ckeckbox2
        CheckBox3.Checked = sLine_Taskman_config_ckeckbox3
        ' The tooltip describes what toggling the box will do, so a checked box offers
        ' "deaktivieren" and an unchecked one offers "aktivieren".
        If CheckBox2.Checked = True Then
            ToolTip1.SetToolTip(CheckBox2, "PriviRaService Autoüberwachung deaktivieren")
        Else
            ToolTip1.SetToolTip(CheckBox2, "PriviRaService Autoüberwachung aktivieren")
        End If
        If CheckBox3.Checked = True Then
            ToolTip1.SetToolTip(CheckBox3, "PriviRaWebService Autoüberwachung deaktivieren")
        Else
            ToolTip1.SetToolTip(CheckBox3, "PriviRaWebService Autoüberwachung aktivieren")
        End If
        'Starttafel groß oder klein

        If sLine_Taskman_Fensterstatus = True Then
            ' A True window flag gives the large layout of 293 pixels with PictureBox9 hidden;
            ' False gives the compact 206-pixel layout with PictureBox9 shown.
            Me.Height = 293
            PictureBox9.Visible = False
        Else
            Me.Height = 206
            PictureBox9.Visible = True
        End If

        ' ComboBox1 holds the interval in seconds, and both timers are derived from its text.
        ComboBox1.Text = sLine_Taskman_Intervall

        'Laufzeit den DienstNamen ermitteln
        Timer3.Enabled = True
        'prüfen ob PriviRa2 Monitor installiert ist
        If FileExists("PriviRa.exe") = True Then
        Else
            ' End stops the whole process at once, so no closing events run. Because of this
            ' order, the tray icon is never shown when PriviRa.exe is missing.
            MsgBox("LorroTra-Manager kann nur in Abhängigkeit mit PriviRa2 gestartet werden." + Chr(13) + Chr(10) + "Installieren Sie zuerst PriviRa2!" + Chr(13) + Chr(10) + "LorroTra-Manager wird jetzt beendet.", MsgBoxStyle.Information, "PriviRa2 nicht vorhanden")
            End
        End If

        ' This runs only after the PriviRa.exe check has passed, because End above stops the
        ' process before this line when the file is missing.
        appset_read()

        'Tray Menu  

        With NotifyIcon1
            ' Grey icons are the starting state; they stay in place when the scan below finds no
            ' service named PriviRaService.
            .Icon = My.Resources.priviraico_grau
            .Text = "LorroTra-Manager"
            .Visible = True
        End With

        Me.ShowInTaskbar = False

        With PictureBox1
            .BackgroundImage = My.Resources.priviraico_grau_png
        End With
        With PictureBox7
            .BackgroundImage = My.Resources.priviraico_taskmanagerico_grau
        End With
        'Timer1 = Dienst Schnelle Prüfung
        'Timer2 = Dienst Standart Prüfung
        Timer1.Interval = (ComboBox1.Text * 1000)
        ' The interval text is taken as seconds and multiplied by 1000 for the timers'
        ' milliseconds; the default config value "3" gives 3000 ms. The text must convert to a
        ' number, and the timers accept only positive intervals.
        Timer2.Interval = (ComboBox1.Text * 1000)
        Timer1.Enabled = True
        Timer2.Enabled = True

        ' The button, menu item and pictures are first set to the not-installed look, and the loop
        ' below overwrites them only when a matching service exists.
        With Button5
            .BackgroundImage = My.Resources.Cancel16x16
        End With
        With PriviRa2DienstToolStripMenuItem
            .Image = My.Resources.Cancel_grau_16x16
            .ToolTipText = "PriviRaService ist nicht installiert!"
            .Enabled = False
        End With
        ' The New instance is replaced at once by each element of GetServices, which lists the
        ' services installed on this machine.
        Dim ServiceController2 As New ServiceController
        For Each ServiceController2 In ServiceController.GetServices
            ' Matching is done on DisplayName, not on the service name, so a service shown under a
            ' different display name is treated as not installed.
            If ServiceController2.DisplayName = "PriviRaService" Then
                ' Paused and Stopped both offer the play icon and an enabled menu item; they
                ' differ only in the tray text ("angehalten" versus "beendet").
                If ServiceController2.Status = ServiceControllerStatus.Paused Then
                    With Button5
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .ToolTipText = "PriviRaService kann gestartet werden!"
                        .Enabled = True
                    End With

                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_cancel_ico
                        .Text = "LorroTra-Manager / PriviRaService Dienst angehalten!"
                        .Visible = True
                    End With

                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_cancel_ballon_png
                    End With
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_taskmanager_png
                    End With

                    Me.ShowInTaskbar = False

                ElseIf ServiceController2.Status = ServiceControllerStatus.Stopped Then
                    ' From here on, an error raised in this procedure jumps to update_ende, the
                    ' label just before Next, so the loop moves on to the next service instead of
                    ' the method failing.
                    On Error GoTo update_ende
                    With Button5
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .ToolTipText = "PriviRaService kann gestartet werden!"
                        .Enabled = True
                    End With

                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_cancel_ico
                        .Text = "LorroTra-Manager / PriviRaService Dienst beendet!"
                        .Visible = True
                    End With

                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_cancel_ballon_png
                    End With
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_taskmanager_png
                    End With

                    Me.ShowInTaskbar = False
                Else
                    ' Every status other than Paused or Stopped lands here, including pending
                    ' states such as StartPending or StopPending, and is shown as running with the
                    ' stop icon.
                    With Button5
                        .BackgroundImage = My.Resources.stop32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.stop_blue_icon_16
                        .ToolTipText = "PriviRaService kann beendet werden!"
                        .Enabled = True
                    End With
                    'tray ikon

                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_ok_ico_3
                        .Text = "LorroTra-Manager / PriviRaService Dienst läuft...ok"
                        .Visible = True
                    End With

                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_ok_ball_png
                    End With
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_herz_grün_png
                    End With

                    Me.ShowInTaskbar = False

                End If
            End If
' Target of the On Error GoTo set in the Stopped branch; it sits at the end of the loop body so
' that control continues with Next.
update_ende:
        Next
        ' The web service section repeats the same pattern: set the not-installed look first, then
        ' overwrite it only if PriviRaWebService is found.
        Me.ShowInTaskbar = False
        With PictureBox2
            .BackgroundImage = My.Resources.webserver_grau_png
        End With
        With PictureBox3
            .BackgroundImage = My.Resources.webserver_grau_png
        End With
        With Button6
            .BackgroundImage = My.Resources.Cancel16x16
        End With
        With PriviRa2WebDienstToolStripMenuItem
            .Image = My.Resources.Cancel_grau_16x16
            .ToolTipText = "PriviRaWebService ist nicht installiert!"
            .Enabled = False
        End With
        ' This message starts as the install hint and is changed by the scan: the start hint for a
        ' paused or stopped web service, an empty string for a running one.
        msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst installieren!)"
        Dim ServiceController_Web As New ServiceController
        For Each ServiceController_Web In ServiceController.GetServices
            ' The web service scan changes only the pictures, Button6, its menu item and
            ' PictureBox11; it leaves the tray icon to the PriviRaService state.
            If ServiceController_Web.DisplayName = "PriviRaWebService" Then
                If ServiceController_Web.Status = ServiceControllerStatus.Paused Then
                    With Button6
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2WebDienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .ToolTipText = "PriviRaWebService kann gestartet werden!"
                        .Enabled = True
                    End With

                    With PictureBox2
                        .BackgroundImage = My.Resources.webserver_cancel_png32
                    End With
                    With PictureBox3
                        .BackgroundImage = My.Resources.webserver_png_2
                    End With
                    With PictureBox11
                        .BackgroundImage = My.Resources.webserver_access_grau16
                    End With
                    ' The tooltip and the stored message get the same text, so both give the user
                    ' the same hint.
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)")
                    msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)"

                ElseIf ServiceController_Web.Status = ServiceControllerStatus.Stopped Then
                    ' From here on, errors in this procedure jump to update_end_webserver instead
                    ' of update_ende, which lets the web scan continue with the next service.
                    On Error GoTo update_end_webserver
                    With Button6
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2WebDienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .ToolTipText = "PriviRaWebService kann gestartet werden!"
                        .Enabled = True
                    End With

                    With PictureBox2
                        .BackgroundImage = My.Resources.webserver_cancel_png32
                    End With
                    With PictureBox3
                        .BackgroundImage = My.Resources.webserver_png_2
                    End With
                    With PictureBox11
                        .BackgroundImage = My.Resources.webserver_access_grau16
                    End With
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)")
                    msgbox_webdienst_installiert = "Webmanager öffnen... (Sie müssen im PriviRa2 Einstellung zuerst den WebDienst starten!)"

                Else
                    ' As in the first scan, any status other than Paused or Stopped, pending
                    ' states included, is shown as running.
                    With Button6
                        .BackgroundImage = My.Resources.stop32x32
                    End With

                    With PriviRa2WebDienstToolStripMenuItem
                        .Image = My.Resources.stop_blue_icon_16
                        .ToolTipText = "PriviRaWebService kann beendet werden!"
                        .Enabled = True
                    End With
                    'tray ikon
                    With PictureBox2
                        .BackgroundImage = My.Resources.webserver_ok_png32
                    End With
                    With PictureBox3
                        .BackgroundImage = My.Resources.webserver_up_icon32
                    End With
                    With PictureBox11
                        .BackgroundImage = My.Resources.webserver_access16
                    End With
                    ToolTip1.SetToolTip(PictureBox11, "Webmanager öffnen...")
                    ' Clearing the text here is the only change this method makes to it for a
                    ' running web service.
                    msgbox_webdienst_installiert = ""
                End If
            End If
update_end_webserver:
        Next
        ' Lizenzmodule runs after both scans, and the title check below reads MyVersion right
        ' after that call.
        Lizenzmodule()

        If MyVersion = "Demo" Then
            Me.Text = "LorroTra / Dienst Manager (Demo Version)"
        Else
            Me.Text = "LorroTra / Dienst Manager"
        End If


    End Sub

    'Tray Menu
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hiding to the tray turns both timers on, so the state keeps being polled while the
        ' window is not visible.
        Timer1.Enabled = True
        Timer2.Enabled = True
        Me.ShowInTaskbar = False
        Me.Visible = False
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon restores the window but, unlike the restore menu item, leaves
    ''' the timers as they are.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.WindowState = FormWindowState.Normal

        Me.ShowInTaskbar = True
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Turns both timers on before showing the window, so the display is refreshed on the next
    ''' tick.
    ''' </summary>
    Private Sub LorroTraManagerMaximierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LorroTraManagerMaximierenToolStripMenuItem.Click
        Timer1.Enabled = True
        Timer2.Enabled = True
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Visible = True

    End Sub

    ''' <summary>
    ''' End stops the process at once, without closing the form through its normal close path.
    ''' </summary>
    Private Sub LorroTraManagerBeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LorroTraManagerBeendenToolStripMenuItem.Click
        End
    End Sub

    Private Sub PriviRa2ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2ÖffnenToolStripMenuItem.Click
        ' Errors here are ignored. A failed start of PriviRa.exe gives the user no message.
        On Error Resume Next
        ' The path is built from Application.StartupPath, the same folder in which the load check
        ' looked for PriviRa.exe.
        Dim ISDNStopper_run As New System.Diagnostics.Process
        ISDNStopper_run.StartInfo.FileName = Application.StartupPath & "\PriviRa.exe"
        Dim bIsStarted As Boolean
        ' IsAppRunning is called with eActionState.DoActivate; the new process is started only
        ' when it returns False.
        bIsStarted = IsAppRunning("PriviRa.exe", False, eActionState.DoActivate)
        If bIsStarted = False Then
            ISDNStopper_run.Start()
        End If
    End Sub

    ''' <summary>
    ''' Each tick first puts every PriviRaService control into the not-installed look, then lets the
    ''' scan overwrite it. A service removed between ticks therefore shows as not installed on the
    ''' next tick without a separate branch.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With NotifyIcon1
            .Icon = My.Resources.priviraico_grau
            .Text = "LorroTra-Manager / PriviRaService nicht installiert!"
            .Visible = True
        End With
        With PictureBox1
            .BackgroundImage = My.Resources.priviraico_grau_png
        End With
        With PictureBox7
            .BackgroundImage = My.Resources.priviraico_taskmanagerico_grau
        End With
        ToolTip1.SetToolTip(PictureBox1, "PriviRaService nicht installiert!")

        ' PictureBox4 is visible only while the service is paused or stopped; it is hidden here
        ' and in the running branch.
        PictureBox4.Visible = False
        With Button5
            .BackgroundImage = My.Resources.Cancel16x16
        End With

        With PriviRa2DienstToolStripMenuItem
            .Image = My.Resources.Cancel_grau_16x16
            .Enabled = False
            .ToolTipText = "PriviRaService ist nicht installiert!"
        End With
        ToolTip1.SetToolTip(Button5, "PriviRaService ist nicht installiert!")
        ' Button5 stays disabled unless the scan finds the service, so it can't be clicked while
        ' nothing is installed.
        Button5.Enabled = False

        ' Same DisplayName match as in the load scan, so both places agree on what counts as
        ' installed.
        Dim ServiceController3 As New ServiceController
        For Each ServiceController3 In ServiceController.GetServices
            If ServiceController3.DisplayName = "PriviRaService" Then
                If ServiceController3.Status = ServiceControllerStatus.Paused Then ' 4 = Laufbereit / 7 = Angehalten
                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_cancel_ico
                        .Text = "LorroTra-Manager / PriviRaService Dienst angehalten!"
                        .Visible = True
                    End With
                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_cancel_ballon_png
                    End With
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_taskmanager_png
                    End With
                    ToolTip1.SetToolTip(PictureBox1, "PriviRaService wurde angehalten!")


                    PictureBox4.Visible = True
                    With Button5
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .Enabled = True
                        .ToolTipText = "PriviRaService kann gestartet werden!"
                    End With
                    Button5.Enabled = True
                    ToolTip1.SetToolTip(Button5, "PriviRaService kann gestartet werden!")

                ElseIf ServiceController3.Status = ServiceControllerStatus.Stopped Then
                    ' From here on, an error raised in this handler jumps to dienst_ende before
                    ' Next, so the remaining services are still checked on this tick.
                    On Error GoTo dienst_ende
                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_cancel_ico
                        .Text = "LorroTra-Manager / PriviRaService Dienst beendet!"
                        .Visible = True
                    End With

                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_cancel_ballon_png
                    End With
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_taskmanager_png
                    End With
                    ToolTip1.SetToolTip(PictureBox1, "PriviRaService Dienst wurde beendet!")
                    PictureBox4.Visible = True
                    'tray ikon
                    With Button5
                        .BackgroundImage = My.Resources.play32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.play_blue_icon_16
                        .Enabled = True
                        .ToolTipText = "PriviRaService kann gestartet werden!"
                    End With
                    Button5.Enabled = True
                    ToolTip1.SetToolTip(Button5, "PriviRaService kann gestartet werden!")
                Else
                    ' Pending states fall into this branch as well and are shown as running, with
                    ' the stop icon on Button5.
                    With NotifyIcon1
                        .Icon = My.Resources.priviraico_ok_ico_3
                        .Text = "LorroTra-Manager / PriviRaService Dienst läuft...ok"
                        .Visible = True
                    End With
                    With PictureBox1
                        .BackgroundImage = My.Resources.priviraico_ok_ball_png
                    End With
                    ToolTip1.SetToolTip(PictureBox1, "PriviRaService Dienst läuft...ok")
                    With PictureBox7
                        .BackgroundImage = My.Resources.priviraico_herz_grün_png
                    End With

                    PictureBox4.Visible = False
                    'tray ikon
                    With Button5
                        .BackgroundImage = My.Resources.stop32x32
                    End With

                    With PriviRa2DienstToolStripMenuItem
                        .Image = My.Resources.stop_blue_icon_16
                        .Enabled = True
                        .ToolTipText = "PriviRaService kann beendet werden!"
                    End With
                    Button5.Enabled = True
                    ToolTip1.SetToolTip(Button5, "PriviRaService kann beendet werden!")
                    ' zähler2 toggles the heart picture between ticks. Starting from 0, one tick
                    ' shows the green heart and sets the counter to 1; the next tick shows the
                    ' task manager picture and resets it to 0. While the service runs, the picture
                    ' changes on every tick.
                    If zähler2 = 1 Then
                        zähler2 = zähler2 + 1
                        With PictureBox7
                            .BackgroundImage = My.Resources.priviraico_taskmanager_png
                        End With
                        zähler2 = 0
                    Else
                        zähler2 = zähler2 + 1
                        With PictureBox7
                            .BackgroundImage = My.Resources.priviraico_herz_grün_png
                        End With
                    End If
                End If
            End If
' Target of the On Error GoTo in the Stopped branch, placed at the end of the loop body so that
' scanning goes on with Next.
dienst_ende:
        Next
    End Sub


End Class
