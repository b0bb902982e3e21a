Imports System.IO
Imports System.ServiceProcess
Imports Xunit

''' <summary>
''' J2-J6, J20: die zehn überwachten Dienst-Plätze des Hauptfensters mit der Stand-in-Dienstverwaltung –
''' hinzufügen/entfernen über frmDienste, Überwachung ein/aus, Starten/Stoppen/Neustarten, Aktualisieren,
''' Restart-Plan und die Lampe des PriviRaService.
''' </summary>
Public Class PriviRaDiensteTests

    ''' <summary>
    ''' Walks the whole add and remove cycle through frmDienste. A service is added once by button
    ''' and once by double click, and the slot list is saved to dienst_set.dat and shown on the main
    ''' window. One service is then removed, and finally all of them. The log checks after the GUI
    ''' block require one log line for the add and one for removing all, each ending in the given
    ''' semicolon-separated message fields.
    ''' </summary>
    <Fact>
    Public Sub J2_DiensteHinzufuegenUndEntfernen_UeberFrmDienste()
        ' Each name is followed by its status, so this sets up one running and one stopped
        ' service. ErsterStart lists both names in dienst_set.dat, and the next line empties that
        ' file so the list starts with no watched service.
        ErsterStart({"Druckwarteschlange", "Running", "Windows-Zeitgeber", "Stopped"})
        File.WriteAllText(Datei("dienst_set.dat"), "")
        Gui.Ausfuehren(Sub()
                           PriviRa.My.MyProject.Forms.frmMonitoring.Show()
                           ' Button1 of the main window opens frmDienste, which the next assertion
                           ' requires to be visible.
                           PriviRa.My.MyProject.Forms.frmMonitoring.Button1.PerformClick()
                           Dim d = PriviRa.My.MyProject.Forms.frmDienste
                           Assert.True(d.Visible)
                           ' Cleared here so the single message checked later can only come from
                           ' the two additions below. Adding the running Druckwarteschlange must
                           ' therefore raise no message at all.
                           Gui.Meldungen.Clear()
                           Waehlen(d.ListView1, "Druckwarteschlange")
                           d.Button1.PerformClick()
                           ' Ein gestoppter Dienst braucht die Bestätigung; hinzugefügt per Doppelklick.
                           Gui.Antwort = DialogResult.Yes
                           Waehlen(d.ListView1, "Windows-Zeitgeber")
                           Ereignis(d.ListView1, "OnDoubleClick", EventArgs.Empty)
                           ' Set back to OK so no later dialog in this test is answered with Yes.
                           Gui.Antwort = DialogResult.OK
                           Assert.StartsWith("Der Dienst wird jetzt nicht ausgeführt.", Gui.Meldungen.Single())
                           ' The file keeps the order of adding, one name per line, with slot 1
                           ' first.
                           Assert.Equal({"Druckwarteschlange", "Windows-Zeitgeber"}, File.ReadAllLines(Datei("dienst_set.dat")))
                           ' Button2 closes frmDienste and hands the list over to the main window,
                           ' whose slot check boxes then carry the service names.
                           d.Button2.PerformClick()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           Assert.Equal("Druckwarteschlange", m.CheckBoxDienst1.Text)
                           Assert.Equal("Windows-Zeitgeber", m.CheckBoxDienst2.Text)

                           PriviRa.Module1.Text_Save("True", Datei("app_set.dat"), 0)
                           m.Button1.PerformClick()
                           d = PriviRa.My.MyProject.Forms.frmDienste
                           ' Selecting index 0 and raising the click picks slot 1's service,
                           ' Druckwarteschlange, as the one Button5 removes.
                           d.ListBox1.SelectedIndex = 0
                           Ereignis(d.ListBox1, "OnClick", EventArgs.Empty)
                           d.Button5.PerformClick()
                           ' After the removal the remaining service moves up to the first line.
                           Assert.Equal({"Windows-Zeitgeber"}, File.ReadAllLines(Datei("dienst_set.dat")))
                           Assert.Equal("False", File.ReadAllLines(Datei("app_set.dat"))(0))
                           ' Button4 clears the whole list, leaving the file with nothing but
                           ' whitespace at most.
                           d.Button4.PerformClick()
                           Assert.Empty(File.ReadAllText(Datei("dienst_set.dat")).Trim())
                           d.Button2.PerformClick()
                           ' A slot with no service is labelled "Frei".
                           Assert.Equal("Frei", PriviRa.My.MyProject.Forms.frmMonitoring.CheckBoxDienst1.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Contains(Programm.Protokollzeilen(), Function(z) z.EndsWith(";Druckwarteschlange hinzugefügt;Der Dienst wurde zur Überwachung hinzugefügt. Der Dienst wird ausgeführt."))
        Assert.Contains(Programm.Protokollzeilen(), Function(z) z.EndsWith(";Dienste gelöscht;Alle Dienste wurden aus der Überwachung entfernt."))
    End Sub

    ''' <summary>Auch die Plätze 7-10 speichern die Überwachung in #7-#10.</summary>
    <Fact>
    Public Sub J3_UeberwachungEinAus_SchreibtDieZeileDesPlatzes()
        ' ZehnDienste fills all ten slots with running services, so every check box can be
        ' switched on.
        ErsterStart(ZehnDienste())
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           For n As Integer = 1 To 10
                               Ereignis(Platz(Of CheckBox)(m, "CheckBoxDienst", n), "OnClick", EventArgs.Empty)
                               Assert.Equal("True", File.ReadAllLines(Datei("app_set.dat"))(n - 1))
                           Next
                           ' Each slot has its own OK picture, and after switching slot 10 on,
                           ' that slot's picture shows.
                           Assert.True(m.PictureDienst_10OK.Visible)
                           Ereignis(m.CheckBoxDienst7, "OnClick", EventArgs.Empty)
                           Assert.Equal("False", File.ReadAllLines(Datei("app_set.dat"))(6))
                           Assert.True(m.PictureCancelDienst7.Visible)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    <Fact>
    Public Sub J4_StartenStoppenNeustarten_AendertDenDienstUndDieAnzeige()
        ' Checks the start, stop and restart buttons of a slot against the service status, the
        ' group box caption, the enabled buttons and the pictures. It also covers a restart with a
        ' dependent service and a stop that never completes.
        ErsterStart({"Druckwarteschlange", "Running", "Windows-Zeitgeber", "Stopped"})
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           ' Slot 2 holds the stopped Windows-Zeitgeber. Once it runs, Start is
                           ' disabled, Stop is enabled, and the group box shows the status name.
                           m.ButtonStartDienst2.PerformClick()
                           Assert.Equal(ServiceControllerStatus.Running, Programm.Dienst("Windows-Zeitgeber").Status)
                           Assert.Equal("Running", m.GroupBoxDienst2.Text)
                           Assert.True(m.ButtonStoppDienst2.Enabled)
                           Assert.False(m.ButtonStartDienst2.Enabled)
                           m.ButtonStoppDienst1.PerformClick()
                           Assert.Equal(ServiceControllerStatus.Stopped, Programm.Dienst("Druckwarteschlange").Status)
                           Assert.Equal("Stopped", m.GroupBoxDienst1.Text)
                           Assert.True(m.PictureBoxStoppDienst1.Visible)
                           ' Restarting a stopped service leaves it running.
                           m.ButtonRestartDienst1.PerformClick()
                           Assert.Equal(ServiceControllerStatus.Running, Programm.Dienst("Druckwarteschlange").Status)
                           Assert.True(m.PictureBoxRunDienst1.Visible)
                           ' Der Neustart eines laufenden Dienstes beendet auch den abhängigen Dienst und startet ihn wieder.
                           File.WriteAllLines(Path.Combine(ServiceController.Dienstordner(), "Faxdienst.dienst"), {"Status=Running", "AbhaengigVon=Druckwarteschlange"})
                           m.ButtonRestartDienst1.PerformClick()
                           Assert.Equal(ServiceControllerStatus.Running, Programm.Dienst("Druckwarteschlange").Status)
                           ' Both services must be running afterwards, so the dependent one was
                           ' brought back up after the restart.
                           Assert.Equal(ServiceControllerStatus.Running, Programm.Dienst("Faxdienst").Status)
                           ' Endet der Stopp nicht in 8 s (der Dienstprozess bleibt), meldet der Knopf es.
                           Dim haengt As Process = Process.Start("sleep", "60")
                           ' Dienst puts "Status=" in front of its text. The file therefore reads
                           ' Status=Running, then Programm=/bin/sleep, then Pid= with the sleep
                           ' process id, each on its own line.
                           Dienst("Druckwarteschlange", "Running" & vbLf & "Programm=/bin/sleep" & vbLf & "Pid=" & haengt.Id)
                           Gui.Meldungen.Clear()
                           m.ButtonStoppDienst1.PerformClick()
                           ' Killed right after the click so the process does not outlive the
                           ' test; the message has already been recorded by then.
                           haengt.Kill()
                           Assert.StartsWith("Dienst kann nicht beendet werden.", Gui.Meldungen.Single())
                           ' The cursor must be back to the default even though the stop failed.
                           Assert.Equal(Cursors.Default, Cursor.Current)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Aktualisieren (Button15) und das Überfahren eines Platzes lesen Dienststatus und app_set.dat neu.</summary>
    <Fact>
    Public Sub J5_Aktualisieren_LiestDienststatusUndRestartPlanNeu()
        ErsterStart({"Druckwarteschlange", "Running", "Windows-Zeitgeber", "Stopped"})
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           ' Only the service file changes here; the window shows the new status
                           ' once it reads the services again.
                           Dienst("Druckwarteschlange", "Stopped")
                           PriviRa.Module1.Text_Save("True", Datei("app_set.dat"), 57)
                           m.Button15.PerformClick()
                           Assert.Equal("Stopped", m.GroupBoxDienst1.Text)
                           ' A stopped service leaves Start enabled.
                           Assert.True(m.ButtonStartDienst1.Enabled)
                           Assert.Equal(Color.Gray, m.ButtonDienst1.BackColor)
                           Dienst("Druckwarteschlange", "Running")
                           ' Hovering over slot 2's check box also re-reads slot 1, so a hover
                           ' refreshes more than the slot under the mouse.
                           Ereignis(m.CheckBoxDienst2, "OnMouseHover", EventArgs.Empty)
                           Assert.Equal("Running", m.GroupBoxDienst1.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Der Plan-Knopf klappt das Plan-Feld auf und wieder zu; Plan, Zeit und Tage landen in #58-#147.</summary>
    <Fact>
    Public Sub J6_RestartPlan_FeldAufUndZu_SchreibtPlanDesPlatzes()
        ErsterStart({"Druckwarteschlange", "Running", "Windows-Zeitgeber", "Stopped"})
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           m.ButtonDienst1.PerformClick()
                           ' The panel opens over several steps, so the test waits until it
                           ' reaches its full width of 245 before touching its controls.
                           WartenBis(Function() m.Panel1.Width = 245, 10)
                           Ereignis(m.CheckBoxRestartDienst1, "OnClick", EventArgs.Empty)
                           Ereignis(m.CheckBoxMoDienst1, "OnClick", EventArgs.Empty)
                           m.ComboBox1.Text = "06:30"
                           ' The time is saved only when the combo box loses focus.
                           Ereignis(m.ComboBox1, "OnLostFocus", EventArgs.Empty)
                           ' Worked for slot 1: restart on, time 06:30, Monday on in the third
                           ' line, and the other six days off.
                           Assert.Equal({"True", "06:30", "True", "False", "False", "False", "False", "False", "False"}, File.ReadAllLines(Datei("app_set.dat")).Skip(57).Take(9))
                           ' An active plan turns the slot's plan button gray.
                           Assert.Equal(Color.Gray, m.ButtonDienst1.BackColor)
                           ' A second press closes the panel back to width 0.
                           m.ButtonDienst1.PerformClick()
                           WartenBis(Function() m.Panel1.Width = 0, 10)

                           m.ButtonDienst2.PerformClick()
                           WartenBis(Function() m.Panel2.Width = 245, 10)
                           Ereignis(m.CheckBoxRestartDienst2, "OnClick", EventArgs.Empty)
                           Ereignis(m.CheckBoxSoDienst2, "OnClick", EventArgs.Empty)
                           ' No time was entered for slot 2, so its time line holds the default
                           ' "00:00"; Sunday is the last of the nine lines.
                           Assert.Equal({"True", "00:00", "False", "False", "False", "False", "False", "False", "True"}, File.ReadAllLines(Datei("app_set.dat")).Skip(66).Take(9))
                           Ereignis(m.CheckBoxRestartDienst2, "OnClick", EventArgs.Empty)
                           ' Switching restart off again also resets every day flag, while the
                           ' time stays.
                           Assert.Equal({"False", "00:00", "False", "False", "False", "False", "False", "False", "False"}, File.ReadAllLines(Datei("app_set.dat")).Skip(66).Take(9))
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Timer11 (3 s) zeigt den Zustand des PriviRaService der Dienstverwaltung.</summary>
    <Fact>
    Public Sub J20_PriviRaServiceLampe_FolgtDemDienst()
        ' The lamp's tooltip must follow three states in turn: running, stopped, and no service
        ' file at all.
        ErsterStart({"Druckwarteschlange", "Running", "PriviRaService", "Running"})
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           WartenBis(Function() m.ToolTip1.GetToolTip(m.PictureBox12) = "Überwachungsdienst läuft...ok.", 10)
                           Dienst("PriviRaService", "Stopped")
                           WartenBis(Function() m.ToolTip1.GetToolTip(m.PictureBox12) = "Überwachungsdienst angehalten!", 10)
                           ' Deleting the service file makes the service disappear, which the lamp
                           ' reports as not installed.
                           File.Delete(Path.Combine(ServiceController.Dienstordner(), "PriviRaService.dienst"))
                           WartenBis(Function() m.ToolTip1.GetToolTip(m.PictureBox12) = "Überwachungsdienst nicht installiert!", 10)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>frmDienste lehnt einen doppelten Dienst, einen elften und die eigenen Dienste ab – auch über die Eingabetaste.</summary>
    <Fact>
    Public Sub Hinzufuegen_DoppeltElfterUndEigeneDiensteAbgelehnt()
        ' Eleven ordinary running services plus the two own ones. ErsterStart skips names starting
        ' with "PriviRa" and stops at ten, so dienst_set.dat holds Dienst 1 to Dienst 10 and the
        ' list is full.
        Dim dienste As New List(Of String)(ZehnDienste())
        dienste.AddRange({"Dienst 11", "Running", "PriviRaService", "Running", "PriviRaWebService", "Running"})
        ErsterStart(dienste.ToArray())
        ' Captured so the last assertion can show that none of the four rejected attempts changed
        ' the file.
        Dim vorher() As String = File.ReadAllLines(Datei("dienst_set.dat"))
        Gui.Ausfuehren(Sub()
                           Dim d = PriviRa.My.MyProject.Forms.frmDienste
                           d.Show()
                           Gui.Meldungen.Clear()
                           Waehlen(d.ListView1, "Dienst 3")
                           ' Dienst 3 already sits in slot 3, so adding it gives the duplicate
                           ' message.
                           d.Button1.PerformClick()
                           Waehlen(d.ListView1, "Dienst 11")
                           ' The Enter key adds just like the button; with all ten slots used,
                           ' Dienst 11 gets the limit message.
                           Ereignis(d.ListView1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                           Waehlen(d.ListView1, "PriviRaService")
                           Ereignis(d.ListView1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                           Waehlen(d.ListView1, "PriviRaWebService")
                           Ereignis(d.ListView1, "OnDoubleClick", EventArgs.Empty)
                           ' Exactly four messages, one per attempt, in the order of the attempts.
                           Assert.Equal(4, Gui.Meldungen.Count)
                           Assert.Equal("Den Dienst <Dienst 3> haben Sie schon zur Liste hinzugefügt.", Gui.Meldungen(0))
                           Assert.StartsWith("Sie wollten mehr als 10 Dienste in der Überwachung hinzufügen.", Gui.Meldungen(1))
                           Assert.StartsWith("Die beiden eigenen Dienste von PriviRa2, PriviRaService und PriviRaWebService, können nicht hinzugefügt werden.", Gui.Meldungen(2))
                           ' Both own services get the same refusal text, whether added by Enter
                           ' or by double click.
                           Assert.Equal(Gui.Meldungen(2), Gui.Meldungen(3))
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Equal(vorher, File.ReadAllLines(Datei("dienst_set.dat")))
    End Sub

    ''' <summary>Ein nicht laufender Dienst kann nicht überwacht werden; ein freier Platz hat keinen Restart-Plan.</summary>
    <Fact>
    Public Sub NichtLaufenderDienstUndFreierPlatz_WerdenAbgewiesen()
        ErsterStart({"Druckwarteschlange", "Running", "Windows-Zeitgeber", "Stopped"})
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           Gui.Meldungen.Clear()
                           Ereignis(m.CheckBoxDienst2, "OnClick", EventArgs.Empty)
                           Assert.False(m.CheckBoxDienst2.Checked)
                           Assert.Equal("False", File.ReadAllLines(Datei("app_set.dat"))(1))
                           ' Only two services exist, so slot 3 is free. Its plan button refuses,
                           ' and Timer2 is not started.
                           m.ButtonDienst3.PerformClick()
                           Assert.False(m.Timer2.Enabled)
                           Assert.Equal({"Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren.",
                                         "Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist."}, Gui.Meldungen.ToArray())
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Neue Stand-in-Dienste aus Paaren Name, Status; erster Start mit den Namen (ohne die eigenen Dienste) in dienst_set.dat.</summary>
    Private Shared Sub ErsterStart(ByVal paare() As String)
        ' NeueDienste runs before any service file is written. The pairs must have an even length,
        ' because the loop reads paare(i + 1) for every even i.
        Programm.NeueDienste()
        Dim namen As New List(Of String)
        For i As Integer = 0 To paare.Length - 1 Step 2
            Dienst(paare(i), paare(i + 1))
            ' Example with ZehnDienste plus "Dienst 11" and the two own services: the own names
            ' are skipped by their prefix, and Dienst 11 is dropped because ten names are already
            ' collected.
            If Not paare(i).StartsWith("PriviRa") AndAlso namen.Count < 10 Then namen.Add(paare(i))
        Next
        PriviRaFenster.DatenLoeschen()
        ' Written only after DatenLoeschen, so the list is in place when the first window opens.
        ' An empty name list gives an empty file.
        File.WriteAllLines(Datei("dienst_set.dat"), namen)
    End Sub

    Private Shared Function ZehnDienste() As String()
        ' For n = 1 to 10 this yields "Dienst n" followed by "Running": twenty strings in the name
        ' and status order ErsterStart expects.
        Return Enumerable.Range(1, 10).SelectMany(Function(n) {"Dienst " & n, "Running"}).ToArray()
    End Function

    Private Shared Sub Dienst(ByVal sName As String, ByVal sStatus As String)
        ' Writes one file per service, named after it with the extension .dienst, in the folder
        ' from ServiceController.Dienstordner(). The text goes after "Status=", and any further
        ' lines in sStatus become extra keys.
        File.WriteAllText(Path.Combine(ServiceController.Dienstordner(), sName & ".dienst"), "Status=" & sStatus)
    End Sub

    Private Shared Function Platz(Of T As Control)(ByVal m As Form, ByVal sName As String, ByVal n As Integer) As T
        ' Searches every level of child controls for the prefix followed by the number; for
        ' example, "CheckBoxDienst" and 7 give "CheckBoxDienst7". Indexing the result with 0
        ' throws if no control has that name.
        Return CType(m.Controls.Find(sName & n, True)(0), T)
    End Function

    ''' <summary>Markiert die Zeile des Dienstes und löst den Klick aus, mit dem frmDienste die Auswahl übernimmt.</summary>
    Private Shared Sub Waehlen(ByVal lv As ListView, ByVal sDienst As String)
        ' Cleared first so only the wanted row is selected when frmDienste reads the selection.
        ' First throws if no row has that text.
        lv.SelectedItems.Clear()
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = sDienst).Selected = True
        Ereignis(lv, "OnClick", EventArgs.Empty)
    End Sub
End Class
