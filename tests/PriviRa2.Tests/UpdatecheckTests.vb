Imports Xunit

''' <summary>U1: die Versionsprüfung über den Proxy des Steuerelements (lokaler Server auf 127.0.0.1).</summary>
Public Class UpdatecheckTests

    ''' <summary>Klickt "prüfen" über den Proxy; gibt Label1, Label2, btn_download.Enabled, newversion und die Anfragezeile zurück.</summary>
    Private Function Pruefen(ByVal sOnlineVersion As String) As Object()
        Dim ergebnis() As Object = Nothing
        Using server As New LokalerServer(Text.Encoding.ASCII.GetBytes(sOnlineVersion & vbCrLf & "1067625" & vbCrLf))
            Gui.Ausfuehren(Sub()
                               Dim f As New Form()
                               Dim uc As New updatecheck.Updatechecker()
                               f.Controls.Add(uc)
                               f.Show()
                               uc.Aufrufer = Me
                               uc.checkurl = "http://privira2version.vendor.example/privira2_version.txt"
                               uc.useProxy = True
                               uc.Proxy = server.Adresse
                               CType(uc.Controls.Find("btn_check", True)(0), Button).PerformClick()
                               ergebnis = {uc.Controls.Find("Label1", True)(0).Text, uc.Controls.Find("Label2", True)(0).Text,
                                           uc.Controls.Find("btn_download", True)(0).Enabled, uc.newversion(Me, uc.Proxy), Nothing}
                               f.Close()
                           End Sub)
            ergebnis(4) = server.Anfragen(0)
        End Using
        Return ergebnis
    End Function

    <Fact>
    Public Sub GleicheVersion_KeinDownload_AndereVersion_Download()
        Dim sLokal As String = GetType(UpdatecheckTests).Assembly.GetName().Version.ToString()
        Dim ergebnis() As Object = Pruefen(sLokal)
        Assert.Equal(" Meine Version:      " & sLokal, ergebnis(0))
        Assert.Equal(" Verfügbare Version: " & sLokal, ergebnis(1))
        Assert.False(CBool(ergebnis(3)))
        Assert.Equal("GET http://privira2version.vendor.example/privira2_version.txt HTTP/1.1", ergebnis(4))

        ergebnis = Pruefen("2.0.0.0")
        Assert.Equal(" Verfügbare Version: 2.0.0.0", ergebnis(1))
        Assert.True(CBool(ergebnis(2)))
        Assert.True(CBool(ergebnis(3)))
    End Sub
End Class
