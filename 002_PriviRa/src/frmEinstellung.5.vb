' Fills the settings form when it loads, pulling values from several sources in a fixed order: the
' version flag, the account list file, the line count of the log file, the host's IP addresses, an
' INI section for the web server, a line-based alert text file, a line-based application settings
' file and finally the installed service list. Both text files are read by position, so each
' line's meaning comes only from its index, and the reads must stay in the same order as the code
' that writes those files. Each value is first read into a variable declared outside this method
' and then copied into a control. Checkbox states then decide which dependent controls are enabled
' and highlighted, and the service scan plus priviraService_status set the service buttons and the
' status icon.
Imports System.IO
Imports System.IO.FileStream
Imports System.Convert
Imports System.Net
Imports System.Management
Imports System.Data.SqlClient
Imports System.ServiceProcess

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads, before it is first shown. Any exception from a file read or a
    ''' conversion ends the method there, so every control assigned later keeps its designer value.
    ''' </summary>
    Private Sub frmEinstellung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Called before MyVersion is tested, so the test sees whatever state this call leaves
        ' behind.
        Lizenzmodul()
        ' Only the exact, case-sensitive string "Demo" shows the demo picture and PanelWerbung2.
        ' Any other value, including an empty one, hides both.
        If MyVersion = "Demo" Then
            PictureBox_demoversion.Visible = True
            PanelWerbung2.Visible = True
        Else
            PictureBox_demoversion.Visible = False
            PanelWerbung2.Visible = False
        End If

        'Listview füllen mit Kontodaten
        Module1.Listview_konto_TextRead(ListView1, sFileKonto)
        ' The integer item count is implicitly converted to text. An empty account file shows 0.
        LabelCount5.Text = ListView1.Items.Count

        'Logfile Anzahl lesen
        'Testen ob File existiert
        Dim fiLogSet As New FileInfo(sFileLogSet)
        ' Without the log file, Label137 keeps its designer text instead of a count.
        If fiLogSet.Exists Then
            Label137.Text = FileLineCount(sFileLogSet)
        End If

        'ComboBox mit IP-Liste füllen
        Dim ipAddresses() As IPAddress

        Dim appset_ipadd, appset_Port, appset_webrootstr, appset_defaultpage, appset_refresh As String
        Dim ipAdd As IPAddress
        Dim myfiw As IO.FileInfo

        ' Resolves this machine's own name, so the list holds every address the host reports, IPv6
        ' ones included.
        ipAddresses = Dns.GetHostEntry(Dns.GetHostName()).AddressList

        ' Cleared first so that a repeated load does not add the same addresses twice.
        ComboBox2.Items.Clear()

        For Each ipAdd In ipAddresses
            ' Only addresses that IsValidAddress accepts are offered in the combo box.
            If IsValidAddress(ipAdd.ToString) Then
                ComboBox2.Items.Add(ipAdd.ToString)
            End If
        Next


        ' Each key is read from the GENERAL section, and the third argument is used when the key
        ' is missing. With an empty INI the port is 8080 and the address is 127.0.0.1.
        appset_webrootstr = ini.ReadString("GENERAL", "WebServerPath", "c:\test1") 'Pfadangabe hat kein Trennungszercher nur mit \ am Schluss zb:c:\Test\Test2\
        appset_defaultpage = ini.ReadString("GENERAL", "DefaultPage", "index.html")
        appset_Port = ini.ReadString("GENERAL", "Port", "8080")
        appset_ipadd = ini.ReadString("GENERAL", "IPADDRESS", "127.0.0.1")
        appset_refresh = ini.ReadString("GENERAL", "refresh", "30")

        ' Setting Text shows the stored address even when it is not among the addresses found
        ' above.
        ComboBox2.Text = appset_ipadd.ToString
        TextBox5.Text = appset_Port.ToString
        LabelWebRoot.Text = appset_webrootstr
        LabelDefaultPage.Text = appset_defaultpage
        ComboBox3.Text = appset_refresh
        ToolTip1.SetToolTip(LinkLabel1, "http://" & (appset_ipadd.ToString & ":" & appset_Port.ToString))


        'Alarmtext einlesen
        myfiw = New IO.FileInfo(sFileAlertLine_set)
        ' On first run the alert text file does not exist yet, so a template is written instead of
        ' being read.
        If myfiw.Exists = False Then

            'Falls noch keine Datei vorhanden, erste Mustertextdateiversion schreiben
            Dim sw As StreamWriter
            ' The file is new here, so the writer creates it.
            sw = New StreamWriter(sFileAlertLine_set)

            ' The template has 45 lines in a fixed order, and line index N becomes
            ' sLine_setAlertFileN on a later load. Most messages take four lines (title, then the
            ' detail labels and text); the network message takes five.
            sw.WriteLine("PriviRa Alarmmeldung - Restartplan Fehler")
            sw.WriteLine("Dienstname")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Startfehler, Dienst ist deaktiviert")
            sw.WriteLine("PriviRa Alarmmeldung - Dienstüberwachung")
            sw.WriteLine("Dienstname")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Dienst wird neu gestartet")
            sw.WriteLine("PriviRa Alarmmeldung - Dateiüberwachung")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Dateiname")
            sw.WriteLine("Wert Dateigrösse überschritten. Datei verkleinern oder maximalen Wert vergrössern.")
            sw.WriteLine("PriviRa Alarmmeldung - Ordnerüberwachung")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Ordnername")
            sw.WriteLine("Wert Ordnergrösse überschritten. Ordner verkleinern oder maximalen Wert vergrössern.")
            sw.WriteLine("PriviRa Alarmmeldung - Laufwerküberwachung")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Laufwerkname")
            sw.WriteLine("Wert unterschritten. Laufwerk freien Speicherplatz vergrössern oder den minimal Wert verkleinern.")
            sw.WriteLine("PriviRa Alarmmeldung - Netzwerküberwachung")
            sw.WriteLine("Überwachungsserver")
            sw.WriteLine("Gerät HostIP-Adresse")
            sw.WriteLine("Geräte Typ")
            sw.WriteLine("Gerät offline!")
            sw.WriteLine("PriviRa Alarmmeldung - Restartplan gestartet")
            sw.WriteLine("Dienstname")
            sw.WriteLine("Rechnername")
            sw.WriteLine("Re-startplan gestartet")
            sw.WriteLine("PriviRa Alarmmeldung - CPU Überwachung")
            sw.WriteLine("Rechnername")
            sw.WriteLine("CPUAuslastungMax")
            sw.WriteLine("CPUAuslastungAktuell")
            sw.WriteLine("PriviRa Alarmmeldung - RAM Überwachung")
            sw.WriteLine("Rechnername")
            sw.WriteLine("RAMVerfügbarMin")
            sw.WriteLine("RAMVerfügbarAktuell")
            ' Indices 37 to 42 are single-line titles for the first and second warning of the
            ' drive, folder and file checks.
            sw.WriteLine("1.Warnmeldung - Laufwerküberwachung")
            sw.WriteLine("2.Warnmeldung - Laufwerküberwachung")
            sw.WriteLine("1.Warnmeldung - Ordnerüberwachung")
            sw.WriteLine("2.Warnmeldung - Ordnerüberwachung")
            sw.WriteLine("1.Warnmeldung - Dateiüberwachung")
            sw.WriteLine("2.Warnmeldung - Dateiüberwachung")

            ' Indices 43 and 44 hold the subject and body text for the system log mail.
            sw.WriteLine("PriviRa2 - Systemprotokoll")
            sw.WriteLine("Im Anhang das Systemprotokoll")

            ' Closing flushes the template to disk. In this branch the sLine_setAlertFile
            ' variables are not assigned, so the text boxes below show the values those variables
            ' already hold.
            sw.Close()

        Else


            'Alarmfiletextdatei lesen
            Dim sr As StreamReader
            ' Reads the existing alert text file line by line, in the same order the template
            ' uses.
            sr = New StreamReader(sFileAlertLine_set)


            ' Each ReadLine moves forward one line. Once the file has run out, the remaining
            ' variables receive Nothing.
            sLine_setAlertFile0 = sr.ReadLine() '0 Restartplan Fehler
            sLine_setAlertFile1 = sr.ReadLine() '1
            sLine_setAlertFile2 = sr.ReadLine() '2
            sLine_setAlertFile3 = sr.ReadLine() '3
            sLine_setAlertFile4 = sr.ReadLine() '4
            sLine_setAlertFile5 = sr.ReadLine() '5
            sLine_setAlertFile6 = sr.ReadLine() '6
            sLine_setAlertFile7 = sr.ReadLine() '7
            sLine_setAlertFile8 = sr.ReadLine() '8 Datei
            sLine_setAlertFile9 = sr.ReadLine() '9
            sLine_setAlertFile10 = sr.ReadLine() '10
            sLine_setAlertFile11 = sr.ReadLine() '11
            sLine_setAlertFile12 = sr.ReadLine() '12 Ordner
            sLine_setAlertFile13 = sr.ReadLine() '13
            sLine_setAlertFile14 = sr.ReadLine() '14
            sLine_setAlertFile15 = sr.ReadLine() '15
            sLine_setAlertFile16 = sr.ReadLine() '16 Laufwerke
            sLine_setAlertFile17 = sr.ReadLine() '17
            sLine_setAlertFile18 = sr.ReadLine() '18
            sLine_setAlertFile19 = sr.ReadLine() '19
            sLine_setAlertFile20 = sr.ReadLine() '20 Netzwerk
            sLine_setAlertFile21 = sr.ReadLine() '21
            sLine_setAlertFile22 = sr.ReadLine() '22
            sLine_setAlertFile23 = sr.ReadLine() '23
            sLine_setAlertFile24 = sr.ReadLine() '24
            sLine_setAlertFile25 = sr.ReadLine() '25 Restartplan
            sLine_setAlertFile26 = sr.ReadLine() '26
            sLine_setAlertFile27 = sr.ReadLine() '27
            sLine_setAlertFile28 = sr.ReadLine() '28
            sLine_setAlertFile29 = sr.ReadLine() '29 CPU
            sLine_setAlertFile30 = sr.ReadLine() '30
            sLine_setAlertFile31 = sr.ReadLine() '31
            sLine_setAlertFile32 = sr.ReadLine() '32
            sLine_setAlertFile33 = sr.ReadLine() '33 RAM
            sLine_setAlertFile34 = sr.ReadLine() '34
            sLine_setAlertFile35 = sr.ReadLine() '35
            sLine_setAlertFile36 = sr.ReadLine() '36
            sLine_setAlertFile37 = sr.ReadLine() '37 Warnung 1 Laufwerke
            sLine_setAlertFile38 = sr.ReadLine() '38 Warnung 2 Laufwerke
            sLine_setAlertFile39 = sr.ReadLine() '39 Warnung 1 Ordner
            sLine_setAlertFile40 = sr.ReadLine() '40 Warnung 2 Ordner
            sLine_setAlertFile41 = sr.ReadLine() '41 Warnung 1 Datei
            sLine_setAlertFile42 = sr.ReadLine() '42 Warnung 2 Datei
            sLine_setAlertFile43 = sr.ReadLine() '43 Systemprotokoll
            sLine_setAlertFile44 = sr.ReadLine() '44 Systemprotokoll


            ' Releases the file handle before the values are used.
            sr.Close()

        End If

        'Alarmtextbox mit Einstellungen anzeigen
        TextBox_alarmtext_email_dienst_deaktiv_1.Text = sLine_setAlertFile0
        ' These assignments and the one above map file indices 0 to 44 one-to-one onto text boxes.
        ' Adding a line therefore means changing the template, the reader and this mapping
        ' together.
        TextBox_alarmtext_email_dienst_deaktiv_2.Text = sLine_setAlertFile1
        TextBox_alarmtext_email_dienst_deaktiv_3.Text = sLine_setAlertFile2
        TextBox_alarmtext_email_dienst_deaktiv_4.Text = sLine_setAlertFile3
        TextBox_alarmtext_email_dienst_beendet_1.Text = sLine_setAlertFile4
        TextBox_alarmtext_email_dienst_beendet_2.Text = sLine_setAlertFile5
        TextBox_alarmtext_email_dienst_beendet_3.Text = sLine_setAlertFile6
        TextBox_alarmtext_email_dienst_beendet_4.Text = sLine_setAlertFile7
        TextBox_alarmtext_email_datei_1.Text = sLine_setAlertFile8
        TextBox_alarmtext_email_datei_2.Text = sLine_setAlertFile9
        TextBox_alarmtext_email_datei_3.Text = sLine_setAlertFile10
        TextBox_alarmtext_email_datei_4.Text = sLine_setAlertFile11
        TextBox_alarmtext_email_Ordner_1.Text = sLine_setAlertFile12
        TextBox_alarmtext_email_Ordner_2.Text = sLine_setAlertFile13
        TextBox_alarmtext_email_Ordner_3.Text = sLine_setAlertFile14
        TextBox_alarmtext_email_Ordner_4.Text = sLine_setAlertFile15
        TextBox_alarmtext_email_Laufwek_1.Text = sLine_setAlertFile16
        TextBox_alarmtext_email_Laufwek_2.Text = sLine_setAlertFile17
        TextBox_alarmtext_email_Laufwek_3.Text = sLine_setAlertFile18
        TextBox_alarmtext_email_Laufwek_4.Text = sLine_setAlertFile19
        TextBox_alarmtext_email_Netzwerk_1.Text = sLine_setAlertFile20
        TextBox_alarmtext_email_Netzwerk_2.Text = sLine_setAlertFile21
        TextBox_alarmtext_email_Netzwerk_3.Text = sLine_setAlertFile22
        TextBox_alarmtext_email_Netzwerk_4.Text = sLine_setAlertFile23
        TextBox_alarmtext_email_Netzwerk_5.Text = sLine_setAlertFile24
        TextBox_alarmtext_email_dienst_restart_1.Text = sLine_setAlertFile25
        TextBox_alarmtext_email_dienst_restart_2.Text = sLine_setAlertFile26
        TextBox_alarmtext_email_dienst_restart_3.Text = sLine_setAlertFile27
        TextBox_alarmtext_email_dienst_restart_4.Text = sLine_setAlertFile28
        TextBox_alarmtext_email_CPU_1.Text = sLine_setAlertFile29
        TextBox_alarmtext_email_CPU_2.Text = sLine_setAlertFile30
        TextBox_alarmtext_email_CPU_3.Text = sLine_setAlertFile31
        TextBox_alarmtext_email_CPU_4.Text = sLine_setAlertFile32
        TextBox_alarmtext_email_RAM_1.Text = sLine_setAlertFile33
        TextBox_alarmtext_email_RAM_2.Text = sLine_setAlertFile34
        TextBox_alarmtext_email_RAM_3.Text = sLine_setAlertFile35
        TextBox_alarmtext_email_RAM_4.Text = sLine_setAlertFile36
        TextBox_Warnung1_text_email_Laufwek.Text = sLine_setAlertFile37
        TextBox_Warnung2_text_email_Laufwek.Text = sLine_setAlertFile38
        TextBox_Warnung1_text_email_Ordner.Text = sLine_setAlertFile39
        TextBox_Warnung2_text_email_Ordner.Text = sLine_setAlertFile40
        TextBox_Warnung1_text_email_Datei.Text = sLine_setAlertFile41
        TextBox_Warnung2_text_email_Datei.Text = sLine_setAlertFile42
        TextBox_alarmtext_email_Systemprotokoll_1.Text = sLine_setAlertFile43
        TextBox_alarmtext_email_Systemprotokoll_2.Text = sLine_setAlertFile44

#Region "Appset_file einlesen"

        'appset_file lesen mit SR
        Dim sr69 As StreamReader
        ' The settings file must exist, or StreamReader throws and the rest of the load is
        ' skipped.
        sr69 = New StreamReader(sFileAppSet)


        'SMTP-KONFIGURATION EINLESEN
        sLine_setAppFile1 = sr69.ReadLine() '1
        sLine_setAppFile2 = sr69.ReadLine() '2
        sLine_setAppFile3 = sr69.ReadLine() '3
        sLine_setAppFile4 = sr69.ReadLine() '4
        sLine_setAppFile5 = sr69.ReadLine() '5
        sLine_setAppFile6 = sr69.ReadLine() '6
        sLine_setAppFile7 = sr69.ReadLine() '7
        sLine_setAppFile8 = sr69.ReadLine() '8
        sLine_setAppFile9 = sr69.ReadLine() '9
        sLine_setAppFile10 = sr69.ReadLine() '10
        sLine_setAppFile11 = sr69.ReadLine() '11
        sLine_setAppFile12 = sr69.ReadLine() '12
        sLine_setAppFile13 = CInt(sr69.ReadLine()) '13
        sLine_setAppFile14 = sr69.ReadLine() '14 Restart 1 Montag
        sLine_setAppFile15 = sr69.ReadLine() '15 Restart 2 Dienstag
        sLine_setAppFile16 = sr69.ReadLine() '16 Restart 3 Mittwoch
        sLine_setAppFile17 = sr69.ReadLine() '17 Restart 4 Donnerstag
        sLine_setAppFile18 = sr69.ReadLine() '18 Restart 5 Freitag
        sLine_setAppFile19 = sr69.ReadLine() '19 Restart 6 Samstag
        sLine_setAppFile20 = sr69.ReadLine() '20 Restart 7 Sonntag
        sLine_setAppFile21 = sr69.ReadLine() '21 E-Mail User (Username)
        sLine_setAppFile22 = sr69.ReadLine() '22 E-mail User Pw (Passwort)
        sLine_setAppFile23 = sr69.ReadLine() '23 E-mailabsender
        sLine_setAppFile24 = sr69.ReadLine() '24 E-mail from
        sLine_setAppFile25 = sr69.ReadLine() '25 E-mail Nachrichtentext Betreff
        sLine_setAppFile26 = sr69.ReadLine() '26 E-mail NachrichtentextBetreff und Nachricht
        sLine_setAppFile27 = sr69.ReadLine() '27 E-mailserver
        sLine_setAppFile28 = sr69.ReadLine() '28 Port
        sLine_setAppFile29 = sr69.ReadLine() '29 Initialisierungs Timeoutwert
        sLine_setAppFile30 = sr69.ReadLine() '30 Comboboxwert Email Zustellungspriorität
        sLine_setAppFile31 = sr69.ReadLine() '31 Position 1
        sLine_setAppFile32 = sr69.ReadLine() '32 Position 2
        sLine_setAppFile33 = sr69.ReadLine() '33 Position 3
        sLine_setAppFile34 = sr69.ReadLine() '34 Position 4
        sLine_setAppFile35 = sr69.ReadLine() '35 Position 5
        sLine_setAppFile36 = sr69.ReadLine() '36 Position 6
        sLine_setAppFile37 = sr69.ReadLine() '37 Position 7
        sLine_setAppFile38 = sr69.ReadLine() '38 Position 8
        sLine_setAppFile39 = sr69.ReadLine() '39 Position 9
        sLine_setAppFile40 = sr69.ReadLine() '40 Position 10
        sLine_setAppFile41 = sr69.ReadLine() '41 Position 11
        sLine_setAppFile42 = sr69.ReadLine() '42 Position 12
        sLine_setAppFile43 = sr69.ReadLine() '43 Position 13
        sLine_setAppFile44 = sr69.ReadLine() '44 Position 14
        sLine_setAppFile45 = sr69.ReadLine() '45 Position 15
        sLine_setAppFile46 = sr69.ReadLine() '46 Position 16
        sLine_setAppFile47 = sr69.ReadLine() '47 Position 17
        sLine_setAppFile48 = sr69.ReadLine() '48 Position 18
        sLine_setAppFile49 = sr69.ReadLine() '49 Position 19
        sLine_setAppFile50 = sr69.ReadLine() '50 Position 20
        sLine_setAppFile51 = sr69.ReadLine() '51 Checkbox Email Gesamt
        sLine_setAppFile52 = CInt(sr69.ReadLine()) '52 
        sLine_setAppFile53 = sr69.ReadLine() '53
        sLine_setAppFile54 = sr69.ReadLine() '54
        sLine_setAppFile55 = sr69.ReadLine() '55
        sLine_setAppFile56 = sr69.ReadLine() '56
        sLine_setAppFile57 = sr69.ReadLine() '57
        sLine_setAppFile58 = CBool(sr69.ReadLine()) '58
        sLine_setAppFile59 = sr69.ReadLine() '59
        sLine_setAppFile60 = CBool(sr69.ReadLine()) '60
        sLine_setAppFile61 = CBool(sr69.ReadLine()) '61
        sLine_setAppFile62 = CBool(sr69.ReadLine()) '62
        sLine_setAppFile63 = CBool(sr69.ReadLine()) '63
        sLine_setAppFile64 = CBool(sr69.ReadLine()) '64
        sLine_setAppFile65 = CBool(sr69.ReadLine()) '65
        sLine_setAppFile66 = CBool(sr69.ReadLine()) '66
        sLine_setAppFile67 = CBool(sr69.ReadLine()) '67
        sLine_setAppFile68 = sr69.ReadLine() '68
        sLine_setAppFile69 = CBool(sr69.ReadLine()) '69
        sLine_setAppFile70 = CBool(sr69.ReadLine()) '70
        sLine_setAppFile71 = CBool(sr69.ReadLine()) '71
        sLine_setAppFile72 = CBool(sr69.ReadLine()) '72
        sLine_setAppFile73 = CBool(sr69.ReadLine()) '73
        sLine_setAppFile74 = CBool(sr69.ReadLine()) '74
        sLine_setAppFile75 = CBool(sr69.ReadLine()) '75
        sLine_setAppFile76 = CBool(sr69.ReadLine()) '76
        sLine_setAppFile77 = sr69.ReadLine() '77
        sLine_setAppFile78 = CBool(sr69.ReadLine()) '78
        sLine_setAppFile79 = CBool(sr69.ReadLine()) '79
        sLine_setAppFile80 = CBool(sr69.ReadLine()) '80
        sLine_setAppFile81 = CBool(sr69.ReadLine()) '81
        sLine_setAppFile82 = CBool(sr69.ReadLine()) '82
        sLine_setAppFile83 = CBool(sr69.ReadLine()) '83
        sLine_setAppFile84 = CBool(sr69.ReadLine()) '84
        sLine_setAppFile85 = CBool(sr69.ReadLine()) '85
        sLine_setAppFile86 = sr69.ReadLine() '86
        sLine_setAppFile87 = CBool(sr69.ReadLine()) '87
        sLine_setAppFile88 = CBool(sr69.ReadLine()) '88
        sLine_setAppFile89 = CBool(sr69.ReadLine()) '89
        sLine_setAppFile90 = CBool(sr69.ReadLine()) '90
        sLine_setAppFile91 = CBool(sr69.ReadLine()) '91
        sLine_setAppFile92 = CBool(sr69.ReadLine()) '92
        sLine_setAppFile93 = CBool(sr69.ReadLine()) '93
        sLine_setAppFile94 = CBool(sr69.ReadLine()) '94
        sLine_setAppFile95 = sr69.ReadLine() '95
        sLine_setAppFile96 = CBool(sr69.ReadLine()) '96
        sLine_setAppFile97 = CBool(sr69.ReadLine()) '97
        sLine_setAppFile98 = CBool(sr69.ReadLine()) '98
        sLine_setAppFile99 = CBool(sr69.ReadLine()) '99
        sLine_setAppFile100 = CBool(sr69.ReadLine()) '100
        sLine_setAppFile101 = CBool(sr69.ReadLine()) '101
        sLine_setAppFile102 = CBool(sr69.ReadLine()) '102
        sLine_setAppFile103 = CBool(sr69.ReadLine()) '103
        sLine_setAppFile104 = sr69.ReadLine() '104
        sLine_setAppFile105 = CBool(sr69.ReadLine()) '105
        sLine_setAppFile106 = CBool(sr69.ReadLine()) '106
        sLine_setAppFile107 = CBool(sr69.ReadLine()) '107
        sLine_setAppFile108 = CBool(sr69.ReadLine()) '108
        sLine_setAppFile109 = CBool(sr69.ReadLine()) '109
        sLine_setAppFile110 = CBool(sr69.ReadLine()) '110
        sLine_setAppFile111 = CBool(sr69.ReadLine()) '111
        sLine_setAppFile112 = CBool(sr69.ReadLine()) '112
        sLine_setAppFile113 = sr69.ReadLine() '113
        sLine_setAppFile114 = CBool(sr69.ReadLine()) '114
        sLine_setAppFile115 = CBool(sr69.ReadLine()) '115
        sLine_setAppFile116 = CBool(sr69.ReadLine()) '116
        sLine_setAppFile117 = CBool(sr69.ReadLine()) '117
        sLine_setAppFile118 = CBool(sr69.ReadLine()) '118
        sLine_setAppFile119 = CBool(sr69.ReadLine()) '119
        sLine_setAppFile120 = CBool(sr69.ReadLine()) '120
        sLine_setAppFile121 = CBool(sr69.ReadLine()) '121
        sLine_setAppFile122 = sr69.ReadLine() '122
        sLine_setAppFile123 = CBool(sr69.ReadLine()) '123
        sLine_setAppFile124 = CBool(sr69.ReadLine()) '124
        sLine_setAppFile125 = CBool(sr69.ReadLine()) '125
        sLine_setAppFile126 = CBool(sr69.ReadLine()) '126
        sLine_setAppFile127 = CBool(sr69.ReadLine()) '127
        sLine_setAppFile128 = CBool(sr69.ReadLine()) '128
        sLine_setAppFile129 = CBool(sr69.ReadLine()) '129
        sLine_setAppFile130 = CBool(sr69.ReadLine()) '130
        sLine_setAppFile131 = sr69.ReadLine() '131
        sLine_setAppFile132 = CBool(sr69.ReadLine()) '132
        sLine_setAppFile133 = CBool(sr69.ReadLine()) '133
        sLine_setAppFile134 = CBool(sr69.ReadLine()) '134
        sLine_setAppFile135 = CBool(sr69.ReadLine()) '135
        sLine_setAppFile136 = CBool(sr69.ReadLine()) '136
        sLine_setAppFile137 = CBool(sr69.ReadLine()) '137
        sLine_setAppFile138 = CBool(sr69.ReadLine()) '138
        sLine_setAppFile139 = CBool(sr69.ReadLine()) '139
        sLine_setAppFile140 = sr69.ReadLine() '140
        sLine_setAppFile141 = CBool(sr69.ReadLine()) '141
        sLine_setAppFile142 = CBool(sr69.ReadLine()) '142
        sLine_setAppFile143 = CBool(sr69.ReadLine()) '143
        sLine_setAppFile144 = CBool(sr69.ReadLine()) '144
        sLine_setAppFile145 = CBool(sr69.ReadLine()) '145
        sLine_setAppFile146 = CBool(sr69.ReadLine()) '146
        sLine_setAppFile147 = CBool(sr69.ReadLine()) '147
        sLine_setAppFile148 = CBool(sr69.ReadLine()) '148
        sLine_setAppFile149 = sr69.ReadLine() '149
        sLine_setAppFile150 = sr69.ReadLine() '150
        sLine_setAppFile151 = sr69.ReadLine() '151 Passwort
        sLine_setAppFile152 = CInt(sr69.ReadLine()) '152 Überprüfungsintervall in Stunden, 1=60min
        sLine_setAppFile153 = CBool(sr69.ReadLine()) '153 Webserverxx
        sLine_setAppFile154 = CBool(sr69.ReadLine()) '154 Webserverxx
        sLine_setAppFile155 = sr69.ReadLine() '155 Webserverxx
        sLine_setAppFile156 = sr69.ReadLine() '156 Webserverxx
        sLine_setAppFile157 = sr69.ReadLine() '157 Webserverxx
        sLine_setAppFile158 = sr69.ReadLine() '158 Webserverxx
        sLine_setAppFile159 = CBool(sr69.ReadLine()) '159 Webserverxx
        sLine_setAppFile160 = CBool(sr69.ReadLine()) '160 Grafik
        sLine_setAppFile161 = sr69.ReadLine() '161  

        ' The reader is closed only after all 161 lines are consumed.
        sr69.Close()

#End Region

        'Start Dienstplan und DienstNamen füllen
        ComboBox8.Items.Add(sLine_setAppFile31)
        ComboBox8.Items.Add(sLine_setAppFile32)
        ComboBox8.Items.Add(sLine_setAppFile33)
        ComboBox8.Items.Add(sLine_setAppFile34)
        ComboBox8.Items.Add(sLine_setAppFile35)
        ComboBox8.Items.Add(sLine_setAppFile36)
        ComboBox8.Items.Add(sLine_setAppFile37)
        ComboBox8.Items.Add(sLine_setAppFile38)
        ComboBox8.Items.Add(sLine_setAppFile39)
        ComboBox8.Items.Add(sLine_setAppFile40)
        ComboBox8.Items.Add(sLine_setAppFile41)
        ComboBox8.Items.Add(sLine_setAppFile42)
        ComboBox8.Items.Add(sLine_setAppFile43)
        ComboBox8.Items.Add(sLine_setAppFile44)
        ComboBox8.Items.Add(sLine_setAppFile45)
        ComboBox8.Items.Add(sLine_setAppFile46)
        ComboBox8.Items.Add(sLine_setAppFile47)
        ComboBox8.Items.Add(sLine_setAppFile48)
        ComboBox8.Items.Add(sLine_setAppFile49)
        ComboBox8.Items.Add(sLine_setAppFile50)

        'Webserver 
        CheckBoxWebserverEx.Checked = sLine_setAppFile153
        CheckBox6.Checked = sLine_setAppFile154
        ComboBox6.Text = sLine_setAppFile155
        ComboBox9.Text = sLine_setAppFile157
        ' Assigned after the item list is filled, for the reason noted above.
        ComboBox8.Text = sLine_setAppFile158
        CheckBox7.Checked = sLine_setAppFile159
        CheckBox8.Checked = sLine_setAppFile160
        ' Without a chosen folder (#161 empty) the log is archived in ArchivRoot.
        Label138.Text = If(sLine_setAppFile161 = "", ArchivRoot, sLine_setAppFile161)

        ComboBox7.Text = (sLine_setAppFile156)

        ' Convert.ToBoolean accepts "True" or "False" in any letter case and throws
        ' FormatException on other text.
        CheckBox1.Checked = Convert.ToBoolean(sLine_setAppFile11.ToString) 'Neustart True/False 
        CheckBox2.Checked = Convert.ToBoolean(sLine_setAppFile12.ToString) 'Dienstüberwachung True/False 
        ' The stored value is divided by 1000, so 30000 shows as 30 and 1500 shows as 1.5 (with
        ' the current culture's decimal separator).
        ComboBox1.Text = (sLine_setAppFile13 / 1000)

        ' 3600000 ms is one hour, so a stored 7200000 shows as 2 and 1800000 shows as 0.5.
        ComboBox5.Text = (sLine_setAppFile152 / 3600000) ' Normal eingestellter Wert 1 Stunde (Alt Intervall) - Neu eingestellter Wert (bsp. 2 Stunden) = 1 Stunde (normaler Wert übig, abziehen + alt Intervall)

        MoCheck.Checked = Convert.ToBoolean(sLine_setAppFile14.ToString)
        DiCheck.Checked = Convert.ToBoolean(sLine_setAppFile15.ToString)
        MiCheck.Checked = Convert.ToBoolean(sLine_setAppFile16.ToString)
        DoCheck.Checked = Convert.ToBoolean(sLine_setAppFile17.ToString)
        FrCheck.Checked = Convert.ToBoolean(sLine_setAppFile18.ToString)
        SaCheck.Checked = Convert.ToBoolean(sLine_setAppFile19.ToString)
        SoCheck.Checked = Convert.ToBoolean(sLine_setAppFile20.ToString) 'Restart Checkliste True/False 

        TextBoxUsername.Text = sLine_setAppFile21
        TextBoxPassword.Text = sLine_setAppFile22
        TextBoxAbsender.Text = sLine_setAppFile23
        TextBoxForm.Text = sLine_setAppFile24
        TextBoxBetreff.Text = sLine_setAppFile25
        TextBoxNachrichtentext.Text = sLine_setAppFile26
        TextBoxEmailserver.Text = sLine_setAppFile27
        TextBoxPort.Text = sLine_setAppFile28
        TextBoxTimeout.Text = sLine_setAppFile29
        ComboBoxPriority.Text = sLine_setAppFile30
        TextBox1.Text = sLine_setAppFile52.ToString 'Normal eingestellter Wert 1 Stunde (Alt Intervall) - Neu eingestellter Wert (bsp. 2 Stunden) = 1 Stunde (normaler Wert übrig, abziehen + alt Intervall)


        'ComboBox Email Dienste füllen
        ListBox1.Items.Add(sLine_setAppFile31)
        ' The same 20 names as ComboBox8, so LabelCount below counts these entries, empty lines
        ' included.
        ListBox1.Items.Add(sLine_setAppFile32)
        ListBox1.Items.Add(sLine_setAppFile33)
        ListBox1.Items.Add(sLine_setAppFile34)
        ListBox1.Items.Add(sLine_setAppFile35)
        ListBox1.Items.Add(sLine_setAppFile36)
        ListBox1.Items.Add(sLine_setAppFile37)
        ListBox1.Items.Add(sLine_setAppFile38)
        ListBox1.Items.Add(sLine_setAppFile39)
        ListBox1.Items.Add(sLine_setAppFile40)
        ListBox1.Items.Add(sLine_setAppFile41)
        ListBox1.Items.Add(sLine_setAppFile42)
        ListBox1.Items.Add(sLine_setAppFile43)
        ListBox1.Items.Add(sLine_setAppFile44)
        ListBox1.Items.Add(sLine_setAppFile45)
        ListBox1.Items.Add(sLine_setAppFile46)
        ListBox1.Items.Add(sLine_setAppFile47)
        ListBox1.Items.Add(sLine_setAppFile48)
        ListBox1.Items.Add(sLine_setAppFile49)
        ListBox1.Items.Add(sLine_setAppFile50)


        ' CheckBox3 must be set before its color and tooltip are chosen from its state further
        ' down.
        CheckBox3.Checked = Convert.ToBoolean(sLine_setAppFile51.ToString) 'EmailGesamt True/False

        ' CheckBox6 enables ComboBox6 and highlights Panel3. When it is unchecked, both are turned
        ' off again.
        If CheckBox6.Checked = True Then 'Webserverxx
            ComboBox6.Enabled = True
            Panel3.BackColor = Color.LemonChiffon
        Else
            ComboBox6.Enabled = False
            Panel3.BackColor = Color.Transparent
        End If

        ' CheckBox7 controls two combo boxes and Panel6 together.
        If CheckBox7.Checked = True Then 'Webserverxx Anmeldung
            ComboBox8.Enabled = True
            ComboBox9.Enabled = True
            Panel6.BackColor = Color.LemonChiffon
        Else
            ComboBox8.Enabled = False
            ComboBox9.Enabled = False
            Panel6.BackColor = Color.Transparent
        End If

        ' CheckBox8 controls the label showing the archive folder and Button63.
        If CheckBox8.Checked = True Then 'Grafik Anzeige mit Zeitstempel im Titel
            Panel7.BackColor = Color.PaleGreen
            Label138.Enabled = True
            Button63.Enabled = True
        Else
            Panel7.BackColor = Color.Transparent
            Label138.Enabled = False
            Button63.Enabled = False
        End If


        ' Red text and a warning tooltip whenever overall mail notification is off.
        If CheckBox3.Checked <> True Then
            CheckBox3.ForeColor = Color.Red
            ToolTip1.SetToolTip(CheckBox3, "Achtung: Emailbenachrichtigung nicht aktiviert. Keinen Versand!")
        Else
            CheckBox3.ForeColor = Color.Black
            ToolTip1.SetToolTip(CheckBox3, "Emailbenachrichtigung für alle überwachte Objekte sind aktiviert.")
        End If
        ' Counts whatever ListBox1 holds after the additions above.
        LabelCount.Text = ListBox1.Items.Count.ToString

        CheckBoxBenutzer.Checked = Convert.ToBoolean(sLine_setAppFile148.ToString)
        ComboBox4.Text = sLine_setAppFile149
        TextBox2.Text = sLine_setAppFile150
        Dim sPassword As String = SimpleCrypt(sLine_setAppFile151)
        TextBox3.Text = sPassword

        'Labelname für Sysmoninfo füllen
        LabelCPUName.Text = CurrentMaschineName
        ' These labels come from values set outside this method.
        LabelDomänName.Text = DomainName
        LabelBenutzername.Text = CurrentUserName

        'Dienststatus in Label 
        'Dienst ob installiert Button sperren oder aktivieren
        Dim scs As New ServiceProcess.ServiceController
        ' Walks every installed service and compares display names, not service names.
        For Each scs In ServiceProcess.ServiceController.GetServices

            ' An exact, case-sensitive match on the display name. The first match ends the loop.
            If scs.DisplayName = "PriviRaService" Then
                Button1.Enabled = False
                Button2.Enabled = True
                Label4.Text = scs.Status.ToString

                ' For each of the three settled states, Start, Stop and Pause are set so that only
                ' meaningful transitions are clickable. For example, Running allows only Stop and
                ' Pause.
                If scs.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    'ServiceProcess.ServiceControllerStatus.Running 4 =Dienst wird ausgeführt
                    Button3.Enabled = False 'Start
                    Button4.Enabled = True 'Stop
                    Button5.Enabled = True 'Pause
                End If
                ' When paused, Pause stays enabled along with Start.
                If scs.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    'ServiceProcess.ServiceControllerStatus.Paused 7 =Dienst wurde unterbrochen
                    Button3.Enabled = True 'Start
                    Button4.Enabled = False 'Stop
                    Button5.Enabled = True 'Pause
                End If
                ' When stopped, only Start is enabled.
                If scs.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    'ServiceProcess.ServiceControllerStatus.Stopped 1 =Dienst ist beendet
                    Button3.Enabled = True 'Start
                    Button4.Enabled = False 'Stop
                    Button5.Enabled = False 'Pause
                End If

                'ServiceProcess.ServiceControllerStatus.PausePending 6 =Dienst wird unterbrochen
                'ServiceProcess.ServiceControllerStatus.StartPending 2 =Dienst wird gestartet 
                'ServiceProcess.ServiceControllerStatus.StopPending 3 =Dienst wird beendet

                Exit For

            Else

                ' Runs for every non-matching service before a match, resetting the buttons. If no
                ' service matches, the last reset stays and the label shows "Nicht installiert".
                ' If a match comes later, its branch overrides Button1, Button2 and Label4, but
                ' for pending states Button3 to Button5 keep the False set here.
                Button1.Enabled = True
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = False
                Button5.Enabled = False
                Label4.Text = "Nicht installiert"
            End If

        Next


        'ServiceStart Tag CheckBox Checked True aktivieren, False deaktivieren
        If CheckBox1.Checked = True Then
            ' The weekday restart checkboxes can only be changed while CheckBox1 is checked.
            MoCheck.Enabled = True
            DiCheck.Enabled = True
            MiCheck.Enabled = True
            DoCheck.Enabled = True
            FrCheck.Enabled = True
            SaCheck.Enabled = True
            SoCheck.Enabled = True
        Else
            MoCheck.Enabled = False
            DiCheck.Enabled = False
            MiCheck.Enabled = False
            DoCheck.Enabled = False
            FrCheck.Enabled = False
            SaCheck.Enabled = False
            SoCheck.Enabled = False

        End If

        'ServiceStatus nach dem Start Symbol im Label anzeigen
        Call priviraService_status()

        ' The status string is read after priviraService_status returns. Any value other than
        ' these four leaves PictureBox1 unchanged.
        If priviraDienst_gestartet_status = "gestartet" Then
            PictureBox1.BackgroundImage = My.Resources.priviraico_ok_ball_png 'Dienst wird ausgeführt
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst läuft...ok.")
        ElseIf priviraDienst_gestartet_status = "pausiert" Then
            ' Paused and stopped share the same icon and differ only in the tooltip.
            PictureBox1.BackgroundImage = My.Resources.priviraico_cancel_ballon_png 'Dienst wurde unterbrochen
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst pausiert!")
        ElseIf priviraDienst_gestartet_status = "angehalten" Then
            PictureBox1.BackgroundImage = My.Resources.priviraico_cancel_ballon_png 'Dienst ist beendet
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst angehalten!")
        ElseIf priviraDienst_gestartet_status = "nicht_installiert" Then
            ' A grey icon marks the uninstalled case.
            PictureBox1.BackgroundImage = My.Resources.priviraico_grau_png
            ToolTip1.SetToolTip(PictureBox1, "Überwachungsdienst nicht installiert!")
        End If

    End Sub 'close form load


End Class
