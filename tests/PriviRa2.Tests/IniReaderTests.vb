Imports Xunit
Imports PriviRaWebService

Public Class IniReaderTests
    <Fact>
    Public Sub LiestOhneGrossKleinschreibung_StandardWert_SchreibtZurueck()
        Dim sDatei As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(sDatei, {"[ANDERS]", "Port=1", "[GENERAL]", "Port=8080", "IPAddress=127.0.0.1", "WEbServerPAth=/srv/web"})
        Dim ini As New IniReader(sDatei)
        ' Section and key names match regardless of case, and [ANDERS] comes first with its own
        ' Port, so a lookup must stay inside [GENERAL].
        Assert.Equal("127.0.0.1", ini.ReadString("general", "IPADDRESS"))
        Assert.Equal("/srv/web", ini.ReadString("GENERAL", "WebServerPath", "c:\test1"))
        Assert.Equal("8080", ini.ReadString("GENERAL", "port"))
        Assert.Equal("index.html", ini.ReadString("GENERAL", "DefaultPage", "index.html"))
        Assert.Equal("", ini.ReadString("FEHLT", "Port"))

        ' PORT must replace the existing Port line rather than add a second one, and refresh is a
        ' new key, so the six lines become seven.
        ini.Write("GENERAL", "PORT", "9090")
        ini.Write("GENERAL", "refresh", "0")
        Assert.Equal("9090", ini.ReadString("GENERAL", "Port"))
        Assert.Equal("0", ini.ReadString("GENERAL", "refresh"))
        Assert.Equal("1", ini.ReadString("ANDERS", "Port"))
        Assert.Equal(7, IO.File.ReadAllLines(sDatei).Length)
        IO.File.Delete(sDatei)
        ' With the file deleted, Write recreates it holding only the section header and the key.
        ini.Write("GENERAL", "Port", "8080")
        Assert.Equal({"[GENERAL]", "Port=8080"}, IO.File.ReadAllLines(sDatei))
    End Sub
End Class
