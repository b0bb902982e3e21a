''' <summary>
''' Liest und schreibt INI-Dateien ([Abschnitt], Schlüssel=Wert) wie die Windows-Profilfunktionen:
''' Abschnitte und Schlüssel werden ohne Rücksicht auf Groß-/Kleinschreibung verglichen. Fehlt die
''' Datei, der Abschnitt oder der Schlüssel, wird der Standardwert zurückgegeben.
''' </summary>
Public Class IniReader
    Private sIniDatei As String

    Public Sub New(ByVal sDatei As String)
        sIniDatei = sDatei
    End Sub

    Public Function ReadString(ByVal sAbschnitt As String, ByVal sSchluessel As String, Optional ByVal sStandard As String = "") As String
        If Not IO.File.Exists(sIniDatei) Then Return sStandard
        Dim sAktuell As String = ""
        For Each sZeile As String In IO.File.ReadAllLines(sIniDatei)
            sZeile = sZeile.Trim()
            If sZeile.StartsWith("[") AndAlso sZeile.EndsWith("]") Then
                sAktuell = sZeile.Substring(1, sZeile.Length - 2).Trim()
            ElseIf String.Equals(sAktuell, sAbschnitt, StringComparison.OrdinalIgnoreCase) AndAlso sZeile.Contains("=") _
                AndAlso String.Equals(sZeile.Substring(0, sZeile.IndexOf("=")).Trim(), sSchluessel, StringComparison.OrdinalIgnoreCase) Then
                Return sZeile.Substring(sZeile.IndexOf("=") + 1).Trim()
            End If
        Next
        Return sStandard
    End Function

    ''' <summary>
    ''' Setzt den Schlüssel im Abschnitt auf den Wert; fehlende Abschnitte, Schlüssel oder die Datei
    ''' werden angelegt, alle übrigen Zeilen bleiben erhalten.
    ''' </summary>
    Public Sub Write(ByVal sAbschnitt As String, ByVal sSchluessel As String, ByVal sWert As String)
        Dim zeilen As New List(Of String)
        If IO.File.Exists(sIniDatei) Then zeilen.AddRange(IO.File.ReadAllLines(sIniDatei))
        Dim sAktuell As String = ""
        Dim iEnde As Integer = -1
        For i As Integer = 0 To zeilen.Count - 1
            Dim sZeile As String = zeilen(i).Trim()
            If sZeile.StartsWith("[") AndAlso sZeile.EndsWith("]") Then
                sAktuell = sZeile.Substring(1, sZeile.Length - 2).Trim()
                If String.Equals(sAktuell, sAbschnitt, StringComparison.OrdinalIgnoreCase) Then iEnde = i
            ElseIf String.Equals(sAktuell, sAbschnitt, StringComparison.OrdinalIgnoreCase) AndAlso sZeile <> "" Then
                If sZeile.Contains("=") AndAlso String.Equals(sZeile.Substring(0, sZeile.IndexOf("=")).Trim(), sSchluessel, StringComparison.OrdinalIgnoreCase) Then
                    zeilen(i) = sSchluessel & "=" & sWert
                    IO.File.WriteAllLines(sIniDatei, zeilen)
                    Exit Sub
                End If
                iEnde = i
            End If
        Next
        If iEnde = -1 Then
            zeilen.Add("[" & sAbschnitt & "]")
            zeilen.Add(sSchluessel & "=" & sWert)
        Else
            zeilen.Insert(iEnde + 1, sSchluessel & "=" & sWert)
        End If
        IO.File.WriteAllLines(sIniDatei, zeilen)
    End Sub
End Class
