Imports System.IO
Imports System.ServiceProcess

''' <summary>
''' Programmordner (out) und Start seiner Programme wie im README: mono, MONO_IOMAP=all und ein
''' Backslash vor dem Programmnamen; die Stand-in-Dienstverwaltung liegt in einem eigenen Ordner je Test.
''' </summary>
Public Module Programm
    Public ReadOnly Ordner As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    ''' <summary>Neuer leerer Dienstordner für diesen Prozess und die von ihm gestarteten Programme.</summary>
    Public Sub NeueDienste(ParamArray dienste() As String)
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), "dienste_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sOrdner)
        Environment.SetEnvironmentVariable("PRIVIRA_DIENSTE", sOrdner)
        For Each sDienst As String In dienste
            Starten("InstallUtil.exe", """" & Ordner & "/\" & sDienst & ".exe""").WaitForExit()
        Next
    End Sub

    Public Function Starten(ByVal sProgramm As String, Optional ByVal sArgumente As String = "") As Process
        Dim psi As New ProcessStartInfo("mono", """" & Ordner & "/\" & sProgramm & """ " & sArgumente)
        psi.UseShellExecute = False
        psi.WorkingDirectory = Ordner
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    Public Function Dienst(ByVal sName As String) As ServiceController
        Return ServiceController.GetServices().FirstOrDefault(Function(sc) sc.DisplayName = sName)
    End Function

    ''' <summary>
    ''' Webserver-Einstellungen in config_setting.ini und config.ini (wie Button16 der Einstellungen),
    ''' denn fehlt config_setting.ini, ersetzt der Webdienst config.ini durch Standardwerte.
    ''' </summary>
    Public Sub Webeinstellungen(ByVal iPort As Integer)
        For Each sDatei As String In {"config_setting.ini", "config.ini"}
            Dim ini As New PriviRaWebService.IniReader(Path.Combine(Ordner, sDatei))
            ini.Write("GENERAL", "IPADDRESS", "127.0.0.1")
            ini.Write("GENERAL", "Port", CStr(iPort))
            ini.Write("GENERAL", "WebServerPath", Path.Combine(Ordner, "webservice"))
            ini.Write("GENERAL", "DefaultPage", "index.html")
        Next
        Directory.CreateDirectory(Path.Combine(Ordner, "webservice"))
        File.WriteAllText(Path.Combine(Ordner, "webservice", "index.html"), "<html>PriviRa2</html>")
    End Sub

    ''' <summary>Zeilen der Protokolldatei acs_log.dat im Programmordner.</summary>
    Public Function Protokollzeilen() As String()
        Dim sDatei As String = Path.Combine(Ordner, "acs_log.dat")
        Return If(File.Exists(sDatei), File.ReadAllLines(sDatei), New String() {})
    End Function
End Module
