Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.ServiceProcess
Imports Xunit

''' <summary>
''' J24-J45: das Einstellungsfenster frmEinstellung – Dienste installieren und steuern, Statusseiten und
''' Webdienst, Webeinstellungen, Optionen in app_set.dat / alert_line.dat / konto.dat / user_set.dat,
''' Testmail an einen SMTP-Server auf 127.0.0.1, Demo-Sperren, Herunterfahren, Live-Status und WMI.
''' </summary>
Public Class PriviRaEinstellungTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for every test and disposes it afterwards. Resetting here keeps
    ''' a Yes or No answer set by one test from reaching the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Gui.Antwort = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Drives both own services through install, start, pause, resume, an outside stop and
    ''' uninstall, checking status labels, enabled buttons and timers. Each install or uninstall
    ''' step waits until its timer switches off, which marks the end of that step. The Yes answer
    ''' confirms the prompts these steps ask.
    ''' </summary>
    <Fact>
    Public Sub Dienste_InstallierenStartenPausierenStoppenDeinstallieren_KnoepfeFolgen()
        Vorbereiten()
        Gui.Antwort = DialogResult.Yes
        ImFenster(Sub(f)
                      ' J24: Überwachungsdienst über InstallUtil.exe installieren, Timer1 stellt die Knöpfe.
                      Druecken(f.Button1)
                      Assert.NotNull(Programm.Dienst("PriviRaService"))
                      ' Timer1 runs while the installation completes. Once it is off, the label
                      ' and buttons show the installed, stopped service.
                      WartenBis(Function() Not f.Timer1.Enabled, 60)
                      Assert.Equal("Stopped", f.Label4.Text)
                      Assert.True(f.Button3.Enabled)
                      ' J25: starten, pausieren, fortsetzen, stoppen.
                      Druecken(f.Button3)
                      Assert.Equal("Running", f.Label4.Text)
                      ' Button4 pauses, and Button3 then resumes from the pause as well as
                      ' starting.
                      Druecken(f.Button4)
                      Assert.Equal(ServiceControllerStatus.Paused, Programm.Dienst("PriviRaService").Status)
                      Druecken(f.Button3)
                      Assert.Equal(ServiceControllerStatus.Running, Programm.Dienst("PriviRaService").Status)
                      ' J26: Webdienst installieren (Knopf erst nach Activated frei).
                      Fenstermanager.Aktivieren(f)
                      Druecken(f.Button20)
                      Assert.NotNull(Programm.Dienst("PriviRaWebService"))
                      WartenBis(Function() Not f.Timer3.Enabled, 60)
                      Assert.Equal("Stopped", f.Label23.Text)
                      Assert.True(f.Button17.Enabled)
                      ' Timer8: Symbole und Knöpfe folgen dem Dienst, auch wenn er anderswo beendet wird.
                      Programm.Dienst("PriviRaService").Stop()
                      WartenBis(Function() f.ToolTip1.GetToolTip(f.PictureBox1) = "Überwachungsdienst angehalten!", 60)
                      Assert.True(f.Button3.Enabled)
                      Assert.False(f.Button5.Enabled)
                      ' The web service is removed before the monitoring service, and each removal
                      ' waits for its own timer.
                      Druecken(f.Button21)
                      Assert.Null(Programm.Dienst("PriviRaWebService"))
                      WartenBis(Function() Not f.Timer4.Enabled, 60)
                      Druecken(f.Button2)
                      Assert.Null(Programm.Dienst("PriviRaService"))
                      WartenBis(Function() Not f.Timer2.Enabled, 60)
                      ' After both removals both labels read "Nicht installiert", and Button1
                      ' allows installing again.
                      Assert.Equal({"Nicht installiert", "Nicht installiert"}, {f.Label4.Text, f.Label23.Text})
                      Assert.True(f.Button1.Enabled)
                  End Sub)
        Assert.Contains(Programm.Protokollzeilen(), Function(z) z.EndsWith("PriviRa Überwachungsdienst wurde deinstalliert."))
    End Sub

    <Fact>
    Public Sub Webeinstellungen_Button16_SchreibtConfigSettingUndConfigIni()
        ' Button16 writes the same GENERAL section to both ini files. DefaultPage and
        ' WebServerPath are never typed in, so the button fills them in itself. Reopening the
        ' window must read the port back.
        Vorbereiten()
        ImFenster(Sub(f)
                      f.TextBox5.Text = "18231"
                      f.ComboBox2.Text = "127.0.0.1"
                      f.ComboBox3.Text = "0"
                      Druecken(f.Button16)
                  End Sub)
        For Each sDatei As String In {"config_setting.ini", "config.ini"}
            Dim ini As New PriviRa.IniReader(Datei(sDatei))
            Assert.Equal("18231", ini.ReadString("GENERAL", "Port"))
            Assert.Equal("127.0.0.1", ini.ReadString("GENERAL", "IPADDRESS"))
            Assert.Equal("0", ini.ReadString("GENERAL", "refresh"))
            Assert.Equal("index.html", ini.ReadString("GENERAL", "DefaultPage"))
            Assert.EndsWith("webservice", ini.ReadString("GENERAL", "WebServerPath"))
        Next
        ImFenster(Sub(f) Assert.Equal("18231", f.TextBox5.Text))
    End Sub

    <Fact>
    Public Sub Statusseiten_Button17_SchreibtAchtSeitenUndStartetWebdienst_SeitenUnterConfigAdresse()
        ' Button17 needs PriviRaService running, because the web service refuses to start without
        ' it, as the test further down shows. FreierPort picks a loopback port that no one is
        ' using at that moment.
        Vorbereiten("PriviRaService", "PriviRaWebService")
        Dim iPort As Integer = FreierPort()
        Programm.Dienst("PriviRaService").Start()
        ' Waits up to 20 seconds for the service to report Running.
        Programm.Dienst("PriviRaService").WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(20))
        Try
            ImFenster(Sub(f)
                          f.TextBox5.Text = iPort.ToString()
                          Druecken(f.Button16)
                          ' A log entry with semicolons, umlauts and a plus sign; the page must
                          ' carry it unchanged between quotes.
                          PriviRa.Module1.SaveLogFile(PriviRa.Module1.sFileLogSet, "5;Prüfung + Ü;Seite")
                          ' Button17 writes the eight pages into the webservice folder and starts
                          ' the web service.
                          Druecken(f.Button17)
                          Assert.Equal("Running", f.Label23.Text)
                          For Each sSeite As String In {"index.html", "html_dienst_set.html", "html_datei_set.html", "html_ordner_set.html",
                                                        "html_laufwerk_set.html", "html_net_set.html", "html_filewatcher_set.html", "html_hardware_set.html"}
                              Assert.True(File.Exists(Path.Combine(Datei("webservice"), sSeite)), sSeite)
                          Next
                          Dim sIndex As String = Nothing
                          ' Decoding as UTF-8 lets the umlauts compare equal to the file's text.
                          Using wc As New WebClient() With {.Encoding = Text.Encoding.UTF8}
                              ' Up to 80 tries 250 ms apart, about 20 seconds, for the web service
                              ' to start listening; a WebException just means it is not ready yet.
                              For i As Integer = 1 To 80
                                  Try
                                      sIndex = wc.DownloadString("http://127.0.0.1:" & iPort & "/")
                                      Exit For
                                  Catch ex As WebException
                                      Threading.Thread.Sleep(250)
                                  End Try
                              Next
                          End Using
                          ' The root address must serve index.html unchanged.
                          Assert.Equal(File.ReadAllText(Path.Combine(Datei("webservice"), "index.html")), sIndex)
                          Assert.Contains("html_hardware_set.html", sIndex)
                          Assert.Contains("""5;Prüfung + Ü;Seite""", sIndex)
                          ' Stoppen (Button18 "Pause" ist im Entwurf verborgen)
                          Druecken(f.Button19)
                          Assert.Equal("Stopped", f.Label23.Text)
                      End Sub)
        Finally
            ' Runs even when an assertion failed, so later tests do not find the services running.
            ' CanStop is checked because a service that is already stopped cannot be stopped
            ' again.
            For Each sDienst As String In {"PriviRaWebService", "PriviRaService"}
                If Programm.Dienst(sDienst).CanStop Then Programm.Dienst(sDienst).Stop()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Optionen_LandenInIhrenZeilen_UndErscheinenNachDemOeffnenWieder()
        ' The first window sets the options, and the file contents are checked once it has closed.
        ' The second window first checks that everything loads back. It then applies a stored
        ' account, clears the recipients, picks an archive folder, resets the alarm texts and
        ' deletes the account. The files are checked again at the end.
        Vorbereiten()
        Gui.Antwort = DialogResult.Yes
        ImFenster(Sub(f)
                      ' J30 Überwachung
                      Klicken(f.MoCheck)
                      Klicken(f.CheckBox1)
                      Klicken(f.CheckBox2)
                      f.ComboBox1.SelectedItem = "60"
                      Eingeben(f, f.TextBox1, "5")
                      f.ComboBox5.SelectedItem = "2"
                      ' J31 SMTP
                      Eingeben(f, f.TextBoxUsername, "smtpbenutzer")
                      Eingeben(f, f.TextBoxPassword, "smtpgeheim")
                      Eingeben(f, f.TextBoxAbsender, "absender@beispiel.ch")
                      Eingeben(f, f.TextBoxForm, "PriviRa Server")
                      Eingeben(f, f.TextBoxBetreff, "Testbetreff")
                      Eingeben(f, f.TextBoxNachrichtentext, "Testtext")
                      Eingeben(f, f.TextBoxEmailserver, "127.0.0.1")
                      Eingeben(f, f.TextBoxPort, "2525")
                      Eingeben(f, f.TextBoxTimeout, "20000")
                      f.ComboBoxPriority.SelectedItem = "Hoch"
                      ' J32 Empfänger: zwei hinzufügen, den ersten löschen
                      Eingabe("eins@beispiel.ch", Sub() Druecken(f.Button7))
                      Eingabe("zwei@beispiel.ch", Sub() Druecken(f.Button7))
                      Auswaehlen(f.ListBox1, 0)
                      Druecken(f.Button8)
                      ' J33 E-Mail-Benachrichtigung ein
                      Klicken(f.CheckBox3)
                      ' J35 Alarmtexte
                      Eingeben(f, f.TextBox_alarmtext_email_dienst_deaktiv_1, "Restartplan Fehler!")
                      Eingeben(f, f.TextBox_alarmtext_email_CPU_2, "Rechner")
                      Eingeben(f, f.TextBox_Warnung1_text_email_Laufwek, "Laufwerk fast voll")
                      Eingeben(f, f.TextBox_alarmtext_email_Systemprotokoll_2, "Protokoll anbei")
                      ' J38 Protokoll nach 1000 Einträgen leeren
                      f.ComboBox7.SelectedItem = "1000"
                      ' J39 archivieren
                      Klicken(f.CheckBox8)
                      ' J40 Dienstkonto
                      f.ComboBox4.SelectedItem = "User"
                      Eingeben(f, f.TextBox2, "DOMAENE\dienst")
                      Eingeben(f, f.TextBox3, "kontogeheim")
                      ' J41 Anmeldebenutzer
                      Klicken(f.CheckBoxBenutzer)
                      ' J42 Benutzerkonto hinzufügen
                      Druecken(f.Button42)
                      Dim k = PriviRa.My.MyProject.Forms.frmInputBox_setting_konto
                      k.TextBox1.Text = "Mailkonto"
                      k.TextBox2.Text = "postfach"
                      k.TextBox3.Text = "pwkonto"
                      k.Button2.PerformClick()
                  End Sub)
        Dim z() As String = File.ReadAllLines(Datei("app_set.dat"))
        Assert.Equal({"False", "False", "60000", "False"}, {z(10), z(11), z(12), z(13)})
        Assert.Equal({"smtpbenutzer", "smtpgeheim", "absender@beispiel.ch", "PriviRa Server", "Testbetreff", "Testtext", "127.0.0.1", "2525", "20000", "Hoch"}, z.Skip(20).Take(10).ToArray())
        Assert.Equal({"", "zwei@beispiel.ch", "", "True", "5"}, {z(30), z(31), z(32), z(50), z(51)})
        Assert.Equal({"True", "User", "DOMAENE\dienst", PriviRa.Module1.SimpleCrypt("kontogeheim"), "7200000"}, z.Skip(147).Take(5).ToArray())
        Assert.Equal({"1000", "True"}, {z(155), z(159)})
        Dim a() As String = File.ReadAllLines(Datei("alert_line.dat"))
        Assert.Equal({"Restartplan Fehler!", "Rechner", "Laufwerk fast voll", "Protokoll anbei"}, {a(0), a(30), a(37), a(44)})
        ' CheckBoxBenutzer stores the current user's domain and name as two lines.
        Assert.Equal({Environment.UserDomainName, Environment.UserName}, File.ReadAllLines(Datei("user_set.dat")))
        ' Each account is one line: name, user and password joined by semicolons and encoded as a
        ' whole.
        Assert.Equal({PriviRa.Module1.SimpleCrypt("Mailkonto;postfach;pwkonto")}, File.ReadAllLines(Datei("konto.dat")))

        ImFenster(Sub(f)
                      Assert.False(f.CheckBox1.Checked OrElse f.CheckBox2.Checked OrElse f.MoCheck.Checked)
                      Assert.True(f.CheckBox3.Checked AndAlso f.CheckBox8.Checked AndAlso f.CheckBoxBenutzer.Checked)
                      Assert.Equal({"60", "5", "2", "smtpbenutzer", "absender@beispiel.ch", "127.0.0.1", "2525", "Hoch", "1000", "User", "kontogeheim"},
                                   {f.ComboBox1.Text, f.TextBox1.Text, f.ComboBox5.Text, f.TextBoxUsername.Text, f.TextBoxAbsender.Text, f.TextBoxEmailserver.Text,
                                    f.TextBoxPort.Text, f.ComboBoxPriority.Text, f.ComboBox7.Text, f.ComboBox4.Text, f.TextBox3.Text})
                      ' The blank line left by the deleted recipient loads as the first item, so
                      ' zwei comes second.
                      Assert.Equal("zwei@beispiel.ch", f.ListBox1.Items(1))
                      Assert.Equal("Rechner", f.TextBox_alarmtext_email_CPU_2.Text)
                      Assert.Equal("postfach", f.ListView1.Items(0).SubItems(1).Text)
                      ' J31/J40 Konto für SMTP und Dienst übernehmen, J32 alle Empfänger löschen, J39 Archivordner wählen
                      Druecken(f.Button61)
                      f.ComboBox11.SelectedIndex = 0
                      f.ComboBox4.SelectedItem = "User"
                      Druecken(f.Button60)
                      f.ComboBox10.SelectedIndex = 0
                      Druecken(f.Button9)
                      f.FolderBrowserDialog1.SelectedPath = Path.GetTempPath()
                      Dialog(Function(d) d.GetType().Name = "DialogForm", Sub() Druecken(f.Button63))
                      ' J35 Alarmtexte zurücksetzen
                      Druecken(f.Button26)
                      Assert.Equal("Rechnername", f.TextBox_alarmtext_email_CPU_2.Text)
                      ' J42 Konto wieder löschen
                      f.ListView1.Items(0).Selected = True
                      ' The account must be selected through a click before Button43 deletes it;
                      ' konto.dat is then left with no lines.
                      Klicken(f.ListView1)
                      Druecken(f.Button43)
                  End Sub)
        Assert.Empty(File.ReadAllLines(Datei("konto.dat")))
        z = File.ReadAllLines(Datei("app_set.dat"))
        Assert.Equal({"postfach", "pwkonto", "", "postfach", PriviRa.Module1.SimpleCrypt("pwkonto")}, {z(20), z(21), z(31), z(149), z(150)})
        Assert.Equal(Path.GetTempPath(), z(160))
        Assert.Equal("Rechnername", File.ReadAllLines(Datei("alert_line.dat"))(30))
    End Sub

    <Fact>
    Public Sub Protokoll_LeerenArchivierenZaehlen()
        Vorbereiten()
        Gui.Antwort = DialogResult.Yes
        Dim sArchiv As String = Datei("archiv")
        ' Removed first so that exactly one archive file can exist after the run.
        If Directory.Exists(sArchiv) Then Directory.Delete(sArchiv, True)
        Dim vorher() As String = Nothing
        ImFenster(Sub(f)
                      ' J39 jetzt archivieren: ohne gewählten Ordner (#161 leer) in den Ordner archiv.
                      vorher = Programm.Protokollzeilen()
                      Klicken(f.PictureBox17)
                      ' J38 jetzt leeren, dann zählen
                      Klicken(f.PictureBox13)
                      ' Button58 counts the entries. Clearing left one line, the entry reporting
                      ' the clearing, hence "1".
                      Druecken(f.Button58)
                      Assert.Equal("1", f.Label137.Text)
                  End Sub)
        Dim archiv() As String = Directory.GetFiles(sArchiv, "acs_log_*.dat")
        Assert.Single(archiv)
        ' The archive holds the log exactly as it was before it was cleared.
        Assert.Equal(vorher, File.ReadAllLines(archiv(0)))
        Assert.Single(Programm.Protokollzeilen())
        Assert.EndsWith("Alle Einträge in der Logdateien entfernt.", Programm.Protokollzeilen()(0))
    End Sub

    <Fact>
    Public Sub Testmail_Button6_KommtBeimLokalenSmtpServerAn()
        ' A real SMTP server on the loopback address receives the test mail. The stored message
        ' must carry the recipient, the sender and the subject, and the log must report the
        ' sending.
        Vorbereiten()
        Using smtp As New SmtpServer()
            ImFenster(Sub(f)
                          Eingeben(f, f.TextBoxAbsender, "privira@beispiel.ch")
                          Eingeben(f, f.TextBoxEmailserver, "127.0.0.1")
                          Eingeben(f, f.TextBoxPort, smtp.Port.ToString())
                          ' Eine Minute, mehr als ein Int16 fasst.
                          Eingeben(f, f.TextBoxTimeout, "60000")
                          Eingeben(f, f.TextBoxBetreff, "PriviRa2 Testnachricht")
                          Eingabe("admin@beispiel.ch", Sub() Druecken(f.Button7))
                          Auswaehlen(f.ListBox1, 0)
                          ' MausKlick is used because Button6 is driven with MouseDown before
                          ' Click, as a real mouse does.
                          MausKlick(f.Button6)
                          Assert.Equal("Test E-Mail erfolgreich gesendet.", f.ToolTip1.GetToolTip(f.LabelSelectText))
                      End Sub)
            ' Exactly one message must have arrived.
            Dim sMail As String = smtp.Nachrichten().Single()
            Assert.Contains("To: admin@beispiel.ch", sMail)
            Assert.Contains("privira@beispiel.ch", sMail)
            Assert.Contains("Subject: PriviRa2 Testnachricht", sMail)
        End Using
        ' The last log line reports that the mail went out without the system log attachment.
        Assert.EndsWith("Testnachricht wurde ohne Systemprotokoll Anhang gesendet.", Programm.Protokollzeilen().Last())
    End Sub

    <Fact>
    Public Sub Demo_VerweigertExternenWebserverUndProtokollmails()
        ' Each of the three boxes must refuse with the licence message alone and stay unchecked,
        ' and app_set.dat must end unchanged.
        Vorbereiten()
        Dim vorher() As String = Nothing
        ImFenster(Sub(f)
                      vorher = File.ReadAllLines(Datei("app_set.dat"))
                      For Each box As CheckBox In {f.CheckBoxWebserverEx, f.CheckBox6, f.CheckBox7}
                          Gui.Meldungen.Clear()
                          Klicken(box)
                          Assert.False(box.Checked)
                          Assert.Equal({"Um diese Funktion aktivieren zu können müssen Sie eine Lizenz erwerben und steht nur für die Vollversion zur verfügung."}, Gui.Meldungen)
                      Next
                  End Sub)
        Assert.Equal(vorher, File.ReadAllLines(Datei("app_set.dat")))
    End Sub

    <Fact>
    Public Sub Herunterfahren_UndNeustart_StartenNurShutdownStandIn()
        Vorbereiten()
        ' PRIVIRA_AUFRUFE names a file where each started program is recorded as a tab-separated
        ' line: the second field is the program path, and the line ends with the arguments. A
        ' fresh name per run keeps older calls out.
        Dim sAufrufe As String = Path.Combine(Path.GetTempPath(), "aufrufe_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim sVorher As String = Environment.GetEnvironmentVariable("PRIVIRA_AUFRUFE")
        Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sAufrufe)
        Dim zeilen() As String = {}
        Try
            ImFenster(Sub(f)
                          f.TextBox24.Text = "30"
                          ' The first press is answered No and must start nothing, so exactly two
                          ' lines are expected in the end.
                          Gui.Antwort = DialogResult.No
                          Druecken(f.Button47)
                          Gui.Antwort = DialogResult.Yes
                          Druecken(f.Button47)
                          ' Button48 asks for a restart with the same 30-second delay from
                          ' TextBox24.
                          Druecken(f.Button48)
                      End Sub)
            ' Polls up to 80 times 250 ms apart, about 20 seconds, until both lines are there.
            For i As Integer = 1 To 80
                If File.Exists(sAufrufe) Then zeilen = File.ReadAllLines(sAufrufe)
                If zeilen.Length >= 2 Then Exit For
                Threading.Thread.Sleep(250)
            Next
        Finally
            ' Restores the earlier value; when that was Nothing the variable is removed, so other
            ' tests record no calls.
            Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sVorher)
        End Try
        Assert.Equal(2, zeilen.Length)
        ' The shutdown call needs -s, its message and -t 30; the restart call below needs -r with
        ' its own message.
        Assert.Contains(zeilen, Function(z) z.Split(ControlChars.Tab)(1).EndsWith("shutdown.exe") AndAlso z.EndsWith(vbTab & "-s -c ""Windows wird runtergefahren"" -t 30"))
        Assert.Contains(zeilen, Function(z) z.Split(ControlChars.Tab)(1).EndsWith("shutdown.exe") AndAlso z.EndsWith(vbTab & "-r -c ""Windows wird neu gestartet"" -t 30"))
    End Sub

    <Fact>
    Public Sub Livestatus_ProzessLampeCpuUptime_UndWmiSpeicher()
        ' Waits for the CPU and uptime labels. The process lamp must be off, then on while a
        ' process named PriviRaService runs, then off again once it is killed. The web service
        ' lamp stays off, and Button64 must list WMI properties of Win32_MemoryDevice.
        Vorbereiten()
        ' Unter Mono heißt jeder Mono-Prozess "mono-sgen": ein Programm namens PriviRaService steht für den Dienstprozess.
        Dim sProgramm As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "PriviRaService")
        Directory.CreateDirectory(Path.GetDirectoryName(sProgramm))
        ' A copy of sleep under the name PriviRaService gives a process with that name.
        File.Copy("/bin/sleep", sProgramm)
        ImFenster(Sub(f)
                      WartenBis(Function() f.Label101.Text.EndsWith(" % CPUAuslastung") AndAlso f.Label_Uptime.Text.StartsWith("Up-Time: "), 60)
                      Assert.Equal("PriviRaService ist nicht gestartet!", f.ToolTip1.GetToolTip(f.PictureBox7))
                      ' The argument 60 keeps it alive for a minute, longer than the lamp needs to
                      ' react.
                      Dim p As Process = Process.Start(sProgramm, "60")
                      WartenBis(Function() f.ToolTip1.GetToolTip(f.PictureBox7) = "PriviRaService ist gestartet", 60)
                      p.Kill()
                      ' Waiting for the exit first means the lamp can only go off because the
                      ' process is gone.
                      p.WaitForExit()
                      WartenBis(Function() f.ToolTip1.GetToolTip(f.PictureBox7) = "PriviRaService ist nicht gestartet!", 60)
                      Assert.Equal("PriviRaWebService (Webserver) ist nicht gestartet!", f.ToolTip1.GetToolTip(f.PictureBox8))
                      ' J45 WMI Win32_MemoryDevice
                      Druecken(f.Button64)
                      Assert.Contains(f.ListBox2.Items.Cast(Of String)(), Function(s) s = "CreationClassName : Win32_MemoryDevice")
                  End Sub)
        ' Removes the temporary folder together with the copied program.
        Directory.Delete(Path.GetDirectoryName(sProgramm), True)
    End Sub

    ' ---- Regeln, auf denen die Aufgaben ruhen ----

    <Fact>
    Public Sub Fehleingaben_UngueltigerAbsenderUndEmpfaenger_EinundzwanzigsterEmpfaenger_WerdenAbgewiesen()
        Vorbereiten()
        For i As Integer = 0 To 19
            PriviRa.Module1.Text_Save("e" & i & "@beispiel.ch", Datei("app_set.dat"), 30 + i)
        Next
        Dim vorher() As String = Nothing
        ImFenster(Sub(f)
                      ' Captured after the window has opened, so only the steps below count.
                      vorher = File.ReadAllLines(Datei("app_set.dat"))
                      Gui.Meldungen.Clear()
                      ' An address without @ is refused when the box is left, and it is not
                      ' written, as the final comparison shows.
                      Eingeben(f, f.TextBoxAbsender, "absender.beispiel.ch")
                      ' On a full list Button7 refuses before asking for an address, so no Eingabe
                      ' is needed.
                      Druecken(f.Button7)
                      Auswaehlen(f.ListBox1, 3)
                      Druecken(f.Button8)
                      ' With a place free the input box appears, and a text without @ is refused.
                      Eingabe("keine Adresse", Sub() Druecken(f.Button7))
                      Assert.Equal(3, Gui.Meldungen.Count)
                      Assert.Equal("Bitte eine gültige EMail-Adresse eingeben!", Gui.Meldungen(0))
                      Assert.StartsWith("Sie wollten mehr als 20 Emailempfänger-Adressen hinzufügen.", Gui.Meldungen(1))
                      Assert.Equal("Bitte eine gültige EMail-Adresse eingeben!", Gui.Meldungen(2))
                  End Sub)
        ' The expected file differs from the snapshot only in that blanked line.
        vorher(33) = ""
        Assert.Equal(vorher, File.ReadAllLines(Datei("app_set.dat")))
    End Sub

    <Fact>
    Public Sub Fehleingaben_LeereAnzahlMeldungenUndPortMitBuchstaben_WerdenZuStandardwerten()
        Vorbereiten()
        ImFenster(Sub(f)
                      Eingeben(f, f.TextBox1, "")
                      Assert.Equal("3", f.TextBox1.Text)
                      f.TextBox5.Text = "18a81"
                      Druecken(f.Button16)
                      Assert.Equal("80", f.TextBox5.Text)
                      Assert.Equal(2, Gui.Meldungen.Count)
                      Assert.StartsWith("Es muss eine Zahl sein", Gui.Meldungen(0))
                      Assert.StartsWith("Achtung, weil Sie für Port falsche Zeichen", Gui.Meldungen(1))
                  End Sub)
        Assert.Equal("3", File.ReadAllLines(Datei("app_set.dat"))(51))
        Assert.Equal("80", New PriviRa.IniReader(Datei("config.ini")).ReadString("GENERAL", "Port"))
    End Sub

    <Fact>
    Public Sub Testmail_OhneMarkiertenEmpfaenger_VerlangtAuswahlUndSendetNichts()
        Vorbereiten()
        Using smtp As New SmtpServer()
            PriviRa.Module1.Text_Save(smtp.Port.ToString(), Datei("app_set.dat"), 27)
            PriviRa.Module1.Text_Save("127.0.0.1", Datei("app_set.dat"), 26)
            PriviRa.Module1.Text_Save("admin@beispiel.ch", Datei("app_set.dat"), 30)
            ImFenster(Sub(f)
                          Gui.Meldungen.Clear()
                          MausKlick(f.Button6)
                          Assert.Equal({"Um eine Testnachricht zu senden müssen Sie unten in der Empfängerliste einen Empfänger markieren."}, Gui.Meldungen)
                      End Sub)
            ' Half a second for any message still on its way before asserting that none arrived.
            Threading.Thread.Sleep(500)
            Assert.Empty(smtp.Nachrichten())
        End Using
    End Sub

    <Fact>
    Public Sub Alarmtext_CPU2_AendertNurSeineZeile()
        Vorbereiten()
        ImFenster(Sub(f)
                      f.TextBox_alarmtext_email_CPU_1.Text = "ungespeichert"
                      f.TextBox_alarmtext_email_CPU_2.Text = "getippt"
                  End Sub)
        Dim a() As String = File.ReadAllLines(Datei("alert_line.dat"))
        Assert.Equal({"PriviRa Alarmmeldung - CPU Überwachung", "Rechnername"}, {a(29), a(30)})
        ' Ein zweites Verlassen ohne Änderung schreibt und protokolliert nichts mehr.
        ImFenster(Sub(f)
                      Eingeben(f, f.TextBox_alarmtext_email_CPU_2, "Rechner")
                      Dim iZeilen As Integer = Programm.Protokollzeilen().Length
                      ' The first leave wrote "Rechner" and logged it; leaving again with the same
                      ' text must not add a log line.
                      Eingeben(f, f.TextBox_alarmtext_email_CPU_2, "Rechner")
                      Assert.Equal(iZeilen, Programm.Protokollzeilen().Length)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Statusseiten_OhnePriviRaService_WebdienstBleibtAus_OhneProtokollHinweisImText_MitGespeichertemBetreff()
        ' The two files of 1024 and 3072 bytes show as 1 kb and 3 kb on the pages.
        Vorbereiten("PriviRaService", "PriviRaWebService")
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(sOrdner, "a"))
        Directory.CreateDirectory(Path.Combine(sOrdner, "b"))
        File.WriteAllBytes(Path.Combine(sOrdner, "a", "1k"), New Byte(1023) {})
        File.WriteAllBytes(Path.Combine(sOrdner, "b", "3k"), New Byte(3071) {})
        ImFenster(Sub(f)
                      Eingeben(f, f.TextBoxBetreff, "Neuer Betreff")
                      Gui.Meldungen.Clear()
                      ' Without a running PriviRaService, Button17 refuses to start the web
                      ' service and shows a single message.
                      Druecken(f.Button17)
                      Assert.StartsWith("PriviRaWebService Dienst kann nicht gestartet werden.", Gui.Meldungen.Single())
                      ' Deleting the log file makes index.html carry the missing-log notice.
                      File.Delete(Datei("acs_log.dat"))
                      ' Jede Zeile zeigt ihre eigene aktuelle Grösse, auch ohne Alarm und bei fehlender Datei oder Laufwerk.
                      File.WriteAllLines(Datei("datei_set.dat"), {sOrdner & "/a/1k;1;;;10;;0;0;0;True", sOrdner & "/b/3k;3;;;10;;0;0;0;False", sOrdner & "/fehlt;1;;;10;;0;0;0;True"})
                      File.WriteAllLines(Datei("ordner_set.dat"), {sOrdner & "/a;1;;;100;;0;0;0;True", sOrdner & "/b;3;;;100;;0;0;0;False"})
                      ' "/" exists, while "Q:\" is no drive on this system, so its current free
                      ' space shows 0 kb.
                      File.WriteAllLines(Datei("laufwerk_set.dat"), {"/;1000;;;1;;0;0;0;True", "Q:\;1000;;;1;;0;0;0;False"})
                      ' Writes the pages again so they reflect the new set files.
                      PriviRa.Module1.html_code_write()
                  End Sub)
        Dim Seite = Function(sName As String) File.ReadAllText(Path.Combine(Datei("webservice"), sName))
        Assert.Contains("Datei: " & sOrdner & "/b/3k | Ursprüngliche Dateigrösse: 3 kb | Dateigrösse aktuell: 3 kb", Seite("html_datei_set.html"))
        ' The missing file shows a current size of 0 kb, and its path is closed by a span element.
        Assert.Contains(sOrdner & "/fehlt</span> | Ursprüngliche Dateigrösse: 1 kb | Dateigrösse aktuell: 0 kb", Seite("html_datei_set.html"))
        Assert.Contains("Ordner: " & sOrdner & "/b | Ursprüngliche Ordnergrösse: 3 kb | Ordnergrösse aktuell: 3 kb", Seite("html_ordner_set.html"))
        ' Q:\ keeps its original 1000 kb but shows 0 kb now.
        Assert.Contains("Laufwerk: Q:\ | Ursprüngliche freier Laufwerkspeicher: 1000 kb | freier Laufwerkspeicher aktuell: 0 kb", Seite("html_laufwerk_set.html"))
        Assert.Equal(ServiceControllerStatus.Stopped, Programm.Dienst("PriviRaWebService").Status)
        Dim sIndex As String = File.ReadAllText(Path.Combine(Datei("webservice"), "index.html"))
        Assert.Contains("PriviRaWebService: Achtung, Protokolldatei nicht vorhanden", sIndex)
        ' The literal text "vbNewLine" must not end up in the page.
        Assert.DoesNotContain("vbNewLine", sIndex)
        Assert.Contains("<p>Betreff : Neuer Betreff</p>", sIndex)
    End Sub

    ''' <summary>
    ''' Schließt ein Dialog, meldet Mono unter einem Fenstermanager dem Besitzer Activated, während
    ''' Form.ActiveForm noch Nothing ist: jeder Activated-Handler entfernt den Schließen-Eintrag dann ohne Absturz.
    ''' </summary>
    <Fact>
    Public Sub Activated_OhneAktivesFenster_BeendetPriviRaNicht()
        ' With no window marked active, every listed form gets OnActivated through Ereignis and is
        ' disposed again. The test passes if none of them throws.
        Vorbereiten()
        Gui.Ausfuehren(Sub()
                           Fenstermanager.Aktivieren(Nothing)
                           For Each t As Type In {GetType(PriviRa.frmDienste), GetType(PriviRa.frmEinstellung), GetType(PriviRa.frmLaufwerk), GetType(PriviRa.frmLog),
                                                  GetType(PriviRa.frmNetzwerk), GetType(PriviRa.frmOrdner), GetType(PriviRa.frmUpdate), GetType(PriviRa.frmAboutBox),
                                                  GetType(PriviRa.frmDatei), GetType(PriviRa.frmDateisystem), GetType(PriviRa.frmFernwartungService), GetType(PriviRa.frmHelp),
                                                  GetType(PriviRa.frmHelpSystemwatcher), GetType(PriviRa.frmInputBox_setting_konto)}
                               Using f As Form = CType(Activator.CreateInstance(t), Form)
                                   Ereignis(f, "OnActivated", EventArgs.Empty)
                               End Using
                           Next
                       End Sub)
    End Sub

    ' ---- Hilfen ----

    ''' <summary>Erster Start mit eigenem Dienstordner (ein Windows-Dienst und die genannten installiert).</summary>
    Private Shared Sub Vorbereiten(ParamArray dienste() As String)
        ' PriviRa startet InstallUtil.exe als "out\InstallUtil.exe" (Shell): Mono sucht dessen Assemblys dann im Ordner darüber.
        Environment.SetEnvironmentVariable("MONO_PATH", Programm.Ordner)
        ' NeueDienste gets the services to install, either none or the two own ones, and
        ' Druckwarteschlange is added as the one ordinary running service.
        Programm.NeueDienste(dienste)
        File.WriteAllText(Path.Combine(ServiceController.Dienstordner(), "Druckwarteschlange.dienst"), "Status=Running")
        PriviRaFenster.DatenLoeschen()
        ' Der erste Start legt die Datendateien an.
        Gui.Ausfuehren(Sub()
                           PriviRa.My.MyProject.Forms.frmMonitoring.Show()
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        ' Cleared so that messages from the first start do not count in the tests.
        Gui.Meldungen.Clear()
    End Sub

    ''' <summary>Öffnet das Einstellungsfenster nach dem Hauptfenster, führt den Schritt aus und schließt alle Fenster wieder.</summary>
    Private Shared Sub ImFenster(ByVal schritt As Action(Of PriviRa.frmEinstellung))
        ' The main window always opens first. The Finally block closes every window even when the
        ' step throws, so a failed assertion leaves no form open for the next test.
        Gui.Ausfuehren(Sub()
                           Try
                               PriviRa.My.MyProject.Forms.frmMonitoring.Show()
                               Dim f = PriviRa.My.MyProject.Forms.frmEinstellung
                               f.Show()
                               schritt(f)
                           Finally
                               PriviRaFenster.AlleSchliessen()
                           End Try
                       End Sub)
    End Sub

    Private Shared Sub Druecken(ByVal b As Button)
        ' PerformClick raises Click only when the button can be selected, so Zeigen runs first.
        Zeigen(b)
        b.PerformClick()
    End Sub

    ''' <summary>Setzt den Text und verlässt das Steuerelement wieder (Validated, LostFocus).</summary>
    Private Shared Sub Eingeben(ByVal f As PriviRa.frmEinstellung, ByVal c As Control, ByVal sText As String)
        Zeigen(c)
        ' Making c active and then moving focus to TabControl1 makes c lose focus, which is when
        ' the form takes and saves the new text.
        f.ActiveControl = c
        c.Text = sText
        f.ActiveControl = f.TabControl1
    End Sub

    ''' <summary>Ein Mausklick: Steuerelemente ohne PerformClick bekommen OnClick (Kontrollkästchen schalten dabei um).</summary>
    Private Shared Sub Klicken(ByVal c As Control)
        Zeigen(c)
        ' Reflection is needed because OnClick is protected. For a CheckBox with AutoCheck,
        ' OnClick also flips Checked.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Mausklick auf einen Knopf mit MouseDown vor Click, wie bei der Maus.</summary>
    Private Shared Sub MausKlick(ByVal b As Button)
        Zeigen(b)
        ' Left button, one click, at 5,5 inside the button, with no wheel delta.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        b.PerformClick()
    End Sub

    Private Shared Sub Auswaehlen(ByVal liste As ListBox, ByVal i As Integer)
        ' Setting the index alone does not run the form's click handler, so Klicken follows.
        liste.SelectedIndex = i
        Klicken(liste)
    End Sub

    ''' <summary>Führt den Schritt aus und beantwortet dabei das Eingabefenster (InputBox) mit dem Text.</summary>
    Private Shared Sub Eingabe(ByVal sText As String, ByVal schritt As Action)
        Dialog(Function(d)
                   ' The input box is an instance of exactly Form, so subclasses do not match.
                   ' Single requires it to hold exactly one text box.
                   If d.GetType() IsNot GetType(Form) Then Return False
                   d.Controls.OfType(Of TextBox)().Single().Text = sText
                   Return True
               End Function, schritt)
    End Sub

    Private Shared Function OkKnopf(ByVal c As Control) As Button
        ' Searches the child controls depth first and returns the first button labelled OK, or
        ' Nothing.
        For Each k As Control In c.Controls
            If TypeOf k Is Button AndAlso k.Text = "OK" Then Return CType(k, Button)
            Dim b As Button = OkKnopf(k)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    ''' <summary>Führt den Schritt aus und drückt dabei in jedem Dialogfenster, das die Bedingung erfüllt, OK.</summary>
    Private Shared Sub Dialog(ByVal bedingung As Func(Of Form, Boolean), ByVal schritt As Action)
        ' A WinForms timer keeps ticking every 50 ms inside the modal loop of a dialog opened by
        ' schritt, so it can find and confirm that dialog.
        Dim uhr As New Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 ' Takes a snapshot, since pressing OK closes the form and changes
                                 ' OpenForms.
                                 For Each fenster As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                     If fenster.Visible AndAlso bedingung(fenster) Then OkKnopf(fenster).PerformClick()
                                 Next
                             End Sub
        uhr.Start()
        schritt()
        ' Disposed once schritt returns, so later dialogs are not answered.
        uhr.Dispose()
    End Sub

    Private Shared Function FreierPort(Optional ByVal iWunsch As Integer = 0) As Integer
        ' Port 0 lets the system choose, while a non-zero wish binds exactly that port. The
        ' listener is stopped so the caller can bind the port itself.
        Dim l As New TcpListener(IPAddress.Loopback, iWunsch)
        l.Start()
        Dim iPort As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return iPort
    End Function

    ''' <summary>
    ''' SMTP-Server auf 127.0.0.1 aus dem Debian-Paket python3-aiosmtpd; jede Nachricht landet als Datei im
    ''' Maildir-Ordner new.
    ''' </summary>
    Private Class SmtpServer
        Implements IDisposable
        ''' <summary>
        ''' Each instance gets its own folder under the temp path; the Mailbox handler stores every
        ''' message in the new subfolder.
        ''' </summary>
        Private ReadOnly sOrdner As String = Path.Combine(Path.GetTempPath(), "smtp_" & Guid.NewGuid().ToString("N"))
        Private ReadOnly p As Process
        ' PriviRa gibt den Port als Int16 weiter: höchstens 32767.
        Public ReadOnly Port As Integer = FreierPort(20000 + New Random().Next(12000))

        Public Sub New()
            ' Field initializers run before the constructor body, so Port and sOrdner are already
            ' set here.
            Dim psi As New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox " & sOrdner)
            psi.UseShellExecute = False
            p = Process.Start(psi)
            ' Up to 100 tries 100 ms apart, about 10 seconds. A successful connection means the
            ' server is listening; otherwise a TimeoutException follows.
            For i As Integer = 1 To 100
                Try
                    Using c As New TcpClient("127.0.0.1", Port)
                    End Using
                    Exit Sub
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            Throw New TimeoutException("Der SMTP-Server antwortet nicht.")
        End Sub

        Public Function Nachrichten() As String()
            Dim sNeu As String = Path.Combine(sOrdner, "new")
            ' Returns an empty array until the first message has created the new folder.
            Return If(Directory.Exists(sNeu), Directory.GetFiles(sNeu).Select(Function(d) File.ReadAllText(d)).ToArray(), New String() {})
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' The process is ended and awaited before its folder is deleted.
            p.Kill()
            p.WaitForExit()
            If Directory.Exists(sOrdner) Then Directory.Delete(sOrdner, True)
        End Sub
    End Class

    ''' <summary>
    ''' Xvfb hat keinen Fenstermanager, so wird kein Fenster aktiv und Activated nie gemeldet. Wie ein
    ''' Fenstermanager setzt dies _NET_ACTIVE_WINDOW am Wurzelfenster; Mono meldet dem Formular dann Activated.
    ''' Nothing: kein Fenster aktiv (Form.ActiveForm ist Nothing).
    ''' </summary>
    Private NotInheritable Class Fenstermanager
        Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
        Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (ByVal display As IntPtr) As IntPtr
        Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
        Private Declare Function XChangeProperty Lib "libX11.so.6" (ByVal display As IntPtr, ByVal w As IntPtr, ByVal prop As IntPtr, ByVal type As IntPtr,
                                                                   ByVal format As Integer, ByVal mode As Integer, ByRef data As IntPtr, ByVal n As Integer) As Integer
        Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

        Public Shared Sub Aktivieren(ByVal f As Form)
            Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
            ' Nothing writes a zero window, which stands for no active window.
            Dim w As IntPtr = If(f Is Nothing, IntPtr.Zero, f.Handle)
            ' Sets _NET_ACTIVE_WINDOW on the root window to one 32-bit item, the window handle.
            ' XCloseDisplay sends the pending request before the connection closes.
            XChangeProperty(d, XDefaultRootWindow(d), XInternAtom(d, "_NET_ACTIVE_WINDOW", 0), New IntPtr(33), 32, 0, w, 1)
            XCloseDisplay(d)
            ' Waits until Form.ActiveForm matches, then Gui.Warten(100) gives the Activated
            ' handlers time to run.
            WartenBis(Function() Form.ActiveForm Is f, 60)
            Gui.Warten(100)
        End Sub
    End Class
End Class
