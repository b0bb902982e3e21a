' Lets the user pick a logical drive, shows its type, total size and free space, and collects a
' free-space limit plus up to two warning thresholds (all in KB) before adding the drive as a row
' to frmMonitoring.ListView3. Choosing a drive in ComboBox1 reads its DriveInfo, fills the labels,
' remark and tooltips, and starts Timer1; Timer1's PictureBox7 animation is what finally enables
' the Add button (Button2). Each numeric box is filtered on KeyPress, rejected on a leading zero
' in TextChanged and range-checked in Validated, aiming at limit ≤ warning 2 ≤ warning 1 ≤ free
' space. Entry order is enforced: the limit before warning 1, and warning 1 before warning 2.
' Button2 rejects duplicates, appends and saves the row, logs it and refreshes frmLog; Button3
' returns to frmMonitoring without changes.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class frmLaufwerk
    ''' <summary>
    ''' Free space in megabytes as a fractional Single. The drive selection handler sets it when
    ''' free space exceeds 2000 KB, then rounds it and reuses it there as the input for the gigabyte
    ''' display.
    ''' </summary>
    Public mb_wert_laufwerk As Single
    ''' <summary>
    ''' User32 entry points called by NoFormCloseButton; window and menu handles are passed as
    ''' 32-bit Integer values.
    ''' </summary>
    Public Declare Function GetSystemMenu Lib "user32" Alias "GetSystemMenu" (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Public Declare Function RemoveMenu Lib "user32" Alias "RemoveMenu" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' iPOSITION is the Win32 SC_CLOSE system command, and iFLAGS 0 equals MF_BYCOMMAND, so
    ''' RemoveMenu looks the entry up by command ID rather than by menu position.
    ''' </summary>
    Public Const iPOSITION As Integer = &HF060
    Public Const iFLAGS As Integer = 0


    ''' <summary>
    ''' Fetches the window's system menu without reverting it (bRevert 0) and deletes its Close
    ''' command, which also greys out the title-bar close button. Returns RemoveMenu's result, which
    ''' the Activated handler ignores. With Close gone, the form is left through Button3 or Button2,
    ''' both of which call Me.Close.
    ''' </summary>
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        Return RemoveMenu(iHMENU, iPOSITION, iFLAGS)

    End Function

    ''' <summary>
    ''' Cancel path. frmMonitoring is made visible before this form closes, and ListView3 and the
    ''' settings file are left untouched.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A True result from ListView_Read_vergleich for this drive name is treated as a
        ' duplicate. The form is cleared to its no-drive state with Add disabled, and it stays
        ' open so another drive can be chosen.
        If ListView_Read_vergleich(frmMonitoring.ListView3, LabelLaufwerk.Text) = True Then
            MsgBox("Das Laufwerk wurde schon aufgenommen. <" & LabelLaufwerk.Text & "> haben Sie schon zur Liste hinzugefügt.", vbInformation, "Doppelter Eintrag")
            Button2.Enabled = False
            LabelLaufwerk.Text = ""
            LabelLaufwerk.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelLaufwerkGrösse.Visible = False
            LabelLaufwerkGrösse.Text = ""
            TextBoxMaxGr.Enabled = False
            TextBoxMaxGr.Text = ""
            Label4.ForeColor = Color.Gray
            ToolTip1.SetToolTip(TextBoxMaxGr, "")
            ToolTip1.SetToolTip(Label3, "")
            ToolTip1.SetToolTip(GroupBox3, "")
            ToolTip1.SetToolTip(Label4, "")
            ToolTip1.SetToolTip(TextBoxWarnung2, "")
            ToolTip1.SetToolTip(Label6, "")
            ToolTip1.SetToolTip(TextBoxWarnung1, "")
            ToolTip1.SetToolTip(Label7, "")
            TextBoxWarnung2.Enabled = False
            TextBoxWarnung2.Text = ""
            TextBoxWarnung1.Enabled = False
            TextBoxWarnung1.Text = ""
            GroupBox16.Visible = False
            GroupBox17.Visible = False
            GroupBox18.Visible = False
            Label8.Visible = False
        Else

            ' frmMonitoring is shown before the guard below. Even when nothing gets added, the
            ' form still closes at the end and the user lands back on the monitor view.
            frmMonitoring.Visible = True

            ' No row is added if no drive is selected, if the label still holds its initial text
            ' "Labellaufwerk", or if the limit is empty. Both warnings are optional.
            If LabelLaufwerk.Text = "" Or LabelLaufwerk.Text = "Labellaufwerk" Or TextBoxMaxGr.Text = "" Then
            Else
                ' Every step addresses the last item, i.e. the one just added. Row layout: drive
                ' root, free KB, warning 1, warning 2, limit, remark, three "0" columns and
                ' "True", checked, with image 0. An empty warning is stored as "0", so every row
                ' gets the same column count.
                frmMonitoring.ListView3.Items.Add(LabelLaufwerk.Text)
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).ImageIndex = 0
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add(LabelLaufwerkGrösse.Text)
                If TextBoxWarnung1.Text = "" Then
                    frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("0")
                Else
                    frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add(TextBoxWarnung1.Text)
                End If
                If TextBoxWarnung2.Text = "" Then
                    frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("0")
                Else
                    frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add(TextBoxWarnung2.Text)
                End If

                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add(TextBoxMaxGr.Text)
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text)
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("0")
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("0")
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("0")
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).SubItems.Add("True")
                frmMonitoring.ListView3.Items(frmMonitoring.ListView3.Items.Count - 1).Checked = True
                ' After the row exists, the whole ListView3 is written to sFileLaufwerkSet and
                ' LabelCount3 takes the new count. A semicolon-separated entry
                ' (timestamp;title;text) is then appended to sFileLogSet, and frmLog's list is
                ' reloaded from that file so its count matches.
                Listview_TextSave_Laufwerk(frmMonitoring.ListView3, sFileLaufwerkSet)
                frmMonitoring.LabelCount3.Text = frmMonitoring.ListView3.Items.Count
                SaveLogFile(sFileLogSet, Date.Now & ";Laufwerk <" & LabelLaufwerk.Text & "> hinzugefügt;Das Laufwerk wurde zur Überwachung hinzugefügt.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            Me.Close()
        End If
        
    End Sub
    Private Sub frmLaufwerk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires every time the form regains focus, so the removal is repeated.
        ' Me is the form being activated. Once the entry is gone, RemoveMenu just
        ' finds nothing to remove.
        NoFormCloseButton(Me.Handle.ToInt32)
    End Sub

    ''' <summary>
    ''' Fills the drop-down with Environment.GetLogicalDrives roots such as "C:\". This is the same
    ''' form DriveInfo.Name returns, and the selection handler matches drives by plain string
    ''' equality on it.
    ''' </summary>
    Private Sub frmLaufwerk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim di As String
        For Each di In Environment.GetLogicalDrives
            ComboBox1.Items.Add(di)
        Next

        TabControl1.SelectedTab = TabPage1
    End Sub
    ''' <summary>
    ''' Hovering shows the three group boxes and MouseLeave hides them. Timer1_Tick also keeps them
    ''' visible during its animation and hides them when it ends.
    ''' </summary>
    Private Sub ComboBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseHover
        GroupBox5.Visible = True
        GroupBox7.Visible = True
        GroupBox10.Visible = True
       
    End Sub

    ''' <summary>
    ''' Selection is handled here on SelectedIndexChanged: the DropDownList changes its text only by
    ''' selection, and Mono raises no TextChanged for it. Every change starts
    ''' by hiding the size display and disabling Add, and only a readable drive re-enables it
    ''' through the timer.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Timer1 is stopped before the new drive is read, so an animation still running from a
        ' previous selection cannot enable Add for this one.
        Label8.Visible = False
        Button2.Enabled = False
        Timer1.Enabled = False
        PictureBox7.Visible = False
        ' PictureBox7 goes back to the animation start (Left 391, Top 16). Timer1_Tick relies on
        ' this starting point to run its right, down, then left path.
        PictureBox7.Left = 391
        PictureBox7.Top = 16
        GroupBox16.Visible = False
        GroupBox17.Visible = False
        GroupBox18.Visible = False


        ' An empty text means no drive. The form goes into the same cleared, disabled state used
        ' by the duplicate and unreadable-drive branches.
        If ComboBox1.Text = "" Then
            LabelLaufwerk.Text = ""
            LabelLaufwerk.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelLaufwerkGrösse.Visible = False
            LabelLaufwerkGrösse.Text = ""
            TextBoxMaxGr.Enabled = False
            TextBoxMaxGr.Text = ""
            TextBoxWarnung2.Enabled = False
            TextBoxWarnung2.Text = ""
            TextBoxWarnung1.Enabled = False
            TextBoxWarnung1.Text = ""
            Label4.ForeColor = Color.Gray
            ToolTip1.SetToolTip(TextBoxMaxGr, "")
            ToolTip1.SetToolTip(Label3, "")
            ToolTip1.SetToolTip(TextBoxWarnung2, "")
            ToolTip1.SetToolTip(Label6, "")
            ToolTip1.SetToolTip(TextBoxWarnung1, "")
            ToolTip1.SetToolTip(Label7, "")
            ToolTip1.SetToolTip(GroupBox3, "")
            ToolTip1.SetToolTip(Label4, "")
            Button2.Enabled = False
        Else
            ' The limit and both warnings are emptied on every new drive. Values validated against
            ' a previous drive's free space therefore never carry over.
            LabelLaufwerk.Text = ComboBox1.Text
            LabelLaufwerk.Visible = True
            TextBoxBemerkung.Enabled = True
            LabelLaufwerkGrösse.Visible = True
            TextBoxMaxGr.Enabled = True
            TextBoxMaxGr.Text = ""

            TextBoxWarnung2.Enabled = True
            TextBoxWarnung2.Text = ""
            TextBoxWarnung1.Enabled = True
            TextBoxWarnung1.Text = ""
            Label4.ForeColor = Color.Blue


            ' The selected root is matched by name against all drives. If none matches, nothing is
            ' read, and Add stays disabled from the reset above.
            Dim allDrives() As DriveInfo = DriveInfo.GetDrives()
            For Each d As DriveInfo In allDrives
                If d.Name = ComboBox1.Text Then
                    ' A drive that is not ready, such as an empty optical drive, takes the warning
                    ' branch instead of being measured.
                    If d.IsReady = True Then

                        Dim mbgr As Double
                        Dim mbgr2 As String
                        Dim gb_wert_laufwerk As Double
                        Dim gb_wert_laufwerk2 As String



                        ' The wait cursor stays set while the drive is measured and is restored
                        ' after both branches below.
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        If d.DriveType = IO.DriveType.CDRom Then
                            ' The remark is prefilled with drive type and total size in KB; the
                            ' user may still edit it. TotalSize / 1024 is a Double, so the figure
                            ' can carry a fraction.
                            TextBoxBemerkung.Text = "Laufwerktyp: CDRom | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If
                        If d.DriveType = IO.DriveType.Fixed Then
                            TextBoxBemerkung.Text = "Laufwerktyp: Festplatte | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If
                        If d.DriveType = IO.DriveType.Network Then
                            TextBoxBemerkung.Text = "Laufwerktyp: Netzwerk | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If
                        If d.DriveType = IO.DriveType.Ram Then
                            TextBoxBemerkung.Text = "Laufwerktyp: Ram | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If
                        If d.DriveType = IO.DriveType.Removable Then
                            TextBoxBemerkung.Text = "Laufwerktyp: Removable (USB Festplatte usw.) | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If
                        If d.DriveType = IO.DriveType.Unknown Then
                            TextBoxBemerkung.Text = "Laufwerktyp: Nicht erkannt (Unknown) | Speicherkapazität in KB: " & d.TotalSize / 1024
                        End If

                        ' Free space in KB as Double text; for example, 10,000,000 free bytes
                        ' become "9765.625". This label feeds every limit and warning check and is
                        ' saved as the row's second column.
                        LabelLaufwerkGrösse.Text = d.TotalFreeSpace / 1024
                        ' Each tooltip embeds the same free-KB figure, so the upper bound is
                        ' visible while a value is being typed.
                        ToolTip1.SetToolTip(TextBoxMaxGr, "Der Wert der Limite freier Speicherplatz ist der kleinste Wert. Kleiner als aktueller freier Speicherplatz, und kleiner beider Warnmeldungen. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")
                        ToolTip1.SetToolTip(Label3, "Der Wert der Limite freier Speicherplatz ist der kleinste Wert. Kleiner als aktueller freier Speicherplatz, und kleiner beider Warnmeldungen. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")
                        ToolTip1.SetToolTip(Label6, "Der Wert der 2.Warnung muss grösser sein als die Limite und kleiner als die 1.Warnung und aktueller freier Speicherplatz. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")
                        ToolTip1.SetToolTip(Label7, "Der Wert der 1.Warnung muss grösser sein als der Wert der 2.Warnung und der Wert der Limite aber kleiner als aktueller freier Speicherplatz. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")
                        ToolTip1.SetToolTip(GroupBox3, "Der Wert der Limite freier Speicherplatz ist der kleinste Wert. Kleiner als aktueller freier Speicherplatz, und kleiner beider Warnmeldungen. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")
                        ToolTip1.SetToolTip(Label4, "Der Wert der Limite freier Speicherplatz ist der kleinste Wert. Kleiner als aktueller freier Speicherplatz, und kleiner beider Warnmeldungen. <" & d.TotalFreeSpace / 1024 & " KB> der Festplatte.")

                        ' Late-bound comparison: the label text is converted to a number. Above
                        ' 2000 KB, a readable megabyte text is built in Label8.
                        If LabelLaufwerkGrösse.Text > 2000 Then
                            GroupBox16.Visible = True
                            GroupBox17.Visible = True
                            GroupBox18.Visible = True

                            ' Whole megabytes plus remaining kilobytes. Example: 5000 KB gives
                            ' 4.8828125 MB, Fix gives 4, and 5000 − 4096 leaves 904, so Label8
                            ' reads "4 Megabyte 904 Kilobyte frei".
                            Label8.Text = LabelLaufwerkGrösse.Text / 1024
                            mb_wert_laufwerk = Label8.Text
                            mbgr = Label8.Text

                            mbgr *= 1
                            mbgr = Fix(mbgr)
                            mbgr /= 1

                            mbgr2 = LabelLaufwerkGrösse.Text - mbgr * 1024


                            ' The remainder is compared as text, so only an exact whole-megabyte
                            ' value drops the kilobyte part.
                            If mbgr2 = "0" Then

                                Label8.Text = mbgr & " Megabyte frei"

                            Else

                                Label8.Text = mbgr & " Megabyte " & mbgr2 & " Kilobyte frei"

                            End If

                            Label8.Visible = True
                        Else
                            Label8.Visible = False
                            GroupBox16.Visible = False
                            GroupBox17.Visible = False
                            GroupBox18.Visible = False
                        End If

                        ' Above 1,200,000 KB, the megabyte text is replaced by gigabytes plus
                        ' megabytes. Example: 3,000,000 KB gives 2929.6875 MB, rounded to 2930,
                        ' which is 2.86 GB; Fix gives 2, and 2930 − 2048 leaves 882, so "2
                        ' Gigabyte 882 Megabyte frei".
                        If LabelLaufwerkGrösse.Text > 1200000 Then


                            ' Rounding to whole megabytes first makes the megabyte remainder
                            ' computed below a whole number.
                            mb_wert_laufwerk = Math.Round(mb_wert_laufwerk, 0)
                            Label8.Text = mb_wert_laufwerk / 1024.0
                            gb_wert_laufwerk = Label8.Text

                            gb_wert_laufwerk *= 1
                            gb_wert_laufwerk = Fix(gb_wert_laufwerk)
                            gb_wert_laufwerk /= 1

                            gb_wert_laufwerk2 = mb_wert_laufwerk - gb_wert_laufwerk * 1024


                            If gb_wert_laufwerk2 = "0" Then

                                Label8.Text = gb_wert_laufwerk & " Gigabyte frei"

                            Else

                                Label8.Text = gb_wert_laufwerk & " Gigabyte " & gb_wert_laufwerk2 & " Megabyte frei"

                            End If


                            Label8.Visible = True
                        End If
                        ' Add is not enabled here. Timer1_Tick enables it only once the
                        ' PictureBox7 animation has finished.
                        Timer1.Enabled = True
                    Else

                        ' Unreadable drive: after the message, every input is cleared and
                        ' disabled. Timer1 stays off, so Add stays disabled.
                        MsgBox("Laufwerk <" & d.Name & "> kann nicht gelesen werden.", MsgBoxStyle.Exclamation, "Laufwerk auswählen")
                        LabelLaufwerk.Text = ""
                        LabelLaufwerk.Visible = False

                        TextBoxBemerkung.Enabled = False
                        TextBoxBemerkung.Text = ""
                        LabelLaufwerkGrösse.Visible = False
                        LabelLaufwerkGrösse.Text = ""
                        TextBoxMaxGr.Enabled = False
                        TextBoxMaxGr.Text = ""
                        Label4.ForeColor = Color.Gray

                        ToolTip1.SetToolTip(TextBoxMaxGr, "")
                        ToolTip1.SetToolTip(Label3, "")
                        ToolTip1.SetToolTip(GroupBox3, "")
                        ToolTip1.SetToolTip(Label4, "")
                        ToolTip1.SetToolTip(TextBoxWarnung2, "")
                        ToolTip1.SetToolTip(Label6, "")
                        ToolTip1.SetToolTip(TextBoxWarnung1, "")
                        ToolTip1.SetToolTip(Label7, "")
                        TextBoxWarnung2.Enabled = False
                        TextBoxWarnung2.Text = ""
                        TextBoxWarnung1.Enabled = False
                        TextBoxWarnung1.Text = ""
                        GroupBox16.Visible = False
                        GroupBox17.Visible = False
                        GroupBox18.Visible = False
                        Label8.Visible = False

                        If LabelLaufwerk.Text = "" Then
                            Button2.Enabled = False
                        Else
                            Button2.Enabled = True
                        End If

                    End If
                    ' The cursor is restored for the matching drive in both the ready and the
                    ' not-ready branch.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Only digits and backspace (code 8) get through; every other key, including minus and decimal
    ''' separators, is swallowed. This filters keystrokes only, so pasted text is caught later by
    ''' the IsNumeric test in Validated.
    ''' </summary>
    Private Sub TextBoxMaxGr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMaxGr.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            '8 - Backspace usw.
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' A leading zero empties the box. Clearing the text raises TextChanged again, which hides
    ''' Panel1, so Panel1 is switched on only after the clear to keep the error marker showing.
    ''' </summary>
    Private Sub TextBoxMaxGr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.TextChanged
        Panel1.Visible = False
        Dim inhalt As String
        inhalt = Mid$(TextBoxMaxGr.Text, 1, 1)
        If "0" = inhalt Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxMaxGr.Text = ""
            Panel1.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Entries longer than one character are normalised. FormatNumber with zero decimals and
    ''' grouping off turns "12345" into "12345", with no thousands separators, so the Long
    ''' conversions below succeed. A one-character entry can only be a digit 1–9 and skips this
    ''' step.
    ''' </summary>
    Private Sub TextBoxMaxGr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.Validated
        Panel1.Visible = False
        If Len(TextBoxMaxGr.Text) > 1 Then
            TextBoxMaxGr.Text = If(IsNumeric(TextBoxMaxGr.Text), FormatNumber(TextBoxMaxGr.Text, 0, TriState.False, , TriState.False), "")
            If TextBoxMaxGr.Text = "" Then
                MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxMaxGr.Text = ""
                Panel1.Visible = True
            Else
            End If
        End If
        ' Range checks run only when both a limit and a measured free-space value exist. The
        ' free-KB text is converted to Long, which rounds a fraction such as 9765.625 to 9766.
        If TextBoxMaxGr.Text = "" Or LabelLaufwerkGrösse.Text = "" Then

        Else

            Dim LWgr As Long
            Dim MaxGr As Long
            Dim WaGr1 As Long
            Dim WaGr2 As Long
            LWgr = LabelLaufwerkGrösse.Text
            MaxGr = TextBoxMaxGr.Text
            ' The limit must not exceed free space, warning 1 or warning 2; equal values pass.
            ' Example with 500000 KB free, warning 1 at 300000 and warning 2 at 200000: a limit of
            ' 250000 passes the first two checks but is rejected against warning 2.
            If LWgr < MaxGr Then
                TextBoxMaxGr.Text = ""
                MsgBox("Der Wert minimaler freier Speicherplatz auf dem Laufwerk ist grösser als die aktuelle grösse freier Speicherplatz auf dem Laufwerk.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                Panel1.Visible = True
            End If
            If TextBoxWarnung1.Text = "" Then

            Else
                WaGr1 = TextBoxWarnung1.Text
                If MaxGr > WaGr1 Then
                    TextBoxMaxGr.Text = ""
                    MsgBox("Der Wert der Limite darf nicht grösser sein als die 1.Warnung oder 2.Warnubg.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                    Panel1.Visible = True
                Else

                End If
            End If
            If TextBoxWarnung2.Text = "" Then

            Else
                WaGr2 = TextBoxWarnung2.Text
                If MaxGr > WaGr2 Then
                    TextBoxMaxGr.Text = ""
                    MsgBox("Der Wert der Limite darf nicht grösser sein als die 1.Warnung oder 2.Warnubg.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                    Panel1.Visible = True
                Else

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Empty handler. The selection logic runs in ComboBox1_TextChanged, which handles the same
    ''' event.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Help text for the threshold scheme: the limit is the lowest value, warning 2 lies between
    ''' the limit and warning 1, and an empty field switches a warning off.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click

        MsgBox("Einen minimalen Wert für die verfügbare Laufwerkspeicher-Limite(Grenze) angeben. Zusätzlich maximal zwei Vorwarnungen, die jeweils mit einen Wert haben können, die grösser sind als die Limite. " & _
                "Die erste Warnung muss grösser sein als Warnung 2 und Limite. " & _
                "Die zweite Warnung muss kleiner sein als die erste Warnung und grösser als Limite. Alle Werte dürfen logischerweise nicht grösser sein als der aktuelle verfügbare Laufwerkspeicher. " & _
                "Danach werden zwei Warnungen gesendet und am Schluss die Benachrichtigung, dass die minimale Speichergrenze Limite erreicht wurde. " & _
                "Warnungen können auch deaktiviert werden oder auch nur eine Warnung(1.Warnung) aktivieren. Wenn Sie ohne Warnungen arbeiten wollen, dann lassen Sie einfach das ensprechende Feld leer.", MsgBoxStyle.Information, "Verfügbarer Laufwerkspeicher überwachen")

    End Sub
    ''' <summary>
    ''' Typed semicolons are swallowed, so a remark cannot contain ';' through the keyboard.
    ''' </summary>
    Private Sub TextBoxBemerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBemerkung.KeyPress
        If e.KeyChar = ";" Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Empty handler; the remark is read only when the row is built in Button2_Click.
    ''' </summary>
    Private Sub TextBoxBemerkung_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBemerkung.TextChanged

    End Sub
    ''' <summary>
    ''' Warning 2 stays locked until warning 1 has a value. Any key, backspace included, shows the
    ''' message, is swallowed and lights Panel2. After that, the same digit-only filter as the limit
    ''' applies.
    ''' </summary>
    Private Sub TextBoxWarnung2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxWarnung2.KeyPress
        If TextBoxWarnung1.Text = "" Then
            MsgBox("Bevor Sie einen Wert für die 2.Warnung angeben können müssen Sie zuerst einen Wert in der 1.Warnung eintragen. Danach können Sie einen Wert für die 2.Warnung eingeben.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung2.Text = ""
            Panel2.Visible = True
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) <> 8 Then
            '8 - Backspace usw.
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same leading-zero rule as the limit, with Panel2 as the error marker and the same re-raise
    ''' reason for setting it after the clear.
    ''' </summary>
    Private Sub TextBoxWarnung2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWarnung2.TextChanged

       
        Panel2.Visible = False
        Dim inhalt As String
        inhalt = Mid$(TextBoxWarnung2.Text, 1, 1)
        If "0" = inhalt Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung2.Text = ""
            Panel2.Visible = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Warning 1 stays locked until a limit exists. Together with the check on warning 2, this
    ''' enforces the entry order limit, then warning 1, then warning 2.
    ''' </summary>
    Private Sub TextBoxWarnung1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxWarnung1.KeyPress

        If TextBoxMaxGr.Text = "" Then
            MsgBox("Bevor Sie einen Wert für die 1.Warnung angeben können müssen Sie eien Wert für die Limite(Grenze) eingeben. Danach können Sie einen Wert für die 1.Warnung eingeben und wenn gewünscht einen Wert für die 2.Warnung eingeben.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung1.Text = ""
            Panel3.Visible = True
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) <> 8 Then
            '8 - Backspace usw.
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same leading-zero rule, with Panel3 as the marker.
    ''' </summary>
    Private Sub TextBoxWarnung1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWarnung1.TextChanged
        
        Panel3.Visible = False
        Dim inhalt As String
        inhalt = Mid$(TextBoxWarnung1.Text, 1, 1)
        If "0" = inhalt Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung1.Text = ""
            Panel3.Visible = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Warning 2 must not exceed free space or warning 1, and must not fall below the limit; equal
    ''' values pass. Each failed check clears the box and shows Panel2. Later checks still use the
    ''' number read before the clear.
    ''' </summary>
    Private Sub TextBoxWarnung2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxWarnung2.Validated
        Panel2.Visible = False
        If Len(TextBoxWarnung2.Text) > 1 Then
            TextBoxWarnung2.Text = If(IsNumeric(TextBoxWarnung2.Text), FormatNumber(TextBoxWarnung2.Text, 0, TriState.False, , TriState.False), "")
            If TextBoxWarnung2.Text = "" Then
                MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxWarnung2.Text = ""
                Panel2.Visible = True
            End If
        End If
        If TextBoxWarnung2.Text = "" Or LabelLaufwerkGrösse.Text = "" Then

        Else
            Dim LAuwerkgr As Long
            Dim Wagr2 As Long
            Dim Wagr1 As Long
            LAuwerkgr = LabelLaufwerkGrösse.Text
            Wagr2 = TextBoxWarnung2.Text
            If LAuwerkgr < Wagr2 Then
                TextBoxWarnung2.Text = ""
                MsgBox("Der Wert von der 2.Warnung ist grösser als die aktuelle grösse freier Speicherplatz auf dem Laufwerk.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                Panel2.Visible = True
            End If

            If TextBoxWarnung1.Text = "" Then

            Else
                Wagr1 = TextBoxWarnung1.Text
                If Wagr1 < Wagr2 Then
                    TextBoxWarnung2.Text = ""
                    MsgBox("Der Wert der 2.Warnung darf nicht grösser sein als der Wert der 1.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                    Panel2.Visible = True
                End If
            End If
            If TextBoxMaxGr.Text = "" Then

            Else
                Dim MaxGr As Long
                MaxGr = TextBoxMaxGr.Text
                If Wagr2 < MaxGr Then
                    TextBoxWarnung2.Text = ""
                    MsgBox("Der Wert der 2.Warnung darf nicht kleiner sein als Limite.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                    Panel2.Visible = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Warning 1 must not exceed free space, and must not fall below the limit or warning 2; equal
    ''' values pass. A failure clears the box and shows Panel3.
    ''' </summary>
    Private Sub TextBoxWarnung1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxWarnung1.Validated
        Panel3.Visible = False
        If Len(TextBoxWarnung1.Text) > 1 Then
            TextBoxWarnung1.Text = If(IsNumeric(TextBoxWarnung1.Text), FormatNumber(TextBoxWarnung1.Text, 0, TriState.False, , TriState.False), "")
            If TextBoxWarnung1.Text = "" Then
                MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxWarnung1.Text = ""
                Panel3.Visible = True
            End If
        End If
        If TextBoxWarnung1.Text = "" Or LabelLaufwerkGrösse.Text = "" Then

        Else
            Dim LWgr As Long
            Dim WaGr1 As Long
            Dim MaxGr As Long
            LWgr = LabelLaufwerkGrösse.Text
            WaGr1 = TextBoxWarnung1.Text
            ' MaxGr stays 0 when no limit is set, so the not-below-limit test passes for any
            ' positive value.
            If TextBoxMaxGr.Text <> "" Then MaxGr = TextBoxMaxGr.Text
            If LWgr < WaGr1 Then
                TextBoxWarnung1.Text = ""
                MsgBox("Der Wert der 1.Warnung ist grösser als die aktuelle grösse freier Speicherplatz auf dem Laufwerk.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                Panel3.Visible = True
            End If
            If WaGr1 < MaxGr Then
                TextBoxWarnung1.Text = ""
                MsgBox("Der Wert der 1.Warnung darf nicht kleiner sein als Limite.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                Panel3.Visible = True
            Else
            End If
            If TextBoxWarnung2.Text = "" Then

            Else
                Dim Wagr2 As Long
                Wagr2 = TextBoxWarnung2.Text
                If WaGr1 < Wagr2 Then
                    TextBoxWarnung1.Text = ""
                    MsgBox("Der Wert der 1.Warnung darf nicht kleiner sein als der Wert der 2.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
                    Panel3.Visible = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Moves PictureBox7 from (391,16) along a fixed path. First 2 px right every 50 ms until Left
    ''' reaches 401, which takes 5 ticks. Then 8 px down every 2 ms until Top reaches 304, which
    ''' takes 36 ticks. Then 2 px left every 20 ms back to 391, another 5 ticks. On the next tick
    ''' Add is enabled, the timer stops and everything resets. Each new Interval applies from the
    ''' following tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Location von Control zuweisen
        If PictureBox7.Top >= 300 Then
            PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True

            If PictureBox7.Top >= 300 Then
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                ' End of the leftward phase. Add is enabled, the timer is stopped, the picture and
                ' group boxes are hidden, and the start position is restored for the next drive
                ' selection.
                If PictureBox7.Left <= 391 Then
                    Button2.Enabled = True
                    Timer1.Interval = 10
                    PictureBox7.Visible = False
                    Timer1.Enabled = False
                    GroupBox5.Visible = False
                    GroupBox7.Visible = False
                    GroupBox10.Visible = False
                    PictureBox7.Left = 391
                    PictureBox7.Top = 16
                Else
                    PictureBox7.Visible = True
                    GroupBox5.Visible = True
                    GroupBox7.Visible = True
                    GroupBox10.Visible = True
                    Timer1.Interval = 20
                    PictureBox7.Left = PictureBox7.Left - 2
                End If
            End If

        Else
            PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True
            ' Before the drop, the picture moves right until Left reaches 400. Starting from 391
            ' in 2-px steps, it reaches 401.
            If PictureBox7.Left >= 400 Then
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                If PictureBox7.Top >= 300 Then
                    If PictureBox7.Left <= 391 Then
                        Timer1.Interval = 10
                        PictureBox7.Visible = False
                        Timer1.Enabled = False
                        GroupBox5.Visible = False
                        GroupBox7.Visible = False
                        GroupBox10.Visible = False
                        PictureBox7.Left = 391
                        PictureBox7.Top = 16
                    Else
                        PictureBox7.Visible = True
                        GroupBox5.Visible = True
                        GroupBox7.Visible = True
                        GroupBox10.Visible = True
                        Timer1.Interval = 20
                        PictureBox7.Left = PictureBox7.Left - 2
                    End If
                Else
                    PictureBox7.Visible = True
                    GroupBox5.Visible = True
                    GroupBox7.Visible = True
                    GroupBox10.Visible = True
                    Timer1.Interval = 2
                    ' Example: from Top 16 in 8-px steps, 36 ticks reach 304, which switches to
                    ' the leftward phase.
                    PictureBox7.Top = PictureBox7.Top + 8
                End If
            Else
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                Timer1.Interval = 50
                PictureBox7.Left = PictureBox7.Left + 2
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides what the hover handler showed. Timer1_Tick re-shows these boxes on every tick while it
    ''' runs.
    ''' </summary>
    Private Sub ComboBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseLeave
        GroupBox5.Visible = False
        GroupBox7.Visible = False
        GroupBox10.Visible = False
      
    End Sub
End Class
