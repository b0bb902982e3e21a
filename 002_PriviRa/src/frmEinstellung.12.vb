' Edits the email alert text fragments for folder, drive, network and service-restart monitoring,
' and offers previews and help texts. Each Validated handler compares a fragment box with its
' cached sLine_setAlertFileNN value. When they differ, it writes the text into slot NN of the
' alert settings file, updates the cache, appends a semicolon-separated entry to the settings log
' and reloads frmLog's list, in that order. Click, DoubleClick, LostFocus and MouseHover handlers
' widen a box for editing and collapse it to 80 pixels, hiding and showing the labels beside it.
' Some KeyPress handlers reject typed semicolons, and preview buttons join the current fragments
' into a message box.
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the fourth folder-monitoring fragment after the box loses focus and passes validation.
    ''' sLine_setAlertFile15 holds the value last loaded or saved, so unchanged text causes neither
    ''' a file write nor a log entry.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.Validated
        ' If the alert settings file is missing, nothing is written and the cache keeps its old
        ' value. The next Validated with the same text therefore tries again after the warning.
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile15 <> TextBox_alarmtext_email_Ordner_4.Text Then
                ' Slot 15 here must match the cache field number 15. If only one of them is
                ' changed, the comparison above checks a different value from the one written.
                Text_Save(TextBox_alarmtext_email_Ordner_4.Text, sFileAlertLine_set, 15)
                ' The cache is updated only after Text_Save, so a second Validated with identical
                ' text does nothing.
                sLine_setAlertFile15 = TextBox_alarmtext_email_Ordner_4.Text
                ' The entry has three fields joined with ';': CStr(Date.Now) in the current
                ' culture, the notification area, and a message with the new text inside angle
                ' brackets, e.g. "…;Email Benachrichtigung Ordnerüberwachung;4. Textbaustein wurde
                ' geändert, jetzt neu <Text>.".
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Ordnerüberwachung;" & "4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Ordner_4.Text & ">.")
                ' Reloads the log form's list from the file just appended to, so the new entry
                ' appears, then shows the reloaded item count.
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            ' Shows the full path of the missing file; no save or log entry happens on this path.
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub


    ''' <summary>
    ''' Widens the first drive fragment box to 371 pixels for editing and hides Label71 and Label70
    ''' while it is expanded. The restart_1 hover handler treats this same width as the expanded
    ''' state for its own box.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.Click
        TextBox_alarmtext_email_Laufwek_1.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Laufwek_1.Width = 371
        Label71.Visible = False
        Label70.Visible = False
    End Sub

    ''' <summary>
    ''' Same save sequence as the folder fragment, for drive fragment 1, using slot and cache field
    ''' 16; slot number and field number must stay paired.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile16 <> TextBox_alarmtext_email_Laufwek_1.Text Then
                Text_Save(TextBox_alarmtext_email_Laufwek_1.Text, sFileAlertLine_set, 16)
                sLine_setAlertFile16 = TextBox_alarmtext_email_Laufwek_1.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Laufwerküberwachung;" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Laufwek_1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The second fragment expands to 273 pixels and hides only Label70, one label fewer than the
    ''' first fragment's Click.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.Click
        TextBox_alarmtext_email_Laufwek_2.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Laufwek_2.Width = 273
        Label70.Visible = False
    End Sub

    ''' <summary>
    ''' Drive fragment 2, saved to slot 17 and tracked by sLine_setAlertFile17.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile17 <> TextBox_alarmtext_email_Laufwek_2.Text Then
                Text_Save(TextBox_alarmtext_email_Laufwek_2.Text, sFileAlertLine_set, 17)
                sLine_setAlertFile17 = TextBox_alarmtext_email_Laufwek_2.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Laufwerküberwachung;" & "2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Laufwek_2.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Discards a typed semicolon, so this fragment cannot add extra ';' separators to the log
    ''' entry it is embedded in when saved.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Laufwek_3.KeyPress
        If CStr(e.KeyChar) = ";" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Drive fragment 3, slot and cache field 18; only saves when the text differs from the cache.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_3.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile18 <> TextBox_alarmtext_email_Laufwek_3.Text Then
                Text_Save(TextBox_alarmtext_email_Laufwek_3.Text, sFileAlertLine_set, 18)
                sLine_setAlertFile18 = TextBox_alarmtext_email_Laufwek_3.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Laufwerküberwachung;" & "3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Laufwek_3.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The fourth drive fragment expands to 222 pixels and hides no labels.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.Click
        TextBox_alarmtext_email_Laufwek_4.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Laufwek_4.Width = 222
    End Sub

    ''' <summary>
    ''' Drive fragment 4, slot and cache field 19, the last slot of the drive message.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile19 <> TextBox_alarmtext_email_Laufwek_4.Text Then
                Text_Save(TextBox_alarmtext_email_Laufwek_4.Text, sFileAlertLine_set, 19)
                sLine_setAlertFile19 = TextBox_alarmtext_email_Laufwek_4.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Laufwerküberwachung;" & "4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Laufwek_4.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Widens the first network fragment box to 371 pixels and hides Label80 and Label79 beside it,
    ''' mirroring the drive fragment 1 layout.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.Click
        TextBox_alarmtext_email_Netzwerk_1.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Netzwerk_1.Width = 371
        Label80.Visible = False
        Label79.Visible = False
    End Sub

    ''' <summary>
    ''' Network fragment 1, slot and cache field 20.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile20 <> TextBox_alarmtext_email_Netzwerk_1.Text Then
                Text_Save(TextBox_alarmtext_email_Netzwerk_1.Text, sFileAlertLine_set, 20)
                sLine_setAlertFile20 = TextBox_alarmtext_email_Netzwerk_1.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Netzwerküberwachung;" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Netzwerk_1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The second network fragment expands to 273 pixels and hides only Label79.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.Click
        TextBox_alarmtext_email_Netzwerk_2.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Netzwerk_2.Width = 273
        Label79.Visible = False
    End Sub

    ''' <summary>
    ''' Network fragment 2, slot and cache field 21.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile21 <> TextBox_alarmtext_email_Netzwerk_2.Text Then
                Text_Save(TextBox_alarmtext_email_Netzwerk_2.Text, sFileAlertLine_set, 21)
                sLine_setAlertFile21 = TextBox_alarmtext_email_Netzwerk_2.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Netzwerküberwachung;" & "2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Netzwerk_2.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Discards a typed semicolon for network fragment 3, like the other KeyPress handlers here.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Netzwerk_3.KeyPress
        If CStr(e.KeyChar) = ";" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Network fragment 3, slot and cache field 22.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_3.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile22 <> TextBox_alarmtext_email_Netzwerk_3.Text Then
                Text_Save(TextBox_alarmtext_email_Netzwerk_3.Text, sFileAlertLine_set, 22)
                sLine_setAlertFile22 = TextBox_alarmtext_email_Netzwerk_3.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Netzwerküberwachung;" & "3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Netzwerk_3.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The fourth network fragment expands to 226 pixels, slightly wider than the drive counterpart
    ''' at 222, and hides no labels.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.Click
        TextBox_alarmtext_email_Netzwerk_4.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_Netzwerk_4.Width = 226
    End Sub

    ''' <summary>
    ''' Network fragment 4, slot and cache field 23.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile23 <> TextBox_alarmtext_email_Netzwerk_4.Text Then
                Text_Save(TextBox_alarmtext_email_Netzwerk_4.Text, sFileAlertLine_set, 23)
                sLine_setAlertFile23 = TextBox_alarmtext_email_Netzwerk_4.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Netzwerküberwachung;" & "4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Netzwerk_4.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Discards a typed semicolon for the fifth network fragment.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Netzwerk_5.KeyPress
        If CStr(e.KeyChar) = ";" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Network fragment 5, slot and cache field 24. The network message has five fragments where
    ''' folder and drive have four, so the slots run 20 to 24.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_5_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_5.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile24 <> TextBox_alarmtext_email_Netzwerk_5.Text Then
                Text_Save(TextBox_alarmtext_email_Netzwerk_5.Text, sFileAlertLine_set, 24)
                sLine_setAlertFile24 = TextBox_alarmtext_email_Netzwerk_5.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Netzwerküberwachung;" & "5. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Netzwerk_5.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

#Region "Email Benachrichtigung, Dienst Deaktiviert, Beendet, gestartet, Ordner, Laufwerk, Netzwerk"

    ''' <summary>
    ''' Previews the deactivated-service message from the current box texts, including unsaved
    ''' edits. Fragments go on separate lines, but fragment 2 runs straight into TextBox6 and
    ''' fragment 3 into TextBox8 with no line break. For example, fragment 2 "Dienst: " and TextBox6
    ''' "X" give the line "Dienst: X".
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        MsgBox(TextBox_alarmtext_email_dienst_deaktiv_1.Text & vbNewLine & TextBox_alarmtext_email_dienst_deaktiv_2.Text & TextBox6.Text & vbNewLine & TextBox_alarmtext_email_dienst_deaktiv_3.Text & TextBox8.Text & vbNewLine & TextBox_alarmtext_email_dienst_deaktiv_4.Text)
    End Sub

    ''' <summary>
    ''' Same four-line layout for the stopped-service message, pairing fragment 2 with TextBox10 and
    ''' fragment 3 with TextBox7.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        MsgBox(TextBox_alarmtext_email_dienst_beendet_1.Text & vbNewLine & TextBox_alarmtext_email_dienst_beendet_2.Text & TextBox10.Text & vbNewLine & TextBox_alarmtext_email_dienst_beendet_3.Text & TextBox7.Text & vbNewLine & TextBox_alarmtext_email_dienst_beendet_4.Text)
    End Sub

    ''' <summary>
    ''' Folder message preview: fragment 2 is joined with TextBox14 and fragment 3 with TextBox11.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        MsgBox(TextBox_alarmtext_email_Ordner_1.Text & vbNewLine & TextBox_alarmtext_email_Ordner_2.Text & TextBox14.Text & vbNewLine & TextBox_alarmtext_email_Ordner_3.Text & TextBox11.Text & vbNewLine & TextBox_alarmtext_email_Ordner_4.Text)
    End Sub

    ''' <summary>
    ''' Drive message preview: fragment 2 is joined with TextBox16 and fragment 3 with TextBox13.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        MsgBox(TextBox_alarmtext_email_Laufwek_1.Text & vbNewLine & TextBox_alarmtext_email_Laufwek_2.Text & TextBox16.Text & vbNewLine & TextBox_alarmtext_email_Laufwek_3.Text & TextBox13.Text & vbNewLine & TextBox_alarmtext_email_Laufwek_4.Text)
    End Sub

    ''' <summary>
    ''' The network preview adds a third pair (fragment 4 plus TextBox22), a fixed "Bemerkung
    ''' #&lt;Bemerkung&gt;#" line, then fragment 5. It ends with a note that an empty remark or
    ''' device-type field is left out of the real email.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        MsgBox(TextBox_alarmtext_email_Netzwerk_1.Text & vbNewLine & TextBox_alarmtext_email_Netzwerk_2.Text & TextBox18.Text & vbNewLine & TextBox_alarmtext_email_Netzwerk_3.Text & TextBox15.Text & vbNewLine & TextBox_alarmtext_email_Netzwerk_4.Text & TextBox22.Text & vbNewLine & "Bemerkung #<Bemerkung>#" & vbNewLine & TextBox_alarmtext_email_Netzwerk_5.Text & vbNewLine & vbNewLine & "Hinweis: Wenn Bemerkung oder Geräte Typ keine Informationen haben also leer sind wird das jeweiliges Feld in der Email Benachrichtigung nicht angezeigt.")
    End Sub

#End Region

#Region "Label E-Mail Server Einstellung siehe unten"

    ''' <summary>
    ''' The label turns MidnightBlue while the pointer rests on it and back to RoyalBlue on leave,
    ''' giving it a link-like look.
    ''' </summary>
    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        Label5.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.RoyalBlue
    End Sub

#End Region

#Region "Label Aktionen"

    ''' <summary>
    ''' Explains that mail server and recipient settings are on this page and that the monitoring
    ''' service must be restarted after changes.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        MsgBox("Alle was mit dem E-Mailserver und Empfänger zu tun hat finden Sie hier. Achtung: Wenn Einstellungen geändert werden muss der Überwachungsdienst beendet und neu gestartet werden.", MsgBoxStyle.Information, "E-Mail Server und Empfänger")
    End Sub

    ''' <summary>
    ''' Same MidnightBlue/RoyalBlue hover pair as the other clickable labels.
    ''' </summary>
    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        Label9.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.RoyalBlue
    End Sub

#End Region

#Region "Label Optionen siehe unten"

    ''' <summary>
    ''' Hover colour change for Label32, the same pair of colours.
    ''' </summary>
    Private Sub Label32_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label32.MouseHover
        Label32.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub Label32_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label32.MouseLeave
        Label32.ForeColor = Color.RoyalBlue
    End Sub

#End Region

#Region "Label Sprache siehe unten"

    ''' <summary>
    ''' Hover colour change for Label21, the same pair of colours.
    ''' </summary>
    Private Sub Label21_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label21.MouseHover
        Label21.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub Label21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label21.MouseLeave
        Label21.ForeColor = Color.RoyalBlue
    End Sub

#End Region

#Region "Label Webserver UEBERWACHUNG siehe unten"

    ''' <summary>
    ''' Help text for the web server settings: address, port, saving Config.ini and restarting the
    ''' web service after changes.
    ''' </summary>
    Private Sub Label22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label22.Click
        MsgBox("Geben Sie hier die IP-Adresse des PriviRaserver für den interner Webserver an. Eine interessante Fuktion für Firmen, externer Webserver. Auch finden Sie hier die Port (Anschluss) Einstellung und vieles mehr. Achtung: Sobald Sie hier Einstellungen geändert haben müssen Sie über die Schaltfläche die Config.ini Datei speichern und den Webdienst beenden und neu starten.", MsgBoxStyle.Information, "Webserver Einstellungen")
    End Sub

    Private Sub Label22_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label22.MouseHover
        Label22.ForeColor = Color.MidnightBlue
    End Sub

    ''' <summary>
    ''' Restores the resting colour used by all the labels in this part.
    ''' </summary>
    Private Sub Label22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label22.MouseLeave
        Label22.ForeColor = Color.RoyalBlue
    End Sub

#End Region

    ''' <summary>
    ''' Shows the update form and writes this form's name into frmUpdate.Label1 before closing
    ''' itself, recording which form opened the update check.
    ''' </summary>
    Private Sub NachUpdatesSuchenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachUpdatesSuchenToolStripMenuItem.Click
        frmUpdate.Show()
        frmUpdate.Label1.Text = "frmEinstellung"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows a fixed help text for the mail server fields: server name, port (usually 25) and
    ''' connection timeout in milliseconds.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button35.Click
        Dim mserver As String

        mserver = "Servername eingeben. Anschluss(Port) eingeben, meistens 25. TimeOut in ms. Solange versuchen eine Verbindung aufzubauen mit dem Server danach wird die Anfrage abgebrochen. Standard 15 Sekunden. Wenn länger wird abgebrochen."
        MsgBox(mserver, MsgBoxStyle.Information, "Mail Server Einstellung")

    End Sub


    Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.TextChanged

    End Sub


    ''' <summary>
    ''' Widens the first restart-plan fragment to 371 pixels and hides Label93 and Label92. The
    ''' hover handler below tests for exactly this width, so both numbers must change together.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.Click
        TextBox_alarmtext_email_dienst_restart_1.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_dienst_restart_1.Width = 371
        Label93.Visible = False
        Label92.Visible = False
    End Sub


    ''' <summary>
    ''' Double-click collapses the box back to 80 pixels and shows both labels again; LostFocus does
    ''' the same, so leaving the box always collapses it.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.DoubleClick
        TextBox_alarmtext_email_dienst_restart_1.Width = 80
        Label93.Visible = True
        Label92.Visible = True
    End Sub


    ''' <summary>
    ''' Discards a typed semicolon in the first restart-plan fragment.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.KeyPress
        If CStr(e.KeyChar) = ";" Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Collapses to the 80-pixel resting width on focus loss and restores both labels.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.LostFocus
        TextBox_alarmtext_email_dienst_restart_1.Width = 80
        Label93.Visible = True
        Label92.Visible = True
    End Sub


    ''' <summary>
    ''' At width 371 the box counts as expanded, so the cursor is an I-beam and the labels stay
    ''' hidden. Otherwise a SizeWE cursor shows that a click will widen it. The labels reappear only
    ''' if restart_2 is not expanded to 273, because restart_2's Click hides Label92. Example:
    ''' restart_1 at 80 and restart_2 at 273 gives the SizeWE cursor and leaves both labels as they
    ''' are.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.MouseHover
        If TextBox_alarmtext_email_dienst_restart_1.Width = 371 Then
            TextBox_alarmtext_email_dienst_restart_1.Cursor = Cursors.IBeam
            Label93.Visible = False
            Label92.Visible = False
        Else
            TextBox_alarmtext_email_dienst_restart_1.Cursor = Cursors.SizeWE
            If Not TextBox_alarmtext_email_dienst_restart_2.Width = 273 Then
                Label93.Visible = True
                Label92.Visible = True
            End If
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_dienst_restart_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.TextChanged

    End Sub

    ''' <summary>
    ''' Restart-plan fragment 1, saved to slot 25 and tracked by sLine_setAlertFile25, using the
    ''' same check, save, cache and log order as the other fragments.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_1.Validated
        If System.IO.File.Exists(sFileAlertLine_set) = True Then
            If sLine_setAlertFile25 <> TextBox_alarmtext_email_dienst_restart_1.Text Then
                Text_Save(TextBox_alarmtext_email_dienst_restart_1.Text, sFileAlertLine_set, 25)
                sLine_setAlertFile25 = TextBox_alarmtext_email_dienst_restart_1.Text
                SaveLogFile(sFileLogSet, CStr(Date.Now) & ";" & "Email Benachrichtigung Dienste Re-Startplan gestartet;" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_restart_1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub


    ''' <summary>
    ''' Widens the second restart-plan fragment to 273 pixels and hides Label92 only.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.Click
        TextBox_alarmtext_email_dienst_restart_2.Cursor = Cursors.IBeam
        TextBox_alarmtext_email_dienst_restart_2.Width = 273
        Label92.Visible = False
    End Sub

    ''' <summary>
    ''' Collapses back to 80 pixels and shows Label92 again.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.DoubleClick
        TextBox_alarmtext_email_dienst_restart_2.Width = 80
        Label92.Visible = True
    End Sub

    ''' <summary>
    ''' Discards a typed semicolon in the second restart-plan fragment.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.KeyPress
        If CStr(e.KeyChar) = ";" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Collapses on focus loss and restores Label92, matching the double-click behaviour.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.LostFocus
        TextBox_alarmtext_email_dienst_restart_2.Width = 80
        Label92.Visible = True
    End Sub

    ''' <summary>
    ''' Width 273 marks the expanded state: I-beam cursor with Label92 hidden. Any other width gives
    ''' the SizeWE cursor and shows Label92.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_restart_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.MouseHover
        If TextBox_alarmtext_email_dienst_restart_2.Width = 273 Then
            TextBox_alarmtext_email_dienst_restart_2.Cursor = Cursors.IBeam
            Label92.Visible = False
        Else
            TextBox_alarmtext_email_dienst_restart_2.Cursor = Cursors.SizeWE
            Label92.Visible = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_dienst_restart_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.TextChanged

    End Sub

End Class
