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

    ''' <summary>Zeilen der Protokolldatei acs_log.dat im Programmordner.</summary>
    Public Function Protokollzeilen() As String()
        Dim sDatei As String = Path.Combine(Ordner, "acs_log.dat")
        Return If(File.Exists(sDatei), File.ReadAllLines(sDatei), New String() {})
    End Function
End Module
