' Stand-in für die Windows-Programme, die PriviRa und LorroTra starten: den Standardbrowser für
' Webadressen (Process.Start(Adresse)), chrome.exe, notepad.exe, shutdown.exe und net.exe (auch als
' C:\Windows\System32\...). Es tut nichts von dem, was diese tun, und startet kein Programm: es hängt
' nur eine Zeile an die Aufrufdatei an – Zeit, Name, unter dem es aufgerufen wurde, und Argumente,
' durch Tabulatoren getrennt. Die Namen und Webadressen legt der Build in out/stubs-bin als Verweise
' auf ein Startskript an, das dieses Programm mit dem Namen als erstem Argument startet.
' Aufrufdatei: Umgebungsvariable PRIVIRA_AUFRUFE, sonst aufrufe.txt im Programmordner out/.
Imports System.IO

Module Windowsprogramme
    Sub Main(ByVal args() As String)
        Dim sDatei As String = Environment.GetEnvironmentVariable("PRIVIRA_AUFRUFE")
        If String.IsNullOrEmpty(sDatei) Then sDatei = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aufrufe.txt")
        Dim sArgumente As String = String.Join(" ", args.Skip(1).Select(Function(a) If(a.Contains(" "), """" & a & """", a)))
        Dim bZeile As Byte() = Text.Encoding.UTF8.GetBytes(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & args(0) & vbTab & sArgumente & vbLf)
        ' Die Programme starten manche Stand-ins gleichzeitig (net.exe und shutdown.exe): gesperrt anhängen.
        For i As Integer = 1 To 100
            Try
                Using f As New FileStream(sDatei, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
                    f.Lock(0, Long.MaxValue)
                    f.Seek(0, SeekOrigin.End)
                    f.Write(bZeile, 0, bZeile.Length)
                End Using
                Exit For
            Catch ex As IOException
                Threading.Thread.Sleep(50)
            End Try
        Next
    End Sub
End Module
