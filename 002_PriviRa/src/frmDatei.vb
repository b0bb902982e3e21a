''' <summary>
''' Lets the user pick one file and shows its size in kilobytes, with a megabyte or gigabyte
''' breakdown for large files. It collects a size limit and up to two warning thresholds, then adds
''' a new active row to frmMonitoring.ListView1, saves it through Listview_TextSave_Datei and logs
''' it. The boxes form a chain: warning 1 accepts keys only once a limit exists, and warning 2 only
''' once warning 1 has a value. Each box keeps only digits, rejects a leading zero and is
''' range-checked when focus leaves it. After a file is picked, Button2 stays disabled until the
''' Timer1 animation ends.
''' </summary>
Public Class frmDatei
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    ''' <summary>
    ''' Removes the Close command (&amp;HF060, matched by command id because the flags are 0) from
    ''' the given window's system menu and returns the result of RemoveMenu. It is called on every
    ''' activation.
    ''' </summary>
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function
    ''' <summary>
    ''' Size in megabytes, set by Button1_Click only for files above 2000 KB. The gigabyte breakdown
    ''' reads it, and that case always passes the 2000 KB test first, so it is set before use.
    ''' </summary>
    Public mb_wert_datei As Single

    ''' <summary>
    ''' Checks the monitoring list for this file before anything else. A duplicate resets the whole
    ''' form to its state before a pick, stops the animation, puts PictureBox7 back at 392/16 and
    ''' keeps the window open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Doppelter Eintrag: Formular zurücksetzen, es bleibt offen
        If ListView_Read_vergleich(frmMonitoring.ListView1, LabelDatei.Text) = True Then
            MsgBox("Diese Datei wurde schon aufgenommen. <" & LabelDatei.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
            Button2.Enabled = False
            Timer1.Interval = 10
            PictureBox7.Visible = False
            Timer1.Enabled = False
            GroupBox5.Visible = False
            GroupBox7.Visible = False
            GroupBox10.Visible = False
            PictureBox7.Left = 392
            PictureBox7.Top = 16

            LabelDatei.Text = ""
            LabelDatei.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelDateiGrösse.Visible = False
            LabelDateiGrösse.Text = ""
            TextBoxMaxGr.Enabled = False
            TextBoxMaxGr.Text = ""
            Label4.ForeColor = Color.Gray
            TextBoxWarnung1.Enabled = False
            TextBoxWarnung1.Text = ""
            TextBoxWarnung2.Enabled = False
            TextBoxWarnung2.Text = ""
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False
            Label8.Text = ""
            Label8.Visible = False

            Exit Sub
        End If

        ' Every path past the duplicate check shows frmMonitoring again and closes this form at
        ' the end, even when nothing is added.
        frmMonitoring.Visible = True
        ' The limit is the only required value. The text "LabelDatei" is treated the same as no
        ' file chosen.
        If LabelDatei.Text = "" Or LabelDatei.Text = "LabelDatei" Or TextBoxMaxGr.Text = "" Then
            MsgBox("Die Datei wurde nicht aufgenommen weil Limite keinen Wert, maximum Datei grösse, hatte. Versuchen Sie es noch einmal und geben Sie zusätzlich einen Wert an für max Datei grösse. Zusätzlich haben Sie die Möglichkeit auch für 1.Warnung und für 2.Warnung einen Wert anzugeben.", MsgBoxStyle.Information, "Datei nicht aufgenommen!")
        Else
            'Spalten: Datei;Grösse;1.Warnung;2.Warnung;Limite;Bemerkung;Fehler;Anzahl 1.Warnung;Anzahl 2.Warnung;aktiviert
            frmMonitoring.ListView1.Items.Add(LabelDatei.Text)
            ' Each SubItems.Add fills the next column in the order listed above, so the order of
            ' these calls is the stored column order.
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).ImageIndex = 0
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add(LabelDateiGrösse.Text)
            ' An empty warning box is written as "0".
            If TextBoxWarnung1.Text = "" Then
                frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("0")
            Else
                frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add(TextBoxWarnung1.Text)
            End If
            If TextBoxWarnung2.Text = "" Then
                frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("0")
            Else
                frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add(TextBoxWarnung2.Text)
            End If
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add(TextBoxMaxGr.Text)
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text)
            ' Error count and both warning counters start at "0". The last column is the
            ' activation flag as text, matching Checked = True.
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).SubItems.Add("True")
            frmMonitoring.ListView1.Items(frmMonitoring.ListView1.Items.Count - 1).Checked = True
            ' The whole list is written out only after the new row is complete, so the saved file
            ' includes it.
            Listview_TextSave_Datei(frmMonitoring.ListView1, Datei_set)
            frmMonitoring.LabelCount.Text = frmMonitoring.ListView1.Items.Count
            ' The log entry fields are separated by ';'. frmLog's list and count are then reloaded
            ' from the same log file so they show the new entry.
            SaveLogFile(sFileLogSet, Date.Now & ";" & "Datei <" & LabelDatei.Text & "> hinzugefügt;" & "Die Datei wurde zur Überwachung hinzugefügt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Button2 is disabled before the dialog opens. Only the end of the Timer1 animation enables it
    ''' again, and cancelling clears every input.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Button2.Enabled = False
        Label8.Visible = False
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            LabelDatei.Text = OpenFileDialog1.FileName
            LabelDatei.Visible = True
            TextBoxBemerkung.Enabled = True
            LabelDateiGrösse.Visible = True
            TextBoxMaxGr.Enabled = True
            TextBoxWarnung1.Enabled = True
            TextBoxWarnung2.Enabled = True
            Label4.ForeColor = Color.Blue
            Cursor.Current = Cursors.WaitCursor
            Dim filelen As Long

            filelen = New System.IO.FileInfo(LabelDatei.Text).Length
            ' The division gives a Double, and storing it in a Long rounds to the nearest whole
            ' number, with halves going to the even one. For example, 1536 bytes gives 1.5 and
            ' shows 2, and 2560 bytes gives 2.5 and also shows 2.
            filelen = filelen / 1024
            LabelDateiGrösse.Text = filelen
            Cursor.Current = Cursors.Default

            'Ab 2000 KB Grösse zusätzlich in Megabyte anzeigen
            If LabelDateiGrösse.Text > 2000 Then
                GroupBox16.Visible = True
                GroupBox17.Visible = True
                GroupBox18.Visible = True
                Label8.Text = LabelDateiGrösse.Text / 1024
                mb_wert_datei = (Label8.Text)

                ' Fix cuts the megabytes down to a whole number; multiplying and dividing by
                ' iPotenz2 = 1 changes nothing. The remainder is given in KB. Example: 3000 KB
                ' gives 2.9296875 MB, iTest 2 and rest 3000 − 2048 = 952, shown as "2 Megabyte 952
                ' Kilobyte Dateigrösse".
                Dim iTest As Double = (Label8.Text)
                Dim iAnzahl_Nachkommastellen As Double = 1
                Dim iPotenz2 As Double = iAnzahl_Nachkommastellen

                iTest *= iPotenz2
                iTest = Fix(iTest)
                iTest /= iPotenz2

                Dim rest As String = LabelDateiGrösse.Text - (iTest * 1024)
                ' An exact multiple of 1024 KB, such as 4096 KB, leaves rest "0" and shows
                ' megabytes only.
                If rest = "0" Then
                    Label8.Text = iTest & " Megabyte Dateigrösse"
                Else
                    Label8.Text = iTest & " Megabyte " & rest & " Kilobyte Dateigrösse"
                End If

                Label8.Visible = True
            Else
                Label8.Visible = False
                GroupBox16.Visible = False
                GroupBox17.Visible = False
                GroupBox18.Visible = False
            End If
            'Ab 1200000 KB in Gigabyte anzeigen
            If LabelDateiGrösse.Text > 1200000 Then
                ' The gigabyte text replaces the megabyte text and starts from the megabytes
                ' rounded to whole numbers. Example: 1300000 KB is 1269.53125 MB, rounded to 1270.
                ' That gives 1.240234375 GB, cut down to 1, with rest 1270 − 1024 = 246, shown as
                ' "1 Gigabyte 246 Megabyte Dateigrösse".
                mb_wert_datei = Math.Round(mb_wert_datei, 0)
                Label8.Text = (mb_wert_datei / 1024.0)
                Dim iTest_2 As Double = (Label8.Text)
                Dim iAnzahl_Nachkommastellen As Double = 1
                Dim iPotenz2 As Double = iAnzahl_Nachkommastellen

                iTest_2 *= iPotenz2
                iTest_2 = Fix(iTest_2)
                iTest_2 /= iPotenz2

                Dim rest_2 As String = mb_wert_datei - (iTest_2 * 1024)
                If rest_2 = "0" Then
                    Label8.Text = iTest_2 & " Gigabyte Dateigrösse"
                Else
                    Label8.Text = iTest_2 & " Gigabyte " & rest_2 & " Megabyte Dateigrösse"
                End If

                Label8.Visible = True
            End If
            'Button2 wird erst am Ende der Animation freigegeben
            Timer1.Enabled = True
        Else
            LabelDatei.Text = ""
            LabelDatei.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelDateiGrösse.Visible = False
            LabelDateiGrösse.Text = ""
            TextBoxMaxGr.Enabled = False
            TextBoxMaxGr.Text = ""
            Label4.ForeColor = Color.Gray
            TextBoxWarnung1.Enabled = False
            TextBoxWarnung1.Text = ""
            TextBoxWarnung2.Enabled = False
            TextBoxWarnung2.Text = ""
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Zurück ohne zu speichern
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Backspace (code 8) always passes, and any other key that is not a digit 0–9 is swallowed.
    ''' This only affects typed keys; other text reaching the box is handled by the Validated
    ''' handler through IsNumeric.
    ''' </summary>
    Private Sub TextBoxMaxGr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMaxGr.KeyPress
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
            e.Handled = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A leading zero, including a lone "0", clears the box. Clearing fires this handler again,
    ''' which hides Panel1 and sees an empty string. So Panel1 is visible again only because of the
    ''' line after the clear.
    ''' </summary>
    Private Sub TextBoxMaxGr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.TextChanged
        Panel1.Visible = False
        Dim sMidDateiGross As String

        sMidDateiGross = Mid(TextBoxMaxGr.Text, 1, 1)
        If sMidDateiGross = "0" Then
            MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxMaxGr.Text = ""
            Panel1.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box. A value of two or more characters is reformatted with no
    ''' decimals and no digit grouping, so "1500" stays "1500". Text that IsNumeric rejects becomes
    ''' empty, and a single character skips the reformat.
    ''' </summary>
    Private Sub TextBoxMaxGr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.Validated
        Panel1.Visible = False
        If Len(TextBoxMaxGr.Text) > 1 Then
            TextBoxMaxGr.Text = If(IsNumeric(TextBoxMaxGr.Text), FormatNumber(TextBoxMaxGr.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            If TextBoxMaxGr.Text = "" Then
                MsgBox("Achtung, falsche Zeichen oder nur Null eingegeben. Textfeld wurde geleert.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxMaxGr.Text = ""
                Panel1.Visible = True
            End If
        End If
        If TextBoxMaxGr.Text = "" Then
            Exit Sub
        End If

        Dim filelen_Test As Long
        Dim filelen As Long

        ' Both values are whole kilobytes. A limit equal to the current size is accepted; only a
        ' smaller one is cleared and flagged with Panel1.
        filelen_Test = LabelDateiGrösse.Text
        filelen = TextBoxMaxGr.Text

        If filelen_Test > filelen Then
            TextBoxMaxGr.Text = ""
            MsgBox("Der Wert maximale Dateigrösse ist kleiner als die aktuelle Dateigrösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel1.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs on each activation, so the Close entry is removed again whenever the window regains
    ''' focus.
    ''' </summary>
    Private Sub frmDatei_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub

    ''' <summary>
    ''' Help text for the size-monitoring rules enforced by the Validated handlers.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        MsgBox("Einen maximaler Wert für Dateigrösse angeben.Zusätzlich maximal zwei Vorwarnungen, die jeweils einen Wert haben können, die kleiner sind als die Limite. Die erste Warnung muss kleiner sein als Warnung 2 und Limite. Die zweite Warnung muss grösser sein als die erste Warnung und kleiner als Limite. Alle Werte dürfen logischerweise nicht kleiner sein als die aktuelle Grösse der Datei. Danach werden zwei Warnungen gesendet und am Schluss die Benachrichtigung, dass der maximaler Wert(Limite) der Grösse der Datei erreicht wurde. Warnungen können auch deaktiviert werden oder auch nur eine Warnung(1.Warnung) aktivieren. Wenn Sie ohne Warnungen arbeiten wollen, dann lassen Sie einfach das ensprechenden Felder leer.", MsgBoxStyle.Information, "Dateigrösse überwachen")
    End Sub

    Private Sub TextBoxBemerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBemerkung.KeyPress
        ';-Zeichen nicht erlaubt, es trennt die Felder in datei_set.dat
        If e.KeyChar = ";" Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The form always opens on the first tab.
    ''' </summary>
    Private Sub frmDatei_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Without a limit, every key is blocked, backspace included, and the box is cleared with
    ''' Panel3 shown. After that, the same digit filter as the limit box applies.
    ''' </summary>
    Private Sub TextBoxWarnung1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxWarnung1.KeyPress
        If TextBoxMaxGr.Text = "" Then
            MsgBox("Bevor Sie einen Wert für die 1.Warnung angeben können müssen Sie eien Wert für die Limite(Grenze) eingeben. Danach können Sie einen Wert für die 1.Warnung eingeben und wenn gewünscht einen Wert für die 2.Warnung eingeben.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung1.Text = ""
            Panel3.Visible = True
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same leading-zero rule as the limit box, with Panel3 as the marker.
    ''' </summary>
    Private Sub TextBoxWarnung1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWarnung1.TextChanged
        Panel3.Visible = False
        Dim sMidDateiGross As String

        sMidDateiGross = Mid(TextBoxWarnung1.Text, 1, 1)
        If sMidDateiGross = "0" Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung1.Text = ""
            Panel3.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Warning 2 is locked in the same way until warning 1 has a value, with Panel2 as its marker.
    ''' </summary>
    Private Sub TextBoxWarnung2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxWarnung2.KeyPress
        If TextBoxWarnung1.Text = "" Then
            MsgBox("Bevor Sie einen Wert für die 2.Warnung angeben können müssen Sie zuerst einen Wert in der 1.Warnung eintragen. Danach können Sie einen Wert für die 2.Warnung eingeben.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung2.Text = ""
            Panel2.Visible = True
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub TextBoxWarnung2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWarnung2.TextChanged
        Panel2.Visible = False
        Dim sMidDateiGross As String

        sMidDateiGross = Mid(TextBoxWarnung2.Text, 1, 1)
        If sMidDateiGross = "0" Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung2.Text = ""
            Panel2.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Warning 1 must lie between the current size and the limit, both ends included, and must not
    ''' exceed warning 2 once that is set. A failed check clears the box and shows Panel3. Example:
    ''' with size 500 and limit 1000, a value of 800 passes, while 400 and 1200 are cleared.
    ''' </summary>
    Private Sub TextBoxWarnung1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxWarnung1.Validated
        Panel3.Visible = False
        If Len(TextBoxWarnung1.Text) > 1 Then
            TextBoxWarnung1.Text = If(IsNumeric(TextBoxWarnung1.Text), FormatNumber(TextBoxWarnung1.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            If TextBoxWarnung1.Text = "" Then
                MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxWarnung1.Text = ""
                Panel3.Visible = True
            End If
        End If
        If TextBoxWarnung1.Text = "" Then
            Exit Sub
        End If

        Dim filelen_Test As Long
        Dim filelen_2 As Long
        Dim filelen As Long

        filelen_Test = LabelDateiGrösse.Text
        filelen_2 = TextBoxWarnung1.Text 'Warnung1
        filelen = TextBoxMaxGr.Text 'Limite

        If filelen_Test > filelen_2 Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht kleiner sein als die aktuelle Datei Grösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
        If filelen_2 > filelen Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht grösser sein als der Wert der Limite(maximum Datei Grösse).", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
        If TextBoxWarnung2.Text = "" Then
            Exit Sub
        End If
        Dim filelen_3 As Long
        filelen_3 = TextBoxWarnung2.Text
        If filelen_2 > filelen_3 Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht grösser sein als der Wert der 2.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Works like the warning 1 check. Warning 2 must lie between the current size and the limit
    ''' and must not be below warning 1; equal values pass. The comparison with warning 1 is skipped
    ''' when either box is empty by then.
    ''' </summary>
    Private Sub TextBoxWarnung2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxWarnung2.Validated
        Panel2.Visible = False
        If Len(TextBoxWarnung2.Text) > 1 Then
            TextBoxWarnung2.Text = If(IsNumeric(TextBoxWarnung2.Text), FormatNumber(TextBoxWarnung2.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            If TextBoxWarnung2.Text = "" Then
                MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxWarnung2.Text = ""
                Panel2.Visible = True
            End If
        End If
        If TextBoxWarnung2.Text = "" Then
            Exit Sub
        End If

        Dim filelen_Test As Long
        Dim filelen_2 As Long
        Dim filelen As Long

        filelen_Test = LabelDateiGrösse.Text
        filelen_2 = TextBoxWarnung2.Text 'Warnung2
        filelen = TextBoxMaxGr.Text 'Limite

        If filelen_Test > filelen_2 Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht kleiner sein als die aktuelle Datei Grösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
        If filelen_2 > filelen Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht grösser sein als der Wert der Limite(maximum Datei Grösse).", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
        If TextBoxWarnung2.Text = "" Or TextBoxWarnung1.Text = "" Then
            Exit Sub
        End If

        Dim filelen_3 As Long
        filelen_3 = TextBoxWarnung1.Text
        If filelen_2 < filelen_3 Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht kleiner sein als der Wert der 1.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' PictureBox7 starts at Left 392, Top 16. It moves right 2 px per tick at 50 ms until Left
    ''' reaches 400, which takes four ticks. It then moves down 8 px per tick at 2 ms until Top is
    ''' at least 300, which takes 36 ticks and ends at 304. Finally it moves left 2 px per tick at
    ''' 20 ms back to 392. The next tick stops the timer, restores the start position and enables
    ''' Button2.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Animation: rechts, runter, links; am Ende wird Button2 freigegeben
        If PictureBox7.Top >= 300 Then
            PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True
            If PictureBox7.Left <= 392 Then
                Button2.Enabled = True
                Timer1.Interval = 10
                PictureBox7.Visible = False
                Timer1.Enabled = False
                GroupBox5.Visible = False
                GroupBox7.Visible = False
                GroupBox10.Visible = False
                PictureBox7.Left = 392
                PictureBox7.Top = 16
            Else
                Timer1.Interval = 20
                PictureBox7.Left = PictureBox7.Left - 2
            End If
        Else
            PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True
            If PictureBox7.Left >= 400 Then
                Timer1.Interval = 2
                PictureBox7.Top = PictureBox7.Top + 8
            Else
                Timer1.Interval = 50
                PictureBox7.Left = PictureBox7.Left + 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hovering shows the same three group boxes the animation uses, and MouseLeave hides them.
    ''' While the timer runs, the next tick shows them again.
    ''' </summary>
    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        GroupBox5.Visible = True
        GroupBox7.Visible = True
        GroupBox10.Visible = True
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        GroupBox5.Visible = False
        GroupBox7.Visible = False
        GroupBox10.Visible = False
    End Sub
End Class
