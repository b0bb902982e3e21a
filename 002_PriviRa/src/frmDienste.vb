' Lists the local machine's Windows services through ServiceController and lets the user build a
' watch list of at most 10 service names in ListBox1. ListView1 can show all, only running or only
' stopped services, chosen by three radio buttons. Clicking or key navigation in ListView1 copies
' the chosen name and status into the labels Listinhalt and Listinhalt_status, and those labels
' are the state that the Add button, double-click and Enter all read. Each add or remove writes a
' semicolon-separated log line, reloads frmLog from the log file, and passes ListBox1 to
' ListBox_Save with sFileDienstSet. Label4 holds the item count of ListBox1 as text and serves as
' the limit check, so every path that changes ListBox1 also resets it.
Imports System.DirectoryServices
Imports System.ServiceProcess
Public Class frmDienste

    ''' <summary>
    ''' Lives next to the executable. Both remove handlers write "False" at indices 0 to 9 of this
    ''' file through Text_Save.
    ''' </summary>
    Public sFileAppSet As String = Application.StartupPath & "\app_set.dat" 'Daten welche APP überwacht werden soll
    ''' <summary>
    ''' Loaded into ListBox1 in frmDienste_Load and handed to ListBox_Save after every add or
    ''' remove, including a declined add.
    ''' </summary>
    Public sFileDienstSet As String = Application.StartupPath & "\dienst_set.dat" 'Daten welche DIENSTE überwacht werden soll
    ''' <summary>
    ''' Each entry is built as "timestamp;subject;text" and passed to SaveLogFile, after which
    ''' frmLog.ListBox1 is refilled from this same path.
    ''' </summary>
    Public sFileLogSet As String = Application.StartupPath & "\acs_log.dat" 'Log Daten

    ''' <summary>
    ''' "." is the name ServiceController uses for the local computer.
    ''' </summary>
    Private Const MachineName As String = "."
    Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Integer
    Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Integer


    ''' <summary>
    ''' SC_CLOSE, the system-menu command of the Close entry. Together with flag 0 (MF_BYCOMMAND),
    ''' RemoveMenu looks the entry up by this command, not by its position.
    ''' </summary>
    Public Const iPOSITION As Int32 = &HF060
    Public Const iFLAGS As Int32 = &H0


    ''' <summary>
    ''' Gets the window's current system menu (bRevert 0 returns it as is, not reset to the default)
    ''' and removes its Close entry, which also disables the title-bar close button. Returns
    ''' RemoveMenu's result, nonzero on success. frmDienste_Activated calls it on every activation.
    ''' </summary>
    Public Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iResult As Integer
        Dim iMenu As Integer

        'Get the system menu
        iMenu = GetSystemMenu(iHWND, 0)

        'remove the close option
        iResult = RemoveMenu(iMenu, iPOSITION, iFLAGS)

        NoFormCloseButton = iResult
    End Function

    ''' <summary>
    ''' The radio-button handlers must be attached before RadioButton1.Checked is set to True.
    ''' Setting it afterwards fires CheckedChanged and so builds the first listing; in the other
    ''' order the list would start empty. CheckedChanged fires for the button losing its check and
    ''' the one gaining it, so each switch runs ListServices twice with the same result.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ListView1.View = System.Windows.Forms.View.Details
        ListView1.Columns.Add("Dienst", 300, HorizontalAlignment.Left)
        ListView1.Columns.Add("Status", 70, HorizontalAlignment.Left)

        AddHandler RadioButton1.CheckedChanged, AddressOf ListServices
        AddHandler RadioButton2.CheckedChanged, AddressOf ListServices
        AddHandler RadioButton3.CheckedChanged, AddressOf ListServices
        RadioButton1.Checked = True
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from scratch. RadioButton3 keeps services whose status text is "Running",
    ''' RadioButton2 keeps those with "Stopped", and anything else keeps all. Label1 takes the
    ''' active button's caption and Label2 the row count. Example: 180 services of which 95 are
    ''' running, with RadioButton3 checked, give 95 rows and Label2 "95". Other states such as
    ''' StartPending only appear under the "all" choice.
    ''' </summary>
    Private Sub ListServices(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        ListView1.Items.Clear()
        Dim services() As ServiceController = Nothing

        Try

            ' Query each service in this device and populate the ListView.
            services = ServiceController.GetServices(MachineName)
            ' Starts at 0, as VB initialises Integer locals, and counts only rows actually added.
            Dim get_count As Integer
            For i = 0 To services.Length - 1
                Dim itm As ListViewItem

                ' The radio state is tested inside the loop, so Label1 is reassigned for every
                ' service but always ends with the same caption.
                If RadioButton3.Checked Then
                    Label1.Text = RadioButton3.Text
                    ' Status.ToString yields the enum member name, which is why the comparison
                    ' uses the plain words "Running" and "Stopped". ListView1_Click later copies
                    ' this same text into Listinhalt_status.
                    If services(i).Status.ToString = "Running" Then
                        ' Row text is the display name, and that text becomes the entry in the
                        ' watch list, not the internal service name.
                        itm = New ListViewItem(services(i).DisplayName, 0)
                        itm.SubItems.Add(services(i).Status.ToString)
                        ListView1.Items.Add(itm)
                        get_count = get_count + 1
                    End If
                ElseIf RadioButton2.Checked Then
                    Label1.Text = RadioButton2.Text
                    If services(i).Status.ToString = "Stopped" Then
                        itm = New ListViewItem(services(i).DisplayName, 0)
                        itm.SubItems.Add(services(i).Status.ToString)
                        ListView1.Items.Add(itm)
                        get_count = get_count + 1
                    End If
                Else
                    Label1.Text = RadioButton1.Text
                    itm = New ListViewItem(services(i).DisplayName, 0)
                    itm.SubItems.Add(services(i).Status.ToString)
                    ListView1.Items.Add(itm)
                    get_count = get_count + 1
                End If
            Next
            ' Reached only if GetServices and the loop succeed; on an exception Label2 keeps its
            ' previous value and ListView1 may hold a partial list.
            Label2.Text = get_count.ToString

        Catch ex As Exception
            ' Errors such as being denied access to the service list are shown to the user and not
            ' rethrown.
            MessageBox.Show(ex.Message)
        Finally
            ' Every controller is disposed, even after an exception. The rows keep only strings
            ' copied out earlier, so they stay valid.
            If services IsNot Nothing Then
                For Each sc As ServiceController In services
                    sc.Dispose()
                Next
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows frmMonitoring before closing this form, so the application keeps a visible window.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Zurück zum Monitoring.
        frmMonitoring.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills the labels the add paths read. If nothing is selected, SelectedItems(0) throws here,
    ''' since unlike ListView1_KeyUp this handler has no error trap.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        Listinhalt.Text = ListView1.SelectedItems(0).Text
        Listinhalt_status.Text = ListView1.SelectedItems(0).SubItems(1).Text
        ' Only the caption shows the chosen name; the add paths never read GroupBox1.
        GroupBox1.Text = "Der Dienst: ---(" & ListView1.SelectedItems(0).Text & ")--- hinzufügen."
        Listinhalt.Visible = True
        Listinhalt_status.Visible = True
        Panel2.BackColor = Color.Gainsboro

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first that applies stops the add: the two excluded
    ''' names, a duplicate, the 10-entry limit, then an empty selection. A running service is added
    ''' at once; any other status first needs a Yes. ListView1_DoubleClick and the Enter branch of
    ''' ListView1_KeyDown repeat this chain line for line, so a change here belongs in all three.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Listinhalt.Text = "PriviRaService" Or Listinhalt.Text = "PriviRaWebService" Then
            MsgBox("Die beiden eigenen Dienste von PriviRa2, PriviRaService und PriviRaWebService, können nicht hinzugefügt werden. Diese beiden Dienste müssen über den Task-Manager von PriviRa2 überwacht werden. Denn wenn der eigener Dienst, Überwachungsdienst, unerwartet beendet wird würde dann die gesammte Überwachung nicht mehr funktionieren. Darum müssen diese beiden Dienste über den Task-Mamager von PriviRa2 überwacht werden. Das bedinngt aber dass der Task-Manager gestartet ist. Task-Manager kann auch in der Startleiste im Infobereich minimiert werden und ausgeführt werden.", MsgBoxStyle.Information, "Dienste von PriviRa2 können hier nicht überwacht werden!")
            Exit Sub
        End If
        ' A True result from ListBox_Read_vergleich for this name blocks the add with the
        ' duplicate message.
        If ListBox_Read_vergleich(ListBox1, Listinhalt.Text) Then
            MsgBox("Den Dienst <" & Listinhalt.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
        Else
            ' Compares the text of Label4, which every add, remove and load sets to
            ' ListBox1.Items.Count. Example: the tenth add sets Label4 to "10", and the next
            ' attempt stops here.
            If Label4.Text = "10" Then
                MsgBox("Sie wollten mehr als 10 Dienste in der Überwachung hinzufügen. Das maximum für überwachte Dienste beträgt 10.", MsgBoxStyle.Information, "Dienst hinzufügen")
            Else
                ' Rejects an empty selection, and also a label still showing the literal text
                ' "Listinhalt".
                If Listinhalt.Text = "" Or Listinhalt.Text = "Listinhalt" Then
                    MsgBox("Wählen Sie zuerst oben einen Dienst aus.", MsgBoxStyle.Information, "Dienst hinzufügen")
                Else
                    Dim msg As String
                    Dim style As Integer
                    Dim title As String


                    ' Compares with the status text copied from ListView1 at selection time, not
                    ' the live state, so a service that stopped since the listing still passes as
                    ' running.
                    If Listinhalt_status.Text = "Running" Then


                        ListBox1.Items.Add(Listinhalt.Text)
                        'Log eintrag schreiben:
                        SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird ausgeführt.")
                        ' Reloads the log form from the file just written so its list and counter
                        ' show the new entry.
                        ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                        ' Clearing the labels means the next add needs a new selection, so
                        ' repeated clicks cannot add the same name twice.
                        Listinhalt.Text = ""
                        Listinhalt_status.Text = ""
                        Label4.Text = ListBox1.Items.Count.ToString

                    Else
                        'Abfrage ob der Dienst trozdem hinzugefügt werden soll obschon der Dienst jetzt nicht ausgeführt wird.
                        msg = "Der Dienst wird jetzt nicht ausgeführt. Bedenken Sie dass Dienste die nicht ausgeführt werden, also inaktiv sind im Monitoring nicht für die Überwachnung aktiviert werden können. Sie haben im Monitoring die Möglichkeit Dienste die nicht deaktiviert sind und Sie mit Ihrem Benutzername die Berrechtigung haben, zu starten (Dienste steuern). Wollen Sie den Dienst trozdem zur Überwachungsliste hinzufügen?"
                        ' DefaultButton2 makes No the default, so pressing Enter in the dialog
                        ' declines.
                        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 ' Tasten und Text Formatieren
                        title = "Dienst hinzufügen..." ' Fensterleiste

                        Dim response As MsgBoxResult = MsgBox(msg, style, title)
                        If response = MsgBoxResult.Yes Then
                            ListBox1.Items.Add(Listinhalt.Text)
                            'Log eintrag schreiben:
                            SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird nicht ausgeführt.")
                            ListBox_Read(frmLog.ListBox1, sFileLogSet)
                            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                            Listinhalt.Text = ""
                            Listinhalt_status.Text = ""
                            Label4.Text = ListBox1.Items.Count.ToString
                        Else
                            ' Declining also clears the selection labels.
                            Listinhalt.Text = ""
                            Listinhalt_status.Text = ""
                            Label4.Text = ListBox1.Items.Count.ToString
                        End If
                    End If
                    ' Runs after either branch, so the list is saved even when the user declined
                    ' and nothing changed.
                    ListBox_Save(ListBox1, sFileDienstSet)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes the entry named in selectbox, logs it and writes "False" at indices 0 to 9 of
    ''' sFileAppSet. Items.Remove matches by value and removes only the first equal entry. Saving
    ''' the list and clearing selectbox and selectindex happen even when nothing was selected.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'Markierter Dienst löschen.

        If selectbox.Text = "" Or selectbox.Text = "selectbox" Then
        Else
            ' No index is used here; selectindex is only cleared, never read.
            ListBox1.Items.Remove(selectbox.Text)
            Label4.Text = ListBox1.Items.Count.ToString
            'Log eintrag schreiben:
            SaveLogFile(sFileLogSet, Now() & ";" & selectbox.Text & " gelöscht;Der Dienst wurde von der Überwachung entfernt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            'Anwendung Farb Index löschen.
            'Daten in die Datei Speichern mit Index 0 für die erste Zeile und # für die Farbe, Standart wird False beim start von PriviRa gesetzt.
            '1
            Text_Save("False", sFileAppSet, 0)
            '2
            Text_Save("False", sFileAppSet, 1)
            '3
            Text_Save("False", sFileAppSet, 2)
            '4
            Text_Save("False", sFileAppSet, 3)
            '5
            Text_Save("False", sFileAppSet, 4)
            '6
            Text_Save("False", sFileAppSet, 5)
            '7
            Text_Save("False", sFileAppSet, 6)
            '8
            Text_Save("False", sFileAppSet, 7)
            '9
            Text_Save("False", sFileAppSet, 8)
            '10
            Text_Save("False", sFileAppSet, 9)

        End If

        ' Outside the If, so the list is saved on every click, including the no-selection case.
        ListBox_Save(ListBox1, sFileDienstSet)
        selectbox.Text = ""
        selectindex.Text = ""

    End Sub

    ''' <summary>
    ''' Clears the list and the selection labels, writes "False" at indices 0 to 9 of sFileAppSet,
    ''' hands the now empty list to ListBox_Save and writes a single log entry for the whole
    ''' removal.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Alle Dienste löschen.
        ListBox1.Items.Clear()
        ' Keeps Label4 in step with the list, so the 10-entry limit counts from 0 again.
        Label4.Text = ListBox1.Items.Count.ToString
        selectbox.Text = ""
        selectindex.Text = ""
        'Anwendung Farb Index löschen.
        'Daten in die Datei Speichern mit Index 0 für die erste Zeile und # für die Farbe, Standart wird False beim start von PriviRa gesetzt.
        '1
        Text_Save("False", sFileAppSet, 0)
        '2
        Text_Save("False", sFileAppSet, 1)
        '3
        Text_Save("False", sFileAppSet, 2)
        '4
        Text_Save("False", sFileAppSet, 3)
        '5
        Text_Save("False", sFileAppSet, 4)
        '6
        Text_Save("False", sFileAppSet, 5)
        '7
        Text_Save("False", sFileAppSet, 6)
        '8
        Text_Save("False", sFileAppSet, 7)
        '9
        Text_Save("False", sFileAppSet, 8)
        '10
        Text_Save("False", sFileAppSet, 9)
        ListBox_Save(ListBox1, sFileDienstSet)
        'Log eintrag schreiben:
        SaveLogFile(sFileLogSet, Now() & ";Dienste gelöscht;Alle Dienste wurden aus der Überwachung entfernt.")
        ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

    End Sub

    ''' <summary>
    ''' Copies the clicked entry and its zero-based index into selectbox and selectindex for
    ''' Button5_Click. With an empty list it hides selectbox and resets the panel.
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        'Erster selectbox und Index
        If ListBox1.Items.Count = 0 Then
            selectbox.Visible = False
            selectbox.Text = ""
            selectindex.Text = ""
            Panel3.BackColor = Color.Transparent
        Else
            ' Clicking below the last item leaves SelectedItem as Nothing, so ToString throws. The
            ' jump to err1 skips the remaining lines, and the previous selectbox value stays in
            ' place.
            On Error GoTo err1
            selectbox.Text = ListBox1.SelectedItem.ToString
            selectindex.Text = ListBox1.SelectedIndex.ToString '(Index beginnt bei 0)
            selectbox.Visible = True
            Panel3.BackColor = Color.Gainsboro
        End If
err1:
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the Close entry is removed again whenever the form comes to the
    ''' front.
    ''' </summary>
    Private Sub frmDienste_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Without Close Button control buttom
        Call Me.NoFormCloseButton(Me.Handle.ToInt32)

    End Sub

    ''' <summary>
    ''' Fills ListBox1 from sFileDienstSet and sets Label4 from its count, which sets the starting
    ''' point for the 10-entry limit.
    ''' </summary>
    Private Sub frmDienste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Daten in die ListBox1 Überwachte Dienste holen.

        Dim sFile As String = sFileDienstSet
        ListBox_Read(ListBox1, sFile)
        Label4.Text = ListBox1.Items.Count.ToString

    End Sub

    Private Sub ProduktInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProduktInfoToolStripMenuItem.Click
        'Aufruf von frmAboutBox
        frmAboutBox.Show()
        ' Writes this form's name into Label1 of frmAboutBox before this form closes.
        frmAboutBox.Label1.Text = "frmDienste"
        Me.Close()
    End Sub

    Private Sub EinstellungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungToolStripMenuItem.Click
        frmEinstellung.Show()
        frmEinstellung.Label1.Text = "frmDienste"
        ' frmFormTemp gets the same name that is written into frmEinstellung.Label1.
        frmFormTemp = "frmDienste"
        Me.Close()

    End Sub

    ''' <summary>
    ''' End stops the whole process immediately; forms are closed without their FormClosing or
    ''' FormClosed events.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        'PriviRa beenden
        End
    End Sub

    ''' <summary>
    ''' Setting Visible to True shows the default frmLog instance, just as Show would.
    ''' </summary>
    Private Sub LogAnsehenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogAnsehenToolStripMenuItem.Click
        'Log ansehen
        frmLog.Visible = True
        frmLog.Label1.Text = "frmDienste"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same logic as ListBox1_Click, so moving through the list with the arrow keys also updates
    ''' selectbox and selectindex.
    ''' </summary>
    Private Sub ListBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyUp
        'Erster selectbox und Index
        If ListBox1.Items.Count = 0 Then
            selectbox.Visible = False
            selectbox.Text = ""
            selectindex.Text = ""
            Panel3.BackColor = Color.Transparent
        Else
            ' Traps a missing selection the same way as the click handler.
            On Error GoTo err1
            selectbox.Text = ListBox1.SelectedItem.ToString
            selectindex.Text = ListBox1.SelectedIndex.ToString '(Index beginnt bei 0)
            selectbox.Visible = True
            Panel3.BackColor = Color.Gainsboro
        End If
err1:
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows frmUpdate and writes this form's name into its Label1 before closing.
    ''' </summary>
    Private Sub NachUpgradeSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUpgradeSuchenToolStripMenuItem.Click
        'Neue Version suchen lassen
        frmUpdate.Show()
        frmUpdate.Label1.Text = "frmDienste"
        Me.Close()

    End Sub

    ''' <summary>
    ''' In WinForms a double-click raises Click first, so ListView1_Click has already filled
    ''' Listinhalt with the row under the mouse before this runs.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        'Ausgewählter Dienst der in ListView1_Click als Text in Label Listinhalt geadded wurde zur Überwachung mit Doppelklick hinzufügen.

        If Listinhalt.Text = "PriviRaService" Or Listinhalt.Text = "PriviRaWebService" Then
            MsgBox("Die beiden eigenen Dienste von PriviRa2, PriviRaService und PriviRaWebService, können nicht hinzugefügt werden. Diese beiden Dienste müssen über den Task-Manager von PriviRa2 überwacht werden. Denn wenn der eigener Dienst, Überwachungsdienst, unerwartet beendet wird würde dann die gesammte Überwachung nicht mehr funktionieren. Darum müssen diese beiden Dienste über den Task-Mamager von PriviRa2 überwacht werden. Das bedinngt aber dass der Task-Manager gestartet ist. Task-Manager kann auch in der Startleiste im Infobereich minimiert werden und ausgeführt werden.", MsgBoxStyle.Information, "Dienste von PriviRa2 können hier nicht überwacht werden!")
            Exit Sub
        End If
        ' Duplicate check for the double-click path, same as in Button1_Click.
        If ListBox_Read_vergleich(ListBox1, Listinhalt.Text) Then
            MsgBox("Den Dienst <" & Listinhalt.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
        Else
            ' Same Label4 text limit as the button path.
            If Label4.Text = "10" Then
                MsgBox("Sie wollten mehr als 10 Dienste in der Überwachung hinzufügen. Das maximum für überwachte Dienste beträgt 10.", MsgBoxStyle.Information, "Dienst hinzufügen")
            Else
                If Listinhalt.Text = "" Or Listinhalt.Text = "Listinhalt" Then
                    MsgBox("Wählen Sie zuerst oben einen Dienst aus.", MsgBoxStyle.Information, "Dienst hinzufügen")
                Else
                    Dim msg As String
                    Dim style As Integer
                    Dim title As String


                    ' Same status-text test as the button path, taken from the copy made at
                    ' selection time.
                    If Listinhalt_status.Text = "Running" Then


                        ListBox1.Items.Add(Listinhalt.Text)
                        'Log eintrag schreiben:
                        SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird ausgeführt.")
                        ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                        Listinhalt.Text = ""
                        Listinhalt_status.Text = ""
                        Label4.Text = ListBox1.Items.Count.ToString

                    Else
                        'Abfrage ob der Dienst trozdem hinzugefügt werden soll obschon der Dienst jetzt nicht ausgeführt wird.
                        msg = "Der Dienst wird jetzt nicht ausgeführt. Bedenken Sie dass Dienste die nicht ausgeführt werden, also inaktiv sind im Monitoring nicht für die Überwachnung aktiviert werden können. Sie haben im Monitoring die Möglichkeit Dienste die nicht deaktiviert sind und Sie mit Ihrem Benutzername die Berrechtigung haben, zu starten (Dienste steuern). Wollen Sie den Dienst trozdem zur Überwachungsliste hinzufügen?"
                        ' No is the default answer here too.
                        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 ' Tasten und Text Formatieren
                        title = "Dienst hinzufügen..." ' Fensterleiste

                        Dim response As MsgBoxResult = MsgBox(msg, style, title)
                        If response = MsgBoxResult.Yes Then
                            ListBox1.Items.Add(Listinhalt.Text)
                            'Log eintrag schreiben:
                            SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird nicht ausgeführt.")
                            ListBox_Read(frmLog.ListBox1, sFileLogSet)
                            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                            Listinhalt.Text = ""
                            Listinhalt_status.Text = ""
                            Label4.Text = ListBox1.Items.Count.ToString
                        Else
                            Listinhalt.Text = ""
                            Listinhalt_status.Text = ""
                            Label4.Text = ListBox1.Items.Count.ToString
                        End If
                    End If
                    ' Handed to ListBox_Save after either answer, as in Button1_Click.
                    ListBox_Save(ListBox1, sFileDienstSet)
                End If
            End If
        End If
    End Sub

    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click
        'Zurück zum Monitoring.
        frmMonitoring.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' MouseHover fires only after the pointer rests on the label. MouseLeave below restores
    ''' RoyalBlue.
    ''' </summary>
    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        'Hover with mouse
        Label5.ForeColor = Color.MidnightBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        'Hover with mouse
        Label5.ForeColor = Color.RoyalBlue
    End Sub

    ''' <summary>
    ''' Enter adds the service held in Listinhalt. That label is filled by ListView1_KeyUp or
    ''' ListView1_Click, so it reflects the row selected before Enter was pressed.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown

        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Enter does not match and does
        ' nothing.
        If e.KeyData = Keys.Enter Then
            If Listinhalt.Text = "PriviRaService" Or Listinhalt.Text = "PriviRaWebService" Then
                MsgBox("Die beiden eigenen Dienste von PriviRa2, PriviRaService und PriviRaWebService, können nicht hinzugefügt werden. Diese beiden Dienste müssen über den Task-Manager von PriviRa2 überwacht werden. Denn wenn der eigener Dienst, Überwachungsdienst, unerwartet beendet wird würde dann die gesammte Überwachung nicht mehr funktionieren. Darum müssen diese beiden Dienste über den Task-Mamager von PriviRa2 überwacht werden. Das bedinngt aber dass der Task-Manager gestartet ist. Task-Manager kann auch in der Startleiste im Infobereich minimiert werden und ausgeführt werden.", MsgBoxStyle.Information, "Dienste von PriviRa2 können hier nicht überwacht werden!")
                Exit Sub
            End If
            ' Duplicate check for the Enter path, same as in Button1_Click.
            If ListBox_Read_vergleich(ListBox1, Listinhalt.Text) Then
                MsgBox("Den Dienst <" & Listinhalt.Text & "> haben Sie schon zur Liste hinzugefügt.", MsgBoxStyle.Information, "Doppelter Eintrag")
            Else
                If Label4.Text = "10" Then
                    MsgBox("Sie wollten mehr als 10 Dienste in der Überwachung hinzufügen. Das maximum für überwachte Dienste beträgt 10.", MsgBoxStyle.Information, "Dienst hinzufügen")
                Else
                    If Listinhalt.Text = "" Or Listinhalt.Text = "Listinhalt" Then
                        MsgBox("Wählen Sie zuerst oben einen Dienst aus.", MsgBoxStyle.Information, "Dienst hinzufügen")
                    Else
                        Dim msg As String
                        Dim style As Integer
                        Dim title As String


                        ' Same status-text test as in the other two add paths.
                        If Listinhalt_status.Text = "Running" Then


                            ListBox1.Items.Add(Listinhalt.Text)
                            'Log eintrag schreiben:
                            SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird ausgeführt.")
                            ListBox_Read(frmLog.ListBox1, sFileLogSet)
                            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                            Listinhalt.Text = ""
                            Listinhalt_status.Text = ""
                            Label4.Text = ListBox1.Items.Count.ToString

                        Else
                            'Abfrage ob der Dienst trozdem hinzugefügt werden soll obschon der Dienst jetzt nicht ausgeführt wird.
                            msg = "Der Dienst wird jetzt nicht ausgeführt. Bedenken Sie dass Dienste die nicht ausgeführt werden, also inaktiv sind im Monitoring nicht für die Überwachnung aktiviert werden können. Sie haben im Monitoring die Möglichkeit Dienste die nicht deaktiviert sind und Sie mit Ihrem Benutzername die Berrechtigung haben, zu starten (Dienste steuern). Wollen Sie den Dienst trozdem zur Überwachungsliste hinzufügen?"
                            ' No is the default button, so a second Enter press in the dialog
                            ' declines.
                            style = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 ' Tasten und Text Formatieren
                            title = "Dienst hinzufügen..." ' Fensterleiste

                            Dim response As MsgBoxResult = MsgBox(msg, style, title)
                            If response = MsgBoxResult.Yes Then
                                ListBox1.Items.Add(Listinhalt.Text)
                                'Log eintrag schreiben:
                                SaveLogFile(sFileLogSet, Now() & ";" & Listinhalt.Text & " hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird nicht ausgeführt.")
                                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                                Listinhalt.Text = ""
                                Listinhalt_status.Text = ""
                                Label4.Text = ListBox1.Items.Count.ToString
                            Else
                                Listinhalt.Text = ""
                                Listinhalt_status.Text = ""
                                Label4.Text = ListBox1.Items.Count.ToString
                            End If
                        End If
                        ' Handed to ListBox_Save after either answer, as in the other add paths.
                        ListBox_Save(ListBox1, sFileDienstSet)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the selection labels after every key release, arrow keys included. With no selected
    ''' row SelectedItems(0) throws, and the jump to err1 leaves the labels as they were.
    ''' </summary>
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        On Error GoTo err1

        Listinhalt.Text = ListView1.SelectedItems(0).Text
        Listinhalt_status.Text = ListView1.SelectedItems(0).SubItems(1).Text
        GroupBox1.Text = "Der Dienst: ---(" & ListView1.SelectedItems(0).Text & ")--- hinzufügen."
        Listinhalt.Visible = True
        Listinhalt_status.Visible = True
        Panel2.BackColor = Color.Gainsboro

err1:
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Asks first, with No as the default. Only Yes opens the manual's address.
    ''' </summary>
    Private Sub PriviRa2HandbuchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriviRa2HandbuchToolStripMenuItem.Click

        Dim msg As String
        Dim style As Integer
        Dim title As String
        ' Linie und Hier-Text formatieren.
        msg = "PriviRa2 Handbuch von QuadaZo runterladen. Das Handbuch ist in PDF. Wollen Sie Das Handbuch 2Mb jetzt runterladen?"
        style = MsgBoxStyle.YesNo Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2
        title = "PriviRa2 Handbuch" 'Fensterleiste
        ' Show message box.
        Dim response As MsgBoxResult = MsgBox(msg, style, title)

        If response = MsgBoxResult.Yes Then    ' User chose Yes
            ' On .NET Framework, Process.Start with a URL goes through the shell and opens it in
            ' the user's default browser.
            System.Diagnostics.Process.Start("https://www.handbuch-download.example/downloads/privira2_readme.pdf")
        End If

    End Sub
End Class
