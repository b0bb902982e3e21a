' Holds shared path variables and helper procedures used by the settings and list forms.
' DienstDateienTempDelet builds twenty recipient log paths from the sLine_setAppFile31–50
' prefixes. It then walks the installed Windows services, deletes the listed temporary files and
' creates or resets the error file, depending on the state of each service. Email builds and sends
' one SMTP message and reports the outcome only through a label and tooltip on frmEinstellung. The
' Listview_TextRead procedures fill a ListView from a semicolon-separated text file, one row per
' line, and use a flag field as the row's checked state.
Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.IO
Imports System.ServiceProcess
Imports System.DirectoryServices
Imports System.DirectoryServices.DirectoryEntry
Imports System.Security.Principal

''' <summary>
''' All fields are Public module members, so every form and procedure in the program reads and
''' writes the same values; nothing in this module gives the sLine_setAppFile prefixes a value.
''' </summary>
Module Module1

#Region "Variablen"

    ' Dienst Log Empfängerdateien
    Public sFileEmpfänger1_temp As String
    Public sFileEmpfänger2_temp As String
    Public sFileEmpfänger3_temp As String
    Public sFileEmpfänger4_temp As String
    Public sFileEmpfänger5_temp As String
    Public sFileEmpfänger6_temp As String
    Public sFileEmpfänger7_temp As String
    Public sFileEmpfänger8_temp As String
    Public sFileEmpfänger9_temp As String
    Public sFileEmpfänger10_temp As String
    Public sFileEmpfänger11_temp As String
    Public sFileEmpfänger12_temp As String
    Public sFileEmpfänger13_temp As String
    Public sFileEmpfänger14_temp As String
    Public sFileEmpfänger15_temp As String
    Public sFileEmpfänger16_temp As String
    Public sFileEmpfänger17_temp As String
    Public sFileEmpfänger18_temp As String
    Public sFileEmpfänger19_temp As String
    Public sFileEmpfänger20_temp As String

    ''' <summary>
    ''' Prefixes 31 to 50 pair one-to-one with recipient slots 1 to 20: slot N is built from
    ''' sLine_setAppFile(N+30). DienstDateienTempDelet reads them on every call, so they must hold
    ''' their values before it runs.
    ''' </summary>
    Public sLine_setAppFile31 As String
    Public sLine_setAppFile32 As String
    Public sLine_setAppFile33 As String
    Public sLine_setAppFile34 As String
    Public sLine_setAppFile35 As String
    Public sLine_setAppFile36 As String
    Public sLine_setAppFile37 As String
    Public sLine_setAppFile38 As String
    Public sLine_setAppFile39 As String
    Public sLine_setAppFile40 As String
    Public sLine_setAppFile41 As String
    Public sLine_setAppFile42 As String
    Public sLine_setAppFile43 As String
    Public sLine_setAppFile44 As String
    Public sLine_setAppFile45 As String
    Public sLine_setAppFile46 As String
    Public sLine_setAppFile47 As String
    Public sLine_setAppFile48 As String
    Public sLine_setAppFile49 As String
    Public sLine_setAppFile50 As String


#End Region

#Region "DIENST temp Meldungesdateien löschen wenn Dienst gestartet wird"
    ''' <summary>
    ''' Rebuilds the twenty recipient log paths and creates a FileInfo for every temporary file.
    ''' Then, inside the service loop, it deletes each file that exists and creates or resets the
    ''' error file sFileTaskman_event. There is no Try in this method, so any file-system exception
    ''' ends the loop and reaches the caller.
    ''' </summary>
    Public Sub DienstDateienTempDelet()
        'Kontrollfunktion Dienste
        Dim DienstKontrolFunk As New ServiceController

        ' Each recipient path is the application folder, a backslash, the matching prefix and a
        ' fixed suffix; with prefix X in sLine_setAppFile31, slot 1 becomes
        ' <StartupPath>\X_acs_log.txt.
        sFileEmpfänger1_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile31 & "_acs_log.txt"
        sFileEmpfänger2_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile32 & "_acs_log.txt"
        sFileEmpfänger3_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile33 & "_acs_log.txt"
        sFileEmpfänger4_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile34 & "_acs_log.txt"
        sFileEmpfänger5_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile35 & "_acs_log.txt"
        sFileEmpfänger6_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile36 & "_acs_log.txt"
        sFileEmpfänger7_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile37 & "_acs_log.txt"
        sFileEmpfänger8_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile38 & "_acs_log.txt"
        sFileEmpfänger9_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile39 & "_acs_log.txt"
        sFileEmpfänger10_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile40 & "_acs_log.txt"
        sFileEmpfänger11_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile41 & "_acs_log.txt"
        sFileEmpfänger12_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile42 & "_acs_log.txt"
        sFileEmpfänger13_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile43 & "_acs_log.txt"
        sFileEmpfänger14_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile44 & "_acs_log.txt"
        sFileEmpfänger15_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile45 & "_acs_log.txt"
        sFileEmpfänger16_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile46 & "_acs_log.txt"
        sFileEmpfänger17_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile47 & "_acs_log.txt"
        sFileEmpfänger18_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile48 & "_acs_log.txt"
        sFileEmpfänger19_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile49 & "_acs_log.txt"
        sFileEmpfänger20_temp = Application.StartupPath & "\" _
                    & sLine_setAppFile50 & "_acs_log.txt"
        ' These FileInfo objects are built once, before the loop. Exists is read from disk on
        ' first access and then cached, so later passes still see the first pass's value. The
        ' other paths (sFileApp_Set_tmp to sFileACSLog_Set_tmp, Datei_set_tmp) are not assigned in
        ' this module. They must be valid before the call, because a null or empty path makes the
        ' FileInfo constructor throw.
        Dim fileApp_Set_tmp As New System.IO.FileInfo(sFileApp_Set_tmp)
        Dim fileDienst_Set_tmp As New System.IO.FileInfo(sFileDienst_Set_tmp)
        Dim fileDatei_Set_tmp As New System.IO.FileInfo(Datei_set_tmp)
        Dim fileOrdner_Set_tmp As New System.IO.FileInfo(sFileOrdner_Set_tmp)
        Dim fileLaufwerk_Set_tmp As New System.IO.FileInfo(sFileLaufwerk_Set_tmp)
        Dim fileNetzwerk_Set_tmp As New System.IO.FileInfo(sFileNetzwerk_Set_tmp)
        Dim fileCPU_Set_tmp As New System.IO.FileInfo(sFileCPU_Set_tmp)
        Dim fileMemory_Set_tmp As New System.IO.FileInfo(sFileMemory_Set_tmp)
        Dim fileConnect_Set_tmp As New System.IO.FileInfo(sFileConnect_Set_tmp)
        Dim fileDateisystem_Set_tmp As New System.IO.FileInfo(sFileDateisystem_Set_tmp)
        Dim fileAlertLine_Set_tmp As New System.IO.FileInfo(sFileAlertLine_Set_tmp)
        Dim fileACSLog_Set_tmp As New System.IO.FileInfo(sFileACSLog_Set_tmp)
        ' These depend on the recipient paths assigned just above, so those assignments must stay
        ' ahead of these lines.
        Dim fileEmpfänger1_tmp As New System.IO.FileInfo(sFileEmpfänger1_temp)
        Dim fileEmpfänger2_tmp As New System.IO.FileInfo(sFileEmpfänger2_temp)
        Dim fileEmpfänger3_tmp As New System.IO.FileInfo(sFileEmpfänger3_temp)
        Dim fileEmpfänger4_tmp As New System.IO.FileInfo(sFileEmpfänger4_temp)
        Dim fileEmpfänger5_tmp As New System.IO.FileInfo(sFileEmpfänger5_temp)
        Dim fileEmpfänger6_tmp As New System.IO.FileInfo(sFileEmpfänger6_temp)
        Dim fileEmpfänger7_tmp As New System.IO.FileInfo(sFileEmpfänger7_temp)
        Dim fileEmpfänger8_tmp As New System.IO.FileInfo(sFileEmpfänger8_temp)
        Dim fileEmpfänger9_tmp As New System.IO.FileInfo(sFileEmpfänger9_temp)
        Dim fileEmpfänger10_tmp As New System.IO.FileInfo(sFileEmpfänger10_temp)
        Dim fileEmpfänger11_tmp As New System.IO.FileInfo(sFileEmpfänger11_temp)
        Dim fileEmpfänger12_tmp As New System.IO.FileInfo(sFileEmpfänger12_temp)
        Dim fileEmpfänger13_tmp As New System.IO.FileInfo(sFileEmpfänger13_temp)
        Dim fileEmpfänger14_tmp As New System.IO.FileInfo(sFileEmpfänger14_temp)
        Dim fileEmpfänger15_tmp As New System.IO.FileInfo(sFileEmpfänger15_temp)
        Dim fileEmpfänger16_tmp As New System.IO.FileInfo(sFileEmpfänger16_temp)
        Dim fileEmpfänger17_tmp As New System.IO.FileInfo(sFileEmpfänger17_temp)
        Dim fileEmpfänger18_tmp As New System.IO.FileInfo(sFileEmpfänger18_temp)
        Dim fileEmpfänger19_tmp As New System.IO.FileInfo(sFileEmpfänger19_temp)
        Dim fileEmpfänger20_tmp As New System.IO.FileInfo(sFileEmpfänger20_temp)

        ' Every service whose display name is not PriviRaService enters the Else branch, so the
        ' deletions and log reset can run once per installed service. File.Delete does not throw
        ' when an earlier pass has already removed the file.
        For Each DienstKontrolFunk In System.ServiceProcess.ServiceController.GetServices
            ' Matches on DisplayName, not ServiceName, and only an exact match takes this branch.
            If DienstKontrolFunk.DisplayName = "PriviRaService" Then


                ' While the service is running or paused nothing is done for this entry; the
                ' temporary files and the error file are left as they are.
                If DienstKontrolFunk.Status = ServiceProcess.ServiceControllerStatus.Running Then

                End If

                If DienstKontrolFunk.Status = ServiceProcess.ServiceControllerStatus.Paused Then

                End If

                ' Cleanup for the matching service happens only in the Stopped state;
                ' StartPending, StopPending and the other transitional states fall through without
                ' any action.
                If DienstKontrolFunk.Status = ServiceProcess.ServiceControllerStatus.Stopped Then


                    ' A file is deleted only when its cached Exists flag was true; File.Delete
                    ' throws for a read-only or locked file, and that exception leaves the method.
                    If fileApp_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileApp_Set_tmp)
                    End If

                    If fileDienst_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileDienst_Set_tmp)
                    End If

                    If fileDatei_Set_tmp.Exists Then
                        System.IO.File.Delete(Datei_set_tmp)
                    End If

                    If fileOrdner_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileOrdner_Set_tmp)
                    End If

                    If fileLaufwerk_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileLaufwerk_Set_tmp)
                    End If

                    If fileNetzwerk_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileNetzwerk_Set_tmp)
                    End If

                    If fileCPU_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileCPU_Set_tmp)
                    End If

                    If fileMemory_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileMemory_Set_tmp)
                    End If

                    If fileConnect_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileConnect_Set_tmp)
                    End If

                    If fileDateisystem_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileDateisystem_Set_tmp)
                    End If

                    If fileAlertLine_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileAlertLine_Set_tmp)
                    End If

                    If fileACSLog_Set_tmp.Exists Then
                        System.IO.File.Delete(sFileACSLog_Set_tmp)
                    End If


                    ' The twenty recipient logs follow the same pattern; a slot whose file was
                    ' never created is skipped.
                    If fileEmpfänger1_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger1_temp)
                    End If
                    If fileEmpfänger2_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger2_temp)
                    End If
                    If fileEmpfänger3_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger3_temp)
                    End If

                    If fileEmpfänger4_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger4_temp)
                    End If

                    If fileEmpfänger5_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger5_temp)
                    End If

                    If fileEmpfänger6_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger6_temp)
                    End If

                    If fileEmpfänger7_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger7_temp)
                    End If

                    If fileEmpfänger8_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger8_temp)
                    End If

                    If fileEmpfänger9_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger9_temp)
                    End If

                    If fileEmpfänger10_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger10_temp)
                    End If

                    If fileEmpfänger11_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger11_temp)
                    End If

                    If fileEmpfänger12_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger12_temp)
                    End If

                    If fileEmpfänger13_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger13_temp)
                    End If

                    If fileEmpfänger14_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger14_temp)
                    End If

                    If fileEmpfänger15_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger15_temp)
                    End If

                    If fileEmpfänger16_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger16_temp)
                    End If

                    If fileEmpfänger17_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger17_temp)
                    End If

                    If fileEmpfänger18_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger18_temp)
                    End If

                    If fileEmpfänger19_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger19_temp)
                    End If

                    If fileEmpfänger20_tmp.Exists Then
                        System.IO.File.Delete(sFileEmpfänger20_temp)
                    End If
                    ' Fehlerspeicher Dienst
                    Dim file_ACSFehler_Dienst As New System.IO.FileInfo(sFileTaskman_event)

                    ' The error file is not deleted like the others: a missing file is created
                    ' with a single line, and an existing file is passed to Text_Save together
                    ' with the argument 0.
                    If Not file_ACSFehler_Dienst.Exists Then
                        ' A StreamWriter given only a path creates the file in UTF-8; Close
                        ' flushes the line and releases the handle before a later pass opens the
                        ' same file again.
                        Dim sBox As New System.IO.StreamWriter(sFileTaskman_event)
                        sBox.WriteLine("Fehlerspeicher leer.")
                        sBox.Close()
                    Else
                        Text_Save("Fehlerspeicher geleert.", _
                            sFileTaskman_event, _
                            0)
                    End If
                End If


            Else
                ' Mirror of the Stopped branch, taken for every service whose display name
                ' differs, with the same deletion order and the same error-file handling.
                If fileApp_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileApp_Set_tmp)
                End If

                If fileDienst_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileDienst_Set_tmp)
                End If

                If fileDatei_Set_tmp.Exists Then
                    System.IO.File.Delete(Datei_set_tmp)
                End If

                If fileOrdner_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileOrdner_Set_tmp)
                End If

                If fileLaufwerk_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileLaufwerk_Set_tmp)
                End If

                If fileNetzwerk_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileNetzwerk_Set_tmp)
                End If

                If fileCPU_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileCPU_Set_tmp)
                End If

                If fileMemory_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileMemory_Set_tmp)
                End If

                If fileConnect_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileConnect_Set_tmp)
                End If

                If fileDateisystem_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileDateisystem_Set_tmp)
                End If

                If fileAlertLine_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileAlertLine_Set_tmp)
                End If

                If fileACSLog_Set_tmp.Exists Then
                    System.IO.File.Delete(sFileACSLog_Set_tmp)
                End If


                If fileEmpfänger1_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger1_temp)
                End If
                If fileEmpfänger2_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger2_temp)
                End If
                If fileEmpfänger3_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger3_temp)
                End If

                If fileEmpfänger4_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger4_temp)
                End If

                If fileEmpfänger5_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger5_temp)
                End If

                If fileEmpfänger6_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger6_temp)
                End If

                If fileEmpfänger7_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger7_temp)
                End If

                If fileEmpfänger8_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger8_temp)
                End If

                If fileEmpfänger9_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger9_temp)
                End If

                If fileEmpfänger10_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger10_temp)
                End If

                If fileEmpfänger11_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger11_temp)
                End If

                If fileEmpfänger12_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger12_temp)
                End If

                If fileEmpfänger13_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger13_temp)
                End If

                If fileEmpfänger14_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger14_temp)
                End If

                If fileEmpfänger15_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger15_temp)
                End If

                If fileEmpfänger16_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger16_temp)
                End If

                If fileEmpfänger17_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger17_temp)
                End If

                If fileEmpfänger18_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger18_temp)
                End If

                If fileEmpfänger19_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger19_temp)
                End If

                If fileEmpfänger20_tmp.Exists Then
                    System.IO.File.Delete(sFileEmpfänger20_temp)
                End If
                ' Fehlerspeicher Dienst
                Dim file_ACSFehler_Dienst_01 As New System.IO.FileInfo(sFileTaskman_event)

                ' A new FileInfo is made on each pass, so this Exists reflects the current disk
                ' state. Trace with three services taking this branch and no error file present:
                ' the first pass creates the file with one line, and the second and third passes
                ' find it and call Text_Save.
                If Not file_ACSFehler_Dienst_01.Exists Then
                    Dim sBox1 As New System.IO.StreamWriter(sFileTaskman_event)
                    sBox1.WriteLine("Fehlerspeicher leer.")
                    sBox1.Close()
                Else
                    Text_Save("Fehlerspeicher geleert.", _
                        sFileTaskman_event, _
                        0)
                End If

            End If

        Next


    End Sub

#End Region

#Region "E-Mail Versand übers Netzwerk - frmEinstellung"
    ''' <summary>
    ''' Sends one SMTP message with user-name and password credentials. The result appears only on
    ''' frmEinstellung's LabelSelectText and ToolTip1, which show the recipient text in green on
    ''' success or red on failure. No exception leaves the method.
    ''' </summary>
    Public Sub Email(ByVal Absender As String, _
                     ByVal Form As String, _
                     ByVal Empfänger As String, _
                     ByVal Betreff As String, _
                     ByVal Nachrichtentext As String, _
                     ByVal Priority As String, _
                     ByVal Emailserver As String, _
                     ByVal Port As Integer, _
                     ByVal Timeout As Integer, _
                     ByVal Username As String, _
                     ByVal Password As String)

        'E-Mail
        Dim MailMessage As New System.Net.Mail.MailMessage
        ' Declared without New and created only after the message is fully built, so a failure
        ' while building (bad address, missing log file) skips the connection attempt.
        Dim SmtpClient As System.Net.Mail.SmtpClient

        Try
            With MailMessage

                ' Absender is the address and Form the display name; a malformed address throws
                ' FormatException, which the Catch turns into the red failure state.
                .From = _
                    New System.Net.Mail.MailAddress(Absender, Form)
                ' To.Add takes a string, so Empfänger may hold several addresses separated by
                ' commas; a null or empty value throws before anything is sent.
                .To.Add(Empfänger)
                .Subject = Betreff
                .Body = Nachrichtentext
                'Priorität
                If Priority = "Hoch" Then
                    ' Priority is matched against exact German strings: Hoch maps to High, Niedrig
                    ' to Low, and Normal or an empty string to Normal. Any other text matches none
                    ' of the checks and leaves the MailMessage default, which is Normal.
                    .Priority = System.Net.Mail.MailPriority.High
                End If

                If Priority = "Niedrig" Then
                    .Priority = System.Net.Mail.MailPriority.Low
                End If

                If Priority = "Normal" Then
                    .Priority = System.Net.Mail.MailPriority.Normal
                End If

                If Priority = "" Then
                    .Priority = System.Net.Mail.MailPriority.Normal
                End If

                ' Protokoll anhängen
                If frmEinstellung.CheckBox5.Checked = True Then
                    ' When the checkbox is ticked, acs_log.dat is copied over acs_log.txt
                    ' (overwrite True) and the copy is attached, so the recipient receives a .txt
                    ' file while the .dat file stays untouched. A missing acs_log.dat makes Copy
                    ' throw, and the mail is reported as failed.
                    System.IO.File.Copy(Application.StartupPath & _
                    "\acs_log.dat", _
                    Application.StartupPath & _
                    "\acs_log.txt", _
                    True)
                    ' The attachment reads acs_log.txt and holds it until the message is disposed
                    ' in Finally.
                    .Attachments.Add(New System.Net.Mail.Attachment( _
                        Application.StartupPath & _
                        "\acs_log.txt"))
                End If
            End With
            ' EnableSsl is left at its default of False, so the session is plain SMTP on the given
            ' port.
            SmtpClient = New System.Net.Mail.SmtpClient(Emailserver)
            ' Port and Timeout are passed on as given; Timeout is in milliseconds.
            SmtpClient.Port = Port
            SmtpClient.Timeout = Timeout
            ' Credentials are set on every call, even when Username and Password are empty
            ' strings.
            SmtpClient.Credentials = _
                New System.Net.NetworkCredential( _
                    Username, _
                    Password)
            ' Send blocks the calling thread until the server answers or Timeout elapses; a
            ' timeout or rejection raises SmtpException, which lands in the Catch.
            SmtpClient.Send(MailMessage)

            ' On success the label shows the recipient string rather than a status text; the
            ' colour and the tooltip carry the status.
            frmEinstellung.LabelSelectText.Text = Empfänger
            frmEinstellung.LabelSelectText.ForeColor = Color.Green
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.LabelSelectText, "Test E-Mail erfolgreich gesendet.")
        Catch ex As Exception

            ' Every exception ends here, whether it comes from address parsing, the log copy or
            ' the send itself. Its message is discarded, so only the red label and the tooltip
            ' show that the send failed.
            frmEinstellung.LabelSelectText.Text = Empfänger
            frmEinstellung.LabelSelectText.ForeColor = Color.Red
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.LabelSelectText, "Test E-Mail konnte nicht gesendet werden!.")
        Finally
            ' Disposing the message also disposes its attachments, which releases acs_log.txt;
            ' this runs whether the send succeeded or not.
            MailMessage.Dispose()
        End Try
    End Sub

#End Region

#Region "Listview - Text einlesen (frmListen)"
    ''' <summary>
    ''' Fills Lv from a text file with one row per line and six semicolon-separated fields. Field 0
    ''' becomes the item text and fields 1 to 5 become subitems. Field 5 is also parsed as the row's
    ''' checked state, so it appears both as a column and as the checkbox.
    ''' </summary>
    Public Sub Listview_TextRead(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        ' Clearing happens before the file check, so a missing file leaves an empty list rather
        ' than the previous rows.
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                ' ReadAllLines returns an empty array for an empty file; UBound is then -1 and the
                ' loop body never runs.
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    ' Example: the line A;B;C;D;E;True splits into six fields, A becomes the item
                    ' text, B to E and True become subitems, and the row is checked. Fields after
                    ' the sixth are ignored. A line with fewer than six fields, including an empty
                    ' line, makes sitems(5) throw IndexOutOfRangeException.
                    sitems = Split(Zeile, ";")


                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))

                    ' Convert.ToBoolean accepts only True or False, ignoring case and surrounding
                    ' spaces; any other text, such as 1 or yes, throws FormatException.
                    ItemChecked = Convert.ToBoolean(sitems(5))
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked
                Next i
            End If
        Catch e As Exception
            ' Any error stops reading at the failing line, rows added before it stay in the list,
            ' and the message appears in a box titled Info.
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub
    ''' <summary>
    ''' Same six-field layout as Listview_TextRead, but field 5 also picks the row icon from Lv's
    ''' image list: index 0 for a true flag, index 1 otherwise.
    ''' </summary>
    Public Sub Listview_TextRead_Netzwerk(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    sitems = Split(Zeile, ";")

                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))

                    ItemChecked = Convert.ToBoolean(sitems(5))
                    ' Field 5 has already passed Convert.ToBoolean, so it holds True or False
                    ' text; the comparison converts it to Boolean and picks image 0 for True and
                    ' image 1 for False.
                    If sitems(5) = True Then
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 0
                    Else
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 1
                    End If
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked

                Next i
            End If
        Catch e As Exception
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub

    ''' <summary>
    ''' Behaves like Listview_TextRead_Netzwerk: six fields, and field 5 drives both the icon and
    ''' the checkbox.
    ''' </summary>
    Public Sub Listview_TextRead_Dateisystem(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    sitems = Split(Zeile, ";")

                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))

                    ItemChecked = Convert.ToBoolean(sitems(5))
                    If sitems(5) = True Then
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 0
                    Else
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 1
                    End If
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked

                Next i
            End If
        Catch e As Exception
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub

    ''' <summary>
    ''' Reads ten fields per line: field 0 is the item text, fields 1 to 9 are subitems, and field 9
    ''' sets both the icon and the checked state. A line with fewer than ten fields throws at
    ''' sitems(9), which ends the load.
    ''' </summary>
    Public Sub Listview_TextRead_Laufwerk(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    sitems = Split(Zeile, ";")

                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(6))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(7))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(8))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(9))

                    ' Here the icon is chosen before Convert.ToBoolean runs, so a flag that fails
                    ' conversion leaves the row in the list without its checked state set.
                    If sitems(9) = True Then
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 0
                    Else
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 1
                    End If
                    ItemChecked = Convert.ToBoolean(sitems(9))
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked
                Next i
            End If
        Catch e As Exception
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub

    ''' <summary>
    ''' Same ten-field layout and flag handling as Listview_TextRead_Laufwerk.
    ''' </summary>
    Public Sub Listview_TextRead_Ordner(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    sitems = Split(Zeile, ";")

                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(6))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(7))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(8))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(9))

                    If sitems(9) = True Then
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 0
                    Else
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 1
                    End If
                    ItemChecked = Convert.ToBoolean(sitems(9))
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked
                Next i
            End If
        Catch e As Exception
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub

    ''' <summary>
    ''' Same ten-field layout as the drive and folder readers; field 9 is the flag for both the icon
    ''' and the checkbox.
    ''' </summary>
    Public Sub Listview_TextRead_Datei(ByVal Lv As ListView, _
                                 ByVal sDateiRead As String)

        Dim ItemChecked As Boolean

        Dim Zeile As String
        Dim Zeile2() As String
        Dim i As Integer
        Lv.Items.Clear()
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                Zeile2 = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(Zeile2)
                    Zeile = Zeile2(i)
                    ' an den trennparameter wird die Zeile gesplitetet
                    Dim sitems() As String
                    sitems = Split(Zeile, ";")

                    Lv.Items.Add(sitems(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(1))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(2))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(3))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(4))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(5))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(6))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(7))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(8))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sitems(9))

                    If sitems(9) = True Then
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 0
                    Else
                        Lv.Items(Lv.Items.Count - 1).ImageIndex = 1
                    End If
                    ItemChecked = Convert.ToBoolean(sitems(9))
                    Lv.Items(Lv.Items.Count - 1).Checked = ItemChecked
                Next i
            End If
        Catch e As Exception
            ' As in the other readers, rows added before the failing line remain, and the loop
            ' does not resume after the message box.
            MessageBox.Show(e.Message.ToString, "Info")

        End Try

    End Sub
#End Region

End Module
