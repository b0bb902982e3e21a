''' <summary>
''' Dialog that appends an account row (remark, user name, password) to frmEinstellung.ListView1 and
''' writes the whole list to sFileKonto through Listview_konto_TextSave. During the save
''' frmEinstellung.CheckBox4 is forced on, and its earlier state is restored afterwards; then the
''' row-count label is refreshed. Semicolons are refused while typing, and the Close item is removed
''' on each activation, so the form is left only through its buttons.
''' </summary>
Public Class frmInputBox_setting_konto
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the user name is required; an empty remark or password is still stored.
        If TextBox2.Text = "" Then
            MsgBox("Das Konto wurde nicht aufgenommen weil kein Benutzername angegeben wurde.", MsgBoxStyle.Information, "Konto nicht aufgenommen!")
            Exit Sub
        End If

        'Gespeichert wird die Liste, darum muss sie die Passwörter im Klartext enthalten (wie beim Löschen Button43)
        Dim Konto As String
        ' Konto records the checkbox state so that it can be restored after the save.
        If frmEinstellung.CheckBox4.Checked = True Then
            Konto = "ja"
        Else
            Konto = "nein"
            frmEinstellung.CheckBox4.Checked = True
        End If
        'Spalten: Bemerkung;Benutzername;Passwort
        frmEinstellung.ListView1.Items.Add(TextBox1.Text)
        ' Both subitems go to the last row, the one just added, so these three adds must stay in
        ' this order to match the column layout.
        frmEinstellung.ListView1.Items(frmEinstellung.ListView1.Items.Count - 1).SubItems.Add(TextBox2.Text)
        frmEinstellung.ListView1.Items(frmEinstellung.ListView1.Items.Count - 1).SubItems.Add(TextBox3.Text)
        Listview_konto_TextSave(frmEinstellung.ListView1, sFileKonto)
        If Konto <> "ja" Then
            frmEinstellung.CheckBox4.Checked = False
        End If
        frmEinstellung.LabelCount5.Text = frmEinstellung.ListView1.Items.Count

        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Zurück ohne zu speichern
        Me.Close()
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress
        ';-Zeichen nicht erlaubt, es trennt die Felder in konto.dat
        If e.KeyChar = ";" Then
            e.Handled = True
        End If
    End Sub

    Private Sub frmInputBox_setting_konto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
End Class
