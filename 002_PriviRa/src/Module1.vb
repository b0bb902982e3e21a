' Holds the program-wide state as public module fields: paths in the startup folder for settings,
' temporary view copies, logs and event files, numbered holders for settings lines, and flags and
' counters for CPU, memory, connection and service monitoring. Every initialized field is set
' once, in declaration order, when the module is first accessed, so a field that uses another one
' depends on that order. Small helpers sit beside the state. One finds a running program by file
' name and can activate, close or kill the first match. Two persist a ListBox one item per line
' and reload it. One replaces a single line of a text file by index, and one appends a line to a
' log file.
Imports System.Security.Principal
Imports System.Windows
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.IO

Imports System.Data.OleDb
Imports System.DirectoryServices
Imports System.Net.Mail

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports System.Text
Imports System.Xml.XPath
Imports System.Management
Partial Module Module1

#Region "Variablen"
    ''' <summary>
    ''' Shared background worker for the whole program; inside ListBox_Save a local StreamWriter
    ''' with the same name hides it.
    ''' </summary>
    Public bw As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Action IsAppRunning applies to the first matching process; DoNothing only reports whether a
    ''' match exists.
    ''' </summary>
    Public Enum eActionState
        DoNothing
        DoActivate
        DoClose
        DoKill
    End Enum

    ''' <summary>
    ''' Plain-text demo notice built from literal pieces joined with line continuations;
    ''' Web_Demo_Text is the HTML counterpart.
    ''' </summary>
    Public App_Demo_Text As String = "PriviRa2   Demo - Version ist ein Produkt von Hans Beispiel für die Systemüberwachung " & _
                                     "von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung. " & _
                                     "Diese Version darf für Private Zwecke uneingeschränkt benutzt werden." & _
                                     "Für den Kommerziellen Bereich darf das Programm 30 Tage ab Installationsdatum für Testzwecke genutzt werden." & _
                                     "Wenn Sie das Programm danach weiter benutzen möchten, müssen Sie bei www.musterfirma.example  eine Lizenz für 50 Euro erwerben."

    ''' <summary>
    ''' Folder of the executing assembly's file, while the other paths in this module are built from
    ''' Application.StartupPath.
    ''' </summary>
    Public Public_Programm_pfad As String = System.IO.Path.GetDirectoryName([System].Reflection.Assembly.GetExecutingAssembly.Location)
    ''' <summary>
    ''' Read once at module initialization, so a later change of the logged-on user is not reflected
    ''' here.
    ''' </summary>
    Public BenutzeranmeldungStatus As String = Environment.UserName
    Public BenutzeranmeldungStatus_Domäne As String = Environment.UserDomainName
    Public BenutzeranmeldungStatus_benutzername_domänename As String = BenutzeranmeldungStatus_Domäne & "\" & BenutzeranmeldungStatus


    Public web_version As String = String.Format("Version {0}", String.Concat(My.Application.Info.Version.Major & " . " & My.Application.Info.Version.MajorRevision & " . " & My.Application.Info.Version.Build & " . " & My.Application.Info.Version.Revision))


    ''' <summary>
    ''' Embeds web_version, which is only filled in if it is declared above this field, because
    ''' module fields initialize in textual order.
    ''' </summary>
    Public Web_Demo_Text As String = "<p title=""Diese Installation ist nicht lizenziert und ist so mit eine Demoversion und darf nicht für Komerzielle Zwecke eingesetzt werden. Bei Musterfirma.example können Sie eine Lizenz bestellen."" class=""Stil13"">" & _
                                      "Diese Installation ist eine Demoversion. Lizenznummer kann bei muster<span class=""Stil12"">firma</span>.example bestellt werden. PriviRa2 " & web_version & "</p>"
    Public web_demo_voll_version As String
    Public web_log_zeilen_code As String

    ''' <summary>
    ''' Built at module initialization from the same config.ini path that sFileIni holds.
    ''' </summary>
    Private ini As New IniReader(System.Windows.Forms.Application.StartupPath & "\config.ini") ' eine Instanz erzeugen
    Public Rechnername As String = System.Environment.MachineName
    Public Uhrzeit As String
    Public ConnectMonAvailable_aktuell As Boolean 'Status von connect_monitoring Funktion ob dieser Rechner erreichbar ist oder nicht wird hier übergeben. Diese Vvariable wird nach Rechner ping und push übergeben.
    ''' <summary>
    ''' Event file paths, one for the monitoring service and one for the web service, both in the
    ''' startup folder.
    ''' </summary>
    Public sFileTaskman_event_dienst As String = System.Windows.Forms.Application.StartupPath & "\taskman_event_dienst.dat"
    Public sFileTaskman_event_webdienst As String = System.Windows.Forms.Application.StartupPath & "\taskman_event_webdienst.dat"

    Public app_set_anzahl_zeile As Integer

    'Variable für WakeOnLan Restart - Herunterfahren
    Public Timer13_für_wol_restart_oder_herunterfahren As String 'loginverwalten option überschreiben beim restart von wol damit es nicht durch option überschriben wird

    'Webserver refresh before data gathered
    Public zähler_refresh_icon As Integer = 1, zähler_refresh_icon_network As Integer = 1, zähler_refresh_icon_logeintraege As Integer = 1
    'Webservice Variable

#Region "Webservice Variable"
    Public web_überwachung_aktiv_zeile As String, web_webserverExtern_aktiv_zeile As String, web_Dienste_auto_start_aktiv_zeile As String, web_emailbenachrichtigung As String
    Public web_anzahl_meldung As String

    ''' <summary>
    ''' Ten numbered fields per kind, paired by suffix with web_dienstname1 to web_dienstname10
    ''' below.
    ''' </summary>
    Public web_code_dienstname1 As String, web_code_dienstname2 As String, web_code_dienstname3 As String, web_code_dienstname4 As String, web_code_dienstname5 As String
    Public web_code_dienstname6 As String, web_code_dienstname7 As String, web_code_dienstname8 As String, web_code_dienstname9 As String, web_code_dienstname10 As String

    Public web_dienstname1 As String, web_dienstname2 As String, web_dienstname3 As String, web_dienstname4 As String, web_dienstname5 As String
    Public web_dienstname6 As String, web_dienstname7 As String, web_dienstname8 As String, web_dienstname9 As String, web_dienstname10 As String

    Public web_code_dateiname As String, web_code_ordnername As String, web_code_laufwerk As String, web_code_net As String
    Public web_code_dateisystem As String
    Public web_code_hardware As String, web_code_hardware_2 As String, web_code_hardware_3 As String

#End Region


#Region "Variablen Hardware lesen" '============================================================================================================================================

    'Hardware Code lesen
    'Memoryload
    Public perfCounterMem As System.Diagnostics.PerformanceCounter 'System berechnung von Speicherauslastung
    'Logeinträge summieren
    Public Lines As Integer 'log zeilen zählen
    '================================================================================================================================================================================

    Public frmFormTemp As String
    ''' <summary>
    ''' Settings file for file monitoring; its temporary view copy is Datei_set_tmp.
    ''' </summary>
    Public Datei_set As String = System.Windows.Forms.Application.StartupPath & "\datei_set.dat"
#End Region

#Region "Variablen für Werte Setting" '-------------------------------------------------------------------------------------------------------------------------------------------


    '****************************** Download Varaiblen Einstellungen speichern

    Public sFileAppSet As String = System.Windows.Forms.Application.StartupPath & "\app_set.dat"
    ''' <summary>
    ''' Each settings kind has its own file in the startup folder; the path is fixed when the module
    ''' initializes, so moving the program only takes effect on the next start.
    ''' </summary>
    Public sFileDienstSet As String = System.Windows.Forms.Application.StartupPath & "\dienst_set.dat"
    Public sFileOrdnerSet As String = System.Windows.Forms.Application.StartupPath & "\ordner_set.dat"
    Public sFileLaufwerkSet As String = System.Windows.Forms.Application.StartupPath & "\laufwerk_set.dat"
    Public sFileNetzwerkSet As String = System.Windows.Forms.Application.StartupPath & "\netzwerk_set.dat"
    Public sFileCPUSet As String = System.Windows.Forms.Application.StartupPath & "\cpu_set.dat"
    Public sFileMemorySet As String = System.Windows.Forms.Application.StartupPath & "\ram_set.dat"
    Public sFileConnectSet As String = System.Windows.Forms.Application.StartupPath & "\connect_set.dat"
    Public sFileDateisystemSet As String = System.Windows.Forms.Application.StartupPath & "\dateisystem_watch_set.dat"

    Public sFileUserSet As String = System.Windows.Forms.Application.StartupPath & "\user_set.dat"
    Public sFileIni As String = System.Windows.Forms.Application.StartupPath & "\config.ini"
    Public sWebRoot As String = System.Windows.Forms.Application.StartupPath & "\webservice"
    Public ArchivRoot As String = System.Windows.Forms.Application.StartupPath & "\archiv"
    Public sFileKonto As String = System.Windows.Forms.Application.StartupPath & "\konto.dat"

    ''' <summary>
    ''' Event file for the desktop side, next to the service and web service variants declared
    ''' above.
    ''' </summary>
    Public sFileTaskman_event As String = System.Windows.Forms.Application.StartupPath & "\taskman_event.dat"
    '**************************************************************************************************************


    '****************************** Download für alle Settings Variables for Temporary View
    Public sFileAlertLine_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\alert_line_tmp.dat"
    ''' <summary>
    ''' Temporary copies, one per settings file, kept under the same base name with a _tmp suffix.
    ''' </summary>
    Public Datei_set_tmp As String = System.Windows.Forms.Application.StartupPath & "\datei_set_tmp.dat"
    Public sFileApp_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\app_set_tmp.dat"
    Public sFileDienst_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\dienst_set_tmp.dat"
    Public sFileOrdner_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\ordner_set_tmp.dat"
    Public sFileLaufwerk_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\laufwerk_set_tmp.dat"
    Public sFileNetzwerk_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\netzwerk_set_tmp.dat"
    Public sFileCPU_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\cpu_set_tmp.dat"
    Public sFileMemory_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\ram_set_tmp.dat"
    Public sFileConnect_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\connect_set_tmp.dat"
    Public sFileDateisystem_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\dateisystem_watch_set_tmp.dat"
    Public sFileACSLog_Set_tmp As String = System.Windows.Forms.Application.StartupPath & "\acs_log_tmp.dat"
    '***********************************************************************************************************
    'INI FILE Varialbe
    Public sFileIni_setting As String = System.Windows.Forms.Application.StartupPath & "\config_setting.ini"
    'alert move empfänger


#End Region

#Region "Variablen für Rechner Namen Setting" '-------------------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Source file of the alert lines held in sLine_setAlertFile0 to sLine_setAlertFile44.
    ''' </summary>
    Public sFileAlertLine_set As String = System.Windows.Forms.Application.StartupPath & "\alert_line.dat"
    'Einstellungen Gespeichert holen

    Public sLine_setAlertFile0, sLine_setAlertFile1, sLine_setAlertFile2, sLine_setAlertFile3, sLine_setAlertFile4, sLine_setAlertFile5, sLine_setAlertFile6, sLine_setAlertFile7, sLine_setAlertFile8, sLine_setAlertFile9 As String
    ''' <summary>
    ''' In a VB declaration list the trailing As String applies to every name, so all 45 alert-line
    ''' holders, 0 to 44, are Strings.
    ''' </summary>
    Public sLine_setAlertFile10, sLine_setAlertFile11, sLine_setAlertFile12, sLine_setAlertFile13, sLine_setAlertFile14, sLine_setAlertFile15, sLine_setAlertFile16, sLine_setAlertFile17, sLine_setAlertFile18, sLine_setAlertFile19 As String
    Public sLine_setAlertFile20, sLine_setAlertFile21, sLine_setAlertFile22, sLine_setAlertFile23, sLine_setAlertFile24, sLine_setAlertFile25, sLine_setAlertFile26, sLine_setAlertFile27, sLine_setAlertFile28, sLine_setAlertFile29 As String
    Public sLine_setAlertFile30, sLine_setAlertFile31, sLine_setAlertFile32, sLine_setAlertFile33, sLine_setAlertFile34, sLine_setAlertFile35, sLine_setAlertFile36, sLine_setAlertFile37, sLine_setAlertFile38, sLine_setAlertFile39 As String
    Public sLine_setAlertFile40, sLine_setAlertFile41, sLine_setAlertFile42, sLine_setAlertFile43, sLine_setAlertFile44 As String


    Private FolderSize As Long = 0


    '-------------------------------------------------------------------------------------------------------------------------------------------


    'log_set
    Public sFileLogSet As String = System.Windows.Forms.Application.StartupPath & "\acs_log.dat"


    ''' <summary>
    ''' License and product texts, all Strings because the single As clause covers the whole list.
    ''' </summary>
    Public LizenzTextVer, MyVersion, MyLizenzTextEnd2, LabelLizenz2, TextBoxDescription2, LabelProductName2, ToolTip_Text As String


    ''' <summary>
    ''' Each list is typed by its own As clause, so these holders mix String, Integer and Boolean;
    ''' check the declared type before assigning a text line.
    ''' </summary>
    Public sLine_setAppFile1, sLine_setAppFile2, sLine_setAppFile3, sLine_setAppFile4, sLine_setAppFile5, sLine_setAppFile6, sLine_setAppFile7, sLine_setAppFile8, sLine_setAppFile9 As String
    Public sLine_setAppFile10, sLine_setAppFile11, sLine_setAppFile12, sLine_setAppFile13, sLine_setAppFile14, sLine_setAppFile15, sLine_setAppFile16, sLine_setAppFile17, sLine_setAppFile18, sLine_setAppFile19 As String
    Public sLine_setAppFile20, sLine_setAppFile21, sLine_setAppFile22, sLine_setAppFile23, sLine_setAppFile24, sLine_setAppFile25, sLine_setAppFile26, sLine_setAppFile27, sLine_setAppFile28, sLine_setAppFile29 As String
    Public sLine_setAppFile30 As String
    Public sLine_setAppFile51 As String
    ''' <summary>
    ''' Integer rather than String, so text assigned to it is converted, and non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Public sLine_setAppFile52 As Integer
    Public sLine_setAppFile53, sLine_setAppFile54, sLine_setAppFile55, sLine_setAppFile56, sLine_setAppFile57 As String
    Public sLine_setAppFile58 As Boolean
    Public sLine_setAppFile59 As String
    ''' <summary>
    ''' From 59 to 148 the holders repeat one String followed by eight Booleans; 59, 68, 77, 86, 95,
    ''' 104, 113, 122, 131 and 140 are the Strings.
    ''' </summary>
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
    Public sLine_setAppFile155, sLine_setAppFile156, sLine_setAppFile157, sLine_setAppFile158 As String
    Public sLine_setAppFile159, sLine_setAppFile160 As Boolean
    Public sLine_setAppFile161 As String

    ''' <summary>
    ''' Four alarm texts for emails about a service that is no longer active.
    ''' </summary>
    Public sLine_alarmtext_email_dienst_deaktiv_1, sLine_alarmtext_email_dienst_deaktiv_2, sLine_alarmtext_email_dienst_deaktiv_3, sLine_alarmtext_email_dienst_deaktiv_4 As String


    'User Setttings
    Public sLine_setUserFile1, sLine_setUserFile2 As String

    ''' <summary>
    ''' Principal of the account the process runs under, taken once at module initialization.
    ''' </summary>
    Private m_User As New WindowsPrincipal(WindowsIdentity.GetCurrent())
    ''' <summary>
    ''' Started flag and status text, one pair for the monitoring service and one for the web
    ''' service.
    ''' </summary>
    Public priviraDienst_gestartet_ja_nein As Boolean
    Public priviraDienst_gestartet_status As String
    Public priviraWebDienst_gestartet_ja_nein As Boolean
    Public priviraWebDienst_gestartet_status As String
    'CPUMonitoring
    Public perfCounter As New System.Diagnostics.PerformanceCounter 'Die Auslastung des Prozessors als Integer
    ''' <summary>
    ''' Processor load as a whole number, next to the counter above.
    ''' </summary>
    Public intCPULoad As Integer

    ''' <summary>
    ''' Upper CPU threshold, beside the current value, an error count kept as text, and an on/off
    ''' flag.
    ''' </summary>
    Public CPUMonMax As Integer
    Public CPUMonAktuell As Integer
    Public CPUMonAnzahlError As String
    Public CPUMonAktiv As Boolean


    ''' <summary>
    ''' Array and index used for stepping through CPU monitoring entries.
    ''' </summary>
    Public ItemCPU As String()
    Public CPUmonitoring_index As Integer

    'MemoryMonitoring
    Public MemoryMonMin As Integer
    ''' <summary>
    ''' Memory monitoring mirrors the CPU fields, but with a lower limit MemoryMonMin in place of an
    ''' upper one.
    ''' </summary>
    Public MemoryMonAktuell As Integer
    Public MemoryMonAnzahlError As String
    Public MemoryMonAktiv As Boolean
    Public ItemMemory As String()
    Public Memorymonitoring_index As Integer
    Public MemoryAktuell_temp As Integer

    'ConnectMonitoring
    Public ConnectMonAvailable As Boolean 'Rechner Status, wenn Rechner verfügbar ist oder nicht. Daten werden aus connect_status funktion geholt
    ''' <summary>
    ''' Connection monitoring keeps its error count as text, like the CPU and memory groups.
    ''' </summary>
    Public ConnectMonAnzahlError As String
    Public ConnectMonAktiv As Boolean
    Public ItemConnect As String()
    Public Connectmonitoring_index As Integer

    Public hostname_übergabe_fernwartung As String
    'Emailkontoverwaltung
    Public Line_Konto As String
    Public ItemKonto As String()

    Public Line_Konto_Dienst As String
    Public ItemKonto_Dienst As String()

    Public Line_Konto_Emailserver As String
    Public ItemKonto_Emailserver As String()


    'Sortieren keine
    Public nicht_sortieren_weil_ergebnis_unten As Boolean = False

    'Service State
    Public PriviRaServiceGestartet_prozess_ja_nein As Boolean = False
    Public PriviRaWebServiceGestartet_prozess_ja_nein As Boolean = False

    'PriviRa Variablen DateiWeb
    Public watcher As New System.IO.FileSystemWatcher
    ''' <summary>
    ''' Second watcher, so two paths can be watched at once alongside watcher.
    ''' </summary>
    Public watcher_2 As New IO.FileSystemWatcher
    'WMI
    Public moScope As Management.ManagementScope
    ''' <summary>
    ''' WMI scope and the values read through it about a computer.
    ''' </summary>
    Public m_strComputerName As String
    ''' <summary>
    ''' Start as empty strings, so they read as empty rather than Nothing before a query fills them.
    ''' </summary>
    Public m_strManufacturer As String = ""
    Public m_StrModel As String = ""
    Public m_strSystemType As String = ""
    Public m_strTPM As String = ""
    Public m_user_remote_system As String = ""
    'Hardware und Windows Version und info
    Public Windows_verzeichnis As String
    Public Windows_version As String
    Public Windows_os As String
    Public Windows_FreePhysicalMemory As String
    Public Windows_Status As String
    'Window Status Balon tooltiptext

    Public MSGBox_toolTip_PriviRaDienst_Icon As String


#End Region


#End Region

#Region "MAC addresse von Remote-Computer abfragen wenn nicht vorhanden"
    'Code für Remote-MAC-Adresse 
    'DESCRIPTION:  
    'Queries the Mac address of the remote computer (not just local conside); 
    'note that this call actually blocks and can delay for up to 2 seconds, 
    'depending on the network activity. 
    <DllImport("iphlpapi.dll", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Function SendARP(ByVal DestIP As UInteger, ByVal SrcIP As UInteger, ByVal pMacAddr() As Byte, ByRef PhyAddrLen As Integer) As Integer
    End Function
#End Region


#Region " Funktion: Anwendungen schließen"

    ''' <summary>
    ''' Walks every process, compares its main module path with sFilename and stops at the first
    ''' match, optionally acting on it; processes whose module cannot be read are skipped. Returns
    ''' False when nothing matches, and also when a match was found but the requested action threw.
    ''' </summary>
    Public Function IsAppRunning(ByVal sFilename As String, Optional ByVal bCompareFullPath As Boolean = False, Optional ByVal nAction As eActionState = eActionState.DoNothing) As Boolean
        'Function....: IsAppRunning
        'Descrription: Checks if Application is running.
        'Parameters..: sFilename = File name
        '              bCompareFullPath (optional) = True -> comparison to the complete path of the running Application.
        '                                          = False -> The file name is enough for an identical condition (not regarding of "capital letters")
        'Returnvalue.: Boolean
        Dim bIsAppRunning As Boolean
        ' Snapshot taken once, so processes started during the scan are not seen.
        Dim colProcesses() As Process
        Dim cProcess As Process
        Dim sCheckFilename As String
        ' Declared here so both Catch blocks below can reuse it as their catch variable.
        Dim ex As Exception

        'Get all running Processes
        colProcesses = Process.GetProcesses
        'Scan all Processes for name
        For Each cProcess In colProcesses
            ' MainModule throws for processes this account cannot inspect, e.g. system processes;
            ' the empty Catch below skips such a process and keeps scanning.
            Try
                'Get name of current process
                sCheckFilename = cProcess.MainModule.FileName.ToLower
                'Compare names
                If bCompareFullPath Then
                    ' Case-insensitive because both sides are lowered, but the whole path must
                    ' match, including the drive letter.
                    bIsAppRunning = (sCheckFilename = sFilename.ToLower)
                Else
                    ' Looks for backslash plus file name anywhere in the path, e.g. "notepad.exe"
                    ' matches "c:\windows\notepad.exe", where "\notepad.exe" is found at index 10.
                    bIsAppRunning = (sCheckFilename.IndexOf("\" + sFilename.ToLower) > 0)
                End If
                'Treffer?
                If bIsAppRunning Then
                    ' Separate Try, so a failing action ends the search with False instead of
                    ' going on to the next process.
                    Try
                        Select Case nAction
                            Case eActionState.DoActivate
                                ' Activates by window title; AppActivate throws if no window has
                                ' that title, which makes the result False.
                                AppActivate(cProcess.MainWindowTitle)
                            Case eActionState.DoClose
                                ' Only asks the main window to close; the returned success flag is
                                ' ignored and the process may keep running.
                                cProcess.CloseMainWindow()
                            Case eActionState.DoKill
                                ' Ends the process at once without letting it save.
                                cProcess.Kill()
                        End Select
                        ' Also reached for DoNothing, so plain detection reports True.
                        bIsAppRunning = True
                    Catch ex
                        bIsAppRunning = False
                    End Try
                    ' Leaves after the first match, so only one process is activated, closed or
                    ' killed even when several run from the same file.
                    Exit For
                End If
            Catch ex
            End Try
        Next
        'Back 2 caller
        IsAppRunning = bIsAppRunning
    End Function
#End Region


#Region "Listbox_Save, Listbox_Read, fürt  removeAll Elemente und alle einstellungen aus einer Datei einlesen and Listbox übertragen und Text_Save Mehrer einstellungen in einer Datei speichern."


    ''' <summary>
    ''' Overwrites sFile with one line per item, taken from each item's text, in list order;
    ''' ListBox_Read restores the same order.
    ''' </summary>
    Public Sub ListBox_Save(ByVal ListBox As System.Windows.Forms.ListBox, ByVal sFile As String)
        'Purpose: Saves the content of a listbox to a file
        'Sub....: ListBox_Save
        'Parameters..: 1. ListBox
        '              2. Filename
        Dim bw As StreamWriter
        Dim I As Short

        ' Replaces any existing file; the StreamWriter default encoding is UTF-8 without a byte
        ' order mark.
        bw = New StreamWriter(sFile)
        For I = 0 To ListBox.Items.Count - 1
            bw.WriteLine(ListBox.Items.Item(I))
        Next
        ' Close flushes the buffered lines; nothing reaches the file before this.
        bw.Close()
    End Sub
    ''' <summary>
    ''' Fills the ListBox with the file's lines, one item per line, including empty lines.
    ''' </summary>
    Public Sub ListBox_Read(ByVal ListBox As System.Windows.Forms.ListBox, ByVal sFile As String)
        'Purpose: Reads all lines from the specified file and fill a listbox with them
        'Sub....: ListBox_Read
        'Parameters..: 1. ListBox
        '              2. Filename

        Dim sTextline As String
        Dim br As StreamReader
        Dim objFile As FileInfo
        ' Cleared first, so a missing file leaves an empty list instead of stale items.
        ListBox.Items.Clear() 'LB leeren
        objFile = New FileInfo(sFile) 'Objekt erzeugen
        ' A missing file is not an error; the routine then just leaves the list empty.
        If objFile.Exists Then ' auf existenz prüfen
            ' Reads in the system encoding that SaveLogFile (FileOpen) writes, while Text_Save reads and writes UTF-8.
            br = New StreamReader(sFile, System.Text.Encoding.Default)
            Do
                sTextline = br.ReadLine()
                ' ReadLine returns Nothing only at end of stream; an empty line comes back as ""
                ' and becomes an empty item.
                If IsNothing(sTextline) Then
                    Exit Do
                Else
                    ListBox.Items.Add(sTextline)
                End If
            Loop
            br.Close()
        End If
    End Sub

    ''' <summary>
    ''' Replaces line sIndex (zero-based) of sDatei with Text_String and keeps the other lines,
    ''' padding with empty lines when the file is shorter. A negative index throws.
    ''' </summary>
    Public Sub Text_Save(ByVal Text_String As String, ByVal sDatei As String, ByVal sIndex As Integer)
        'Purpose: Write different settings in a file one after the other 
        'Sub: Text_Save
        Dim objFile As FileInfo
        Dim DateiInhalt As String() 'Declaration without specifying the Length of the array
        Dim objOut As StreamWriter
        Dim sDateinamePfadAusgabe As String
        sDateinamePfadAusgabe = sDatei 'abhängig von übergebener Pfadvariable 
        objFile = New FileInfo(sDateinamePfadAusgabe) 'Object created for output file
        ' Creates an empty file first, so the reader below does not fail with
        ' FileNotFoundException.
        If objFile.Exists = False Then
            objOut = New StreamWriter(sDateinamePfadAusgabe) 'if output file of path not available, create it 
            objOut.Close()
        End If
        ' Reads the whole file as UTF-8, the same encoding this routine writes.
        Dim objSR As New System.IO.StreamReader(sDateinamePfadAusgabe, New UTF8Encoding())
        Dim Dateiinhalt_temp As String = objSR.ReadToEnd()
        objSR.Close()

        ' The split is on CRLF or bare LF (AppendLine and WriteLine write LF under Mono). An
        ' empty file gives one empty element.
        DateiInhalt = Dateiinhalt_temp.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        ' Grows the array up to the index, e.g. file "a", "b" has bounds 0 to 1; sIndex 4 extends
        ' it to 0 to 4, and slots 2 and 3 stay Nothing and are written as empty lines.
        If sIndex > DateiInhalt.GetUpperBound(0) Then ReDim Preserve DateiInhalt(sIndex) 'Ausreichende Arraygröße vorbelegen bzw. anpassen
        DateiInhalt(sIndex) = Text_String 'Beliebige Zeile

        Dim hrstr1 As New System.Text.StringBuilder() 'anfüllen
        ' AppendLine adds Environment.NewLine after every element, the last one included.
        For I1 As Integer = 0 To DateiInhalt.GetUpperBound(0)
            hrstr1.AppendLine(DateiInhalt(I1))
        Next
        ' False means overwrite, so the rebuilt text replaces the whole file.
        Dim hw4 As New StreamWriter(sDateinamePfadAusgabe, False, New System.Text.UTF8Encoding()) 'Speichern der Datei
        ' TrimEnd drops the final newline and also any trailing whitespace and empty lines, e.g.
        ' writing "" at index 4 of "a", "b" saves just "a", "b".
        hw4.Write(hrstr1.ToString.TrimEnd)
        hw4.Close()

    End Sub
#End Region

#Region "Event Alarmmeldungsdatei in Logdatei speichern"

    ''' <summary>
    ''' Appends one trimmed line to sDatei; the ByRef parameters are read but never changed.
    ''' </summary>
    Public Sub SaveLogFile(ByRef sDatei As String, ByRef sTextZeile As String)
        ' Append creates the file if it is missing; the fixed file number 1 must not already be
        ' open elsewhere, or FileOpen throws.
        FileOpen(1, sDatei, OpenMode.Append)
        ' Trim removes leading and trailing spaces, and PrintLine ends the line with a newline in
        ' the system encoding.
        PrintLine(1, Trim(sTextZeile))
        FileClose(1)
    End Sub


#End Region


End Module
