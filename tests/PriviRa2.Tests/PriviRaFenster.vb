Imports System.IO

''' <summary>
''' PriviRa im Testprozess: Datendateien im Programmordner löschen (erster Start) und die
''' Standardinstanzen der Formulare wieder freigeben, ohne dass frmMonitoring das Programm beendet.
''' </summary>
Public Module PriviRaFenster
    Public Sub DatenLoeschen()
        For Each sDatei As String In Directory.GetFiles(Programm.Ordner, "*.dat").Concat(Directory.GetFiles(Programm.Ordner, "config*.ini"))
            File.Delete(sDatei)
        Next
    End Sub

    Public Function Datei(ByVal sName As String) As String
        Return Path.Combine(Programm.Ordner, sName)
    End Function

    ''' <summary>Blendet alle Formulare aus und gibt die Standardinstanzen frei (auf dem Oberflächen-Thread aufrufen).</summary>
    Public Sub AlleSchliessen()
        Dim formulare As Object = PriviRa.My.MyProject.Forms
        For Each feld As Reflection.FieldInfo In formulare.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim f As Form = TryCast(feld.GetValue(formulare), Form)
            If f IsNot Nothing Then
                f.Hide()
                formulare.GetType().GetProperty(feld.Name.Substring(2)).SetValue(formulare, Nothing)
            End If
        Next
    End Sub
End Module
