Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.ServiceProcess
Imports Xunit

''' <summary>W1-W3: PriviRaWebService unter der Stand-in-Dienstverwaltung, und Server.HandleConnection.</summary>
Public Class WebServiceTests

    <Fact>
    Public Sub Server_BeantwortetSeiteUnd404()
        ' A fresh web root holding one HTML page and one three-byte JPEG file.
        Dim sWeb As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sWeb)
        File.WriteAllText(Path.Combine(sWeb, "index.html"), "<html>Startseite</html>")
        File.WriteAllBytes(Path.Combine(sWeb, "fwatch.jpg"), {1, 2, 3})
        ' Port 0 lets the system choose a free port, read back from LocalEndpoint.
        Dim horcher As New TcpListener(IPAddress.Loopback, 0)
        horcher.Start()
        Dim sAdresse As String = "http://127.0.0.1:" & CType(horcher.LocalEndpoint, IPEndPoint).Port
        ' The thread accepts exactly three connections, one for each request below, and each
        ' Server handles one accepted socket.
        Dim t As New Threading.Thread(Sub()
                                          For i As Integer = 1 To 3
                                              Dim svr As New PriviRaWebService.Server(horcher.AcceptSocket(), sWeb, "index.html")
                                              svr.HandleConnection()
                                          Next
                                      End Sub)
        t.Start()
        Using wc As New WebClient()
            ' "/" is answered with the default page passed as the third constructor argument.
            Assert.Equal("<html>Startseite</html>", wc.DownloadString(sAdresse & "/"))
            Assert.Equal({CByte(1), CByte(2), CByte(3)}, wc.DownloadData(sAdresse & "/fwatch.jpg"))
            Assert.Equal("image/jpeg", wc.ResponseHeaders("Content-Type"))
            ' A missing file is answered with 404, which WebClient raises as a WebException
            ' carrying the response.
            Dim fehler = Assert.Throws(Of WebException)(Sub() wc.DownloadString(sAdresse & "/fehlt.html"))
            Assert.Equal(HttpStatusCode.NotFound, CType(fehler.Response, HttpWebResponse).StatusCode)
        End Using
        horcher.Stop()
    End Sub

    <Fact>
    Public Sub OhnePriviRaService_BeendetSichSelbstUndProtokolliert()
        ' Only the web service is registered, so PriviRaService is absent; NeueDienste sets
        ' PRIVIRA_DIENSTE for this process and the programs it starts.
        NeueDienste("PriviRaWebService")
        ' Only log lines added after this count are inspected, via Skip.
        Dim iVorher As Integer = Protokollzeilen().Length
        Dim p As Process = Starten("PriviRaWebService.exe")
        Assert.True(p.WaitForExit(20000))
        Assert.Equal(ServiceControllerStatus.Stopped, Dienst("PriviRaWebService").Status)
        Assert.Contains(Protokollzeilen().Skip(iVorher), Function(z) z.Contains("PriviRaWebService Dienst konnte nicht gestartet werden weil PriviRaService(Überwachungsdienst) nicht installiert"))

        ' Both services are registered but PriviRaService is not started, so the web service finds
        ' it stopped.
        NeueDienste("PriviRaService", "PriviRaWebService")
        iVorher = Protokollzeilen().Length
        Starten("PriviRaWebService.exe").WaitForExit(20000)
        Assert.Contains(Protokollzeilen().Skip(iVorher), Function(z) z.Contains("den Status angehalten"))
    End Sub

    <Fact>
    Public Sub MitPriviRaService_DientSeitenAus_UndEndetMitStop()
        NeueDienste("PriviRaService", "PriviRaWebService")
        ' Port 18089 and a web root with index.html are written to both ini files.
        Webeinstellungen(18089)

        Dim dienst As ServiceController = Programm.Dienst("PriviRaService")
        ' The monitoring service must be running before the web service starts.
        dienst.Start()
        dienst.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(20))
        Dim web As Process = Starten("PriviRaWebService.exe")
        Programm.Dienst("PriviRaWebService").WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(20))
        Using wc As New WebClient()
            Dim sSeite As String = Nothing
            ' Up to 40 attempts 250 ms apart, about 10 s, because the server may not be listening
            ' yet.
            For i As Integer = 1 To 40
                Try
                    sSeite = wc.DownloadString("http://127.0.0.1:18089/")
                    Exit For
                Catch ex As WebException
                    Threading.Thread.Sleep(250)
                End Try
            Next
            Assert.Equal("<html>PriviRa2</html>", sSeite)
        End Using

        Dim webdienst As ServiceController = Programm.Dienst("PriviRaWebService")
        ' Stopping through the service controller must also end the started process.
        webdienst.Stop()
        webdienst.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(20))
        Assert.True(web.WaitForExit(20000))

        ' Ist der Port belegt, protokolliert der Webdienst den Fehler und läuft weiter.
        Dim belegt As New TcpListener(IPAddress.Loopback, 18089)
        ' The test's own listener occupies 18089 before the web service restarts.
        belegt.Start()
        Dim iVorher As Integer = Protokollzeilen().Length
        web = Starten("PriviRaWebService.exe")
        ' Polls the log for up to 80 × 250 ms = 20 s.
        For i As Integer = 1 To 80
            If Protokollzeilen().Skip(iVorher).Any(Function(z) z.Contains("Webserver konnte nicht gestartet werden")) Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.Contains(Protokollzeilen().Skip(iVorher), Function(z) z.Contains("Webserver konnte nicht gestartet werden"))
        ' The failed bind is logged, and the process keeps running.
        Assert.False(web.HasExited)
        ' Refresh updates the controller's cached status before Stop.
        webdienst.Refresh()
        webdienst.Stop()
        Assert.True(web.WaitForExit(20000))
        belegt.Stop()
        dienst.Stop()
        dienst.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(20))
    End Sub
End Class
