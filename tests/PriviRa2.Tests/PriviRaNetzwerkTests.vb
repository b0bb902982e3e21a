Imports System.IO
Imports System.Net.NetworkInformation
Imports Xunit

''' <summary>
''' J13 (MAC-Adresse, Netzwerk durchsuchen), J16-J19: Werkzeuge für Netzwerkgeräte im Hauptfenster mit
''' 127.0.0.1 (dieser Rechner) und einem Rechner, der nicht antwortet. Wake on LAN wird nie ausgelöst.
''' In der Demo deckt Panel_fernwartung_demo auch Button31 (Rechnerinfo) und Button21 (Prozesse) ab;
''' die Tests klicken sie mit PerformClick.
''' </summary>
Public Class PriviRaNetzwerkTests
    Private Const Fehlt As String = "nichtda.invalid"

    <Fact>
    Public Sub J13_NetzwerkDurchsuchen_Geraet127001MitMacDiesesRechnersHinzufuegen_UnbekanntenNamenNachRueckfrage()
        ' The data files are cleared first, so the device list starts empty and the first device
        ' added here is row 0 of ListView4.
        PriviRaFenster.DatenLoeschen()
        ' The MAC is captured inside the window code and checked afterwards, once the windows are
        ' closed, against this machine's interfaces and the saved file.
        Dim sMac As String = Nothing
        Gui.Ausfuehren(Sub()
                           Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
                           m.Show()
                           m.TabControl1.SelectedTab = m.TabPage5
                           m.Button14.PerformClick()
                           Dim n = PriviRa.My.MyProject.Forms.frmNetzwerk
                           ' Button14 opens frmNetzwerk, so the test waits until the form is shown
                           ' before it uses its controls.
                           WartenBis(Function() n.Visible)
                           ' Button4 searches the network, and this machine's own name has to be
                           ' among the hits.
                           n.Button4.PerformClick()
                           Assert.Contains(Environment.MachineName, n.ListBox1.Items.Cast(Of String)())
                           n.txtHostIP.Text = "127.0.0.1"
                           n.cmdPing.PerformClick()
                           ' The test treats Button2 becoming enabled as the point where the ping
                           ' has finished and the device can be added.
                           WartenBis(Function() n.Button2.Enabled)
                           Assert.Equal("OK", n.LabelPingOK.Text)
                           n.Button2.PerformClick()
                           Assert.Equal("127.0.0.1", m.ListView4.Items(0).Text)
                           ' Sub-item 2 holds text of the form "MAC | Auflösung: ...", so
                           ' splitting on " | " and keeping part 0 leaves only the MAC.
                           sMac = Split(m.ListView4.Items(0).SubItems(2).Text, " | ")(0)
                           ' Ein Name, der nicht aufgelöst wird: nicht erreichbar, nach Rückfrage hinzugefügt.
                           m.Button14.PerformClick()
                           n = PriviRa.My.MyProject.Forms.frmNetzwerk
                           WartenBis(Function() n.Visible)
                           ' The .invalid top-level domain is reserved and never resolves, so the
                           ' ping must fail.
                           n.txtHostIP.Text = Fehlt
                           n.cmdPing.PerformClick()
                           Assert.Equal({"Gerät nicht ereichbar...", "Ping"}, {n.LabelPingOK.Text, n.cmdPing.Text})
                           WartenBis(Function() n.Button2.Enabled)
                           ' Adding an unreachable device asks for confirmation, and this answer
                           ' is Yes.
                           Gui.Antwort = DialogResult.Yes
                           n.Button2.PerformClick()
                           ' The answer goes back to OK so that no later dialog is confirmed with
                           ' Yes by accident.
                           Gui.Antwort = DialogResult.OK
                           Assert.Equal(Fehlt, m.ListView4.Items(1).Text)
                           Assert.EndsWith(" nicht erreichbar.", m.ListView4.Items(1).SubItems(2).Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        Assert.Contains(sMac, Macs())
        Assert.StartsWith("127.0.0.1;;" & sMac & " | Auflösung: 127.0.0.1 | ", File.ReadAllText(Datei("netzwerk_set.dat")))
    End Sub

    <Fact>
    Public Sub J18_Rechnerinfo127001_ZeigtDiesenRechner_BerichtImEditor()
        ' The PRIVIRA_AUFRUFE variable points to a temporary file where programs started by the
        ' application are recorded, so the test can see notepad being launched without looking for
        ' a real window.
        Dim sAufrufe As String = Path.GetTempFileName()
        ' The previous value is kept so that the Finally block can restore it even if an assertion
        ' fails.
        Dim sVorher As String = Environment.GetEnvironmentVariable("PRIVIRA_AUFRUFE")
        Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sAufrufe)
        ' The report is written as a relative file name and so lands in the current directory.
        Dim sBericht As String = Path.GetFullPath("Computerinfo_127.0.0.1.txt")
        Try
            Gui.Ausfuehren(Sub()
                               ' The row format is "host;type;MAC | ;580;0;True", with the MAC
                               ' taken from the first non-loopback interface.
                               Dim m = GeraetAuswaehlen("127.0.0.1;Server;" & Macs()(0) & " | ;580;0;True")
                               m.FernwartungToolStripMenuItem.PerformClick()
                               m.Button31.PerformClick()
                               Dim c = PriviRa.My.MyProject.Forms.frmComputerInfo
                               ' Rechnerinfo collects its data on the background worker bw; the
                               ' extra 200 ms lets the results reach the labels.
                               WartenBis(Function() Not PriviRa.Module1.bw.IsBusy)
                               Gui.Warten(200)
                               Assert.Equal("127.0.0.1", c.Label_HostIP.Text)
                               Assert.Contains(c.LabelMacRemote.Text, Macs())
                               Assert.Equal("Benutzer <" & Environment.UserDomainName & "\" & Environment.UserName & "> ist jetzt am System <127.0.0.1> angemeldet.", c.Label_Benutzer.Text)
                               ' MemTotal is read from /proc/meminfo; splitting "MemTotal:
                               ' 8000000 kB" on spaces, reversing and skipping "kB" gives 8000000.
                               Dim kB As Double = CDbl(File.ReadAllLines("/proc/meminfo").First(Function(z) z.StartsWith("MemTotal:")).Split(" "c).Reverse().Skip(1).First())
                               ' With the example above, 8000000 / 1024 / 1024 = 7.629..., which
                               ' rounds to "7.63 GB".
                               Assert.Equal(Math.Round(kB / 1024 / 1024, 2) & " GB Arbeitsspeicher(RAM) eingebaut.", c.Label_RAM.Text)
                               Assert.Equal(Environment.OSVersion.Version.ToString(), c.LabelWindowsversion.Text)
                               ' Button5 writes the report file and opens it in the editor; both
                               ' effects are checked after the window code returns.
                               c.Button5.PerformClick()
                               PriviRaFenster.AlleSchliessen()
                           End Sub)
            Assert.Contains("Host-IP Adresse: 127.0.0.1", File.ReadAllText(sBericht))
            File.Delete(sBericht)
            ' The launch may be recorded a little later, so the test polls the call file for up to
            ' 20 seconds in 50 ms steps.
            Dim ende As Date = Date.Now.AddSeconds(20)
            Do Until File.ReadAllText(sAufrufe).Contains("notepad.exe" & vbTab) OrElse Date.Now > ende
                Threading.Thread.Sleep(50)
            Loop
            ' Each recorded call is "program<TAB>argument", so this checks that notepad was given
            ' the report file.
            Assert.Contains("notepad.exe" & vbTab & "Computerinfo_127.0.0.1.txt", File.ReadAllText(sAufrufe))
        Finally
            Environment.SetEnvironmentVariable("PRIVIRA_AUFRUFE", sVorher)
        End Try
    End Sub

    <Fact>
    Public Sub J19_Prozesse127001_UndLokalerServerAusDenEinstellungen()
        Dim ich As Process = Process.GetCurrentProcess()
        Gui.Ausfuehren(Sub()
                           Dim m = GeraetAuswaehlen("127.0.0.1;Server;" & Macs()(0) & " | ;580;0;True")
                           m.FernwartungToolStripMenuItem.PerformClick()
                           m.Button21.PerformClick()
                           Dim p = PriviRa.My.MyProject.Forms.frmFernwartungService
                           Assert.Equal("Alle Prozese von 127.0.0.1", p.Text)
                           ' Column 0 holds the process name and sub-item 1 the process ID as
                           ' text.
                           Assert.Contains(p.ListView1.Items.Cast(Of ListViewItem)(), Function(i) i.Text = ich.ProcessName AndAlso i.SubItems(1).Text = ich.Id.ToString())
                           ' The count label must agree exactly with the number of rows listed.
                           Assert.Equal("Anzahl Prozesse: " & p.ListView1.Items.Count, p.Label4.Text)
                           p.Button2.PerformClick()

                           ' Einstellungen, Reiter mit Button46: Prozesse des lokalen Servers.
                           PriviRa.My.MyProject.Forms.frmMonitoring.EinstellungToolStripMenuItem1.PerformClick()
                           ' Reaching the list from the settings window takes a different path:
                           ' Label1 shows the machine name and Button5 stays hidden.
                           Dim e = PriviRa.My.MyProject.Forms.frmEinstellung
                           e.TabControl1.SelectedTab = e.TabPage15
                           e.Button46.PerformClick()
                           p = PriviRa.My.MyProject.Forms.frmFernwartungService
                           Assert.Equal(Environment.MachineName, p.Label1.Text)
                           Assert.False(p.Button5.Visible)
                           Assert.Contains(p.ListView1.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(1).Text = ich.Id.ToString())
                           p.Button2.PerformClick()
                           ' Closing the process list with Button2 leaves the settings window
                           ' open.
                           Assert.True(PriviRa.My.MyProject.Forms.frmEinstellung.Visible)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>J16 Herunterfahren/Neustart und J17 Wake on LAN: in der Demo liegt Panel_fernwartung_demo über allen Schaltflächen der Fernwartung (18, 20, 27, auch 21 und 31).</summary>
    <Fact>
    Public Sub J16_J17_FernwartungInDerDemo_SchaltflaechenAbgedeckt_KontoWaehlbar()
        Gui.Ausfuehren(Sub()
                           Dim m = GeraetAuswaehlen("127.0.0.1;Server;" & Macs()(0) & " | ;580;0;True")
                           ' konto.dat gets one encrypted line, "remark;user;password", which
                           ' fills ComboBox_konto.
                           File.WriteAllText(Datei("konto.dat"), PriviRa.Module1.SimpleCrypt("Admin;verwalter;geheim") & vbLf)
                           Assert.Equal(Macs()(0), m.Label_mac.Text)
                           m.FernwartungToolStripMenuItem.PerformClick()
                           Assert.True(m.Panel16.Visible)
                           Assert.True(m.Panel_fernwartung_demo.Visible)
                           Assert.Equal("Die Funktion Fernwartung ist in der Vollversion freigeschaltet.", m.Label17.Text)
                           ' These five buttons cover shutdown/restart, Wake on LAN, processes and
                           ' computer info.
                           For Each b As Button In {m.Button18, m.Button20, m.Button27, m.Button21, m.Button31}
                               ' Each button's centre (a 80x24 button gives 40,12) is converted to
                               ' screen coordinates and then into Panel16 coordinates.
                               Dim punkt As Point = m.Panel16.PointToClient(b.PointToScreen(New Point(b.Width \ 2, b.Height \ 2)))
                               ' The topmost child at that point must be the demo panel, so clicks
                               ' never reach the button.
                               Assert.Same(m.Panel_fernwartung_demo, m.Panel16.GetChildAtPoint(punkt))
                           Next
                           Assert.False(m.Button18.Enabled)
                           Assert.False(m.Button20.Enabled)
                           ' Der Weg einer Vollversion: Konto aus der Liste wählen.
                           m.ComboBox_konto.SelectedIndex = 0
                           Assert.Equal("Bemerkung: Admin" & vbCrLf & "Benutzername: verwalter" & vbCrLf & "Passwort: geheim", m.Label_combobox_konto_select.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>Ein Rechner, der nicht antwortet: keine Prozessliste, Rechnerinfo zeigt in jeder Zeile den Fehler; ohne Auswahl keine Fernwartung.</summary>
    <Fact>
    Public Sub NichtErreichbarerRechner_UndNichtsAusgewaehlt()
        Gui.Ausfuehren(Sub()
                           ' The third field holds a note instead of a MAC, so no MAC can be
                           ' shown.
                           Dim m = GeraetAuswaehlen(Fehlt & ";Server;War am Erstellungsdatum 01.01.2024 nicht erreichbar.;580;0;True")
                           Assert.Equal("Keine MAC Adresse Information.", m.Label_mac.Text)
                           m.FernwartungToolStripMenuItem.PerformClick()
                           ' Messages are cleared so that Single() sees only the message raised by
                           ' Button21.
                           Gui.Meldungen.Clear()
                           m.Button21.PerformClick()
                           Assert.StartsWith("Der Befehl Alle Prozese anzeigen kann nicht ausgeführt werden da das Netzwerkgerät nicht erreichbar ist.", Gui.Meldungen.Single())
                           ' No process window may be visible after the refusal.
                           Assert.Null(Formular("frmFernwartungService"))

                           m.Button31.PerformClick()
                           Dim c = PriviRa.My.MyProject.Forms.frmComputerInfo
                           WartenBis(Function() Not PriviRa.Module1.bw.IsBusy)
                           Gui.Warten(200)
                           ' With the host unreachable, each label in Rechnerinfo shows its own
                           ' error text instead of a value.
                           Assert.Equal("IP Adresse kann nicht angezeigt werden! Kein zugriff oder nicht erreichbar.", c.Label_HostIP.Text)
                           Assert.Equal("MAC-Adresse konnte auch nicht mit der zweiten Routine ausgelesen werden", c.LabelMacRemote.Text)
                           Assert.Equal("Hersteller Angaben können nicht angezeigt werden!", c.Label_Hersteller.Text)
                           Assert.StartsWith("Benutzer kann auf dem Zielrechner nicht ausgelesen werden.", c.Label_Benutzer.Text)
                           Assert.StartsWith("Windows GUID kann nicht angezeigt werden!", c.LabelWindowsGUID.Text)
                           Assert.Equal("Windows Status kann nicht angezeigt werden!", c.Label11.Text)
                           PriviRaFenster.AlleSchliessen()

                           ' Ohne markierte Zeile bleibt die Fernwartung zu.
                           m = GeraetAuswaehlen(Nothing)
                           Gui.Meldungen.Clear()
                           m.FernwartungToolStripMenuItem.PerformClick()
                           ' Both sentences of the message are joined with no space between them.
                           Assert.Equal("Wählen Sie zuerst ein Netzwerkgerät aus.Markieren Sie zuerst ein Objekt in der Liste.", Gui.Meldungen.Single())
                           Assert.False(m.Panel16.Visible)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
    End Sub

    ''' <summary>isMAC: sechs Gruppen aus je zwei Hex-Zeichen, getrennt durch Leerzeichen.</summary>
    <Fact>
    Public Sub IsMac_NurHexGruppen()
        ' Six two-character hex groups separated by spaces pass.
        Assert.True(PriviRa.Module1.isMAC("00 1A 2B 3C 4D 5E"))
        ' A non-hex group fails.
        Assert.False(PriviRa.Module1.isMAC("00 1A 2B 3C 4D XY"))
        ' Only five groups fail.
        Assert.False(PriviRa.Module1.isMAC("00 1A 2B 3C 4D"))
    End Sub

    ''' <summary>
    ''' Erster Start mit einer Zeile in netzwerk_set.dat (Nothing: keine); die Zeile wird markiert und
    ''' angeklickt wie vom Benutzer (ListView4_Click). Auf dem Oberflächen-Thread aufrufen.
    ''' </summary>
    Private Shared Function GeraetAuswaehlen(ByVal sZeile As String) As PriviRa.frmMonitoring
        ' Windows are closed before the data is deleted, so the new form reads only the line
        ' written here.
        PriviRaFenster.AlleSchliessen()
        PriviRaFenster.DatenLoeschen()
        ' Each line in netzwerk_set.dat ends with a line feed.
        If sZeile IsNot Nothing Then File.WriteAllText(Datei("netzwerk_set.dat"), sZeile & vbLf)
        Dim m = PriviRa.My.MyProject.Forms.frmMonitoring
        m.Show()
        m.TabControl1.SelectedTab = m.TabPage5
        If sZeile IsNot Nothing Then
            m.ListView4.Items(0).Selected = True
            ' Setting Selected raises no Click, so the non-public ListView4_Click handler is
            ' invoked through reflection with the list as sender.
            GetType(PriviRa.frmMonitoring).GetMethod("ListView4_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {m.ListView4, EventArgs.Empty})
        End If
        Return m
    End Function

    ''' <summary>MAC-Adressen der Netzwerkschnittstellen dieses Rechners, wie WMI sie schreibt ("02:FC:00:00:00:01").</summary>
    Private Shared Function Macs() As String()
        ' Loopback interfaces are excluded; BitConverter gives "02-FC-00-00-00-01", which becomes
        ' "02:FC:00:00:00:01".
        Return NetworkInterface.GetAllNetworkInterfaces().Where(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback).
            Select(Function(n) BitConverter.ToString(n.GetPhysicalAddress().GetAddressBytes()).Replace("-", ":")).ToArray()
    End Function

    Private Shared Function Formular(ByVal sName As String) As Form
        ' Returns the first visible open form with that name, or Nothing if none is visible.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = sName AndAlso f.Visible)
    End Function
End Class
