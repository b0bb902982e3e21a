' Handles part of the settings dialog: clearing e-mail recipients, the count of repeated alerts,
' the user-logon watch flag, and installing, uninstalling and starting the PriviRaWebService
' service. Each setting change writes a value into sFileAppSet at a fixed numeric position through
' Text_Save. It then appends a semicolon-separated line to sFileLogSet through SaveLogFile and
' reloads frmLog.ListBox1 and its count label so the log window stays current. Installing and
' uninstalling run InstallUtil.exe and then hand the refresh of button and status-label state to
' Timer3 or Timer4, which read the installed services once ProgressBar2 reaches 100. Starting or
' continuing the web service first calls priviraService_status to learn whether the monitoring
' service runs.
Imports System.ServiceProcess
Imports System.Drawing.Bitmap
Imports System.IO
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a help text explaining that the subject entered here applies only to the test message.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim msgboxmessage11 As String
        msgboxmessage11 = "Dieser Text wird nur für die Betreffzeile der Testnachricht eingesetzt. Für die Emailbenachrichtigung können Sie, wenn Voll-Version, in den Einstellung, Emailbenachrichtigung, den Betreff Text ändern."
        MsgBox(msgboxmessage11, MsgBoxStyle.Information, "Betreff-Zeile")
    End Sub

    ''' <summary>
    ''' Removes one recipient from the list and from the settings file, then logs the removal.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' LabelSelectIndex holds the selected row number as text; an empty label or one still
        ' showing its own name counts as no selection.
        If LabelSelectIndex.Text = "" Or LabelSelectIndex.Text = "LabelSelectIndex" Then
            Dim msgboxmessage8 As String
            msgboxmessage8 = "Um eine Emailadresse zu entfernen müssen Sie zuerst eine markieren."
            MsgBox(msgboxmessage8, MsgBoxStyle.Information, "Emailempfänger entfernen")
        Else
            ' The row is blanked rather than removed, so the list keeps its length and each row
            ' still lines up with its stored position.
            ListBox1.Items(Convert.ToUInt16(LabelSelectIndex.Text)) = ""
            ' Recipient rows 0 to 19 map to settings positions 30 to 49; for example a selected
            ' row "4" clears position 34. Convert.ToUInt16 throws if the label holds anything
            ' other than a non-negative whole number.
            Text_Save("", sFileAppSet, (Convert.ToUInt16(LabelSelectIndex.Text) + 30))
            ' The log names the removed address from LabelSelectText, so that label must still
            ' hold the selected text at this point.
            SaveLogFile(sFileLogSet, DateTime.Now & ";" & "E-Mail Einstellung" & ";" & "Empfänger gelöscht" & " " & "<" & LabelSelectText.Text & ">")
            ' Reloads the log window from the file just appended to, then updates its visible
            ' entry count.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    ''' <summary>
    ''' Clears all 20 recipient rows at once, both in the list and in the settings file.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' ListBox1 must already hold at least 20 items, or these index assignments throw.
        ListBox1.Items(0) = ""
        ListBox1.Items(1) = ""
        ListBox1.Items(2) = ""
        ListBox1.Items(3) = ""
        ListBox1.Items(4) = ""
        ListBox1.Items(5) = ""
        ListBox1.Items(6) = ""
        ListBox1.Items(7) = ""
        ListBox1.Items(8) = ""
        ListBox1.Items(9) = ""
        ListBox1.Items(10) = ""
        ListBox1.Items(11) = ""
        ListBox1.Items(12) = ""
        ListBox1.Items(13) = ""
        ListBox1.Items(14) = ""
        ListBox1.Items(15) = ""
        ListBox1.Items(16) = ""
        ListBox1.Items(17) = ""
        ListBox1.Items(18) = ""
        ListBox1.Items(19) = ""
        ' Same mapping as the single delete: row n is stored at position n + 30, so rows 0 to 19
        ' cover positions 30 to 49.
        Text_Save("", sFileAppSet, 30)
        Text_Save("", sFileAppSet, 31)
        Text_Save("", sFileAppSet, 32)
        Text_Save("", sFileAppSet, 33)
        Text_Save("", sFileAppSet, 34)
        Text_Save("", sFileAppSet, 35)
        Text_Save("", sFileAppSet, 36)
        Text_Save("", sFileAppSet, 37)
        Text_Save("", sFileAppSet, 38)
        Text_Save("", sFileAppSet, 39)
        Text_Save("", sFileAppSet, 40)
        Text_Save("", sFileAppSet, 41)
        Text_Save("", sFileAppSet, 42)
        Text_Save("", sFileAppSet, 43)
        Text_Save("", sFileAppSet, 44)
        Text_Save("", sFileAppSet, 45)
        Text_Save("", sFileAppSet, 46)
        Text_Save("", sFileAppSet, 47)
        Text_Save("", sFileAppSet, 48)
        Text_Save("", sFileAppSet, 49)
        SaveLogFile(sFileLogSet, DateTime.Now & ";" & "E-Mail Einstellung" & ";" & "Empfängerliste gelöscht, alle E-Mail Adresse in der Empfängerliste gelöscht.")
        ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Lets through only the digits 0 to 9 and Backspace (character code 8); every other typed key
    ''' is swallowed by setting Handled.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If Asc(e.KeyChar) <> 8 Then
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks only the first character: an empty box or a leading zero (for example "0" or "05") is
    ''' replaced by the default 3, which is saved at position 51 and logged. A value such as "12"
    ''' passes unchanged here and is saved by the Validated handler.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        Dim strVar As String
        strVar = Microsoft.VisualBasic.Mid(TextBox1.Text, 1, 1)
        If strVar = "0" Or strVar = "" Then
            MsgBox("Es muss eine Zahl sein die grösser als 0 und kleiner als 1000 ist, ohne Komma Stellen. Es wird jetzt einen Standart Wert <3> eingetragen.", MsgBoxStyle.Exclamation, "Anzahl gleicher Meldungen - Falsche Eingabe")
            TextBox1.Text = "3"
            ' Writing is skipped with a notice when the settings file is missing, so the box can
            ' show 3 while the file keeps its old value.
            If File.Exists(sFileAppSet) Then
                Text_Save(TextBox1.Text, sFileAppSet, 51)
                SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Überwachungseinstellung" & ";" & "Anzahl gleiche Fehlermeldung geändert, jetzt neu" & " " & "<" & TextBox1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else
                MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Saves the count of identical messages at position 51 only when it differs from the value in
    ''' sLine_setAppFile52; an equal value writes and logs nothing.
    ''' </summary>
    Private Sub TextBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Validated
        If File.Exists(sFileAppSet) Then
            If sLine_setAppFile52.ToString = TextBox1.Text Then
            Else
                Text_Save(TextBox1.Text, sFileAppSet, 51)
                SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Überwachungseinstellung" & ";" & "Anzahl gleiche Fehlermeldung geändert, jetzt neu" & " " & "<" & TextBox1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If

        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Help text: the count limits repeated log entries and mails per object, and the count is
    ''' reset for all objects after a set number of hours, by default 6.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim msgboxmessage12 As String
        msgboxmessage12 = "Anzahl gleiche Logeinträge und Emailbenachrichtigungen. Manchmal kann es vorkommen, dass ein Dienst nicht mehr gestartet werden kann oder ein Netzwerkgerät bleibt offline weil das Gerät (Server, Router usw.) ausgeschaltet wurde. Um nicht unzählige Logeinträge und Emailbenachrichtigungen zu generieren kann man den Wert die Anzahl gleicher Meldungen definieren. Der Standartwert ist 3 gleiche Meldung. Zusätzlich kann angegeben werden nach wieviel Stunden die Anzahl gleiche Meldung zurückgesetzt werden soll (Anzahl Fehler bei allen Objekten zurücksetzen). Das hat den Vorteil dass für das Betreffende Objekt Benachrichtigungen wieder versendet werden nach zurücksetzen. Denn wenn die Anzahl gleicher Meldungen erreicht wurde versendet die Überwachung keine Benachrichtigungen mehr für das betreffende Objekt, zum Beispiel für ein bestimmtes Netzwerkgerät was offline ist. Standardwert ist 6 Stunden. Das heisst nach 6 Stunden werden bei allen Objekten die Anzahl gleicher Meldungen (Anzahl Fehler) auf Null zurückgesetzt. So werden Benachrichtigungen nach 6 Stunden wieder versendet, bei den Objekten die die Anzahl Fehler erreicht hatten, und die Anzahl gleicher Meldungen (Anzahl Fehler) von vorne gezählt bis diesen Wert den Sie definiert haben unter Anzahl gleiche Meldungen ereicht wird. Danach wird der Versand für das betreffende Objekt wieder gestoppt wenn immer noch offline ist usw. In der älteren Version musste man den Dienst stoppen/starten um den Wert zurück zu setzen."
        MsgBox(msgboxmessage12, MsgBoxStyle.Information, "Anzahl gleiche Fehlermeldung und der Wert Anzahl gleiche Meldungen zurücksetzen.")
    End Sub

    ''' <summary>
    ''' Stores the logon-watch flag as "True" or "False" at position 147.
    ''' </summary>
    Private Sub CheckBoxBenutzer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxBenutzer.Click

            If File.Exists(sFileAppSet) Then
                Text_Save(CheckBoxBenutzer.Checked.ToString, sFileAppSet, 147)

                If CheckBoxBenutzer.Checked = True Then
                    SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Sicherheit" & ";" & "Benutzeranmeldung Überwachung aktiviert. Aktueller Benutzername zuzeit angemeldet <" & DomainName & "\" & CurrentUserName & ">")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                    ' On enabling, the current domain and user names are stored at positions 0 and
                    ' 1 of sFileUserSet.
                    Text_Save(DomainName, sFileUserSet, 0)
                    Text_Save(CurrentUserName, sFileUserSet, 1)
                    ' This second entry is written after the list refresh above, so frmLog shows
                    ' it only on its next reload.
                    SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Angemeldet: " & DomainName & "\" & CurrentUserName)
                Else
                    SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Sicherheit" & ";" & "Benutzeranmeldung Überwachung deaktiviert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                End If
            Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            End If
    End Sub

    ''' <summary>
    ''' Help text for the logon-watch option.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim msgboxmessage13 As String
        msgboxmessage13 = "Es besteht die Möglichkeit Benutzeranmeldungen von PriviRaService zu überwachen. Sobald sich die Anmeldeinformationen im Dienst von PriviRa ändert wird der Benutzername mit dem Anmeldedatum im Log eingetragen."
        MsgBox(msgboxmessage13, MsgBoxStyle.Information, "Benutzeranmeldeinformation überwachen.")
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' This blocks until InstallUtil exits, and it runs hidden. The log entry is only written
        ' when its exit code is 0; the buttons below are set from the service list. Chr(34) wraps
        ' the service path so that a start folder with spaces is passed as one argument.
        If InstallUtil_Ausfuehren(Chr(34) & Application.StartupPath & "\PriviRaWebService.exe" & Chr(34)) = 0 Then
            SaveLogFile(sFileLogSet, DateTime.Now & ";" & "PriviRaWebService" & ";" _
       & "Dienst wurde installiert.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' Only serves as loop variable; the first service returned replaces this instance.
        Dim checkName As New System.ServiceProcess.ServiceController
        ' After the loop, Install is disabled and Uninstall enabled only if a service with display
        ' name PriviRaWebService is listed. Otherwise the last non-matching service leaves the
        ' opposite state.
        For Each checkName In ServiceController.GetServices
            If checkName.DisplayName = "PriviRaWebService" Then

                'Service Installieren Button
                Button20.Enabled = False

                'Service Deinstallieren Button
                Button21.Enabled = True

                Exit For
            Else
                'Service Installieren Button
                Button20.Enabled = True

                'Service Deinstallieren Button
                Button21.Enabled = False

            End If
        Next
        ' Hands the status refresh to Timer3, which reads the installed services again once
        ' ProgressBar2 has counted up to 100.
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Uninstalls the web service after a Yes/No question whose default button is No, so pressing
    ''' Enter cancels.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim messageBoxAntwortDeinstallieren As MsgBoxResult
        Dim messageBoxTextDeinstallieren As String
        Dim messageBoxStylDeinstallieren As MsgBoxStyle
        Dim messageBoxTitelDeinstallieren As String

        messageBoxTextDeinstallieren = "Wollen Sie den Dienst(PriviRaWebService) wirklich deinstallieren?"
        messageBoxStylDeinstallieren = MsgBoxStyle.YesNo Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2
        messageBoxTitelDeinstallieren = "PriviRaWebService deinstallieren"
        messageBoxAntwortDeinstallieren = MsgBox(messageBoxTextDeinstallieren, messageBoxStylDeinstallieren, messageBoxTitelDeinstallieren)


        If messageBoxAntwortDeinstallieren = MsgBoxResult.Yes Then
            ' "-u" makes InstallUtil uninstall; the same quoting as for installing keeps a path
            ' with spaces whole.
            If InstallUtil_Ausfuehren("-u " & Chr(34) & Application.StartupPath & "\PriviRaWebService.exe" & Chr(34)) = 0 Then
                SaveLogFile(sFileLogSet, DateTime.Now & ";" & "PriviRaWebService" & ";" _
              & "Dienst wurde deinstalliert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            ' The link to the web manager is disabled whatever the exit code was.
            LinkLabel1.Enabled = False

            Dim checkName As New System.ServiceProcess.ServiceController
            For Each checkName In ServiceController.GetServices
                If checkName.DisplayName = "PriviRaWebService" Then

                    'Service Installieren Button
                    Button20.Enabled = False

                    'Service Deinstallieren Button
                    Button21.Enabled = True

                    Exit For
                Else
                    'Service Installieren Button
                    Button20.Enabled = True

                    'Service Deinstallieren Button
                    Button21.Enabled = False

                End If
            Next
            ' Timer4 repeats the delayed refresh after the uninstall; unlike Timer3 it is switched
            ' off in its non-matching branch.
            Timer4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Every tick advances ProgressBar2 by one; the service list is read only on the tick that
    ''' reaches 100, for example the 100th tick after a reset to 0.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim sc As ServiceController

        Me.ProgressBar2.Value += 1
        If Me.ProgressBar2.Value >= 100 Then
            ' Only a placeholder; the loop replaces sc with each listed service.
            sc = New ServiceController

            ' Branches for non-matching services run before the match is reached, so the buttons
            ' and label end in the state of PriviRaWebService if it is listed, and "Nicht
            ' installiert" otherwise. Matching is by DisplayName, not ServiceName.
            For Each sc In ServiceController.GetServices
                ' For any status other than Running, Paused or Stopped, for example StartPending,
                ' the start, continue and stop buttons keep whatever state they had.
                If sc.DisplayName = "PriviRaWebService" Then
                    Button20.Enabled = False
                    Button21.Enabled = True
                    Label23.Text = sc.Status.ToString
                    ' Button17 is enabled for Paused and Stopped because its click handler
                    ' continues a paused service and starts a stopped one.
                    If sc.Status = ServiceControllerStatus.Running Then
                        Button17.Enabled = False    'Starten
                        Button18.Enabled = True    'Fortsetzen
                        Button19.Enabled = True    'Stopen
                    End If

                    If sc.Status = ServiceControllerStatus.Paused Then
                        Button17.Enabled = True    'Starten
                        Button18.Enabled = False    'Fortsetzen
                        Button19.Enabled = True    'Stopen
                    End If

                    If sc.Status = ServiceControllerStatus.Stopped Then
                        Button17.Enabled = True    'Starten
                        Button18.Enabled = False    'Fortsetzen
                        Button19.Enabled = False    'Stopen
                    End If

                    'ProgressBar auf Null setzen
                    Me.ProgressBar2.Value = 0
                    'Timer3 muss auf False gesetzt werden sonst geht er in die Endlosschleife. Timer3 wird nach Installation auf True gesetzt und auch am ende ausgeführt. Stoppen.
                    Timer3.Enabled = False
                    Exit For
                Else
                    Button20.Enabled = True
                    Button21.Enabled = False
                    Button17.Enabled = False    'Starten
                    Button18.Enabled = False    'Fortsetzen
                    Button19.Enabled = False    'Stopen
                    ' Here the timer stays enabled while the progress bar returns to 0, so when
                    ' the service is not listed the check repeats every 100 ticks until it
                    ' appears.
                    Label23.Text = "Nicht installiert"
                    'ProgressBar auf Null setzen
                    Me.ProgressBar2.Value = 0
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Same 100-tick refresh as Timer3, started after an uninstall.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Dim sc As ServiceController

        Me.ProgressBar2.Value += 1
        If Me.ProgressBar2.Value >= 100 Then
            sc = New ServiceController

            For Each sc In ServiceController.GetServices
                If sc.DisplayName = "PriviRaWebService" Then
                    Button20.Enabled = False
                    Button21.Enabled = True
                    Label23.Text = sc.Status.ToString
                    If sc.Status = ServiceControllerStatus.Running Then
                        Button17.Enabled = False    'Starten
                        Button18.Enabled = True    'Fortsetzen
                        Button19.Enabled = True    'Stopen
                    End If

                    If sc.Status = ServiceControllerStatus.Paused Then
                        Button17.Enabled = True    'Starten
                        Button18.Enabled = False    'Fortsetzen
                        Button19.Enabled = True    'Stopen
                    End If

                    If sc.Status = ServiceControllerStatus.Stopped Then
                        Button17.Enabled = True    'Starten
                        Button18.Enabled = False    'Fortsetzen
                        Button19.Enabled = False    'Stopen
                    End If

                    'ProgressBar auf Null setzen
                    Me.ProgressBar2.Value = 0
                    Exit For
                Else
                    Button20.Enabled = True
                    Button21.Enabled = False
                    Button17.Enabled = False    'Starten
                    Button18.Enabled = False    'Fortsetzen
                    Button19.Enabled = False    'Stopen
                    Label23.Text = "Nicht installiert"
                    'ProgressBar auf Null setzen
                    Me.ProgressBar2.Value = 0
                    ' This branch runs for every service whose display name differs, so the timer
                    ' is switched off at the first such entry even when PriviRaWebService comes
                    ' later in the list; in that case the matching branch still sets the buttons
                    ' and label and leaves the loop.
                    Timer4.Enabled = False
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Help text for choosing the local IP address the web server listens on.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim msgboxmessage14 As String
        msgboxmessage14 = "IP-Adresse auswählen um dem PriviRa2 Webserver eine Lokale IP-Adresse zuzuweisen. Über diese IP-Adresse erhält man Zugriff auf Webmanager von PriviRaWebService - Dienst (Webserver) via den Internet Explorer. Wenn Sie wollen dass nur der lokalen Server Zugriff erhält dann müssen Sie die IP Adresse 127.0.0.1 eingeben.So kann kein anderer Rechner auf dem Webserver zugreifen."
        MsgBox(msgboxmessage14, MsgBoxStyle.Information, "IP-Adresse")
    End Sub

    ''' <summary>
    ''' Help text for the web server port, default 8080, which must not already be in use.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim msgboxmessage15 As String
        msgboxmessage15 = "Anschluss (Port) eingeben, standart 8080. Über diesen Port greift man auf dem PriviRaWebService - Dienst (Webserver) mit dem Internet Explorer zu. Das sieht dann so aus: http://127.0.0.1:8080. Es kann ein Port ausgewählt werden von 1 - 65000, die einzige Voraussetzung, Port darf nicht belegt sein ansonsten kann der PriviRaWebService - Dienst nicht gestartet werden. Port 80 oder 443 wird zum Beispiel meisten für Webserver verwendet und ist belegt. Und so gibt es viele Anschlüsse (Port) die schon belegt sind wie zum Beispiel 139(NETBIOS-SSN), 445(MICROSOFT-DS), 135(EPMAP)usw."
        MsgBox(msgboxmessage15, MsgBoxStyle.Information, "Anschluss (Port)")
    End Sub

    ''' <summary>
    ''' Starts a stopped PriviRaWebService or continues a paused one, showing Panel4 with
    ''' ProgressBar3 meanwhile and hiding it again at the end.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Call priviraService_status()
        Dim sc As ServiceController

        ' The flag is read right after priviraService_status. The web service is only started or
        ' continued when it is True, as it depends on the monitoring service PriviRaService.
        If priviraDienst_gestartet_ja_nein = True Then

            LinkLabel1.Enabled = True
            ToolTip1.SetToolTip(LinkLabel1, "http://" & ComboBox2.Text.ToString & ":" & TextBox5.Text.ToString)

            sc = New ServiceController

            For Each sc In ServiceController.GetServices
                If sc.DisplayName = "PriviRaWebService" Then


                    Panel4.Visible = True
                    ProgressBar3.Value = 0

                    ' Only Paused and Stopped are handled; a Running service or one in a pending
                    ' state is left alone, and the loop goes on through the remaining services.
                    If sc.Status = ServiceControllerStatus.Paused Then

                        'ProgressBar auf Null setzen
                        ProgressBar3.Value = 0
                        'html code aktualisieren falls Sie geändert haben.
                        html_code_write()
                        Label23.Text = "Dienst wird fortgesetzt..."
                        sc.Continue()
                        ' This waits on the UI thread at most 8 seconds, the same limit used when
                        ' starting, for the service to report Running.
                        If Not WaitForServiceRunning(sc) Then
                            Label23.Text = sc.Status.ToString
                            ' On timeout the label shows the status reached so far and the loop
                            ' ends, leaving the buttons unchanged.
                            Exit For
                        End If
                        Button17.Enabled = False    'Starten
                        Button18.Enabled = True    'Fortsetzen
                        Button19.Enabled = True    'Stopen
                        Label23.Text = sc.Status.ToString

                        ' Running the built-in web server turns off the external web server
                        ' option, saved as "False" at position 152 and logged, but only if it was
                        ' on.
                        If File.Exists(sFileAppSet) Then
                            If CheckBoxWebserverEx.Checked = True Then
                                CheckBoxWebserverEx.Checked = False
                                Text_Save(CheckBoxWebserverEx.Checked.ToString, sFileAppSet, 152)
                                SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Webservereinstellung" & ";" & "Externer Webserver wurde deaktiviert weil eigener Webserver von PriviRa2 gestartet wurde.")
                                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                            End If
                        Else
                            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
                        End If

                    ElseIf sc.Status = ServiceControllerStatus.Stopped Then

                        Label23.Text = "Dienst wird gestartet..."
                        'ProgressBar auf NULL setzen
                        ProgressBar3.Value = 0

                        'html code aktualisieren falls Sie geändert haben.
                        html_code_write()

                        ' From here, any runtime error in this procedure jumps to nachricht,
                        ' including a failing Start and the System.ServiceProcess.TimeoutException
                        ' thrown when the service is not Running within 8 seconds.
                        On Error GoTo nachricht

                        sc.Start()
                        sc.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        Button17.Enabled = False    'Starten
                        Button18.Enabled = True    'Fortsetzen
                        Button19.Enabled = True    'Stopen

                        ' Reaching this line means the wait ended without an error, so the status
                        ' shown is normally Running.
                        Label23.Text = sc.Status.ToString

                        If File.Exists(sFileAppSet) Then
                            If CheckBoxWebserverEx.Checked = True Then
                                CheckBoxWebserverEx.Checked = False
                                Text_Save(CheckBoxWebserverEx.Checked.ToString, sFileAppSet, 152)
                                SaveLogFile(sFileLogSet, DateTime.Now & ";" & "Webservereinstellung" & ";" & "Externer Webserver wurde deaktiviert weil eigener Webserver von PriviRa2 gestartet wurde.")
                                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                            End If
                        Else
                            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
                        End If


                    End If

                End If
            Next

        Else
            ' The monitoring service is not running, so the link is disabled and the refusal is
            ' logged and explained in a message box.
            LinkLabel1.Enabled = False
            ToolTip1.SetToolTip(LinkLabel1, "PriviRaWebService ist deaktiviert...")
            SaveLogFile(sFileLogSet, DateTime.Now & ";" & "PriviRaWebService(Webserver)" & ";" & "PriviRaWebService Dienst kann nicht gestartet werden. Da zwischen beide Dinste eine abhängigkeit besteht und der Überwachungsdienst PriviRaService nicht gestartet ist kann der PriviRaWebDienst (Webserver) nicht gestartet werden.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            MsgBox("PriviRaWebService Dienst kann nicht gestartet werden. Da zwischen beide Dinste eine abhängigkeit besteht und der Überwachungsdienst PriviRaService nicht gestartet ist kann der PriviRaWebDienst (Webserver) nicht gestartet werden.", MsgBoxStyle.Information, "PriviRaWebService (Webserver)")
        End If

        Panel4.Visible = False
        ProgressBar3.Value = 0
        ' Keeps the normal path out of the error handler below.
        Exit Sub
nachricht:
        ' The handler only reacts while the label still reads "Dienst wird gestartet...", which
        ' holds for errors between setting that text and showing the status; it hides Panel4
        ' itself because the normal ending is skipped.
        If Label23.Text = "Dienst wird gestartet..." Then
            MsgBox("PriviRaWebService kann nicht gestartet werden. Der Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "PriviRaWebService Webserver - Dienst")
            LinkLabel1.Enabled = False
            SaveLogFile(sFileLogSet, DateTime.Now & ";" & "PriviRaWebService(Webserver)" & ";" & "PriviRaWebService kann nicht gestartet werden. Der Dienst ist deaktiviert oder der Dienst ist bereits am starten.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Panel4.Visible = False
            ProgressBar3.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Runs InstallUtil.exe from the program folder hidden with the given arguments, waits until
    ''' it exits and returns its exit code, which is 0 when it succeeded.
    ''' </summary>
    Private Function InstallUtil_Ausfuehren(ByVal sArgumente As String) As Integer
        Dim psiInstaller As New ProcessStartInfo(Application.StartupPath & "\InstallUtil.exe", sArgumente)
        psiInstaller.WindowStyle = ProcessWindowStyle.Hidden
        Dim pInstaller As Process = Process.Start(psiInstaller)
        ' WaitForExit blocks the calling thread until InstallUtil ends, and ExitCode can only be
        ' read after that.
        pInstaller.WaitForExit()
        Return pInstaller.ExitCode
    End Function

    ''' <summary>
    ''' Waits up to 8 seconds for the service to report Running and returns True if it does; a
    ''' timeout gives False, and any other exception from WaitForStatus passes to the caller.
    ''' </summary>
    Private Function WaitForServiceRunning(ByVal sc As ServiceController) As Boolean
        Try
            sc.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
            Return True
        Catch ex As System.ServiceProcess.TimeoutException
            Return False
        End Try
    End Function
End Class
