' Stand-in für InstallUtil.exe des .NET Framework: "InstallUtil.exe <Dienst.exe>" trägt den Dienst
' (unter seinem ServiceName) mit dem Programm in die Stand-in-Dienstverwaltung ein, "-u" entfernt ihn.
' Wie das echte Werkzeug schlägt es fehl, wenn die Programmdatei nicht existiert.
Imports System.IO
Imports System.ServiceProcess

Module InstallUtil
    Function Main(ByVal args() As String) As Integer
        Dim bEntfernen As Boolean = args.Any(Function(a) a = "-u" OrElse a = "/u")
        Dim sProgramm As String = args.LastOrDefault(Function(a) Not a.StartsWith("-") AndAlso Not a.StartsWith("/u"))
        If sProgramm Is Nothing OrElse Not File.Exists(sProgramm) Then
            Console.Error.WriteLine("Ausnahme beim Initialisieren der Installation: Die Datei oder Assembly """ & sProgramm & """ wurde nicht gefunden.")
            Return 1
        End If
        sProgramm = Path.GetFullPath(sProgramm.Replace("\"c, Path.DirectorySeparatorChar))
        Dim sName As String = ""
        For Each t As Type In Reflection.Assembly.LoadFrom(sProgramm).GetTypes()
            If t.IsSubclassOf(GetType(ServiceBase)) Then sName = CType(Activator.CreateInstance(t), ServiceBase).ServiceName
        Next
        If sName = "" Then
            Console.Error.WriteLine("In " & sProgramm & " wurde kein Dienst gefunden.")
            Return 1
        End If
        Dim sDatei As String = Path.Combine(ServiceController.Dienstordner(), sName & ".dienst")
        If bEntfernen Then
            File.Delete(sDatei)
            Console.WriteLine("Der Dienst " & sName & " wurde entfernt.")
        Else
            File.WriteAllLines(sDatei, {"Status=Stopped", "Programm=" & sProgramm})
            Console.WriteLine("Der Dienst " & sName & " wurde installiert.")
        End If
        Return 0
    End Function
End Module
