' Stand-in für PriviRaService.exe, den Überwachungsdienst des Produkts, der nicht in diesem
' Repository liegt: ein Dienst namens PriviRaService, der läuft und sonst nichts tut.
Public Class PriviRaService
    Inherits System.ServiceProcess.ServiceBase

    Public Sub New()
        Me.ServiceName = "PriviRaService"
    End Sub

    Shared Sub Main()
        System.ServiceProcess.ServiceBase.Run(New System.ServiceProcess.ServiceBase() {New PriviRaService()})
    End Sub
End Class
