Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Environment
Imports System.Security.Principal
Imports System.ServiceProcess
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security
Imports System.Threading

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region "Email Benachrichtigung Dienst Re-Start Plan"
    Private Sub TextBox_alarmtext_email_dienst_restart_2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_2.Validated
        'Email Benachrichtigung bei Dienst Re-Start Plan Ereignis gestartet
        'Email Benachrichtigung Dienste Re-Start Plan gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini" Zeile 26 Index 25 schreiben. Neu
        If System.IO.File.Exists(sFileAlertLine_set) = True Then 'überprüfen ob PriviRaAlert_set.ini vorhanden
            ' Compares with the value loaded earlier. If nothing changed, the file is not
            ' rewritten and no log entry is made. After a write this handler updates
            ' sLine_setAlertFile26, so a later validation writes and logs only when the text
            ' differs from the last saved value.
            If TextBox_alarmtext_email_dienst_restart_2.Text = sLine_setAlertFile26 Then
                'Textbox Text ist gleich mit eingelesenem Text in Variable
                Exit Sub
            Else
                Text_Save(TextBox_alarmtext_email_dienst_restart_2.Text, sFileAlertLine_set, 26) 'schreiben und speichern. in Datei PriviRaAlert_set Zeile 26 Index 25 schreiben. 
                sLine_setAlertFile26 = TextBox_alarmtext_email_dienst_restart_2.Text
                ' The log entry carries the new text between angle brackets.
                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan gestartet;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_restart_2.Text & ">.")
                ' The log form's list is reloaded from the file after each write, and the count is
                ' read afterwards so it includes the new entry.
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' The count label comes from the reloaded list, not from a separate counter.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            ' If the file is missing, nothing is written and no log entry is made. The message
            ' names the path that was checked.
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Email Benachrichtigung Dienste Re-Start Plan gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini"Zeile 26 Index 25 schreiben. Ende
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_restart_3.KeyPress
        ' Log entries are built as "time;title;text" and the entered text is placed in them. A
        ' semicolon typed here would add an extra field to the entry.
        If e.KeyChar = ";" Then
            'Semikolon verbieten
            'disallow semikolons
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_3.TextChanged
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_3.Validated
        'Email Benachrichtigung bei Dienst Re-Start Plan Ereignis gestartet
        'Email Benachrichtigung Dienste Re-Start Plan gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini" Zeile 27 Index 26 schreiben. Neu
        If System.IO.File.Exists(sFileAlertLine_set) = True Then 'überprüfen ob PriviRaAlert_set.ini vorhanden
            If TextBox_alarmtext_email_dienst_restart_3.Text = sLine_setAlertFile27 Then
                'Textbox Text ist gleich mit eingelesenem Text in Variable
                Exit Sub
            Else
                Text_Save(TextBox_alarmtext_email_dienst_restart_3.Text, sFileAlertLine_set, 27) 'schreiben und speichern. in Datei PriviRaAlert_set.ini Zeile 27 Index 26 schreiben. 
                sLine_setAlertFile27 = TextBox_alarmtext_email_dienst_restart_3.Text
                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan gestartet;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_restart_3.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' Reloading the log form here keeps it in step with each write.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Email Benachrichtigung Dienste Re-Start Plan gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini"Zeile 27 Index 26 schreiben. Ende
    End Sub
    Private Sub TextBox_alarmtext_email_Netzwerk_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.TextChanged
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.Click
        ' Switches to the text cursor right away, without waiting for the next hover.
        TextBox_alarmtext_email_dienst_restart_4.Cursor = System.Windows.Forms.Cursors.IBeam
        ' 222 is the expanded width. MouseHover tests for exactly this value to choose the cursor,
        ' so both numbers must be changed together.
        TextBox_alarmtext_email_dienst_restart_4.Width = 222
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.DoubleClick
        ' Shrinks the box back to 80, the same width LostFocus sets.
        TextBox_alarmtext_email_dienst_restart_4.Width = 80
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.KeyPress
        ' Blocks semicolons for the same reason: the text ends up inside a semicolon-separated log
        ' entry.
        If e.KeyChar = ";" Then
            'Semikolon verbieten
            'disallow semikolons
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.LostFocus
        ' Collapses the box again when the user leaves it.
        TextBox_alarmtext_email_dienst_restart_4.Width = 80 'textboxwidth To 80
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.MouseHover
        ' Width 222 means expanded, so the I-beam cursor is shown. Any other width shows the
        ' resize cursor, which hints that a click will widen the box.
        If TextBox_alarmtext_email_dienst_restart_4.Width = 222 Then
            TextBox_alarmtext_email_dienst_restart_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Else
            ' The resize cursor shows while the box is at its collapsed width.
            TextBox_alarmtext_email_dienst_restart_4.Cursor = System.Windows.Forms.Cursors.SizeWE
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.TextChanged
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_restart_4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_restart_4.Validated
        'Email Benachrichtigung bei Dienst Re-Start Plan Ereignis gestartet
        'Email Benachrichtigung Dienste Re-Start Plan gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini" Zeile 28 Index 27 schreiben. Neu
        If System.IO.File.Exists(sFileAlertLine_set) = True Then 'überprüfen ob PriviRaAlert_set.ini vorhanden
            If TextBox_alarmtext_email_dienst_restart_4.Text = sLine_setAlertFile28 Then
                'Textbox Text ist gleich mit eingelesenem Text in Variable
                Exit Sub
            Else
                Text_Save(TextBox_alarmtext_email_dienst_restart_4.Text, sFileAlertLine_set, 28) 'schreiben und speichern. in Datei PriviRaAlert_set Zeile 28 Index 27 schreiben. 
                sLine_setAlertFile28 = TextBox_alarmtext_email_dienst_restart_4.Text
                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung Dienste Re-Startplan gestartet;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_dienst_restart_4.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' Reloading the log form here keeps it in step with each write.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Email Benachrichtigung Dienste Re-Start Plan gestartet 
    End Sub
    Private Sub TextBox_alarmtext_email_datei_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_3.TextChanged
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' Previews the assembled restart message. TextBox4 and TextBox19 follow parts 2 and 3 on
        ' the same line, without a line break.
        MsgBox(TextBox_alarmtext_email_dienst_restart_1.Text & vbNewLine & TextBox_alarmtext_email_dienst_restart_2.Text & TextBox4.Text & vbNewLine & TextBox_alarmtext_email_dienst_restart_3.Text & TextBox19.Text & vbNewLine & TextBox_alarmtext_email_dienst_restart_4.Text)
    End Sub
#End Region

#Region "Email Benachrichtigung bei Überwachung Ereignis gestartet"
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        'Email Benachrichtigung bei Überwachung Ereignis gestartet
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 50 Index 49 schreiben. Text für Email Benachrichtigung bei Überwachung Ereignis aktiviert  Tooltip Anzeige ein oder aus Ankreuzfeld Aktiv oder Inaktiv Neu
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            ' WinForms toggles Checked before raising Click, so this handler sees the new state.
            ' CheckedChanged has already run and set black text, so an unchecked state ends up red
            ' here. A change made in code only goes through CheckedChanged and stays black.
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = System.Drawing.Color.Black 'und dazu in Label
                ' Colours match CheckedChanged for the checked state, so a click and a change made
                ' in code look the same when enabled.
                CheckBox3.BackColor = System.Drawing.Color.LemonChiffon
                ' The tooltip is set only on a click, so a state loaded from code keeps whatever
                ' tooltip it already had.
                ToolTip1.SetToolTip(CheckBox3, "Emailbenachrichtigung für alle überwachte Objekte ist aktiviert.")
                Text_Save(CheckBox3.Checked.ToString, sFileAppSet, 50) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 50 Index 49 Text für Email Benachrichtigung bei Überwachung Ereignis aktiviert Neu
                ' The log text states the effect of the new setting, not the raw "True" or "False"
                ' value.
                SaveLogFile(sFileLogSet, DateTime.Now & ";Einstellung Emailbenachrichtigung aktiviert;Emailempfänger werden bei Ereignisse von der Überwachung benachrichtigt.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' The count label comes from the reloaded list, not from a separate counter.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else
                CheckBox3.ForeColor = System.Drawing.Color.Red 'und dazu in Label

                ' Same colours that CheckedChanged uses for the unchecked state, but with red text
                ' to mark a deactivation the user made.
                CheckBox3.BackColor = System.Drawing.Color.Gainsboro
                ' The warning tooltip appears only after a deactivation made by the user.
                ToolTip1.SetToolTip(CheckBox3, "Achtung: Emailbenachrichtigung nicht aktiviert. Keinen Versand!")
                Text_Save(CheckBox3.Checked.ToString, sFileAppSet, 50) 'schreiben und speichern. in Datei PriviRaEinstellung_set.ini Zeile 50 Index 49 Text für Email Benachrichtigung bei Überwachung Ereignis deaktivirt Neu
                ' Counterpart entry for deactivation, so each toggle leaves one log line.
                SaveLogFile(sFileLogSet, DateTime.Now & ";Einstellung Emailbenachrichtigung deaktiviert;Emailempfänger werden bei Ereignisse von der Überwachung nicht benachrichtigt.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' The count label comes from the reloaded list, not from a separate counter.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            ' If the file is missing, neither the checkbox state nor the log entry is saved, but
            ' the colours and tooltip above have already changed.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Email Benachrichtigung bei Überwachung Ereignis gestartet
    End Sub
    ''' <summary>
    ''' Runs on every change to Checked, including changes made in code. It only sets colours and
    ''' never writes the file, so setting Checked from code does not create a log entry.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox3.ForeColor = System.Drawing.Color.Black
            CheckBox3.BackColor = System.Drawing.Color.LemonChiffon
        Else
            CheckBox3.ForeColor = System.Drawing.Color.Black
            CheckBox3.BackColor = System.Drawing.Color.Gainsboro
        End If
    End Sub
#End Region

#Region "Einstellung Ordnergröße Intervall aus Feld wählen "
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        'Einstellung Ordnergröße Intervall aus Feld wählen 
        'Wert aus Feld nach Millisekunden umrechnen und in Einstellungsdatei PriviRa.ini schreiben
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRa.ini vorhanden
            'von Stunden nach Millisekunden umrechnen Stunden Wert vom ComboBox5
            Text_Save(CStr(CType(ComboBox5.Text, Double) * 3600000), sFileAppSet, 151) 'schreiben und speichern. in Datei PriviRa.ini. Intervall neu
        Else
            ' The interval is not saved while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden! Beenden Sie das Programm und starten Sie das Programm neu.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Einstellung Ordnergröße Intervall aus Feld wählen Wert aus Feld nach Millisekunden umrechnen und in Einstellungsdatei PriviRa.ini schreiben
    End Sub
#End Region

#Region "Anmeldungseinstellung für Überwachungsdienst ändern Benutzername"
    Private Sub TextBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseHover
        ' 194 is the width this hover treats as expanded.
        If TextBox2.Width = 194 Then
            TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Else
            ' The resize cursor shows while the box is not at 194.
            TextBox2.Cursor = System.Windows.Forms.Cursors.SizeWE
        End If
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
    End Sub
    Private Sub TextBox2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Validated
        'Anmeldungseinstellung für Überwachungsdienst in Einstellungsdatei "PriviRa.ini benutzername schreiben.
        If System.IO.File.Exists(sFileAppSet) = True Then
            'überprüfen ob PriviRa.ini vorhanden
            Text_Save(TextBox2.Text, sFileAppSet, 149)
            ' The new user name is written into the log entry in plain text.
            SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Anmeldungseinstellung (Benutzername) für Überwachungsdienst geändert, jetzt neu <" & TextBox2.Text & ">.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            ' The count label comes from the reloaded list, not from a separate counter.
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            ' Neither the file nor the log is touched.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Anmeldungseinstellung für Überwachungsdienst in Einstellungsdatei "PriviRa.ini Benutzername schreiben ende
    End Sub
#End Region

#Region "Anmeldungseinstellung für Überwachungsdienst ändern Passwort"
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
    End Sub
    Private Sub TextBox3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Validated
        'Anmeldungseinstellung für Überwachungsdienst in Einstellungsdatei "PriviRa.ini Benutzerpasswort schreiben.
        If System.IO.File.Exists(sFileAppSet) = True Then
            'überprüfen ob PriviRa.ini vorhanden
            Dim str As String
            str = SimpleCrypt(TextBox3.Text) 'hier verschlüsselt
            Text_Save(str, sFileAppSet, 150)
            ' The log notes only that the password changed.
            SaveLogFile(sFileLogSet, DateTime.Now & ";Überwachungseinstellung;Anmeldungseinstellung (Passwort) für Überwachungsdienst wurde geändert.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            ' The count label comes from the reloaded list, not from a separate counter.
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            ' The password is not written and nothing is logged.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Anmeldungseinstellung für Überwachungsdienst in Einstellungsdatei "PriviRa.ini Benutzerpasswort schreiben Ende
    End Sub
#End Region ' Anmeldungseinstellung für Überwachungsdienst ändern Passwort

#Region "Wochenplan Für Systemüberwachung"
    Private Sub MoCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 13 Index 12 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(MoCheck.Checked.ToString, sFileAppSet, 13) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 13 Index 12 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The weekday change stays only in the checkbox until the file exists.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren
    End Sub
    Private Sub DiCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 14 Index 13 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(DiCheck.Checked.ToString, sFileAppSet, 14) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 14 Index 13 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Tuesday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub MiCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 15 Index 14 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(MiCheck.Checked.ToString, sFileAppSet, 15) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 15 Index 14 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Wednesday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub DoCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 16 Index 15 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(DoCheck.Checked.ToString, sFileAppSet, 16) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 16 Index 15 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Thursday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub FrCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 17 Index 16 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(FrCheck.Checked.ToString, sFileAppSet, 17) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 17 Index 16 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Friday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub SaCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 18 Index 17 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(SaCheck.Checked.ToString, sFileAppSet, 18) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 18 Index 17 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Saturday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub SoCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoCheck.Click
        'Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung
        'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 19 Index 18 schreiben. Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Und Zurückschreiben so wird Zeile aktualisiert.
        If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
            Text_Save(SoCheck.Checked.ToString, sFileAppSet, 19) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 19 Index 18 Text Wochentag aktivieren oder deaktivieren. Betreif die gesammte Überwachung. Neu
        Else
            ' The Sunday change is not stored while the file is missing.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Wochentag aktivieren oder deaktivieren Ende
    End Sub
    Private Sub Button34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button34.Click
        ' Help text only; it writes nothing.
        MsgBox("Wochentag aktivieren oder deaktivieren. Betrifft die gesammte Überwachung. Anwendungsbeispiel: Weil an einem Tag das System gesichert wird soll das System am Sicherungs Tag nicht überwacht werden.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Wochenplan für Systemüberwachung")
    End Sub
#End Region ' wochenplan für systemüberwachung

#Region "Überwachungseinstellung Aktivieren und Deaktivieren der Überwachung"
    Private Sub Button37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button37.Click
        ' Help text only; it writes nothing.
        MsgBox("Überwachung aktivieren oder deaktivieren. Betrifft die gesammte Überwachung.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Überwachung aktivieren oder deaktivieren")
    End Sub
#End Region

#Region "Webservereinstellung PriviRa mit externer Webserver anzeigen"
    Private Sub CheckBoxWebserverEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWebserverEx.Click
        ' Lizenzmodul() runs before MyVersion is read on every click.
        Lizenzmodul()
        ' Only "Demo" blocks the option. Any other value of MyVersion reaches the write below.
        If MyVersion = "Demo" Then
            'Hinweis
            Dim strringIPv4Address As String
            strringIPv4Address = "Um diese Funktion aktivieren zu können müssen Sie eine Lizenz erwerben und steht nur für die Vollversion zur verfügung."
            MsgBox(strringIPv4Address, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Vollversion")
            CheckBoxWebserverEx.Checked = False 'true ist ChekBox aktiviert
        Else
            'webservereinstellung mit externer Webserver oder nicht? Schreiben wenn Ankreuzfeld ausgewählt True sonst False
            'In Einstellungsdatei "PriviRaEinstellung_set.ini" Zeile 152 Index 151 schreiben. Webservereinstellung mit externer Webserver True oder nicht False
            If System.IO.File.Exists(sFileAppSet) = True Then 'überprüfen ob PriviRaEinstellung_set.ini vorhanden
                Text_Save(CheckBoxWebserverEx.Checked.ToString, sFileAppSet, 152) 'schreiben und speichern. in Datei PriviRaEinstellung_set Zeile 152 Index 151 Text Webservereinstellung mit externer Webserver True oder False Neu
                If CheckBoxWebserverEx.Checked = True Then
                    ' The entry is logged before the services are touched, so it is recorded even
                    ' if a later step fails.
                    SaveLogFile(sFileLogSet, DateTime.Now & ";Webservereinstellung;Externer Webserver aktiviert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    ' The count label comes from the reloaded list, not from a separate counter.
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                    'PriviRaWebDienst beenden
                    webdienst_beenden()
                    'PriviRaDienst restart
                    PriviRaDienst_restart()
                    ' The status is refreshed after the restart so the form shows the new service
                    ' state.
                    priviraService_status()
                Else
                    ' Same as above: the entry is logged before the restart.
                    SaveLogFile(sFileLogSet, DateTime.Now & ";Webservereinstellung;Externer Webserver deaktiviert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    ' The count label comes from the reloaded list, not from a separate counter.
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                    'PriviRaDienst restart
                    PriviRaDienst_restart()
                    ' The status is refreshed after the restart so the form shows the new service
                    ' state.
                    priviraService_status()
                End If
            Else
                ' Without the file, nothing is written and neither service is stopped or
                ' restarted.
                MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
    End Sub
    Private Sub Button38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button38.Click
        Dim buttonickedHilfe As MsgBoxResult
        Dim strring7 As String
        strring7 = "Wenn aktiviert werden trozdem html Dateien von PriviRa2 bereitgestellt und aktuallisiert. Wenn Sie Webzugriff von PriviRa2 auf einen externer Webserver anzeigen wollen müssen Sie das häckchen aktivieren. Wurde PriviRaWebService vorher schon gestartet wird der Dienst automatisch beendet wenn das Häckchen aktiviert wird. PriviRaWebDienst muss nicht installiert werden wenn PriviRa2 mit externer Webserver betrieben wird. Erstellen Sie, zum Beispiel auf dem Microsoft IIS Server (Internet Information Server), eine WebSeite mit dem Namen privira2. Geben Sie das Webverzeichnis von ACSymon2(Programmordner\PriviRa2\webservice) in den Microsoft Webserver IIS (Internet Information Server) Einstellungen unter Webverzeichnis an. So werden die Webseiten von PriviRa2 auf einen Microsoft Webserver angezeigt. Somit benutzen Sie Ihren Firmen eigenen Webserver. So haben Sie auch die Möglichkeit mit Benutzeranmeldung zu arbeiten. Geht übrigens auch mit Apache WebServer. Wollen Sie jetzt die Anleitung aus dem Internet ansehen Betreff externer Webserver konfigurieren mit Benutzeranmeldung?"
        ' DefaultButton2 makes No the default, so pressing Enter does not open the browser.
        buttonickedHilfe = MsgBox(strring7, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Externer Webserver")
        If buttonickedHilfe = MsgBoxResult.Yes Then
            'ja
            ' Anleitung aus dem Internet ansehen
            Process.Start("http://www.vendor-help.example/index.php?id=33855")
        End If
    End Sub
#End Region

#Region "De E-Mail Server Konto mit Benutzernamen und Passwort"
    Private Sub Button39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button39.Click
        Dim strring6 As String
        strring6 = "Wenn PriviRa2 nicht in der gleichen Domäne ist wie der E-Mail Server. Wenn es sich um einen externer E-Mail Server handelt müssen Sie sich Authentifizieren mit Domänename\Benutzername und Passwort oder E-Mailadresse eines Domänen Benutzer als Benutzername also Benutzername@emaildomäne und Passwort. Oder wählen Sie eine Benutzerkonto aus über Benutzerauswahl Schaltfläche."
        ' Help text only; it writes nothing.
        MsgBox(strring6, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "E-Mail Server Einstellung")
    End Sub
#End Region

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        'PriviRa Monitor einstellungen

        'CPU Belastung in Label101 anzeigen
        intCPULoad = GetCPULast() 'get current CPU load
        ' Refreshed on every timer tick, so the label lags the real load by at most one interval.
        Label101.Text = intCPULoad.ToString & " % CPUAuslastung"
        'System freier Arbeitsspeicher
        MemoryAktuell_temp = GetFreeMemory() 'freie Speicher
        ' The service process checks run on every tick after the CPU and memory readings.
        PriviRaServiceGestartet_prozess()
        PriviRaWebServiceGestartet_prozess()
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.Click
        ' Switches to the text cursor right away, without waiting for the next hover.
        TextBox_alarmtext_email_CPU_1.Cursor = System.Windows.Forms.Cursors.IBeam
        ' 371 marks the expanded state for MouseHover. While it is that wide, Label103 and
        ' Label104 are hidden, presumably because they would overlap it.
        TextBox_alarmtext_email_CPU_1.Width = 371
        Label104.Visible = False
        ' Label103 also sits where part 2 appears, so both labels are hidden.
        Label103.Visible = False
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.DoubleClick

        ' Collapses the box and shows both labels again.
        TextBox_alarmtext_email_CPU_1.Width = 80
        ' Both labels return together with the collapsed width.
        Label104.Visible = True
        Label103.Visible = True
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_CPU_1.KeyPress
        ' Blocks semicolons because this text is written into the semicolon-separated log entry.
        If e.KeyChar = ";" Then
            'Semikolon verbieten
            'disallow semikolons
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.LostFocus
        ' Collapsing the box brings back both labels hidden by Click.
        TextBox_alarmtext_email_CPU_1.Width = 80 'textboxwidth To 80
        ' Both labels return together with the collapsed width.
        Label104.Visible = True
        Label103.Visible = True
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.MouseHover
        ' Must match the width set on Click.
        If TextBox_alarmtext_email_CPU_1.Width = 371 Then
            TextBox_alarmtext_email_CPU_1.Cursor = System.Windows.Forms.Cursors.IBeam
            ' Hovering over the widened box keeps both labels hidden.
            Label104.Visible = False
            Label103.Visible = False
        Else
            ' The resize cursor shows while the box is collapsed.
            TextBox_alarmtext_email_CPU_1.Cursor = System.Windows.Forms.Cursors.SizeWE
            ' Label103 stays hidden while part 2 is expanded to 273. Showing both labels then
            ' would undo what part 2's Click did.
            If Not (TextBox_alarmtext_email_CPU_2.Width = 273) Then
                ' Labels return only when the box is collapsed and part 2 is not widened.
                Label104.Visible = True
                Label103.Visible = True
            End If
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.TextChanged
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_1.Validated
        'Email Benachrichtigung bei CPU Ereignis gestartet
        'Email Benachrichtigung CPUüberwachung gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini" Zeile 29 Index 28 schreiben. Neu
        If System.IO.File.Exists(sFileAlertLine_set) = True Then 'überprüfen ob PriviRaAlert_set.ini vorhanden
            If TextBox_alarmtext_email_CPU_1.Text = sLine_setAlertFile29 Then
                'Textbox Text ist gleich mit eingelesenem Text in Variable
                Exit Sub
            Else
                Text_Save(TextBox_alarmtext_email_CPU_1.Text, sFileAlertLine_set, 29) 'schreiben und speichern. in Datei PriviRaAlert_set Zeile 29 Index 28 schreiben. 
                sLine_setAlertFile29 = TextBox_alarmtext_email_CPU_1.Text
                ' The new CPU text is written into the log entry between angle brackets.
                SaveLogFile(sFileLogSet, DateTime.Now & ";Email Benachrichtigung CPUüberwachung;1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_CPU_1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' Reloading the log form here keeps it in step with each write.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End If
        'Email Benachrichtigung CPUüberwachung gestartet Textbaustein in Einstellungsdatei "PriviRaAlert_set.ini"Zeile 29 Index 28 schreiben. Ende
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.Click
        ' Switches to the text cursor right away, without waiting for the next hover.
        TextBox_alarmtext_email_CPU_2.Cursor = System.Windows.Forms.Cursors.IBeam
        ' 273 marks the expanded state. Part 1's hover and this box's hover both test this exact
        ' value.
        TextBox_alarmtext_email_CPU_2.Width = 273
        ' Only Label103 is hidden, so the widened part 2 needs less room than part 1.
        Label103.Visible = False
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.DoubleClick
        ' Collapses the box and shows Label103 again.
        TextBox_alarmtext_email_CPU_2.Width = 80
        ' Label103 returns together with the collapsed width.
        Label103.Visible = True
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_CPU_2.KeyPress
        ' Blocks semicolons, as in the other alert text boxes.
        If e.KeyChar = ";" Then
            'Semikolon verbieten
            'disallow semikolons
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.LostFocus
        ' Collapsing the box brings back Label103.
        TextBox_alarmtext_email_CPU_2.Width = 80 'textboxwidth To 80
        ' Label103 returns together with the collapsed width.
        Label103.Visible = True
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.MouseHover
        ' Must match the width set on Click.
        If TextBox_alarmtext_email_CPU_2.Width = 273 Then
            TextBox_alarmtext_email_CPU_2.Cursor = System.Windows.Forms.Cursors.IBeam
            ' Hovering over the widened box keeps Label103 hidden.
            Label103.Visible = False
        Else
            ' The resize cursor shows while the box is collapsed.
            TextBox_alarmtext_email_CPU_2.Cursor = System.Windows.Forms.Cursors.SizeWE
            ' Collapsed width brings Label103 back when the mouse hovers.
            Label103.Visible = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_CPU_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.TextChanged
    End Sub
End Class
