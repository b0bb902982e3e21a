' Event handlers for the form's e-mail alert text fields, four per alert group plus one more in
' the last group. Each field's text is stored as one numbered slot in the file named by
' Module1.sFileAlertLine_set: slots 0–3 for the service restart plan, 4–7 for service monitoring,
' 8–11 for file monitoring and 12–14 for folder monitoring. On Validated, a handler compares the
' text with a cached sLine_setAlertFileN field and rewrites the slot only when they differ. It
' then appends a semicolon-separated entry to the settings log and reloads frmLog's list from that
' log. Click, DoubleClick, LostFocus and MouseHover handlers widen or shrink the boxes and show or
' hide neighbouring labels.
Imports System.IO
Imports System.Environment
Imports Microsoft.Win32
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the first text block (slot 0), using the same steps that every Validated handler below
    ''' repeats with its own slot and cache field.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.Validated
        ' The existence check comes first, so a missing alert file produces only a message box and
        ' leaves both the cache and the log untouched.
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            ' sLine_setAlertFile0 holds the last saved text. Leaving a field without editing it
            ' therefore writes nothing and adds no log entry.
            If sLine_setAlertFile0 <> TextBox_alarmtext_email_dienst_deaktiv_1.Text Then
                ' Text_Save receives the new text, the target file and the zero-based slot index.
                ' Slot 0 belongs to this field and must not be shared with another box.
                Call Text_Save(TextBox_alarmtext_email_dienst_deaktiv_1.Text, Module1.sFileAlertLine_set, 0)
                ' The cache is updated only after the save, so the next Validated compares against
                ' what was actually written.
                sLine_setAlertFile0 = TextBox_alarmtext_email_dienst_deaktiv_1.Text

                ' The log entry is timestamp;group;message, separated by semicolons. The field
                ' text goes inside angle brackets, so a semicolon typed into it would add a field.
                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_deaktiv_1.Text & ">.")
                ' The list is reloaded after SaveLogFile so that frmLog.ListBox1 already shows the
                ' new entry.
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                ' The count label is set after the reload, so it reflects the list including the
                ' line just added.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub


    ''' <summary>
    ''' Widens the second restart-plan box to 273 and hides Label40 while it is wide. DoubleClick
    ''' and LostFocus shrink it back to 80 and show the label again.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.Click

        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Width = 273

        Me.Label40.Visible = False
    End Sub

    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.DoubleClick

        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Width = 80

        Me.Label40.Visible = True
    End Sub

    ''' <summary>
    ''' Chr(59) is the semicolon. Swallowing it keeps typed text from adding separators to the
    ''' semicolon-separated log entry written on Validated.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Losing focus always returns the box to its collapsed width of 80, whatever width Click set.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.LostFocus

        Me.TextBox_alarmtext_email_dienst_deaktiv_2.Width = 80

        Me.Label40.Visible = True
    End Sub

    ''' <summary>
    ''' The cursor reflects the current width. At 273 (expanded) it is an I-beam and Label40 stays
    ''' hidden; at any other width, such as 80, it becomes SizeWE and Label40 is shown.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.MouseHover
        ' This test must match the width set in the Click handler. If that number changes here but
        ' not there, hover treats the box as collapsed.
        If Me.TextBox_alarmtext_email_dienst_deaktiv_2.Width = 273 Then
            Me.TextBox_alarmtext_email_dienst_deaktiv_2.Cursor = Cursors.IBeam
            Me.Label40.Visible = False
        Else
            Me.TextBox_alarmtext_email_dienst_deaktiv_2.Cursor = Cursors.SizeWE
            Me.Label40.Visible = True
        End If

    End Sub

    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.TextChanged

    End Sub

    ''' <summary>
    ''' Second restart-plan block, stored in slot 1 and cached in sLine_setAlertFile1.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_2.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile1 <> TextBox_alarmtext_email_dienst_deaktiv_2.Text Then

                ' Slot 1 lines up with the cache field sLine_setAlertFile1 compared just above.
                ' The index and the cache field must be changed together.
                Call Text_Save(TextBox_alarmtext_email_dienst_deaktiv_2.Text, Module1.sFileAlertLine_set, 1)
                sLine_setAlertFile1 = TextBox_alarmtext_email_dienst_deaktiv_2.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan;2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_deaktiv_2.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden! Beneden und Starten Sie Das Programm neu.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Blocks the semicolon for the third restart-plan field, for the same log-format reason as the
    ''' second field.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_3.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Third restart-plan block, slot 2, cache sLine_setAlertFile2.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_3.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile2 <> TextBox_alarmtext_email_dienst_deaktiv_3.Text Then

                ' Index 2 is the third slot of the alert file, following slots 0 and 1 of the
                ' first two boxes.
                Call Text_Save(TextBox_alarmtext_email_dienst_deaktiv_3.Text, Module1.sFileAlertLine_set, 2)
                sLine_setAlertFile2 = TextBox_alarmtext_email_dienst_deaktiv_3.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan;3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_deaktiv_3.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden! Beneden und Starten Sie Das Programm neu.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' The fourth restart-plan box expands to 222 on click. No label is hidden here.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.Click

        Me.TextBox_alarmtext_email_dienst_deaktiv_4.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_deaktiv_4.Width = 222

    End Sub

    ''' <summary>
    ''' Fourth restart-plan block, slot 3, which is the last slot of this group.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile3 <> TextBox_alarmtext_email_dienst_deaktiv_4.Text Then

                ' Slot 3 ends the restart-plan range 0–3. The monitoring group continues at slot
                ' 4.
                Call Text_Save(TextBox_alarmtext_email_dienst_deaktiv_4.Text, Module1.sFileAlertLine_set, 3)
                sLine_setAlertFile3 = TextBox_alarmtext_email_dienst_deaktiv_4.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan;4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_deaktiv_4.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden! Beneden und Starten Sie Das Programm neu.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Widens the first service-monitoring box to 371 and hides both Label44 and Label43.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.Click
        Me.TextBox_alarmtext_email_dienst_beendet_1.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_beendet_1.Width = 371

        ' Both labels are hidden because this box grows wider than the second box, which hides
        ' only Label43.
        Me.Label44.Visible = False
        Me.Label43.Visible = False
    End Sub

    ''' <summary>
    ''' First service-monitoring block, slot 4, cache sLine_setAlertFile4. The log group name
    ''' becomes "Dienste Überwachung".
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile4 <> TextBox_alarmtext_email_dienst_beendet_1.Text Then

                ' Slot 4 starts the service-monitoring range 4–7 in the same file as the
                ' restart-plan slots.
                Call Text_Save(TextBox_alarmtext_email_dienst_beendet_1.Text, Module1.sFileAlertLine_set, 4)
                sLine_setAlertFile4 = TextBox_alarmtext_email_dienst_beendet_1.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Überwachung;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_beendet_1.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The second service-monitoring box widens to 273 and hides Label43 only.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.Click
        Me.TextBox_alarmtext_email_dienst_beendet_2.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_beendet_2.Width = 273

        Me.Label43.Visible = False
    End Sub

    ''' <summary>
    ''' Second service-monitoring block, slot 5, cache sLine_setAlertFile5.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile5 <> TextBox_alarmtext_email_dienst_beendet_2.Text Then

                ' Index 5 pairs with sLine_setAlertFile5. A mismatch would compare one slot's
                ' cache but write another slot.
                Call Text_Save(TextBox_alarmtext_email_dienst_beendet_2.Text, Module1.sFileAlertLine_set, 5)
                sLine_setAlertFile5 = TextBox_alarmtext_email_dienst_beendet_2.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Überwachung;2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_beendet_2.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Semicolon filter for the third service-monitoring field.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_beendet_3.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Third service-monitoring block, slot 6, cache sLine_setAlertFile6.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_3.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile6 <> TextBox_alarmtext_email_dienst_beendet_3.Text Then

                ' Writes slot 6. The log message that follows still numbers it as the group's 3rd
                ' block.
                Call Text_Save(TextBox_alarmtext_email_dienst_beendet_3.Text, Module1.sFileAlertLine_set, 6)
                sLine_setAlertFile6 = TextBox_alarmtext_email_dienst_beendet_3.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Überwachung;3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_beendet_3.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The fourth service-monitoring box widens to 222 without changing any label.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.Click
        Me.TextBox_alarmtext_email_dienst_beendet_4.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_dienst_beendet_4.Width = 222
    End Sub

    ''' <summary>
    ''' Fourth service-monitoring block, slot 7, which closes the 4–7 range.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile7 <> TextBox_alarmtext_email_dienst_beendet_4.Text Then

                ' Slot 7 is the last service-monitoring slot. File monitoring starts at 8.
                Call Text_Save(TextBox_alarmtext_email_dienst_beendet_4.Text, Module1.sFileAlertLine_set, 7)
                sLine_setAlertFile7 = TextBox_alarmtext_email_dienst_beendet_4.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Überwachung;4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_beendet_4.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Widens the first file-monitoring box to 371 and hides Label53 and Label52, mirroring the
    ''' first service-monitoring box.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.Click

        Me.TextBox_alarmtext_email_datei_1.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_datei_1.Width = 371

        Me.Label53.Visible = False
        Me.Label52.Visible = False
    End Sub

    ''' <summary>
    ''' First file-monitoring block, slot 8, cache sLine_setAlertFile8. The log group is
    ''' "Dateiüberwachung".
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile8 <> TextBox_alarmtext_email_datei_1.Text Then

                ' Slot 8 starts the file-monitoring range 8–11.
                Call Text_Save(TextBox_alarmtext_email_datei_1.Text, Module1.sFileAlertLine_set, 8)
                sLine_setAlertFile8 = TextBox_alarmtext_email_datei_1.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dateiüberwachung;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_datei_1.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' The second file-monitoring box widens to 273 and hides Label52 only.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.Click
        Me.TextBox_alarmtext_email_datei_2.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_datei_2.Width = 273

        Me.Label52.Visible = False

    End Sub

    ''' <summary>
    ''' Second file-monitoring block, slot 9, cache sLine_setAlertFile9.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.Validated

        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile9 <> TextBox_alarmtext_email_datei_2.Text Then

                ' Index 9 must stay paired with sLine_setAlertFile9 in the comparison above.
                Call Text_Save(TextBox_alarmtext_email_datei_2.Text, Module1.sFileAlertLine_set, 9)
                sLine_setAlertFile9 = TextBox_alarmtext_email_datei_2.Text


                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dateiüberwachung;2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_datei_2.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Semicolon filter for the third file-monitoring field.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_datei_3.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Third file-monitoring block, slot 10, cache sLine_setAlertFile10.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_3.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile10 <> TextBox_alarmtext_email_datei_3.Text Then

                ' Writes slot 10. The log message labels it the group's 3rd block.
                Call Text_Save(TextBox_alarmtext_email_datei_3.Text, Module1.sFileAlertLine_set, 10)
                sLine_setAlertFile10 = TextBox_alarmtext_email_datei_3.Text


                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dateiüberwachung;3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_datei_3.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The fourth file-monitoring box widens to 222 on click.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.Click
        Me.TextBox_alarmtext_email_datei_4.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_datei_4.Width = 222
    End Sub

    ''' <summary>
    ''' Fourth file-monitoring block, slot 11, the last of the 8–11 range.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile11 <> TextBox_alarmtext_email_datei_4.Text Then

                ' Slot 11 closes the file-monitoring range. Folder monitoring begins at 12.
                Call Text_Save(TextBox_alarmtext_email_datei_4.Text, Module1.sFileAlertLine_set, 11)
                sLine_setAlertFile11 = TextBox_alarmtext_email_datei_4.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dateiüberwachung;4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_datei_4.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Widens the first folder-monitoring box to 371 and hides Label62 and Label61.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.Click

        Me.TextBox_alarmtext_email_Ordner_1.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_Ordner_1.Width = 371

        Me.Label62.Visible = False
        Me.Label61.Visible = False
    End Sub

    ''' <summary>
    ''' A double-click collapses the box to 80 and shows both labels again, the same as LostFocus
    ''' below.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.DoubleClick

        Me.TextBox_alarmtext_email_Ordner_1.Width = 80

        Me.Label62.Visible = True
        Me.Label61.Visible = True

    End Sub

    ''' <summary>
    ''' Semicolon filter for the first folder-monitoring field. The first boxes of the other groups
    ''' have no such filter.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Ordner_1.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Leaving the box always collapses it to 80 and brings both labels back.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.LostFocus

        Me.TextBox_alarmtext_email_Ordner_1.Width = 80

        Me.Label62.Visible = True
        Me.Label61.Visible = True
    End Sub

    ''' <summary>
    ''' When the box is not expanded, the labels depend on the second folder box as well. This keeps
    ''' Label61 hidden while that box is open.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.MouseHover

        ' 371 is the expanded width set by this box's Click handler. Only at that width does hover
        ' show the I-beam and keep both labels hidden.
        If Me.TextBox_alarmtext_email_Ordner_1.Width = 371 Then
            Me.TextBox_alarmtext_email_Ordner_1.Cursor = Cursors.IBeam
            Me.Label62.Visible = False
            Me.Label61.Visible = False
        Else
            Me.TextBox_alarmtext_email_Ordner_1.Cursor = Cursors.SizeWE

            ' Worked case: this box is at 80 and Ordner_2 is at 273 (expanded). The empty Then
            ' branch leaves both labels unchanged, so Label61 stays hidden as Ordner_2's Click set
            ' it. If Ordner_2 is at any other width, both labels are shown.
            If Me.TextBox_alarmtext_email_Ordner_2.Width = 273 Then
            Else
                Me.Label62.Visible = True
                Me.Label61.Visible = True
            End If
        End If

    End Sub

    Private Sub TextBox_alarmtext_email_Ordner_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.TextChanged

    End Sub

    ''' <summary>
    ''' First folder-monitoring block, slot 12, cache sLine_setAlertFile12. The log group is
    ''' "Ordnerüberwachung".
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_1.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile12 <> TextBox_alarmtext_email_Ordner_1.Text Then

                ' Slot 12 starts the folder-monitoring slots.
                Call Text_Save(TextBox_alarmtext_email_Ordner_1.Text, Module1.sFileAlertLine_set, 12)
                sLine_setAlertFile12 = TextBox_alarmtext_email_Ordner_1.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Ordnerüberwachung;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Ordner_1.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The second folder-monitoring box widens to 273 and hides Label61 only. The first box's
    ''' MouseHover reads this width.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.Click
        Me.TextBox_alarmtext_email_Ordner_2.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_Ordner_2.Width = 273

        Me.Label61.Visible = False
    End Sub

    ''' <summary>
    ''' Second folder-monitoring block, slot 13, cache sLine_setAlertFile13.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile13 <> TextBox_alarmtext_email_Ordner_2.Text Then

                ' Index 13 pairs with sLine_setAlertFile13 in the comparison above.
                Call Text_Save(TextBox_alarmtext_email_Ordner_2.Text, Module1.sFileAlertLine_set, 13)
                sLine_setAlertFile13 = TextBox_alarmtext_email_Ordner_2.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Ordnerüberwachung;2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Ordner_2.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Semicolon filter for the third folder-monitoring field.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Ordner_3.KeyPress
        If e.KeyChar = Chr(59) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Third folder-monitoring block, slot 14, cache sLine_setAlertFile14. Slot 14 is the highest
    ''' index written by the handlers here.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_3.Validated
        If IO.File.Exists(Module1.sFileAlertLine_set) Then
            If sLine_setAlertFile14 <> TextBox_alarmtext_email_Ordner_3.Text Then

                ' Writes slot 14. The log message calls it the group's 3rd block.
                Call Text_Save(TextBox_alarmtext_email_Ordner_3.Text, Module1.sFileAlertLine_set, 14)
                sLine_setAlertFile14 = TextBox_alarmtext_email_Ordner_3.Text

                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Ordnerüberwachung;3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Ordner_3.Text & ">.")
                Call ListBox_Read(frmLog.ListBox1, Module1.sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If
        Else
            MsgBox(Module1.sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' The fourth folder-monitoring box widens to 222 on click, like the fourth box of each other
    ''' group.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.Click
        Me.TextBox_alarmtext_email_Ordner_4.Cursor = Cursors.IBeam
        Me.TextBox_alarmtext_email_Ordner_4.Width = 222
    End Sub

End Class
