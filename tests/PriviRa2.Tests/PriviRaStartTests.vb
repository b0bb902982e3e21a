Imports System.IO
Imports System.ServiceProcess
Imports Xunit

''' <summary>J1: der erste Start legt die Datendateien an, das Hauptfenster zeigt die Dienste aus dienst_set.dat mit ihrem Zustand; das Einstellungsfenster lädt.</summary>
Public Class PriviRaStartTests

    <Fact>
    Public Sub ErsterStart_LegtDateienAn_SlotsZeigenDienste_ZweiterStartBehaeltEinstellungen()
        Programm.NeueDienste()
        ' Each .dienst file in the service folder carries a Status line, which the window shows as
        ' the group box title.
        File.WriteAllText(Path.Combine(ServiceController.Dienstordner(), "Druckwarteschlange.dienst"), "Status=Running")
        File.WriteAllText(Path.Combine(ServiceController.Dienstordner(), "Windows-Zeitgeber.dienst"), "Status=Stopped")
        PriviRaFenster.DatenLoeschen()
        ' Two services fill slots 1 and 2; slot 3 stays "Frei" with its start button disabled.
        File.WriteAllLines(Datei("dienst_set.dat"), {"Druckwarteschlange", "Windows-Zeitgeber"})
        Gui.Ausfuehren(Sub()
                           Dim f = PriviRa.My.MyProject.Forms.frmMonitoring
                           f.Show()
                           Assert.Equal("Druckwarteschlange", f.CheckBoxDienst1.Text)
                           Assert.Equal("Running", f.GroupBoxDienst1.Text)
                           Assert.Equal("Windows-Zeitgeber", f.CheckBoxDienst2.Text)
                           Assert.Equal("Stopped", f.GroupBoxDienst2.Text)
                           Assert.Equal("Frei", f.CheckBoxDienst3.Text)
                           Assert.False(f.ButtonStartDienst3.Enabled)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        ' The first start writes app_set.dat with exactly 160 lines.
        Assert.Equal(160, File.ReadAllLines(Datei("app_set.dat")).Length)
        For Each sName As String In {"taskman_event.dat", "konto.dat", "acs_log.dat", "user_set.dat", "datei_set.dat", "ordner_set.dat",
                                     "laufwerk_set.dat", "netzwerk_set.dat", "dateisystem_watch_set.dat", "cpu_set.dat", "ram_set.dat",
                                     "connect_set.dat", "config_setting.ini", "config.ini"}
            Assert.True(File.Exists(Datei(sName)), sName)
        Next

        ' Einstellungen #157-#160 (einzelner Empfänger, Archiv) überstehen den nächsten Start.
        PriviRa.Module1.Text_Save("08:30", Datei("app_set.dat"), 156)
        PriviRa.Module1.Text_Save("True", Datei("app_set.dat"), 159)
        ' The whole file is kept so that the second start can be compared against it line by line.
        Dim vorher() As String = File.ReadAllLines(Datei("app_set.dat"))
        Gui.Ausfuehren(Sub()
                           PriviRa.My.MyProject.Forms.frmMonitoring.Show()
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        ' The second start must leave every line unchanged, including the two saved above.
        Assert.Equal(vorher, File.ReadAllLines(Datei("app_set.dat")))
    End Sub

    <Fact>
    Public Sub Einstellungsfenster_LaedtWebEinstellungenUndAlarmtexte()
        Programm.NeueDienste()
        PriviRaFenster.DatenLoeschen()
        Gui.Ausfuehren(Sub()
                           PriviRa.My.MyProject.Forms.frmMonitoring.Show()
                           Dim f = PriviRa.My.MyProject.Forms.frmEinstellung
                           f.Show()
                           Assert.Equal("8080", f.TextBox5.Text)
                           Assert.Equal("127.0.0.1", f.ComboBox2.Text)
                           Assert.Equal("index.html", f.LabelDefaultPage.Text)
                           PriviRaFenster.AlleSchliessen()
                       End Sub)
        ' Loading the settings window leaves alert_line.dat with 45 lines.
        Assert.Equal(45, File.ReadAllLines(Datei("alert_line.dat")).Length)
    End Sub
End Class
