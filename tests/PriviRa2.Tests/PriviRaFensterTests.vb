Imports System.IO
Imports Xunit

''' <summary>
''' J21-J23, J46-J48: Protokoll-, Update-, Info- und Hilfefenster und der Wechsel zwischen den Fenstern,
''' im Prozess auf dem Oberflächen-Thread. Webadressen und chrome.exe landen beim Stand-in in einer
''' eigenen Aufrufdatei. Beenden und der Start von LorroTra enden mit End: sie laufen in einem eigenen
''' PriviRa-Prozess, dessen Menüs xdotool klickt.
''' </summary>
Public Class PriviRaFensterTests

    ''' <summary>Erster Start mit eigenem Dienstordner; zeigt das Hauptfenster.</summary>
    Private Shared Function Hauptfenster() As PriviRa.frmMonitoring
        ' Releases any forms left over from an earlier test, switches to a new service folder and
        ' deletes the data files, in that order, so that accessing the default instance here
        ' builds a new main form that starts from first-start state; if this order is reversed,
        ' the form can be created while old settings still exist.
        PriviRaFenster.AlleSchliessen()
        Programm.NeueDienste()
        PriviRaFenster.DatenLoeschen()
        Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
        m.Show()
        Return m
    End Function

    ''' <summary>
    ''' Hands Ereignis the name of the label's protected OnLinkClicked handler and event arguments
    ''' for the label's first link, which acts like a user clicking that link; a label with no links
    ''' fails with an index error.
    ''' </summary>
    Private Shared Sub Verweis(ByVal l As LinkLabel)
        Ereignis(l, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(l.Links(0)))
    End Sub

    ''' <summary>Wartet auf iAnzahl Aufrufe und gibt sie sortiert als "Name<TAB>Argumente" zurück.</summary>
    Private Shared Function Aufrufe(ByVal sDatei As String, ByVal iAnzahl As Integer) As String()
        ' Polls every 100 ms for up to 30 s until the calls file has at least iAnzahl lines; on
        ' timeout it returns whatever was read, so the caller's assertion fails showing the actual
        ' lines instead of hanging.
        Dim ende As Date = Date.Now.AddSeconds(30)
        Dim zeilen() As String = New String() {}
        Do While zeilen.Length < iAnzahl AndAlso Date.Now < ende
            Threading.Thread.Sleep(100)
            If File.Exists(sDatei) Then zeilen = File.ReadAllLines(sDatei)
        Loop
        ' Cuts each line after its first tab, e.g. "x<TAB>name<TAB>args" becomes "name<TAB>args",
        ' and a line with no tab stays whole (IndexOf gives -1, +1 gives 0); the ordinal sort
        ' makes the result independent of the order in which the clicks were logged.
        Return zeilen.Select(Function(z) z.Substring(z.IndexOf(vbTab) + 1)).OrderBy(Function(z) z, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>
    ''' Searches the whole control tree of uc by control name, which reaches buttons that the user
    ''' control does not expose as fields; it throws if no control has that name or if the control
    ''' found is not a Button.
    ''' </summary>
    Private Shared Function Knopf(ByVal uc As Control, ByVal sName As String) As Button
        Return CType(uc.Controls.Find(sName, True)(0), Button)
    End Function

    ''' <summary>
    ''' The number is 1-based, so Zeile(53) reads array element 52; the J48 asserts show that
    ''' Text_Save index 52 ends up as Zeile(53).
    ''' </summary>
    Private Shared Function Zeile(ByVal iNummer As Integer) As String
        Return File.ReadAllLines(PriviRaFenster.Datei("app_set.dat"))(iNummer - 1)
    End Function

    <Fact>
    Public Sub J47_Protokoll_Ansehen_Aktualisieren_ZeileLoeschen_AllesLoeschen_Zurueck()
        Gui.Ausfuehren(Sub()
                           Try
                               Dim m = Hauptfenster()
                               ' The log file is written before the log window opens, so the
                               ' window loads exactly these three entries and shows the count "3".
                               File.WriteAllLines(PriviRaFenster.Datei("acs_log.dat"), {"1;Test;eins", "2;Test;zwei", "3;Test;drei"})
                               m.LogAnsehenToolStripMenuItem1.PerformClick()
                               Dim l = PriviRa.My.MyProject.Forms.frmLog
                               Assert.True(l.Visible)
                               Assert.Equal("3", l.listCount.Text)
                               ' Checks that Button4 lies fully inside the window's client area,
                               ' so the layout does not push it off-screen.
                               Assert.True(l.Button4.Right <= l.ClientSize.Width AndAlso l.Button4.Bottom <= l.ClientSize.Height)

                               ' Appends a line with umlauts and a plus sign, then Button1 reloads
                               ' the list; this checks that the reload picks up new lines and that
                               ' the special characters survive the round trip.
                               PriviRa.Module1.SaveLogFile(PriviRa.Module1.sFileLogSet, "4;Prüfung + Ü;vier")
                               l.Button1.PerformClick()
                               Assert.Equal("4", l.listCount.Text)
                               Assert.Equal("4;Prüfung + Ü;vier", l.ListBox1.Items(3))

                               ' Setting the index alone does not run the list's click handler, so
                               ' OnClick is raised to let the form record the selection before
                               ' Button5 deletes that entry ("2;Test;zwei").
                               l.ListBox1.SelectedIndex = 1
                               Ereignis(l.ListBox1, "OnClick", EventArgs.Empty)
                               l.Button5.PerformClick()
                               ' The file is read back with Encoding.Default, so the umlauts
                               ' compare correctly against the encoding the application writes.
                               Assert.Equal({"1;Test;eins", "3;Test;drei", "4;Prüfung + Ü;vier"}, File.ReadAllLines(PriviRaFenster.Datei("acs_log.dat"), Text.Encoding.Default))
                               Assert.Equal("3", l.listCount.Text)
                               Assert.Equal("4;Prüfung + Ü;vier", l.ListBox1.Items(2))

                               ' Delete-all leaves one line, which logs the deletion itself, so
                               ' the count becomes 1 rather than 0; the first field only has to be
                               ' free of semicolons.
                               l.Button4.PerformClick()
                               Assert.Matches("^[^;]+;Log gelöscht;Alle Einträge in der Logdatei entfernt\.$", File.ReadAllLines(PriviRaFenster.Datei("acs_log.dat")).Single())
                               Assert.Equal("1", l.listCount.Text)

                               l.Button2.PerformClick()
                               Assert.False(l.Visible)
                               Assert.True(PriviRa.My.MyProject.Forms.frmMonitoring.Visible)
                           Finally
                               ' Runs even after a failed assertion, so the next test starts with
                               ' fresh default instances.
                               PriviRaFenster.AlleSchliessen()
                           End Try
                       End Sub)
    End Sub

    ''' <summary>Proxy aus app_set.dat #53-#56 (Passwort SimpleCrypt); Prüfung und Download gehen nur an den Proxy auf 127.0.0.1.</summary>
    <Fact>
    Public Sub J48_Update_ProxyAusAppSet_PruefenUndLadenUeberProxy_Button2SpeichertUndProtokolliert()
        Dim inhalt() As Byte = Text.Encoding.ASCII.GetBytes("2.0.0.0" & vbCrLf & "1067625" & vbCrLf)
        ' A unique temporary target keeps parallel or repeated runs from overwriting each other's
        ' downloads.
        Dim sZiel As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".zip")
        Using server As New LokalerServer(inhalt)
            Gui.Ausfuehren(Sub()
                               Try
                                   Dim m = Hauptfenster()
                                   PriviRa.Module1.Text_Save("True", PriviRa.Module1.sFileAppSet, 52)
                                   PriviRa.Module1.Text_Save(server.Adresse, PriviRa.Module1.sFileAppSet, 53)
                                   PriviRa.Module1.Text_Save("benutzer", PriviRa.Module1.sFileAppSet, 54)
                                   PriviRa.Module1.Text_Save(PriviRa.Module1.SimpleCrypt("geheim"), PriviRa.Module1.sFileAppSet, 55)
                                   m.NachUpdatesSuchenToolStripMenuItem.PerformClick()
                                   Dim u = PriviRa.My.MyProject.Forms.frmUpdate
                                   Dim uc = u.Updatechecker1
                                   Assert.True(uc.useProxy)
                                   Assert.Equal(server.Adresse, uc.Proxy)
                                   Assert.Equal("benutzer", uc.User)
                                   ' The password was stored through SimpleCrypt, and the checker
                                   ' exposes the plain value again.
                                   Assert.Equal("geheim", uc.Passwort)
                                   Assert.True(u.LinkLabel1.Visible)

                                   Knopf(uc, "btn_check").PerformClick()
                                   Assert.Equal(" Verfügbare Version: 2.0.0.0", uc.Controls.Find("Label2", True)(0).Text)
                                   ' Clears the check's messages, so only the download's result
                                   ' message is compared.
                                   Gui.Meldungen.Clear()
                                   UpdatecheckTests.SpeichernBeantworten(uc, sZiel)
                                   ' frmUpdate setzt eine https-Adresse; der lokale Proxy spricht nur http.
                                   uc.downloadUrl = "http://download.vendor.example/privira2_v10.zip"
                                   Knopf(uc, "btn_download").PerformClick()
                                   Assert.Equal({"Download erfolgreich beendet."}, Gui.Meldungen)
                                   Assert.Equal(inhalt, File.ReadAllBytes(sZiel))

                                   uc.User = "neu"
                                   u.Button2.PerformClick()
                                   Assert.True(PriviRa.My.MyProject.Forms.frmMonitoring.Visible)
                               Finally
                                   PriviRaFenster.AlleSchliessen()
                               End Try
                           End Sub)
            ' Checked after the UI work has finished: both requests reached the local server as
            ' absolute-URI GET lines, i.e. in proxy form, and no other request was made.
            Assert.Equal({"GET http://privira2version.vendor.example/privira2_version.txt HTTP/1.1",
                          "GET http://download.vendor.example/privira2_v10.zip HTTP/1.1"}, server.Anfragen)
            Assert.Equal({"True", server.Adresse, "neu", PriviRa.Module1.SimpleCrypt("geheim")}, {Zeile(53), Zeile(54), Zeile(55), Zeile(56)})
        End Using
        ' Read after the Using block; the newest log line must record the successful download.
        Assert.EndsWith(";Download neue Version;Download erfolgreich beendet.", Programm.Protokollzeilen().Last())
    End Sub

    ''' <summary>Ohne Server hinter dem Proxy meldet die Prüfung den Fehler, der Download bleibt gesperrt und nichts wird protokolliert.</summary>
    <Fact>
    Public Sub J48_Update_ServerGestoppt_PruefungMeldetFehler_KeinDownload()
        ' The server is started and disposed at once only to get an address where nothing listens
        ' any more, so the connection through the proxy fails.
        Dim sProxy As String
        Using server As New LokalerServer(New Byte() {})
            sProxy = server.Adresse
        End Using
        Gui.Ausfuehren(Sub()
                           Try
                               Dim m = Hauptfenster()
                               PriviRa.Module1.Text_Save("True", PriviRa.Module1.sFileAppSet, 52)
                               PriviRa.Module1.Text_Save(sProxy, PriviRa.Module1.sFileAppSet, 53)
                               m.NachUpdatesSuchenToolStripMenuItem.PerformClick()
                               Dim u = PriviRa.My.MyProject.Forms.frmUpdate
                               Gui.Meldungen.Clear()
                               Knopf(u.Updatechecker1, "btn_check").PerformClick()
                               ' The single message must contain the WebException status name of
                               ' the refused connection.
                               Assert.Contains("ConnectFailure", Gui.Meldungen.Single())
                               Assert.False(Knopf(u.Updatechecker1, "btn_download").Enabled)
                               u.Button2.PerformClick()
                           Finally
                               PriviRaFenster.AlleSchliessen()
                           End Try
                       End Sub)
        ' A failed check must not write a download entry to the log.
        Assert.DoesNotContain(Programm.Protokollzeilen(), Function(z) z.Contains(";Download neue Version;"))
    End Sub

    ''' <summary>Hauptfenster: Einstellung, Protokoll, Update und Produkt Info öffnen; jedes führt zum Hauptfenster zurück.</summary>
    <Fact>
    Public Sub J22_Hauptfenster_OeffnetEinstellungProtokollUpdateInfo_ZurueckZumHauptfenster()
        Gui.Ausfuehren(Sub()
                           Try
                               Dim f = PriviRa.My.MyProject.Forms
                               Hauptfenster().EinstellungToolStripMenuItem1.PerformClick()
                               Assert.True(f.frmEinstellung.Visible)
                               ' The settings window keeps the name of its caller in Label1, and
                               ' the return path depends on it.
                               Assert.Equal("frmMonitoring", f.frmEinstellung.Label1.Text)
                               ' The reference is taken before Zurück because after closing, the
                               ' default-instance property can hand out a new instance once the
                               ' old one is disposed; the timer check must look at the closed form
                               ' itself.
                               Dim einstellung = f.frmEinstellung
                               einstellung.ZurückToolStripMenuItem.PerformClick()
                               ' Die Zeitgeber des geschlossenen Fensters laufen nicht weiter.
                               Assert.False(einstellung.Timer5.Enabled)

                               f.frmMonitoring.LogAnsehenToolStripMenuItem1.PerformClick()
                               Assert.True(f.frmLog.Visible)
                               f.frmLog.ZurückToolStripMenuItem.PerformClick()

                               f.frmMonitoring.NachUpdatesSuchenToolStripMenuItem.PerformClick()
                               Assert.True(f.frmUpdate.Visible)
                               f.frmUpdate.Button2.PerformClick()

                               f.frmMonitoring.ProduktInfoToolStripMenuItem1.PerformClick()
                               Assert.True(f.frmAboutBox.Visible)
                               Assert.Equal("Lizenznummer: 0001-skrh-phzi-wfxo", f.frmAboutBox.LabelLizenz.Text)
                               f.frmAboutBox.OKButton.PerformClick()
                               Assert.True(f.frmMonitoring.Visible)
                           Finally
                               PriviRaFenster.AlleSchliessen()
                           End Try
                       End Sub)
    End Sub

    ''' <summary>Einstellungen: Protokoll, Update, Produkt Info und Hilfe kehren zu den Einstellungen zurück, die ihren Aufrufer behalten; Zurück führt zum Hauptfenster.</summary>
    <Fact>
    Public Sub J46_Einstellung_OeffnetProtokollUpdateInfoHilfe_ZurueckZumAufrufer()
        Gui.Ausfuehren(Sub()
                           Try
                               Dim f = PriviRa.My.MyProject.Forms
                               Hauptfenster().EinstellungToolStripMenuItem1.PerformClick()
                               f.frmEinstellung.LogAnsehenToolStripMenuItem.PerformClick()
                               ' The assertion expects the log window to record "frmMonitoring" as
                               ' its caller even though the settings window opened it, while
                               ' Button2 still leads back to the settings.
                               Assert.Equal("frmMonitoring", f.frmLog.Label3.Text)
                               f.frmLog.Button2.PerformClick()
                               Assert.True(f.frmEinstellung.Visible)
                               Assert.Equal("frmMonitoring", f.frmEinstellung.Label1.Text)

                               f.frmEinstellung.NachUpdatesSuchenToolStripMenuItem.PerformClick()
                               Assert.True(f.frmUpdate.Visible)
                               f.frmUpdate.Button2.PerformClick()
                               ' After each side window, the settings keep "frmMonitoring" as
                               ' caller, so the final Zurück leads to the main window.
                               Assert.Equal("frmMonitoring", f.frmEinstellung.Label1.Text)

                               f.frmEinstellung.ProduktInfoToolStripMenuItem.PerformClick()
                               Assert.True(f.frmAboutBox.Visible)
                               f.frmAboutBox.OKButton.PerformClick()
                               Assert.Equal("frmMonitoring", f.frmEinstellung.Label1.Text)

                               ' Zeigen is called on the help button before the click, in the same
                               ' way as for Button25 in J23.
                               Zeigen(f.frmEinstellung.Button33)
                               f.frmEinstellung.Button33.PerformClick()
                               Assert.True(f.frmHelp.Visible)
                               Assert.False(f.frmEinstellung.Visible)
                               f.frmHelp.Button1.PerformClick()
                               Assert.True(f.frmEinstellung.Visible)

                               f.frmEinstellung.ZurückToolStripMenuItem.PerformClick()
                               Assert.True(f.frmMonitoring.Visible)
                           Finally
                               PriviRaFenster.AlleSchliessen()
                           End Try
                       End Sub)
    End Sub

    ''' <summary>Webadressen und chrome.exe aus Hauptfenster, Einstellungen und Updatefenster erreichen den Browser-Stand-in; das Handbuch nur nach Ja.</summary>
    <Fact>
    Public Sub J23_LinksUndHilfe_ErreichenBrowserStandIn_HilfefensterOeffnen()
        ' A unique file per run receives the logged launches of web addresses and the browser
        ' executable, whose location comes from PRIVIRA_AUFRUFE; the previous value is saved and
        ' restored in Finally.
        Dim sAufrufe As String = Path.Combine(Path.GetTempPath(), "aufrufe_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim sVorher As String = Environment.GetEnvironmentVariable("PRIVIRA_AUFRUFE")
        Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sAufrufe)
        Gui.Ausfuehren(Sub()
                           Try
                               Dim f = PriviRa.My.MyProject.Forms
                               Dim m = Hauptfenster()
                               m.PriviRa2ToolStripMenuItem1.PerformClick()
                               m.FAQPriviRa2ToolStripMenuItem.PerformClick()
                               m.BugReportToolStripMenuItem.PerformClick()
                               ' The confirmation for the manual is answered first with No and
                               ' then with Yes, so the readme PDF must appear exactly once among
                               ' the expected calls.
                               Gui.Antwort = DialogResult.No
                               m.PriviRa2HandbuchToolStripMenuItem.PerformClick()
                               Gui.Antwort = DialogResult.Yes
                               m.PriviRa2HandbuchToolStripMenuItem.PerformClick()
                               ' Restores the default answer before further clicks; Finally resets
                               ' it again, so later tests are not left with Yes or No.
                               Gui.Antwort = DialogResult.OK
                               Verweis(m.LinkLabel1)

                               Zeigen(m.Button25)
                               m.Button25.PerformClick()
                               ' Button25 opens a help window, not a launch, so it adds no line to
                               ' the calls file.
                               Assert.True(f.frmHelpSystemwatcher.Visible)
                               f.frmHelpSystemwatcher.Button1.PerformClick()
                               Assert.True(f.frmMonitoring.Visible)

                               f.frmMonitoring.EinstellungToolStripMenuItem1.PerformClick()
                               f.frmEinstellung.FAQPriviRa2ToolStripMenuItem.PerformClick()
                               Verweis(f.frmEinstellung.LinkLabel2)
                               f.frmEinstellung.NachUpdatesSuchenToolStripMenuItem.PerformClick()
                               Verweis(f.frmUpdate.LinkLabel1)
                           Finally
                               Gui.Antwort = DialogResult.OK
                               PriviRaFenster.AlleSchliessen()
                               Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sVorher)
                           End Try
                       End Sub)
        ' Eight launches are expected: three menu items plus the manual after Yes from the main
        ' window, its link label, the FAQ item and link label in the settings, and the update
        ' link. Lines with the browser executable first were started through it; lines ending in a
        ' tab were started directly with an empty argument list. The order is ordinal-sorted.
        Assert.Equal({"chrome.exe" & vbTab & "https://www.produkthaus.example/pages/startseite/produkte/privira2.php#privira_anfang_anker",
                      "chrome.exe" & vbTab & "https://www.vendor.example/pages/startseite/produkte/privira2.php#bestellung",
                      "chrome.exe" & vbTab & "https://www.vendor.example/pages/startseite/produkte/privira2.php#privira_anfang_anker",
                      "https://www.musterfirma.example/downloads/privira2_readme.pdf" & vbTab,
                      "https://www.musterfirma.example/pages/startseite/produkte/privira2/privira2-changelog.php" & vbTab,
                      "https://www.product-vendor.example/pages/startseite/produkte/privira2.php#privira_anfang_anker" & vbTab,
                      "https://www.produkthaus.example/pages/startseite/produkte/privira2.php#bestellung" & vbTab,
                      "https://www.vendor.example/pages/startseite/produkte/privira2.php#bestellung" & vbTab}, Aufrufe(sAufrufe, 8))
    End Sub

    ''' <summary>
    ''' Regel des Taskmanager-Starts (J21): IsAppRunning mit Dateiname und bCompareFullPath=False findet
    ''' ein laufendes Programm, dessen Pfad auf "\LorroTra.exe" endet; mit dem vollen Pfad (Fehler 12)
    ''' findet es keins. Das Programm ist eine Kopie von sleep unter einem Namen mit Backslash, wie ihn
    ''' Windows-Pfade haben (Mono meldet für .NET-Programme nur mono-sgen als Hauptmodul).
    ''' </summary>
    <Fact>
    Public Sub J21_IsAppRunning_FindetNachDateiname_NichtNachVollemPfad()
        ' The path uses a literal backslash, so on this file system "win_…\LorroTra.exe" is one
        ' file name in the temp folder, ending in "\LorroTra.exe" just as a Windows path would.
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), "win_" & Guid.NewGuid().ToString("N"))
        Dim sProgramm As String = sOrdner & "\LorroTra.exe"
        ' The shell copies sleep to that name and execs it for 60 s; the path is passed as $0, so
        ' the script body needs no quoting of it.
        Dim shell As New ProcessStartInfo("/bin/sh", "-c 'cp /bin/sleep ""$0"" && exec ""$0"" 60' '" & sProgramm & "'")
        shell.UseShellExecute = False
        Using p As Process = Process.Start(shell)
            Try
                Dim ende As Date = Date.Now.AddSeconds(10)
                ' Process start is asynchronous, so this polls every 100 ms for up to 10 s before
                ' the decisive assertions.
                Do Until PriviRa.Module1.IsAppRunning("LorroTra.exe", False) OrElse Date.Now > ende
                    Threading.Thread.Sleep(100)
                Loop
                Assert.True(PriviRa.Module1.IsAppRunning("LorroTra.exe", False))
                ' The same call with the full path must find nothing.
                Assert.False(PriviRa.Module1.IsAppRunning(sProgramm, False))
            Finally
                p.Kill()
                ' After the kill, the copied executable is removed through the shell as well.
                Process.Start("/bin/sh", "-c 'rm -f ""$0""' '" & sProgramm & "'").WaitForExit()
            End Try
        End Using
    End Sub

    ''' <summary>Sucht das sichtbare Hauptfenster des eigenen PriviRa-Prozesses (Demo) und klickt nacheinander die Stellen darin.</summary>
    Private Shared Sub Klicken(ByVal ParamArray stellen()() As Integer)
        ' Polls every 500 ms for up to 60 s for a visible window whose title ends in the demo
        ' marker; xdotool prints its window id, and an empty result after the loop fails the test.
        Dim sFenster As String = ""
        Dim ende As Date = Date.Now.AddSeconds(60)
        Do While sFenster = "" AndAlso Date.Now < ende
            Threading.Thread.Sleep(500)
            sFenster = Xdotool("search --onlyvisible --name '\(PriviRa2\) - Demoversion$'").Trim()
        Loop
        Assert.NotEqual("", sFenster)
        ' The one-second pause and the raise give the window time to draw and bring it to the
        ' front before any click.
        Threading.Thread.Sleep(1000)
        Xdotool("windowraise " & sFenster)
        For Each stelle As Integer() In stellen
            ' Each point is x,y relative to the window: e.g. {37, 14} opens a menu and {80, 61}
            ' clicks an item in it; the pause after each click lets the menu open before the next
            ' click.
            Xdotool("mousemove --window " & sFenster & " " & stelle(0) & " " & stelle(1) & " click 1")
            Threading.Thread.Sleep(1000)
        Next
    End Sub

    Private Shared Function Xdotool(ByVal sArgumente As String) As String
        Dim psi As New ProcessStartInfo("xdotool", sArgumente)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using p As Process = Process.Start(psi)
            ' All output is read before WaitForExit, so a full output pipe cannot block xdotool
            ' while the test waits for it to exit.
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    ''' <summary>Prozess-IDs, deren Befehlszeile LorroTra.exe aus dem Programmordner startet.</summary>
    Private Shared Function LorroTraProzesse() As Integer()
        ' Looks for the program folder joined with "\LorroTra.exe", with a backslash, in the raw
        ' command line of every numeric /proc entry.
        Dim sName As String = Programm.Ordner & "\LorroTra.exe"
        Return Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(s) s.All(AddressOf Char.IsDigit)).Where(
            Function(s)
                Try
                    Return File.ReadAllText("/proc/" & s & "/cmdline").Contains(sName)
                Catch ex As IOException
                    ' A process can exit between listing and reading, which raises an IOException;
                    ' such entries count as no match.
                    Return False
                End Try
            End Function).Select(Function(s) CInt(s)).ToArray()
    End Function

    ''' <summary>
    ''' J21/J22 in einem eigenen PriviRa-Prozess, weil beide mit End enden: Datei→Beenden beendet ihn;
    ''' Extra→ACS2 Taskmanager startet LorroTra.exe aus dem Programmordner und beendet ihn.
    ''' </summary>
    <Fact>
    Public Sub J21_J22_EigenerProzess_BeendenUndTaskmanagerStarten()
        ' Closing the forms runs on the UI thread; the new service folder and deleted data give
        ' the child process, which uses the same program folder, a first start.
        Gui.Ausfuehren(Sub() PriviRaFenster.AlleSchliessen())
        Programm.NeueDienste()
        PriviRaFenster.DatenLoeschen()
        Dim sVorher As String = Environment.GetEnvironmentVariable("MONO_PATH")
        ' MONO_PATH points at the program folder so the child process resolves its assemblies
        ' there; the old value is restored afterwards.
        Environment.SetEnvironmentVariable("MONO_PATH", Programm.Ordner)
        Using p As Process = Programm.Starten("PriviRa.exe")
            Try
                ' The clicks reach Datei→Beenden, so the process must exit by itself with code 0
                ' within 20 s; otherwise Finally kills it.
                Klicken({37, 14}, {80, 61})
                Assert.True(p.WaitForExit(20000))
                Assert.Equal(0, p.ExitCode)
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using

        ' A snapshot of matching processes taken before the start, so only processes started by
        ' the click count as new.
        Dim vorher() As Integer = LorroTraProzesse()
        Dim neu() As Integer = New Integer() {}
        Using p As Process = Programm.Starten("PriviRa.exe")
            Try
                Klicken({97, 14}, {247, 90})
                Dim ende As Date = Date.Now.AddSeconds(20)
                ' Polls every 50 ms for up to 20 s for a new matching process while the
                ' application ends itself.
                Do While neu.Length = 0 AndAlso Date.Now < ende
                    Threading.Thread.Sleep(50)
                    neu = LorroTraProzesse().Except(vorher).ToArray()
                Loop
                Assert.True(p.WaitForExit(20000))
                Assert.Equal(0, p.ExitCode)
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
        Environment.SetEnvironmentVariable("MONO_PATH", sVorher)
        Assert.NotEmpty(neu)
        ' Stops the started processes; ArgumentException covers one that has already exited.
        For Each id As Integer In neu
            Try
                Process.GetProcessById(id).Kill()
            Catch ex As ArgumentException
            End Try
        Next
    End Sub
End Class
