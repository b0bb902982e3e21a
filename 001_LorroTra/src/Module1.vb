Imports System.IO
Imports System.ServiceProcess

''' <summary>
''' Shared state and helpers for the monitor: file paths next to the executable, the settings lines
''' read from app_set.dat, the task window configuration, the licence check, and cleanup of
''' temporary status files.
''' </summary>
Module Module1
    ''' <summary>
    ''' The folder is the one that holds the executable. For example, an executable at
    ''' C:\Tools\app.exe gives C:\Tools\config.ini.
    ''' </summary>
    Private ini As New IniReader(Application.StartupPath & "\config.ini")

    ''' <summary>
    ''' Action that IsAppRunning applies to the first matching process. DoNothing only tests whether
    ''' the process exists.
    ''' </summary>
    Public Enum eActionState
        ''' <summary>
        ''' IsAppRunning compares nAction with these members one at a time, so any other number
        ''' matches no branch. It then behaves like DoNothing and still reports a match as True.
        ''' </summary>
        DoNothing = 0
        DoActivate = 1
        DoClose = 2
        DoKill = 3
    End Enum

    Public dragme As Boolean
    ''' <summary>
    ''' Bounds of 1 give two elements, indices 0 and 1.
    ''' </summary>
    Public dragpos(1) As Integer

    ''' <summary>
    ''' app_set.dat sits next to the executable. appset_read loads its first 156 lines and
    ''' Lizenzmodule reads its first 57 again. Lizenzmodule may also rewrite zero-based index 56,
    ''' which is the 57th line of the file and holds the licence text in SimpleCrypt form.
    ''' </summary>
    Public sFileAppSet As String = Application.StartupPath & "\app_set.dat"

    Public zähler_refresh_icon As Integer = 1
    Public zähler As Integer = 0
    Public zähler2 As Integer = 0
    Public zähler3 As Integer = 0

    ''' <summary>
    ''' All twelve status file paths in this block sit next to the executable, and
    ''' DienstDateienTempDelet deletes each of them. A path added here is only cleared if a FileInfo
    ''' check for it is also added to both branches of that method's service loop.
    ''' </summary>
    Public sFileAlertLine_Set_tmp As String = Application.StartupPath & "\alert_line_tmp.dat"
    Public Datei_set_tmp As String = Application.StartupPath & "\datei_set_tmp.dat"
    Public sFileApp_Set_tmp As String = Application.StartupPath & "\app_set_tmp.dat"
    Public sFileDienst_Set_tmp As String = Application.StartupPath & "\dienst_set_tmp.dat"
    Public sFileOrdner_Set_tmp As String = Application.StartupPath & "\ordner_set_tmp.dat"
    Public sFileLaufwerk_Set_tmp As String = Application.StartupPath & "\laufwerk_set_tmp.dat"
    Public sFileNetzwerk_Set_tmp As String = Application.StartupPath & "\netzwerk_set_tmp.dat"
    Public sFileCPU_Set_tmp As String = Application.StartupPath & "\cpu_set_tmp.dat"
    Public sFileMemory_Set_tmp As String = Application.StartupPath & "\ram_set_tmp.dat"
    Public sFileConnect_Set_tmp As String = Application.StartupPath & "\connect_set_tmp.dat"
    Public sFileDateisystem_Set_tmp As String = Application.StartupPath & "\dateisystem_watch_set_tmp.dat"
    Public sFileACSLog_Set_tmp As String = Application.StartupPath & "\acs_log_tmp.dat"

    ''' <summary>
    ''' DienstDateienTempDelet either creates this file with a single status line or replaces only
    ''' its first line through Text_Save. Any later lines stay in place.
    ''' </summary>
    Public sFileTaskman_event As String = Application.StartupPath & "\taskman_event.dat"
    Public sLine_Taskman_event2 As String = ""
    ''' <summary>
    ''' taskconfig_read reads five lines from this file in a fixed order. When the file does not
    ''' exist, it writes default values first.
    ''' </summary>
    Public sFileTaskman_config As String = Application.StartupPath & "\taskman_config.dat"

    Public sFileTaskman_event_dienst As String = Application.StartupPath & "\taskman_event_dienst.dat"
    Public sFileTaskman_event_webdienst As String = Application.StartupPath & "\taskman_event_webdienst.dat"

    Public sLine_setAppFile1, sLine_setAppFile2, sLine_setAppFile3, sLine_setAppFile4, sLine_setAppFile5, sLine_setAppFile6, _
    sLine_setAppFile7, sLine_setAppFile8, sLine_setAppFile9, sLine_setAppFile10, sLine_setAppFile11, sLine_setAppFile12, _
    sLine_setAppFile13, sLine_setAppFile14, sLine_setAppFile15, sLine_setAppFile16, sLine_setAppFile17, sLine_setAppFile18, _
    sLine_setAppFile19, sLine_setAppFile20, sLine_setAppFile21, sLine_setAppFile22, sLine_setAppFile23, sLine_setAppFile24, _
    sLine_setAppFile25, sLine_setAppFile26, sLine_setAppFile27, sLine_setAppFile28, sLine_setAppFile29, sLine_setAppFile30, _
    sLine_setAppFile31, sLine_setAppFile32, sLine_setAppFile33, sLine_setAppFile34, sLine_setAppFile35, sLine_setAppFile36, _
    sLine_setAppFile37, sLine_setAppFile38, sLine_setAppFile39, sLine_setAppFile40, sLine_setAppFile41, sLine_setAppFile42, _
    sLine_setAppFile43, sLine_setAppFile44, sLine_setAppFile45, sLine_setAppFile46, sLine_setAppFile47, sLine_setAppFile48, _
    sLine_setAppFile49, sLine_setAppFile50, sLine_setAppFile51 As String

    Public sLine_setAppFile52 As Integer

    Public sLine_setAppFile53, sLine_setAppFile54, sLine_setAppFile55, sLine_setAppFile56, sLine_setAppFile57 As String

    Public sLine_setAppFile58 As Boolean

    Public sLine_setAppFile59 As String

    Public sLine_setAppFile60, sLine_setAppFile61, sLine_setAppFile62, sLine_setAppFile63, sLine_setAppFile64, sLine_setAppFile65, sLine_setAppFile66, sLine_setAppFile67 As Boolean

    Public sLine_setAppFile68 As String

    Public sLine_setAppFile69, sLine_setAppFile70, sLine_setAppFile71, sLine_setAppFile72, sLine_setAppFile73, sLine_setAppFile74, sLine_setAppFile75, sLine_setAppFile76 As Boolean

    Public sLine_setAppFile77 As String

    Public sLine_setAppFile78, sLine_setAppFile79, sLine_setAppFile80, sLine_setAppFile81, sLine_setAppFile82, sLine_setAppFile83, sLine_setAppFile84, sLine_setAppFile85 As Boolean

    Public sLine_setAppFile86 As String

    Public sLine_setAppFile87, sLine_setAppFile88, sLine_setAppFile89, sLine_setAppFile90, sLine_setAppFile91, sLine_setAppFile92, sLine_setAppFile93, sLine_setAppFile94 As Boolean

    Public sLine_setAppFile95 As String

    Public sLine_setAppFile96, sLine_setAppFile97, sLine_setAppFile98, sLine_setAppFile99, sLine_setAppFile100, sLine_setAppFile101, sLine_setAppFile102, sLine_setAppFile103 As Boolean

    Public sLine_setAppFile104 As String

    Public sLine_setAppFile105, sLine_setAppFile106, sLine_setAppFile107, sLine_setAppFile108, sLine_setAppFile109, sLine_setAppFile110, sLine_setAppFile111, sLine_setAppFile112 As Boolean

    Public sLine_setAppFile113 As String

    Public sLine_setAppFile114, sLine_setAppFile115, sLine_setAppFile116, sLine_setAppFile117, sLine_setAppFile118, sLine_setAppFile119, sLine_setAppFile120, sLine_setAppFile121 As Boolean

    Public sLine_setAppFile122 As String

    Public sLine_setAppFile123, sLine_setAppFile124, sLine_setAppFile125, sLine_setAppFile126, sLine_setAppFile127, sLine_setAppFile128, sLine_setAppFile129, sLine_setAppFile130 As Boolean

    Public sLine_setAppFile131 As String

    Public sLine_setAppFile132, sLine_setAppFile133, sLine_setAppFile134, sLine_setAppFile135, sLine_setAppFile136, sLine_setAppFile137, sLine_setAppFile138, sLine_setAppFile139 As Boolean

    Public sLine_setAppFile140 As String

    Public sLine_setAppFile141, sLine_setAppFile142, sLine_setAppFile143, sLine_setAppFile144, sLine_setAppFile145, sLine_setAppFile146, sLine_setAppFile147, sLine_setAppFile148 As Boolean

    Public sLine_setAppFile149, sLine_setAppFile150, sLine_setAppFile151, sLine_setAppFile152 As String

    Public sLine_setAppFile153, sLine_setAppFile154 As Boolean

    Public sLine_setAppFile155, sLine_setAppFile156 As String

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

    Public sLine_Taskman_config_ckeckbox2 As Boolean
    Public sLine_Taskman_config_ckeckbox3 As Boolean
    Public sLine_Taskman_event1 As String
    Public sLine_Taskman_event_dienst As String
    Public sLine_Taskman_event_webdienst As String

    Public msgbox_webdienst_installiert As String


    Public sLine_Taskman_config_ckeckbox1 As Boolean
    Public sLine_Taskman_Fensterstatus As Boolean
    Public sLine_Taskman_Intervall As String


    ''' <summary>
    ''' Kept at module level so that each GetCPULast call measures the time since the previous
    ''' sample on the same counter.
    ''' </summary>
    Public perfCounter As New System.Diagnostics.PerformanceCounter()
    Public intCPULoad As Integer
    Public perfCounterMem As System.Diagnostics.PerformanceCounter


    ''' <summary>
    ''' Lizenzmodule sets this to the licence text after SimpleCrypt decoding. Its exact value
    ''' decides which edition branch fills the display fields.
    ''' </summary>
    Public MyLizenzTextEnd2 As String

    ''' <summary>
    ''' Lizenzmodule sets these four display fields together: the description, the edition word
    ''' "Demo" or "Voll", the product label and the tooltip text.
    ''' </summary>
    Public TextBoxDescription2 As String
    Public MyVersion As String
    Public LabelProductName2 As String
    Public ToolTip_Text As String
    ''' <summary>
    ''' This is an input to Lizenzmodule, not an output. The demo branches copy it into
    ''' TextBoxDescription2. An unset field is Nothing, so the description would then be Nothing as
    ''' well.
    ''' </summary>
    Public App_Demo_Text As String

    ''' <summary>
    ''' Holds the plain licence key for display. That is either the decoded 57th line of app_set.dat
    ''' or the demo key when Lizenzmodule has replaced that line.
    ''' </summary>
    Public LabelLizenz2 As String

    ''' <summary>
    ''' Returns True when a process image matches sFilename and the requested action did not throw.
    ''' It returns False when the action throws, and also when no process matches, because the
    ''' result is never assigned in that case.
    ''' </summary>
    Public Function IsAppRunning(ByVal sFilename As String, Optional ByVal bCompareFullPath As Boolean = False, Optional ByVal nAction As eActionState = eActionState.DoNothing) As Boolean

        Dim oProc As System.Diagnostics.Process
        Dim sCompName As String = ""

        ' GetProcesses takes a snapshot of the processes running at this moment, in no guaranteed
        ' order. When several instances match, which one counts as the first is not fixed.
        For Each oProc In System.Diagnostics.Process.GetProcesses()
            Try
                ' MainModule throws for processes this one cannot open, such as system processes
                ' or those of the other bitness. The outer Catch skips them and the loop
                ' continues.
                sCompName = oProc.MainModule.FileName.ToLower()

                Dim bIsFileFound As Boolean
                If bCompareFullPath Then
                    ' Compares the full path. Both sides are lowercased, so case is ignored.
                    bIsFileFound = (sCompName = sFilename.ToLower())
                Else
                    ' Matches when a backslash plus the name appears in the lowercased path after
                    ' its first character. For example, "app.exe" is found in "c:\tools\app.exe"
                    ' at index 8.
                    bIsFileFound = (sCompName.IndexOf("\" + sFilename.ToLower()) > 0)
                End If

                If (bIsFileFound) Then
                    Try
                        ' CloseMainWindow only asks the window to close, and the process may stay
                        ' running. Kill ends it without asking.
                        If nAction = eActionState.DoActivate Then
                            '\\ Get application window active
                            AppActivate(oProc.MainWindowTitle)
                        ElseIf nAction = eActionState.DoClose Then
                            '\\ Try Windows Message
                            oProc.CloseMainWindow()
                        ElseIf nAction = eActionState.DoKill Then
                            '\\ Kill application process
                            oProc.Kill()
                        End If

                        ' Set to True for DoNothing as well, so a match alone counts as running.
                        IsAppRunning = True
                    Catch ex As Exception
                        ' Reached when AppActivate finds no window with that title, or when Kill
                        ' fails, for example because the process has already exited or this
                        ' account may not end it. Exit For still runs afterwards, so no later
                        ' instance is tried.
                        IsAppRunning = False
                    End Try

                    ' Only the first match is acted on. Any other instance of the same program is
                    ' left as it is.
                    Exit For ' Done
                End If

            Catch ex As Exception

            End Try
        Next

        '\\ Return True if Filename was found within processes Main Module
    End Function

    Public Function FileExists(ByVal sFile As String) As Boolean
        ' File.Exists returns False instead of throwing for a null, empty or malformed path, and
        ' also for a path the caller may not read. So False does not prove that the file is
        ' absent.
        If System.IO.File.Exists(sFile) Then Return True

        '\\ File does not exists	
        Return False
    End Function


    ''' <summary>
    ''' Returns total CPU load across all processors as a whole percent. The first NextValue on this
    ''' counter returns 0, so the first call after start reads 0.
    ''' </summary>
    Public Function GetCPULast() As Integer
        ' Nothing here catches errors. If the Processor category or its _Total instance cannot be
        ' read, NextValue throws and the exception goes straight to the caller.
        With perfCounter
            .CategoryName = "Processor"
            .CounterName = "% Processor Time"
            .InstanceName = "_Total"

            ' "##0" rounds to a whole number with no decimal separator, so Integer.Parse accepts
            ' it. For example, 37.6 becomes "38" and then 38.
            Return Integer.Parse(Format(.NextValue(), "##0"))
        End With
    End Function

    ''' <summary>
    ''' Writes pContent with the system ANSI code page and opens it in Notepad without waiting for
    ''' it.
    ''' </summary>
    Public Sub WriteAndOpenInNotepad(ByVal pContent As String, ByVal sFileNameTXT As String)

        ' Step 1: Create temp file path
        Dim filePath As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, System.IO.Path.GetRandomFileName & sFileNameTXT)

        ' Step 2: Write to temp file
        System.IO.File.WriteAllText(filePath, pContent, _
            System.Text.Encoding.Default)

        ' Step 3: Open temp file in Notepad
        System.Diagnostics.Process.Start("notepad.exe", filePath)
    End Sub

    ''' <summary>
    ''' Returns as soon as Notepad has started and does not wait for it to close. A missing file is
    ''' left for Notepad itself to report.
    ''' </summary>
    Public Sub OpenInNotepad(ByVal sFileNamePfadTXT As String)
        System.Diagnostics.Process.Start("notepad.exe", sFileNamePfadTXT)
    End Sub

    ''' <summary>
    ''' Only iniread_config_ini fills these, from the GENERAL section of config.ini. Until it runs,
    ''' all five are Nothing.
    ''' </summary>
    Public WebRoot As String
    Public DefaultPage As String
    Public WebPort As String
    Public WebIP As String
    Public WebRefresh As String

    ''' <summary>
    ''' Loads the web server settings from the GENERAL section of config.ini. All values stay
    ''' strings, including port and refresh.
    ''' </summary>
    Public Sub iniread_config_ini()
        ' The ini reader is created once for the module, with its path fixed from the executable's
        ' folder. config.ini is therefore read from there whatever the current directory is.
        WebRoot = ini.ReadString("GENERAL", "WebServerPath")
        DefaultPage = ini.ReadString("GENERAL", "DefaultPage")
        WebPort = ini.ReadString("GENERAL", "Port")
        WebIP = ini.ReadString("GENERAL", "IPADDRESS")
        WebRefresh = ini.ReadString("GENERAL", "refresh")
    End Sub

    ''' <summary>
    ''' Replaces line sIndex (zero-based) of sDatei and keeps every other line. sIndex must be below
    ''' the number of lines, or the assignment throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub Text_Save(ByVal Text_String As String, ByVal sDatei As String, ByVal sIndex As Integer)
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(sDatei)
        ' An empty file is created first so the read below does not fail. Such a file splits into
        ' one element, so only index 0 is then valid.
        If fi.Exists = False Then
            ' A StreamWriter opened with only a path writes UTF-8 without a byte order mark.
            ' Closing it at once leaves a file of zero length.
            Dim writer As New System.IO.StreamWriter(sDatei)
            writer.Close()
        End If

        ' The reader skips a UTF-8 byte order mark if the file has one. The rewrite below uses a
        ' UTF8Encoding made without arguments, which writes no mark, so such a mark is dropped
        ' when the file is saved.
        Dim reader As New System.IO.StreamReader(sDatei, New System.Text.UTF8Encoding)
        Dim sText As String = reader.ReadToEnd
        ' The reader is closed before the writer opens the same file for overwriting. If the
        ' reader were still open, creating the StreamWriter would fail with an IOException because
        ' the file is in use.
        reader.Close()

        ' Splits on CRLF and on LF alike. Example: "a" CRLF "b" or "a" LF "b" gives {"a", "b"},
        ' and sIndex 1 replaces "b".
        Dim aText() As String = sText.Replace(vbCrLf, vbLf).Split(New String() {vbLf}, StringSplitOptions.None)
        ' Worked case: a file "a" CRLF "b" CRLF splits into {"a", "b", ""}, which is three
        ' elements. Index 2 is valid and fills the empty slot after the last newline, while index
        ' 3 throws.
        aText(sIndex) = Text_String

        ' AppendLine joins the lines again using Environment.NewLine. On Windows every line
        ' therefore ends in CRLF afterwards, even in a file that used LF alone before.
        Dim sb As New Text.StringBuilder
        Dim i As Integer
        For i = 0 To aText.GetUpperBound(0)
            ' AppendLine ends each entry with a newline, including the last one.
            sb.AppendLine(aText(i))
        Next
        ' Neu schreiben
        Dim writer1 As New System.IO.StreamWriter(sDatei, False, New System.Text.UTF8Encoding) ' False bedeutet überschreiben
        ' TrimEnd drops the final newline. It also drops any trailing spaces and empty lines at
        ' the end of the file.
        writer1.Write(sb.ToString.TrimEnd)
        writer1.Close()
    End Sub


    ''' <summary>
    ''' Deletes the temporary status files and the per-recipient log files, and resets the first
    ''' line of taskman_event.dat. The file names use sLine_setAppFile31 to 50, so appset_read must
    ''' run first.
    ''' </summary>
    Public Sub DienstDateienTempDelet()
        sFileEmpfänger1_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile31 & "_acs_log.txt"
        sFileEmpfänger2_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile32 & "_acs_log.txt"
        sFileEmpfänger3_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile33 & "_acs_log.txt"
        sFileEmpfänger4_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile34 & "_acs_log.txt"
        sFileEmpfänger5_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile35 & "_acs_log.txt"
        sFileEmpfänger6_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile36 & "_acs_log.txt"
        sFileEmpfänger7_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile37 & "_acs_log.txt"
        sFileEmpfänger8_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile38 & "_acs_log.txt"
        sFileEmpfänger9_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile39 & "_acs_log.txt"
        sFileEmpfänger10_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile40 & "_acs_log.txt"
        sFileEmpfänger11_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile41 & "_acs_log.txt"
        sFileEmpfänger12_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile42 & "_acs_log.txt"
        sFileEmpfänger13_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile43 & "_acs_log.txt"
        sFileEmpfänger14_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile44 & "_acs_log.txt"
        sFileEmpfänger15_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile45 & "_acs_log.txt"
        sFileEmpfänger16_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile46 & "_acs_log.txt"
        sFileEmpfänger17_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile47 & "_acs_log.txt"
        sFileEmpfänger18_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile48 & "_acs_log.txt"
        sFileEmpfänger19_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile49 & "_acs_log.txt"
        sFileEmpfänger20_temp = System.Windows.Forms.Application.StartupPath & "\" & "" & sLine_setAppFile50 & "_acs_log.txt"


        ' These FileInfo objects are built once, before the service loop. Their Exists value is
        ' read on first use and then cached for later passes. File.Delete does not throw for a
        ' file that is already gone.
        Dim fiapp_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileApp_Set_tmp)
        Dim fidienst_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileDienst_Set_tmp)
        Dim fidatei_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(Datei_set_tmp)
        Dim fiordner_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileOrdner_Set_tmp)
        Dim filaufwerk_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileLaufwerk_Set_tmp)
        Dim finetzwerk_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileNetzwerk_Set_tmp)
        Dim ficpu_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileCPU_Set_tmp)
        Dim firam_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileMemory_Set_tmp)
        Dim ficonnect_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileConnect_Set_tmp)
        Dim fidateisystem_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileDateisystem_Set_tmp)
        Dim fialert_line_tmp = New System.IO.FileInfo(sFileAlertLine_Set_tmp)
        Dim fiacs_log_set_tmp As System.IO.FileInfo = New System.IO.FileInfo(sFileACSLog_Set_tmp)

        ' These are built from the paths just assigned above, so each existence check uses this
        ' call's names and not those of an earlier call.
        Dim empfaenger1_temp As New FileInfo(sFileEmpfänger1_temp)
        Dim empfaenger2_temp As New FileInfo(sFileEmpfänger2_temp)
        Dim empfaenger3_temp As New FileInfo(sFileEmpfänger3_temp)
        Dim empfaenger4_temp As New FileInfo(sFileEmpfänger4_temp)
        Dim empfaenger5_temp As New FileInfo(sFileEmpfänger5_temp)
        Dim empfaenger6_temp As New FileInfo(sFileEmpfänger6_temp)
        Dim empfaenger7_temp As New FileInfo(sFileEmpfänger7_temp)
        Dim empfaenger8_temp As New FileInfo(sFileEmpfänger8_temp)
        Dim empfaenger9_temp As New FileInfo(sFileEmpfänger9_temp)
        Dim empfaenger10_temp As New FileInfo(sFileEmpfänger10_temp)
        Dim empfaenger11_temp As New FileInfo(sFileEmpfänger11_temp)
        Dim empfaenger12_temp As New FileInfo(sFileEmpfänger12_temp)
        Dim empfaenger13_temp As New FileInfo(sFileEmpfänger13_temp)
        Dim empfaenger14_temp As New FileInfo(sFileEmpfänger14_temp)
        Dim empfaenger15_temp As New FileInfo(sFileEmpfänger15_temp)
        Dim empfaenger16_temp As New FileInfo(sFileEmpfänger16_temp)
        Dim empfaenger17_temp As New FileInfo(sFileEmpfänger17_temp)
        Dim empfaenger18_temp As New FileInfo(sFileEmpfänger18_temp)
        Dim empfaenger19_temp As New FileInfo(sFileEmpfänger19_temp)
        Dim empfaenger20_temp As New FileInfo(sFileEmpfänger20_temp)

        Dim service As New ServiceController
        ' Visits every installed service, not only the monitoring service.
        For Each service In ServiceController.GetServices
            ' The display name must match exactly. The comparison is case-sensitive.
            If service.DisplayName = "PriviRaService" Then
                If service.Status = ServiceControllerStatus.Running Then

                End If
                If service.Status = ServiceControllerStatus.Paused Then

                End If
                ' Temporary files are cleared only in this branch, for the named service once it
                ' has stopped.
                If service.Status = ServiceControllerStatus.Stopped Then

                    ' File.Delete throws IOException when another process still holds the file
                    ' open, and nothing in this method catches it. Such a failure ends the method,
                    ' and the files after it in this list stay on disk.
                    If fiapp_set_tmp.Exists Then
                        File.Delete(sFileApp_Set_tmp)
                    End If
                    If fidienst_set_tmp.Exists Then
                        File.Delete(sFileDienst_Set_tmp)
                    End If
                    If fidatei_set_tmp.Exists Then
                        File.Delete(Datei_set_tmp)
                    End If
                    If fiordner_set_tmp.Exists Then
                        File.Delete(sFileOrdner_Set_tmp)
                    End If
                    If filaufwerk_set_tmp.Exists Then
                        File.Delete(sFileLaufwerk_Set_tmp)
                    End If
                    If finetzwerk_set_tmp.Exists Then
                        File.Delete(sFileNetzwerk_Set_tmp)
                    End If
                    If ficpu_set_tmp.Exists Then
                        File.Delete(sFileCPU_Set_tmp)
                    End If
                    If firam_set_tmp.Exists Then
                        File.Delete(sFileMemory_Set_tmp)
                    End If
                    If ficonnect_set_tmp.Exists Then
                        File.Delete(sFileConnect_Set_tmp)
                    End If
                    If fidateisystem_set_tmp.Exists Then
                        File.Delete(sFileDateisystem_Set_tmp)
                    End If
                    If fialert_line_tmp.Exists Then
                        File.Delete(sFileAlertLine_Set_tmp)
                    End If
                    If fiacs_log_set_tmp.Exists Then
                        File.Delete(sFileACSLog_Set_tmp)
                    End If

                    If empfaenger1_temp.Exists Then
                        File.Delete(sFileEmpfänger1_temp)
                    End If 'Empfännger1 Löschen
                    If empfaenger2_temp.Exists Then
                        File.Delete(sFileEmpfänger2_temp)
                    End If
                    If empfaenger3_temp.Exists Then
                        File.Delete(sFileEmpfänger3_temp)
                    End If
                    If empfaenger4_temp.Exists Then
                        File.Delete(sFileEmpfänger4_temp)
                    End If
                    If empfaenger5_temp.Exists Then
                        File.Delete(sFileEmpfänger5_temp)
                    End If
                    If empfaenger6_temp.Exists Then
                        File.Delete(sFileEmpfänger6_temp)
                    End If
                    If empfaenger7_temp.Exists Then
                        File.Delete(sFileEmpfänger7_temp)
                    End If
                    If empfaenger8_temp.Exists Then
                        File.Delete(sFileEmpfänger8_temp)
                    End If
                    If empfaenger9_temp.Exists Then
                        File.Delete(sFileEmpfänger9_temp)
                    End If
                    If empfaenger10_temp.Exists Then
                        File.Delete(sFileEmpfänger10_temp)
                    End If
                    If empfaenger11_temp.Exists Then
                        File.Delete(sFileEmpfänger11_temp)
                    End If
                    If empfaenger12_temp.Exists Then
                        File.Delete(sFileEmpfänger12_temp)
                    End If
                    If empfaenger13_temp.Exists Then
                        File.Delete(sFileEmpfänger13_temp)
                    End If
                    If empfaenger14_temp.Exists Then
                        File.Delete(sFileEmpfänger14_temp)
                    End If
                    If empfaenger15_temp.Exists Then
                        File.Delete(sFileEmpfänger15_temp)
                    End If
                    If empfaenger16_temp.Exists Then
                        File.Delete(sFileEmpfänger16_temp)
                    End If
                    If empfaenger17_temp.Exists Then
                        File.Delete(sFileEmpfänger17_temp)
                    End If
                    If empfaenger18_temp.Exists Then
                        File.Delete(sFileEmpfänger18_temp)
                    End If
                    If empfaenger19_temp.Exists Then
                        File.Delete(sFileEmpfänger19_temp)
                    End If
                    If empfaenger20_temp.Exists Then
                        File.Delete(sFileEmpfänger20_temp)
                    End If


                    ' Unlike the FileInfo objects created before the loop, this one is built now.
                    ' Its Exists value reflects the event file as it is at this point, including a
                    ' file written on an earlier pass.
                    Dim pTaskman_event_temp As New FileInfo(sFileTaskman_event)
                    If pTaskman_event_temp.Exists = False Then
                        Dim writer31 As New System.IO.StreamWriter(sFileTaskman_event)
                        writer31.WriteLine("Fehlerspeicher leer.")
                        writer31.Close()
                    Else

                        ' Index 0 is always valid here, because the file exists and even a
                        ' zero-length file splits into one element. Only the first line is
                        ' replaced, and all later lines are kept.
                        Text_Save("Fehlerspeicher geleert.", sFileTaskman_event, 0)
                    End If

                End If
            Else
                ' This branch runs for every service whose display name differs, so the same
                ' cleanup and event reset repeat once for each such service.
                If fiapp_set_tmp.Exists Then
                    File.Delete(sFileApp_Set_tmp)
                End If
                If fidienst_set_tmp.Exists Then
                    File.Delete(sFileDienst_Set_tmp)
                End If
                If fidatei_set_tmp.Exists Then
                    File.Delete(Datei_set_tmp)
                End If
                If fiordner_set_tmp.Exists Then
                    File.Delete(sFileOrdner_Set_tmp)
                End If
                If filaufwerk_set_tmp.Exists Then
                    File.Delete(sFileLaufwerk_Set_tmp)
                End If
                If finetzwerk_set_tmp.Exists Then
                    File.Delete(sFileNetzwerk_Set_tmp)
                End If
                If ficpu_set_tmp.Exists Then
                    File.Delete(sFileCPU_Set_tmp)
                End If
                If firam_set_tmp.Exists Then
                    File.Delete(sFileMemory_Set_tmp)
                End If
                If ficonnect_set_tmp.Exists Then
                    File.Delete(sFileConnect_Set_tmp)
                End If
                If fidateisystem_set_tmp.Exists Then
                    File.Delete(sFileDateisystem_Set_tmp)
                End If
                If fialert_line_tmp.Exists Then
                    File.Delete(sFileAlertLine_Set_tmp)
                End If
                If fiacs_log_set_tmp.Exists Then
                    File.Delete(sFileACSLog_Set_tmp)
                End If

                If empfaenger1_temp.Exists Then
                    File.Delete(sFileEmpfänger1_temp)
                End If 'Empfännger1 Löschen
                If empfaenger2_temp.Exists Then
                    File.Delete(sFileEmpfänger2_temp)
                End If
                If empfaenger3_temp.Exists Then
                    File.Delete(sFileEmpfänger3_temp)
                End If
                If empfaenger4_temp.Exists Then
                    File.Delete(sFileEmpfänger4_temp)
                End If
                If empfaenger5_temp.Exists Then
                    File.Delete(sFileEmpfänger5_temp)
                End If
                If empfaenger6_temp.Exists Then
                    File.Delete(sFileEmpfänger6_temp)
                End If
                If empfaenger7_temp.Exists Then
                    File.Delete(sFileEmpfänger7_temp)
                End If
                If empfaenger8_temp.Exists Then
                    File.Delete(sFileEmpfänger8_temp)
                End If
                If empfaenger9_temp.Exists Then
                    File.Delete(sFileEmpfänger9_temp)
                End If
                If empfaenger10_temp.Exists Then
                    File.Delete(sFileEmpfänger10_temp)
                End If
                If empfaenger11_temp.Exists Then
                    File.Delete(sFileEmpfänger11_temp)
                End If
                If empfaenger12_temp.Exists Then
                    File.Delete(sFileEmpfänger12_temp)
                End If
                If empfaenger13_temp.Exists Then
                    File.Delete(sFileEmpfänger13_temp)
                End If
                If empfaenger14_temp.Exists Then
                    File.Delete(sFileEmpfänger14_temp)
                End If
                If empfaenger15_temp.Exists Then
                    File.Delete(sFileEmpfänger15_temp)
                End If
                If empfaenger16_temp.Exists Then
                    File.Delete(sFileEmpfänger16_temp)
                End If
                If empfaenger17_temp.Exists Then
                    File.Delete(sFileEmpfänger17_temp)
                End If
                If empfaenger18_temp.Exists Then
                    File.Delete(sFileEmpfänger18_temp)
                End If
                If empfaenger19_temp.Exists Then
                    File.Delete(sFileEmpfänger19_temp)
                End If
                If empfaenger20_temp.Exists Then
                    File.Delete(sFileEmpfänger20_temp)
                End If


                ' Same event file reset as in the stopped branch.
                Dim pTaskman_event_temp As New FileInfo(sFileTaskman_event)
                ' This FileInfo is fresh on each pass, so only the first pass that finds no file
                ' creates one. Later passes take the Text_Save path instead.
                If pTaskman_event_temp.Exists = False Then
                    Dim writer31 As New System.IO.StreamWriter(sFileTaskman_event)
                    writer31.WriteLine("Fehlerspeicher leer.")
                    writer31.Close()
                Else

                    Text_Save("Fehlerspeicher geleert.", sFileTaskman_event, 0)
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the module fields from app_set.dat strictly by position: the nth line read goes to
    ''' sLine_setAppFile n. Adding or removing a single line in the file shifts every later value
    ''' into the wrong field.
    ''' </summary>
    Public Sub appset_read()
        ' StreamReader erzeugen
        Dim reader As New StreamReader(sFileAppSet)
        ' The reader is opened before Try, so a missing app_set.dat throws from the constructor
        ' and no field changes. Once the file is open, Finally closes it even when a CInt or CBool
        ' below throws.
        Try

        ' Die Zeilen der Reihe nach lesen
        sLine_setAppFile1 = reader.ReadLine
        sLine_setAppFile2 = reader.ReadLine
        sLine_setAppFile3 = reader.ReadLine
        sLine_setAppFile4 = reader.ReadLine
        sLine_setAppFile5 = reader.ReadLine
        sLine_setAppFile6 = reader.ReadLine
        sLine_setAppFile7 = reader.ReadLine
        sLine_setAppFile8 = reader.ReadLine
        sLine_setAppFile9 = reader.ReadLine
        sLine_setAppFile10 = reader.ReadLine
        sLine_setAppFile11 = reader.ReadLine
        sLine_setAppFile12 = reader.ReadLine
        sLine_setAppFile13 = reader.ReadLine
        sLine_setAppFile14 = reader.ReadLine
        sLine_setAppFile15 = reader.ReadLine
        sLine_setAppFile16 = reader.ReadLine
        sLine_setAppFile17 = reader.ReadLine
        sLine_setAppFile18 = reader.ReadLine
        sLine_setAppFile19 = reader.ReadLine
        sLine_setAppFile20 = reader.ReadLine
        sLine_setAppFile21 = reader.ReadLine
        sLine_setAppFile22 = reader.ReadLine
        sLine_setAppFile23 = reader.ReadLine
        sLine_setAppFile24 = reader.ReadLine
        sLine_setAppFile25 = reader.ReadLine
        sLine_setAppFile26 = reader.ReadLine
        sLine_setAppFile27 = reader.ReadLine
        sLine_setAppFile28 = reader.ReadLine
        sLine_setAppFile29 = reader.ReadLine
        sLine_setAppFile30 = reader.ReadLine
        sLine_setAppFile31 = reader.ReadLine
        sLine_setAppFile32 = reader.ReadLine
        sLine_setAppFile33 = reader.ReadLine
        sLine_setAppFile34 = reader.ReadLine
        sLine_setAppFile35 = reader.ReadLine
        sLine_setAppFile36 = reader.ReadLine
        sLine_setAppFile37 = reader.ReadLine
        sLine_setAppFile38 = reader.ReadLine
        sLine_setAppFile39 = reader.ReadLine
        sLine_setAppFile40 = reader.ReadLine
        sLine_setAppFile41 = reader.ReadLine
        sLine_setAppFile42 = reader.ReadLine
        sLine_setAppFile43 = reader.ReadLine
        sLine_setAppFile44 = reader.ReadLine
        sLine_setAppFile45 = reader.ReadLine
        sLine_setAppFile46 = reader.ReadLine
        sLine_setAppFile47 = reader.ReadLine
        sLine_setAppFile48 = reader.ReadLine
        sLine_setAppFile49 = reader.ReadLine
        sLine_setAppFile50 = reader.ReadLine

        sLine_setAppFile51 = reader.ReadLine

        ' CInt throws InvalidCastException on text that is not numeric.
        sLine_setAppFile52 = CInt(reader.ReadLine)

        sLine_setAppFile53 = reader.ReadLine
        sLine_setAppFile54 = reader.ReadLine
        sLine_setAppFile55 = reader.ReadLine
        sLine_setAppFile56 = reader.ReadLine
        ' The encoded licence text from the 57th line of app_set.dat. Lizenzmodule may later
        ' overwrite that line in the file, and this field only sees the new value after
        ' appset_read runs again.
        sLine_setAppFile57 = reader.ReadLine

        ' CBool accepts "True", "False" or a number, where 0 means False. Any other text throws
        ' InvalidCastException.
        sLine_setAppFile58 = CBool(reader.ReadLine)

        sLine_setAppFile59 = reader.ReadLine

        sLine_setAppFile60 = CBool(reader.ReadLine)
        sLine_setAppFile61 = CBool(reader.ReadLine)
        sLine_setAppFile62 = CBool(reader.ReadLine)
        sLine_setAppFile63 = CBool(reader.ReadLine)
        sLine_setAppFile64 = CBool(reader.ReadLine)
        sLine_setAppFile65 = CBool(reader.ReadLine)
        sLine_setAppFile66 = CBool(reader.ReadLine)
        sLine_setAppFile67 = CBool(reader.ReadLine)
        ' The text lines between the Boolean blocks keep the layout aligned. If one line of
        ' app_set.dat is missing, each later text line lands in a Boolean slot, and CBool throws
        ' unless that text happens to read as True, False or a number.
        sLine_setAppFile68 = reader.ReadLine

        sLine_setAppFile69 = CBool(reader.ReadLine)
        sLine_setAppFile70 = CBool(reader.ReadLine)
        sLine_setAppFile71 = CBool(reader.ReadLine)
        sLine_setAppFile72 = CBool(reader.ReadLine)
        sLine_setAppFile73 = CBool(reader.ReadLine)
        sLine_setAppFile74 = CBool(reader.ReadLine)
        sLine_setAppFile75 = CBool(reader.ReadLine)
        sLine_setAppFile76 = CBool(reader.ReadLine)
        sLine_setAppFile77 = reader.ReadLine
        sLine_setAppFile78 = CBool(reader.ReadLine)
        sLine_setAppFile79 = CBool(reader.ReadLine)
        sLine_setAppFile80 = CBool(reader.ReadLine)
        sLine_setAppFile81 = CBool(reader.ReadLine)
        sLine_setAppFile82 = CBool(reader.ReadLine)
        sLine_setAppFile83 = CBool(reader.ReadLine)
        sLine_setAppFile84 = CBool(reader.ReadLine)
        sLine_setAppFile85 = CBool(reader.ReadLine)
        sLine_setAppFile86 = reader.ReadLine
        sLine_setAppFile87 = CBool(reader.ReadLine)
        sLine_setAppFile88 = CBool(reader.ReadLine)
        sLine_setAppFile89 = CBool(reader.ReadLine)
        sLine_setAppFile90 = CBool(reader.ReadLine)
        sLine_setAppFile91 = CBool(reader.ReadLine)
        sLine_setAppFile92 = CBool(reader.ReadLine)
        sLine_setAppFile93 = CBool(reader.ReadLine)
        sLine_setAppFile94 = CBool(reader.ReadLine)
        sLine_setAppFile95 = reader.ReadLine
        sLine_setAppFile96 = CBool(reader.ReadLine)
        sLine_setAppFile97 = CBool(reader.ReadLine)
        sLine_setAppFile98 = CBool(reader.ReadLine)
        sLine_setAppFile99 = CBool(reader.ReadLine)
        sLine_setAppFile100 = CBool(reader.ReadLine)
        sLine_setAppFile101 = CBool(reader.ReadLine)
        sLine_setAppFile102 = CBool(reader.ReadLine)
        sLine_setAppFile103 = CBool(reader.ReadLine)
        sLine_setAppFile104 = reader.ReadLine
        sLine_setAppFile105 = CBool(reader.ReadLine)
        sLine_setAppFile106 = CBool(reader.ReadLine)
        sLine_setAppFile107 = CBool(reader.ReadLine)
        sLine_setAppFile108 = CBool(reader.ReadLine)
        sLine_setAppFile109 = CBool(reader.ReadLine)
        sLine_setAppFile110 = CBool(reader.ReadLine)
        sLine_setAppFile111 = CBool(reader.ReadLine)
        sLine_setAppFile112 = CBool(reader.ReadLine)
        sLine_setAppFile113 = reader.ReadLine
        sLine_setAppFile114 = CBool(reader.ReadLine)
        sLine_setAppFile115 = CBool(reader.ReadLine)
        sLine_setAppFile116 = CBool(reader.ReadLine)
        sLine_setAppFile117 = CBool(reader.ReadLine)
        sLine_setAppFile118 = CBool(reader.ReadLine)
        sLine_setAppFile119 = CBool(reader.ReadLine)
        sLine_setAppFile120 = CBool(reader.ReadLine)
        sLine_setAppFile121 = CBool(reader.ReadLine)
        sLine_setAppFile122 = reader.ReadLine
        sLine_setAppFile123 = CBool(reader.ReadLine)
        sLine_setAppFile124 = CBool(reader.ReadLine)
        sLine_setAppFile125 = CBool(reader.ReadLine)
        sLine_setAppFile126 = CBool(reader.ReadLine)
        sLine_setAppFile127 = CBool(reader.ReadLine)
        sLine_setAppFile128 = CBool(reader.ReadLine)
        sLine_setAppFile129 = CBool(reader.ReadLine)
        sLine_setAppFile130 = CBool(reader.ReadLine)
        sLine_setAppFile131 = reader.ReadLine
        sLine_setAppFile132 = CBool(reader.ReadLine)
        sLine_setAppFile133 = CBool(reader.ReadLine)
        sLine_setAppFile134 = CBool(reader.ReadLine)
        sLine_setAppFile135 = CBool(reader.ReadLine)
        sLine_setAppFile136 = CBool(reader.ReadLine)
        sLine_setAppFile137 = CBool(reader.ReadLine)
        sLine_setAppFile138 = CBool(reader.ReadLine)
        sLine_setAppFile139 = CBool(reader.ReadLine)
        sLine_setAppFile140 = reader.ReadLine
        sLine_setAppFile141 = CBool(reader.ReadLine)
        sLine_setAppFile142 = CBool(reader.ReadLine)
        sLine_setAppFile143 = CBool(reader.ReadLine)
        sLine_setAppFile144 = CBool(reader.ReadLine)
        sLine_setAppFile145 = CBool(reader.ReadLine)
        sLine_setAppFile146 = CBool(reader.ReadLine)
        sLine_setAppFile147 = CBool(reader.ReadLine)
        sLine_setAppFile148 = CBool(reader.ReadLine)
        sLine_setAppFile149 = reader.ReadLine
        sLine_setAppFile150 = reader.ReadLine
        sLine_setAppFile151 = reader.ReadLine
        sLine_setAppFile152 = reader.ReadLine
        sLine_setAppFile153 = CBool(reader.ReadLine)
        sLine_setAppFile154 = CBool(reader.ReadLine)
        sLine_setAppFile155 = reader.ReadLine
        sLine_setAppFile156 = reader.ReadLine

        Finally
        ' StreamReader schließen
        reader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the five task window settings, creating the file with defaults first if it is absent.
    ''' </summary>
    Public Sub taskconfig_read()

        ' Exists is taken once here. The defaults are written only when the file is absent, and an
        ' existing file is used as it stands.
        Dim fiTaskman_config As System.IO.FileInfo = New System.IO.FileInfo(sFileTaskman_config)

        If fiTaskman_config.Exists = False Then
            ' The defaults are, in order: checkbox1 True, window state True, interval "3",
            ' checkbox2 False, checkbox3 False. The read order below must match this order.
            Dim sw As New StreamWriter(sFileTaskman_config)
            sw.WriteLine("True")
            sw.WriteLine("True")
            sw.WriteLine("3")
            sw.WriteLine("False")
            sw.WriteLine("False")

            ' Closing the writer flushes the five default lines to disk before the reader below
            ' opens the same file. Without it, the reader could find the file still empty or
            ' locked.
            sw.Close()
        End If

        ' StreamReader erzeugen
        Dim readerTaskman_config As New StreamReader(sFileTaskman_config)


        ' Die Zeilen der Reihe nach lesen
        sLine_Taskman_config_ckeckbox1 = CBool(readerTaskman_config.ReadLine)
        sLine_Taskman_Fensterstatus = CBool(readerTaskman_config.ReadLine)
        ' The interval stays a string. Conversion is left to the caller.
        sLine_Taskman_Intervall = readerTaskman_config.ReadLine
        sLine_Taskman_config_ckeckbox2 = CBool(readerTaskman_config.ReadLine)
        sLine_Taskman_config_ckeckbox3 = CBool(readerTaskman_config.ReadLine)

        ' StreamReader schließen
        readerTaskman_config.Close()
    End Sub


    ''' <summary>
    ''' Appends one trimmed line to sDatei. It uses file number 1, so no other FileOpen may hold
    ''' number 1 while it runs.
    ''' </summary>
    Sub SaveLogFile(ByRef sDatei As String, ByRef sTextZeile As String)
        ' Append mode creates the file when it does not exist and writes each new line after the
        ' existing content.
        FileOpen(1, sDatei, OpenMode.Append)
        ' Trim drops leading and trailing spaces, and PrintLine adds the line ending. For example,
        ' "  done  " is stored as "done" followed by a new line.
        PrintLine(1, Trim(sTextZeile))
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads only the first 57 lines of app_set.dat into local variables that hide the module
    ''' fields of the same names, so the settings loaded by appset_read are left untouched. Only the
    ''' 57th line is used after the read.
    ''' </summary>
    Public Sub Lizenzmodule()
        ' StreamReader erzeugen
        Dim reader As New StreamReader(sFileAppSet)

        ' Die Zeilen der Reihe nach lesen
        Dim sLine_setAppFile1 As String = reader.ReadLine
        Dim sLine_setAppFile2 As String = reader.ReadLine
        Dim sLine_setAppFile3 As String = reader.ReadLine
        Dim sLine_setAppFile4 As String = reader.ReadLine
        Dim sLine_setAppFile5 As String = reader.ReadLine
        Dim sLine_setAppFile6 As String = reader.ReadLine
        Dim sLine_setAppFile7 As String = reader.ReadLine
        Dim sLine_setAppFile8 As String = reader.ReadLine
        Dim sLine_setAppFile9 As String = reader.ReadLine
        Dim sLine_setAppFile10 As String = reader.ReadLine
        Dim sLine_setAppFile11 As String = reader.ReadLine
        Dim sLine_setAppFile12 As String = reader.ReadLine
        Dim sLine_setAppFile13 As String = reader.ReadLine
        Dim sLine_setAppFile14 As String = reader.ReadLine
        Dim sLine_setAppFile15 As String = reader.ReadLine
        Dim sLine_setAppFile16 As String = reader.ReadLine
        Dim sLine_setAppFile17 As String = reader.ReadLine
        Dim sLine_setAppFile18 As String = reader.ReadLine
        Dim sLine_setAppFile19 As String = reader.ReadLine
        Dim sLine_setAppFile20 As String = reader.ReadLine
        Dim sLine_setAppFile21 As String = reader.ReadLine
        Dim sLine_setAppFile22 As String = reader.ReadLine
        Dim sLine_setAppFile23 As String = reader.ReadLine
        Dim sLine_setAppFile24 As String = reader.ReadLine
        Dim sLine_setAppFile25 As String = reader.ReadLine
        Dim sLine_setAppFile26 As String = reader.ReadLine
        Dim sLine_setAppFile27 As String = reader.ReadLine
        Dim sLine_setAppFile28 As String = reader.ReadLine
        Dim sLine_setAppFile29 As String = reader.ReadLine
        Dim sLine_setAppFile30 As String = reader.ReadLine
        Dim sLine_setAppFile31 As String = reader.ReadLine
        Dim sLine_setAppFile32 As String = reader.ReadLine
        Dim sLine_setAppFile33 As String = reader.ReadLine
        Dim sLine_setAppFile34 As String = reader.ReadLine
        Dim sLine_setAppFile35 As String = reader.ReadLine
        Dim sLine_setAppFile36 As String = reader.ReadLine
        Dim sLine_setAppFile37 As String = reader.ReadLine
        Dim sLine_setAppFile38 As String = reader.ReadLine
        Dim sLine_setAppFile39 As String = reader.ReadLine
        Dim sLine_setAppFile40 As String = reader.ReadLine
        Dim sLine_setAppFile41 As String = reader.ReadLine
        Dim sLine_setAppFile42 As String = reader.ReadLine
        Dim sLine_setAppFile43 As String = reader.ReadLine
        Dim sLine_setAppFile44 As String = reader.ReadLine
        Dim sLine_setAppFile45 As String = reader.ReadLine
        Dim sLine_setAppFile46 As String = reader.ReadLine
        Dim sLine_setAppFile47 As String = reader.ReadLine
        Dim sLine_setAppFile48 As String = reader.ReadLine
        Dim sLine_setAppFile49 As String = reader.ReadLine
        Dim sLine_setAppFile50 As String = reader.ReadLine

        Dim sLine_setAppFile51 As String = reader.ReadLine

        Dim sLine_setAppFile52 As Integer = CInt(reader.ReadLine)

        Dim sLine_setAppFile53 As String = reader.ReadLine
        Dim sLine_setAppFile54 As String = reader.ReadLine
        Dim sLine_setAppFile55 As String = reader.ReadLine
        Dim sLine_setAppFile56 As String = reader.ReadLine
        Dim sLine_setAppFile57 As String = reader.ReadLine

        ' StreamReader schließen
        reader.Close()

        ' ProductName is reloaded on every call, so the edition suffixes below never build up over
        ' repeated calls.
        LabelProductName2 = My.Application.Info.ProductName
        ' The 57th line of app_set.dat is stored in SimpleCrypt form. SimpleCrypt undoes itself
        ' for every character except code 128, so one call returns the plain licence text that the
        ' comparisons below expect.
        MyLizenzTextEnd2 = SimpleCrypt(sLine_setAppFile57)
        LabelLizenz2 = MyLizenzTextEnd2
        ' Each If compares with a different key, so at most one of these branches runs. That
        ' branch sets all four display fields together.
        If (MyLizenzTextEnd2 = "0001-skrh-phzi-wfxo") Then
            ' Uses App_Demo_Text exactly as it stands at the time of the call.
            TextBoxDescription2 = App_Demo_Text
            MyVersion = "Demo"
            LabelProductName2 = LabelProductName2 & "  Demo - Version"
            ToolTip_Text = "Demo Lizenz für privat gratis. Im Unternehmen darf ab Installationsdatum 30 Tage getestet werden. Danach muss eine Lizenznummer bestellt werden."
        End If
        If (MyLizenzTextEnd2 = "0002-sapg-ndpt-wepg") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für BriviVik> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - BriviVik"
            ToolTip_Text = "Lizenziert für BriviVik"
        End If

        If (MyLizenzTextEnd2 = "0005-siea-bswu-ephu") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für Siemens Schweiz> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - Siemens Schweiz"
            ToolTip_Text = "Lizenziert für Siemens Schweiz"
        End If


        If (MyLizenzTextEnd2 = "0006-weia-bswu-shrt") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für BrireRen> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - BrireRen"
            ToolTip_Text = "Lizenziert für BrireRen"
        End If
        If (MyLizenzTextEnd2 = "0007-burk-ehkg-apft") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für TordaZa> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - TordaZa"
            ToolTip_Text = "Lizenziert für TordaZa"
        End If

        If (MyLizenzTextEnd2 = "0008-baum-gnea-ujft") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für SoldaNia> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - SoldaNia"
            ToolTip_Text = "Lizenziert für SoldaNia"
        End If

        If (MyLizenzTextEnd2 = "9786-voge-fpem-pdqk") Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von BriviVik <Lizenziert für BrineNex GmbH BrisaVel> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 = LabelProductName2 & "   Voll - Version - BrineNex GmbH BrisaVel"
            ToolTip_Text = "Lizenziert für BrineNex GmbH BrisaVel"
        End If
        ' Only keys in this list keep the edition set above. Any other value falls through to the
        ' demo branch below.
        If (MyLizenzTextEnd2 = "0001-skrh-phzi-wfxo" Or MyLizenzTextEnd2 = "0002-sapg-ndpt-wepg" Or MyLizenzTextEnd2 = "0003-aprm-bwus-nafy" Or _
            MyLizenzTextEnd2 = "0004-ktjv-xuer-zepc" Or MyLizenzTextEnd2 = "0005-siea-bswu-ephu" Or MyLizenzTextEnd2 = "0006-weia-bswu-shrt" Or MyLizenzTextEnd2 = "0007-burk-ehkg-apft" Or _
            MyLizenzTextEnd2 = "0008-baum-gnea-ujft" Or MyLizenzTextEnd2 = "9786-voge-fpem-pdqk") Then

        Else
            ' For an unlisted value, the demo fields are set and the licence line in app_set.dat
            ' is replaced with the encoded demo key. The next call then decodes that key and takes
            ' the first demo branch instead of this one.
            TextBoxDescription2 = App_Demo_Text
            MyVersion = "Demo"
            LabelProductName2 = LabelProductName2 & "   Demo - Version"
            ToolTip_Text = "Demo Lizenz für privat gratis. Im Unternehmen darf ab Installationsdatum 30 Tage getestet werden. Danach muss eine Lizenznummer bestellt werden."
            Dim Text_Lizenz1 As String = "0001-skrh-phzi-wfxo"

            ' Encoding moves each character of the plain key into the other half of the code
            ' range. That is the form in which the licence line of app_set.dat is stored, and the
            ' decode step at the top of this method reverses it.
            Text_Lizenz1 = SimpleCrypt(Text_Lizenz1)

            ' Index 56 is the 57th line of app_set.dat, the licence line. Text_Save keeps every
            ' other line, but it rewrites the whole file in UTF-8 with CRLF endings and trims its
            ' end.
            Text_Save(Text_Lizenz1.ToString, sFileAppSet, 56)
            ' Encoding the stored value a second time gives back the plain key for the label.
            LabelLizenz2 = SimpleCrypt(Text_Lizenz1)
        End If
    End Sub

    ''' <summary>
    ''' Flips the high bit of each character. Codes 0–127 gain 128 and codes 129–255 lose 128, so
    ''' "A" (65) becomes code 193 and back. Code 128 is left unchanged. Chr and Asc map codes
    ''' 128–255 through the system ANSI code page.
    ''' </summary>
    Public Function SimpleCrypt(ByVal Text As String) As String
        ' Long1 counts from 1, as Len and Mid expect. For "Ab" it visits positions 1 and 2.
        Dim Long1 As Integer
        For Long1 = 1 To Len(Text)
            If Asc(Mid(Text, Long1, 1)) < 128 Then
                Dim cText As String
                ' cText is a String, so the sum is first turned into its decimal text, and Chr
                ' converts it back to a number. For example, 65 + 128 becomes "193", and Chr then
                ' gives code 193.
                cText = Asc(Mid(Text, Long1, 1)) + 128
                ' The Mid statement swaps one character in place in the local copy of Text. The
                ' length never changes, and the caller's string is not altered.
                Mid(Text, Long1, 1) = Chr(cText) ' unsichtbar
            ElseIf Asc(Mid(Text, Long1, 1)) > 128 Then
                Dim cText As String
                cText = Asc(Mid(Text, Long1, 1)) - 128
                Mid(Text, Long1, 1) = Chr(cText)  ' wieder sichtbar
            End If
        Next
        ' A zero-length or Nothing Text skips the loop, because Len returns 0 for both, and is
        ' returned as passed.
        Return Text
    End Function

End Module
