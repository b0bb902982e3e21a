Imports System.Runtime.InteropServices

Public Class frmLog

    ' Declares für die Windows menü zum entfernen des close(x) Button.
    Public Declare Function GetSystemMenu Lib "user32" _
    (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Public Declare Function RemoveMenu Lib "user32" _
    (ByVal hMenu As Integer, ByVal nPosition As Integer, _
    ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' &amp;HF060 is SC_CLOSE and flag 0 is MF_BYCOMMAND, so the close command is removed by its
    ''' command ID, not by its position in the menu.
    ''' </summary>
    Public Const iPOSITION As Integer = &HF060
    Public Const iFLAGS As Integer = &H0

    ''' <summary>
    ''' The log file lives in the application folder and is both read and rewritten by this window.
    ''' </summary>
    Public sFileLogSet As String = Application.StartupPath & "\acs_log.dat"

    Public Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim handleMenu As Integer = GetSystemMenu(iHWND, 0)
        Return RemoveMenu(handleMenu, iPOSITION, iFLAGS)
    End Function

    ''' <summary>
    ''' Label1 holds the name of the form that opened this window. Any other value leaves this
    ''' window visible. Label3 carries the language setting back to frmEinstellung.
    ''' </summary>
    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click

        'Zurück
        'Label3 hält die Sprachinformation vor.

        If Label1.Text = "frmMonitoring" Then
            Me.Visible = False
            frmMonitoring.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If

        If Label1.Text = "frmDienste" Then
            Me.Visible = False
            frmDienste.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If

        If Label1.Text = "frmEinstellung" Then
            Me.Visible = False
            frmEinstellung.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If

    End Sub

    ''' <summary>
    ''' End stops the process at once, without closing forms or raising their closing events.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        End
    End Sub

    Private Sub frmLog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation. Once the close item is gone, RemoveMenu finds nothing to
        ' remove and returns 0, which is ignored here.
        NoFormCloseButton(Me.Handle.ToInt32)
    End Sub

    Private Sub frmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ListBox_Read(ListBox1, sFileLogSet)
        listCount.Text = ListBox1.Items.Count.ToString
        frmLog_Resize(Me, e) ' Schaltflächen nach der Skalierung des Formulars neu setzen

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Visualisierung
        ' Löschen alle Einträge in der Datei
        ListBox1.Items.Clear()
        listCount.Text = ListBox1.Items.Count.ToString
        ListBox_Save(ListBox1, sFileLogSet)
        selectText.Text = ""
        selectText.Visible = False
        ' Clearing the log is itself logged, so the list is read back and counted again instead of
        ' staying empty.
        SaveLogFile(sFileLogSet, (CStr(Date.Now) & ";Log gelöscht;Alle Einträge in der Logdatei entfernt."))
        ListBox_Read(ListBox1, sFileLogSet)
        listCount.Text = ListBox1.Items.Count.ToString

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim selectID As Integer

        'Markierten Log-Eintrag löschen
        'Wird nichts gemarkiert, passiert auch nichts.

        If selectText.Text = "" Or selectText.Text = "selectText" Then
            'nix markiert
        Else
            'markiert
            selectID = Convert.ToUInt16(selectIndex.Text.ToString)
            ' The index is the one the last ListBox1 click or key handler wrote into selectIndex.
            ' It refers to the list as it stood at that moment.
            ListBox1.Items.RemoveAt(selectID)
            selectText.Visible = False
            listCount.Text = ListBox1.Items.Count.ToString
        End If

        ' This runs even when nothing was marked, so the file is always rewritten from the current
        ' list contents.
        ListBox_Save(ListBox1, sFileLogSet)
        ListBox_Read(ListBox1, sFileLogSet)

        ' Clearing both labels turns the next delete into a no-op until a new selection is
        ' recorded.
        selectText.Text = ""
        selectIndex.Text = ""

    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click

        'listBox: Anzeige vom markierten Text in Text box und markierter ID in Label

        'liste Leer?
        If ListBox1.Items.Count = 0 Or ListBox1.SelectedIndex = -1 Then
            ' An empty list or a missing selection hides the preview and clears the stored index.
            selectText.Visible = False
            selectText.Text = ""
            selectIndex.Text = ""
        Else
            'ansonsten Anzeige
            On Error GoTo l0
            ' An item is selected here, so SelectedItem is set before ToString is called.
            selectText.Text = ListBox1.SelectedItem.ToString
            selectIndex.Text = ListBox1.SelectedIndex.ToString
            selectText.Visible = True
        End If

l0:

    End Sub

    Private Sub frmLog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The offsets keep the controls tied to the right and bottom edges of the outer window
        ' size. Errors are ignored, for example when the size becomes too small.
        On Error Resume Next
        ListBox1.Width = Me.Width - 29
        ListBox1.Height = Me.Height - 162
        Button5.Left = Me.Width - 70
        Button5.Top = Me.Height - 107
        Button2.Left = Me.Width - 94
        Button2.Top = Me.Height - 69
        Button4.Left = Me.Width - 44
        Button4.Top = Me.Height - 107
        selectText.Width = Me.Width - 83
        selectText.Top = Me.Height - 107
        Button1.Left = Me.Width - 44
        selectText.Width = Me.Width - 117

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Aktualisieren
        'Liste wird geladen...
        ListBox_Read(ListBox1, sFileLogSet)
        listCount.Text = ListBox1.Items.Count.ToString

    End Sub

    ''' <summary>
    ''' This works the same way as the Zurück menu item.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Zurück
        ' Label3 enthält die Sprachinformation

        If Label1.Text = "frmMonitoring" Then
            Me.Visible = False
            frmMonitoring.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If

        If Label1.Text = "frmDienste" Then
            Me.Visible = False
            frmDienste.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If

        If Label1.Text = "frmEinstellung" Then
            Me.Visible = False
            frmEinstellung.Show()
            frmEinstellung.Label1.Text = Label3.Text
        End If
    End Sub

    Private Sub ListBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Enter

        'listBox: Anzeige vom markierten Text in Text box und markierter ID in Label

        'liste Leer?
        If ListBox1.Items.Count = 0 Then
            selectText.Visible = False
            selectText.Text = ""
            selectIndex.Text = ""
        Else
            'ansonsten Anzeige
            On Error GoTo l0
            selectText.Text = ListBox1.SelectedItem.ToString
            selectIndex.Text = ListBox1.SelectedIndex.ToString
            selectText.Visible = True
        End If

l0:

    End Sub

    Private Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown

        'listBox: Anzeige vom markierten Text in Text box und markierter ID in Label

        'liste Leer?
        If ListBox1.Items.Count = 0 Then
            selectText.Visible = False
            selectText.Text = ""
            selectIndex.Text = ""
        Else
            'ansonsten Anzeige
            On Error GoTo l0
            selectText.Text = ListBox1.SelectedItem.ToString
            selectIndex.Text = ListBox1.SelectedIndex.ToString
            selectText.Visible = True
        End If

l0:

    End Sub

    Private Sub ListBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyUp

        'listBox: Anzeige vom markierten Text in Text box und markierter ID in Label

        'liste Leer?
        If ListBox1.Items.Count = 0 Then
            selectText.Visible = False
            selectText.Text = ""
            selectIndex.Text = ""
        Else
            'ansonsten Anzeige
            On Error GoTo l0
            selectText.Text = ListBox1.SelectedItem.ToString
            selectIndex.Text = ListBox1.SelectedIndex.ToString
            selectText.Visible = True
        End If

l0:

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
