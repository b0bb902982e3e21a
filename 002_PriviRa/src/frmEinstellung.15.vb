Imports System.Threading.Thread
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.ServiceProcess.ServiceController
Imports System.ServiceProcess
Imports System.DirectoryServices
Imports System.Management
Imports System.Security

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region "TextBox Mauszeiger ändern und TextBox breite anzeigen in einem Label zum Editieren Produktivität."

#Region "Warnung alarmtext_email :  Mauszeiger und Anzeige von Label für TextBox Warnung alarmtext_email Ordner                                "
    ''' <summary>
    ''' At exactly 273 pixels the box gets the normal text cursor and Label61 is hidden. At any
    ''' other width the left-right resize cursor is shown and Label61 appears beside it. Only the
    ''' width is tested, so whatever code changes the width also decides which state hovering shows.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.MouseHover
        If TextBox_alarmtext_email_Ordner_2.Width = 273 Then
            TextBox_alarmtext_email_Ordner_2.Cursor = Cursors.IBeam
            Label61.Visible = False
        Else
            TextBox_alarmtext_email_Ordner_2.Cursor = Cursors.SizeWE
            Label61.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' This handler only changes the cursor, with 222 pixels as the reference width, and has no
    ''' helper label. For example, a width of 300 gives the SizeWE cursor.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.MouseHover
        If TextBox_alarmtext_email_Ordner_4.Width = 222 Then
            TextBox_alarmtext_email_Ordner_4.Cursor = Cursors.IBeam
        Else
            TextBox_alarmtext_email_Ordner_4.Cursor = Cursors.SizeWE
        End If
    End Sub
#End Region
#Region "Warnung alarmtext_email Laufwek : Mauszeiger und Anzeige von Label für TextBox  1 bis 4                                               "
    ''' <summary>
    ''' The labels hidden here are shared with the Laufwek_2 handler, since Label70 belongs to both
    ''' boxes. When box 1 is off 371 pixels, both labels are shown only if box 2 is also off its own
    ''' 273-pixel width. If box 2 sits at 273, the labels keep whatever state they had before.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.MouseHover

        If TextBox_alarmtext_email_Laufwek_1.Width = 371 Then
            TextBox_alarmtext_email_Laufwek_1.Cursor = Cursors.IBeam
            Label71.Visible = False
            Label70.Visible = False
        Else
            TextBox_alarmtext_email_Laufwek_1.Cursor = Cursors.SizeWE
            If TextBox_alarmtext_email_Laufwek_2.Width <> 273 Then
                Label71.Visible = True
                Label70.Visible = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Hides or shows only Label70, so hovering box 2 can change a label that the box 1 handler
    ''' also controls. The last hover decides which state is visible.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.MouseHover
        If TextBox_alarmtext_email_Laufwek_2.Width = 273 Then
            TextBox_alarmtext_email_Laufwek_2.Cursor = Cursors.IBeam
            Label70.Visible = False
        Else
            TextBox_alarmtext_email_Laufwek_2.Cursor = Cursors.SizeWE
            Label70.Visible = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_Laufwek_4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.MouseHover
        If TextBox_alarmtext_email_Laufwek_4.Width = 222 Then
            TextBox_alarmtext_email_Laufwek_4.Cursor = Cursors.IBeam
        Else
            TextBox_alarmtext_email_Laufwek_4.Cursor = Cursors.SizeWE
        End If
    End Sub

#End Region
#Region "Warnung alarmtext_email Netzwerk : Mauszeiger und Anzeige von Label für TextBox 1 und 2"
    ''' <summary>
    ''' Follows the same two-box rule as the drive boxes, this time with Label80 and Label79.
    ''' Label79 is shown only when box 2 is also not at 273 pixels.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.MouseHover
        If TextBox_alarmtext_email_Netzwerk_1.Width = 371 Then
            TextBox_alarmtext_email_Netzwerk_1.Cursor = Cursors.IBeam
            Label80.Visible = False
            Label79.Visible = False
        Else
            TextBox_alarmtext_email_Netzwerk_1.Cursor = Cursors.SizeWE
            If TextBox_alarmtext_email_Netzwerk_2.Width <> 273 Then
                Label80.Visible = True
                Label79.Visible = True
            End If
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_Netzwerk_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.MouseHover
        If TextBox_alarmtext_email_Netzwerk_2.Width = 273 Then
            TextBox_alarmtext_email_Netzwerk_2.Cursor = Cursors.IBeam
            Label79.Visible = False
        Else
            TextBox_alarmtext_email_Netzwerk_2.Cursor = Cursors.SizeWE
            Label79.Visible = True
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_Netzwerk_4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.MouseHover
        ' The reference width for this box is 226 pixels, not the 222 used by the other fourth
        ' boxes. Changing the layout means changing this number too, or the cursor state will be
        ' wrong.
        If TextBox_alarmtext_email_Netzwerk_4.Width = 226 Then
            TextBox_alarmtext_email_Netzwerk_4.Cursor = Cursors.IBeam
        Else
            TextBox_alarmtext_email_Netzwerk_4.Cursor = Cursors.SizeWE
        End If
    End Sub
#End Region
#Region "Warnung alarmtext_email RAM : Mauszeiger und Anzeige von Label für TextBox  2 und  4"
    ''' <summary>
    ''' Label14 is the only label tied to the RAM boxes. It becomes visible whenever RAM box 2 is
    ''' off 273 pixels.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_RAM_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.MouseHover
        If TextBox_alarmtext_email_RAM_2.Width = 273 Then
            TextBox_alarmtext_email_RAM_2.Cursor = Cursors.IBeam
            Label14.Visible = False
        Else
            TextBox_alarmtext_email_RAM_2.Cursor = Cursors.SizeWE
            Label14.Visible = True
        End If
    End Sub
    Private Sub TextBox_alarmtext_email_RAM_4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.MouseHover
        If TextBox_alarmtext_email_RAM_4.Width = 222 Then
            TextBox_alarmtext_email_RAM_4.Cursor = Cursors.IBeam
        Else
            TextBox_alarmtext_email_RAM_4.Cursor = Cursors.SizeWE
        End If
    End Sub
#End Region

#Region "Warnung alarmtext_email Datei : Mauszeiger und Anzeige von Label für TextBox Nur den Pfad änderbar zur Datei + DateiName"
    ''' <summary>
    ''' Box 1 of the file alert is tied to Label53 and Label52. They are shown only when file box 2
    ''' is also off 273 pixels, matching the Laufwek and Netzwerk pairs.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.MouseHover
        If TextBox_alarmtext_email_datei_1.Width = 371 Then
            TextBox_alarmtext_email_datei_1.Cursor = Cursors.IBeam
            Label53.Visible = False
            Label52.Visible = False
        Else
            TextBox_alarmtext_email_datei_1.Cursor = Cursors.SizeWE
            If TextBox_alarmtext_email_datei_2.Width <> 273 Then
                Label53.Visible = True
                Label52.Visible = True
            End If
        End If
    End Sub
#End Region

#End Region

#Region "alarmtext_email Warnung                                                                          "
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil sonst die email nicht mehr verschickt wird. Deshalb ; verboten                "
    ''' <summary>
    ''' Setting e.Handled to True drops the typed ';' before it reaches the text box, so the key
    ''' does nothing. All other keys, including backspace, pass through unchanged.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub
    Private Sub TextBox_alarmtext_email_dienst_beendet_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Blocks ';' in the same way for the second part of the "service stopped" text.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_dienst_beendet_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_dienst_beendet_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil dies das Zeichen ist alle mehrere Verknüpfung trennt. Und somit in der Email die Verknüpfung(1,2,3,4 kein)                            "
    ''' <summary>
    ''' The file alert texts get the same ';' block, because the region notes say ';' separates
    ''' several links inside the e-mail.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_datei_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_datei_1.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub
    Private Sub TextBox_alarmtext_email_datei_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_datei_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_datei_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_datei_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil dies das Zeichen ist alle mehrere Verknüpfung trennt. Und somit in der Email funktioniert die Verknüpfung(1,2,3,4,kein)               "
    ''' <summary>
    ''' The folder alert boxes block ';' as well, so both folder text parts stay free of the
    ''' separator.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Ordner_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Ordner_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_Ordner_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Ordner_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil dies das Zeichen ist alle mehrere Verknüpfung trennt. Und somit in der Email funktioniert die Verknüpfung(1,2,3,4,kein)               "
    ''' <summary>
    ''' Each drive alert box drops a typed ';'. This keeps the pieces that Button51 and Button52
    ''' join together free of the separator.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Laufwek_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Laufwek_1.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_Laufwek_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Laufwek_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_Laufwek_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Laufwek_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil dies das Zeichen ist alle mehrere Verknüpfung trennt. Und somit in der Email funktioniert die Verknüpfung(1,2,3,4,kein)               "
    ''' <summary>
    ''' Blocks ';' in the network alert boxes for the same reason as the drive boxes.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Netzwerk_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_Netzwerk_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
    Private Sub TextBox_alarmtext_email_Netzwerk_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#Region "Überprüfung ob ein ; Zeichen gedrück worden ist. Nicht erlaubt weil dies das Zeichen ist alle mehrere Verknüpfung trennt. Und somit in der Email funktioniert die Verknüpfung(1,2,3,4,kein)               "
    ''' <summary>
    ''' The RAM alert boxes also block ';'.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_RAM_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_RAM_2.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub

    Private Sub TextBox_alarmtext_email_RAM_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_RAM_4.KeyPress
        If e.KeyChar = ";" Then e.Handled = True
    End Sub
#End Region
#End Region

#Region "Benutzer-Konto Button IKO History und Restore                                                             "
    ''' <summary>
    ''' Show opens the account input form without blocking. This handler therefore returns at once
    ''' and does not reload ListView1 itself.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        frmInputBox_setting_konto.Show()
    End Sub
    ''' <summary>
    ''' Clears every account at once. Whether sFileKonto existed or not, it ends up as a file with
    ''' no content, and the list is then reloaded from it.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click


        '§Deletet nur Benutzer-Konto ListView1 Eintrag 

        Dim MyFileConto As New FileInfo(sFileKonto)

        Dim writer_konto As StreamWriter
        ' When no file exists, an empty one is created first, so the reload on the next lines
        ' always has a file to read.
        If MyFileConto.Exists = False Then
            writer_konto = New StreamWriter(sFileKonto)
            writer_konto.Close()
            Listview_konto_TextRead(ListView1, sFileKonto)
        Else
            ' An existing file is deleted and then recreated empty. This throws away every stored
            ' entry, not only the selected one.
            File.Delete(sFileKonto)
            writer_konto = New StreamWriter(sFileKonto)
            writer_konto.Close()
            Listview_konto_TextRead(ListView1, sFileKonto)
        End If

        LabelCount5.Text = ListView1.Items.Count  '§Wenn der Eintrag geloescht wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt       
        LabelSelectIndex5.Text = "" '§ Index Anzeige. Durch Click gefüllter Label mit dem Index der den wert enthaellt um den Eintrag zulöschen

    End Sub

    ''' <summary>
    ''' Deletes the one account row whose index ListView1_Click stored in LabelSelectIndex5. With no
    ''' selection, a message is shown and nothing is changed.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click

        If LabelSelectIndex5.Text = "" Then MsgBox("Markieren Sie zuerst einen Eintrag (Benutzer-Konto) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markert!") : Exit Sub
        ' The index has to be read before CheckBox4 is changed. Setting the checkbox raises
        ' CheckBox4_CheckedChanged, which empties LabelSelectIndex5.
        Dim IdxKonto As Integer = LabelSelectIndex5.Text
        Dim Konto As String
        ' The removal and the save always run while CheckBox4 is checked. If it was unchecked, it
        ' is checked for the time of the delete and set back afterwards, so the file is always
        ' written from the list as it reads in the checked state.
        If CheckBox4.Checked = True Then 'ja CheckBox_setting_konto
            Konto = "ja"
        Else
            Konto = "nein"
            ' Checking the box here also raises CheckedChanged, which reloads the list. The
            ' explicit reload below then reads the file again.
            CheckBox4.Checked = True
            Listview_konto_TextRead(ListView1, sFileKonto) 'Wichtig ohne Leerinhalt Fehler abfang 
            LabelCount5.Text = ListView1.Items.Count '§Wenn Fehler abgefangen wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt
        End If
        ' Removes the item at the stored position. For example, a label value of "2" removes the
        ' third row before the list is written back to sFileKonto.
        ListView1.Items.Remove(ListView1.Items(IdxKonto))
        Listview_konto_TextSave(ListView1, sFileKonto) 'Wichtig ohne Leerinhalt Fehler abfang
        LabelSelectIndex5.Text = "" '§ Index Anzeige. Durch Click gefüllter Label mit dem Index der den wert enthaellt um den Eintrag zulöschen
        ' Puts the checkbox back to its earlier unchecked state and reloads the list, so the
        ' display matches the setting the user had before the delete.
        If Konto <> "ja" Then
            CheckBox4.Checked = False
            Listview_konto_TextRead(ListView1, sFileKonto)
            LabelCount5.Text = ListView1.Items.Count '§Wenn Eintrag geloescht wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt              
        End If
        LabelSelectIndex5.Text = ""
    End Sub
    ''' <summary>
    ''' Copies the index of the selected row into LabelSelectIndex5, the shared value that Button43
    ''' reads. If several rows are selected, the last one in the loop wins.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click

        For Each item As ListViewItem In ListView1.SelectedItems
            Dim i As Integer = item.Index
            LabelSelectIndex5.Text = i
        Next


        LabelCount5.Text = ListView1.Items.Count '§Wenn Eintrag geloescht wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt        


    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
    End Sub
    ''' <summary>
    ''' The only visible effect of a mouse move is refreshing LabelCount5 from the current item
    ''' count.
    ''' </summary>
    Private Sub ListView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseMove
        'Loeschproblem Abfang Moeglichkeit Exception 
        If LabelSelectIndex5.Text = "" Then
        Else
            If ListView1.Items.Count = 0 Then
            Else
                If ListView1.Items(Convert.ToInt32(LabelSelectIndex5.Text)).Selected = True Then
                End If
            End If
        End If


        LabelCount5.Text = ListView1.Items.Count '§Wenn Eintrag geloescht wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt        

    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Every change of the checkbox reloads the list from the file and clears the stored index. A
    ''' row index taken before the reload is never reused.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Listview_konto_TextRead(ListView1, sFileKonto)
        LabelCount5.Text = ListView1.Items.Count '§Wenn Eintrag geloescht wurde, wird die Anzahl der Listview uebergeben zum Label welches die Anzahl der Listview1 enthaelt

        LabelSelectIndex5.Text = "" '§ Index Anzeige. Durch Click gefüllter Label mit dem Index der den wert enthaellt um den Eintrag zulöschen

    End Sub
    ''' <summary>
    ''' Shows a help text only. The checkbox state is not saved or changed here.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        MsgBox("Passwörter in der Liste anzeigen. Auf dem Dateisystem ist die Passwortdatei immer verschlüsselt. Passwort zeigen ändert legendlich * Zeichen in Klartext um in der Benutzerkontoliste. Alle Passwortangaben (Bemerkung, Benutzername, Passwort) in der Datei sind immer verschlüsselt. Es wird also immer verschlüsselt abgespeichert und in der Liste entschlüsselt angezeigt. Der Status(aktiviert oder nicht aktiviert) dieses häckchen kann nicht gesichert werden. Diese Einschränkung ist rein Sicherheitstechnisch damit der Benutzer nicht vergessen kann das Häckchen wieder zu deaktivieren. Damit nicht gleich alle Passwörter angezeigt werden wenn der Systemadministrator das Programm PriviRa2 öffnet und in der gleichen Zeit evtl. ein Unbefugter der gerade neben dem Systemadmin ist und in der gleichen Zeit Einsicht hat auf dem Bildschirm alle Passwörter sehen kann.", MsgBoxStyle.Information, "Passwörter in der Liste anzeigen.")

    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
    End Sub
#End Region

#Region "Tab Maschinen-Steuerung Server Service verwalten TextBox_log                                "
    ''' <summary>
    ''' Powers off the machine after asking for confirmation, using the delay in seconds from
    ''' TextBox24.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button47.Click

        ' FormatNumber with no decimals and no digit grouping makes the input a plain whole
        ' number. For example, "0030" becomes "30". A single character is left as it is.
        If Len(TextBox24.Text) > 1 AndAlso IsNumeric(TextBox24.Text) Then
            TextBox24.Text = FormatNumber(TextBox24.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
        End If
        ' An empty box becomes "0", so the -t argument always has a value.
        If TextBox24.Text = "" Then TextBox24.Text = "0"

        Dim render_in As String
        render_in = "Wollen Sie den Server jetzt oder nach angegebenen Sekunden herunterfahren?"
        ' DefaultButton2 makes "No" the default button, so pressing Enter cancels.
        Select Case MsgBox(render_in, MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "PriviRa2 Server herunterfahren")
            Case MsgBoxResult.Yes

                Dim startInfo As New ProcessStartInfo             '§Neuinstanz von ProcessStartInfo

                With startInfo                                               '§WITH funktion
                    .UseShellExecute = True                               '§Eigenschaft Bestimmt  ob der Shell-Vorgang verwendet wird
                    .WindowStyle = ProcessWindowStyle.Normal         '§Eigenschaft/ProzessFENSTER im SichtbarGroß Klein auf MINIMIEREN  oder in meinem Fall WindowsStyle= Normal sichtbar.
                    .FileName = "C:\Windows\System32\shutdown.exe" '§Eigenschaft Datenei
                    ' -s powers off, -c sets the message shown to users, and -t sets the delay in
                    ' seconds. With "30" the argument string becomes -s -c "Windows wird
                    ' runtergefahren" -t 30.
                    .Arguments = "-s -c " & Chr(34) & "Windows wird runtergefahren" & Chr(34) & " -t " & TextBox24.Text
                End With                                                         '§So wird ein Shutdown durchgeführt Shutdown.exe starten

                Process.Start(startInfo)

            Case MsgBoxResult.No

        End Select

    End Sub
    ''' <summary>
    ''' Opens the process and service view for the local machine name and labels it. Then this
    ''' settings form closes itself.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button46.Click
        frmMonitoring.Label1_host_remot.Text = CurrentMaschineName

        frmFernwartungService.Show()
        frmFernwartungService.Label1.Text = CurrentMaschineName
        frmFernwartungService.Text = "Alle Prozese von " & CurrentMaschineName & " (Lokaler Server)"
        frmFernwartungService.Button5.Visible = False
        frmFernwartungService.Button5.Visible = False
        ' Label2 of the opened form receives this form's name as text.
        frmFernwartungService.Label2.Text = "frmEinstellung"
        Me.Close()


    End Sub
    ''' <summary>
    ''' Works the same way as Button47, but passes -r to shutdown.exe so the machine restarts
    ''' instead of powering off.
    ''' </summary>
    Private Sub Button48_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button48.Click

        If Len(TextBox24.Text) > 1 AndAlso IsNumeric(TextBox24.Text) Then
            TextBox24.Text = FormatNumber(TextBox24.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
        End If
        If TextBox24.Text = "" Then TextBox24.Text = "0"

        Dim render_in As String
        render_in = "Wollen Sie den Server jetzt oder nach angegebenen Sekunden neu starten?"
        Select Case MsgBox(render_in, MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "PriviRa2 Server neu starten")
            Case MsgBoxResult.Yes

                Dim startInfo As New ProcessStartInfo             '§Neuinstanz von ProcessStartInfo

                With startInfo                                               '§WITH funktion
                    .UseShellExecute = True                               '§Eigenschaft Bestimmt  ob der Shell-Vorgang verwendet wird
                    .WindowStyle = ProcessWindowStyle.Normal         '§Eigenschaft/ProzessFENSTER im SichtbarGroß Klein auf MINIMIEREN  oder in meinem Fall WindowsStyle= Normal sichtbar.
                    .FileName = "C:\Windows\System32\shutdown.exe" '§Eigenschaft Datenei
                    ' Only the switch and the message differ from the shutdown call. For example,
                    ' with "0" the restart starts without delay.
                    .Arguments = "-r -c " & Chr(34) & "Windows wird neu gestartet" & Chr(34) & " -t " & TextBox24.Text
                End With                                                         '§So wird ein Neustart durchgeführt Shutdown.exe starten

                Process.Start(startInfo)
            Case MsgBoxResult.No

        End Select


    End Sub
    Private Sub TextBox24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox24.Click
    End Sub
    ''' <summary>
    ''' Only backspace (character code 8) and the digits 0 to 9 get through. Any other key is
    ''' dropped before it reaches TextBox24.
    ''' </summary>
    Private Sub TextBox24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox24.KeyPress

        If Asc(e.KeyChar) <> 8 Then
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Explains the meaning of the seconds field, where 0 runs the command at once.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        MsgBox("Geben Sie eine Zahl an in wieviel Sekunden der Server heruntergefahren werden soll oder in wieviele Sekunden der Neustart durchgeführt werden soll. Wenn Sie 0 (Standard) eingeben wird sofort der Befehl ausgeführt.", MsgBoxStyle.Information, "Anzahl Sekunden")
    End Sub
    Private Sub Button50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button50.Click

        MsgBox("Prozesse anzeigen um zu prüfen ob bestimmte Software wie Dienste und Programme gestartet sind. Alles was aufgelistet wird ist gestartet.", MsgBoxStyle.Information, "Alle Prozesse von PriviRa Server (Lokaler Server)")

    End Sub
    Private Sub Label123_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label123.Click
        MsgBox("Lokaler Server PriviRa2 verwalten", MsgBoxStyle.Information, "Server verwalten")
    End Sub
    ''' <summary>Start of the operating system (LastBootUpTime), read once on the first tick.</summary>
    Private dSystemstart As Date

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' The time since LastBootUpTime of the operating system is shown, so the label shows the
        ' time since the last boot. Example: a boot 90061 seconds ago gives 1 day, 1 hour, 1
        ' minute and 1 second.
        If dSystemstart = Date.MinValue Then
            ' If the query returns no row, dSystemstart stays at Date.MinValue and the query runs
            ' again on the next tick.
            For Each mo As ManagementObject In New ManagementObjectSearcher("SELECT LastBootUpTime FROM Win32_OperatingSystem").Get()
                ' ManagementDateTimeConverter turns the WMI date string into a local DateTime, so
                ' it can be subtracted from Date.Now.
                dSystemstart = ManagementDateTimeConverter.ToDateTime(CStr(mo("LastBootUpTime")))
            Next
        End If
        ' Days is not limited, while Hours, Minutes and Seconds wrap at 24, 60 and 60. That is why
        ' the label shows each part on its own.
        Dim ts As TimeSpan = Date.Now - dSystemstart
        Label_Uptime.Text = "Up-Time: " & ts.Days & "Tagen " & " " & ts.Hours & "Stunden " & " " & ts.Minutes & "Minuten " & " " & ts.Seconds & "Sekunden"

    End Sub
#End Region

#Region "Verstecke Button LabelSelectText                                  "
    Private Sub LabelSelectText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelSelectText.Click
    End Sub
    Private Sub LabelSelectText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelSelectText.TextChanged
        'Category 3 Anzeige der aktuellen Select_Text_Empfänger nach <<<.Wenn email geschrieben wird.
        LabelSelectText.ForeColor = Color.White 'hinter der Text Labels wird das Text Labels versteckt.
        ' An empty string as tooltip text removes the tooltip from the label.
        ToolTip1.SetToolTip(LabelSelectText, "")
    End Sub
    ''' <summary>
    ''' Previews the first drive warning e-mail by joining its parts. The warning text comes first,
    ''' then a line break, then Laufwek_2 directly followed by TextBox16, then a line break, then
    ''' Laufwek_3 directly followed by TextBox13.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button51.Click
        MsgBox(TextBox_Warnung1_text_email_Laufwek.Text & vbCrLf & TextBox_alarmtext_email_Laufwek_2.Text & TextBox16.Text & vbCrLf & TextBox_alarmtext_email_Laufwek_3.Text & TextBox13.Text)
    End Sub
#End Region


#Region "Warnung email Daten Laufwerk                                                                          "
    Private Sub TextBox_alarmtext_email_Laufwek_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_3.TextChanged

    End Sub
    ''' <summary>
    ''' Keeps ';' out of the first drive warning text, which is written into the ';' separated log
    ''' entry when saved.
    ''' </summary>
    Private Sub TextBox_Warnung1_text_email_Laufwek_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung1_text_email_Laufwek.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    Private Sub TextBox_Warnung1_text_email_Laufwek_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung1_text_email_Laufwek.TextChanged

    End Sub
    ''' <summary>
    ''' Same ';' block for the second drive warning text.
    ''' </summary>
    Private Sub TextBox_Warnung2_text_email_Laufwek_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung2_text_email_Laufwek.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    Private Sub TextBox_Warnung2_text_email_Laufwek_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung2_text_email_Laufwek.TextChanged

    End Sub

    ''' <summary>
    ''' Saves the first drive warning text when the box loses focus after validation. Nothing is
    ''' saved if the alert file does not exist.
    ''' </summary>
    Private Sub TextBox_Warnung1_text_email_Laufwek_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung1_text_email_Laufwek.Validated
        If File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile37 = TextBox_Warnung1_text_email_Laufwek.Text Then Exit Sub
            Text_Save(TextBox_Warnung1_text_email_Laufwek.Text, sFileAlertLine_set, 37)
            ' The cache is updated only after Text_Save, so the next Validated with the same text
            ' leaves early.
            sLine_setAlertFile37 = TextBox_Warnung1_text_email_Laufwek.Text

            ' The log entry has the fields timestamp, area and message, separated by ';'. The new
            ' text is placed inside the angle brackets.
            SaveLogFile(sFileLogSet, Date.Now & ";" & "Email 1.Warnung Laufwerküberwachung;4. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung1_text_email_Laufwek.Text & ">.")

            ' Reloads the log list on frmLog and its count label, so the new entry shows there at
            ' once.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
        Else
            ' Style 64 is MsgBoxStyle.Information. The message names the missing alert file.
            MsgBox(sFileAlertLine_set & vbCrLf & "nicht vorhanden!", 64)
        End If
    End Sub
    Private Sub TextBox_Warnung2_text_email_Laufwek_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung2_text_email_Laufwek.Validated
        If File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile38 = TextBox_Warnung2_text_email_Laufwek.Text Then Exit Sub
            Text_Save(TextBox_Warnung2_text_email_Laufwek.Text, sFileAlertLine_set, 38)
            sLine_setAlertFile38 = TextBox_Warnung2_text_email_Laufwek.Text

            SaveLogFile(sFileLogSet, Date.Now & ";" & "Email 2.Warnung Laufwerküberwachung;4. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung2_text_email_Laufwek.Text & ">.")

            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
        Else
            MsgBox(sFileAlertLine_set & vbCrLf & "nicht vorhanden!", 64)
        End If
    End Sub
    ''' <summary>
    ''' Builds the same preview as Button51, but starts with the second drive warning text.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button52.Click
        MsgBox(TextBox_Warnung2_text_email_Laufwek.Text & vbCrLf & TextBox_alarmtext_email_Laufwek_2.Text & TextBox16.Text & vbCrLf & TextBox_alarmtext_email_Laufwek_3.Text & TextBox13.Text)
    End Sub
#End Region


#Region "Warnung email Ordner                                                                          "
    ''' <summary>
    ''' The first folder warning text blocks ';' in the same way as the drive warning texts.
    ''' </summary>
    Private Sub TextBox_Warnung1_text_email_Ordner_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung1_text_email_Ordner.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    Private Sub TextBox_Warnung1_text_email_Ordner_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung1_text_email_Ordner.TextChanged

    End Sub
    ''' <summary>
    ''' The second folder warning text blocks ';' in the same way.
    ''' </summary>
    Private Sub TextBox_Warnung2_text_email_Ordner_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung2_text_email_Ordner.KeyPress

        If e.KeyChar = ";" Then e.Handled = True

    End Sub

    Private Sub TextBox_Warnung2_text_email_Ordner_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Warnung2_text_email_Ordner.TextChanged

    End Sub

#End Region

End Class
