' Event handlers for a settings form covering the mail account, archiving the system log, help
' links and a fan listing. A pick in ComboBox11 is split at semicolons, and its user name and
' password go into settings-file slots 20 and 21 through Text_Save. The archive checkbox and the
' folder button store their state in slots 159 and 160, and Label138.Text carries the archive
' folder that the on-demand archive copies into. Each change that is saved also appends a line to
' the log file and then reloads frmLog's list and count, so that window always matches the file.
Imports System.IO
Imports System.Management
Imports System.Net.Mail

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each pick from the list (a DropDownList, so nothing can be typed; Mono raises no
    ''' TextChanged for it), so each pick rewrites both settings and adds two log entries.
    ''' </summary>
    Private Sub ComboBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        'Email Account -Datenkontentyp;Benutzername;Passwort;Port;Authentifizierung
        'Email Account-Datenkontentyp;Benutzername;Passwort;Port;Authentifizierung
        'Daten aus dem File holen: smtp.ch,Domain\gmail.com;passwort;212;true.
        'eingegebene Daten aufsplitten.
        Line_Konto_Emailserver = ComboBox11.Text
        ItemKonto_Emailserver = Split(Line_Konto_Emailserver, ";")
        'Benutzername im AppSet-File hinzufügen
        If File.Exists(sFileAppSet) Then
            If sLine_setAppFile21 = ItemKonto_Emailserver(1) Then

            End If
            ' Slot 20 of the settings file holds the user name; Text_Save only runs when the file
            ' exists, so a missing file never gets partly written here.
            Text_Save(ItemKonto_Emailserver(1), sFileAppSet, 20)
            SaveLogFile(sFileLogSet, Date.Now & ";Emaileinstellung;Benutzername wurde geändert, jetzt neu <" & ItemKonto_Emailserver(1) & ">.")
            ' Reloading right after SaveLogFile makes the log window show the entry just appended,
            ' and the next line keeps its count label equal to the list length.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            TextBoxUsername.Text = ItemKonto_Emailserver(1)
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
        'Passwort im AppSet-File hinzufügen
        If File.Exists(sFileAppSet) Then
            If sLine_setAppFile22 = ItemKonto_Emailserver(2) Then

            End If
            ' Slot 21 holds the password; the log line leaves out its value, unlike the user-name
            ' entry above.
            Text_Save(ItemKonto_Emailserver(2), sFileAppSet, 21)
            SaveLogFile(sFileLogSet, Date.Now & ";Emaileinstellung;Passwort wurde geändert.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            TextBoxPassword.Text = ItemKonto_Emailserver(2)
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
        ' The list is hidden after one pick, so another account choice needs the list shown again.
        ComboBox11.Visible = False
    End Sub

    Private Sub FAQPriviRa2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQPriviRa2ToolStripMenuItem.Click
        ' Disposing the Process object only frees its handle, and the started browser keeps
        ' running; if chrome.exe cannot be found, Start throws and nothing here catches it.
        Using myProcess As New Process()
            myProcess.StartInfo.FileName = "chrome.exe"
            myProcess.StartInfo.Arguments = "https://www.produkthaus.example/pages/startseite/produkte/privira2.php#privira_anfang_anker"
            myProcess.Start()
        End Using
    End Sub

    Private Sub CheckBoxWebserverEx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWebserverEx.CheckedChanged

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Opens the order anchor of the same product page that the FAQ menu item shows.
        System.Diagnostics.Process.Start("https://www.produkthaus.example/pages/startseite/produkte/privira2.php#bestellung")
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        MsgBox("Wenn aktiviert dann wird das Systemprotokoll vor dem leeren archiviert. Sytemprotokoll wird Im Ordner \archiv mit dem Datum als Dateiname abgelegt. Oder wählen Sie einen Ordner aus.", MsgBoxStyle.Information, "Systemprotokoll archivieren")
    End Sub

    ''' <summary>
    ''' Only changes how things look: the folder label and button work only while archiving is on.
    ''' CheckedChanged also fires when Checked is set from code, so saving is left to the Click
    ''' handler below, which doesn't fire then.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            Panel7.BackColor = Color.PaleGreen
            Label138.Enabled = True
            Button63.Enabled = True
        Else
            Panel7.BackColor = Color.Transparent
            Label138.Enabled = False
            Button63.Enabled = False
        End If
    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        Dim message As String

        message = "Wollen Sie jetzt das Systemprotokoll archivieren?"
        ' DefaultButton2 makes No the default, so pressing Enter by accident archives nothing.
        Select Case MsgBox(message, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Protokoll automatisch leeren zusätzlich jetzt leeren")
            Case MsgBoxResult.Yes
                Dim ArchivOrdner As DirectoryInfo
                ArchivOrdner = New DirectoryInfo(ArchivRoot)
                ' Existence is tested for ArchivRoot, while the copy goes to the folder named in
                ' Label138.Text.
                If ArchivOrdner.Exists Then
                    Try
                        ' Date parts are not zero-padded: hour 9, minute 5, second 7 end the name
                        ' in "_9_5_7.dat". Overwrite is True, so two archives within the same
                        ' second replace each other.
                        System.IO.File.Copy(sFileLogSet, Label138.Text & "\acs_log_" & Date.Now.Year & "_" & Date.Now.Month & "_" & Date.Now.Day & "_" & Date.Now.Hour & "_" & Date.Now.Minute & "_" & Date.Now.Second & ".dat", True)
                        SaveLogFile(sFileLogSet, Date.Now & ";Archiv-Ordner;" & Label138.Text & " wurde im Programmordner erstellt und Systemprotokoll darin archiviert.")
                        ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                    Catch ex As Exception
                        ' Any failure of the copy or the logging ends here; nothing is written to
                        ' the log for it.
                        MsgBox("Kein Zugriff oder nicht verfügbar. Wählen Sie einen anderen Ordner aus!", MsgBoxStyle.Information, "Systemprotokoll archivieren")
                    End Try
                Else
                    Try
                        ' CreateDirectory builds every missing parent of ArchivRoot and does
                        ' nothing if the folder already exists.
                        System.IO.Directory.CreateDirectory(ArchivRoot)
                        System.IO.File.Copy(sFileLogSet, Label138.Text & "\acs_log_" & Date.Now.Year & "_" & Date.Now.Month & "_" & Date.Now.Day & "_" & Date.Now.Hour & "_" & Date.Now.Minute & "_" & Date.Now.Second & ".dat", True)
                        SaveLogFile(sFileLogSet, Date.Now & ";Archiv-Ordner;" & Label138.Text & " wurde im Programmordner erstellt und Systemprotokoll darin archiviert.")
                        ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                    Catch ex As Exception
                        ' A failure in the copy, not only in creating the folder, also lands here
                        ' and is logged as a failed folder creation.
                        MsgBox("Archiv Ordner konnte nicht erstellt werden. PriviRa2 muss mit Administratoren - Rechte ausgeführt werden.", MsgBoxStyle.Critical, "Archiv - Verzeichnis")
                        SaveLogFile(sFileLogSet, Date.Now & ";Achtung;" & ArchivRoot & " konnte nicht im Programmordner erstellt! Warscheinlich Berechtigungsproblem. Beenden Sie das Programm und starten Sie es mit Administratorenrechte neu.")
                        ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                    End Try
                End If
            Case MsgBoxResult.No
        End Select
    End Sub

    Private Sub CheckBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.Click
        If File.Exists(sFileAppSet) Then
            ' Click runs after Checked has toggled, so slot 159 gets the new state as "True" or
            ' "False".
            Text_Save(CheckBox8.Checked.ToString, sFileAppSet, 159)
            If CheckBox8.Checked Then
                SaveLogFile(sFileLogSet, Date.Now & ";Sytemprotokoll archivieren;aktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            Else
                SaveLogFile(sFileLogSet, Date.Now & ";Sytemprotokoll archivieren;deaktiviert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        If File.Exists(sFileAppSet) Then
            ' On Cancel only the message is shown and nothing is logged.
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Slot 160 keeps the chosen archive folder; the label then shows it, and the
                ' tooltip gives the full path when the label is narrow.
                Text_Save(FolderBrowserDialog1.SelectedPath, sFileAppSet, 160)
                Label138.Text = FolderBrowserDialog1.SelectedPath
                ToolTip1.SetToolTip(Me.Label138, FolderBrowserDialog1.SelectedPath)
                ' The same wide geometry as on mouse hover, so the new path is fully visible until
                ' the mouse leaves.
                Label138.Left = 1
                Label138.Width = 289
                SaveLogFile(sFileLogSet, Date.Now & ";Sytemprotokoll archivieren;Archivierungspfad wurde geändert. Jetzt <" & Label138.Text & ">")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            Else
                MsgBox("Kein Zugriff oder nicht verfügbar. Wählen Sie einen anderen Ordner aus!", MsgBoxStyle.Information, "Ordner auswählen.")
            End If
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Label138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.Click

    End Sub

    Private Sub Label138_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.Leave

    End Sub

    Private Sub Label138_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.LostFocus

    End Sub

    Private Sub Label138_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.MouseHover
        ' Widens the label from x=186, width 104 to x=1, width 289; the right edge stays at 290 in
        ' both states (186+104 = 1+289).
        Label138.Left = 1
        Label138.Width = 289
    End Sub

    Private Sub Label138_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label138.MouseLeave
        ' Restores the narrow geometry; setting Width before Left keeps the right edge from
        ' passing 290 in between.
        Label138.Width = 104
        Label138.Left = 186
    End Sub

    Private Sub Label138_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label138.MouseMove

    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Try
            Dim objects As New ArrayList
            ' getWin32_Fan fills the list passed in, and only its items are shown.
            getWin32_Fan(objects)
            ' Clearing first keeps repeated clicks from stacking duplicate entries.
            ListBox2.Items.Clear()
            ListBox2.Items.AddRange(objects.ToArray)
        Catch errorMessage As Exception
            ' ToString shows the exception type, message and stack trace, not just the message.
            MessageBox.Show(errorMessage.ToString())
        End Try
    End Sub

End Class
