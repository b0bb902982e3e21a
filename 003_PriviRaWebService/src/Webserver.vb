Imports System.ServiceProcess
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Webserver
    Inherits System.ServiceProcess.ServiceBase

    Private DoStop As Boolean = False
    ''' <summary>
    ''' Strips everything after the last backslash of the command line, then appends config.ini and
    ''' removes quotes. For example, "C:\App\svc.exe" becomes C:\App\config.ini. This runs when the
    ''' object is built, before StartServer can create that file.
    ''' </summary>
    Private ini As IniReader = New IniReader(Replace(Mid(Environment.CommandLine, 1, InStrRev(Environment.CommandLine, "\") - 1) + "\" + "config.ini", """", ""))

    Public sFileIni As String = System.AppDomain.CurrentDomain.BaseDirectory + "\config.ini"
    Public sFileIni_setting As String = System.AppDomain.CurrentDomain.BaseDirectory + "\config_setting.ini"
    Public sWebRoot As String = System.AppDomain.CurrentDomain.BaseDirectory + "\webservice"

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    <MTAThread()>
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one user Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object. For example,
        '
        '   ServicesToRun = New System.ServiceProcess.ServiceBase () {New Service1, New MySecondUserService}
        '
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New PriviRaWebService.Webserver()}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    ' Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.ServiceName = "PriviRaWebService"
    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)
        priviraService_gestartet()
        Dim WebThread As Thread
        ' The branch depends on priviraDienst_gestartet_ja_nein, which is tested after
        ' priviraService_gestartet runs.
        If priviraDienst_gestartet_ja_nein = True Then

            Log("PriviRaWebService gestartet")


            WebThread = New Thread(New ThreadStart(AddressOf StartServer))
            ' As a background thread, the listener does not keep the process alive once the
            ' service ends.
            WebThread.IsBackground = True
            WebThread.Priority = ThreadPriority.BelowNormal
            WebThread.Start()
            SaveLogFile(sFileLogSet, Date.Now + ";Webservice(Webserver);wurde gestartet.")

        Else
            ' PriviRaService Überwachungsdienst ist nicht gestartet. Webdienst PriviRaWebService kann nur gestartet werden wenn PriviRaService gestartet wurde.
            Log("PriviRaWebService konnte nicht gestartet werden weil PriviRaService muss gestartet sein")
            ' Only the status nicht_installiert gets its own message; any other status is written
            ' into the log text.
            If priviraDienst_gestartet_status = "nicht_installiert" Then
                SaveLogFile(sFileLogSet, Date.Now + ";Webservice(Webserver); PriviRaWebService Dienst konnte nicht gestartet werden weil PriviRaService(Überwachungsdienst) nicht installiert und gestartet ist.")
            Else
                SaveLogFile(sFileLogSet, Date.Now + ";Webservice(Webserver); PriviRaWebService Dienst konnte nicht gestartet werden weil PriviRaService(Überwachungsdienst) den Status " + priviraDienst_gestartet_status + "hat. PriviRaService muss den Status gestartet haben damit der Webserver gestartet werden kann.")
            End If

            Dim sc As ServiceController
            sc = New ServiceController
            ' The service stops itself when the monitoring service is not running, waiting up to 8
            ' seconds for Stopped.
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = "PriviRaWebService" Then
                    If sc.CanStop Then
                        sc.Stop()
                        sc.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000.0))
                    End If
                End If
            Next
            Throw New InvalidOperationException("PriviRaWebService kann nur gestartet werden wenn PriviRaService gestartet wurde.")
        End If
    End Sub

    Protected Overrides Sub OnStop()
        Log("PriviRaWebService beendet")
        DoStop = True
    End Sub

    ''' <summary>
    ''' Read the config file to parse IP and port.
    ''' Set up a socket to listen to connections.
    ''' Once connected, obtain a server object and run its HandleConnection() 
    ''' method in a new thread to process client requests.
    ''' </summary>
    Public Sub StartServer()
        Dim ipAddress As IPAddress
        Dim ipEopint As IPEndPoint
        Dim localSocket As Socket
        Dim cSock As Socket
        Dim webServerPath As String
        Dim defaultPage As String
        Dim svr As Server
        Dim svrThread As Thread

        Dim fiD As FileInfo
        Dim myFile As System.IO.StreamWriter

        fiD = New IO.FileInfo(sFileIni_setting)

        If fiD.Exists = False Then
            ' Neue Datei config_setting.ini erstellen

            myFile = File.CreateText(sFileIni_setting)
            myFile.WriteLine("[GENERAL]")
            myFile.WriteLine("Port=8080")
            myFile.WriteLine("IPAddress=127.0.0.1")
            myFile.WriteLine("WEbServerPAth=" & sWebRoot)
            myFile.WriteLine("DefaultPage=index.html")
            myFile.WriteLine("refresh=30")
            myFile.Close()

            SaveLogFile(sFileLogSet, Date.Now + ";Webservice-Datei (Webserver);config_setting.ini wurde im Programmordner erstellt. Konfigurationsdatei wurde mit Standartwerten erstellt und sollte bevor der PriviRaWebService - Dienst gestartet wird in den Einstellungen angepasst werden.")
            ' A fresh settings file replaces config.ini, so the two files start out identical.
            System.IO.File.Copy(sFileIni_setting, sFileIni, True)
            SaveLogFile(sFileLogSet, Date.Now + ";Webservice-Datei (Webserver); config.ini wurde im Programmordner erstellt.")
        End If
        ' If only config.ini is missing, it is rebuilt from config_setting.ini, which exists by
        ' this point.
        If System.IO.File.Exists(sFileIni) = False Then
            ' Neue Datei config.ini erstellen

            System.IO.File.Copy(sFileIni_setting, sFileIni, True)
            SaveLogFile(sFileLogSet, Date.Now + ";Webservice-Datei (Webserver); config.ini wurde im Programmordner erstellt.")
        End If

        ' prüfen ob Ordner für Webservice vorhanden ist
        Dim dOrdner As IO.DirectoryInfo
        dOrdner = New IO.DirectoryInfo(sWebRoot)

        If dOrdner.Exists = False Then
            ' Create the Directory.
            Try
                ' A failure here is only logged, and startup carries on without the folder.
                System.IO.Directory.CreateDirectory(sWebRoot)
                SaveLogFile(sFileLogSet, Date.Now + ";Webservice-Ordner;" + sWebRoot + " wurde im Programmordner erstellt.")
            Catch ex As Exception
                SaveLogFile(sFileLogSet, Date.Now + ";Webservice-Ordner;" + sWebRoot + " Achtung: WebService Ordner konnte nicht im Programmordner erstellt werden! Warscheinlich Berrechtigungsproblem. Da es sich hier um den WebDienst handelt müssen Sie nur über die Dienstverwaltung von Microsoft einen Administrator Benutzer hinterlegen. Oder starten Sie das Programm PriviRa2 weil dann alle Dateien und Ordner automatisch erstellt werden wenn nicht vorhanden.")
            End Try

        End If

        ' IPAddress.Parse and Integer.Parse throw on an invalid value; the error is logged and
        ' this thread ends before anything listens.
        localSocket = Nothing
        Try
            ipAddress = IPAddress.Parse(ini.ReadString("GENERAL", "IPADDRESS"))
            ipEopint = New IPEndPoint(ipAddress, Integer.Parse(ini.ReadString("GENERAL", "port")))

            localSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            Log("Listening on: " + ini.ReadString("GENERAL", "IPADDRESS", "127.0.0.1") + " Port: " + ini.ReadString("GENERAL", "Port", "8080"))
            localSocket.Bind(ipEopint)
            ' Up to 20 connections may wait in the queue before they are accepted.
            localSocket.Listen(20)
        Catch ex As Exception
            If localSocket IsNot Nothing Then localSocket.Close()
            Log("PriviRaWebService konnte nicht lauschen: " + ex.Message)
            SaveLogFile(sFileLogSet, Date.Now + ";Webservice(Webserver); Webserver konnte nicht gestartet werden: " + ex.Message)
            Exit Sub
        End Try

        webServerPath = ini.ReadString("GENERAL", "WebServerPath", "c:\test1")
        defaultPage = ini.ReadString("GENERAL", "DefaultPage", "index.html")

        ' DoStop is only tested after Accept returns, so after OnStop the loop ends only once
        ' another connection arrives.
        While (DoStop = False)
            cSock = localSocket.Accept()

            ' The path and default page are read once, before the loop, so a changed setting
            ' applies only after a restart.
            svr = New Server(cSock, webServerPath, defaultPage)
            ' Each connection is handled on its own background thread, so a slow client does not
            ' hold up Accept.
            svrThread = New Thread(New ThreadStart(AddressOf svr.HandleConnection))
            svrThread.IsBackground = True
            svrThread.Priority = ThreadPriority.BelowNormal

            svrThread.Start()
        End While

    End Sub

End Class
