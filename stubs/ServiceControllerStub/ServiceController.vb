' Stand-in für die Windows-Dienstverwaltung (Service Control Manager) und System.ServiceProcess:
' nur ServiceController, ServiceControllerStatus, TimeoutException und ServiceBase mit den Membern,
' die PriviRa, LorroTra und PriviRaWebService aufrufen. Jeder Dienst ist eine Datei
' <Dienstordner>\<Dienstname>.dienst mit den Zeilen Status=<ServiceControllerStatus>, optional
' Programm=<Pfad der .exe>, Pid=<Prozess> und AbhaengigVon=<Dienstname>. Der Dienstordner ist die Umgebungsvariable
' PRIVIRA_DIENSTE, sonst der Ordner "dienste" neben dieser Assembly (im Programmordner).
Imports System.IO
Imports System.Threading

Namespace System.ServiceProcess

    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    Public Class TimeoutException
        Inherits System.SystemException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ServiceController
        Inherits System.ComponentModel.Component

        Private sName As String
        Private bStatusGelesen As Boolean
        Private eStatus As ServiceControllerStatus

        Public Sub New()
        End Sub

        Private Sub New(ByVal name As String)
            sName = name
        End Sub

        ''' <summary>Ordner mit einer Datei je installiertem Dienst.</summary>
        Public Shared Function Dienstordner() As String
            Dim sOrdner As String = Environment.GetEnvironmentVariable("PRIVIRA_DIENSTE")
            If String.IsNullOrEmpty(sOrdner) Then sOrdner = Path.Combine(Path.GetDirectoryName(GetType(ServiceController).Assembly.Location), "dienste")
            Directory.CreateDirectory(sOrdner)
            Return sOrdner
        End Function

        Public Shared Function GetServices() As ServiceController()
            Return GetServices(".")
        End Function

        ''' <summary>
        ''' The machine name is ignored here, because the list comes from the .dienst files of the
        ''' local service folder, whereas the real overload asks the service manager of that
        ''' machine.
        ''' </summary>
        Public Shared Function GetServices(ByVal machineName As String) As ServiceController()
            Dim liste As New List(Of ServiceController)
            For Each sDatei As String In Directory.GetFiles(Dienstordner(), "*.dienst")
                liste.Add(New ServiceController(Path.GetFileNameWithoutExtension(sDatei)))
            Next
            Return liste.ToArray()
        End Function

        Public ReadOnly Property DisplayName() As String
            Get
                ' Returns the service name, whereas the real DisplayName is the separate display
                ' name registered for the service.
                Return sName
            End Get
        End Property

        Public ReadOnly Property Status() As ServiceControllerStatus
            Get
                If Not bStatusGelesen Then
                    eStatus = DienstStatus(sName)
                    bStatusGelesen = True
                End If
                Return eStatus
            End Get
        End Property

        Public ReadOnly Property CanStop() As Boolean
            Get
                ' Derived from the status alone here, whereas the real CanStop reports whether the
                ' running service accepts the stop control.
                Return Status <> ServiceControllerStatus.Stopped AndAlso Status <> ServiceControllerStatus.StopPending
            End Get
        End Property

        Public Sub Refresh()
            bStatusGelesen = False
        End Sub

        ''' <summary>Startet den Dienst; nennt der Eintrag ein Programm, wird es gestartet und meldet selbst Running.</summary>
        Public Sub Start()
            If DienstStatus(sName) <> ServiceControllerStatus.Stopped Then Throw New InvalidOperationException("Der Dienst " & sName & " läuft bereits.")
            Dim sProgramm As String = Eintrag(sName, "Programm")
            If sProgramm = "" Then
                Schreiben(sName, "Status", ServiceControllerStatus.Running.ToString())
                Exit Sub
            End If
            Schreiben(sName, "Status", ServiceControllerStatus.StartPending.ToString())
            Dim psi As New ProcessStartInfo("mono", """" & Path.GetDirectoryName(sProgramm) & "/\" & Path.GetFileName(sProgramm) & """")
            psi.UseShellExecute = False
            psi.WorkingDirectory = Path.GetDirectoryName(sProgramm)
            psi.EnvironmentVariables("MONO_IOMAP") = "all"
            psi.EnvironmentVariables("PRIVIRA_DIENSTE") = Dienstordner()
            Schreiben(sName, "Pid", Process.Start(psi).Id.ToString())
        End Sub

        ''' <summary>Die Dienste, deren Eintrag AbhaengigVon=<dieser Dienst> nennt.</summary>
        Public ReadOnly Property DependentServices() As ServiceController()
            Get
                Return Array.FindAll(GetServices(), Function(d) Eintrag(d.sName, "AbhaengigVon") = sName)
            End Get
        End Property

        ''' <summary>Beendet wie unter Windows zuerst die laufenden abhängigen Dienste, dann diesen.</summary>
        Public Sub [Stop]()
            If Not CanStop Then Throw New InvalidOperationException("Der Dienst " & sName & " kann nicht beendet werden.")
            For Each abhaengig As ServiceController In DependentServices
                If abhaengig.CanStop Then abhaengig.Stop()
            Next
            ' Ein gehosteter Dienst beendet sich selbst, sobald er StopPending liest.
            Schreiben(sName, "Status", If(Eintrag(sName, "Programm") = "", ServiceControllerStatus.Stopped, ServiceControllerStatus.StopPending).ToString())
        End Sub

        Public Sub Pause()
            ' Pause and Continue set the final status at once, with no pending state and no check
            ' that the service runs or supports pausing, whereas the real methods throw
            ' InvalidOperationException when it cannot be paused or continued.
            Schreiben(sName, "Status", ServiceControllerStatus.Paused.ToString())
        End Sub

        Public Sub [Continue]()
            Schreiben(sName, "Status", ServiceControllerStatus.Running.ToString())
        End Sub

        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus)
            WaitForStatus(desiredStatus, TimeSpan.MaxValue)
        End Sub

        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
            Dim dEnde As Date = If(timeout = TimeSpan.MaxValue, Date.MaxValue, Date.Now + timeout)
            Refresh()
            Do While Status <> desiredStatus
                If Date.Now >= dEnde Then Throw New TimeoutException("Zeitüberschreitung beim Warten auf den Status " & desiredStatus.ToString() & " des Dienstes " & sName & ".")
                Thread.Sleep(250)
                Refresh()
            Loop
        End Sub

        ' ---- Dienstdateien ----

        Friend Shared Function Datei(ByVal name As String) As String
            Return Path.Combine(Dienstordner(), name & ".dienst")
        End Function

        ''' <summary>Status des Eintrags; ein Dienstprozess, der nicht mehr läuft, gilt als beendet.</summary>
        Friend Shared Function DienstStatus(ByVal name As String) As ServiceControllerStatus
            Dim e As ServiceControllerStatus = ServiceControllerStatus.Stopped
            [Enum].TryParse(Eintrag(name, "Status"), e)
            If e <> ServiceControllerStatus.Stopped AndAlso Eintrag(name, "Pid") <> "" Then
                Try
                    If Process.GetProcessById(CInt(Eintrag(name, "Pid"))).HasExited Then e = ServiceControllerStatus.Stopped
                Catch ex As ArgumentException
                    e = ServiceControllerStatus.Stopped
                End Try
            End If
            Return e
        End Function

        Friend Shared Function Eintrag(ByVal name As String, ByVal sSchluessel As String) As String
            If Not File.Exists(Datei(name)) Then Return ""
            For Each sZeile As String In File.ReadAllLines(Datei(name))
                If sZeile.StartsWith(sSchluessel & "=") Then Return sZeile.Substring(sSchluessel.Length + 1).Trim()
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Setzt einen Schlüssel des Eintrags, mit einer Sperre über alle Programme; mit sNurBeiStatus nur,
        ''' wenn der Eintrag noch diesen Status hat. Die Datei wird ersetzt, Leser sehen sie nie halb.
        ''' </summary>
        Friend Shared Sub Schreiben(ByVal name As String, ByVal sSchluessel As String, ByVal sWert As String, Optional ByVal sNurBeiStatus As String = Nothing)
            SyncLock GetType(ServiceController)
                Using sperre As New FileStream(Datei(name) & ".sperre", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
                    Do
                        Try
                            sperre.Lock(0, 1)
                            Exit Do
                        Catch ex As IOException
                            Thread.Sleep(20)
                        End Try
                    Loop
                    Dim zeilen As New List(Of String)
                    If File.Exists(Datei(name)) Then zeilen.AddRange(File.ReadAllLines(Datei(name)))
                    If sNurBeiStatus IsNot Nothing AndAlso Not zeilen.Contains("Status=" & sNurBeiStatus) Then Exit Sub
                    zeilen.RemoveAll(Function(z) z.StartsWith(sSchluessel & "="))
                    zeilen.Add(sSchluessel & "=" & sWert)
                    Dim sTemp As String = Datei(name) & "." & Process.GetCurrentProcess().Id & ".tmp"
                    File.WriteAllLines(sTemp, zeilen)
                    If File.Exists(Datei(name)) Then File.Replace(sTemp, Datei(name), Nothing) Else File.Move(sTemp, Datei(name))
                End Using
            End SyncLock
        End Sub
    End Class

End Namespace
