''' <summary>
''' Lets the user choose a folder, set subfolder inclusion and e-mail notice with two check boxes,
''' and add a remark. The entry is then appended as an active row to frmMonitoring.ListView5, saved
''' through Listview_TextSave to sFileDateisystemSet and logged. Picking a folder enables the
''' options and the add button. On each activation the Close entry is removed from the system menu,
''' so the window is left through Button2 or Button3.
''' </summary>
Public Class frmDateisystem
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
    ''' Cancelling the dialog clears the folder and remark and disables the options and the add
    ''' button, so a cancelled choice cannot be added.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Ordner auswählen
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            LabelOrdner.Text = FolderBrowserDialog1.SelectedPath
            LabelOrdner.Visible = True
            TextBoxBemerkung.Enabled = True
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            Button2.Enabled = True
        Else
            LabelOrdner.Text = ""
            LabelOrdner.Visible = False
            TextBoxBemerkung.Enabled = False
            TextBoxBemerkung.Text = ""
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' When ListView_Read_vergleich reports the folder as already listed, only the folder is
    ''' cleared and the add button disabled. The remark and check boxes keep their values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Doppelter Eintrag: Ordner neu auswählen, das Formular bleibt offen
        If ListView_Read_vergleich(frmMonitoring.ListView5, LabelOrdner.Text) = True Then
            MsgBox("Diesen Ordner wurde schon aufgenommen. <" & LabelOrdner.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
            LabelOrdner.Text = ""
            LabelOrdner.Visible = False
            Button2.Enabled = False
            Exit Sub
        End If

        frmMonitoring.Visible = True
        'Spalten: Ordner;Inkl. Unterordner;Bemerkung;E-Mailbenachrichtigung;Anzahl Ereignisse;aktiviert
        frmMonitoring.ListView5.Items.Add(LabelOrdner.Text)
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).ImageIndex = 0
        ' Check box states go in as "True"/"False" text in the column order above. The event count
        ' starts at "0", and the last column plus Checked mark the row active.
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).SubItems.Add(CheckBox1.Checked.ToString)
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text)
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).SubItems.Add(CheckBox2.Checked.ToString)
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).SubItems.Add("0")
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).SubItems.Add("True")
        frmMonitoring.ListView5.Items(frmMonitoring.ListView5.Items.Count - 1).Checked = True
        ' The whole list is written out after the row is complete. The log line uses the same
        ' date;title;text layout as the file monitoring form, and frmLog is reloaded from the log
        ' file.
        Listview_TextSave(frmMonitoring.ListView5, sFileDateisystemSet)
        frmMonitoring.LabelCount5.Text = frmMonitoring.ListView5.Items.Count
        SaveLogFile(sFileLogSet, Date.Now & ";" & "Ordner <" & LabelOrdner.Text & "> hinzugefügt;" & "Der Ordner wurde zur Dateisystem-Überwachung hinzugefügt.")
        ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Zurück ohne zu speichern
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    Private Sub TextBoxBemerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBemerkung.KeyPress
        ';-Zeichen nicht erlaubt, es trennt die Felder in dateisystem_watch_set.dat
        If e.KeyChar = ";" Then
            e.Handled = True
        End If
    End Sub

    Private Sub frmDateisystem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
End Class
