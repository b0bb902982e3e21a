' Manages two Windows services found by display name, a main service and a web service: menu
' clicks resume, start or stop them, and two timers restart either one while its monitoring flag
' is on. The monitoring flags live in slots 3 and 4 of the file in sFileTaskman_config. CheckBox2
' and CheckBox3 write them on click, the stop prompts clear them before stopping, and Timer6 and
' Timer7 call taskconfig_read on every tick before testing them. When a timer restarts a stopped
' service, it overwrites that service's event file with one restart line and shows an alert
' picture box; clicking the alert opens a panel with that line, and a reset picture box writes the
' placeholder text back. Status waits block the handler for up to 8000 ms or a configured time,
' and failed starts are caught by On Error jumps to each handler's L0 label.
Partial Public Class frmStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GroupBox3 and GroupBox4 are visible only while the pointer moves over Button7, and GroupBox5
    ''' and GroupBox6 only over Button8; each MouseLeave handler hides them again.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' PictureBox14 switches between a colour and a grey banner image on hover and opens a web page
    ''' on click.
    ''' </summary>
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Panel12 shows the first line of the main service's event file and Panel13 that of the web
    ''' service; each opens together with a help icon, PictureBox20 for Panel12 and PictureBox19 for
    ''' Panel13.
    ''' </summary>
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    ''' <summary>
    ''' PictureBox19 and PictureBox20 open the help form and are hidden whenever their panel closes.
    ''' </summary>
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Toggles the main service from the menu: a paused service is resumed, a stopped one started,
    ''' and a running one stopped after a Yes answer. The display name must match exactly and
    ''' case-sensitively, so a service with any other display name is never found and the click does
    ''' nothing.
    ''' </summary>
    Private Sub PriviRa2DienstToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2DienstToolStripMenuItem.Click
        ' This starts as the same text the Stopped branch sets, so the check at L0 shows the
        ' start-failure message after a failed start but not after a failed resume, because the
        ' resume branch changes the text first.
        Dim slabelstart As String = "Dienst wird gestartet..."
        Dim sc As New System.ServiceProcess.ServiceController
        Dim serviceName As String
        '''#Listet die Dienste auf
        Dim service As System.ServiceProcess.ServiceController
        ' sc is rebound to each listed service, and only the one whose display name matches is
        ' acted on.
        For Each service In System.ServiceProcess.ServiceController.GetServices
            sc = service
            '''#Wert servicename mit dem displaynamen der Dienste vergleichen
            '''#Ist er gleich, dann compare = 0
            '''#Wert check suchen und setzen
            If String.Compare(sc.DisplayName, "PriviRaService", False) = 0 Then
                '''#Status Abfragen
                ''e.Status Pause Dienst läuft    = ServicecontrollerStatus.Paused
                ''e.Status Stop Dienst gestoppt  = ServicecontrollerStatus.Stopped
                ''e.Status Start Dienst läuft    = ServicecontrollerStatus.Running
                ''       Dienst wird gestartet   = ServicecontrollerStatus.StartPending
                ''       Dienst wird gestoppt  = ServicecontrollerStatus.StopPending
                '''#Dienst pausiert
                If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    slabelstart = "Dienst wird fortgesetzt..."
                    ' Continue is followed by a wait whose timeout is taken from
                    ' sLine_setAppFile13 through CInt and read as milliseconds. Running out of
                    ' time jumps to L0.
                    On Error GoTo L0
                    sc.Continue()
                    '''Wait 
                    sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(CInt(sLine_setAppFile13)))
                    slabelstart = sc.Status.ToString
                ElseIf sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    slabelstart = "Dienst wird gestartet..."
                    '''# error bei start dann gehen wir aus der for each schleife
                    On Error GoTo L0
                    ' The error jump set here stays active for the rest of the call. A Start that
                    ' throws, for example on a disabled service or a bad logon, and a wait that
                    ' runs out after 8000 ms both land at L0 with the start text still in
                    ' slabelstart.
                    sc.Start()
                    'Wait
                    sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                    slabelstart = sc.Status.ToString
                ElseIf sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    ' A running service that cannot be stopped ends the scan without any message;
                    ' serviceName holds the prompt text here, not a service name.
                    If sc.CanStop = True Then
                        serviceName = "Wollen Sie den Dienst(PriviRaService) wirklich beenden? Wenn Ja dann wird vorher die Überwachung für diesen Dienst deaktiviert. Ansonsten würde der Dienst wieder automatisch gestartet werden."
                    Else
                        Exit For
                    End If
                    '''#MsgBox
                    Select Case MsgBox(serviceName, MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "PriviRaService beenden!")
                        Case MsgBoxResult.Yes
                            If IO.File.Exists(sFileTaskman_config) Then
                                ' Slot 3 is the slot CheckBox2_Click writes. Saving False there
                                ' and unticking CheckBox2 turns monitoring off before the stop, as
                                ' the prompt announces, and Timer6 restarts the service only while
                                ' sLine_Taskman_config_ckeckbox2 is True. If the file is missing,
                                ' the service is still stopped.
                                Text_Save("False", sFileTaskman_config, 3)
                                Me.CheckBox2.Checked = False
                            Else
                                MsgBox(sFileTaskman_config + vbCrLf + "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
                            End If
                            '''#Dienst stoppen
                            sc.Stop()
                            '''#Wait
                            WarteAufDienstStatus(sc, ServiceProcess.ServiceControllerStatus.Stopped)
                            ' After a timed-out wait, this records whatever status the service
                            ' reached, for example StopPending.
                            slabelstart = sc.Status.ToString
                            ' Temporary service files are removed only after the wait for Stopped
                            ' has returned or run out.
                            DienstDateienTempDelet()
                            Exit For
                        Case MsgBoxResult.No
                            Exit For
                    End Select
                End If
            End If
        Next
        ' Exit Sub keeps the normal path from running into the error handler below.
        Exit Sub
L0:
        ' Only a failed start, or a start that does not reach Running within 8 seconds, shows this
        ' message; a failed resume ends here silently.
        If slabelstart = "Dienst wird gestartet..." Then
            MsgBox("PriviRaService Überwachungsdienst kann nicht gestartet werden. Dienst ist deaktiviert, der Dienst ist bereits am starten oder die Anmelde Informationen vom PriviRaService - Dienst stimmen nicht weil der Benutzername nicht vorhanden ist oder das Passwort falsch ist.", vbInformation, "PriviRa Überwachungsdienst")
        End If
    End Sub

    ''' <summary>
    ''' Waits up to 8000 ms for the given status and swallows only the service-process
    ''' TimeoutException, so callers carry on with whatever status the service reached; any other
    ''' exception still reaches the caller.
    ''' </summary>
    Private Sub WarteAufDienstStatus(ByVal sc As System.ServiceProcess.ServiceController, ByVal status As System.ServiceProcess.ServiceControllerStatus)
        Try
            sc.WaitForStatus(status, TimeSpan.FromMilliseconds(8000))
        Catch ex As System.ServiceProcess.TimeoutException
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle for the web service. After a resume or start, slot 152 of the app settings file
    ''' is saved as False when sLine_setAppFile153 is True, and any other status, including Running
    ''' or a pending state, leads to the stop prompt.
    ''' </summary>
    Private Sub PriviRa2WebDienstToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2WebDienstToolStripMenuItem.Click
        Dim sc As New System.ServiceProcess.ServiceController
        Dim serviceName As String
        Dim service As System.ServiceProcess.ServiceController
        For Each service In System.ServiceProcess.ServiceController.GetServices
            sc = service
            If String.Compare(sc.DisplayName, "PriviRaWebService", False) = 0 Then
                ' No error jump is armed in this branch, so an exception from Continue leaves the
                ' handler instead of reaching L0.
                If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    sc.Continue()
                    ' This wait holds the UI thread at most 8 seconds for the service to report
                    ' Running.
                    WarteAufDienstStatus(sc, ServiceProcess.ServiceControllerStatus.Running)
                    ' This runs after the wait whether or not Running was reached, because the
                    ' helper swallows the timeout.
                    If System.IO.File.Exists(sFileAppSet) Then
                        If sLine_setAppFile153 = True Then
                            Text_Save("False", sFileAppSet, 152)
                        End If
                    Else
                        MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
                    End If
                ElseIf sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    '''# error bei start dann gehen wir aus der for each schleife
                    On Error GoTo L0
                    sc.Start()
                    'Wait
                    sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                    If IO.File.Exists(sFileAppSet) Then
                        If sLine_setAppFile153 = True Then
                            Text_Save("False", sFileAppSet, 152)
                        End If
                    Else
                        MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
                    End If
                Else
                    Dim service2 As System.ServiceProcess.ServiceController
                    ' The service list is scanned again for the same display name. No or a missing
                    ' stop right ends only this inner loop, after which the outer scan goes on.
                    For Each service2 In System.ServiceProcess.ServiceController.GetServices
                        sc = service2
                        If String.Compare(sc.DisplayName, "PriviRaWebService", False) = 0 Then
                            If sc.CanStop = True Then
                                serviceName = "Wollen Sie den Dienst(PriviRaWebService) wirklich beenden? Wenn Ja dann wird vorher die Überwachung für diesen Dienst deaktiviert. Ansonsten würde der Dienst wieder automatisch gestartet werden."
                                Select Case MsgBox(serviceName, MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "PriviRaWebService beenden!")
                                    Case MsgBoxResult.Yes
                                        If IO.File.Exists(sFileTaskman_config) Then
                                            ' Slot 4 is the slot CheckBox3_Click writes; it and
                                            ' CheckBox3 are cleared before the stop, so web
                                            ' monitoring is off by the time the service stops.
                                            Text_Save("False", sFileTaskman_config, 4)
                                            CheckBox3.Checked = False
                                        Else
                                            MsgBox(sFileTaskman_config & vbCrLf & "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
                                        End If
                                        sc.Stop()
                                        ' Unlike the main-service stop, no temporary service files
                                        ' are deleted after this wait.
                                        WarteAufDienstStatus(sc, ServiceProcess.ServiceControllerStatus.Stopped)
                                    Case MsgBoxResult.No
                                        Exit For
                                End Select
                            Else
                                MsgBox("PriviRaWebService (Webserver) Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.", MsgBoxStyle.Information, "PriviRaWebService Webserver - Dienst stoppen")
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If
        Next
        Exit Sub
L0:
        ' Only the error jump from a failed start reaches this label.
        If Err.Number <> 0 Then
            MsgBox("PriviRaWebService kann nicht gestartet werden. Der Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "PriviRaWebService Webserver - Dienst")
        End If
    End Sub

    '''# Checkbox 2 aufgefallen, Startet immer erst mit WahrFals, wenn Falls und eigentlich bei mir auf Click Wahr gesetz wird
    '''#klickt ein User auf den Punkt, dann soll er auch gleich sehen ob er check hat oder nicht...
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        ' Lizenzmodule runs on every click before MyVersion is tested.
        Lizenzmodule()
        ' In a Demo build the box is forced back to unchecked and False is saved to slot 3, so
        ' monitoring cannot stay switched on.
        If MyVersion = "Demo" Then
            MsgBox("Da es sich um eine Demo Version handelt können Sie die Funktion nicht nutzen.", MsgBoxStyle.Information, "Demo Version!")
            Me.CheckBox2.Checked = False
            ToolTip1.SetToolTip(Me.CheckBox2, "PriviRaService überwachung aktivieren geht nur in Voll Version!")
            If IO.File.Exists(sFileTaskman_config) Then
                Text_Save(Me.CheckBox2.Checked.ToString, sFileTaskman_config, 3)
            Else
                MsgBox(sFileTaskman_config + vbCrLf + "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
            End If
        Else
            If IO.File.Exists(sFileTaskman_config) Then
                ' The Click event is raised after the box has toggled, so Checked already holds
                ' the new state, and ToString saves it as True or False.
                Text_Save(Me.CheckBox2.Checked.ToString, sFileTaskman_config, 3)
                If Me.CheckBox2.Checked = True Then
                    ' The tooltip names what the next click will do: a checked box offers to
                    ' switch monitoring off.
                    ToolTip1.SetToolTip(Me.CheckBox2, "PriviRaService Autoüberwachung deaktivieren")
                Else
                    ToolTip1.SetToolTip(Me.CheckBox2, "PriviRaService Autoüberwachung aktivieren")
                End If
            Else
                MsgBox(sFileTaskman_config + vbCrLf + "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        ' Mirrors CheckBox2_Click for the web service, writing slot 4 of the same config file
        ' instead of slot 3.
        Lizenzmodule()
        If MyVersion = "Demo" Then
            MsgBox("Da es sich um eine Demo Version handelt können Sie die Funktion nicht nutzen.", MsgBoxStyle.Information, "Demo Version!")
            Me.CheckBox3.Checked = False
            ToolTip1.SetToolTip(Me.CheckBox3, "PriviRaWebService überwachung aktivieren geht nur in Voll Version!")
            If IO.File.Exists(sFileTaskman_config) Then
                Text_Save(Me.CheckBox3.Checked.ToString, sFileTaskman_config, 4)
            Else
                MsgBox(sFileTaskman_config + vbCrLf + "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
            End If
        Else
            If IO.File.Exists(sFileTaskman_config) Then
                Text_Save(Me.CheckBox3.Checked.ToString, sFileTaskman_config, 4)
                If Me.CheckBox3.Checked = True Then
                    ToolTip1.SetToolTip(Me.CheckBox3, "PriviRaWebService Autoüberwachung deaktivieren")
                Else
                    ToolTip1.SetToolTip(Me.CheckBox3, "PriviRaWebService Autoüberwachung aktivieren")
                End If
            Else
                MsgBox(sFileTaskman_config + vbCrLf + "nicht vorhanden! Einstellung kann nicht gespeichert werden. Beenden Sie das Programm und starten es neu.", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Monitoring tick for the main service. The config is re-read each time, so a change made by
    ''' CheckBox2_Click or the stop prompt takes effect on the next tick. A paused service is
    ''' resumed and a stopped one restarted, while a running or pending service is left alone.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        taskconfig_read()
        If sLine_Taskman_config_ckeckbox2 = True Then
            '''# event datei fals nicht exist neu machen
            Dim eventdienstinfo As New System.IO.FileInfo(sFileTaskman_event_dienst)
            Dim fileWriter As System.IO.StreamWriter
            If eventdienstinfo.Exists = False Then
                fileWriter = New System.IO.StreamWriter(sFileTaskman_event_dienst)
                fileWriter.WriteLine("Dienst EventLog leer")
                fileWriter.Close()
            End If
            '''# Ende
            Dim sc As New ServiceProcess.ServiceController
            Dim serviceinfo As System.IO.FileInfo
            Dim fileWriterStoped As System.IO.StreamWriter
            For Each service In System.ServiceProcess.ServiceController.GetServices
                sc = service
                If String.Compare(sc.DisplayName, "PriviRaService", False) = 0 Then
                    If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                        ' A resume that runs out of time jumps to L0 like a failed start.
                        On Error GoTo L0
                        sc.Continue()
                        sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                        ' A non-numeric sLine_setAppFile13 makes CInt throw, which also lands at
                        ' L0.
                        sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(CInt(sLine_setAppFile13)))
                    ElseIf sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        '''# error bei start dann gehen wir aus der for each schleife
                        On Error GoTo L0
                        ''# alle temp Dienst Dateien lölschen
                        DienstDateienTempDelet()
                        sc.Start()
                        'Wait
                        sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                        ' Refresh makes sc re-read the service's current status after the wait.
                        sc.Refresh()
                        '''# event datei fals nicht exist neu machen
                        serviceinfo = New System.IO.FileInfo(sFileTaskman_event_dienst)
                        ' Both branches do the same thing. A StreamWriter opened on a path alone
                        ' overwrites the file, so the log always holds one line, the latest
                        ' restart note stamped with the current date and time, and PictureBox15
                        ' appears as the alert icon.
                        If serviceinfo.Exists = False Then
                            fileWriterStoped = New System.IO.StreamWriter(sFileTaskman_event_dienst)
                            fileWriterStoped.WriteLine(Date.Now & " | " & "Dienst unerwartet beendet! | " & "ACS2-Taskmanager startete den Dienst neu.")
                            fileWriterStoped.Close()
                            PictureBox15.Visible = True
                        Else
                            fileWriterStoped = New System.IO.StreamWriter(sFileTaskman_event_dienst)
                            fileWriterStoped.WriteLine(Date.Now & " | " & "Dienst unerwartet beendet! | " & "ACS2-Taskmanager startete den Dienst neu.")
                            fileWriterStoped.Close()
                            PictureBox15.Visible = True
                        End If
                    End If
                End If
            Next
        End If
        Exit Sub
' Any error after a jump was armed ends the tick here without a message.
L0:
    End Sub

    ''' <summary>
    ''' Web-service counterpart of Timer6_Tick, gated by sLine_Taskman_config_ckeckbox3. A paused
    ''' service is only resumed, with no log entry, while a restart from Stopped also writes the
    ''' restart note and shows PictureBox16.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        taskconfig_read()
        If sLine_Taskman_config_ckeckbox3 = True Then
            '''# event datei fals nicht exist neu machen
            Dim webdienstinfo As New System.IO.FileInfo(sFileTaskman_event_webdienst)
            Dim fileWriter As System.IO.StreamWriter
            If webdienstinfo.Exists = False Then
                fileWriter = New System.IO.StreamWriter(sFileTaskman_event_webdienst)
                fileWriter.WriteLine("WebDienst EventLog leer")
                fileWriter.Close()
            End If
            '''# Ende
            Dim sc As New ServiceProcess.ServiceController
            Dim serviceinfo As System.IO.FileInfo
            Dim fileWriterStoped As System.IO.StreamWriter
            For Each service In System.ServiceProcess.ServiceController.GetServices
                sc = service
                If String.Compare(sc.DisplayName, "PriviRaWebService", False) = 0 Then
                    If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                        sc.Continue()
                        ' The same wait of at most 8 seconds runs inside a timer tick.
                        WarteAufDienstStatus(sc, ServiceProcess.ServiceControllerStatus.Running)
                        ' This repeats the web menu handler's settings update; a missing settings
                        ' file raises a message box from inside the timer tick.
                        If System.IO.File.Exists(sFileAppSet) Then
                            If sLine_setAppFile153 = True Then
                                Text_Save("False", sFileAppSet, 152)
                            End If
                        Else
                            MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
                        End If
                    ElseIf sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        '''# error bei start dann gehen wir aus der for each schleife
                        On Error GoTo L0
                        sc.Start()
                        'Wait
                        sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                        If System.IO.File.Exists(sFileAppSet) Then
                            If sLine_setAppFile153 = True Then
                                Text_Save("False", sFileAppSet, 152)
                            End If
                        Else
                            MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
                        End If
                        '''# event datei fals nicht exist neu machen
                        serviceinfo = New System.IO.FileInfo(sFileTaskman_event_webdienst)
                        ' As in Timer6_Tick, both branches overwrite the web event file with a
                        ' single restart note.
                        If serviceinfo.Exists = False Then
                            fileWriterStoped = New System.IO.StreamWriter(sFileTaskman_event_webdienst)
                            fileWriterStoped.WriteLine(Date.Now & " | " & "Webdienst unerwartet beendet! | " & "ACS2-Taskmanager startete den Dienst neu.")
                            fileWriterStoped.Close()
                            PictureBox16.Visible = True
                        Else
                            fileWriterStoped = New System.IO.StreamWriter(sFileTaskman_event_webdienst)
                            fileWriterStoped.WriteLine(Date.Now & " | " & "Webdienst unerwartet beendet! | " & "ACS2-Taskmanager startete den Dienst neu.")
                            fileWriterStoped.Close()
                            PictureBox16.Visible = True
                        End If
                    End If
                End If
            Next
        End If
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' Button8 and Button7 only explain monitoring; their hover handlers below show the related
    ''' group boxes.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        MsgBox("Überwachung für PriviRaDienst aktivieren. Sollte der Dienst unerwartet beendet werden startet Der Taskmanager den Dienst neu.", MsgBoxStyle.Information, "PriviRa Dienst überwachen")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        MsgBox("Überwachung für PriviRaWebDienst aktivieren. Sollte der Dienst unerwartet beendet werden startet Der Taskmanager den Dienst neu.", MsgBoxStyle.Information, "PriviRa WebDienst überwachen")
    End Sub

    '''# checkbox auf click wird auf + -fals ausgelöst. Schreinbe also auf ACHTUNG checkbox_click()
    '''# Mit checkbox_checked_change()ist ok, aber checkbox auf TRUE bei load wird auch ausgelöst und  löst regline aus.
    '''# ich willl alleine handel mit click auslösen!
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Starts the executable in the application folder unless IsAppRunning reports it as running.
    ''' On Error Resume Next lets any failure, such as a missing file, pass without a message.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        On Error Resume Next
        Dim myprocess As System.Diagnostics.Process = New System.Diagnostics.Process
        myprocess.StartInfo.FileName = Application.StartupPath & "\PriviRa.exe"
        If IsAppRunning("PriviRa.exe", False, eActionState.DoActivate) = False Then
            myprocess.Start()
        End If
    End Sub

    Private Sub Button7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.MouseLeave
        GroupBox3.Visible = False
        GroupBox4.Visible = False
        CheckBox3.ForeColor = Color.DimGray
    End Sub

    ''' <summary>
    ''' MouseMove sets the same values on every move and MouseLeave undoes them, so the boxes stay
    ''' visible only while the pointer is over the button.
    ''' </summary>
    Private Sub Button7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseMove
        GroupBox3.Visible = True
        GroupBox4.Visible = True
        CheckBox3.ForeColor = Color.Black
    End Sub

    Private Sub Button8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.MouseLeave
        GroupBox5.Visible = False
        GroupBox6.Visible = False
        CheckBox2.ForeColor = Color.DimGray
    End Sub

    Private Sub Button8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseMove
        GroupBox5.Visible = True
        GroupBox6.Visible = True
        CheckBox2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The checkbox text turns black under the pointer and back to DimGray when the pointer leaves,
    ''' matching the button hover.
    ''' </summary>
    Private Sub CheckBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox2.MouseMove
        CheckBox2.ForeColor = Color.Black
    End Sub

    Private Sub CheckBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox3.MouseMove
        CheckBox3.ForeColor = Color.Black
    End Sub

    Private Sub CheckBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.MouseLeave
        CheckBox3.ForeColor = Color.DimGray
    End Sub

    Private Sub CheckBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.MouseLeave
        CheckBox2.ForeColor = Color.DimGray
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        ' Process.Start with a web address hands it to the shell, which opens the default browser.
        System.Diagnostics.Process.Start("https://www.vendor-site.example/index.php?id=8")
    End Sub

    Private Sub PictureBox14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox14.MouseLeave
        PictureBox14.BackgroundImage = My.Resources.privira2_banner_klein_sw
    End Sub

    Private Sub PictureBox14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseMove
        PictureBox14.BackgroundImage = My.Resources.privira2_banner_klein
    End Sub

    ''' <summary>
    ''' Toggles the log panel; opening reads only the first line of the event file, which the
    ''' writers in this class keep to one line anyway.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        If Panel12.Visible = True Then
            Panel12.Visible = False
            PictureBox20.Visible = False
        Else
            '''# Text Error von event_dienst.log auslesen und Ausgeben.
            Dim fileReader As System.IO.StreamReader
            ' The file has to exist here; Timer6_Tick creates it while monitoring is on, and
            ' PictureBox17_Click creates it on reset.
            fileReader = New System.IO.StreamReader(sFileTaskman_event_dienst)
            sLine_Taskman_event_dienst = fileReader.ReadLine()
            fileReader.Close()
            Label_event_dienst.Text = sLine_Taskman_event_dienst
            ' ReadLine returns Nothing for an empty file and the label turns that into empty text.
            ' An empty file is therefore treated like the placeholder: the alert icon, help icon
            ' and panel all hide instead of opening.
            If Label_event_dienst.Text = "Dienst EventLog leer" Or Label_event_dienst.Text = "" Then
                PictureBox15.Visible = False
                PictureBox15.Visible = False
                PictureBox20.Visible = False
                Panel12.Visible = False
            Else
                PictureBox15.Visible = True
                PictureBox20.Visible = True
                Panel12.Visible = True
            End If
            '''# Ende
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the web service's log, using Panel13, PictureBox19 and the web event file.
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        If Panel13.Visible = True Then
            Panel13.Visible = False
            PictureBox19.Visible = False
        Else
            '''# Text Error von Webevent_dienst.log auslesen und Ausgeben.
            Dim fileReader As System.IO.StreamReader
            fileReader = New System.IO.StreamReader(sFileTaskman_event_webdienst)
            sLine_Taskman_event_webdienst = fileReader.ReadLine()
            fileReader.Close()
            Label_event_webdienst.Text = sLine_Taskman_event_webdienst
            If Label_event_webdienst.Text = "WebDienst EventLog leer" Or Label_event_webdienst.Text = "" Then
                PictureBox16.Visible = False
                PictureBox19.Visible = False
                Panel13.Visible = False
            Else
                PictureBox16.Visible = True
                PictureBox19.Visible = True
                Panel13.Visible = True
            End If
            '''# Ende
        End If
    End Sub

    ''' <summary>
    ''' Resets the main log. Both branches overwrite it with the placeholder, so the read-back below
    ''' hides PictureBox15 unless the file changed in between.
    ''' </summary>
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        Panel12.Visible = False
        PictureBox20.Visible = False
        Dim fileReader As System.IO.StreamReader
        Dim fileWriter As System.IO.StreamWriter
        '''# event datei fals nicht exist neu machen
        Dim eventdienstinfo As New System.IO.FileInfo(sFileTaskman_event_dienst)
        If eventdienstinfo.Exists = False Then
            fileWriter = New System.IO.StreamWriter(sFileTaskman_event_dienst)
            fileWriter.WriteLine("Dienst EventLog leer")
            fileWriter.Close()
        Else
            fileWriter = New System.IO.StreamWriter(sFileTaskman_event_dienst)
            fileWriter.WriteLine("Dienst EventLog leer")
            fileWriter.Close()
        End If
        '''# Text Error von event_dienst.log auslesen und Ausgeben.
        fileReader = New System.IO.StreamReader(sFileTaskman_event_dienst)
        sLine_Taskman_event_dienst = fileReader.ReadLine()
        fileReader.Close()
        Label_event_dienst.Text = sLine_Taskman_event_dienst
        If Label_event_dienst.Text = "Dienst EventLog leer" Or Label_event_dienst.Text = "" Then
            PictureBox15.Visible = False
        Else
            PictureBox15.Visible = True
        End If
        '''# Ende alle close und alle Labels und Panel aktiv...
    End Sub

    ''' <summary>
    ''' Same reset for the web service's log, hiding PictureBox16 once the placeholder is read back.
    ''' </summary>
    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        Panel13.Visible = False
        PictureBox19.Visible = False
        Dim fileReader As System.IO.StreamReader
        Dim fileWriter As System.IO.StreamWriter
        '''# event datei fals nicht exist neu machen
        Dim eventdienstinfo As New System.IO.FileInfo(sFileTaskman_event_webdienst)
        If eventdienstinfo.Exists = False Then
            fileWriter = New System.IO.StreamWriter(sFileTaskman_event_webdienst)
            fileWriter.WriteLine("WebDienst EventLog leer")
            fileWriter.Close()
        Else
            fileWriter = New System.IO.StreamWriter(sFileTaskman_event_webdienst)
            fileWriter.WriteLine("WebDienst EventLog leer")
            fileWriter.Close()
        End If
        '''# Text Error von event_dienst.log auslesen und Ausgeben.
        fileReader = New System.IO.StreamReader(sFileTaskman_event_webdienst)
        sLine_Taskman_event_webdienst = fileReader.ReadLine()
        fileReader.Close()
        Label_event_webdienst.Text = sLine_Taskman_event_webdienst
        If Label_event_webdienst.Text = "WebDienst EventLog leer" Or Label_event_webdienst.Text = "" Then
            PictureBox16.Visible = False
        Else
            PictureBox16.Visible = True
        End If
        '''# Ende alle close und alle Labels und Panel aktiv...
    End Sub

    ''' <summary>
    ''' frmHelp.Show reuses the form's default instance, so repeated clicks show the same help
    ''' window.
    ''' </summary>
    Private Sub PictureBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox20.Click
        frmHelp.Show()
    End Sub

    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox19.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Empty like CheckBox2_CheckedChanged; the web monitoring flag is saved only from
    ''' CheckBox3_Click.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
    End Sub

End Class
