' Stand-in für System.ServiceProcess.ServiceBase: Run hostet die Dienste in diesem Prozess, wie es die
' Windows-Dienstverwaltung täte. Nach OnStart ist der Dienst Running; wird er über einen
' ServiceController beendet (StopPending), mit Strg+C oder SIGTERM, ruft Run OnStop auf, setzt Stopped
' und beendet den Prozess.
Imports System.IO
Imports System.Threading

Namespace System.ServiceProcess

    Public Class ServiceBase
        Inherits System.ComponentModel.Component

        Private sServiceName As String = ""
        Private Shared bBeendet As Boolean

        Public Sub New()
        End Sub

        Public Property ServiceName() As String
            Get
                Return sServiceName
            End Get
            Set(ByVal value As String)
                sServiceName = value
            End Set
        End Property

        Protected Overridable Sub OnStart(ByVal args() As String)
        End Sub

        Protected Overridable Sub OnStop()
        End Sub

        Public Shared Sub Run(ByVal ServicesToRun() As ServiceBase)
            For Each dienst As ServiceBase In ServicesToRun
                If Not File.Exists(ServiceController.Datei(dienst.ServiceName)) Then
                    Console.Error.WriteLine("Der Dienst " & dienst.ServiceName & " ist nicht installiert (InstallUtil.exe).")
                    Environment.Exit(1)
                End If
            Next
            Dim signale As New Thread(Sub()
                                          Mono.Unix.UnixSignal.WaitAny({New Mono.Unix.UnixSignal(Mono.Unix.Native.Signum.SIGTERM), New Mono.Unix.UnixSignal(Mono.Unix.Native.Signum.SIGINT)})
                                          Beenden(ServicesToRun, 0)
                                      End Sub)
            signale.IsBackground = True
            signale.Start()
            For Each dienst As ServiceBase In ServicesToRun
                ServiceController.Schreiben(dienst.ServiceName, "Status", ServiceControllerStatus.StartPending.ToString())
                ServiceController.Schreiben(dienst.ServiceName, "Pid", Process.GetCurrentProcess().Id.ToString())
            Next
            Dim waechter As New Thread(Sub()
                                           Do
                                               For Each dienst As ServiceBase In ServicesToRun
                                                   If ServiceController.DienstStatus(dienst.ServiceName) = ServiceControllerStatus.StopPending Then Beenden(ServicesToRun, 0)
                                               Next
                                               Thread.Sleep(250)
                                           Loop
                                       End Sub)
            waechter.IsBackground = True
            waechter.Start()
            For Each dienst As ServiceBase In ServicesToRun
                Try
                    ' Each service's OnStart always gets an empty argument array here, whereas
                    ' under Windows it receives the start parameters passed to the service.
                    dienst.OnStart(New String() {})
                Catch ex As Exception
                    Console.Error.WriteLine("OnStart von " & dienst.ServiceName & " fehlgeschlagen: " & ex.Message)
                    Beenden(ServicesToRun, 1)
                End Try
                ServiceController.Schreiben(dienst.ServiceName, "Status", ServiceControllerStatus.Running.ToString(), ServiceControllerStatus.StartPending.ToString())
            Next
            ' Run never returns in this stub, and the process ends through Environment.Exit in
            ' Beenden, whereas the real Run returns once all hosted services have stopped.
            Thread.Sleep(Timeout.Infinite)
        End Sub

        ''' <summary>Ruft OnStop aller Dienste einmal auf, setzt sie auf Stopped und beendet den Prozess.</summary>
        Private Shared Sub Beenden(ByVal ServicesToRun() As ServiceBase, ByVal iExitCode As Integer)
            SyncLock GetType(ServiceBase)
                If bBeendet Then Exit Sub
                bBeendet = True
                For Each dienst As ServiceBase In ServicesToRun
                    dienst.OnStop()
                    ServiceController.Schreiben(dienst.ServiceName, "Status", ServiceControllerStatus.Stopped.ToString())
                Next
            End SyncLock
            Environment.Exit(iExitCode)
        End Sub
    End Class

End Namespace
