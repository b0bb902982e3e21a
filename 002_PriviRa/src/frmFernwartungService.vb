''' <summary>
''' Lists the processes of the computer named in Label1, with name, process id and working set in
''' kilobytes, queried over WMI. Any change to Label1 reloads the list, as does Button1. Button5
''' switches to the local machine, and Button2 returns to the form named in Label2.
''' </summary>
Public Class frmFernwartungService
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function

    ''' <summary>
    ''' Label1 hält den Rechnernamen. Die Aufrufer setzen ihn erst nach Show, darum wird die Liste
    ''' hier geladen und nicht in Load.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        Prozesse_anzeigen()
    End Sub

    ''' <summary>
    ''' Die Prozesse kommen wie die Rechnerinformationen über WMI (RPC Dienst) vom Rechner in Label1.
    ''' </summary>
    Private Sub Prozesse_anzeigen()
        ' The list is cleared first. If the connection or query fails partway, it keeps the rows
        ' read before the error, and the count label below reflects those rows.
        ListView1.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim Bereich As New Management.ManagementScope("\\" & Label1.Text & "\root\cimv2")
            Dim Suche As New Management.ManagementObjectSearcher(Bereich, New Management.ObjectQuery("SELECT * FROM Win32_Process"))
            For Each p As Management.ManagementObject In Suche.Get()
                Dim Eintrag As ListViewItem = ListView1.Items.Add(p("Name").ToString)
                Eintrag.SubItems.Add(p("ProcessId").ToString)
                ' WorkingSetSize is in bytes, and integer division by 1024 drops the remainder.
                ' For example, 5000000 bytes gives 4882.
                Eintrag.SubItems.Add((CULng(p("WorkingSetSize")) \ 1024).ToString)
            Next
        Catch ex As Exception
            MsgBox("Die Prozesse von <" & Label1.Text & "> können nicht angezeigt werden. Fehler: " & ex.Message, MsgBoxStyle.Information, "Fernwartung Alle Prozese anzeigen")
        End Try
        Cursor.Current = Cursors.Default
        Label4.Text = "Anzahl Prozesse: " & ListView1.Items.Count
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Aktualisieren
        Prozesse_anzeigen()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'Prozesse vom lokalen Server anzeigen, wie frmEinstellung Button46
        Label1.Text = CurrentMaschineName
        Me.Text = "Alle Prozese von " & CurrentMaschineName & " (Lokaler Server)"
        Button5.Visible = False
    End Sub

    ''' <summary>
    ''' Label2 hält den Namen des aufrufenden Formulars.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Zurück
        If Label2.Text = "frmMonitoring" Then
            frmMonitoring.Show()
            Me.Close()
        ElseIf Label2.Text = "frmEinstellung" Then
            frmEinstellung.Show()
            ' frmFormTemp is written back into frmEinstellung's Label1 after it is shown. If
            ' Label2 names neither form, this window stays open.
            frmEinstellung.Label1.Text = frmFormTemp
            Me.Close()
        End If
    End Sub

    Private Sub frmFernwartungService_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
End Class
