Imports System
Imports System.ServiceProcess
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.IO.File
Imports Microsoft
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32.TaskScheduler
Imports System.Diagnostics
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Threading
Imports System.Security.AccessControl
Imports System.Security.Permissions
Imports System.ServiceProcess.ServiceController
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO.DeleteDirectoryOption
Imports Microsoft.VisualBasic.FileIO.UIOption
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time ComboBox7 passes validation on losing focus. It stores the combo text at
    ''' position 155 of the settings file sFileAppSet through Text_Save, adds a log entry, and
    ''' reloads the log window. The settings file must already exist; otherwise nothing is written
    ''' and only a message is shown.
    ''' </summary>
    Private Sub ComboBox7_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.Validated
        If File.Exists(sFileAppSet) Then
            ' If the text equals the value held in sLine_setAppFile156, the handler returns at
            ' once. Without this check, every focus change would rewrite the file and add the same
            ' log entry again.
            If sLine_setAppFile156 = ComboBox7.Text.ToString Then
                Exit Sub
            End If
            ' Text_Save receives the value, the target file and the position to write, so the
            ' position ties this setting to the slot other code reads.
            Call Text_Save(ComboBox7.Text.ToString, sFileAppSet, 155)
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Einstellung;Sytemprotokoll nach Anzahl Einträge löschen: " & ComboBox7.Text.ToString)
            ' The log file has just gained a line, so frmLog.ListBox1 is refilled from disk and
            ' its count label is set from the refilled list. This keeps both in step with the file
            ' rather than with an older in-memory list.
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shows a help text that also asks whether to clear the log now. Only a Yes answer changes
    ''' anything. That path empties the log file, writes one new entry, reloads the log window, and
    ''' refreshes the line count shown here.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        Dim IntMsg As String
        Dim Style As Integer
        Dim Title As String
        Dim Msg As MsgBoxResult
        Dim diruser As FileInfo


        IntMsg = "Damit Protokolldatei sich während der Überwachung sich nicht aufbläht kann hier angegeben werden nach wieviele Einträge das Protokoll geleert wird. Nach 1000 Einträge sollte geleert werden wenn in jeder Überwachung 20 Objekte und mehr überwacht werden. Wenn Sie 0 eingeben wird das Protokoll nie geleert. Dies ist nicht zu empfehlen. Der Standard Wert ist 500 Einträge danach wird geleert. Der Dienst führt dann die Leerung aus. Wollen Sie das Protokoll jetzt schon manuell leeren?"
        ' The flags are added into one style value: a question icon, Yes and No buttons, and
        ' DefaultButton2. Because No is the default, pressing Enter does not clear the log.
        Style = MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.DefaultButton2
        Title = "Protokoll automatisch leeren zusätzlich jetzt leeren"
        Msg = MsgBox(IntMsg, Style, Title)
        If Msg = MsgBoxResult.Yes Then

            ' Taskman_event_dienst_webdienst_reset is called before the list is emptied, so
            ' whatever it does happens before the log file is overwritten.
            Call Taskman_event_dienst_webdienst_reset()
            ' Clearing the list and then saving it with ListBox_Save writes the empty list back
            ' over sFileLogSet, which is how the file itself gets emptied.
            frmLog.ListBox1.Items.Clear()
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Call ListBox_Save(frmLog.ListBox1, sFileLogSet)
            frmLog.selectText.Text = ""
            frmLog.selectText.Visible = False
            ' The cleared log then gets a single entry that records the clearing, and the reload
            ' below shows the log with that entry.
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";SystemLog und EventLog gelöscht;" & "Alle Einträge in der Logdateien entfernt.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            ' A new FileInfo checks again that the log file exists after the save, before its
            ' lines are counted.
            diruser = New FileInfo(sFileLogSet)
            If diruser.Exists Then
                ' Enabling Timer9 plays the four-step icon animation on Button58. FileLineCount
                ' counts the lines of the log file for Label137.
                Timer9.Enabled = True
                Label137.Text = CStr(FileLineCount(sFileLogSet))

            Else
                ' If the file is missing after the save, the count cannot be taken, so the user is
                ' told to restart both services and the program.
                MsgBox("Logdatei existiert nicht mehr. Beenden Sie den Überwachungsdienst und den Webdienst danach beenden Sie das Program. Starten Sie das Programm neu und beide Dienste.", MsgBoxStyle.Critical, "Logdatei existiert nicht mehr.")
            End If
        ElseIf Msg = MsgBoxResult.No Then

            ' A Yes/No box can only return Yes or No, so these two branches cover every answer; No
            ' leaves everything as it was.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the log line count on demand. It uses the same steps that end the clearing path in
    ''' PictureBox13_Click: check that the file exists, start the icon animation, then count the
    ''' lines.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Dim diruser As FileInfo

        diruser = New FileInfo(sFileLogSet)
        If diruser.Exists Then
            Timer9.Enabled = True
            Label137.Text = CStr(FileLineCount(sFileLogSet))

        Else
            MsgBox("Logdatei existiert nicht mehr. Beenden Sie den Überwachungsdienst und den Webdienst danach beenden Sie das Program. Starten Sie das Programm neu und beide Dienste.", MsgBoxStyle.Critical, "Logdatei existiert nicht mehr.")
        End If
    End Sub

    ''' <summary>
    ''' Each tick moves zähler_refresh_icon_logeintraege one step and swaps the image on Button58.
    ''' For example, starting at 1, ticks show update3 (counter 2), update2 (3), update1 (4), then
    ''' update. At that last step the counter goes back to 1 and the timer stops, so one Enabled =
    ''' True gives exactly four ticks.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        ' Only the values 1 to 4 are handled. The last branch resets the counter to 1, so the next
        ' animation starts from the first image.
        If zähler_refresh_icon_logeintraege = 1 Then
            zähler_refresh_icon_logeintraege = zähler_refresh_icon_logeintraege + 1
            Button58.Image = My.Resources.Resources.update3
        ElseIf zähler_refresh_icon_logeintraege = 2 Then
            zähler_refresh_icon_logeintraege = zähler_refresh_icon_logeintraege + 1
            Button58.Image = My.Resources.Resources.update2
        ElseIf zähler_refresh_icon_logeintraege = 3 Then
            zähler_refresh_icon_logeintraege = zähler_refresh_icon_logeintraege + 1
            Button58.Image = My.Resources.Resources.update1
        ElseIf zähler_refresh_icon_logeintraege = 4 Then
            Button58.Image = My.Resources.Resources.update
            zähler_refresh_icon_logeintraege = 1
            Timer9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the checked state: both combo boxes become editable and Panel6 is highlighted only
    ''' while the box is checked. This also runs when code sets Checked, such as the Demo reset in
    ''' CheckBox7_Click.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            ComboBox9.Enabled = True
            ComboBox8.Enabled = True
            Panel6.BackColor = Color.LemonChiffon
        Else
            ComboBox9.Enabled = False
            ComboBox8.Enabled = False
            Panel6.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Click fires after Checked has already toggled. Lizenzmodul is called first so that MyVersion
    ''' is tested only after that call.
    ''' </summary>
    Private Sub CheckBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.Click
        Call Lizenzmodul()
        If MyVersion = "Demo" Then
            Dim IntMsg As String
            Dim Style As Integer
            Dim Title As String
            Dim Msg As MsgBoxResult
            IntMsg = "Um diese Funktion aktivieren zu können müssen Sie eine Lizenz erwerben und steht nur für die Vollversion zur verfügung."
            Style = MsgBoxStyle.Critical + MsgBoxStyle.OkOnly
            Title = "Vollversion"
            Msg = MsgBox(IntMsg, Style, Title)
            ' In the Demo version the click is undone. Setting Checked to False raises
            ' CheckedChanged, which disables the combos again, and nothing is saved.
            CheckBox7.Checked = False
        Else
            If File.Exists(sFileAppSet) Then
                ' The checkbox state and both combo values are written together to positions 158,
                ' 156 and 157, so the file never holds a new state with old values.
                Call Text_Save(CheckBox7.Checked.ToString, sFileAppSet, 158)
                Call Text_Save(ComboBox9.Text.ToString, sFileAppSet, 156)
                Call Text_Save(ComboBox8.Text.ToString, sFileAppSet, 157)
                ' The log text depends on the new state, so the log shows whether sending was
                ' turned on or off.
                If CheckBox7.Checked Then
                    Call SaveLogFile(sFileLogSet, DateTime.Now & ";Sytemprotokoll an Empfänger senden;aktiviert.")
                    Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                Else
                    Call SaveLogFile(sFileLogSet, DateTime.Now & ";Sytemprotokoll an Empfänger senden;deaktiviert.")
                    Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                End If
            Else
                MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Typing into ComboBox8 narrows it to 122 pixels to make room for Button59. The typed address
    ''' is then saved only through that button, and Button59_Click sets the width back to 130.
    ''' </summary>
    Private Sub ComboBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox8.KeyPress
        ComboBox8.Width = 122
        Button59.Visible = True
    End Sub

    ''' <summary>
    ''' A value picked from the list is checked with CheckEMail only when sLine_setAppFile159 is
    ''' true; otherwise it is saved without a check. An invalid address returns before Text_Save, so
    ''' position 157 keeps its old value.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If sLine_setAppFile159 Then
            If Not CheckEMail(ComboBox8.Text.ToString) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
        End If
        Call Text_Save(ComboBox8.Text.ToString, sFileAppSet, 157)

    End Sub

    ''' <summary>
    ''' Shows help only and changes no state.
    ''' </summary>
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        MsgBox("Aktivieren Sie -Systemprotokoll versenden und wählen einen Empfänger aus oder geben Sie eine E-Mailadresse an die noch nicht in den email Einstellungen aufgenommen wurde. Um diese Emailadresse in der Auswahlliste sichtbar zu machen müssen Sie diese Adresse in den Emaileinstellung hinzufügen. Wenn Sie aber beide Optionen aktiviert haben (An alle Empfänger und An einem Empfänger) sollten Sie diese Adresse nicht in den Emaileinstellungen aufnehmen ansonsten erhält dieser Empfänger jeweil zwei Email mit Systemprotokoll an einem Tag einmal von alle Empfänger und ein Mal an diesem Empfänger- und geben Sie eine Zeit an wann das Systemprotokoll immer an diesen Empfänger gesendet werden soll. Danach muss der Überwachungsdienst beendet und neu gestartet werden damit die neuen Einstellungen wirksam werden.", MsgBoxStyle.Information, "Systemprotokoll an einem Empfänger Senden")
    End Sub

    ''' <summary>
    ''' Saves the selected value at position 156 right away, without validation and without a log
    ''' entry.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        Call Text_Save(ComboBox9.Text.ToString, sFileAppSet, 156)
    End Sub

    Private Sub ComboBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.TextChanged

    End Sub

    ''' <summary>
    ''' Confirms an address typed into ComboBox8. If the address is invalid, the text is cleared and
    ''' the handler returns while Button59 is still visible and the width is still 122, so the user
    ''' can try again.
    ''' </summary>
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        If Not CheckEMail(ComboBox8.Text.ToString) Then
            MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
            ComboBox8.Text = ""
            Exit Sub
        End If
        ' Only an address that passes CheckEMail reaches position 157. After saving, the button is
        ' hidden and the combo gets its normal width back.
        Call Text_Save(ComboBox8.Text.ToString, sFileAppSet, 157)
        Button59.Visible = False
        ComboBox8.Width = 130
    End Sub

    ''' <summary>
    ''' The web address is given as the process file name. Process.Start then opens it with the
    ''' shell's default handler, which is normally the browser.
    ''' </summary>
    Private Sub BugReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BugReportToolStripMenuItem.Click
        Dim proc As New System.Diagnostics.Process
        proc.StartInfo.FileName = ("https://www.vendor.example/pages/startseite/produkte/privira2/privira2-changelog.php")
        proc.Start()
    End Sub

    ''' <summary>
    ''' Help text only; no settings are touched.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        MsgBox("Hier haben Sie folgende Möglichkeiten. Geplanter Neustart, Prozess anzeigen, Status beider Dienste (überwachungsdienst und Web Dienst), Up-Time von PriviRa2 Server, automatische Protokolldatei leerung und Protokolldatei Versand.", MsgBoxStyle.Information, "Server System Einstellung")
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
    End Sub


    Private Sub Label136_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label136.Click

    End Sub

    Private Sub Label135_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label135.Click

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Adds a log entry with the new interval and reloads the log window; the value itself is not
    ''' stored here. Unlike ComboBox7, there is no check for an unchanged value, so each validation
    ''' adds an entry.
    ''' </summary>
    Private Sub ComboBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Validated
        Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachungsintervall geändert, jetzt neu <" & ComboBox1.Text & " Sek.>.")
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Same pattern as ComboBox1_Validated: the new hour value is logged, not saved, every time the
    ''' box is validated.
    ''' </summary>
    Private Sub ComboBox5_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox5.Validated
        Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Meldungen zurücksetzen in anzahl Stunden geändert, jetzt neu <" & ComboBox5.Text & " h>.")
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
    End Sub

    Private Sub MoCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' The seven weekday checkboxes share this pattern: their CheckedChanged handlers are empty and
    ''' all work is done on Validated. As a result, an entry is written each time focus leaves the
    ''' box, whether or not the state changed.
    ''' </summary>
    Private Sub MoCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoCheck.Validated
        If MoCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Montag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Montag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub DiCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Tuesday.
    ''' </summary>
    Private Sub DiCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiCheck.Validated
        If DiCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Dienstag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Dienstag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub MiCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Wednesday.
    ''' </summary>
    Private Sub MiCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiCheck.Validated
        If MiCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Mittwoch <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Mittwoch <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub DoCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Thursday.
    ''' </summary>
    Private Sub DoCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoCheck.Validated
        If DoCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Donnerstag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Donnerstag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub FrCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Friday.
    ''' </summary>
    Private Sub FrCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrCheck.Validated
        If FrCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Freitag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Freitag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub SaCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Saturday.
    ''' </summary>
    Private Sub SaCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaCheck.Validated
        If SaCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Samstag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Samstag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub SoCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoCheck.CheckedChanged
    End Sub
    ''' <summary>
    ''' Same as MoCheck_Validated, for Sunday.
    ''' </summary>
    Private Sub SoCheck_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoCheck.Validated
        If SoCheck.Checked Then
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Sonntag <Eingeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Überwachung an Wochentagen geändert, jetzt neu Überwachung am Sonntag <Ausgeschaltet>.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is bound to SelectedIndexChanged, so it runs when an account
    ''' is picked; the handler above with that name is empty. Each entry must have at least three
    ''' fields separated by ";". Field 1 is stored as the user name and field 2 as the password, and
    ''' an entry with fewer fields makes the indexing throw.
    ''' </summary>
    Private Sub ComboBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        Line_Konto_Dienst = ComboBox10.Text
        ItemKonto_Dienst = Split(Line_Konto_Dienst, ";")
        If File.Exists(sFileAppSet) Then
            Call Text_Save(ItemKonto_Dienst(1), sFileAppSet, 149)
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Anmeldungseinstellung (Benutzername) für Überwachungsdienst geändert, jetzt neu <" & ItemKonto_Dienst(1) & ">.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            ' The text box is set and then refreshed so the new value is drawn at once.
            TextBox2.Text = ItemKonto_Dienst(1)

            TextBox2.Refresh()

        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If

        ' The file check is repeated for the password part, so if the settings file is missing the
        ' user gets two messages.
        If File.Exists(sFileAppSet) Then
            ' The password is passed through SimpleCrypt before it is stored at position 150,
            ' while TextBox3 shows the value as it came from the list. The same function is
            ' applied to each line of sFileKonto in Button60_Click.
            Dim VerKey As String = SimpleCrypt(ItemKonto_Dienst(2))
            Call Text_Save(VerKey, sFileAppSet, 150)
            Call SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Anmeldungseinstellung (Passwort) für Überwachungsdienst wurde geändert.")
            Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            TextBox3.Text = ItemKonto_Dienst(2)

            TextBox3.Refresh()

        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
        ' The picker is hidden after a selection; Button60 shows it again.
        ComboBox10.Visible = False
    End Sub
    Private Sub ComboBox10_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.Validated
    End Sub
    ''' <summary>
    ''' Toggles the account picker. When it is opened, the list is rebuilt from sFileKonto, so any
    ''' changes to that file appear. Each line goes through SimpleCrypt before it is added, which
    ''' gives the ";"-separated form that ComboBox10_TextChanged splits. If sFileKonto does not
    ''' exist, the StreamReader constructor throws.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        Dim sFileLine As String
        If ComboBox10.Visible Then
            ComboBox10.Visible = False
        Else
            ComboBox10.Items.Clear()
            Dim objStreamReader As New StreamReader(sFileKonto)
            ' Peek returns -1 at the end of the stream, so the loop reads until every line has
            ' been taken.
            Do While objStreamReader.Peek() >= 0
                sFileLine = objStreamReader.ReadLine()
                sFileLine = SimpleCrypt(sFileLine)
                ComboBox10.Items.Add(sFileLine)
            Loop
            objStreamReader.Close()
            ComboBox10.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same toggle and file loading as Button60_Click, but for ComboBox11.
    ''' </summary>
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Dim sFileLine As String

        If ComboBox11.Visible Then
            ComboBox11.Visible = False
        Else

            ComboBox11.Items.Clear()
            Dim objStreamReader As New StreamReader(sFileKonto)
            Do While objStreamReader.Peek() >= 0
                sFileLine = objStreamReader.ReadLine()
                sFileLine = SimpleCrypt(sFileLine)
                ComboBox11.Items.Add(sFileLine)

            Loop
            objStreamReader.Close()
            ComboBox11.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Empty, so a pick from ComboBox11 is neither saved nor logged by this handler.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged

    End Sub

End Class
