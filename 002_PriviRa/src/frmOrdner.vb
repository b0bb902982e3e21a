''' <summary>
''' Form for adding one folder to the monitoring list in frmMonitoring.ListView2. Button1 lets the
''' user pick a folder, shows its size in kilobytes plus a megabyte or gigabyte summary, and starts
''' Timer1, whose animation is the only code here that enables Button2. The Validated handlers clear
''' any threshold that breaks the order current size ≤ 1st warning ≤ 2nd warning ≤ limit. Button2
''' rejects duplicates, appends a fixed-layout row, saves the list and a log entry, and closes. Each
''' activation removes the window's Close command, so the buttons are the only way out.
''' </summary>
Public Class frmOrdner
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    ''' <summary>
    ''' RemoveMenu with flag 0 (MF_BYCOMMAND) treats iPOSITION as a command ID, and &amp;HF060 is
    ''' SC_CLOSE, the Close item of the window menu.
    ''' </summary>
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    ''' <summary>
    ''' Takes the window menu with bRevert 0, which returns the menu in use rather than resetting
    ''' it, and deletes its Close item, which also disables the title-bar X. Returns RemoveMenu's
    ''' result, nonzero on success.
    ''' </summary>
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function
    ''' <summary>
    ''' Folder size in megabytes as a Single. Button1_Click sets it only when the size exceeds 2000
    ''' KB, and its gigabyte branch reads it again.
    ''' </summary>
    Public mb_wert_ordner As Single
    ''' <summary>
    ''' Running byte total filled by SeekFiles. Being Shared, it is common to all instances, and
    ''' GetFolderSize zeroes it before each walk.
    ''' </summary>
    Private Shared FolderSize As Long = 0
    ''' <summary>
    ''' Returns the summed FileLen of every file below Root, subfolders included. An exception from
    ''' Directory.GetFiles or GetDirectories is not caught and reaches the caller.
    ''' </summary>
    Public Shared Function GetFolderSize(ByVal Root As String) As Long
        FolderSize = 0
        SeekFiles(Root)
        Return FolderSize
    End Function
    ''' <summary>
    ''' Depth-first walk: adds the length of each file directly in Root to FolderSize, then recurses
    ''' into each subfolder.
    ''' </summary>
    Private Shared Sub SeekFiles(ByVal Root As String)
        Dim Files() As String
        Dim Folders() As String
        Dim i As Integer
        Files = System.IO.Directory.GetFiles(Root)
        Folders = System.IO.Directory.GetDirectories(Root)
        For i = 0 To Files.Length - 1
            FolderSize += FileLen(Files(i))
        Next
        For i = 0 To Folders.Length - 1
            SeekFiles(Folders(i))
        Next
    End Sub

    ''' <summary>
    ''' Adds the chosen folder and its thresholds as a new row in frmMonitoring.ListView2. A
    ''' duplicate keeps the form open; every other path ends in Me.Close.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' A True result from ListView_Read_vergleich for this path is treated as an existing
        ' entry. The form returns to the state it had before a folder was picked and the animation
        ' stops.
        If ListView_Read_vergleich(frmMonitoring.ListView2, LabelOrdner.Text) = True Then
            MsgBox("Diesen Ordner wurde schon aufgenommen. <" & LabelOrdner.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
            Button2.Enabled = False
            Timer1.Interval = 10
            PictureBox7.Visible = False
            Timer1.Enabled = False
            GroupBox5.Visible = False
            GroupBox7.Visible = False
            GroupBox10.Visible = False
            ' Back to the start point 392,16 that Timer1_Tick also restores, so a later animation
            ' begins from the same place.
            PictureBox7.Left = 392
            PictureBox7.Top = 16

            LabelOrdner.Text = ""
            LabelOrdner.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelOrdnerGrösse.Visible = False
            LabelOrdnerGrösse.Text = ""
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
        Else
        End If


        ' frmMonitoring is made visible before validation because both branches below lead to
        ' Me.Close.
        frmMonitoring.Visible = True
        ' "LabelOrdner" is the label's own name used as its initial text, so it counts as no
        ' folder chosen. The warnings are optional, but an empty limit rejects the entry.
        If LabelOrdner.Text = "" Or LabelOrdner.Text = "LabelOrdner" Or TextBoxMaxGr.Text = "" Then
            MsgBox("Der Ordner wurde nicht aufgenommen weil Limite keinen Wert, maximum Ordner grösse, hatte. Versuchen Sie es noch einmal und geben Sie zusätzlich einen Wert an für max Ordner grösse. Zusätzlich haben Sie die Möglichkeit auch für 1.Warnung und für 2.Warnung einen Wert anzugeben.", MsgBoxStyle.Information, "Ordner nicht aufgenommen!")
        Else
            ' Row layout: path with image 0, size in KB, warning 1, warning 2, limit, remark,
            ' three "0" columns and "True". Every SubItems.Add goes to the last row, the one just
            ' added, so the column order is set only by the order of these calls.
            frmMonitoring.ListView2.Items.Add(LabelOrdner.Text)
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).ImageIndex = 0
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add(LabelOrdnerGrösse.Text)
            If TextBoxWarnung1.Text = "" Then
                ' An empty warning is stored as "0" so the row always has the same number of
                ' columns.
                frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("0")
            Else
                frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add(TextBoxWarnung1.Text)
            End If
            If TextBoxWarnung2.Text = "" Then
                frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("0")
            Else
                frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add(TextBoxWarnung2.Text)
            End If
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add(TextBoxMaxGr.Text)
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text)
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("0")
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).SubItems.Add("True")
            frmMonitoring.ListView2.Items(frmMonitoring.ListView2.Items.Count - 1).Checked = True
            ' The whole list is written to sFileOrdnerSet right after the add, so the new row is
            ' saved even if nothing else is edited.
            Listview_TextSave_Ordner(frmMonitoring.ListView2, sFileOrdnerSet)
            frmMonitoring.LabelCount2.Text = frmMonitoring.ListView2.Items.Count
            ' Log entry in the form timestamp;title;text. The log list box in frmLog and its count
            ' are reloaded from the same file afterwards.
            SaveLogFile(sFileLogSet, Date.Now & ";" & "Ordner <" & LabelOrdner.Text & "> hinzugefügt;" & "Der Ordner wurde zur Überwachung hinzugefügt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If


        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks a folder and fills in the size. Button2 stays disabled until Timer1_Tick finishes its
    ''' animation.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Button2.Enabled = False
        Label8.Visible = False
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            LabelOrdner.Text = FolderBrowserDialog1.SelectedPath
            LabelOrdner.Visible = True
            TextBoxBemerkung.Enabled = True
            LabelOrdnerGrösse.Visible = True
            TextBoxMaxGr.Enabled = True
            TextBoxWarnung1.Enabled = True
            TextBoxWarnung2.Enabled = True
            Label4.ForeColor = Color.Blue
            ' WaitCursor covers the size calculation, which can take a while on large trees.
            Cursor.Current = Cursors.WaitCursor
            Dim folderlen As Long

            folderlen = GetDirectorySize(LabelOrdner.Text)
            ' VB's / gives a Double, and storing it in a Long rounds to nearest, even on ties. So
            ' 1536 becomes 2, and 2560 (2.5) also becomes 2. Label8 later describes this value as
            ' kilobytes.
            folderlen = folderlen / 1024
            LabelOrdnerGrösse.Text = folderlen
            Cursor.Current = Cursors.Default


            ' With Option Strict off, the label text is converted to a number for the comparison.
            ' Above 2000 KB, a whole-megabyte description is shown.
            If LabelOrdnerGrösse.Text > 2000 Then
                GroupBox16.Visible = True
                GroupBox17.Visible = True
                GroupBox18.Visible = True
                ' Label8 briefly holds the raw megabyte value as text, and mb_wert_ordner takes it
                ' as a Single for the gigabyte branch below.
                Label8.Text = LabelOrdnerGrösse.Text / 1024
                mb_wert_ordner = (Label8.Text)

                Dim iTest As Double = (Label8.Text)
                ' With a multiplier of 1, the multiply, Fix and divide reduce to truncation to
                ' whole megabytes.
                Dim iAnzahl_Nachkommastellen As Double = 1
                Dim iPotenz2 As Double = iAnzahl_Nachkommastellen

                iTest *= iPotenz2
                iTest = Fix(iTest)
                iTest /= iPotenz2

                ' Leftover kilobytes. For example, 5000 KB gives 4.88 MB, truncated to 4, and 5000
                ' − 4096 = 904, so the label reads "4 Megabyte 904 Kilobyte Ordnergrösse".
                Dim rest As String = LabelOrdnerGrösse.Text - (iTest * 1024)
                If rest = "0" Then
                    Label8.Text = iTest & " Megabyte Ordnergrösse"
                Else
                    Label8.Text = iTest & " Megabyte " & rest & " Kilobyte Ordnergrösse"
                End If

                Label8.Visible = True
            Else
                Label8.Visible = False
                GroupBox16.Visible = False
                GroupBox17.Visible = False
                GroupBox18.Visible = False
            End If
            ' Any size above 1,200,000 KB also passed the 2000 KB test, so mb_wert_ordner is
            ' already set. This block overwrites Label8 with a gigabyte description.
            If LabelOrdnerGrösse.Text > 1200000 Then
                mb_wert_ordner = Math.Round(mb_wert_ordner, 0)
                Label8.Text = (mb_wert_ordner / 1024.0)
                Dim iTest_2 As Double = (Label8.Text)
                Dim iAnzahl_Nachkommastellen As Double = 1
                Dim iPotenz2 As Double = iAnzahl_Nachkommastellen

                iTest_2 *= iPotenz2
                iTest_2 = Fix(iTest_2)
                iTest_2 /= iPotenz2

                ' For example, 2,000,000 KB gives mb 1953.125, rounded to 1953. 1953/1024 = 1.9
                ' truncates to 1, and the remainder is 1953 − 1024 = 929, so the label reads "1
                ' Gigabyte 929 Megabyte".
                Dim rest_2 As String = mb_wert_ordner - (iTest_2 * 1024)
                If rest_2 = "0" Then
                    Label8.Text = iTest_2 & " Gigabyte Ordnergrösse"
                Else
                    Label8.Text = iTest_2 & " Gigabyte " & rest_2 & " Megabyte Ordnergrösse"
                End If

                Label8.Visible = True
            End If
            ' Starts the animation in Timer1_Tick, whose final step enables Button2.
            Timer1.Enabled = True
        Else
            ' A cancelled dialog empties and disables every input, so Button2_Click and the
            ' Validated handlers never see a stale folder.
            LabelOrdner.Text = ""
            LabelOrdner.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            LabelOrdnerGrösse.Visible = False
            LabelOrdnerGrösse.Text = ""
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

    ''' <summary>
    ''' Leaves without saving anything and returns to frmMonitoring.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets through Backspace (code 8) and the digits 0–9 and swallows every other typed key.
    ''' Pasted text does not pass through KeyPress, so TextBoxMaxGr_Validated checks the content
    ''' again.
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
    ''' Panel1 is the error marker for this box and is hidden on every change. A leading "0" clears
    ''' the box. That clearing raises TextChanged again, and Mid of "" is "", so it does not repeat.
    ''' </summary>
    Private Sub TextBoxMaxGr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.TextChanged
        Panel1.Visible = False
        Dim sMidOrdnerGross As String

        sMidOrdnerGross = Mid(TextBoxMaxGr.Text, 1, 1)
        If sMidOrdnerGross = "0" Then
            MsgBox("Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxMaxGr.Text = ""
            Panel1.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box. Text longer than one character, or any non-numeric text, is
    ''' reformatted by FormatNumber with no decimals and no digit grouping, so "12345" stays "12345"
    ''' and non-numeric text becomes "" with a message.
    ''' </summary>
    Private Sub TextBoxMaxGr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMaxGr.Validated
        Panel1.Visible = False
        If Len(TextBoxMaxGr.Text) > 1 Or (TextBoxMaxGr.Text <> "" And Not IsNumeric(TextBoxMaxGr.Text)) Then
            TextBoxMaxGr.Text = If(IsNumeric(TextBoxMaxGr.Text), FormatNumber(TextBoxMaxGr.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")
            If TextBoxMaxGr.Text = "" Then
                MsgBox("Achtung, falsche Zeichen oder nur Null eingegeben. Textfeld wurde geleert.", MsgBoxStyle.Information, "Falsche Angaben")
                TextBoxMaxGr.Text = ""
                Panel1.Visible = True
            End If
        Else
        End If
        If TextBoxMaxGr.Text = "" Then
            Exit Sub
        End If

        Dim folderlen_Test As Long
        Dim folderlen As Long

        ' Both values are compared in kilobytes as Long. A limit below the current size is
        ' cleared, and a limit equal to it is accepted. The label must still hold the number set
        ' in Button1_Click.
        folderlen_Test = LabelOrdnerGrösse.Text
        folderlen = TextBoxMaxGr.Text


        If folderlen_Test > folderlen Then
            TextBoxMaxGr.Text = ""
            MsgBox("Der Wert maximale Ordnergrösse ist kleiner als die aktuelle Ordnergrösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel1.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs on every activation. After the first call the Close item is already gone, so later
    ''' RemoveMenu calls find nothing to remove.
    ''' </summary>
    Private Sub frmOrdner_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        MsgBox("Einen maximaler Wert für Ordnergrösse angeben.Zusätzlich maximal zwei Vorwarnungen, die jeweils einen Wert haben können, die kleiner sind als die Limite. Die erste Warnung muss kleiner sein als Warnung 2 und Limite. Die zweite Warnung muss grösser sein als die erste Warnung und kleiner als Limite. Alle Werte dürfen logischerweise nicht kleiner sein als die aktuelle Grösse des Ordners. Danach werden zwei Warnungen gesendet und am Schluss die Benachrichtigung, dass der maximaler Wert(Limite) der Grösse des Ordners erreicht wurde. Warnungen können auch deaktiviert werden oder auch nur eine Warnung(1.Warnung) aktivieren. Wenn Sie ohne Warnungen arbeiten wollen, dann lassen Sie einfach das ensprechenden Felder leer.", MsgBoxStyle.Information, "Ordnergrösse überwachen")
    End Sub

    ''' <summary>
    ''' Semicolons typed into the remark are swallowed; pasted text is not filtered here.
    ''' </summary>
    Private Sub TextBoxBemerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBemerkung.KeyPress

        If e.KeyChar = ";" Then

            e.Handled = True

        End If

    End Sub

    Private Sub TextBoxBemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxBemerkung.TextChanged

    End Sub

    Private Sub frmOrdner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' The limit check runs before the key filter, so with no limit even Backspace is swallowed.
    ''' Panel3 marks the 1st warning box as in error.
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

    Private Sub TextBoxWarnung1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWarnung1.TextChanged
        Panel3.Visible = False
        Dim sMidOrdnerGross As String

        sMidOrdnerGross = Mid(TextBoxWarnung1.Text, 1, 1)
        If sMidOrdnerGross = "0" Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung1.Text = ""
            Panel3.Visible = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as the 1st warning, but it requires a 1st warning value first and uses Panel2 as
    ''' its marker.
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
        Dim sMidOrdnerGross As String

        sMidOrdnerGross = Mid(TextBoxWarnung2.Text, 1, 1)
        If sMidOrdnerGross = "0" Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            TextBoxWarnung2.Text = ""
            Panel2.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The checks are independent, and each failing one clears the box and shows a message, while
    ''' later checks keep using the local value. With a current size of 500, a limit of 1000, w1 =
    ''' 400 and w2 = 300, two messages appear: one for 400 &lt; 500 and one for 400 &gt; 300.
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
        Else
        End If
        If TextBoxWarnung1.Text = "" Then
            Exit Sub
        End If

        Dim folderlen_Test As Long
        Dim folderlen_2 As Long
        Dim folderlen As Long

        folderlen_Test = LabelOrdnerGrösse.Text
        folderlen_2 = TextBoxWarnung1.Text 'Warnung1
        folderlen = TextBoxMaxGr.Text 'Limite

        If folderlen_Test > folderlen_2 Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht kleiner sein als die aktuelle Ordner Grösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
        If folderlen_2 > folderlen Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht grösser sein als der Wert der Limite(maximum Ordner Grösse).", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
        If TextBoxWarnung2.Text = "" Then
            Exit Sub
        End If
        Dim folderlen_3 As Long
        folderlen_3 = TextBoxWarnung2.Text
        If folderlen_2 > folderlen_3 Then
            TextBoxWarnung1.Text = ""
            MsgBox("Der Wert der 1.Warnung darf nicht grösser sein als der Wert der 2.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of TextBoxWarnung1_Validated: current size ≤ w2 ≤ limit, and w2 ≥ w1.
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
        Else
        End If
        If TextBoxWarnung2.Text = "" Then
            Exit Sub
        End If

        Dim folderlen_Test As Long
        Dim folderlen_2 As Long
        Dim folderlen As Long

        folderlen_Test = LabelOrdnerGrösse.Text
        folderlen_2 = TextBoxWarnung2.Text 'Warnung2
        folderlen = TextBoxMaxGr.Text 'Limite

        If folderlen_Test > folderlen_2 Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht kleiner sein als die aktuelle Ordner Grösse.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
        If folderlen_2 > folderlen Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht grösser sein als der Wert der Limite(maximum Ordner Grösse).", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
        ' If a check above cleared the 2nd warning, or there is no 1st warning, the comparison
        ' with the 1st warning is skipped.
        If TextBoxWarnung2.Text = "" Or TextBoxWarnung1.Text = "" Then
            Exit Sub
        End If

        Dim folderlen_3 As Long
        folderlen_3 = TextBoxWarnung1.Text
        If folderlen_2 < folderlen_3 Then
            TextBoxWarnung2.Text = ""
            MsgBox("Der Wert der 2.Warnung darf nicht kleiner sein als der Wert der 1.Warnung.", MsgBoxStyle.Exclamation, "Falsche Eingabe")
            Panel2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Three-phase move of PictureBox7 from 392,16. First it goes right 2 px every 50 ms until Left
    ''' ≥ 400, which takes 4 ticks. Then it goes down 8 px every 2 ms until Top ≥ 300; 16 + 36·8 =
    ''' 304, so 36 ticks. Then it goes left 2 px every 20 ms until Left ≤ 392. At the end the timer
    ''' stops, the position resets, the group boxes hide and Button2 is enabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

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
                ' Final phase. Reaching Left 392 ends the animation, and this is the only place in
                ' the shown code that enables Button2.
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
            ' Top is still below 300 here, so once Left reaches 400 the downward step at the inner
            ' Else runs.
            If PictureBox7.Left >= 400 Then
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                If PictureBox7.Top >= 300 Then
                    If PictureBox7.Left <= 392 Then
                        Timer1.Interval = 10
                        PictureBox7.Visible = False
                        Timer1.Enabled = False
                        GroupBox5.Visible = False
                        GroupBox7.Visible = False
                        GroupBox10.Visible = False
                        PictureBox7.Left = 392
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
    ''' Hovering over Button1 shows the same three group boxes the animation uses. Leaving hides
    ''' them, and a running animation shows them again on its next tick.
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
