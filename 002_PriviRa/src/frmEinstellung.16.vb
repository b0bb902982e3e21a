' Handles the settings form's events for alert email text blocks, the option to send the system
' log to all recipients, the send-retry count, preview buttons, menu items and two timers. Edits
' are stored by Text_Save into numbered lines of the alert or app settings file. Each change that
' is logged becomes a semicolon-separated entry in the settings log, after which the log form's
' list and counter are reloaded from that file. Cached sLine_set* fields mirror stored lines so
' that unchanged text is neither rewritten nor logged. Timer8 polls service status and updates
' icons and buttons, while Timer7 moves a picture along a fixed path.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Security.Cryptography
Imports System.Security.Principal
Imports System.ServiceProcess
Imports Microsoft.Win32

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region "Ordnerüberwachung Emailwarnung Text"

    Private Sub TextBox_Warnung1_text_email_Ordner_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung1_text_email_Ordner.Validated
        ' If the alert settings file is missing, nothing is saved, the cache keeps its old value
        ' and the user only sees a message.
        If System.IO.File.Exists(sFileAlertLine_set) Then
            ' Comparing with the cache first means that leaving the box without edits causes no
            ' file write and no log entry.
            If sLine_setAlertFile39 = TextBox_Warnung1_text_email_Ordner.Text Then
            Else
                Text_Save((TextBox_Warnung1_text_email_Ordner.Text), sFileAlertLine_set, 39)
                ' The cache is updated right after the write, so the next Validated event compares
                ' against the new stored text.
                sLine_setAlertFile39 = TextBox_Warnung1_text_email_Ordner.Text
                ' The entry has three fields split by ";": timestamp, area and message. The new
                ' text sits inside angle brackets in the message field.
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Email 1.Warnung Ordnerüberwachung" & ";" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung1_text_email_Ordner.Text & ">.")
                ' Reloading the whole log file into frmLog.ListBox1 keeps the open log view in
                ' step with the entry just appended, and the next line shows the new item count.
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TextBox_Warnung2_text_email_Ordner_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung2_text_email_Ordner.Validated
        If System.IO.File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile40 = TextBox_Warnung2_text_email_Ordner.Text Then
            Else
                Text_Save((TextBox_Warnung2_text_email_Ordner.Text), sFileAlertLine_set, 40)
                sLine_setAlertFile40 = TextBox_Warnung2_text_email_Ordner.Text
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Email 2.Warnung Ordnerüberwachung" & ";" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung2_text_email_Ordner.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shows a preview of the first folder warning mail: the warning text, then each further text
    ''' block directly followed by the value from its paired text box, every part on its own line.
    ''' </summary>
    Private Sub Button53_Click(sender As System.Object, e As System.EventArgs) Handles Button53.Click
        MsgBox(TextBox_Warnung1_text_email_Ordner.Text & vbNewLine & TextBox_alarmtext_email_Ordner_2.Text & TextBox14.Text & vbNewLine & TextBox_alarmtext_email_Ordner_3.Text & TextBox11.Text)
    End Sub

    ''' <summary>
    ''' Same preview as Button53 but starts with the second folder warning text, and the later lines
    ''' are the same.
    ''' </summary>
    Private Sub Button54_Click(sender As System.Object, e As System.EventArgs) Handles Button54.Click
        MsgBox(TextBox_Warnung2_text_email_Ordner.Text & vbNewLine & TextBox_alarmtext_email_Ordner_2.Text & TextBox14.Text & vbNewLine & TextBox_alarmtext_email_Ordner_3.Text & TextBox11.Text)
    End Sub

    ''' <summary>
    ''' Preview for the first file-monitoring warning mail, built from the file-monitoring text
    ''' blocks and their paired text boxes in the same layout as the folder previews.
    ''' </summary>
    Private Sub Button55_Click(sender As System.Object, e As System.EventArgs) Handles Button55.Click
        MsgBox(TextBox_Warnung1_text_email_Datei.Text & vbNewLine & TextBox_alarmtext_email_datei_2.Text & TextBox12.Text & vbNewLine & TextBox_alarmtext_email_datei_3.Text & TextBox9.Text)
    End Sub

    ''' <summary>
    ''' Same as Button55 but starts with the second file-monitoring warning text.
    ''' </summary>
    Private Sub Button56_Click(sender As System.Object, e As System.EventArgs) Handles Button56.Click
        MsgBox(TextBox_Warnung2_text_email_Datei.Text & vbNewLine & TextBox_alarmtext_email_datei_2.Text & TextBox12.Text & vbNewLine & TextBox_alarmtext_email_datei_3.Text & TextBox9.Text)
    End Sub
#End Region
#Region "Dateiüberwachung Emailwarnung Text"

    ''' <summary>
    ''' Blocks typing a semicolon. The text ends up inside semicolon-separated log entries, where a
    ''' ";" would add an extra field. Pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub TextBox_Warnung1_text_email_Datei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung1_text_email_Datei.KeyPress
        If e.KeyChar = ";" Then
            ' Set the KeyPressEventArgs.Handled property to true 
            ' so the control does not handle the keystroke.
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_Warnung1_text_email_Datei_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung1_text_email_Datei.TextChanged
    End Sub

    ''' <summary>
    ''' Same semicolon filter for the second file-monitoring warning text.
    ''' </summary>
    Private Sub TextBox_Warnung2_text_email_Datei_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Warnung2_text_email_Datei.KeyPress
        If e.KeyChar = ";" Then
            ' Set the KeyPressEventArgs.Handled property to true 
            ' so the control does not handle the keystroke.
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_Warnung2_text_email_Datei_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung2_text_email_Datei.TextChanged
    End Sub

    Private Sub TextBox_Warnung1_text_email_Datei_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung1_text_email_Datei.Validated
        If System.IO.File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile41 = TextBox_Warnung1_text_email_Datei.Text Then
            Else
                Text_Save((TextBox_Warnung1_text_email_Datei.Text), sFileAlertLine_set, 41)
                sLine_setAlertFile41 = TextBox_Warnung1_text_email_Datei.Text
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Email 1.Warnung Dateiüberwachung" & ";" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung1_text_email_Datei.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TextBox_Warnung2_text_email_Datei_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_Warnung2_text_email_Datei.Validated
        If System.IO.File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile42 = TextBox_Warnung2_text_email_Datei.Text Then
            Else
                Text_Save((TextBox_Warnung2_text_email_Datei.Text), sFileAlertLine_set, 42)
                sLine_setAlertFile42 = TextBox_Warnung2_text_email_Datei.Text
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Email 2.Warnung Dateiüberwachung" & ";" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_Warnung2_text_email_Datei.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

#End Region
#Region "Emailversand Einstellung senden"

    ''' <summary>
    ''' MouseDown fires before Click. The previous label text is kept in label_empfänger, and the
    ''' wait text is shown only when a recipient is selected, so that Button6_Click still sees an
    ''' empty selection.
    ''' </summary>
    Private Sub Button6_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        label_empfänger = LabelSelectText.Text
        If label_empfänger <> "" And label_empfänger <> "LabelSelectText" Then LabelSelectText.Text = "Bitte warten...Testmail wird versendet..."
    End Sub

#End Region
#Region "Sytemprotokoll an alle Empfänger senden "

    ''' <summary>
    ''' Enabling the send-time combo box and tinting its panel only while the option is checked
    ''' shows that the time applies only when the system log is sent to all recipients.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            ComboBox6.Enabled = True
            Panel3.BackColor = System.Drawing.Color.LemonChiffon
        Else
            ComboBox6.Enabled = False
            Panel3.BackColor = System.Drawing.Color.Transparent
        End If

    End Sub

    ''' <summary>
    ''' Help icon that explains the option. The message also states that the monitoring service must
    ''' be restarted before the new settings take effect.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10.Click
        Dim myMsg3 As String
        Dim myTitle3 As String
        myMsg3 = "Aktivieren Sie -Systemprotokoll an alle Empfänger (Alle Emailempfänger in den Emaileinstellun) versenden- und geben Sie eine Zeit an wann das Systemprotokoll immer an allen Empfänger gesendet werden soll. Danach muss der Überwachungsdienst beendet und neu gestartet werden damit die neuen Einstellungen wirksam werden."
        myTitle3 = "Systemprotokoll an Alle Senden"
        MsgBox(myMsg3, MsgBoxStyle.Information, myTitle3)
    End Sub

    ''' <summary>
    ''' Click is used for saving instead of CheckedChanged, so the license check runs only on a user
    ''' click and not when code sets Checked.
    ''' </summary>
    Private Sub CheckBox6_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox6.Click
        ' Lizenzmodul runs first so that MyVersion holds the current edition before it is checked.
        Lizenzmodul()
        If MyVersion = "Demo" Then
            Dim myMsg As String
            Dim myTitle As String
            myMsg = "Um diese Funktion aktivieren zu können müssen Sie eine Lizenz erwerben und steht nur für die Vollversion zur verfügung."
            myTitle = "Vollversion"
            MsgBox(myMsg, MsgBoxStyle.Critical, myTitle)
            ' Resetting Checked raises CheckedChanged, which disables ComboBox6 again. Nothing is
            ' written to the settings file in the Demo case.
            CheckBox6.Checked = False
        Else
            If System.IO.File.Exists(sFileAppSet) Then
                Text_Save(CheckBox6.Checked.ToString, sFileAppSet, 153)
                Text_Save(ComboBox6.Text.ToString, sFileAppSet, 154)
                If CheckBox6.Checked Then
                    SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Sytemprotokoll an alle Empfänger senden" & ";" & "aktiviert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                Else
                    SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Sytemprotokoll an alle Empfänger senden" & ";" & "deaktiviert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
                End If
            Else
                MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If System.IO.File.Exists(sFileAppSet) Then
            Text_Save(ComboBox6.Text, sFileAppSet, 154)
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ComboBox6_Validated(sender As System.Object, e As System.EventArgs) Handles ComboBox6.Validated
        If System.IO.File.Exists(sFileAppSet) Then
            Text_Save(ComboBox6.Text, sFileAppSet, 154)
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Semicolon filter for the first system-log mail text block, for the same reason as the
    ''' warning text boxes.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Systemprotokoll_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_1.KeyPress
        If e.KeyChar = ";" Then
            ' Set the KeyPressEventArgs.Handled property to true 
            ' so the control does not handle the keystroke.
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_Systemprotokoll_1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_1.TextChanged
    End Sub

    ''' <summary>
    ''' Semicolon filter for the second system-log mail text block.
    ''' </summary>
    Private Sub TextBox_alarmtext_email_Systemprotokoll_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_2.KeyPress
        If e.KeyChar = ";" Then
            ' Set the KeyPressEventArgs.Handled property to true 
            ' so the control does not handle the keystroke.
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_Systemprotokoll_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_2.TextChanged
    End Sub

    Private Sub TextBox_alarmtext_email_Systemprotokoll_1_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_1.Validated
        If System.IO.File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile43 = TextBox_alarmtext_email_Systemprotokoll_1.Text Then
            Else
                Text_Save((TextBox_alarmtext_email_Systemprotokoll_1.Text), sFileAlertLine_set, 43)
                sLine_setAlertFile43 = TextBox_alarmtext_email_Systemprotokoll_1.Text
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Systemprotokoll Versand" & ";" & "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Systemprotokoll_1.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TextBox_alarmtext_email_Systemprotokoll_2_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox_alarmtext_email_Systemprotokoll_2.Validated
        If System.IO.File.Exists(sFileAlertLine_set) Then
            If sLine_setAlertFile44 = TextBox_alarmtext_email_Systemprotokoll_2.Text Then
            Else
                Text_Save((TextBox_alarmtext_email_Systemprotokoll_2.Text), sFileAlertLine_set, 44)
                sLine_setAlertFile44 = TextBox_alarmtext_email_Systemprotokoll_2.Text
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Systemprotokoll Versand" & ";" & "2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_Systemprotokoll_2.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            MsgBox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Previews the two system-log text blocks, each on its own line.
    ''' </summary>
    Private Sub Button57_Click(sender As System.Object, e As System.EventArgs) Handles Button57.Click
        MsgBox((TextBox_alarmtext_email_Systemprotokoll_1.Text & vbNewLine & TextBox_alarmtext_email_Systemprotokoll_2.Text))
    End Sub

    Private Sub TextBoxUsername_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxUsername.TextChanged

    End Sub

    Private Sub TextBoxEmailserver_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEmailserver.TextChanged
    End Sub


#End Region

#Region "Email Senden versuche"

    ''' <summary>
    ''' Normalizes the retry count as the user types. FormatNumber with zero decimals and no digit
    ''' grouping rounds and strips separators, so "1.000" becomes "1000" under a culture that uses
    ''' "." for thousands.
    ''' </summary>
    Private Sub TextBox24_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox24.TextChanged
        ' The length check leaves single-character input as typed, so the first digit is never
        ' reformatted.
        If Len(TextBox24.Text) > 1 AndAlso IsNumeric(TextBox24.Text) Then
            TextBox24.Text = FormatNumber(TextBox24.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
            If TextBox24.Text = "" Then
                ' An empty result is replaced by "0" so that the box always holds a number.
                TextBox24.Text = "0"
            End If
        Else
            ' Non-numeric text of two or more characters is left unchanged, and only an empty box
            ' is forced to "0".
            If TextBox24.Text = "" Then
                TextBox24.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same normalization again when the box is validated, which catches text that
    ''' reached the box without being formatted.
    ''' </summary>
    Private Sub TextBox24_Validated(sender As System.Object, e As System.EventArgs) Handles TextBox24.Validated
        If Len(TextBox24.Text) > 1 AndAlso IsNumeric(TextBox24.Text) Then
            TextBox24.Text = FormatNumber(TextBox24.Text, 0, TriState.False, TriState.UseDefault, TriState.False)
            If TextBox24.Text = "" Then
                TextBox24.Text = "0"
            End If
        Else
            If TextBox24.Text = "" Then
                TextBox24.Text = "0"
            End If
        End If

    End Sub
#End Region

#Region "Mausüberfahren"
    ''' <summary>
    ''' Shows four group boxes only while the pointer rests on Button7, and MouseLeave hides them
    ''' again.
    ''' </summary>
    Private Sub Button7_MouseHover(sender As Object, e As System.EventArgs) Handles Button7.MouseHover
        GroupBox11.Visible = True
        GroupBox12.Visible = True
        GroupBox13.Visible = True
        GroupBox14.Visible = True
    End Sub

    Private Sub Button7_MouseLeave(sender As Object, e As System.EventArgs) Handles Button7.MouseLeave
        GroupBox11.Visible = False
        GroupBox12.Visible = False
        GroupBox13.Visible = False
        GroupBox14.Visible = False
    End Sub


    ''' <summary>
    ''' Moves PictureBox12 along a path: up, then left, then down, and at the end it hides and
    ''' resets. From the reset position at Left 332 and Top 278 it rises 2 per tick to Top 266,
    ''' which takes 6 ticks.
    ''' </summary>
    Private Sub Timer7_Tick(sender As System.Object, e As System.EventArgs) Handles Timer7.Tick
        ' The final phase: once Left is at or below 132, the picture moves down until Top reaches
        ' 278.
        If PictureBox12.Left <= 132 Then
            If PictureBox12.Top >= 278 Then
                ' Finishing stops the timer, restores the 10 ms interval, hides the picture and
                ' group boxes 11 to 13, and puts the picture back at the start position so the
                ' next run repeats the same path.
                Timer7.Interval = 10
                PictureBox12.Visible = False
                Timer7.Enabled = False
                GroupBox11.Visible = False
                GroupBox12.Visible = False
                GroupBox13.Visible = False
                PictureBox12.Left = 332
                PictureBox12.Top = 278
            Else
                PictureBox12.Top += 2
            End If
        Else
            ' While Top is above 266 the picture is still rising. Once it reaches 266, the
            ' horizontal phase begins.
            If PictureBox12.Top <= 266 Then
                PictureBox12.Visible = True
                GroupBox11.Visible = True
                GroupBox12.Visible = True
                GroupBox13.Visible = True
                If PictureBox12.Left <= 132 Then
                    If PictureBox12.Top >= 278 Then
                        Timer7.Interval = 10
                        PictureBox12.Visible = False
                        Timer7.Enabled = False
                        GroupBox11.Visible = False
                        GroupBox12.Visible = False
                        GroupBox13.Visible = False
                        PictureBox12.Left = 332
                        PictureBox12.Top = 278
                    Else
                        PictureBox12.Top += 2
                    End If
                Else
                    PictureBox12.Visible = True
                    GroupBox11.Visible = True
                    GroupBox12.Visible = True
                    GroupBox13.Visible = True
                    ' In the horizontal phase the interval is 20 ms and each tick moves 6 pixels.
                    ' From 332 it takes 34 ticks to pass 132, ending at Left 128.
                    Timer7.Interval = 20
                    PictureBox12.Left -= 6
                End If
            Else
                PictureBox12.Visible = True
                GroupBox11.Visible = True
                GroupBox12.Visible = True
                GroupBox13.Visible = True
                PictureBox12.Top -= 2
            End If
        End If
    End Sub

#End Region

#Region "Task Manager PriviRa2 starten"
    ''' <summary>
    ''' Starts LorroTra.exe from the application folder only when IsAppRunning reports it is not
    ''' already running. The call is given eActionState.DoActivate.
    ''' </summary>
    Private Sub ACS2TaskmanagerToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ACS2TaskmanagerToolStripMenuItem.Click
        ' On Error Resume Next means a failing Start is ignored, and execution still reaches End.
        On Error Resume Next
        Dim task As New Process

        task.StartInfo.FileName = Application.StartupPath & "\LorroTra.exe"

        If Not IsAppRunning("LorroTra.exe", False, eActionState.DoActivate) Then
            ' End terminates this application right after the other program is started. When it is
            ' already running, this application stays open.
            task.Start()
            End
        End If
    End Sub
#End Region

#Region "Log anschauen"
    ''' <summary>
    ''' Opens the log form and passes it this form's name and Label1 text before closing this form
    ''' and the computer info form, so the log form can tell where it was opened from.
    ''' </summary>
    Private Sub LogAnsehenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles LogAnsehenToolStripMenuItem.Click
        frmLog.Visible = True
        frmLog.Label1.Text = "frmEinstellung"
        frmLog.Label3.Text = Me.Label1.Text
        frmComputerInfo.Close()
        Me.Close()
    End Sub
#End Region

#Region "Handbuch PriviRa2"
    ''' <summary>
    ''' Asks before opening the manual download. The PDF address is passed to Process.Start, which
    ''' opens it with the system's default handler.
    ''' </summary>
    Private Sub PriviRa2HandbuchToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles PriviRa2HandbuchToolStripMenuItem.Click
        Dim myPdf As String
        Dim Msgb As MsgBoxResult
        Dim Style As MsgBoxStyle
        Dim Title As String

        myPdf = "PriviRa2 Handbuch von Musterfirma runterladen. Das Handbuch ist in PDF. Wollen Sie Das Handbuch 2Mb jetzt runterladen?"
        ' DefaultButton2 makes No the default answer, so pressing Enter does not start a download.
        Style = MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
        Title = "PriviRa2 Handbuch"
        Msgb = MsgBox(myPdf, Style, Title)
        If Msgb = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start("https://www.musterfirma.example/downloads/privira2_readme.pdf")
        End If
    End Sub

#End Region

#Region "Produktinfo"
    ''' <summary>
    ''' Shows the about box and passes it the same caller name and Label1 text as the log menu item,
    ''' then closes this form and the computer info form.
    ''' </summary>
    Private Sub ProduktInfoToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ProduktInfoToolStripMenuItem.Click
        frmAboutBox.Show()
        frmAboutBox.Label1.Text = "frmEinstellung"
        frmAboutBox.Label2.Text = Me.Label1.Text
        frmComputerInfo.Close()
        Me.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Polls the status of both services on each tick. priviraService_status and
    ''' priviraWebService_status set the status strings checked below.
    ''' </summary>
    Private Sub Timer8_Tick(sender As System.Object, e As System.EventArgs) Handles Timer8.Tick
        'Aufruf Prüfung Dienst läuft

        priviraService_status()
        'Bringt den Status

        If priviraDienst_gestartet_status = "gestartet" Then
            ' Running: start is disabled, while Button4 and Button5 are enabled. A status string
            ' other than the four handled values leaves icon, tooltip and buttons unchanged.
            PictureBox1.BackgroundImage = My.Resources.priviraico_ok_ball_png
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst läuft...ok.")
            Button3.Enabled = False
            Button4.Enabled = True
            Button5.Enabled = True
            Label4.Text = "Running"
        ElseIf priviraDienst_gestartet_status = "pausiert" Then
            ' Paused: Button3 and Button5 are enabled and Button4 is disabled.
            PictureBox1.BackgroundImage = My.Resources.priviraico_cancel_ballon_png
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst pausiert!")
            Button3.Enabled = True
            Button4.Enabled = False
            Button5.Enabled = True
            Label4.Text = "Paused"
        ElseIf priviraDienst_gestartet_status = "angehalten" Then
            ' Stopped: only Button3 is enabled.
            PictureBox1.BackgroundImage = My.Resources.priviraico_cancel_ballon_png
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst angehalten!")
            Button3.Enabled = True
            Button4.Enabled = False
            Button5.Enabled = False
            Label4.Text = "Stopped"
        ElseIf priviraDienst_gestartet_status = "nicht_installiert" Then
            ' Not installed: all three buttons are disabled and a gray icon is shown.
            PictureBox1.BackgroundImage = My.Resources.priviraico_grau_png
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst nicht installiert!")
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Label4.Text = "Nicht installiert"
        End If

        ' The web server service uses the same four states, and they map onto Button17 to Button19
        ' and Label23 in the same pattern.
        priviraWebService_status()
        'Bringt den Status
        If priviraWebDienst_gestartet_status = "gestartet" Then
            PictureBox5.BackgroundImage = My.Resources.webserver_ok_png32
            ToolTip1.SetToolTip(PictureBox5, "Webserverdienst läuft...ok.")
            Button17.Enabled = False
            Button18.Enabled = True
            Button19.Enabled = True
            Label23.Text = "Running"
        ElseIf priviraWebDienst_gestartet_status = "pausiert" Then
            PictureBox5.BackgroundImage = My.Resources.webserver_cancel_png32
            ToolTip1.SetToolTip(PictureBox5, "Webserverdienst pausiert!")
            Button17.Enabled = True
            Button18.Enabled = False
            Button19.Enabled = True
            Label23.Text = "Paused"
        ElseIf priviraWebDienst_gestartet_status = "angehalten" Then
            PictureBox5.BackgroundImage = My.Resources.webserver_cancel_png32
            ToolTip1.SetToolTip(PictureBox5, "Webserverdienst angehalten!")
            Button17.Enabled = True
            Button18.Enabled = False
            Button19.Enabled = False
            Label23.Text = "Stopped"
        ElseIf priviraWebDienst_gestartet_status = "nicht_installiert" Then
            PictureBox5.BackgroundImage = My.Resources.webserver_grau_png
            ToolTip1.SetToolTip(PictureBox5, "Webserverdienst nicht installiert!")
            Button17.Enabled = False
            Button18.Enabled = False
            Button19.Enabled = False
            Label23.Text = "Nicht installiert"
        End If

    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If System.IO.File.Exists(sFileAppSet) Then
            If sLine_setAppFile156 = ComboBox7.Text.ToString Then
            Else
                Text_Save(ComboBox7.Text.ToString, sFileAppSet, 155)
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Einstellung" & ";" & "Sytemprotokoll nach Anzahl Einträge löschen: " & ComboBox7.Text.ToString)
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            End If

        Else
            ' If the app settings file is missing, the choice is not stored, and the message says
            ' the setting cannot be saved.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden! Einstellung kann nicht gespeichert werden.", MsgBoxStyle.Information)
        End If
    End Sub

End Class
