Imports System.IO
Imports System.Management
Imports System.Management.ManagementObject
Imports System.Management.ObjectQuery
Imports System.Management.SelectQuery
Imports Microsoft.Win32
Imports updatecheck.updatecheck
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Partial Module Module1

#Region "Prozessliste überwachen"
    Public Sub PriviRaServiceGestartet_prozess()
        PriviRaServiceGestartet_prozess_ja_nein = False
        ' The name has no ".exe". "." means the local machine. Unlike reading ProcessName of every
        ' process, this does not fail when a process ends while the list is read.
        For Each p As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("PriviRaService", ".")
            PriviRaServiceGestartet_prozess_ja_nein = True : Exit For
        Next
        If PriviRaServiceGestartet_prozess_ja_nein = True Then
            frmEinstellung.PictureBox7.BackgroundImage = My.Resources.bullet_ball_glass_green
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.PictureBox7, "PriviRaService ist gestartet")
        Else
            PriviRaServiceGestartet_prozess_ja_nein = False
            frmEinstellung.PictureBox7.BackgroundImage = My.Resources.bullet_ball_glass_red
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.PictureBox7, "PriviRaService ist nicht gestartet!")
        End If
    End Sub
    Public Sub PriviRaWebServiceGestartet_prozess()
        PriviRaWebServiceGestartet_prozess_ja_nein = False
        For Each p As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("PriviRaWebService", ".")
            PriviRaWebServiceGestartet_prozess_ja_nein = True : Exit For
        Next
        If PriviRaWebServiceGestartet_prozess_ja_nein = True Then
            frmEinstellung.PictureBox8.BackgroundImage = My.Resources.bullet_ball_glass_green
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.PictureBox8, "PriviRaWebService (Webserver) ist gestartet")
        Else
            PriviRaWebServiceGestartet_prozess_ja_nein = False
            frmEinstellung.PictureBox8.BackgroundImage = My.Resources.bullet_ball_glass_red
            frmEinstellung.ToolTip1.SetToolTip(frmEinstellung.PictureBox8, "PriviRaWebService (Webserver) ist nicht gestartet!")
        End If
    End Sub
#End Region

#Region "Listbox + Listview Read + Vergleich"

    Public Function ListBox_Read_vergleich(ByVal ListBox As System.Windows.Forms.ListBox, ByVal Text_vergleich As String) As Boolean
        Dim z_ As Integer
        Dim _x_ As Boolean = False

        ' z_ runs from 1, so the item index is z_ - 1. An empty list returns False. The match
        ' ignores case and does not stop at the first hit.
        For z_ = 1 To ListBox.Items.Count
            If ListBox.Items(z_ - 1).ToString.ToLower = Text_vergleich.ToLower Then
                _x_ = True
            End If
        Next
        Return _x_
    End Function

    Public Function ListView_Read_vergleich(ByVal ListView As System.Windows.Forms.ListView, ByVal Text_vergleich As String) As Boolean
        Dim z_ As Integer
        Dim _x_ As Boolean = False

        For z_ = 1 To ListView.Items.Count
            ' Only the first column (SubItems(0)) is compared, ignoring case.
            If ListView.Items(z_ - 1).SubItems(0).Text.ToLower = Text_vergleich.ToLower Then
                _x_ = True
            End If
        Next
        Return _x_
    End Function
#End Region

#Region "RAM + CPU Monitoring"
    Public Function GetCPULast() As Integer
        perfCounter.CategoryName = "Processor"
        perfCounter.CounterName = "% Processor Time"
        perfCounter.InstanceName = "_Total"
        ' perfCounter must already exist. "% Processor Time" measures load since the previous
        ' NextValue on this instance, and the first read returns 0. Format rounds to a whole
        ' number, for example 37.6 becomes "38".
        Return Int32.Parse(Format(perfCounter.NextValue, "##0"))
    End Function
    Public Function GetFreeMemory() As Single
        ' A new counter is made on each call. "Available MBytes" is an instantaneous value, so the
        ' first read is already meaningful.
        If perfCounterMem IsNot Nothing Then perfCounterMem.Dispose()
        perfCounterMem = New PerformanceCounter("Memory", "Available MBytes")
        Return perfCounterMem.NextValue
    End Function
#End Region

#Region "OS Version"
    Public Function os_version() As String
        Dim cversion As String = My.Computer.Info.OSPlatform.ToString
        Dim cversion_ As String = My.Computer.Info.OSVersion.ToString
        Dim cversion_os As String = My.Computer.Info.OSFullName.ToString

        os_version = cversion_os & " | " & cversion & " | " & cversion_
    End Function
#End Region

#Region "Dateieisystem überwachen"

    ''' <summary>
    ''' watcher must be created before this is called. Call it only once per watcher: each call adds
    ''' another set of handlers, and every event is then logged once per call.
    ''' </summary>
    Public Sub Dateisystem_ueberwachen_1(ByVal watch_Pfad As String)
        ' This is the code that defined the watch task.

        ' Hier der zu Ueberwachende Pfad ueber Uebergbews.

        Dim watch_task As String = watch_Pfad

        ' Set the FileSystemWatcher's properties.
        watcher.Path = watch_task
        ' Watch for all changes specified in the NotifyFilters 
        ' enumeration.
        watcher.Filter = "*.*"
        ' Changes anywhere below watch_Pfad are reported, not just in the top folder.
        watcher.IncludeSubdirectories = True
        watcher.NotifyFilter = (NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.Attributes Or NotifyFilters.Size Or NotifyFilters.LastWrite Or NotifyFilters.LastAccess Or NotifyFilters.Security)

        ' Add event handlers.
        AddHandler watcher.Changed, AddressOf DS_aenderung
        AddHandler watcher.Created, AddressOf DS_neu
        AddHandler watcher.Deleted, AddressOf DS_loeschen
        AddHandler watcher.Renamed, AddressOf DS_name

        ' Begin watching.
        out("Überwachen von " & watch_task & " beginnt...")
        ' Raising is turned on only after the handlers are attached, so no event is raised before
        ' they exist.
        watcher.EnableRaisingEvents = True
    End Sub
    ''' <summary>
    ''' Same rules as Dateisystem_ueberwachen_1, for watcher_2. Both watchers share the same
    ''' handlers and the same log.
    ''' </summary>
    Public Sub Dateisystem_ueberwachen_2(ByVal watch_Pfad As String)
        ' This is the code that defined the watch task.

        ' Hier der zu Ueberwachende Pfad ueber Uebergbews.

        Dim watch_task As String = watch_Pfad

        ' Set the FileSystemWatcher's properties.
        watcher_2.Path = watch_task
        ' Watch for all changes specified in the NotifyFilters 
        ' enumeration.
        watcher_2.Filter = "*.*"
        watcher_2.IncludeSubdirectories = True
        watcher_2.NotifyFilter = (NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.Attributes Or NotifyFilters.Size Or NotifyFilters.LastWrite Or NotifyFilters.LastAccess Or NotifyFilters.Security)

        ' Add event handlers.
        AddHandler watcher_2.Changed, AddressOf DS_aenderung
        AddHandler watcher_2.Created, AddressOf DS_neu
        AddHandler watcher_2.Deleted, AddressOf DS_loeschen
        AddHandler watcher_2.Renamed, AddressOf DS_name

        ' Begin watching.
        out("Überwachen von " & watch_task & " beginnt...")
        watcher_2.EnableRaisingEvents = True
    End Sub


    '++++++++++ WatcherChangeTypes Definieren +++++++++++++
    Public Sub DS_aenderung(ByVal source As Object, ByVal e As FileSystemEventArgs)
        ' Diese Funktion ist die Aktion die das Programm ausführt sobald eine der 
        ' WatcherChangeTypes eintritt.
        ' ====================================================================
        ' Specify what is done when a file is changed, created, or deleted.
        out("Datei " & e.FullPath & " wurde geändert!")
    End Sub 'DS_aenderung

    Public Sub DS_neu(ByVal source As Object, ByVal e As FileSystemEventArgs)
        ' Diese Funktion ist die Aktion die das Programm ausführt sobald eine der 
        ' WatcherChangeTypes eintritt.
        ' ====================================================================
        ' Specify what is done when a file is changed, created, or deleted.
        out("Datei " & e.FullPath & " wurde neu angelegt!")
    End Sub 'DS_neu 

    Public Sub DS_loeschen(ByVal source As Object, ByVal e As FileSystemEventArgs)
        ' Diese Funktion ist die Aktion die das Programm ausführt sobald eine der 
        ' WatcherChangeTypes eintritt.
        ' ====================================================================
        ' Specify what is done when a file is changed, created, or deleted.
        out("Datei " & e.FullPath & " wurde gelöscht!")
    End Sub 'DS_loeschen 

    ''' <summary>
    ''' Renames carry both paths, so this handler takes RenamedEventArgs instead of
    ''' FileSystemEventArgs.
    ''' </summary>
    Public Sub DS_name(ByVal source As Object, ByVal e As RenamedEventArgs)
        ' Diese Funktion ist die Aktion die das Programm ausführt sobald eine der 
        ' WatcherChangeTypes eintritt.
        ' ====================================================================
        ' Specify what is done when a file is changed, created, or deleted.
        out("Datei " & e.OldFullPath & " heißt nun " & e.FullPath & "!")
    End Sub 'DS_name 
#End Region
#Region "out Funktion"
    ''' <summary>
    ''' Each entry is written as "time;Dateisystem-Überwachung;text" to the file named in
    ''' sFileLogSet. The log list and its counter are then refreshed from that file.
    ''' </summary>
    Public Sub out(ByVal watch_text_to_log As String)
        SaveLogFile(sFileLogSet, "" & (DateTime.Now) & ";Dateisystem-Überwachung;" & watch_text_to_log)
        ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
    End Sub
#End Region

#Region "ServerUptime"
    Public Function ServerUptime1(ByVal tServer As String) As String
        frmMonitoring.Cursor = Cursors.WaitCursor
        ' Any failure in connecting or querying falls through to the next line. tOut then keeps
        ' the default message, and the cursor is still reset.
        On Error Resume Next
        Dim tOut As String = "Keine Berechtigung oder das System ist nicht erreichbar!"
        Dim mo As ManagementObject
        Dim moss As ManagementObjectSearcher
        Dim sq As SelectQuery
        Const strQueryP As String = "SELECT LastBootUpTime FROM Win32_OperatingSystem WHERE Primary='true'"
        ' This local scope hides the module-level moScope, so ServerUptime1 never changes the
        ' shared scope that New_ sets.
        Dim moScope As ManagementScope

        moScope = New ManagementScope("\\" & tServer & "\root\cimv2")
        moScope.Connect()
        sq = New SelectQuery(strQueryP)
        moss = New ManagementObjectSearcher(moScope, sq)

        ' The Primary='true' filter should return at most one row. If several rows come back, the
        ' last one wins.
        For Each mo In moss.Get
            ' LastBootUpTime comes as a WMI (DMTF) date string and is converted to a local
            ' DateTime.
            tOut = "System <" & tServer & "> hat bis jetzt eine Windows Laufzeit seit dem (Startdatum) <" & Management.ManagementDateTimeConverter.ToDateTime(mo.Properties("LastBootUpTime").Value.ToString) & ">"
        Next
        frmMonitoring.Cursor = Cursors.Default
        Return tOut
    End Function

    Public Function ServerUptime2(ByVal Servername As String) As String
        frmMonitoring.Cursor = Cursors.WaitCursor
        On Error Resume Next
        Dim upTime As New PerformanceCounter("System", "System Up Time", "", Servername)
        ' The first NextValue only primes the counter; the uptime shown comes from the second
        ' read.
        Dim NotUsed As Single = upTime.NextValue

        ' Example: 93784 seconds gives 1 day, 2 hours, 3 minutes and 4 seconds.
        Dim timeSpan__ As TimeSpan = TimeSpan.FromSeconds(upTime.NextValue)
        upTime.Dispose()
        ' A zero span is read as a failed read. With On Error Resume Next, a failed counter leaves
        ' the span at zero. A host up for under one second gets the same message.
        If timeSpan__.Days = Nothing And timeSpan__.Hours = Nothing And timeSpan__.Days = Nothing And timeSpan__.Hours = Nothing And timeSpan__.Minutes = Nothing And timeSpan__.Seconds = Nothing Then
            ServerUptime2 = "Keine Berechtigung oder das System ist nicht erreichbar!"
        Else
            ServerUptime2 = "Das System <" & Servername & "> hat bis jetzt eine Windows Laufzeit von " & timeSpan__.Days & "" & "Tage, " & timeSpan__.Hours & "" & "Stunden, " & timeSpan__.Minutes & "Minuten, und " & timeSpan__.Seconds & "Sekunden."
        End If
        frmMonitoring.Cursor = Cursors.Default
    End Function
#End Region
#Region "New_"
    Public Sub New_(ByVal sComputerName As String) ' The New_ Function
        ' This sets the module-level scope, for example "\\SRV1\root\cimv2" for "SRV1", before
        ' GetCompDet runs.
        moScope = New ManagementScope("\\" & sComputerName & "\root\cimv2")
        GetCompDet()
    End Sub
#End Region
End Module
