''' <summary>
''' Eigene Proxy-Angaben für die Update-Suche (frmUpdate). Sie stehen im appSettings-Abschnitt
''' der Programm-Konfiguration (PriviRa.exe.config) mit den Schlüsseln Proxy, User, Passwort und
''' UseProxy. Fehlt der Schlüssel Proxy, gibt LoadAppSettings False zurück und frmUpdate behält
''' die Angaben aus app_set.dat.
''' </summary>
Public Class ApplicationSettings
    Public User As String
    Public Proxy As String
    Public Passwort As String
    Public UseProxy As Boolean

    Public Function LoadAppSettings() As Boolean
        Dim Einstellungen As System.Collections.Specialized.NameValueCollection = System.Configuration.ConfigurationSettings.AppSettings
        If Einstellungen("Proxy") Is Nothing Then
            Return False
        End If
        Proxy = Einstellungen("Proxy")
        User = Einstellungen("User")
        Passwort = Einstellungen("Passwort")
        UseProxy = Convert.ToBoolean(Einstellungen("UseProxy"))
        Return True
    End Function
End Class
