Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.ServiceProcess
Imports Xunit

''' <summary>
''' L1-L12 von LorroTra: frmStart aus LorroTra.exe im Programmordner, im Prozess auf dem
''' Oberflächen-Thread, mit der Stand-in-Dienstverwaltung. Die Steuerelemente sind Friend, darum über
''' Reflexion; Klicks lösen das Click-Ereignis des Steuerelements oder Menüpunkts aus.
''' </summary>
Public Class LorroTraTests
    ''' <summary>
    ''' Both files live in the program folder and are deleted by Vorbereiten, so every test sees
    ''' LorroTra's first start; sConfig holds one setting per line, five in all after that start.
    ''' </summary>
    Private Shared ReadOnly sConfig As String = Path.Combine(Ordner, "taskman_config.dat")
    Private Shared ReadOnly sEvent As String = Path.Combine(Ordner, "taskman_event.dat")

    ''' <summary>
    ''' Erster Start: die taskman-Dateien fehlen. LorroTra sucht PriviRa.exe im Arbeitsordner (ohne sie
    ''' beendet es den ganzen Prozess) und liest app_set.dat, die PriviRa beim ersten Start anlegt; fehlt
    ''' sie, genügt eine mit den Zeilentypen, die appset_read liest (#57 leer: Demo).
    ''' </summary>
    Private Shared Sub Vorbereiten()
        ' Checked first, so a missing PriviRa.exe fails the test here instead of LorroTra ending
        ' the test process itself.
        Assert.True(File.Exists(Path.Combine(Ordner, "PriviRa.exe")))
        ' Changes the working folder of the whole test process, which the in-process LorroTra then
        ' searches.
        Environment.CurrentDirectory = Ordner
        For Each sDatei As String In Directory.GetFiles(Ordner, "taskman_*.dat")
            File.Delete(sDatei)
        Next
        If Not File.Exists(Path.Combine(Ordner, "app_set.dat")) Then
            ' Indexes are zero-based, so zeilen(56) is the 57th line, left empty for the demo
            ' state the tests expect in the window title; the values at 12 and 51 are written as
            ' they stand, and all other lines are False.
            Dim zeilen() As String = Enumerable.Repeat("False", 160).ToArray()
            zeilen(12) = "180000"
            zeilen(51) = "3"
            zeilen(56) = ""
            File.WriteAllLines(Path.Combine(Ordner, "app_set.dat"), zeilen)
        End If
    End Sub

    ''' <summary>Eigener Dienstordner mit den beiden Diensten ohne Programm (Nothing: nicht installiert).</summary>
    Private Shared Sub Dienste(ByVal sDienst As String, ByVal sWebDienst As String)
        ' Zustand finds the files through PRIVIRA_DIENSTE, the same variable the stub service
        ' manager reads, so the form and the test see the same entries.
        NeueDienste()
        Zustand("PriviRaService", sDienst)
        Zustand("PriviRaWebService", sWebDienst)
    End Sub

    Private Shared Sub Zustand(ByVal sName As String, ByVal sStatus As String)
        Dim sDatei As String = Path.Combine(Environment.GetEnvironmentVariable("PRIVIRA_DIENSTE"), sName & ".dienst")
        ' Nothing removes the entry, which the stub then leaves out of GetServices; any other
        ' value writes a file with only a Status line and no Programm, so the stub's Start and
        ' Stop switch the status at once without a process.
        If sStatus Is Nothing Then File.Delete(sDatei) Else File.WriteAllText(sDatei, "Status=" & sStatus & vbLf)
    End Sub

    Private Shared Function Laden() As Form
        ' LoadFrom brings LorroTra.exe into this test process, so the form shares its working
        ' folder and environment variables and must be created on the thread of Gui.Ausfuehren.
        Dim f As Form = CType(Activator.CreateInstance(Assembly.LoadFrom(Path.Combine(Ordner, "LorroTra.exe")).GetType("LorroTra.frmStart")), Form)
        f.Show()
        Return f
    End Function

    Private Shared Function Glied(ByVal f As Form, ByVal sName As String) As Object
        ' VB exposes WithEvents controls as properties, which is why GetProperty finds them;
        ' NonPublic covers the Friend ones, and an unknown name makes the GetValue call fail with
        ' a NullReferenceException.
        Return f.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Sub Klicken(ByVal f As Form, ByVal sName As String)
        Dim o As Object = Glied(f, sName)
        ' Menu items have a public PerformClick; for controls, the protected OnClick is taken from
        ' Control and invoked on the control, so an override such as a button's still runs.
        If TypeOf o Is ToolStripItem Then
            CType(o, ToolStripItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, New Object() {EventArgs.Empty})
        End If
    End Sub

    Private Shared Sub Ticken(ByVal f As Form, ByVal sTimer As String)
        ' Calls the handler named after the timer, such as Timer1_Tick for "Timer1", with the form
        ' as sender, so a tick happens exactly when the test wants it instead of after the timer's
        ' interval.
        f.GetType().GetMethod(sTimer & "_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Statusanzeige_ZeigtZustandBeiderDienste()
        Vorbereiten()
        Dienste(Nothing, Nothing)
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               Ticken(f, "Timer1")
                               Ticken(f, "Timer2")
                               Assert.Equal("LorroTra / Dienst Manager (Demo Version)", f.Text)
                               Assert.Equal({"True", "True", "3", "False", "False"}, File.ReadAllLines(sConfig))
                               Assert.Equal("LorroTra-Manager / PriviRaService nicht installiert!", CType(Glied(f, "NotifyIcon1"), NotifyIcon).Text)
                               Assert.False(CType(Glied(f, "Button5"), Button).Enabled)
                               Assert.Equal("PriviRaWebService ist nicht installiert!", CType(Glied(f, "PriviRa2WebDienstToolStripMenuItem"), ToolStripMenuItem).ToolTipText)

                               ' Only the entry files change between the two rounds of ticks, so
                               ' the new texts prove that the timers read the states again.
                               Zustand("PriviRaService", "Running")
                               Zustand("PriviRaWebService", "Stopped")
                               Ticken(f, "Timer1")
                               Ticken(f, "Timer2")
                               Assert.Equal("LorroTra-Manager / PriviRaService Dienst läuft...ok", CType(Glied(f, "NotifyIcon1"), NotifyIcon).Text)
                               Assert.Equal("PriviRaService kann beendet werden!", CType(Glied(f, "PriviRa2DienstToolStripMenuItem"), ToolStripMenuItem).ToolTipText)
                               Assert.False(CType(Glied(f, "PictureBox4"), PictureBox).Visible)
                               Assert.Equal("PriviRaWebService kann gestartet werden!", CType(Glied(f, "PriviRa2WebDienstToolStripMenuItem"), ToolStripMenuItem).ToolTipText)
                               Assert.True(CType(Glied(f, "PictureBox5"), PictureBox).Visible)
                               Assert.False(CType(Glied(f, "WebmanagerToolStripMenuItem"), ToolStripMenuItem).Enabled)
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
    End Sub

    <Fact>
    Public Sub StartUndStopp_BeideDienste_UeberKnopfUndMenue()
        Vorbereiten()
        NeueDienste("PriviRaService", "PriviRaWebService")
        ' 18089 is also the port fetched below, so the two must be changed together.
        Webeinstellungen(18089)
        Gui.Meldungen.Clear()
        Try
            Gui.Ausfuehren(Sub()
                               Dim f As Form = Laden()
                               Try
                                   ' Status is read straight after each click, so a start click
                                   ' may only return once the service reports Running.
                                   Klicken(f, "Button5")
                                   Assert.Equal(ServiceControllerStatus.Running, Dienst("PriviRaService").Status)
                                   Klicken(f, "PriviRa2WebDienstToolStripMenuItem")
                                   Assert.Equal(ServiceControllerStatus.Running, Dienst("PriviRaWebService").Status)
                                   Dim sSeite As String = Nothing
                                   Using wc As New WebClient()
                                       ' Running does not yet mean the web server accepts
                                       ' connections, so up to 40 tries 250 ms apart, about 10 s,
                                       ' are made while Gui.Warten keeps window messages flowing;
                                       ' if all of them fail, sSeite stays Nothing and the
                                       ' assertion below fails.
                                       For i As Integer = 1 To 40
                                           Try
                                               sSeite = wc.DownloadString("http://127.0.0.1:18089/")
                                               Exit For
                                           Catch ex As WebException
                                               Gui.Warten(250)
                                           End Try
                                       Next
                                   End Using
                                   Assert.Equal("<html>PriviRa2</html>", sSeite)

                                   Ticken(f, "Timer2")
                                   ' Yes answers the confirmation box that each stop shows, and
                                   ' both texts are checked below; the outer Finally sets OK again
                                   ' for later tests.
                                   Gui.Antwort = DialogResult.Yes
                                   Klicken(f, "Button6")
                                   Assert.Equal(ServiceControllerStatus.Stopped, Dienst("PriviRaWebService").Status)
                                   Ticken(f, "Timer1")
                                   Klicken(f, "PriviRa2DienstToolStripMenuItem")
                                   Assert.Equal(ServiceControllerStatus.Stopped, Dienst("PriviRaService").Status)
                                   Assert.Equal("False", File.ReadAllLines(sConfig)(3))
                                   Assert.Contains(Gui.Meldungen, Function(m) m.StartsWith("Wollen Sie den Dienst(PriviRaWebService) wirklich beenden?"))
                                   Assert.Contains(Gui.Meldungen, Function(m) m.StartsWith("Wollen Sie den Dienst(PriviRaService) wirklich beenden?"))
                                   Assert.DoesNotContain(Gui.Meldungen, Function(m) m.Contains("kann nicht gestartet werden"))
                               Finally
                                   f.Dispose()
                               End Try
                           End Sub)
        Finally
            Gui.Antwort = DialogResult.OK
            ' Runs even after a failed assertion, stopping the web service first; for an entry
            ' with a program, Stop only writes StopPending and the hosted process sets Stopped
            ' itself, which the wait of up to 20 s covers.
            For Each sName As String In {"PriviRaWebService", "PriviRaService"}
                If Dienst(sName).Status <> ServiceControllerStatus.Stopped Then
                    Dienst(sName).Stop()
                    Dienst(sName).WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(20))
                End If
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Ein Start, der scheitert (Programm fehlt), und ein Neustart, dessen Stopp nicht in 8 s endet (der
    ''' Dienstprozess bleibt), werden gemeldet statt als Ausnahme aus dem Klick zu fallen.
    ''' </summary>
    <Fact>
    Public Sub StartUndNeustart_Scheitern_WerdenGemeldet()
        Vorbereiten()
        Dienste("Stopped", "Stopped")
        Dim sDienste As String = Environment.GetEnvironmentVariable("PRIVIRA_DIENSTE")
        For Each sName As String In {"PriviRaService", "PriviRaWebService"}
            ' With Programm set, the stub's Start launches mono on a file that does not exist;
            ' that process ends, and DienstStatus counts an entry whose process has exited as
            ' Stopped, so neither service reaches Running.
            File.AppendAllText(Path.Combine(sDienste, sName & ".dienst"), "Programm=" & Path.Combine(Ordner, "fehlt.exe") & vbLf)
        Next
        Gui.Meldungen.Clear()
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               Klicken(f, "Button5")
                               Klicken(f, "Button6")
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
        ' One message per failed start, in click order: Button5 for PriviRaService first, then
        ' Button6 for the web service.
        Assert.Equal(2, Gui.Meldungen.Count)
        Assert.StartsWith("PriviRaService Überwachungsdienst kann nicht gestartet werden.", Gui.Meldungen(0))
        Assert.StartsWith("PriviRaWebService kann nicht gestartet werden.", Gui.Meldungen(1))

        Dim haengt As Process = Process.Start("sleep", "60")
        Try
            ' sleep runs for 60 s and never reads the entry, so after Stop writes StopPending
            ' (Programm is set) its live Pid keeps DienstStatus from reporting Stopped, and the
            ' restart's stop runs past its 8 s.
            File.WriteAllLines(Path.Combine(sDienste, "PriviRaService.dienst"), {"Status=Running", "Programm=/bin/sleep", "Pid=" & haengt.Id})
            Gui.Meldungen.Clear()
            Gui.Ausfuehren(Sub()
                               Dim f As Form = Laden()
                               Try
                                   Klicken(f, "Button4")
                               Finally
                                   f.Dispose()
                               End Try
                           End Sub)
            Assert.StartsWith("PriviRaService Überwachungsdienst kann nicht neu gestartet werden.", Gui.Meldungen.Single())
        Finally
            ' Killed in Finally so the sleep process does not outlive a failed assertion.
            haengt.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Einstellungen_LandenInTaskmanConfig_UndBleibenNachNeustart()
        Vorbereiten()
        Dienste("Stopped", "Stopped")
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               ' Three changes: the ComboBox value, CheckBox1, and PictureBox8,
                               ' which shrinks the window to 206 pixels; PictureBox9 later brings
                               ' it back to 293.
                               CType(Glied(f, "ComboBox1"), ComboBox).SelectedItem = "5"
                               Klicken(f, "CheckBox1")
                               Klicken(f, "PictureBox8")
                               Assert.Equal(206, f.Height)
                           Finally
                               f.Dispose()
                           End Try
                           ' Against the first-start defaults True, True, 3, False, False, the
                           ' first two lines turn False and the third holds the chosen 5; the form
                           ' is already disposed here, and the next Laden must read these values
                           ' back.
                           Assert.Equal({"False", "False", "5", "False", "False"}, File.ReadAllLines(sConfig))

                           f = Laden()
                           Try
                               Assert.Equal(206, f.Height)
                               Assert.True(CType(Glied(f, "PictureBox9"), PictureBox).Visible)
                               Assert.False(CType(Glied(f, "CheckBox1"), CheckBox).Checked)
                               Assert.Equal("5", CType(Glied(f, "ComboBox1"), ComboBox).Text)
                               ' The saved 5 comes back as a Timer1 interval of 5 × 1000 = 5000
                               ' ms.
                               Assert.Equal(5000, CType(Glied(f, "Timer1"), Timer).Interval)
                               Klicken(f, "PictureBox9")
                               Assert.Equal(293, f.Height)
                               ' Restoring the large window sets the second line, index 1, back to
                               ' True.
                               Assert.Equal("True", File.ReadAllLines(sConfig)(1))
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
    End Sub

    <Fact>
    Public Sub Autoueberwachung_InDemoAbgelehnt_GestoppteDiensteBleibenGestoppt()
        Vorbereiten()
        Dienste("Stopped", "Stopped")
        Gui.Meldungen.Clear()
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               ' In the demo both clicks are refused with a message, and the boxes
                               ' stay unchecked.
                               Klicken(f, "CheckBox2")
                               Klicken(f, "CheckBox3")
                               Assert.False(CType(Glied(f, "CheckBox2"), CheckBox).Checked)
                               Assert.False(CType(Glied(f, "CheckBox3"), CheckBox).Checked)
                               ' The monitoring timers are ticked by hand anyway, so even their
                               ' handlers must not start the stopped services.
                               Ticken(f, "Timer6")
                               Ticken(f, "Timer7")
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
        Assert.Equal(2, Gui.Meldungen.Where(Function(m) m = "Da es sich um eine Demo Version handelt können Sie die Funktion nicht nutzen.").Count())
        Assert.Equal({"True", "True", "3", "False", "False"}, File.ReadAllLines(sConfig))
        Assert.Equal(ServiceControllerStatus.Stopped, Dienst("PriviRaService").Status)
        Assert.Equal(ServiceControllerStatus.Stopped, Dienst("PriviRaWebService").Status)
        ' Vorbereiten deleted this file along with the other taskman_*.dat files, so the single
        ' line was written while this test ran.
        Assert.Equal({"Dienst EventLog leer"}, File.ReadAllLines(Path.Combine(Ordner, "taskman_event_dienst.dat")))
    End Sub

    <Fact>
    Public Sub Fehlerspeicher_AlarmNurBeiNeuerZeile_NichtBeimLeertext()
        Vorbereiten()
        Dienste("Stopped", "Stopped")
        ' The time plus a fresh Guid give a line the form cannot have shown before.
        Dim sZeile As String = Date.Now.ToString() & " | Dienst Spooler ist beendet! | " & Guid.NewGuid().ToString("N")
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               Dim alarm As NotifyIcon = CType(Glied(f, "NotifyIcon2"), NotifyIcon)
                               ' Without sEvent, the text box shows the empty-memory text and no
                               ' alarm icon appears.
                               Ticken(f, "Timer4")
                               Assert.Equal("Fehlerspeicher leer.", CType(Glied(f, "TextBox1"), TextBox).Text)
                               Assert.False(alarm.Visible)

                               File.WriteAllText(sEvent, sZeile & vbLf)
                               Ticken(f, "Timer4")
                               Assert.Equal(sZeile, CType(Glied(f, "TextBox1"), TextBox).Text)
                               Assert.True(alarm.Visible)
                               Assert.Equal(sZeile, alarm.BalloonTipText)
                               ' A second tick with the same line hides the alarm, because only a
                               ' line that differs from the last one raises it.
                               Ticken(f, "Timer4")
                               Assert.False(alarm.Visible)
                               ' Fehlt die Datei, bleibt die letzte Zeile stehen (auch beim Aktualisieren mit Timer5).
                               File.Delete(sEvent)
                               For Each sTimer As String In {"Timer4", "Timer5", "Timer5", "Timer5"}
                                   Ticken(f, sTimer)
                               Next
                               Assert.Equal(sZeile, CType(Glied(f, "TextBox1"), TextBox).Text)
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
    End Sub
    <Fact>
    Public Sub PriviRaOeffnen_StartetPriviRaAusDemProgrammordner()
        Vorbereiten()
        Dienste(Nothing, Nothing)
        ' Ids are taken before the click, so a PriviRa process started earlier is not mistaken for
        ' the new one.
        Dim vorher() As Integer = Process.GetProcesses().Select(Function(p) p.Id).ToArray()
        Gui.Ausfuehren(Sub()
                           Dim f As Form = Laden()
                           Try
                               Klicken(f, "PictureBox13")
                           Finally
                               f.Dispose()
                           End Try
                       End Sub)
        Dim privira As Process = Nothing
        For i As Integer = 1 To 40
            ' A Mono program's process name is that of the runtime, so the command line in /proc
            ' is searched for PriviRa.exe instead, which ties this test to Linux; 40 tries 250 ms
            ' apart give it about 10 s.
            privira = Process.GetProcesses().FirstOrDefault(Function(p) Not vorher.Contains(p.Id) AndAlso File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("PriviRa.exe"))
            If privira IsNot Nothing Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.NotNull(privira)
        ' Läuft nach einigen Sekunden noch: Module1 fand config.ini in seinem Programmordner.
        Assert.False(privira.WaitForExit(5000))
        privira.Kill()
    End Sub

    ''' <summary>Ohne Pfad aus dem Programmordner gestartet finden LorroTra und PriviRa ihre config.ini und laufen.</summary>
    <Fact>
    Public Sub StartOhnePfad_LorroTraUndPriviRaLaufen()
        Vorbereiten()
        Dienste(Nothing, Nothing)
        For Each sProgramm As String In {"LorroTra.exe", "PriviRa.exe"}
            ' Only the bare file name is passed, with the program folder as working folder, the
            ' way a user starts the programs from there.
            Dim psi As New ProcessStartInfo("mono", sProgramm)
            psi.UseShellExecute = False
            psi.WorkingDirectory = Programm.Ordner
            ' MONO_IOMAP=all makes Mono map backslashes in paths and ignore the case of file
            ' names, as the stub's Start also sets for hosted services.
            psi.EnvironmentVariables("MONO_IOMAP") = "all"
            Dim p As Process = Process.Start(psi)
            ' Still running after 5 s counts as a good start; an early exit makes WaitForExit
            ' return True and fails the test before Kill.
            Assert.False(p.WaitForExit(5000))
            p.Kill()
        Next
    End Sub
End Class
