' Handles the settings form's controls for the monitoring service and for the email settings,
' writing each change into sFileAppSet through Text_Save and recording it in the log file
' sFileLogSet. Every Text_Save call here runs only after a check that sFileAppSet exists, and
' after each log entry frmLog.ListBox1 is reloaded from sFileLogSet and its count label refreshed,
' so the log window stays current. The service buttons find the service in
' ServiceController.GetServices by display name, act on it, and enable the buttons that fit the
' resulting status; Timer1 and Timer2 re-check after installing or removing it. Most text fields
' cache their last saved value in a sLine_setAppFile field, so unchanged text is neither written
' nor logged again.
Option Strict Off
Option Explicit On
Imports System.ServiceProcess
Imports System.Management
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code "
#End Region

    ''' <summary>
    ''' Both branches write the box's state as "True" or "False" with 11 as Text_Save's third
    ''' argument; they differ only in the log message. Log entries are built as
    ''' time;category;message.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click

        If IO.File.Exists(sFileAppSet) = True Then

            If CheckBox2.Checked = True Then

                Text_Save(CheckBox2.Checked.ToString, sFileAppSet, 11)
                SaveLogFile(sFileLogSet, Now & ";" & "Dienst autostart;" & "Überwachte Dienste werden automatisch gestartet wenn beendet wird.")
                ' ListBox_Read reloads frmLog's list from the log file and the count label is
                ' refreshed, so the log window shows the entry just written.
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            Else

                Text_Save(CheckBox2.Checked.ToString, sFileAppSet, 11)
                SaveLogFile(sFileLogSet, Now & ";" & "Dienst autostart;" & "Überwachte Dienste werden nicht automatisch gestartet wenn beendet wird.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            End If

        Else


            ' Without the settings file nothing is saved, but the checkbox keeps its new state on
            ' screen.
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If

    End Sub

    ''' <summary>
    ''' Saves the chosen number of seconds and shows it as minutes and seconds in Label135.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        If IO.File.Exists(sFileAppSet) = True Then


            ' Appending "000" to the text multiplies it by 1000, so "90" is stored as "90000".
            Text_Save(ComboBox1.Text & "000", sFileAppSet, 12)


        Else


            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
        ' Option Strict Off lets the text be compared and divided as a number. For 90: 90 / 60 =
        ' 1.5, Fix gives 1 minute, sec = 90 - 60 = 30, shown as "1 min 30 sek". For 120 the
        ' remainder is "0", so only "2 min " is shown; 60 itself is not above 60 and shows "60
        ' sek".
        If ComboBox1.Text > 60 Then
            Label135.Text = ComboBox1.Text / 60
            ' The quotient passes through Label135.Text and back to Double; multiplying and
            ' dividing by 1 leave it unchanged, so Fix alone drops the fraction.
            Dim i As Double = Label135.Text
            i = i * 1
            i = Fix(i)
            i = i / 1
            Dim sec As String = ComboBox1.Text - i * 60
            ' sec is a string, so the test compares against the text "0".
            If sec = "0" Then
                Label135.Text = i & " min "
            Else
                Label135.Text = i & " min " & sec & " sek"
            End If
        Else
            Label135.Text = ComboBox1.Text & " sek"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The service path is wrapped in Chr(34) quotes so a start folder containing spaces stays
        ' one argument. The call blocks until InstallUtil exits, so the service list below is read
        ' after installation has finished; the log entry is only written when it succeeded.
        If InstallUtil_Ausfuehren(Chr(34) & System.Windows.Forms.Application.StartupPath & "\PriviRaService.exe" & Chr(34)) = 0 Then
            SaveLogFile(sFileLogSet, Now & ";" & "PriviRaService" & ";" & "PriviRa Überwachungsdienst wurde installiert.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
        ' Each service that does not match re-enables Button1 and disables Button2; Exit For on a
        ' match stops later services from overwriting that, so after the loop the buttons show
        ' whether the service exists.
        Dim scDienst As New ServiceController
        For Each scDienst In ServiceController.GetServices

            ' The service is matched by DisplayName, not by service name. Every handler on this
            ' form uses the same text "PriviRaService".
            If scDienst.DisplayName = "PriviRaService" Then
                Button1.Enabled = False
                Button2.Enabled = True
                Exit For
            Else
                Button1.Enabled = True
                Button2.Enabled = False
            End If
        Next
        ' Timer1 then advances ProgressBar1 and re-checks the service once the bar reaches 100.
        Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim MB As String
        Dim Resp As Integer
        MB = "Wollen Sie den Dienst(PriviRaService) wirklich deinstallieren?"
        ' DefaultButton2 makes No the default, so pressing Enter does not uninstall.
        Resp = MsgBox(MB, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Information, "PriviRaService deinstallieren")
        Select Case Resp
            Case MsgBoxResult.Yes
                ' The "-u" switch makes InstallUtil uninstall; as with installing, the log entry
                ' depends on a return value of 0.
                If InstallUtil_Ausfuehren("-u " & Chr(34) & System.Windows.Forms.Application.StartupPath & "\PriviRaService.exe" & Chr(34)) = 0 Then
                    SaveLogFile(sFileLogSet, Now & ";" & "PriviRaService" & ";" & "PriviRa Überwachungsdienst wurde deinstalliert.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                End If
                Dim scDienst As New ServiceController
                For Each scDienst In ServiceController.GetServices
                    If scDienst.DisplayName = "PriviRaService" Then
                        Button1.Enabled = False
                        Button2.Enabled = True
                        Exit For
                    Else
                        Button1.Enabled = True
                        Button2.Enabled = False
                    End If
                Next
                ' Timer2, not Timer1, handles the follow-up check after removal.
                Timer2.Enabled = True
            Case MsgBoxResult.No
                Exit Sub
        End Select
    End Sub


    ''' <summary>
    ''' Resumes a paused service or starts a stopped one, then waits for Running and updates the
    ''' buttons; any other status leaves everything unchanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim scDienst As New ServiceController

        For Each scDienst In ServiceController.GetServices
            If scDienst.DisplayName = "PriviRaService" Then
                If scDienst.Status = ServiceControllerStatus.Paused Then

                    Label4.Text = "Dienst wird fortgesetzt..."
                    scDienst.Continue()
                    ' The resume timeout comes from sLine_setAppFile13, converted with CInt and
                    ' read as milliseconds; WaitForStatus throws a
                    ' System.ServiceProcess.TimeoutException if Running is not reached in time.
                    scDienst.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(CInt(sLine_setAppFile13)))
                    Button3.Enabled = False
                    Button4.Enabled = True
                    Button5.Enabled = True
                    Label4.Text = scDienst.Status.ToString
                ElseIf scDienst.Status = ServiceControllerStatus.Stopped Then

                    Label4.Text = "Dienst wird gestartet..."
                    ' Once reached, On Error GoTo fin stays in force for the rest of the
                    ' procedure. If Start or the 8000 ms wait fails, control jumps to fin while
                    ' Label4 still reads "Dienst wird gestartet...", which is the signal the check
                    ' below uses.
                    On Error GoTo fin
                    scDienst.Start()
                    scDienst.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
                    Button3.Enabled = False
                    Button4.Enabled = True
                    Button5.Enabled = True
                    Label4.Text = scDienst.Status.ToString
                End If
            Else

            End If
        Next

' The loop also falls through to fin when it ends normally; by then a successful start has
' replaced the label text with the status, so nothing is logged.
fin:

        ' Log entry and message cover only the failed start path.
        If Label4.Text = "Dienst wird gestartet..." Then

            SaveLogFile(sFileLogSet, Now & ";" & "PriviRaService Dienst" & ";" & "PriviRaService Dienst kann nicht gestartet werden. Der Dienst ist deaktiviert, der Dienst ist bereits am starten oder die Anmelde Informationen vom PriviRaService - Dienst stimmen nicht weil der Benutzername nicht vorhanden ist oder das Passwort falsch ist.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            MsgBox("PriviRaService Überwachungsdienst kann nicht gestartet werden. Dienst ist deaktiviert, der Dienst ist bereits am starten oder die Anmelde Informationen vom PriviRaService - Dienst stimmen nicht weil der Benutzername nicht vorhanden ist oder das Passwort falsch ist.", MsgBoxStyle.Information, "PriviRa Überwachungsdienst")
        End If
    End Sub

    ''' <summary>
    ''' Pauses the service and waits up to 8000 ms for Paused; afterwards only Resume and Stop stay
    ''' usable.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim scDienst As New ServiceController

        For Each scDienst In ServiceController.GetServices
            If scDienst.DisplayName = "PriviRaService" Then

                ' The pause is only attempted when CanStop is true; otherwise a message says the
                ' service cannot be controlled.
                If scDienst.CanStop = True Then

                    scDienst.Pause()
                    scDienst.WaitForStatus(ServiceControllerStatus.Paused, TimeSpan.FromMilliseconds(8000))
                    Button3.Enabled = True
                    Button4.Enabled = False
                    Button5.Enabled = True
                    Label4.Text = scDienst.Status.ToString
                Else

                    MsgBox("PriviRa Überwachungsdienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "PriviRa Überwachungsdienst stoppen")

                End If

            End If
        Next


    End Sub

    ''' <summary>
    ''' Stops the service, waits up to 8000 ms for Stopped, and then leaves only Start usable.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click


        Dim scDienst As New ServiceController

        For Each scDienst In ServiceController.GetServices
            If scDienst.DisplayName = "PriviRaService" Then

                If scDienst.CanStop = True Then

                    scDienst.Stop()
                    scDienst.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))
                    Button3.Enabled = True
                    Button4.Enabled = False
                    Button5.Enabled = False
                    Label4.Text = scDienst.Status.ToString
                    ' Reached only after WaitForStatus returns; a timeout throws before this call.
                    DienstDateienTempDelet()
                Else

                    ' Without stop permission the refusal is both logged and shown.
                    SaveLogFile(sFileLogSet, Now & ";" & "PriviRaService" & ";" & "PriviRaService Überwachungsdienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

                    MsgBox("PriviRaService Überwachungsdienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu verwalten.", MsgBoxStyle.Information, "PriviRa Überwachungsdienst stoppen")

                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Each tick adds 1 to ProgressBar1; starting from 0 the scan runs on the 100th tick. When the
    ''' service is found the buttons follow its status: Running allows Pause and Stop, Paused allows
    ''' Resume and Stop, Stopped allows only Start; then the bar is reset and Timer1 stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Value += 1
        If ProgressBar1.Value >= 100 Then
            Dim scDienst As New ServiceController
            For Each scDienst In ServiceController.GetServices
                If scDienst.DisplayName = "PriviRaService" Then
                    Button1.Enabled = False
                    Button2.Enabled = True
                    Label4.Text = scDienst.Status.ToString
                    If scDienst.Status = ServiceControllerStatus.Running Then
                        Button3.Enabled = False
                        Button4.Enabled = True
                        Button5.Enabled = True
                    End If
                    If scDienst.Status = ServiceControllerStatus.Paused Then
                        Button3.Enabled = True
                        Button4.Enabled = False
                        Button5.Enabled = True
                    End If
                    If scDienst.Status = ServiceControllerStatus.Stopped Then
                        Button3.Enabled = True
                        Button4.Enabled = False
                        Button5.Enabled = False
                    End If

                    ProgressBar1.Value = 0
                    Timer1.Enabled = False
                    Exit For
                Else
                    Button1.Enabled = True
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    Button5.Enabled = False
                    Label4.Text = "Nicht installiert"
                    ProgressBar1.Value = 0
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Repeats Timer1's scan after uninstalling, with the stop condition moved: a match resets the
    ''' bar and leaves Timer2 running, while the branch for non-matching services switches it off.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ProgressBar1.Value += 1
        If ProgressBar1.Value >= 100 Then
            Dim scDienst As New ServiceController
            For Each scDienst In ServiceController.GetServices
                If scDienst.DisplayName = "PriviRaService" Then
                    Button1.Enabled = False
                    Button2.Enabled = True
                    Label4.Text = scDienst.Status.ToString
                    If scDienst.Status = ServiceControllerStatus.Running Then
                        Button3.Enabled = False
                        Button4.Enabled = True
                        Button5.Enabled = True
                    End If
                    If scDienst.Status = ServiceControllerStatus.Paused Then
                        Button3.Enabled = True
                        Button4.Enabled = False
                        Button5.Enabled = True
                    End If
                    If scDienst.Status = ServiceControllerStatus.Stopped Then
                        Button3.Enabled = True
                        Button4.Enabled = False
                        Button5.Enabled = False
                    End If
                    ProgressBar1.Value = 0
                    Exit For
                Else
                    Button1.Enabled = True
                    Button2.Enabled = False
                    Button3.Enabled = False
                    Button4.Enabled = False
                    Button5.Enabled = False
                    Label4.Text = "Nicht installiert"
                    ProgressBar1.Value = 0
                    Timer2.Enabled = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Empty handler; the username is saved in the Validated handler below.
    ''' </summary>
    Private Sub TextBoxUsername_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxUsername.LostFocus

    End Sub


    ''' <summary>
    ''' Saves the username only when it differs from sLine_setAppFile21, then updates that field so
    ''' leaving the box again without edits writes and logs nothing. Field N is saved with N - 1 as
    ''' Text_Save's third argument: 21 with 20, 22 with 21, up to 28 with 27.
    ''' </summary>
    Private Sub TextBoxUsername_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxUsername.Validated

        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile21 <> TextBoxUsername.Text Then
                Text_Save(TextBoxUsername.Text, sFileAppSet, 20)
                sLine_setAppFile21 = TextBoxUsername.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Benutzername wurde geändert, jetzt neu <" & TextBoxUsername.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub

    Private Sub TextBoxPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPassword.LostFocus

    End Sub

    Private Sub TextBoxPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPassword.TextChanged

    End Sub

    ''' <summary>
    ''' The log entry records only that the password changed, not its value.
    ''' </summary>
    Private Sub TextBoxPassword_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPassword.Validated

        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile22 <> TextBoxPassword.Text Then
                Text_Save(TextBoxPassword.Text, sFileAppSet, 21)
                sLine_setAppFile22 = TextBoxPassword.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Passwort wurde geändert.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub


    ''' <summary>
    ''' Clicking widens the box to 286 so the full address is visible; a double-click or leaving the
    ''' box shrinks it back to 140.
    ''' </summary>
    Private Sub TextBoxAbsender_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.Click
        TextBoxAbsender.Cursor = Cursors.IBeam
        TextBoxAbsender.Width = 286
    End Sub

    Private Sub TextBoxAbsender_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.DoubleClick
        TextBoxAbsender.Width = 140
    End Sub

    ''' <summary>
    ''' Saving happens here on LostFocus rather than Validated, and only after CheckEMail accepts
    ''' the text. A rejected address is replaced by a fixed default text and the method returns
    ''' before writing anything.
    ''' </summary>
    Private Sub TextBoxAbsender_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.LostFocus
        TextBoxAbsender.Width = 140
        If CheckEMail(TextBoxAbsender.Text) = False Then
            MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
            TextBoxAbsender.Text = "Absenderadresse@beispiel.ch"
            Exit Sub
        End If

        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile23 <> TextBoxAbsender.Text Then
                Text_Save(TextBoxAbsender.Text, sFileAppSet, 22)
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Absenderadresse wurde geändert, jetzt neu <" & TextBoxAbsender.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If


    End Sub

    ''' <summary>
    ''' The cursor hints at the width state: SizeWE while narrow, IBeam once widened.
    ''' </summary>
    Private Sub TextBoxAbsender_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.MouseHover
        If TextBoxAbsender.Width = 286 Then
            TextBoxAbsender.Cursor = Cursors.IBeam
        Else
            TextBoxAbsender.Cursor = Cursors.SizeWE
        End If

    End Sub

    Private Sub TextBoxAbsender_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.TextChanged

    End Sub

    Private Sub TextBoxAbsender_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAbsender.Validated

    End Sub

    Private Sub TextBoxForm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxForm.LostFocus

    End Sub

    Private Sub TextBoxForm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxForm.TextChanged

    End Sub

    ''' <summary>
    ''' Saves the display name under the same compare-then-cache rule as the username, with 23 as
    ''' the third argument.
    ''' </summary>
    Private Sub TextBoxForm_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxForm.Validated


        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile24 <> TextBoxForm.Text Then
                Text_Save(TextBoxForm.Text, sFileAppSet, 23)
                sLine_setAppFile24 = TextBoxForm.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Anzeigename wurde geändert, jetzt neu <" & TextBoxForm.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Same compare-then-cache rule for the subject line, with 24 as the third argument.
    ''' </summary>
    Private Sub TextBoxBetreff_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxBetreff.Validated


        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile25 <> TextBoxBetreff.Text Then
                Text_Save(TextBoxBetreff.Text, sFileAppSet, 24)
                sLine_setAppFile25 = TextBoxBetreff.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Betreff wurde geändert, jetzt neu <" & TextBoxBetreff.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Same rule for the message text, with 25 as the third argument; the full new text goes into
    ''' the log entry.
    ''' </summary>
    Private Sub TextBoxNachrichtentext_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNachrichtentext.Validated

        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile26 <> TextBoxNachrichtentext.Text Then
                Text_Save(TextBoxNachrichtentext.Text, sFileAppSet, 25)
                sLine_setAppFile26 = TextBoxNachrichtentext.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Nachrichtentext wurde geändert, jetzt neu <" & TextBoxNachrichtentext.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Same widen-on-click behaviour as TextBoxAbsender, with widths 254 and 71.
    ''' </summary>
    Private Sub TextBoxEmailserver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEmailserver.Click
        TextBoxEmailserver.Cursor = Cursors.IBeam
        TextBoxEmailserver.Width = 254
    End Sub

    Private Sub TextBoxEmailserver_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEmailserver.DoubleClick
        TextBoxEmailserver.Width = 71
    End Sub

    Private Sub TextBoxEmailserver_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEmailserver.LostFocus
        TextBoxEmailserver.Width = 71
    End Sub

    Private Sub TextBoxEmailserver_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEmailserver.MouseHover
        If TextBoxEmailserver.Width = 254 Then
            TextBoxEmailserver.Cursor = Cursors.IBeam
        Else
            TextBoxEmailserver.Cursor = Cursors.SizeWE
        End If
    End Sub


    ''' <summary>
    ''' Saves the server name with 26 as the third argument, cached in sLine_setAppFile27.
    ''' </summary>
    Private Sub TextBoxEmailserver_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxEmailserver.Validated

        If IO.File.Exists(sFileAppSet) = True Then
            If sLine_setAppFile27 <> TextBoxEmailserver.Text Then
                Text_Save(TextBoxEmailserver.Text, sFileAppSet, 26)
                sLine_setAppFile27 = TextBoxEmailserver.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Emailserver wurde geändert, jetzt neu <" & TextBoxEmailserver.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub


    ''' <summary>
    ''' Only character codes 48 to 57 (the digits 0 to 9) and 8 (Backspace) reach the box; setting
    ''' Handled drops every other typed character.
    ''' </summary>
    Private Sub TextBoxPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPort.KeyPress

        If Asc(e.KeyChar) < 48 OrElse Asc(e.KeyChar) > 57 Then
            If Asc(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        End If


    End Sub

    Private Sub TextBoxPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPort.TextChanged

    End Sub

    ''' <summary>
    ''' Text longer than one character is normalised: FormatNumber with 0 decimals and no grouping
    ''' turns "0587" into "587" and keeps "25000" without separators; non-numeric text becomes ""
    ''' and then the default "25". Empty or one-character text is saved as it stands.
    ''' </summary>
    Private Sub TextBoxPort_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPort.Validated
        If Len(TextBoxPort.Text) > 1 Then
            TextBoxPort.Text = If(IsNumeric(TextBoxPort.Text), FormatNumber(TextBoxPort.Text, 0, TriState.False, TriState.UseDefault, TriState.False), "")

            If TextBoxPort.Text = "" Then
                TextBoxPort.Text = "25"
            Else

            End If
        Else

        End If


        If IO.File.Exists(sFileAppSet) = True Then

            ' The comparison uses the normalised text, so typing "0587" while "587" is cached
            ' writes and logs nothing.
            If sLine_setAppFile28 <> TextBoxPort.Text Then

                Text_Save(TextBoxPort.Text, sFileAppSet, 27)
                sLine_setAppFile28 = TextBoxPort.Text
                SaveLogFile(sFileLogSet, Now & ";" & "Emaileinstellung" & ";" & "Anschluss wurde geändert, jetzt neu <" & TextBoxPort.Text & ">.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            Else

            End If

        Else

            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter as TextBoxPort; this handler does not save the value.
    ''' </summary>
    Private Sub TextBoxTimeout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxTimeout.KeyPress

        Dim KeyAscii As Integer = Asc(e.KeyChar)
        If KeyAscii < 48 OrElse KeyAscii > 57 Then
            If KeyAscii <> 8 Then
                e.Handled = True
            End If
        End If

    End Sub

End Class
