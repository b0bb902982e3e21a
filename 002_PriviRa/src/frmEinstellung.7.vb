' Handles events on the e-mail settings form: it checks and stores the timeout, stores the
' priority choice, sends a test message and shows help text. Settings are written to the app
' settings file at a fixed line index through Text_Save. Timeout changes and test sends add a
' semicolon-separated entry to the log file, then reload frmLog's list and count. The test send
' only goes ahead once ListBox1_Click has put a recipient into LabelSelectText.
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'bereich ereignisse

    Private Sub TextBoxTimeout_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxTimeout.Validated
        'texbox formatierung evt. ändern

        If Len(TextBoxTimeout.Text) > 1 Then
            ' Rounds to a whole number with no digit grouping, so "15000.6" becomes "15001". Text
            ' that is not numeric becomes empty and then falls back to 15000. A single character
            ' skips this check.
            TextBoxTimeout.Text = If(IsNumeric(TextBoxTimeout.Text), FormatNumber(TextBoxTimeout.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            If TextBoxTimeout.Text = "" Then
                TextBoxTimeout.Text = "15000"
            End If
        End If

        If IO.File.Exists(sFileAppSet) Then
            ' The cached value stops an unchanged timeout from rewriting the file or adding a log
            ' entry each time the box loses focus.
            If sLine_setAppFile29 = TextBoxTimeout.Text Then
                Exit Sub
            Else
                ' The timeout goes to index 28. The cache is updated only after the save, and the
                ' log list is reloaded only after the new entry is appended.
                Call Text_Save(TextBoxTimeout.Text, sFileAppSet, 28)
                sLine_setAppFile29 = TextBoxTimeout.Text
                Call SaveLogFile(sFileLogSet, Date.Now & ";" & "Emaileinstellung" & ";" & "Timeout wurde geändert, jetzt neu <" & TextBoxTimeout.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        'testmail
        Dim message_ As String
        ' "LabelSelectText" is the label's initial text, which means no recipient has been clicked
        ' in the list yet.
        If LabelSelectText.Text = "" Or LabelSelectText.Text = "LabelSelectText" Then
            message_ = "Um eine Testnachricht zu senden müssen Sie unten in der Empfängerliste einen Empfänger markieren."
            MsgBox(message_, MsgBoxStyle.Information, "Testnachricht")
        Else
            ' Port and timeout go through Convert.ToInt32, so each must be a whole number or the
            ' conversion throws before Email is called.
            Call Email(TextBoxAbsender.Text, TextBoxForm.Text, label_empfänger, TextBoxBetreff.Text, TextBoxNachrichtentext.Text, ComboBoxPriority.Text, TextBoxEmailserver.Text, Convert.ToInt32(TextBoxPort.Text), Convert.ToInt32(TextBoxTimeout.Text), TextBoxUsername.Text, TextBoxPassword.Text)
            ' The checkbox only changes the wording of the log entry here.
            If CheckBox5.Checked = True Then
                Call SaveLogFile(sFileLogSet, Date.Now & ";" & "E-Mail Einstellung" & ";" & "Testnachricht wurde mit Systemprotokoll Anhang gesendet.")
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else
                Call SaveLogFile(sFileLogSet, Date.Now & ";" & "E-Mail Einstellung" & ";" & "Testnachricht wurde ohne Systemprotokoll Anhang gesendet.")
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        End If
    End Sub

    Private Sub ComboBoxPriority_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPriority.SelectedIndexChanged
        'vorrangig event
        If IO.File.Exists(sFileAppSet) Then
            ' Every selection change writes index 29 at once, without comparing it to the old
            ' value and without a log entry.
            Call Text_Save(ComboBoxPriority.Text, sFileAppSet, 29)
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim msg01 As String

        msg01 = "Dieser Text wird nur für Nachrichtentext der Testnachricht eingesetzt. Sie haben die Möglichkeit in der Voll-Version einen Benutzerdefinierter Nachrichtentext für die Emailbenachrichtigung zu definieren unter Einstellung, Email Benachrichtigung. Einfach anhand Textbausteine."
        MsgBox(msg01, MsgBoxStyle.Information, "Nachrichtentext")
    End Sub

    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        ' An empty list clears and hides the selection labels, so the test send will refuse to
        ' run.
        If ListBox1.Items.Count = 0 Then
            LabelSelectText.Visible = False
            LabelSelectText.Text = ""
            LabelSelectIndex.Text = ""
            Exit Sub
        End If

        ' A click on blank space leaves SelectedItem as Nothing, so ToString throws. The handler
        ' then exits silently and the labels keep their earlier values.
        On Error GoTo ErrorHandler
        LabelSelectText.Text = ListBox1.SelectedItem.ToString
        LabelSelectIndex.Text = ListBox1.SelectedIndex.ToString
        ' The label is shown only when the selected item has non-empty text.
        If LabelSelectText.Text = "" Then
            LabelSelectText.Visible = False
        Else
            LabelSelectText.Visible = True
        End If
        Exit Sub
ErrorHandler:
        Exit Sub
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
