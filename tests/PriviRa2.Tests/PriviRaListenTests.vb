Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' J7-J15: Hauptfenster mit CPU-, Arbeitsspeicher- und Netzwerkverfügbarkeit, den Listen für Dateien,
''' Ordner, Laufwerke, Netzwerkgeräte (nur 127.0.0.1) und Dateisystem-Überwachung. Datei- und
''' Ordnerauswahl werden mit dem vorher gesetzten Pfad beantwortet (siehe MitAuswahl).
''' </summary>
Public Class PriviRaListenTests
    ''' <summary>
    ''' Sample rows in each list file's semicolon format; the last field is the alarm check mark
    ''' that the list's double-click saves, as the ListenKlick test checks.
    ''' </summary>
    Private Const Zeile_Datei As String = "/tmp/probe.bin;3;0;0;10;;0;0;0;True"
    Private Const Zeile_Ordner As String = "/tmp;7;0;0;100;;0;0;0;True"
    Private Const Zeile_Laufwerk As String = "/;1000;0;0;1;;0;0;0;True"
    ''' <summary>
    ''' Text before " | " in the third field is the MAC shown for Wake on LAN; a row without it
    ''' yields the "no MAC" text.
    ''' </summary>
    Private Const Zeile_Netzwerk As String = "127.0.0.1;Server;02:00:00:00:00:01 | Bemerkung;580;0;True"
    Private Const Zeile_Dateisystem As String = "/tmp;False;;False;0;True"

    <Fact>
    Public Sub J7_CpuUeberwachung_SchreibtCpuSetUndZeigtAuslastung()
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Reiter(m.CheckBoxCPU_auslastung)
                           ' The label is emptied so the wait below only succeeds once the
                           ' monitoring has written a fresh value.
                           m.LabelCPUAuslastung_aktuell.Text = ""
                           Ereignis(m.CheckBoxCPU_auslastung, "OnClick", EventArgs.Empty)
                           Assert.Equal("0;0;0;True", Inhalt("cpu_set.dat"))
                           Assert.True(m.TrackBar1.Enabled)
                           WartenBis(Function() m.LabelCPUAuslastung_aktuell.Text.EndsWith(" % Auslastung"))
                           m.TrackBar1.Value = 40
                           ' Only the mouse-up handler saves the slider, so the value is set first
                           ' and MouseUp is raised afterwards; the file then starts with 40.
                           Ereignis(m.TrackBar1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                           Assert.Matches("^40;\d+;0;True$", Inhalt("cpu_set.dat"))
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Mono meldet für Memory\Available MBytes 0; der Wert kommt vom Rechner und wird nur durchgereicht.</summary>
    <Fact>
    Public Sub J8_ArbeitsspeicherUeberwachung_SchreibtRamSetUndZeigtFreienSpeicher()
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Reiter(m.CheckBoxMemoryFree)
                           Ereignis(m.CheckBoxMemoryFree, "OnClick", EventArgs.Empty)
                           Assert.Equal("0;0;0;True", Inhalt("ram_set.dat"))
                           ' The slider's maximum is the free memory that Module1 reports, even
                           ' when that is 0.
                           Assert.Equal(CInt(PriviRa.Module1.GetFreeMemory()), m.TrackBar2.Maximum)
                           WartenBis(Function() Regex.IsMatch(m.LabelMemoryFree_aktuell.Text, "^\d+ MBytes$"))
                           Ereignis(m.TrackBar2, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                           ' The pattern is built from the slider's current value, since the
                           ' maximum and therefore the value depend on the machine.
                           Assert.Matches("^" & m.TrackBar2.Value & ";\d+;0;True$", Inhalt("ram_set.dat"))
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Der erste Start schreibt connect_set.dat mit drei Feldern, die der nächste Start wieder liest.</summary>
    <Fact>
    Public Sub J9_Netzwerkverfuegbarkeit_SchreibtConnectSet_NaechsterStartLiestEs()
        ' Network availability is read on the test thread before the UI work, so the expected file
        ' contents can be built from it.
        Dim bVerfuegbar As Boolean = My.Computer.Network.IsAvailable
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           ' First start writes "True;0;False"; the click then stores the current
                           ' availability and True, e.g. "False;0;True" on an offline machine.
                           Assert.Equal("True;0;False", Inhalt("connect_set.dat"))
                           Assert.False(m.CheckBoxConnect.Checked)
                           Reiter(m.CheckBoxConnect)
                           Ereignis(m.CheckBoxConnect, "OnClick", EventArgs.Empty)
                           Assert.Equal(bVerfuegbar & ";0;True", Inhalt("connect_set.dat"))
                           Assert.Equal(If(bVerfuegbar, "Netzwerkverbindung OK", "keine Netzwerkverbindung"), m.LabelConnect.Text)
                           ' No data is deleted here, so the new instance created on the next
                           ' access reads connect_set.dat again and must start with the check mark
                           ' set and Timer5 running.
                           PriviRaFenster.AlleSchliessen()
                           m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           Assert.True(m.CheckBoxConnect.Checked)
                           Assert.True(m.Timer5.Enabled)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    <Fact>
    Public Sub J10_DateiHinzufuegen_ZeileInListeUndDateiSet()
        ' A 3072-byte file is shown as size "3" and stored with 3 in the second field of its row.
        Dim sDatei As String = Probedatei(3072)
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Dim d = DateiDialog(m, sDatei)
                           Assert.Equal("3", d.LabelDateiGrösse.Text)
                           d.TextBoxMaxGr.Text = "10"
                           d.Button2.PerformClick()
                           Assert.True(m.Visible)
                           Assert.Equal(sDatei, m.ListView1.Items(0).Text)
                           Assert.Equal("1", m.LabelCount.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Equal(sDatei & ";3;0;0;10;;0;0;0;True", Inhalt("datei_set.dat"))
        Assert.Contains(Programm.Protokollzeilen(), Function(z) z.EndsWith(";Datei <" & sDatei & "> hinzugefügt;Die Datei wurde zur Überwachung hinzugefügt."))
    End Sub

    <Fact>
    Public Sub J11_OrdnerHinzufuegen_GroesseInKBUndZeileInOrdnerSet()
        ' 5000 bytes in the folder plus 2000 in a subfolder make 7000 bytes, shown as "7"; the
        ' value 5 would show that the subfolder was not counted.
        Dim sOrdner As String = Path.GetDirectoryName(Probedatei(5000))
        Directory.CreateDirectory(Path.Combine(sOrdner, "unter"))
        File.WriteAllBytes(Path.Combine(sOrdner, "unter", "b.bin"), New Byte(1999) {})
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Reiter(m.Button8)
                           m.Button8.PerformClick()
                           Dim o = PriviRa.My.MyProject.Forms.frmOrdner
                           WartenBis(Function() o.Visible)
                           o.FolderBrowserDialog1.SelectedPath = sOrdner
                           MitAuswahl(Sub() o.Button1.PerformClick())
                           WartenBis(Function() o.Button2.Enabled)
                           Assert.Equal("7", o.LabelOrdnerGrösse.Text)
                           o.TextBoxMaxGr.Text = "100"
                           o.TextBoxBemerkung.Text = "Probe"
                           o.Button2.PerformClick()
                           Assert.Equal(sOrdner, m.ListView2.Items(0).Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Equal(sOrdner & ";7;0;0;100;Probe;0;0;0;True", Inhalt("ordner_set.dat"))
    End Sub

    <Fact>
    Public Sub J12_LaufwerkHinzufuegen_FreierSpeicherDiesesRechners()
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Reiter(m.Button11)
                           m.Button11.PerformClick()
                           Dim l = PriviRa.My.MyProject.Forms.frmLaufwerk
                           WartenBis(Function() l.Visible)
                           l.ComboBox1.SelectedItem = "/"
                           WartenBis(Function() l.Button2.Enabled)
                           ' Free space changes between the dialog's reading and this one, so
                           ' ±102400 kB (100 MB) is tolerated.
                           Dim kB As Double = New DriveInfo("/").TotalFreeSpace / 1024
                           Assert.InRange(CDbl(l.LabelLaufwerkGrösse.Text), kB - 102400, kB + 102400)
                           l.TextBoxMaxGr.Text = "1"
                           l.Button2.PerformClick()
                           Assert.Equal("/", m.ListView3.Items(0).Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Matches("^/;[\d.]+;0;0;1;Laufwerktyp: .+;0;0;0;True$", Inhalt("laufwerk_set.dat"))
    End Sub

    ''' <summary>Das Gerät wird vor dem Hinzufügen angepingt; ein zweites Mal wird derselbe Host abgelehnt.</summary>
    <Fact>
    Public Sub J13_NetzwerkgeraetHinzufuegen_PingtUndLehntDoppeltenHostAb()
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Dim n = NetzwerkDialog(m)
                           Assert.Equal("OK", n.LabelPingOK.Text)
                           n.ComboBox1.Text = "Server"
                           n.Button2.PerformClick()
                           Assert.Equal("127.0.0.1", m.ListView4.Items(0).Text)
                           Assert.Equal("Server", m.ListView4.Items(0).SubItems(1).Text)

                           ' A second dialog for the same host must be rejected with a single
                           ' message, keep the dialog and its panel open and leave the list at one
                           ' entry; Button3 then cancels.
                           n = NetzwerkDialog(m)
                           Gui.Meldungen.Clear()
                           n.Button2.PerformClick()
                           Assert.StartsWith("Netzwerkgerät (Server) wurde schon aufgenommen.", Gui.Meldungen.Single())
                           Assert.True(n.Visible)
                           Assert.True(n.Panel1.Visible)
                           Assert.Equal(1, m.ListView4.Items.Count)
                           n.Button3.PerformClick()
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        ' When saved, the third field receives the resolved address and the start response time.
        Assert.Matches("^127\.0\.0\.1;Server;.+ \| Auflösung: 127\.0\.0\.1 \| Start Reaktionszeit: \d+ Msec\.;580;0;True$", Inhalt("netzwerk_set.dat"))
    End Sub

    <Fact>
    Public Sub J14_DateisystemOrdner_HinzufuegenUmschaltenLoeschen_Hilfe()
        Dim sOrdner As String = Path.GetDirectoryName(Probedatei(10))
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Reiter(m.Button24)
                           m.Button24.PerformClick()
                           Dim d = PriviRa.My.MyProject.Forms.frmDateisystem
                           WartenBis(Function() d.Visible)
                           d.FolderBrowserDialog1.SelectedPath = sOrdner
                           MitAuswahl(Sub() d.Button1.PerformClick())
                           d.CheckBox1.Checked = True
                           d.TextBoxBemerkung.Text = "Probe"
                           d.Button2.PerformClick()
                           Assert.Equal(sOrdner & ";True;Probe;False;0;True", Inhalt("dateisystem_watch_set.dat"))

                           ' Der Doppelklick schaltet das Häkchen um (ListView), der Handler speichert es.
                           m.ListView5.Items(0).Selected = True
                           ' The check mark is cleared before the double-click because the handler
                           ' stores the item's current state, which makes the last field False.
                           m.ListView5.Items(0).Checked = False
                           Ereignis(m.ListView5, "OnDoubleClick", EventArgs.Empty)
                           Assert.Equal(sOrdner & ";True;Probe;False;0;False", Inhalt("dateisystem_watch_set.dat"))
                           Assert.Equal("0", m.LabelSelectIndex5.Text)
                           ' Deleting the selected (index 0) entry empties both the list and its
                           ' file.
                           m.Button22.PerformClick()
                           Assert.Equal(0, m.ListView5.Items.Count)
                           Assert.Equal("", Inhalt("dateisystem_watch_set.dat"))

                           ' The help window replaces the main window instead of opening beside
                           ' it.
                           m.Button25.PerformClick()
                           Assert.True(PriviRa.My.MyProject.Forms.frmHelpSystemwatcher.Visible)
                           Assert.False(m.Visible)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Markierte Zeile löschen: der Index tritt danach eine Zeile zurück, bei -1 ist nichts mehr markiert.</summary>
    <Fact>
    Public Sub J15_MarkiertenEintragLoeschen_ListeUndDatei()
        Gui.Ausfuehren(Sub()
                           ' Two rows; deleting row 1 leaves a.bin and moves the selection index
                           ' back to 0; the next delete empties the file, and a third delete with
                           ' index -1 only shows the hint.
                           Dim m = Hauptfenster("datei_set.dat", "/tmp/a.bin;3;0;0;10;;0;0;0;True" & vbLf & Zeile_Datei)
                           Reiter(m.Button5)
                           m.ListView1.Items(1).Selected = True
                           ' Selecting alone does not update LabelSelectIndex; the click handler
                           ' records it.
                           Ereignis(m.ListView1, "OnClick", EventArgs.Empty)
                           Assert.Equal("1", m.LabelSelectIndex.Text)
                           m.Button5.PerformClick()
                           Assert.Equal("/tmp/a.bin;3;0;0;10;;0;0;0;True", Inhalt("datei_set.dat"))
                           Assert.Equal("0", m.LabelSelectIndex.Text)
                           m.Button5.PerformClick()
                           Assert.Equal("", Inhalt("datei_set.dat"))
                           Gui.Meldungen.Clear()
                           m.Button5.PerformClick()
                           Assert.Equal("Markieren Sie zuerst einen Eintrag (Datei) um irgendetwas löschen zu können!", Gui.Meldungen.Single())
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Jedes "Alle Einträge löschen" (Kontextmenü und Knopf) leert nur die eigene Liste und Datei.</summary>
    <Fact>
    Public Sub AlleEintraegeLoeschen_LeertNurDieEigeneListe()
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Dim listen = {("datei_set.dat", Zeile_Datei, m.ListView1, m.AlleEinträgeLöschenToolStripMenuItem, m.Button3),
                                         ("ordner_set.dat", Zeile_Ordner, m.ListView2, m.AlleEinträgeLöschenToolStripMenuItem1, m.Button7),
                                         ("laufwerk_set.dat", Zeile_Laufwerk, m.ListView3, m.AlleEinträgeLöschenToolStripMenuItem2, m.Button10),
                                         ("netzwerk_set.dat", Zeile_Netzwerk, m.ListView4, m.AlleEinträgeLöschenToolStripMenuItem3, m.Button13),
                                         ("dateisystem_watch_set.dat", Zeile_Dateisystem, m.ListView5, m.AlleEinträgeLöschenToolStripMenuItem4, m.Button23)}
                           For Each ziel In listen
                               ' Each list is cleared once through its context-menu item (Item4)
                               ' and once through its button (Item5).
                               For Each ausloeser As Action In New Action() {Sub() ziel.Item4.PerformClick(), Sub() ziel.Item5.PerformClick()}
                                   For Each l In listen
                                       ' Before every trigger, every list file and list view is
                                       ' refilled, so any list that is wrongly cleared shows up in
                                       ' the checks.
                                       File.WriteAllText(Datei(l.Item1), l.Item2 & vbLf)
                                       l.Item3.Items.Add("Zeile")
                                   Next
                                   ' The tab is chosen through the button even for the
                                   ' context-menu trigger, because both belong to the same list.
                                   Reiter(ziel.Item5)
                                   ausloeser()
                                   Assert.Equal(0, ziel.Item3.Items.Count)
                                   For Each l In listen
                                       Assert.Equal(If(l.Item1 = ziel.Item1, "", l.Item2), Inhalt(l.Item1))
                                   Next
                               Next
                           Next
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>
    ''' Klick und Doppelklick in den Listen 1-4 merken die Zeile und speichern das Alarm-Häkchen;
    ''' in der Netzwerkliste füllen sie Host und MAC für Fernwartung und Wake on LAN.
    ''' </summary>
    <Fact>
    Public Sub ListenKlick_MerktZeileSpeichertHaekchen_NetzwerkzeileGibtHostUndMac()
        Gui.Ausfuehren(Sub()
                           ' The second network row has no " | " part, which is why its click
                           ' shows the "no MAC" text.
                           Dim m = Hauptfenster("datei_set.dat", Zeile_Datei, "ordner_set.dat", Zeile_Ordner, "laufwerk_set.dat", Zeile_Laufwerk,
                                                "netzwerk_set.dat", Zeile_Netzwerk & vbLf & "10.0.0.9;Server;War am Erstellungsdatum 01.01.2024 nicht erreichbar.;580;0;True")
                           For Each l In {(m.ListView1, m.LabelSelectIndex, "datei_set.dat"), (m.ListView2, m.LabelSelectIndex2, "ordner_set.dat"),
                                          (m.ListView3, m.LabelSelectIndex3, "laufwerk_set.dat"), (m.ListView4, m.LabelSelectIndex4, "netzwerk_set.dat")}
                               Reiter(l.Item1)
                               l.Item1.Items(0).Selected = True
                               l.Item1.Items(0).Checked = False
                               ' The double-click stores the cleared check mark as the last field
                               ' and sets the index label for each of the four lists.
                               Ereignis(l.Item1, "OnDoubleClick", EventArgs.Empty)
                               Assert.Equal("0", l.Item2.Text)
                               Assert.EndsWith(";False", File.ReadAllLines(Datei(l.Item3))(0))
                           Next
                           Assert.Equal("127.0.0.1", m.Label1_host_remot.Text)
                           Assert.Equal("02:00:00:00:00:01", m.Label_mac.Text)

                           m.ListView4.Items(1).Selected = True
                           Ereignis(m.ListView4, "OnClick", EventArgs.Empty)
                           Assert.Equal("1", m.LabelSelectIndex4.Text)
                           Assert.Equal("10.0.0.9", m.Label1_host_remot.Text)
                           Assert.Equal("Keine MAC Adresse Information.", m.Label_mac.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Datei-Dialog: führende Null, 1.Warnung über der Limite, fehlende Limite und doppelte Datei werden abgelehnt.</summary>
    <Fact>
    Public Sub DateiDialog_LehntFalscheEingabenAb()
        Dim sDatei As String = Probedatei(3072)
        Gui.Ausfuehren(Sub()
                           Dim m = Hauptfenster()
                           Dim d = DateiDialog(m, sDatei)
                           Gui.Meldungen.Clear()
                           ' A leading zero is rejected as soon as the text changes, which clears
                           ' the box.
                           d.TextBoxMaxGr.Text = "0"
                           Assert.Equal("", d.TextBoxMaxGr.Text)
                           d.TextBoxMaxGr.Text = "10"
                           ' The warning box sits on TabPage3; that tab is selected before
                           ' ValidateChildren compares the warning (20) with the limit (10), and
                           ' the comparison clears it.
                           d.TabControl1.SelectedTab = d.TabPage3
                           d.TextBoxWarnung1.Text = "20"
                           d.ValidateChildren()
                           Assert.Equal("", d.TextBoxWarnung1.Text)
                           Assert.Equal({"Es darf keine führenden 0 haben und Die Zahl muss grösser als 0 sein.",
                                         "Der Wert der 1.Warnung darf nicht grösser sein als der Wert der Limite(maximum Datei Grösse)."}, Gui.Meldungen.ToArray())

                           Gui.Meldungen.Clear()
                           ' With an empty limit, Button2 refuses to add the file and the list
                           ' stays empty.
                           d.TextBoxMaxGr.Text = ""
                           d.Button2.PerformClick()
                           Assert.StartsWith("Die Datei wurde nicht aufgenommen weil Limite keinen Wert", Gui.Meldungen.Single())
                           Assert.Equal(0, m.ListView1.Items.Count)

                           d = DateiDialog(m, sDatei)
                           d.TextBoxMaxGr.Text = "10"
                           d.Button2.PerformClick()
                           ' A second dialog for the same file must be rejected while staying
                           ' open, and Button3 then closes it.
                           d = DateiDialog(m, sDatei)
                           Gui.Meldungen.Clear()
                           d.Button2.PerformClick()
                           Assert.StartsWith("Diese Datei wurde schon aufgenommen.", Gui.Meldungen.Single())
                           Assert.True(d.Visible)
                           Assert.Equal(1, m.ListView1.Items.Count)
                           d.Button3.PerformClick()
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Equal(sDatei & ";3;0;0;10;;0;0;0;True", Inhalt("datei_set.dat"))
    End Sub

    ''' <summary>Erster Start (Datendateien gelöscht) mit den Listendateien (Name, Zeilen, ...); auf dem Oberflächen-Thread.</summary>
    Private Shared Function Hauptfenster(ParamArray listen() As String) As PriviRa.frmMonitoring
        ' Unlike the other test class, this does not switch the service folder; the arguments are
        ' name/content pairs, each written with a trailing LF, and an odd count fails at i + 1.
        PriviRaFenster.AlleSchliessen()
        PriviRaFenster.DatenLoeschen()
        For i As Integer = 0 To listen.Length - 1 Step 2
            File.WriteAllText(Datei(listen(i)), listen(i + 1) & vbLf)
        Next
        Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
        m.Show()
        Return m
    End Function

    ''' <summary>Button2 (Datei hinzufügen...) und Auswahl der Datei; wartet, bis "hinzufügen" frei ist.</summary>
    Private Shared Function DateiDialog(ByVal m As PriviRa.frmMonitoring, ByVal sDatei As String) As PriviRa.frmDatei
        Reiter(m.Button2)
        m.Button2.PerformClick()
        Dim d = PriviRa.My.MyProject.Forms.frmDatei
        WartenBis(Function() d.Visible)
        ' FileName is set first because MitAuswahl answers the dialog with the value already set;
        ' an enabled Button2 shows that the file has been read.
        d.OpenFileDialog1.FileName = sDatei
        MitAuswahl(Sub() d.Button1.PerformClick())
        WartenBis(Function() d.Button2.Enabled)
        Return d
    End Function

    ''' <summary>Button14 (Netzwerkgerät hinzufügen...), Host 127.0.0.1 und Ping; wartet, bis "hinzufügen" frei ist.</summary>
    Private Shared Function NetzwerkDialog(ByVal m As PriviRa.frmMonitoring) As PriviRa.frmNetzwerk
        Reiter(m.Button14)
        m.Button14.PerformClick()
        Dim n = PriviRa.My.MyProject.Forms.frmNetzwerk
        WartenBis(Function() n.Visible)
        n.txtHostIP.Text = "127.0.0.1"
        ' The ping runs before adding; an enabled Button2 is the sign that it has finished.
        n.cmdPing.PerformClick()
        WartenBis(Function() n.Button2.Enabled)
        Return n
    End Function

    ''' <summary>
    ''' Führt den Schritt aus und beantwortet dabei die Datei- oder Ordnerauswahl (Monos CommonDialog-Formular)
    ''' mit dem vorher gesetzten FileName bzw. SelectedPath: "Open" bzw. OK.
    ''' </summary>
    Private Shared Sub MitAuswahl(ByVal schritt As Action)
        ' A Windows.Forms timer ticks on the UI thread even while schritt is blocked in a modal
        ' dialog's message loop, so it can answer that dialog every 50 ms.
        Dim uhr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler uhr.Tick, Sub()
                                 ' The open forms are copied to an array first, because clicking
                                 ' closes a form and changes the collection during the loop.
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                     If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                         ' The button text is compared without the & mnemonic;
                                         ' with no Open button, as in a folder dialog,
                                         ' DialogResult OK closes the dialog.
                                         Dim oeffnen As Button = Steuerelemente(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open")
                                         If oeffnen IsNot Nothing Then oeffnen.PerformClick() Else f.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        uhr.Start()
        Try
            schritt()
        Finally
            ' Disposing the timer in Finally stops it even when the step throws, so it cannot
            ' click later dialogs.
            uhr.Dispose()
        End Try
    End Sub

    Private Shared Function Steuerelemente(ByVal c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth-first: each control comes before its descendants.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(Steuerelemente(k)))
    End Function

    ''' <summary>Wählt im Hauptfenster den Reiter, auf dem das Steuerelement liegt (nur dort ist es anklickbar).</summary>
    Private Shared Sub Reiter(ByVal c As Control)
        ' Walks up the parents to the nearest TabPage; a control that is not on a tab page ends in
        ' a null reference.
        Do Until TypeOf c Is TabPage
            c = c.Parent
        Loop
        CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
    End Sub

    Private Shared Function Inhalt(ByVal sName As String) As String
        ' Trailing LF and CR are removed, so a one-row file compares equal to its row and an empty
        ' file to "".
        Return File.ReadAllText(Datei(sName)).TrimEnd(ChrW(10), ChrW(13))
    End Function

    ''' <summary>Neue Datei mit iBytes Bytes in einem eigenen leeren Ordner.</summary>
    Private Shared Function Probedatei(ByVal iBytes As Integer) As String
        ' Each file gets its own new folder, so folder sizes and watched folders contain only this
        ' file.
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), "liste_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sOrdner)
        Dim sDatei As String = Path.Combine(sOrdner, "probe.bin")
        ' An upper bound of iBytes - 1 gives exactly iBytes zero bytes; 0 gives an empty file.
        File.WriteAllBytes(sDatei, New Byte(iBytes - 1) {})
        Return sDatei
    End Function
End Class
