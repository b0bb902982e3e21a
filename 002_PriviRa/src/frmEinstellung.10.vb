' Settings-form handlers that pause or stop the Windows service whose display name is
' "PriviRaWebService", save the web server's port, address, root path, default page and refresh
' value, and store the monitoring service's logon account. They also reset the 45 e-mail alert
' texts and show help dialogs. Most changes that are saved append a line of the form
' "date;area;message" to the log file sFileLogSet, then reload that file into frmLog.ListBox1 and
' its count label so an open log window stays current. Values kept one per line in sFileAppSet and
' sFileAlertLine_set are written with Text_Save using zero-based line indices, and module-level
' sLine_* variables cache what each line holds.
Imports System.IO
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.ServiceProcess
Imports System.Environment

Partial Public Class frmEinstellung
    Inherits Form

    ''' <summary>
    ''' Pauses the web server service. It scans every installed service and matches on DisplayName,
    ''' not the service name, so the work runs only when a service shows exactly
    ''' "PriviRaWebService". If none matches, LinkLabel1 stays disabled and no button changes.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' LinkLabel1 opens the web page in a browser. It is disabled first and is enabled again in
        ' this handler only when the service refuses control.
        LinkLabel1.Enabled = False
        Dim sC As New ServiceProcess.ServiceController
        Dim sCol As ServiceProcess.ServiceController() =
        ServiceProcess.ServiceController.GetServices
        For Each sC In sCol
            If sC.DisplayName = "PriviRaWebService" Then
                ' The permission test uses CanStop even though the action that follows is a pause.
                If sC.CanStop = True Then

                    sC.Pause()
                    ' Blocks the UI thread for up to 8 seconds. ServiceController.WaitForStatus
                    ' throws System.ServiceProcess.TimeoutException if the service has not reached
                    ' Paused by then, and nothing here catches it.
                    sC.WaitForStatus(ServiceControllerStatus.Paused, TimeSpan.FromMilliseconds(8000))

                    ' After a pause, Button17 and Button19 stay usable and Button18 (pause) is
                    ' disabled.
                    Button17.Enabled = True
                    Button18.Enabled = False
                    Button19.Enabled = True
                    ' Shows the status as it stands after the wait. This is normally "Paused", but
                    ' it is whatever the controller reports at that moment.
                    Label23.Text = sC.Status.ToString
                Else
                    MsgBox("PriviRaWebService Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "PriviRaWebService Webserver - Dienst stoppen")
                    LinkLabel1.Enabled = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stops the web server service. It finds the service by display name the same way Button18
    ''' does, but on refusal it also writes a log entry before showing the message.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        LinkLabel1.Enabled = False
        Dim sC As New ServiceProcess.ServiceController
        Dim sCol As ServiceProcess.ServiceController() =
        ServiceProcess.ServiceController.GetServices
        For Each sC In sCol
            If sC.DisplayName = "PriviRaWebService" Then
                If sC.CanStop = True Then

                    sC.Stop()
                    ' Same 8-second blocking wait as the pause handler, and it throws on timeout
                    ' in the same way.
                    sC.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                    ' Once the service has stopped, only Button17 stays enabled. Pause (Button18)
                    ' and stop (Button19) are both disabled.
                    Button17.Enabled = True
                    Button18.Enabled = False
                    Button19.Enabled = False
                    Label23.Text = sC.Status.ToString
                Else
                    ' The log line has three fields joined by ";": the current date and time, the
                    ' source "PriviRaWebService", and the message text.
                    SaveLogFile(sFileLogSet, Date.Now & ";" & "PriviRaWebService" & ";" & "PriviRaWebService Webserver Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.")
                    ' Reloads the whole log file into the log window so the new entry shows up,
                    ' then refreshes the entry count.
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                    MsgBox("PriviRaWebService (Webserver) Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.", MsgBoxStyle.Information, "PriviRaWebService Webserver - Dienst stoppen")
                    LinkLabel1.Enabled = True
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the web server settings into the GENERAL section through ini, then copies the settings
    ''' INI over sFileIni. The port is checked only when the text is at least two characters long.
    ''' Empty or one-character text is written unchanged.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Len(TextBox5.Text) > 1 Then
            ' FormatNumber is called with no decimals, no leading digit and no digit grouping, so
            ' a port like 8080 is stored as "8080", not "8.080". Text that is no number gives "".
            TextBox5.Text = If(IsNumeric(TextBox5.Text), FormatNumber(TextBox5.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            ' An empty result means the text was not numeric. The user is told, and the port falls
            ' back to 80 before it is written.
            If TextBox5.Text = "" Then
                MsgBox("Achtung, weil Sie für Port falsche Zeichen oder nur Null eingegeben haben wurde der Anschluss (Port) auf 80 gesetzt", MsgBoxStyle.Information, "Anschluss (Port) hatte falsche Angaben")
                TextBox5.Text = "80"
            End If
        End If
        ' The five keys Port, IPADDRESS, WebServerPath, DefaultPage and refresh are written first.
        ' The file copy comes after them.
        ini.Write("GENERAL", "Port", TextBox5.Text)
        ini.Write("GENERAL", "IPADDRESS", ComboBox2.Text)
        ini.Write("GENERAL", "WebServerPath", LabelWebRoot.Text)
        ini.Write("GENERAL", "DefaultPage", LabelDefaultPage.Text)
        ini.Write("GENERAL", "refresh", ComboBox3.Text)
        ' Overwrite is True, so an existing sFileIni is replaced by sFileIni_setting each time
        ' settings are saved. The copy throws if the source file is missing or the target cannot
        ' be written.
        File.Copy(sFileIni_setting, sFileIni, True)
        SaveLogFile(sFileLogSet, Date.Now & ";" & "Webservice-Datei (Webserver)" & ";" & "config.ini wurde im Programmordner erstellt.")
        ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://" & ComboBox2.Text & ":" & TextBox5.Text)
    End Sub
    ''' <summary>
    ''' Explains that the web server service depends on the monitoring service and that pages may
    ''' take one to two minutes to appear after the first start.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        MsgBox("Der Dienst PriviRaWebService(Webserver) steht mit dem Überwachungsdienst PriviRaService in Abhängigkeit. " &
               "Das heisst der Webserver kann nur gestartet werden wenn der Überwachungsdienst gestartet ist. Wenn Sie den Webserver zum erste Mal starten müssen Sie danach ca. 1-2 Minuten warten bis der Webmanager angezeigt werden kann. Weil die Überwachung zuerst das System ausliest und danach die HTML Seiten generiert.", MsgBoxStyle.Information, "PriviRaWebService (Webserver)")
    End Sub
    ''' <summary>
    ''' Explains the one-way dependency: the monitoring service can run without the web server.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        MsgBox("Der Dienst PriviRaWebService(Webserver) steht mit diesem Überwachungsdienst PriviRaService in Abhängigkeit. " &
        "Das heisst der Webserver kann nur gestartet werden wenn dieser Überwachungsdienst gestartet ist, umgekehrt ist keine Abhängigkeit. " &
         "Der Überwachungsdienst kann auch ohne den Webserver gestartet werden. Das heisst auch dass der PriviRaWebService (Webserver) auch nicht installiert werden muss wenn Sie nur den Überwachungsdienst ohne Webserver starten wollen.", MsgBoxStyle.Information, "PriviRaService(Überwachungsdienst)")
    End Sub
    ''' <summary>
    ''' Explains the refresh interval in seconds (0 turns auto-refresh off). Button16 saves this
    ''' value from ComboBox3 as the "refresh" key.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        MsgBox("Aktualisierung der Webseite in Sekunden. Wenn 0 eingegeb wird ist die aktualisierung deaktiviert. Es geht darum wenn der Benutzer mit dem Internet Explorer zugreift und daten geändert werden muss der Webbrowser aktualisiert werden mit F5 damit die neuen Daten angezeigt werden so kann man einen Wert in Sekunden eingeben für die automatische aktualisieren.", MsgBoxStyle.Information, "Webseite aktualisierung")
    End Sub
    ''' <summary>
    ''' Handles the logon account choice for the monitoring service. The selected text is copied
    ''' into the tooltip so a long entry can be read in full.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ToolTip1.SetToolTip(ComboBox4, ComboBox4.Text)
        ' sLine_setAppFile149 caches the 149th line of sFileAppSet. With zero-based indices that
        ' is index 148, which is why the save below uses 148. Nothing is written when the
        ' selection equals the cached value.
        If sLine_setAppFile149 = ComboBox4.Text Then
        Else
            If IO.File.Exists(sFileAppSet) Then
                ' Replaces line index 148 of sFileAppSet with the selected account text, then logs
                ' the new value in angle brackets.
                Text_Save(ComboBox4.Text, sFileAppSet, 148)
                SaveLogFile(sFileLogSet, Date.Now & ";" & "Überwachungseinstellung" & ";" & "Anmeldungseinstellung (Account) für Überwachungsdienst geändert, jetzt neu <" & ComboBox4.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else
                MsgBox(sFileAppSet & vbCrLf & "nicht vorhanden!", MsgBoxStyle.Information)
            End If
        End If

        ' Only the "User" account needs credentials, so only that choice unlocks the user name
        ' box, the password box, ComboBox10 and Button60. This branch writes nothing itself.
        If ComboBox4.Text = "User" Then
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            ComboBox10.Enabled = True
            Button60.Enabled = True
        Else
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            ComboBox10.Enabled = False
            Button60.Enabled = False
            ' The boxes are cleared before the comparisons below. Any value saved in this branch
            ' is therefore an empty string, and it is written only when the cached line was not
            ' already empty.
            TextBox2.Text = ""
            TextBox3.Text = ""
            ' sLine_setAppFile150 pairs with line index 149 (the user name), following the same
            ' one-off naming as the account line.
            If sLine_setAppFile150 = TextBox2.Text Then
            Else
                Text_Save(TextBox2.Text, sFileAppSet, 149)
                SaveLogFile(sFileLogSet, Date.Now & ";" & "Überwachungseinstellung" & ";" & "Anmeldungseinstellung (Benutzername) für Überwachungsdienst geändert, jetzt neu <" & TextBox2.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            ' sLine_setAppFile151 pairs with line index 150 (the password).
            If sLine_setAppFile151 = TextBox3.Text Then
            Else
                Text_Save(TextBox3.Text, sFileAppSet, 150)
                ' Unlike the account and user name entries, the password log entry does not
                ' contain the new value.
                SaveLogFile(sFileLogSet, Date.Now & ";" & "Überwachungseinstellung" & ";" & "Anmeldungseinstellung (Passwort) für Überwachungsdienst wurde geändert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If

        End If
    End Sub
    ''' <summary>
    ''' The user name box is kept narrow (66) and widens to 194 when clicked for editing. The I-beam
    ''' cursor marks it as editable, and SizeWE marks the narrow state.
    ''' </summary>
    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        TextBox2.Cursor = Cursors.IBeam
        TextBox2.Width = 194
    End Sub
    ''' <summary>
    ''' WinForms raises Click before DoubleClick, so a double-click briefly widens the box and then
    ''' leaves it narrow.
    ''' </summary>
    Private Sub TextBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.DoubleClick
        TextBox2.Cursor = Cursors.SizeWE
        TextBox2.Width = 66
    End Sub
    ''' <summary>
    ''' Losing focus returns the box to its narrow width, whether or not its text was changed.
    ''' </summary>
    Private Sub TextBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        TextBox2.Cursor = Cursors.SizeWE
        TextBox2.Width = 66
    End Sub
    ''' <summary>
    ''' Explains the account fields and that the service must be stopped, uninstalled and
    ''' reinstalled before the new credentials take effect.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        MsgBox("Wählen Sie den Systemaccount (LocalSystem) aus oder den Useraccount (User) und geben Sie einen vorhandenen Benutzername und das dazugehörige Passwort ein inkl. Domänename oder Rechnername wenn es sich um ein Lokalen Benutzer handelt. z. B. meineDomäne\Benutzername. Wenn Sie einen Lokalen Benutzername angeben möchten müssen Sie vor dem Benutzernam den Computername eingeben z.B computername\benutzername. Wenn Sie den Systemaccount (LocalSystem) auswählen wird das Feld für Benutzername und Passwort deaktiviert weil diese zwei Informationen nicht benötigt werden. Wichtig: Nach diesen Einstellungen muss der Dienst beendet, deinstalliert und neu installiert werden. Wärend der Dienst PriviRaService installiert wird werden die Anmeldeinformationen übertragen. Wenn der Dienst nicht mehr gestartet werden kann liegt das meistens daran dass Benutzername oder Passwort nicht stimmen. Stellen Sie dann wirder auf LocalSystem um.", MsgBoxStyle.Information, "Dienst - Anmeldeinformation")
    End Sub
    ''' <summary>
    ''' Preview of the file-size alert mail. The four file-monitoring lines are shown on separate
    ''' lines, with TextBox12 appended directly to the second line and TextBox9 to the third, and no
    ''' separator is added between them.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        MsgBox(TextBox_alarmtext_email_datei_1.Text & vbCrLf & TextBox_alarmtext_email_datei_2.Text & TextBox12.Text & vbCrLf & TextBox_alarmtext_email_datei_3.Text & TextBox9.Text & vbCrLf & TextBox_alarmtext_email_datei_4.Text)

    End Sub
    ''' <summary>
    ''' Notes that the monitoring service must be restarted after its e-mail settings change.
    ''' </summary>
    Private Sub Label32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label32.Click
        MsgBox("E-Mail Benachrichtigung für jeden Bereich ändern. Nur für Vollversion. Achtung: Wenn Einstellungen geändert werden muss der Überwachungsdienst beendet und neu gestartet werden.", MsgBoxStyle.Information, "E-Mail Benachrichtigungen")
    End Sub
    ''' <summary>
    ''' Shows the help form with a title for the e-mail alert topic and hides this form. Nothing in
    ''' this handler makes it visible again.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click

        frmHelp.Show()
        frmHelp.Text = "Email-Alarmeldung"
        Me.Visible = False
    End Sub
    ''' <summary>
    ''' Resets every alert text to its default after the user confirms. Each text is one line of
    ''' sFileAlertLine_set, indices 0 to 44 (45 lines). Both write paths below and the read-back
    ''' must keep this exact order, or texts land in the wrong boxes.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Dim sMessageBox As String
        Dim iMessageBoxIcon As MsgBoxStyle
        Dim stitle As String

        sMessageBox = "Wollen Sie alle Emailbenachrichtigungen zurücksetzen (Standardtext)?"
        ' DefaultButton2 makes "No" the default, so pressing Enter does not reset anything.
        iMessageBoxIcon = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
        stitle = "Email Benachrichtigung zurücksetzen"
        Dim iMsgBoxResult As MsgBoxResult = MsgBox(sMessageBox, iMessageBoxIcon, stitle)
        ' Evaluate User Response
        If iMsgBoxResult = MsgBoxResult.Yes Then

            ' Create an instance of file information.
            Dim fi As New System.IO.FileInfo(sFileAlertLine_set)
            ' If the file is missing, it is created whole in one pass. Otherwise each line is
            ' replaced in place through Text_Save, one call per index.
            If Not fi.Exists Then

                Dim sw As StreamWriter
                ' StreamWriter(path) writes UTF-8 by default, which keeps the umlauts in these
                ' texts. It creates the file here because the file did not exist.
                sw = New StreamWriter(sFileAlertLine_set)

                sw.WriteLine("PriviRa Alarmmeldung - Restartplan Fehler") '0
                sw.WriteLine("Dienstname") '1
                sw.WriteLine("Rechnername") '2
                sw.WriteLine("Startfehler, Dienst ist deaktiviert") '3
                sw.WriteLine("PriviRa Alarmmeldung - Dienstüberwachung") '4
                sw.WriteLine("Dienstname") '5
                sw.WriteLine("Rechnername") '6
                sw.WriteLine("Dienst wird neu gestartet") '7
                sw.WriteLine("PriviRa Alarmmeldung - Dateiüberwachung") '8
                sw.WriteLine("Rechnername") '9
                sw.WriteLine("Dateiname") '10
                sw.WriteLine("Wert Dateigrösse überschritten. Datei verkleinern oder maximalen Wert vergrössern.") '11
                sw.WriteLine("PriviRa Alarmmeldung - Ordnerüberwachung") '12
                sw.WriteLine("Rechnername") '13
                sw.WriteLine("Ordnername") '14
                sw.WriteLine("Wert Ordnergrösse überschritten. Ordner verkleinern oder maximalen Wert vergrössern.") '15
                sw.WriteLine("PriviRa Alarmmeldung - Laufwerküberwachung") '16
                sw.WriteLine("Rechnername") '17
                sw.WriteLine("Laufwerkname") '18
                sw.WriteLine("Wert unterschritten. Laufwerk freien Speicherplatz vergrössern oder den minimal Wert verkleinern.") '19
                sw.WriteLine("PriviRa Alarmmeldung - Netzwerküberwachung") '20
                sw.WriteLine("Überwachungsserver") '21
                sw.WriteLine("Gerät HostIP-Adresse") '22
                sw.WriteLine("Geräte Typ") '23
                sw.WriteLine("Gerät offline!") '24
                sw.WriteLine("PriviRa Alarmmeldung - Restartplan gestartet") '25
                sw.WriteLine("Dienstname") '26
                sw.WriteLine("Rechnername") ' 27
                sw.WriteLine("Re-startplan gestartet") ' 28
                sw.WriteLine("PriviRa Alarmmeldung - CPU Überwachung") ' 29
                sw.WriteLine("Rechnername") ' 30
                sw.WriteLine("CPUAuslastungMax") ' 31
                sw.WriteLine("CPUAuslastungAktuell") ' 32
                sw.WriteLine("PriviRa Alarmmeldung - RAM Überwachung") ' 33
                sw.WriteLine("Rechnername") ' 34
                sw.WriteLine("RAMVerfügbarMin") '35
                sw.WriteLine("RAMVerfügbarAktuell") '36
                sw.WriteLine("1.Warnmeldung - Laufwerküberwachung") '37
                sw.WriteLine("2.Warnmeldung - Laufwerküberwachung") '38
                sw.WriteLine("1.Warnmeldung - Ordnerüberwachung") '39
                sw.WriteLine("2.Warnmeldung - Ordnerüberwachung") '40
                sw.WriteLine("1.Warnmeldung - Dateiüberwachung") '41
                sw.WriteLine("2.Warnmeldung - Dateiüberwachung") '42
                sw.WriteLine("PriviRa2 - Systemprotokoll") '43
                sw.WriteLine("Im Anhang das Systemprotokoll") '44

                ' Close flushes and releases the file so it can be reopened for reading just
                ' below.
                sw.Close()
            Else
                ' Each call rewrites one zero-based line. Index 0 is the subject of the
                ' restart-plan error mail, matching the first line the StreamWriter branch writes.
                Text_Save("PriviRa Alarmmeldung - Restartplan Fehler", sFileAlertLine_set, 0)
                Text_Save("Dienstname", sFileAlertLine_set, 1)
                Text_Save("Rechnername", sFileAlertLine_set, 2)
                Text_Save("Startfehler, Dienst ist deaktiviert", sFileAlertLine_set, 3)
                Text_Save("PriviRa Alarmmeldung - Dienstüberwachung", sFileAlertLine_set, 4)
                Text_Save("Dienstname", sFileAlertLine_set, 5)
                Text_Save("Rechnername", sFileAlertLine_set, 6)
                Text_Save("Dienst wird neu gestartet", sFileAlertLine_set, 7)
                Text_Save("PriviRa Alarmmeldung - Dateiüberwachung", sFileAlertLine_set, 8)
                Text_Save("Rechnername", sFileAlertLine_set, 9)
                Text_Save("Dateiname", sFileAlertLine_set, 10)
                Text_Save("Wert Dateigrösse überschritten. Datei verkleinern oder maximalen Wert vergrössern.", sFileAlertLine_set, 11)
                Text_Save("PriviRa Alarmmeldung - Ordnerüberwachung", sFileAlertLine_set, 12)
                Text_Save("Rechnername", sFileAlertLine_set, 13)
                Text_Save("Ordnername", sFileAlertLine_set, 14)
                Text_Save("Wert Ordnergrösse überschritten. Ordner verkleinern oder maximalen Wert vergrössern.", sFileAlertLine_set, 15)
                Text_Save("PriviRa Alarmmeldung - Laufwerküberwachung", sFileAlertLine_set, 16)
                Text_Save("Rechnername", sFileAlertLine_set, 17)
                Text_Save("Laufwerkname", sFileAlertLine_set, 18)
                Text_Save("Wert unterschritten. Laufwerk freien Speicherplatz vergrössern oder den minimal Wert verkleinern.", sFileAlertLine_set, 19)
                Text_Save("PriviRa Alarmmeldung - Netzwerküberwachung", sFileAlertLine_set, 20)
                Text_Save("Überwachungsserver", sFileAlertLine_set, 21)
                Text_Save("Gerät HostIP-Adresse", sFileAlertLine_set, 22)
                Text_Save("Geräte Typ", sFileAlertLine_set, 23)
                Text_Save("Gerät offline!", sFileAlertLine_set, 24)
                Text_Save("PriviRa Alarmmeldung - Restartplan gestartet", sFileAlertLine_set, 25)
                Text_Save("Dienstname", sFileAlertLine_set, 26)
                Text_Save("Rechnername", sFileAlertLine_set, 27)
                Text_Save("Re-startplan gestartet", sFileAlertLine_set, 28)
                Text_Save("PriviRa Alarmmeldung - CPU Überwachung", sFileAlertLine_set, 29)
                Text_Save("Rechnername", sFileAlertLine_set, 30)
                Text_Save("CPUAuslastungMax", sFileAlertLine_set, 31)
                Text_Save("CPUAuslastungAktuell", sFileAlertLine_set, 32)
                Text_Save("PriviRa Alarmmeldung - RAM Überwachung", sFileAlertLine_set, 33)
                Text_Save("Rechnername", sFileAlertLine_set, 34)
                Text_Save("RAMVerfügbarMin", sFileAlertLine_set, 35)
                Text_Save("RAMVerfügbarAktuell", sFileAlertLine_set, 36)
                Text_Save("1.Warnmeldung - Laufwerküberwachung", sFileAlertLine_set, 37)
                Text_Save("2.Warnmeldung - Laufwerküberwachung", sFileAlertLine_set, 38)
                Text_Save("1.Warnmeldung - Ordnerüberwachung", sFileAlertLine_set, 39)
                Text_Save("2.Warnmeldung - Ordnerüberwachung", sFileAlertLine_set, 40)
                Text_Save("1.Warnmeldung - Dateiüberwachung", sFileAlertLine_set, 41)
                Text_Save("2.Warnmeldung - Dateiüberwachung", sFileAlertLine_set, 42)
                Text_Save("PriviRa2 - Systemprotokoll", sFileAlertLine_set, 43)
                Text_Save("Im Anhang das Systemprotokoll", sFileAlertLine_set, 44)
            End If
            Dim sr As StreamReader
            ' Reads the file back in line order into the shared sLine_setAlertFile0 to 44
            ' variables, so they hold exactly what is now on disk. ReadLine returns Nothing past
            ' the end of the file, so a shorter file leaves the remaining variables as Nothing.
            sr = New StreamReader(sFileAlertLine_set)
            sLine_setAlertFile0 = sr.ReadLine
            sLine_setAlertFile1 = sr.ReadLine
            sLine_setAlertFile2 = sr.ReadLine
            sLine_setAlertFile3 = sr.ReadLine
            sLine_setAlertFile4 = sr.ReadLine
            sLine_setAlertFile5 = sr.ReadLine
            sLine_setAlertFile6 = sr.ReadLine
            sLine_setAlertFile7 = sr.ReadLine
            sLine_setAlertFile8 = sr.ReadLine
            sLine_setAlertFile9 = sr.ReadLine
            sLine_setAlertFile10 = sr.ReadLine
            sLine_setAlertFile11 = sr.ReadLine
            sLine_setAlertFile12 = sr.ReadLine
            sLine_setAlertFile13 = sr.ReadLine
            sLine_setAlertFile14 = sr.ReadLine
            sLine_setAlertFile15 = sr.ReadLine
            sLine_setAlertFile16 = sr.ReadLine
            sLine_setAlertFile17 = sr.ReadLine
            sLine_setAlertFile18 = sr.ReadLine
            sLine_setAlertFile19 = sr.ReadLine
            sLine_setAlertFile20 = sr.ReadLine
            sLine_setAlertFile21 = sr.ReadLine
            sLine_setAlertFile22 = sr.ReadLine
            sLine_setAlertFile23 = sr.ReadLine
            sLine_setAlertFile24 = sr.ReadLine
            sLine_setAlertFile25 = sr.ReadLine
            sLine_setAlertFile26 = sr.ReadLine
            sLine_setAlertFile27 = sr.ReadLine
            sLine_setAlertFile28 = sr.ReadLine
            sLine_setAlertFile29 = sr.ReadLine
            sLine_setAlertFile30 = sr.ReadLine
            sLine_setAlertFile31 = sr.ReadLine
            sLine_setAlertFile32 = sr.ReadLine
            sLine_setAlertFile33 = sr.ReadLine
            sLine_setAlertFile34 = sr.ReadLine
            sLine_setAlertFile35 = sr.ReadLine
            sLine_setAlertFile36 = sr.ReadLine
            sLine_setAlertFile37 = sr.ReadLine
            sLine_setAlertFile38 = sr.ReadLine
            sLine_setAlertFile39 = sr.ReadLine
            sLine_setAlertFile40 = sr.ReadLine
            sLine_setAlertFile41 = sr.ReadLine
            sLine_setAlertFile42 = sr.ReadLine
            sLine_setAlertFile43 = sr.ReadLine
            sLine_setAlertFile44 = sr.ReadLine

            ' Closes the reader before the text boxes are filled. A text box given Nothing shows
            ' an empty string.
            sr.Close()
            ' Indices 0 to 3 are the four parts of the "service disabled" mail.
            TextBox_alarmtext_email_dienst_deaktiv_1.Text = sLine_setAlertFile0
            TextBox_alarmtext_email_dienst_deaktiv_2.Text = sLine_setAlertFile1
            TextBox_alarmtext_email_dienst_deaktiv_3.Text = sLine_setAlertFile2
            TextBox_alarmtext_email_dienst_deaktiv_4.Text = sLine_setAlertFile3

            ' Indices 4 to 7 are the "service stopped" mail.
            TextBox_alarmtext_email_dienst_beendet_1.Text = sLine_setAlertFile4
            TextBox_alarmtext_email_dienst_beendet_2.Text = sLine_setAlertFile5
            TextBox_alarmtext_email_dienst_beendet_3.Text = sLine_setAlertFile6
            TextBox_alarmtext_email_dienst_beendet_4.Text = sLine_setAlertFile7

            ' Indices 8 to 11 are the file-size mail. Button28 previews these four boxes.
            TextBox_alarmtext_email_datei_1.Text = sLine_setAlertFile8
            TextBox_alarmtext_email_datei_2.Text = sLine_setAlertFile9
            TextBox_alarmtext_email_datei_3.Text = sLine_setAlertFile10
            TextBox_alarmtext_email_datei_4.Text = sLine_setAlertFile11

            ' Indices 12 to 15 are the folder-size mail.
            TextBox_alarmtext_email_Ordner_1.Text = sLine_setAlertFile12
            TextBox_alarmtext_email_Ordner_2.Text = sLine_setAlertFile13
            TextBox_alarmtext_email_Ordner_3.Text = sLine_setAlertFile14
            TextBox_alarmtext_email_Ordner_4.Text = sLine_setAlertFile15

            ' Indices 16 to 19 are the drive-space mail.
            TextBox_alarmtext_email_Laufwek_1.Text = sLine_setAlertFile16
            TextBox_alarmtext_email_Laufwek_2.Text = sLine_setAlertFile17
            TextBox_alarmtext_email_Laufwek_3.Text = sLine_setAlertFile18
            TextBox_alarmtext_email_Laufwek_4.Text = sLine_setAlertFile19

            ' The network mail is the only group with five lines, indices 20 to 24. Every group
            ' after it is shifted by one compared with a four-line layout.
            TextBox_alarmtext_email_Netzwerk_1.Text = sLine_setAlertFile20
            TextBox_alarmtext_email_Netzwerk_2.Text = sLine_setAlertFile21
            TextBox_alarmtext_email_Netzwerk_3.Text = sLine_setAlertFile22
            TextBox_alarmtext_email_Netzwerk_4.Text = sLine_setAlertFile23
            TextBox_alarmtext_email_Netzwerk_5.Text = sLine_setAlertFile24

            ' Indices 25 to 28 are the restart-plan-started mail.
            TextBox_alarmtext_email_dienst_restart_1.Text = sLine_setAlertFile25
            TextBox_alarmtext_email_dienst_restart_2.Text = sLine_setAlertFile26
            TextBox_alarmtext_email_dienst_restart_3.Text = sLine_setAlertFile27
            TextBox_alarmtext_email_dienst_restart_4.Text = sLine_setAlertFile28

            ' Indices 29 to 32 are the CPU mail, and 33 to 36 are the RAM mail.
            TextBox_alarmtext_email_CPU_1.Text = sLine_setAlertFile29
            TextBox_alarmtext_email_CPU_2.Text = sLine_setAlertFile30
            TextBox_alarmtext_email_CPU_3.Text = sLine_setAlertFile31
            TextBox_alarmtext_email_CPU_4.Text = sLine_setAlertFile32

            TextBox_alarmtext_email_RAM_1.Text = sLine_setAlertFile33
            TextBox_alarmtext_email_RAM_2.Text = sLine_setAlertFile34
            TextBox_alarmtext_email_RAM_3.Text = sLine_setAlertFile35
            TextBox_alarmtext_email_RAM_4.Text = sLine_setAlertFile36

            ' Indices 37 to 42 are single-line warning subjects, a first and a second warning each
            ' for drive, folder and file monitoring.
            TextBox_Warnung1_text_email_Laufwek.Text = sLine_setAlertFile37
            TextBox_Warnung2_text_email_Laufwek.Text = sLine_setAlertFile38
            TextBox_Warnung1_text_email_Ordner.Text = sLine_setAlertFile39
            TextBox_Warnung2_text_email_Ordner.Text = sLine_setAlertFile40
            TextBox_Warnung1_text_email_Datei.Text = sLine_setAlertFile41
            TextBox_Warnung2_text_email_Datei.Text = sLine_setAlertFile42

            ' Indices 43 and 44 are the subject and body of the mail that carries the system log
            ' attachment.
            TextBox_alarmtext_email_Systemprotokoll_1.Text = sLine_setAlertFile43
            TextBox_alarmtext_email_Systemprotokoll_2.Text = sLine_setAlertFile44

        End If
    End Sub
    ''' <summary>
    ''' Widens the first alert text box to 371 for editing and hides Label39 and Label40. Nothing in
    ''' this handler shows those labels again or restores the width.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.Click
        TextBox_alarmtext_email_dienst_deaktiv_1.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_dienst_deaktiv_1.Width = 371
        Label39.Visible = False
        Label40.Visible = False
    End Sub

End Class
