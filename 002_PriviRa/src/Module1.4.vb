' Loads the program's saved settings from several text files into module-level globals, and stops
' or restarts two Windows services found by display name. appset_read and alert_new_read read
' their files by position, one line per global, so the order of lines in each file is what gives
' each value its meaning. alert_new_read writes a default German alert text file when none exists.
' The service routines go through every installed service, act on the one whose display name
' matches, update buttons and labels on frmEinstellung, and write log entries that frmLog shows.
' The three monitor readers split semicolon-separated lines into globals.
Imports System.Management
Imports System.ServiceProcess
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Reflection.Emit
Imports System.Security.Cryptography
Imports System.DirectoryServices


Partial Module Module1

    ''' <summary>
    ''' Reads sFileAppSet strictly by position: the Nth line of the file goes to sLine_setAppFileN,
    ''' for N from 1 to 161. Inserting or removing one line in the file therefore shifts every later
    ''' value into the wrong global, and a text line can land where a Boolean is expected. Lines
    ''' beyond 161 are ignored.
    ''' </summary>
    Sub appset_read()
        ' A line that cannot be converted by the CType calls below raises the exception to the
        ' caller. The Finally block still closes the reader.
        Dim read1 As StreamReader = New StreamReader(sFileAppSet)
        Try
        sLine_setAppFile1 = read1.ReadLine
        sLine_setAppFile2 = read1.ReadLine
        sLine_setAppFile3 = read1.ReadLine
        sLine_setAppFile4 = read1.ReadLine
        sLine_setAppFile5 = read1.ReadLine
        sLine_setAppFile6 = read1.ReadLine
        sLine_setAppFile7 = read1.ReadLine
        sLine_setAppFile8 = read1.ReadLine
        sLine_setAppFile9 = read1.ReadLine
        sLine_setAppFile10 = read1.ReadLine
        sLine_setAppFile11 = read1.ReadLine
        sLine_setAppFile12 = read1.ReadLine
        sLine_setAppFile13 = read1.ReadLine
        sLine_setAppFile14 = read1.ReadLine
        sLine_setAppFile15 = read1.ReadLine
        sLine_setAppFile16 = read1.ReadLine
        sLine_setAppFile17 = read1.ReadLine
        sLine_setAppFile18 = read1.ReadLine
        sLine_setAppFile19 = read1.ReadLine
        sLine_setAppFile20 = read1.ReadLine
        sLine_setAppFile21 = read1.ReadLine
        sLine_setAppFile22 = read1.ReadLine
        sLine_setAppFile23 = read1.ReadLine
        sLine_setAppFile24 = read1.ReadLine
        sLine_setAppFile25 = read1.ReadLine
        sLine_setAppFile26 = read1.ReadLine
        sLine_setAppFile27 = read1.ReadLine
        sLine_setAppFile28 = read1.ReadLine
        sLine_setAppFile29 = read1.ReadLine
        sLine_setAppFile30 = read1.ReadLine
        sLine_setAppFile31 = read1.ReadLine
        sLine_setAppFile32 = read1.ReadLine
        sLine_setAppFile33 = read1.ReadLine
        sLine_setAppFile34 = read1.ReadLine
        sLine_setAppFile35 = read1.ReadLine
        sLine_setAppFile36 = read1.ReadLine
        sLine_setAppFile37 = read1.ReadLine
        sLine_setAppFile38 = read1.ReadLine
        sLine_setAppFile39 = read1.ReadLine
        sLine_setAppFile40 = read1.ReadLine
        ' From sLine_setAppFile59 through sLine_setAppFile148 the values come in ten groups of
        ' nine: one text value kept as read, followed by eight flags converted to Boolean. A new
        ' group must keep that shape, or every later value lands in the wrong global.
        sLine_setAppFile41 = read1.ReadLine
        sLine_setAppFile42 = read1.ReadLine
        sLine_setAppFile43 = read1.ReadLine
        sLine_setAppFile44 = read1.ReadLine
        sLine_setAppFile45 = read1.ReadLine
        sLine_setAppFile46 = read1.ReadLine
        sLine_setAppFile47 = read1.ReadLine
        sLine_setAppFile48 = read1.ReadLine
        sLine_setAppFile49 = read1.ReadLine
        sLine_setAppFile50 = read1.ReadLine
        sLine_setAppFile51 = read1.ReadLine
        ' VB's CType from String to Integer parses the text as a number and then rounds it. "12"
        ' gives 12, "3.6" gives 4 and "2.5" gives 2 (round half to even), while text that is not a
        ' number raises an exception.
        sLine_setAppFile52 = CType(read1.ReadLine, Integer)
        sLine_setAppFile53 = read1.ReadLine
        sLine_setAppFile54 = read1.ReadLine
        sLine_setAppFile55 = read1.ReadLine
        sLine_setAppFile56 = read1.ReadLine
        sLine_setAppFile57 = read1.ReadLine
        ' VB's CType from String to Boolean accepts "True" or "False" in any letter case, and also
        ' numeric text, where zero gives False and any other number gives True. So "1" gives True
        ' and "0" gives False.
        sLine_setAppFile58 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile59 = read1.ReadLine
        sLine_setAppFile60 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile61 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile62 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile63 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile64 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile65 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile66 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile67 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile68 = read1.ReadLine
        sLine_setAppFile69 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile70 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile71 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile72 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile73 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile74 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile75 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile76 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile77 = read1.ReadLine
        sLine_setAppFile78 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile79 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile80 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile81 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile82 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile83 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile84 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile85 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile86 = read1.ReadLine
        sLine_setAppFile87 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile88 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile89 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile90 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile91 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile92 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile93 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile94 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile95 = read1.ReadLine
        sLine_setAppFile96 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile97 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile98 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile99 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile100 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile101 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile102 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile103 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile104 = read1.ReadLine
        sLine_setAppFile105 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile106 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile107 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile108 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile109 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile110 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile111 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile112 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile113 = read1.ReadLine
        sLine_setAppFile114 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile115 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile116 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile117 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile118 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile119 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile120 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile121 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile122 = read1.ReadLine
        sLine_setAppFile123 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile124 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile125 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile126 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile127 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile128 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile129 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile130 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile131 = read1.ReadLine
        sLine_setAppFile132 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile133 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile134 = CType(read1.ReadLine, Boolean)
        ' After the ten groups the pattern changes: four text values, two flags, four text values,
        ' two more flags, and a final text value in sLine_setAppFile161.
        sLine_setAppFile135 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile136 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile137 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile138 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile139 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile140 = read1.ReadLine
        sLine_setAppFile141 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile142 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile143 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile144 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile145 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile146 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile147 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile148 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile149 = read1.ReadLine
        sLine_setAppFile150 = read1.ReadLine
        sLine_setAppFile151 = read1.ReadLine
        sLine_setAppFile152 = read1.ReadLine
        sLine_setAppFile153 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile154 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile155 = read1.ReadLine
        sLine_setAppFile156 = read1.ReadLine
        sLine_setAppFile157 = read1.ReadLine
        sLine_setAppFile158 = read1.ReadLine
        sLine_setAppFile159 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile160 = CType(read1.ReadLine, Boolean)
        sLine_setAppFile161 = read1.ReadLine

        Finally
            ' Runs whether the reads succeed or a conversion throws, so the settings file is
            ' released in both cases.
            read1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Counts carriage-return bytes (value 13) in the file and stores the count in the global
    ''' Lines. Line feeds are not counted. For example, "a" CR LF "b" CR LF gives 2, "a" CR LF "b"
    ''' gives 1, and a file that uses only LF line endings gives 0. The file is read in chunks of
    ''' 16384 bytes.
    ''' </summary>
    Sub FileLineCount_(ByVal Filename As String)
        Dim Buf(16384) As Byte
        Dim BytesRead As Integer, Position As Integer

        ' Lines is a shared global, so it is reset here before counting. Otherwise the result of
        ' an earlier call would be added to this one.
        Lines = 0
        Using FS As New FileStream(Filename, FileMode.Open, FileAccess.Read)
            Do
                ' Fills at most 16384 bytes. The buffer declared with (16384) holds 16385
                ' elements, so the last element is never filled.
                BytesRead = FS.Read(Buf, 0, 16384)

                Position = -1
                Do
                    ' The search starts just after the last hit, and the count stops it at
                    ' BytesRead. This keeps old bytes from a longer earlier chunk out of the
                    ' count. Example with BytesRead = 10 and a CR at index 4: the first search
                    ' covers indexes 0 to 9 and finds 4, and the next covers 5 to 9. When
                    ' BytesRead is 0 the count is 0, so the search returns -1 and the outer loop
                    ' ends.
                    Position = Array.IndexOf(Buf, CByte(13), Position + 1, BytesRead - Position - 1)
                    If Position >= 0 Then Lines += 1
                Loop Until Position < 0
            Loop Until BytesRead = 0
            FS.Close()
        End Using
    End Sub


    ''' <summary>
    ''' When sFileAlertLine_set is missing, writes 45 default alert texts and returns without
    ''' loading them. The sLine_setAlertFile globals then keep their earlier values until a later
    ''' call finds the file and reads it. Otherwise it reads the same 45 lines back by position into
    ''' sLine_setAlertFile0 through sLine_setAlertFile44.
    ''' </summary>
    Sub alert_new_read()

        Dim file As New System.IO.FileInfo(sFileAlertLine_set)
        If Not file.Exists Then
            Dim exist7 As StreamWriter = New StreamWriter(sFileAlertLine_set)
            ' Order matters: each alert is a heading line followed by its field labels and
            ' message, and the reader below maps this first written line to sLine_setAlertFile0,
            ' the next to 1, and so on. Adding or moving a line here shifts the meaning of every
            ' later global.
            exist7.WriteLine("PriviRa Alarmmeldung - Restartplan Fehler")
            exist7.WriteLine("Dienstname")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Startfehler, Dienst ist deaktiviert")
            exist7.WriteLine("PriviRa Alarmmeldung - Dienstüberwachung")
            exist7.WriteLine("Dienstname")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Dienst wird neu gestarte")
            exist7.WriteLine("PriviRa Alarmmeldung - Dateiüberwachung")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Dateiname")
            exist7.WriteLine("Wert Dateigrösse überschritten. Datei verkleinern oder maximalen Wert vergrössern.")
            exist7.WriteLine("PriviRa Alarmmeldung - Ordnerüberwachung")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Ordnername")
            exist7.WriteLine("Wert Ordnergrösse überschritten. Ordner verkleinern oder maximalen Wert vergrössern.")
            exist7.WriteLine("PriviRa Alarmmeldung - Laufwerküberwachung")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Laufwerkname")
            exist7.WriteLine("Wert unterschritten. Laufwerk freien Speicherplatz vergrössern oder den minimal Wert verkleinern.")
            exist7.WriteLine("PriviRa Alarmmeldung - Netzwerküberwachung")
            exist7.WriteLine("Überwachungsserver")
            exist7.WriteLine("Gerät HostIP-Adresse")
            exist7.WriteLine("Geräte Typ")
            exist7.WriteLine("Gerät offline!")
            exist7.WriteLine("PriviRa Alarmmeldung - Restartplan gestartet")
            exist7.WriteLine("Dienstname")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("Re-startplan gestartet")
            exist7.WriteLine("PriviRa Alarmmeldung - CPU Überwachung")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("CPUAuslastungMax")
            exist7.WriteLine("CPUAuslastungAktuell")
            exist7.WriteLine("PriviRa Alarmmeldung - RAM Überwachung")
            exist7.WriteLine("Rechnername")
            exist7.WriteLine("RAMVerfügbarMin")
            exist7.WriteLine("RAMVerfügbarAktuell")
            exist7.WriteLine("1.Warnmeldung - Laufwerküberwachung")
            exist7.WriteLine("2.Warnmeldung - Laufwerküberwachung")
            exist7.WriteLine("1.Warnmeldung - Ordnerüberwachung")
            exist7.WriteLine("2.Warnmeldung - Ordnerüberwachung")
            exist7.WriteLine("1.Warnmeldung - Dateiüberwachung")
            exist7.WriteLine("2.Warnmeldung - Dateiüberwachung")
            exist7.WriteLine("PriviRa2 - Systemprotokoll")
            exist7.WriteLine("Im Anhang das Systemprotokoll")
            exist7.Close()

        Else
            ' Each ReadLine fills the next global. If an edited file has fewer than 45 lines,
            ' ReadLine returns Nothing for the missing ones, so the remaining globals are set to
            ' Nothing.
            Dim read4 As StreamReader = New StreamReader(sFileAlertLine_set)
            sLine_setAlertFile0 = read4.ReadLine
            sLine_setAlertFile1 = read4.ReadLine
            sLine_setAlertFile2 = read4.ReadLine
            sLine_setAlertFile3 = read4.ReadLine
            sLine_setAlertFile4 = read4.ReadLine
            sLine_setAlertFile5 = read4.ReadLine
            sLine_setAlertFile6 = read4.ReadLine
            sLine_setAlertFile7 = read4.ReadLine
            sLine_setAlertFile8 = read4.ReadLine
            sLine_setAlertFile9 = read4.ReadLine
            sLine_setAlertFile10 = read4.ReadLine
            sLine_setAlertFile11 = read4.ReadLine
            sLine_setAlertFile12 = read4.ReadLine
            sLine_setAlertFile13 = read4.ReadLine
            sLine_setAlertFile14 = read4.ReadLine
            sLine_setAlertFile15 = read4.ReadLine
            sLine_setAlertFile16 = read4.ReadLine
            sLine_setAlertFile17 = read4.ReadLine
            sLine_setAlertFile18 = read4.ReadLine
            sLine_setAlertFile19 = read4.ReadLine
            sLine_setAlertFile20 = read4.ReadLine
            sLine_setAlertFile21 = read4.ReadLine
            sLine_setAlertFile22 = read4.ReadLine
            sLine_setAlertFile23 = read4.ReadLine
            sLine_setAlertFile24 = read4.ReadLine
            sLine_setAlertFile25 = read4.ReadLine
            sLine_setAlertFile26 = read4.ReadLine
            sLine_setAlertFile27 = read4.ReadLine
            sLine_setAlertFile28 = read4.ReadLine
            sLine_setAlertFile29 = read4.ReadLine
            sLine_setAlertFile30 = read4.ReadLine
            sLine_setAlertFile31 = read4.ReadLine
            sLine_setAlertFile32 = read4.ReadLine
            sLine_setAlertFile33 = read4.ReadLine
            sLine_setAlertFile34 = read4.ReadLine
            sLine_setAlertFile35 = read4.ReadLine
            sLine_setAlertFile36 = read4.ReadLine
            sLine_setAlertFile37 = read4.ReadLine
            sLine_setAlertFile38 = read4.ReadLine
            sLine_setAlertFile39 = read4.ReadLine
            sLine_setAlertFile40 = read4.ReadLine
            sLine_setAlertFile41 = read4.ReadLine
            sLine_setAlertFile42 = read4.ReadLine
            sLine_setAlertFile43 = read4.ReadLine
            sLine_setAlertFile44 = read4.ReadLine
            read4.Close()
        End If

    End Sub

    ''' <summary>
    ''' Reads only the first two lines of sFileUserSet into sLine_setUserFile1 and
    ''' sLine_setUserFile2 and ignores the rest. If the file has fewer lines, ReadLine returns
    ''' Nothing for the missing ones.
    ''' </summary>
    Sub user_set_read()
        Dim read2 As StreamReader = New StreamReader(sFileUserSet)
        sLine_setUserFile1 = read2.ReadLine
        sLine_setUserFile2 = read2.ReadLine
        read2.Close()
    End Sub

    ''' <summary>
    ''' Stops the service whose display name is exactly "PriviRaWebService", then records the result
    ''' in the log and on frmEinstellung. LinkLabel1 is disabled before the search, even when no
    ''' service matches. Every installed service is checked, so each match is handled.
    ''' </summary>
    Public Sub webdienst_beenden()
        frmEinstellung.LinkLabel1.Enabled = False
        Dim sc As New ServiceProcess.ServiceController
        Dim scs As ServiceProcess.ServiceController()
        Dim i As Integer
        scs = ServiceProcess.ServiceController.GetServices()

        For i = 0 To scs.Length - 1
            sc = scs(i)
            If sc.DisplayName = "PriviRaWebService" Then
                If sc.CanStop = True Then
                    sc.Stop()
                    ' Waits up to 8000 ms for the service to stop. If it has not stopped by then,
                    ' WaitForStatus throws System.ServiceProcess.TimeoutException, and the button
                    ' updates and the log entry below are skipped.
                    sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, _
                        TimeSpan.FromMilliseconds(8000))
                    ' After a stop, Button17 is the only one of these three buttons left enabled.
                    ' Label23 shows the status that the controller reports after the wait.
                    frmEinstellung.Button17.Enabled = True
                    frmEinstellung.Button18.Enabled = False
                    frmEinstellung.Button19.Enabled = False
                    frmEinstellung.Label23.Text = sc.Status.ToString()
                    ' The entry has three semicolon-separated fields. The second field is
                    ' "PriviRaWebService" joined directly to "Externer Webserver wurde
                    ' aktiviert", with no separator between them.
                    SaveLogFile(sFileLogSet, Date.Now & ";" & "PriviRaWebService" & _
                                "Externer Webserver wurde aktiviert" & _
                                        ";" & "PriviRaWebService Dienst wurde beendet weil externer Webserver aktiviert wurde.")
                    ' Passes frmLog.ListBox1 and the log path to ListBox_Read right after the
                    ' entry is written, then shows the list's item count in listCount.
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                Else
                    ' Reached when CanStop is False, which includes a service that is not running.
                    ' Both branches use the same first two fields, so only the third field tells
                    ' the two cases apart in the log.
                    SaveLogFile(sFileLogSet, Date.Now & ";" & "PriviRaWebService" & _
                                "Externer Webserver wurde aktiviert" & _
                                ";" & "PriviRaWebService Dienst war schon beendet und kann nicht beendet werden.")
                    ListBox_Read(frmLog.ListBox1, sFileLogSet)
                    frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does nothing unless priviraService_status sets priviraDienst_gestartet_ja_nein to True.
    ''' </summary>
    Public Sub PriviRaDienst_restart()
        priviraService_status()
        If priviraDienst_gestartet_ja_nein = True Then
            Dim sc1 As New ServiceProcess.ServiceController
            Dim scs1 As ServiceProcess.ServiceController()
            Dim i1 As Integer
            scs1 = ServiceProcess.ServiceController.GetServices()

            ' First pass: stops each "PriviRaService" that reports CanStop, waiting up to 8000 ms.
            ' It then updates Button3, Button4, Button5 and Label4 and calls
            ' DienstDateienTempDelet before anything is started again. A service with CanStop
            ' False is left running, and the second pass below does not touch a running service.
            For i1 = 0 To scs1.Length - 1
                sc1 = scs1(i1)
                If sc1.DisplayName = "PriviRaService" Then
                    If sc1.CanStop = True Then
                        sc1.Stop()
                        sc1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, _
                            TimeSpan.FromMilliseconds(8000))
                        frmEinstellung.Button3.Enabled = True
                        frmEinstellung.Button4.Enabled = False
                        frmEinstellung.Button5.Enabled = False
                        frmEinstellung.Label4.Text = sc1.Status.ToString()
                        DienstDateienTempDelet()
                    End If
                End If
            Next

            ' The second pass calls GetServices again, so it works with new controllers instead of
            ' the ones used in the first pass.
            Dim sc2 As New ServiceProcess.ServiceController
            Dim scs2 As ServiceProcess.ServiceController()
            Dim i2 As Integer
            scs2 = ServiceProcess.ServiceController.GetServices()

            For i2 = 0 To scs2.Length - 1
                sc2 = scs2(i2)
                If sc2.DisplayName = "PriviRaService" Then
                    ' A paused service is continued, and the wait uses sLine_setAppFile13 as
                    ' milliseconds. appset_read must have run first, and text that is not a number
                    ' raises an InvalidCastException here. For example, "15000" allows 15 seconds.
                    ' A stopped service is started with a fixed 8000 ms wait instead. Any other
                    ' status is left as it is.
                    If sc2.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                        frmEinstellung.Label4.Text = "Dienst wird fortgesetzt..."
                        sc2.Continue()
                        sc2.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, _
                               TimeSpan.FromMilliseconds(CType(sLine_setAppFile13, Integer)))
                        frmEinstellung.Button3.Enabled = False
                        frmEinstellung.Button4.Enabled = True
                        frmEinstellung.Button5.Enabled = True
                        frmEinstellung.Label4.Text = sc2.Status.ToString()
                    ElseIf sc2.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        frmEinstellung.Label4.Text = "Dienst wird gestartet..."
                        sc2.Start()
                        sc2.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, _
                               TimeSpan.FromMilliseconds(8000))
                        frmEinstellung.Button3.Enabled = False
                        frmEinstellung.Button4.Enabled = True
                        frmEinstellung.Button5.Enabled = True
                        frmEinstellung.Label4.Text = sc2.Status.ToString()
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits each line of sFileCPUSet at ";" and assigns the fields, in this order, to CPUMonMax,
    ''' CPUMonAktuell, CPUMonAnzahlError and CPUMonAktiv. Every line overwrites the same globals, so
    ''' only the last line's values remain. For example, "80;45;3;True" gives 80, 45, the text "3"
    ''' and True. An empty file leaves UBound at -1, so the loop does not run.
    ''' </summary>
    Sub ist_cpuMon_aktiviert()
        Try
            If My.Computer.FileSystem.FileExists(sFileCPUSet) Then

                Dim allConfigCPUMon() As String = System.IO.File.ReadAllLines(sFileCPUSet)
                For CPUmonitoring_index = 0 To UBound(allConfigCPUMon)
                    ItemCPU = Split(allConfigCPUMon(CPUmonitoring_index), ";")
                    CPUMonMax = CInt(ItemCPU(0))
                    CPUMonAktuell = CInt(ItemCPU(1))
                    CPUMonAnzahlError = ItemCPU(2)
                    CPUMonAktiv = CBool(ItemCPU(3))
                Next CPUmonitoring_index

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same scheme as the CPU reader for sFileMemorySet. The fields, in order, are
    ''' MemoryMonMin, MemoryMonAktuell, MemoryMonAnzahlError (kept as text) and MemoryMonAktiv. For
    ''' example, "512;1024;0;False" sets 512, 1024, "0" and False. Only the last line's values
    ''' remain, and a failure leaves the fields set before it with their new values.
    ''' </summary>
    Sub ist_MemoryMon_aktiviert()
        Try
            If My.Computer.FileSystem.FileExists(sFileMemorySet) Then

                Dim allConfigMemoryMon() As String = System.IO.File.ReadAllLines(sFileMemorySet)
                For Memorymonitoring_index = 0 To UBound(allConfigMemoryMon)
                    ItemMemory = Split(allConfigMemoryMon(Memorymonitoring_index), ";")
                    MemoryMonMin = CInt(ItemMemory(0))
                    MemoryMonAktuell = CInt(ItemMemory(1))
                    MemoryMonAnzahlError = ItemMemory(2)
                    MemoryMonAktiv = CBool(ItemMemory(3))
                Next Memorymonitoring_index

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads three fields per line from sFileConnectSet: ConnectMonAvailable as a Boolean,
    ''' ConnectMonAnzahlError as text and ConnectMonAktiv as a Boolean. For example, "True;2;True"
    ''' sets True, "2" and True. Each line overwrites the previous one, and any exception is
    ''' swallowed, so a failing line stops the reading and leaves the fields set before it in place.
    ''' </summary>
    Sub ist_ConnectMon_aktiviert()
        Try
            If My.Computer.FileSystem.FileExists(sFileConnectSet) Then

                Dim allConfigConnectMon() As String = System.IO.File.ReadAllLines(sFileConnectSet)
                For Connectmonitoring_index = 0 To UBound(allConfigConnectMon)
                    ItemConnect = Split(allConfigConnectMon(Connectmonitoring_index), ";")
                    ConnectMonAvailable = CBool(ItemConnect(0))
                    ConnectMonAnzahlError = CStr(ItemConnect(1))
                    ConnectMonAktiv = CBool(ItemConnect(2))
                Next Connectmonitoring_index

            End If
        Catch ex As Exception
        End Try
    End Sub


End Module
