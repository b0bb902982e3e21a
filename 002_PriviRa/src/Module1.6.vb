' Rebuilds the seven static HTML pages of the web manager under sWebRoot from the stored settings
' and a few live system values. html_code_write works in a single pass. It first reads the ten
' service flags from sFileAppSet and writes the start page. It then builds the services, files,
' folders, drives, network devices, FileWatcher and hardware pages in that order. For each page it
' reads that page's settings file line by line, appends one paragraph per line to a module-level
' string and overwrites the page file. The refresh meta tag and the version footer are computed
' once near the top and reused by every page.
Imports System.IO

Partial Module Module1


    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from module-level settings variables
    ''' and from files, and all output goes to the page files and to the module-level web_code_*
    ''' strings, which keep the last generated markup after the call. Each page is written as soon
    ''' as it is complete. An exception thrown outside the Try blocks therefore leaves the earlier
    ''' pages updated and the later ones as they were. Every page repeats the same navigation bar
    ''' and style block, so adding a page or renaming a file means editing every template.
    ''' </summary>
    Public Sub html_code_write()
        ' The pages show the saved settings, not the values read when a window was loaded.
        appset_read()
        ' Progress is shown by setting fixed steps on frmEinstellung.ProgressBar3, from 10 here to
        ' 100 after the last file is written. The values rise through the method, so a new stage
        ' placed between two existing ones needs a value between its neighbours to keep the bar
        ' moving forward.
        frmEinstellung.ProgressBar3.Value = 10
        If Not File.Exists(sWebRoot & "\index.html") Then
            'Die Datei index.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_dienst_set.html") Then
            'Die Datei html_dienst_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_datei_set.html") Then
            'Die Datei hmtl_datei_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_ordner_set.html") Then
            'Die Datei hmtl_ordner_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_laufwerk_set.html") Then
            'Die Datei html_laufwerk_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_net_set.html") Then
            'Die Datei html_Net_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_hardware_set.html") Then
            'Die Datei html_hardware_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If
        If Not File.Exists(sWebRoot & "\html_filewatcher_set.html") Then
            'Die Datei html_filewatcher_set.html kann nicht gefunden werden. Sie wird neu geschrieben.
        End If

        'Liest die Einstellungen(WebSeiten Code) aus Datei sFileAppSet sFileAppSet ein.
        Dim appReader As New StreamReader(sFileAppSet)

        ' web_refresh keeps the INI value as text, web_refresh_code holds the meta tag built from
        ' it, and web_übersicht_code holds the sentence shown above the log box on the start page.
        ' html_code is reused for every page: each template assignment replaces its content. Only
        ' the start page and the services page then extend it with further appends before it is
        ' written.
        Dim web_refresh, web_refresh_code, web_übersicht_code As String
        Dim html_code As String
        Dim sLine_set12 As String = appReader.ReadLine
        Dim sLine_set121 As String
        Dim sLine_set20 As String = appReader.ReadLine
        Dim sLine_set_31 As String = appReader.ReadLine
        Dim sLine_set_32 As String = appReader.ReadLine
        Dim sLine_set_33 As String = appReader.ReadLine
        Dim sLine_set_34 As String = appReader.ReadLine
        Dim sLine_set_35 As String = appReader.ReadLine
        Dim sLine_set_36 As String = appReader.ReadLine
        Dim sLine_set_37 As String = appReader.ReadLine
        ' The tenth flag is read last even though its variable was declared earlier, and moving
        ' this assignment would pair the wrong line with service 10. If the file has fewer than
        ' ten lines, ReadLine returns Nothing. In a Visual Basic string comparison Nothing never
        ' equals "True", so the missing services are shown as inactive.
        sLine_set121 = appReader.ReadLine
        ' The reader is closed before any page is built, and nothing later in the method reads
        ' sFileAppSet again.
        appReader.Close()

        ' Uhrzeit uses the 24-hour pattern HH:mm, so five past two in the afternoon appears as
        ' 14:05. It is taken once, so every sentence built in this run shows the same time even if
        ' generation crosses a minute boundary.
        Uhrzeit = Format(Date.Now, "HH:mm")

        ' The footer depends only on MyVersion being exactly "Voll". That value gives a small
        ' paragraph containing web_version; any other value gives Web_Demo_Text. The result, kept
        ' in web_demo_voll_version, is placed before </body> on every page written below.
        If MyVersion = "Voll" Then
            web_demo_voll_version = vbNewLine & "<p class=""Stil13"">PriviRa<span class=""Stil12"">2</span> " & web_version & "</p>"
        Else
            web_demo_voll_version = vbNewLine & Web_Demo_Text

        End If

        ' The log lines for the start page come from a copy. sFileLogSet is copied over
        ' sFileACSLog_Set_tmp, replacing any older copy because the overwrite argument is True,
        ' and WebLogCode is then given the path of the copy rather than the original file.
        If File.Exists(sFileLogSet) Then
            File.Copy(sFileLogSet, sFileACSLog_Set_tmp, True)
            WebLogCode(sFileACSLog_Set_tmp)
        Else
            ' falls Protokoll Datei nicht vorhanden ist.
            web_log_zeilen_code = vbNewLine & "PriviRaWebService: Achtung, Protokolldatei nicht vorhanden und kann im Webmanager nicht angezeigt werden. Starten Sie PriviRaService und ACSysmmonWebService neu (Dienst Beenden/Starten)."
            ' When the log file is missing, the start page text and a new log entry carry the same
            ' warning. The entry has the layout timestamp;message, with the timestamp formatted by
            ' the current culture's default DateTime conversion.
            SaveLogFile(sFileLogSet, System.DateTime.Now & ";" & "PriviRaWebService: Achtung, Protokolldatei nicht vorhanden und kann im Webmanager nicht angezeigt werden. Starten Sie PriviRaService und ACSysmmonWebService neu (Dienst Beenden/Starten).")
        End If

        ' Neu Version Bescheide geben, ob unterstützt oder nicht
        If MyVersion = "Voll" Then
            web_demo_voll_version = vbNewLine & "<p class=""Stil13"">PriviRa<span class=""Stil12"">2</span> " & web_version & "</p>"
        Else
            web_demo_voll_version = vbNewLine & Web_Demo_Text

        End If

        ' Status Webpage Refresh abrufen
        web_refresh = ini.ReadString("GENERAL", "refresh", "30")

        ' In Festgelegten Zeitabständen (Sekunden) wird Webpage Aktuallisiert.
        If web_refresh = "0" Then
            ' A stored refresh value of "0" turns automatic reloading off by leaving the head
            ' without a meta refresh tag. The value is compared as text, so "00" does not count as
            ' zero and would be emitted as an interval.
            web_refresh_code = ""
        Else
            ' Any other value is placed unquoted into the content attribute. The default 30 gives
            ' <meta http-equiv="refresh" content=30 >, and browsers then reload the page every 30
            ' seconds. The pages are static files, so a reload shows new figures only after this
            ' method has run again. The tag follows <head> directly on all seven pages.
            web_refresh_code = vbNewLine & "<meta http-equiv=""refresh"" content=" & web_refresh & " >"
        End If

        ' neu 27.03.2015
        If sLine_setAppFile154 = True Then
            ' The overview text has four variants. sLine_setAppFile154 adds the daily send
            ' time sLine_setAppFile155 for all recipients. sLine_setAppFile159 adds the single
            ' recipient sLine_setAppFile158 with its own time sLine_setAppFile157. With both
            ' off, only the current time is shown, as in "PriviRaService Protokoll | Aktuelle
            ' Uhrzeit: 14:05".
            If sLine_setAppFile159 = False Then
                web_übersicht_code = "PriviRaService Protokoll. Das Systemprotokoll wird immer um " & sLine_setAppFile155 & " Uhr an alle Empfänger versendet | Aktuelle Uhrzeit: " & Uhrzeit
            Else
                web_übersicht_code = "PriviRaService Protokoll. Das Systemprotokoll wird immer um " & sLine_setAppFile155 & " Uhr an alle Empfänger versendet und an einem Empfänger (" & sLine_setAppFile158 & ") immer um " & sLine_setAppFile157 & " Uhr. | Aktuelle Uhrzeit: " & Uhrzeit
            End If
        Else
            If sLine_setAppFile159 = False Then
                web_übersicht_code = "PriviRaService Protokoll | Aktuelle Uhrzeit: " & Uhrzeit
            Else
                web_übersicht_code = "PriviRaService Protokoll. Das Systemprotokoll wird immer um " & sLine_setAppFile157 & " Uhr an Empfänger (" & sLine_setAppFile158 & ") versendet | Aktuelle Uhrzeit: " & Uhrzeit
            End If
        End If
        ' Dienste Überwachungstatus PriviRaService ermitteln
        If sLine_setAppFile11 = "True" Then
            ' sLine_setAppFile11, sLine_setAppFile12 and sLine_setAppFile51 are compared with the
            ' text "True", while sLine_setAppFile153 and sLine_setAppFile154 are compared with the
            ' Boolean True. In each pair the two strings differ only in the checked attribute, so
            ' the checkbox just mirrors the stored setting. The form around it has an empty action
            ' and no submit control.
            web_überwachung_aktiv_zeile = "  <input name=""priviraservice_aktiv"" type=""checkbox"" id=""priviraservice_aktiv""checked=""checked"" />"
        Else
            web_überwachung_aktiv_zeile = "  <input name=""priviraservice_aktiv"" type=""checkbox"" id=""priviraservice_aktiv"" />"
        End If
        ' Automatischen Starten der überwachten Dienste up/down
        If sLine_setAppFile12 = "True" Then
            ' sLine_setAppFile12 drives the option that restarts monitored services. It is a
            ' different setting from sLine_set12, the first service flag read from sFileAppSet
            ' above, although the names are similar.
            web_Dienste_auto_start_aktiv_zeile = "  <input name=""priviraservice_autostart_aktiv"" type=""checkbox"" id=""priviraservice_aktiv2""checked=""checked"" />"
        Else
            web_Dienste_auto_start_aktiv_zeile = "  <input name=""priviraservice_autostart_aktiv"" type=""checkbox"" id=""priviraservice_aktiv2"" />"
        End If
        ' Emailbenachrichtigungen
        If sLine_setAppFile51 = "True" Then
            ' This mail notification box is the general switch and appears only on the start page.
            ' The per-row mail flags on the other pages are read from their own settings files and
            ' are independent of it.
            web_emailbenachrichtigung = "  <input name=""priviraservice_email_aktiv"" type=""checkbox"" id=""priviraservice_aktiv3""checked=""checked"" />"
        Else
            web_emailbenachrichtigung = "  <input name=""priviraservice_email_aktiv"" type=""checkbox"" id=""priviraservice_aktiv3"" />"
        End If

        ' neu 20.04.2015 Webserverstatus
        If sLine_setAppFile153 = True Then
            ' The external web server state is placed in the same form as the computer name and
            ' the service user printed just after it on the start page.
            web_webserverExtern_aktiv_zeile = "  <input name=""priviraservice_webserver_aktiv"" type=""checkbox"" id=""priviraservice_aktiv4""checked=""checked"" />"
        Else
            web_webserverExtern_aktiv_zeile = "  <input name=""priviraservice_webserver_aktiv"" type=""checkbox"" id=""priviraservice_aktiv4"" />"
        End If
        ' Step 20 marks the end of the preparation. The start page is assembled and written before
        ' the bar reaches 40.
        frmEinstellung.ProgressBar3.Value = 20

        ' Start page template. Its style block defines Stil15 as cyan (#00FFFF), whereas the other
        ' six pages define Stil15 as yellow and use Stil16 for cyan, so the same class name shows
        ' different colours on different pages. Each page carries its own copy of the CSS, so a
        ' colour change has to be repeated in every template.
        html_code =
         "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine &
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine &
         "<head>" &
         web_refresh_code &
         vbNewLine &
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine &
         "<title>PriviRa2 Webmanager</title>" & vbNewLine &
         "<style type=""text/css"">" & vbNewLine &
         "<!--" & vbNewLine &
         "body,td,th {" & vbNewLine &
         vbTab & "color: #00FF00;" & vbNewLine &
         "}" & vbNewLine &
         "body {" & vbNewLine &
         vbTab & "background-color: #000000;" & vbNewLine &
         "}" & vbNewLine &
         ".Stil11 {" & vbNewLine &
         vbTab & "font-size: 24px;" & vbNewLine &
         vbTab & "font-weight: bold;" & vbNewLine &
         "}" & vbNewLine &
         ".Stil12 {color: #FF0000}" & vbNewLine &
         ".Stil13 {" & vbNewLine &
         vbTab & "font-size: 10pt" & vbNewLine &
         "}" & vbNewLine &
         ".Stil14 {color: #FFFFFF}" & vbNewLine &
         ".Stil15 {color: #00FFFF}" & vbNewLine &
         "-->" & vbNewLine &
         "</style></head>" & vbNewLine &
         "<body>" & vbNewLine &
         "<p class=""Stil11""><img src=""../priviraico_sw.jpg"" width=""32"" height=""32"" longdesc=""../priviraico_sw.jpg"" /> PriviRa<span class=""Stil12"">2</span> Server Information</p>" & vbNewLine
        ' Navigation bar with root-relative links such as /html_dienst_set.html. The targets are
        ' the exact file names written below into sWebRoot, so renaming a page file means changing
        ' its link in the other six templates too. Each page's bar lists every page except itself.
        html_code = html_code &
          "<hr />" & vbNewLine &
          "<p><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a>" & "  |  " & _
          "<span class=""Stil15 Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>" & "  |  " & _
          "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>" & "  |  " & _
          "<span class=""Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>" & "  |  " & _
          "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräten (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräten</a></span>" & "  |  " & _
          "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
          "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine

        ' Settings section of the start page; os_version() is called once while the string is
        ' built. sLine_setAppFile152 is divided by 3,600,000, the number of milliseconds in an
        ' hour. A stored 7200000 therefore shows as 2 and 5400000 as 1.5, with the current
        ' culture's decimal separator. The poll interval sLine_setAppFile13 is printed unchanged
        ' followed by ms.
        html_code = html_code &
         "<hr/>" & vbNewLine &
         "<p>PriviRa<span class=""Stil12"">2</span> Server OS Version: <span class=""Stil15"">" & os_version() & "</span></p>" & vbNewLine &
         "<hr />" & vbNewLine &
         "<p>Aktuallisierungsintervall WebSeite in Sekunden: <span class=""Stil15"">" & web_refresh & "</span></p>" & vbNewLine &
          "</form>" & vbNewLine &
         "<form id=""form1"" name=""form1"" method=""post"" action="""">" & vbNewLine &
         "  <label>" & vbNewLine &
         web_webserverExtern_aktiv_zeile & vbNewLine &
         "    Webserver extern aktiviert</label>" & vbNewLine &
         "<p>Rechnername: <span class=""Stil15"">" & Rechnername & "</span></p>" & vbNewLine &
         "<p>Dienst-Benutzer angemeldet: <span class=""Stil15"">" & BenutzeranmeldungStatus_benutzername_domänename & "</span></p>" & vbNewLine &
         "</form>" & vbNewLine &
         "<form id=""form1"" name=""form1"" method=""post"" action="""">" & vbNewLine &
         "  <label>" & vbNewLine &
         web_überwachung_aktiv_zeile & vbNewLine &
         "    Ueberwachungsdienst aktiviert</label>" & vbNewLine &
         "</form>" & vbNewLine &
         "<form id=""form1"" name=""form1"" method=""post"" action="""">" & vbNewLine &
         "  <label>" & vbNewLine &
         web_Dienste_auto_start_aktiv_zeile & vbNewLine &
         "    Ueberwachte Dienste automatisch starten wenn beendet wird</label>" & vbNewLine &
         "</form>" & vbNewLine &
         "<form id=""form1"" name=""form1"" method=""post"" action="""">" & vbNewLine &
         "  <label>" & vbNewLine &
         web_emailbenachrichtigung & vbNewLine &
         "    Emailbenachrichtigung aktiviert</label>" & vbNewLine &
         "</form>" & vbNewLine &
         "<p>Anzahl gleicher Meldungen: <span class=""Stil15"">" & sLine_setAppFile52 & "</span></p>" & vbNewLine &
         "<p>Meldungen zurücksetzen nach: <span class=""Stil15"">" & sLine_setAppFile152 / 3600000 & "</span> h</p>" & vbNewLine &
         "<p>Dienstabfrage - Intervall: <span class=""Stil15"">" & sLine_setAppFile13 & "</span> ms</p>" & vbNewLine &
         "<p>Programmpfad von PriviRa2: <span class=""Stil15"">" & Public_Programm_pfad & "</span></p>" & vbNewLine &
         "<hr />" & vbNewLine &
         "<p>Absender: <span class=""Stil15"">" & sLine_setAppFile23 & "</span> | Form (Anzeigename): <span class=""Stil15"">" & sLine_setAppFile24 & "</span></p>" & vbNewLine &
         "<p>Betreff : " & sLine_setAppFile25 & "</p>" & vbNewLine &
         "<p>Nachrichtentext : " & sLine_setAppFile26 & "</p>" & vbNewLine &
         "<p>Emailserver: <span class=""Stil15"">" & sLine_setAppFile27 & "</span> | Anschluss (Port): <span class=""Stil15"">" & sLine_setAppFile28 & "</span> | TimeOut: <span class=""Stil15"">" & sLine_setAppFile29 & "</span></p>" & vbNewLine &
         "<p>Priorität : <span class=""Stil15"">" & sLine_setAppFile30 & "</span></p>" & vbNewLine &
         "<hr />" & vbNewLine &
         "<p>" & web_übersicht_code & "</p>" & vbNewLine &
         "<textarea name=""log"" cols=""160"" rows=""20"">" &
         "Zeilen Anfang" & web_log_zeilen_code & vbNewLine & "Zeilen Ende" & vbNewLine & _
         "</textarea>" & vbNewLine &
         "<hr />" &
         web_demo_voll_version &
        vbNewLine & _
         "</body>" & vbNewLine &
         "</html>"

        ' The False argument overwrites the page instead of appending to it.
        ' My.Computer.FileSystem.WriteAllText writes UTF-8 by default, which agrees with the
        ' charset declared in each page's meta tag. The same call pattern writes all seven files.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\index.html", html_code, False)
        ' Step 40: the start page is on disk, and the services page comes next.
        frmEinstellung.ProgressBar3.Value = 40

        ' sFileDienstSet lists the monitored service names, one per line. The Nth name is paired
        ' with the Nth flag read from sFileAppSet above. Only the first ten lines are read, so any
        ' further names never appear on the page.
        Dim reader_set As StreamReader = New StreamReader(sFileDienstSet)
        Dim web_Dienst As String = reader_set.ReadLine()
        ' An empty file makes the first ReadLine return Nothing. Slots 1 and 2 then carry a
        ' two-line notice and slots 3 to 10 are cleared. The clearing matters because these
        ' web_code_dienstname variables are module-level and would otherwise still hold markup
        ' from an earlier run.
        If IsNothing(web_Dienst) = True Then
            ' The notice paragraphs use Stil15, which is yellow on the services page.
            web_code_dienstname1 = vbNewLine & "<p class=""Stil15"">Keinen Dienst zur Überwachung hinzugefügt. </p>"
            web_code_dienstname2 = vbNewLine & "<p class=""Stil15"">In den Programmeinstellung können Windows-Dienste zur Überwachung hinzugefügt werden.</p>"
            web_code_dienstname3 = ""
            web_code_dienstname4 = ""
            web_code_dienstname5 = ""
            web_code_dienstname6 = ""
            web_code_dienstname7 = ""
            web_code_dienstname8 = ""
            web_code_dienstname9 = ""
            web_code_dienstname10 = ""
        Else
            ' Dienst1 wird gelesen.
            web_dienstname1 = web_Dienst
            ' Every further ReadLine returns Nothing once the file is used up. With three names in
            ' the file, web_dienstname4 to web_dienstname10 become Nothing. The = "" tests below
            ' treat Nothing like an empty string, so those slots produce no markup.
            web_Dienst = reader_set.ReadLine()
            ' Dienst2 wird gelesen.
            web_dienstname2 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname3 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname4 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname5 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname6 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname7 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname8 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname9 = web_Dienst
            web_Dienst = reader_set.ReadLine()
            web_dienstname10 = web_Dienst


            ' Überwachter Dienst 1 aktiv oder inaktiv
            If sLine_set12 = "True" Then
                ' Slot 1 has no empty-name check because the file's first line had to be
                ' non-Nothing to reach this branch, so a blank first line still yields a
                ' paragraph. Active services (flag "True") get a checked box with the name in the
                ' page's default green. Inactive ones get an unchecked box with the name wrapped
                ' in Stil14, which is white.
                web_code_dienstname1 = vbNewLine & "<p>" & vbNewLine & _
                   "  <input name=""Dienst1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                    web_dienstname1 & "</p>"
            Else
                web_code_dienstname1 = vbNewLine & "<p>" & vbNewLine & _
                   "  <input name=""Dienst1"" type=""checkbox"" value="""" />" & vbNewLine & _
                    "<span class=""Stil14"">" & web_dienstname1 & "</span></p>"

            End If
            ' Step 45 is set after slot 1 only. The other nine slots are built without further
            ' progress updates until 48.
            frmEinstellung.ProgressBar3.Value = 45
            ' Überwachter Dienst 2 aktiv oder inaktiv
            If web_dienstname2 = "" Then
                ' An empty or missing name drops the slot entirely, so gaps in the name list leave
                ' no blank paragraphs. Each later slot is still checked on its own, so a name
                ' after a blank line is still shown.
                web_code_dienstname2 = ""
            Else
                ' Slot 2 uses the second line of sFileAppSet (sLine_set20). The markup pattern is
                ' the same for all ten slots; only the input name, Dienst1 to Dienst10, and the
                ' flag variable change.
                If sLine_set20 = "True" Then
                    web_code_dienstname2 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst2"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname2 & "</p>"
                Else
                    web_code_dienstname2 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst2"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">" & web_dienstname2 & "</span></p>"
                End If
            End If
            If web_dienstname3 = "" Then
                ' Slots 3 to 9 read their flags from sLine_set_31 through sLine_set_37 in order,
                ' so slot 3 pairs with the third line of sFileAppSet and slot 9 with the ninth.
                web_code_dienstname3 = ""
            Else
                ' Überwachter Dienst 3 aktiv oder inaktiv
                If sLine_set_31 = "True" Then
                    ' A flag counts as active only when the line reads exactly "True". Any other
                    ' text, including "False", a blank or a missing line, falls through to the
                    ' unchecked white variant.
                    web_code_dienstname3 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst3"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname3 & "</p>"
                Else
                    web_code_dienstname3 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst3"" type=""checkbox"" value="""" />" & vbNewLine & _
                      "<span class=""Stil14"">" & web_dienstname3 & "</span></p>"
                End If
            End If
            If web_dienstname4 = "" Then
                web_code_dienstname4 = ""
            Else
                ' Überwachter Dienst 4 aktiv oder inaktiv
                If sLine_set_32 = "True" Then
                    ' Slot 4 pairs with sLine_set_32, the fourth line of sFileAppSet.
                    web_code_dienstname4 = vbNewLine & "<p>" & vbNewLine & _
                      "  <input name=""Dienst4"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                       web_dienstname4 & "</p>"
                Else
                    web_code_dienstname4 = vbNewLine & "<p>" & vbNewLine & _
                      "  <input name=""Dienst4"" type=""checkbox"" value="""" />" & vbNewLine & _
                      "<span class=""Stil14"">" & web_dienstname4 & "</span></p>"
                End If
            End If
            If web_dienstname5 = "" Then
                web_code_dienstname5 = ""
            Else
                ' Überwachter Dienst 5 aktiv oder inaktiv
                If sLine_set_33 = "True" Then
                    ' Slot 5 pairs with sLine_set_33, the fifth line of sFileAppSet.
                    web_code_dienstname5 = vbNewLine & "<p>" & vbNewLine & _
                     "  <input name=""Dienst5"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                      web_dienstname5 & "</p>"
                Else
                    web_code_dienstname5 = vbNewLine & "<p>" & vbNewLine & _
                     "  <input name=""Dienst5"" type=""checkbox"" value="""" />" & vbNewLine & _
                      "<span class=""Stil14"">" & web_dienstname5 & "</span></p>"
                End If
            End If
            If web_dienstname6 = "" Then
                web_code_dienstname6 = ""
            Else
                ' Überwachter Dienst 6 aktiv oder inaktiv
                If sLine_set_34 = "True" Then
                    ' Slot 6 pairs with sLine_set_34, the sixth line of sFileAppSet.
                    web_code_dienstname6 = vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Dienst6"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname6 & "</p>"
                Else
                    web_code_dienstname6 = vbNewLine & "<p>" & vbNewLine & _
                      "  <input name=""Dienst6"" type=""checkbox"" value="""" />" & vbNewLine & _
                      "<span class=""Stil14"">" & web_dienstname6 & "</span></p>"
                End If
            End If
            If web_dienstname7 = "" Then
                web_code_dienstname7 = ""
            Else
                ' Überwachter Dienst 7 aktiv oder inaktiv
                If sLine_set_35 = "True" Then
                    ' Slot 7 pairs with sLine_set_35, the seventh line of sFileAppSet.
                    web_code_dienstname7 = vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Dienst7"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname7 & "</p>"
                Else
                    web_code_dienstname7 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst7"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">" & web_dienstname7 & "</span></p>"

                End If
            End If
            If web_dienstname8 = "" Then
                web_code_dienstname8 = ""
            Else
                ' Überwachter Dienst 8 aktiv oder inaktiv
                If sLine_set_36 = "True" Then
                    ' Slot 8 pairs with sLine_set_36, the eighth line of sFileAppSet.
                    web_code_dienstname8 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst8"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                       web_dienstname8 & "</p>"
                Else
                    web_code_dienstname8 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst8"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">" & web_dienstname8 & "</span></p>"
                End If
            End If
            If web_dienstname9 = "" Then
                web_code_dienstname9 = ""
            Else
                ' Überwachter Dienst 9 aktiv oder inaktiv
                If sLine_set_37 = "True" Then
                    ' Slot 9 pairs with sLine_set_37, the ninth line of sFileAppSet.
                    web_code_dienstname9 = vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Dienst9"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname9 & "</p>"
                Else
                    web_code_dienstname9 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst9"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">" & web_dienstname9 & "</span></p>"
                End If
            End If
            If web_dienstname10 = "" Then
                ' Slot 10 pairs with sLine_set121, the tenth line read from sFileAppSet. It is the
                ' last slot; an eleventh service name in the file is never read.
                web_code_dienstname10 = ""
            Else
                ' Überwachter Dienst 10 aktiv oder inaktiv
                If sLine_set121 = "True" Then
                    web_code_dienstname10 = vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Dienst10"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        web_dienstname10 & "</p>"
                Else
                    web_code_dienstname10 = vbNewLine & "<p>" & vbNewLine & _
                       "  <input name=""Dienst10"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">" & web_dienstname10 & "</span></p>"
                End If
            End If
        End If

        ' The reader stays open through the slot construction and is closed here in both branches.
        ' The services template below is built only after all ten slots have been set.
        reader_set.Close()
        ' Step 48: the service slots are ready and the services page is assembled next.
        frmEinstellung.ProgressBar3.Value = 48
        ' Html Dienst.html Code 
        html_code = _
         "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Dienst-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
          ".Stil15 {color: #FFFF00}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""../process64x64_sw.jpg"" width=""31"" height=""30"" longdesc=""../Program Files (x86)/PriviRa/bin/webservice/process64x64_sw.jpg"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Dienste</span></p>" & vbNewLine & _
         "<hr />" & vbNewLine & _
         "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a>  |  <span class=""Stil15 Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span> " & " |  " & _
         "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>" & "  |  " & _
         "<span class=""Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>" & "  |  " & _
         "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräten (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräten</a></span>" & "  |  " & _
         "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
         "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & _
         "<hr/>" & _
         web_code_dienstname1 & web_code_dienstname2 & web_code_dienstname3 & web_code_dienstname4 & web_code_dienstname5 & web_code_dienstname6 & web_code_dienstname7 & web_code_dienstname8 & web_code_dienstname9 & web_code_dienstname10 & _
         vbNewLine & _
         "<hr/>"

        ' The services template is completed by a second append that adds the version footer and
        ' the closing tags. The later list pages put the footer into their single template
        ' expression instead.
        html_code = html_code & _
        web_demo_voll_version & _
        vbNewLine & _
         "</body>" & vbNewLine & _
         "</html>"

        ' The services page is written with the same overwrite and UTF-8 behaviour as the start
        ' page.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_dienst_set.html", html_code, False)
        ' Step 50: the file list follows.
        frmEinstellung.ProgressBar3.Value = 50

        ' Dateinamen lesen, wenn keine Datei hinzugefügt oder zur Überwachung hinzugefügt -> dann Fehlermessage
        web_code_dateiname = ""
        ' Parsing and markup for monitored files run inside one Try whose Catch does nothing. A
        ' row that cannot be converted stops the loop there, the paragraphs appended for earlier
        ' rows are kept, and the page is still written with them.
        Try

            ' When Datei_set does not exist, web_code_dateiname stays empty because it was reset
            ' just above, and the notice further down takes its place.
            If My.Computer.FileSystem.FileExists(Datei_set) Then

                Dim linesdateien() As String
                Dim linedateien As String
                ' Each line of Datei_set describes one file in ten semicolon-separated fields:
                ' path; original size; first warning; second warning; maximum size; remark; error
                ' count; first-warning count; second-warning count; mail flag. A line with fewer
                ' fields raises an IndexOutOfRangeException at the first missing index.
                linesdateien = System.IO.File.ReadAllLines(Datei_set)
                Dim array1 As String()
                Dim originaldateiengroesse As String
                Dim datei_alarm_mail As Boolean
                Dim Creationtime, dateipfad As String
                Dim dateigrössemax As Long
                Dim warning_counter1, warning_counter2, Error_counter As Integer
                Dim Exceptions_interface As String
                Dim warnung1, warnung2 As Long
                Dim dateigroesseaktuell As Double
                Dim color_Orientation As String

                For Each linedateien In linesdateien

                    array1 = Split(linedateien, ";")
                    dateipfad = array1(0)
                    originaldateiengroesse = array1(1)
                    ' Empty warning fields become 0, which the branches below read as "not
                    ' configured". The other numeric fields have no such handling: their text is
                    ' converted implicitly, so an empty or non-numeric value throws
                    ' InvalidCastException and ends the list at that row.
                    If array1(2) = "" Then
                        warnung1 = 0
                    Else
                        warnung1 = array1(2)
                    End If
                    If array1(3) = "" Then
                        warnung2 = 0
                    Else
                        warnung2 = array1(3)
                    End If

                    dateigrössemax = array1(4)
                    ' Field 5 is kept in Creationtime but printed as the remark (Bemerkung). When
                    ' it is empty, the remark segment is left out of the row.
                    Creationtime = array1(5)

                    Error_counter = array1(6)
                    warning_counter1 = array1(7)
                    warning_counter2 = array1(8)
                    ' The mail flag is converted from text to Boolean. "True" or "False" in any
                    ' letter case converts, and so does a numeric string; any other text throws.
                    datei_alarm_mail = array1(9)

                    ' The current size is read for every row, and a file that no longer exists
                    ' shows 0 kb. Length / 1024 is a Double, so 1536 bytes show as 1.5 kb and
                    ' 1535 bytes as 1.4990234375 kb. The decimal separator follows the current
                    ' culture.
                    Dim dateigroesse As New IO.FileInfo(dateipfad)
                    ' in kb
                    dateigroesseaktuell = If(dateigroesse.Exists, dateigroesse.Length / 1024, 0)

                    ' Rows with the mail flag set are the active ones. They get a checked box, the
                    ' path in orange (Stil17), and the error count in cyan (Stil16) when it is 0
                    ' or red (Stil12) otherwise. color_Orientation already contains its own quote
                    ' characters, so <span class= followed by it yields <span class="Stil12">.
                    If datei_alarm_mail = True Then
                        If Error_counter = 0 Then
                            color_Orientation = """Stil16"""
                            ' Exceptions_interface is the same error count as a ready-made span.
                            ' The two- and three-level layouts embed it, while the maximum-only
                            ' layout builds its span from color_Orientation.
                            Exceptions_interface = "<span class=""Stil16"">Anzahl Fehler: " & Error_counter & "</span>"
                        Else
                            color_Orientation = """Stil12"""
                            Exceptions_interface = "<span class=""Stil12"">Anzahl Fehler: " & Error_counter & "</span>"
                        End If


                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' The warning fields choose the layout. First warning 0 shows only the
                            ' maximum; first warning set with second 0 adds the first warning;
                            ' both set adds both. warnung2 is examined only when warnung1 is
                            ' non-zero, so the fields ;;3000;4096 (first empty, second 3000,
                            ' maximum 4096) show the maximum only and 3000 is not printed.
                            If Creationtime = "" Then
                                web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                       "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                        "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb | <span class=""Stil16"">  </span><span class=" & color_Orientation & "> Anzahl Fehler: " & Error_counter & "</span></p>"
                            Else
                                ' With a remark, the segment Bemerkung: followed by the text is
                                ' placed right after the path, and the rest of the row matches the
                                ' variant without a remark.
                                web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                      "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                      "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & "  kb |<span class=""Stil16""> </span> <span class=" & color_Orientation & "> Anzahl Fehler: " & Error_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist Warning und/oder Alarm
                            If warnung2 = 0 Then
                                If Creationtime = "" Then
                                    ' Two-level layout. The counter span is Stil16 as a whole, and
                                    ' Exceptions_interface nests the error count inside it with
                                    ' its own colour, so only the error count turns red when it is
                                    ' non-zero.
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                           "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                            "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb | <span class=""Stil16"">  </span><span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | " & Exceptions_interface & "</span></p>"
                                Else
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                           "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                              "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & "  kb |<span class=""Stil16""> </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | " & Exceptions_interface & "</span></p>"
                                End If
                            Else
                                ' Wenn drei Warnungen eingestellt sind.
                                If Creationtime = "" Then
                                    ' Three-level layout. Both thresholds and both counters are
                                    ' printed in field order, followed by the coloured error
                                    ' count.
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                          "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                           "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb | <span class=""Stil16"">  </span><span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | " & Exceptions_interface & "</span></p>"
                                Else
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                          "  <input name=""Datei1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                             "Datei: <span class=""Stil17"">" & dateipfad & "</span> | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & "  kb |<span class=""Stil16""> </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | " & Exceptions_interface & "</span></p>"
                                End If
                            End If
                        End If

                    Else

                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' Inactive rows (mail flag False) use the same three layouts but with
                            ' an unchecked box and all text in white Stil14. The error count is
                            ' not coloured by its value.
                            If Creationtime = "" Then
                                web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                           "<span class=""Stil14"">Datei: " & dateipfad & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & Error_counter & "</span></p>"
                            Else
                                web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                    "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                   "<span class=""Stil14"">Datei: " & dateipfad & " | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & Error_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist Warning und/oder Alarm
                            If warnung2 = 0 Then
                                If Creationtime = "" Then
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                            "<span class=""Stil14"">Datei: " & dateipfad & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Odnergrösse: " & dateigrössemax & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl Fehler: " & Error_counter & "</span></p>"
                                Else
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                          "<span class=""Stil14"">Datei: " & dateipfad & " | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb | 1.Warnung: " & warnung1 & " kb |<span class=""Stil16""> </span><span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl Fehler: " & Error_counter & "</span></p>"
                                End If
                            Else
                                ' Wenn drei ein Max einstellt ist
                                If Creationtime = "" Then
                                    ' Inactive three-level rows print both warning thresholds and
                                    ' all three counters, all in white.
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                           "<span class=""Stil14"">Datei: " & dateipfad & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Dateigrösse: " & dateigrössemax & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | Anzahl Fehler: " & Error_counter & "</span></p>"
                                Else
                                    web_code_dateiname = web_code_dateiname & vbNewLine & "<p>" & vbNewLine & _
                                           "  <input name=""Datei1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                           "<span class=""Stil14"">Datei: " & dateipfad & " | Bemerkung: " & Creationtime & " | Ursprüngliche Dateigrösse: " & originaldateiengroesse & " kb | Dateigrösse aktuell: " & dateigroesseaktuell & " kb | 1.Warnung: " & warnung1 & "kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) dateigrösse: " & dateigrössemax & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | Anzahl Fehler: " & Error_counter & "</span></p>"
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception

        End Try

        ' Step 55: the file rows are done.
        frmEinstellung.ProgressBar3.Value = 55
        ' The notice replaces the list when the file is missing, has no lines, or fails on its
        ' first line. In all three cases no paragraph was appended.
        If web_code_dateiname = "" Then
            web_code_dateiname = vbNewLine & "<p class=""Stil15"">Keine Dateien zur Überwachung hinzugefügt. </p>" & vbNewLine & _
                      "<p class=""Stil15"">In den Programmeinstellung können Dateien zur Überwachung hinzugefügt werden.</p>"
        End If


        ' Html Dateiname.html Code 
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Datei-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         ".Stil17 {color: #FF9900}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""../windows_datei_sw.jpg"" width=""30"" height=""30"" longdesc=""../windows_datei_sw.jpg"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Dateien</span></p>" & vbNewLine & _
         "<hr />" & vbNewLine & _
         "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a>  |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>" & "  |  " & _
         "<span class=""Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>" & "  |  " & _
         "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräte (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräte</a></span>" & "  |  " & _
         "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
         "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & _
         "<hr/>" & _
        web_code_dateiname & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"

        ' The files page is written; its template also defines Stil16 and Stil17, which the row
        ' markup needs.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_datei_set.html", html_code, False)
        ' Step 60: the folder list follows.
        frmEinstellung.ProgressBar3.Value = 60

        ' Verzeichnisnamen lesen, wenn kein Verzeichnisse zur Überwachung hinzugefügt-> dann Fehlermessage
        Dim verzeichnisname As String

        ' The module-level folder markup is reset so that rows from an earlier run are not
        ' repeated. The Try below swallows conversion errors in the same way as the file list.
        web_code_ordnername = ""

        Try

            If My.Computer.FileSystem.FileExists(sFileOrdnerSet) Then
                Dim lines() As String
                Dim line As String
                ' Each line of sFileOrdnerSet uses the same ten positions as the file list: folder
                ' path; original size; first warning; second warning; size limit; remark; error
                ' count; first-warning count; second-warning count; mail flag.
                lines = System.IO.File.ReadAllLines(sFileOrdnerSet)
                Dim array As String()
                Dim lawalarm As String
                Dim originalodnergroesse As String
                Dim error_counter As Integer
                Dim alarm_mail As Boolean
                Dim verzeichnisgroessegesamt As Long
                Dim warning_counter1, warning_counter2 As Integer
                Dim Exceptions_interface As String
                Dim warnung1, warnung2 As Long
                Dim verzeichnisgroesseaktuell, cpu_nehmen, cpu_nehmen_limit As Long
                Dim color_Orientation As String

                For Each line In lines
                    ' Zeilen verarbeiten

                    array = Split(line, ";")
                    verzeichnisname = array(0)
                    originalodnergroesse = array(1)
                    If array(2) = "" Then
                        warnung1 = 0
                    Else
                        warnung1 = array(2)
                    End If
                    If array(3) = "" Then
                        warnung2 = 0
                    Else
                        warnung2 = array(3)
                    End If
                    ' cpu_nehmen_limit holds field 4, the folder size limit in kb, printed as the
                    ' maximum. lawalarm holds field 5, the remark, which the branches below read
                    ' again directly as array(5).
                    cpu_nehmen_limit = array(4)
                    lawalarm = array(5)
                    error_counter = array(6)
                    warning_counter1 = array(7)
                    warning_counter2 = array(8)
                    alarm_mail = array(9)

                    ' Progress is set inside the loop: 65 for every row and 70 for rows with the
                    ' mail flag. With several folders the bar moves between these two values and
                    ' reaches 75 only after the loop.
                    frmEinstellung.ProgressBar3.Value = 65
                    ' GetDirectorySize is called for every row, active or not, so each page build
                    ' measures every listed folder again.
                    verzeichnisgroessegesamt = GetDirectorySize(verzeichnisname)
                    ' The result of GetDirectorySize is divided by 1024 and rounded by
                    ' CLng, which rounds halves to the even number. For example, 2560
                    ' gives 2.5 and becomes 2, while 3584 gives 3.5 and becomes 4.
                    cpu_nehmen = CLng(verzeichnisgroessegesamt / 1024)

                    ' verzeichnisgroesseaktuell is a Long, so folder sizes appear in whole kb,
                    ' while the current file sizes on the files page keep their fractions.
                    verzeichnisgroesseaktuell = cpu_nehmen
                    ' Active folder rows follow the same checkbox, orange-name and red-or-cyan
                    ' error count rules as the file rows.
                    If alarm_mail = True Then
                        If error_counter = 0 Then
                            color_Orientation = """Stil16"""
                            Exceptions_interface = "<span class=""Stil16"">Anzahl Fehler: " & error_counter & "</span>"
                        Else
                            color_Orientation = """Stil12"""
                            Exceptions_interface = "<span class=""Stil12"">Anzahl Fehler: " & error_counter & "</span>"
                        End If

                        frmEinstellung.ProgressBar3.Value = 70
                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' With warnung1 = 0 only the limit cpu_nehmen_limit is printed,
                            ' whatever the second warning field holds. array(5) decides whether
                            ' the remark segment appears.
                            If array(5) = "" Then
                                web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                     "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                      "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=" & color_Orientation & "> Anzahl Fehler: " & error_counter & "</span></p>"
                            Else
                                web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                    "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                      "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=" & color_Orientation & "> Anzahl Fehler: " & error_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist
                            If warnung2 = 0 Then
                                If array(5) = "" Then
                                    ' Two-level folder layout: the first warning and its counter
                                    ' are added, and the error count is nested through
                                    ' Exceptions_interface.
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                          "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | " & Exceptions_interface & "</span></p>"
                                Else
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                         "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                           "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | " & Exceptions_interface & "</span></p>"
                                End If
                            Else
                                ' Wenn drei Warnungen eingestellt sind.
                                If array(5) = "" Then
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                         "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                           "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | " & Exceptions_interface & "</span></p>"
                                Else

                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Ordner1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                         "Ordner: <span class=""Stil17"">" & verzeichnisname & "</span> | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | " & Exceptions_interface & "</span></p>"

                                End If
                            End If
                        End If

                    Else

                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' Inactive folder rows use an unchecked box and white text throughout,
                            ' and the error count is not coloured.
                            If array(5) = "" Then
                                web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                     "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                       "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | Maximum(Limite) Ordnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & error_counter & "</span></p>"
                            Else
                                web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                      "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                     "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | Maximum(Limite) Ordnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & error_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist
                            If warnung2 = 0 Then
                                If array(5) = "" Then
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                      "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                         "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl Fehler: " & error_counter & "</span></p>"
                                Else
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                      "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                       "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | Maximum(Limite) Odnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl Fehler: " & error_counter & "</span></p>"
                                End If
                            Else
                                ' Wenn drei ein Max einstellt ist
                                If array(5) = "" Then
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                     "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                         "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Ordnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | Anzahl Fehler: " & error_counter & "</span></p>"
                                Else
                                    web_code_ordnername = web_code_ordnername & vbNewLine & "<p>" & vbNewLine & _
                                         "  <input name=""Ordner1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                         "<span class=""Stil14"">Ordner: " & verzeichnisname & " | Bemerkung: " & array(5) & " | Ursprüngliche Ordnergrösse: " & originalodnergroesse & " kb | Ordnergrösse aktuell: " & verzeichnisgroesseaktuell & " kb | 1.Warnung: " & warnung1 & "kb | 2.Warnung: " & warnung2 & " kb | Maximum(Limite) Ordnergrösse: " & cpu_nehmen_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & warning_counter1 & " | Anzahl 2.Warnung: " & warning_counter2 & " | Anzahl Fehler: " & error_counter & "</span></p>"
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' Step 75: the folder rows are done.
        frmEinstellung.ProgressBar3.Value = 75
        ' The folder notice also names network shares, since folder paths in this list may point
        ' to shares.
        If web_code_ordnername = "" Then
            web_code_ordnername = vbNewLine & "<p class=""Stil15"">Keine Ordner oder Netzwerkfreigaben zur Überwachung hinzugefügt. </p>" & vbNewLine & _
                      "<p class=""Stil15"">In den Programmeinstellung können Ordner und Netzwerkfreigaben zur Überwachung hinzugefügt werden.</p>"
        End If
        ' Html Odnername.html Code 
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Ordner-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         ".Stil17 {color: #FF9900}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""../Windows_Ordner24_sw.jpg""" & _
         "width=""28"" height=""28"" longdesc=""../Windows_Ordner24_sw.jpg"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Ordner</span></p>" & vbNewLine & _
         "<hr />" & vbNewLine & _
         "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a>  |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>  |  " & _
         "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräte (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräte</a></span>  |  " & _
        "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
        "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & _
         "<hr/>" & _
        web_code_ordnername & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"

        ' The folders page is written, overwriting the previous version.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_ordner_set.html", html_code, False)

        ' Step 80: the drive list follows.
        frmEinstellung.ProgressBar3.Value = 80

        ' Laufwerknamen lesen, wenn kein Verzeichnisse zur Überwachung hinzugefügt-> dann Fehlermessage
        Dim laufwerkname As String
        ' The module-level drive markup is reset before the rows of sFileLaufwerkSet are appended
        ' again.
        web_code_laufwerk = ""

        Try

            If My.Computer.FileSystem.FileExists(sFileLaufwerkSet) Then
                Dim lines() As String

                Dim line As String
                ' Each line of sFileLaufwerkSet has ten fields: drive name; original free space;
                ' first warning; second warning; minimum free space; remark; error count;
                ' first-warning count; second-warning count; mail flag. Unlike files and folders,
                ' the limit in field 4 is a lower bound, which the page labels as minimal
                ' available space.
                lines = System.IO.File.ReadAllLines(sFileLaufwerkSet)
                Dim array3 As String()
                Dim letzterwerttotal As Double
                Dim err_counter, w_counter_1, w_counter_2 As Integer
                Dim alarm_mail As Boolean
                Dim lawaval_min_limit As Long
                Dim warnung1 As Long
                Dim warnung2 As Long
                Dim LAWavailable As Double
                Dim bemerkung As String
                Dim Exceptions_interface As String
                Dim color_Orientation As String
                Dim originallaufwerkaval As String

                For Each line In lines
                    ' Zeilen verarbeiten
                    array3 = Split(line, ";")
                    ' Laufwerkname auslesen
                    laufwerkname = array3(0)
                    originallaufwerkaval = array3(1)
                    If array3(2) = "" Then
                        warnung1 = 0
                    Else
                        warnung1 = array3(2)
                    End If
                    If array3(3) = "" Then
                        warnung2 = 0
                    Else
                        warnung2 = array3(3)
                    End If


                    lawaval_min_limit = array3(4)
                    ' bemerkung and array3(5) hold the same field. The branches test array3(5) but
                    ' print bemerkung.
                    bemerkung = array3(5)
                    err_counter = array3(6)
                    w_counter_1 = array3(7)
                    w_counter_2 = array3(8)
                    alarm_mail = array3(9)

                    ' Drives are matched by exact string equality with DriveInfo.Name,
                    ' which has the form "C:\". The stored name therefore has to include
                    ' the colon and the backslash. When no drive matches, or the matching
                    ' drive is not ready, the row shows 0 kb.
                    LAWavailable = 0
                    ' All drives of the machine are enumerated again for every row, so the lookup
                    ' costs one full enumeration per listed drive.
                    For Each objDrive As DriveInfo In DriveInfo.GetDrives()
                        If objDrive.Name = laufwerkname Then
                            ' The Console lines write drive details to standard output; the page
                            ' text does not use them.
                            Console.WriteLine("Drive {0}", objDrive.Name)
                            Console.WriteLine("  File type: {0}", objDrive.DriveType)
                            If objDrive.IsReady = True Then

                                Console.WriteLine("  Volume label: {0}", objDrive.VolumeLabel)
                                Console.WriteLine("  File system: {0}", objDrive.DriveFormat)
                                Console.WriteLine(
                                    "  Available space to current user:{0, 15} bytes",
                                    objDrive.AvailableFreeSpace)
                                Console.WriteLine(
                                    "  Total available space:          {0, 15} bytes",
                                    objDrive.TotalFreeSpace)

                                Console.WriteLine(
                                    "  Total size of drive:            {0, 15} bytes ",
                                    objDrive.TotalSize)


                                ' TotalFreeSpace counts all free bytes on the volume, unlike the
                                ' per-user AvailableFreeSpace written to the console just above.
                                ' Dividing by 1024 into a Double turns 10,737,418,240 free bytes
                                ' into 10485760 kb.
                                letzterwerttotal = objDrive.TotalFreeSpace
                                LAWavailable = letzterwerttotal / 1024

                            End If
                        End If
                    Next

                    ' Active drive rows get a checked box, the drive name in orange, and an error
                    ' count in cyan at 0 or red otherwise, as for files and folders.
                    If alarm_mail = True Then
                        If err_counter = 0 Then
                            color_Orientation = """Stil16"""
                            Exceptions_interface = "<span class=""Stil16"">Anzahl Fehler: " & err_counter & "</span>"
                        Else
                            color_Orientation = """Stil12"""
                            Exceptions_interface = "<span class=""Stil12"">Anzahl Fehler: " & err_counter & "</span>"
                        End If

                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' With warnung1 = 0 only the minimum limit is printed. The remark
                            ' segment appears only when field 5 is not empty.
                            If array3(5) = "" Then
                                web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                       "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16""> </span> <span class=" & color_Orientation & "> Anzahl Fehler: " & err_counter & "</span></p>"
                            Else
                                web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                 "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                        "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16"">  </span> <span class=" & color_Orientation & "> Anzahl Fehler: " & err_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist
                            If warnung2 = 0 Then
                                If array3(5) = "" Then
                                    ' Two-level drive layout: the first warning and its counter
                                    ' are added, and the error count is nested through
                                    ' Exceptions_interface.
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                        "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                                "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16""> </span> <span class=""Stil16""> Anzahl 1.Warnung: " & w_counter_1 & " | " & Exceptions_interface & "</span></p>"

                                Else
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & w_counter_1 & " | " & Exceptions_interface & "</span></p>"
                                End If
                            Else
                                ' Wenn drei Warnungen eingestellt sind.
                                If array3(5) = "" Then
                                    ' Three-level drive layout: both warning thresholds and all
                                    ' three counters are printed.
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                        "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16""> </span> <span class=""Stil16""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl 2.Warnung: " & w_counter_2 & " | " & Exceptions_interface & "</span></p>"
                                Else
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                      "  <input name=""Laufwerk1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                     "Laufwerk: <span class=""Stil17"">" & laufwerkname & "</span> | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | 2.Warnung: " & warnung2 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl 2.Warnung: " & w_counter_2 & " | " & Exceptions_interface & "</span></p>"
                                End If
                            End If
                        End If

                    Else

                        'Wenn nur ein Max einstellt ist
                        If warnung1 = 0 Then
                            ' Inactive drive rows get an unchecked box and white text, and the
                            ' error count is not coloured.
                            If array3(5) = "" Then
                                web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                         "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                        "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & err_counter & "</span></p>"
                            Else
                                web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                         "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                      "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |  </span> <span class=""Stil14""> Anzahl Fehler: " & err_counter & "</span></p>"
                            End If
                        Else
                            ' Wenn nur zwei ein Max einstellt ist
                            If warnung2 = 0 Then
                                If array3(5) = "" Then
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                                    "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                        "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl Fehler: " & err_counter & "</span></p>"

                                Else
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                       "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |<span class=""Stil16"">  </span> <span class=""Stil16""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl Fehler: " & err_counter & "</span></p>"
                                End If
                            Else
                                ' Wenn drei Warnungen eingestellt sind.
                                If array3(5) = "" Then
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                        "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & "kb | 2.Warnung: " & warnung2 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl 2.Warnung: " & w_counter_2 & " | Anzahl Fehler: " & err_counter & "</span></p>"
                                Else
                                    web_code_laufwerk = web_code_laufwerk & vbNewLine & "<p>" & vbNewLine & _
                    "  <input name=""Laufwerk1"" type=""checkbox"" value="""" />" & vbNewLine & _
                    "<span class=""Stil14"">Laufwerk: " & laufwerkname & " | Bemerkung: " & bemerkung & " | Ursprüngliche freier Laufwerkspeicher: " & originallaufwerkaval & " kb | freier Laufwerkspeicher aktuell: " & LAWavailable & " kb | 1.Warnung: " & warnung1 & "kb | 2.Warnung: " & warnung2 & " kb | Minimaler(Limite) verfügbarer Laufwerkspeicher: " & lawaval_min_limit & " kb |  </span> <span class=""Stil14""> Anzahl 1.Warnung: " & w_counter_1 & " | Anzahl 2.Warnung: " & w_counter_2 & " | Anzahl Fehler: " & err_counter & "</span></p>"
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' The drive notice appears when the file is missing, is empty, or fails on its first row.
        If web_code_laufwerk = "" Then
            web_code_laufwerk = vbNewLine & "<p class=""Stil15"">Keine Laufwerke zur Überwachung hinzugefügt. </p>" & vbNewLine & _
                     "<p class=""Stil15"">In den Programmeinstellung können Laufwerke zur Überwachung hinzugefügt werden.</p>"

        End If

        ' Html Laufwerkname.html Code
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Laufwerk-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         ".Stil17 {color: #FF9900}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""./icon_drive48sw.jpg"" width=""38"" height=""38"" longdesc=""Laufwerküberwachung"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Laufwerke</span></p>" & vbNewLine & _
         "<hr />" & vbNewLine & _
         "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a>  |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>  |  " & _
         "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräte (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräte</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
         "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & _
         "<hr/>" & _
        web_code_laufwerk & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"

        ' The drives page is written, overwriting the previous version.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_laufwerk_set.html", html_code, False)

        ' Progress stays at 90 while the network, FileWatcher and hardware pages are built, and
        ' reaches 100 only after the last file is written.
        frmEinstellung.ProgressBar3.Value = 90
        ' The module-level network markup is reset before the rows are appended again.
        web_code_net = ""

        Try

            If My.Computer.FileSystem.FileExists(sFileNetzwerkSet) Then
                Dim lines() As String
                Dim line As String
                ' Network rows have six fields in a different order from the size lists: name;
                ' address; remark; timeout in seconds; error count; mail flag.
                lines = System.IO.File.ReadAllLines(sFileNetzwerkSet)
                Dim array4 As String()
                Dim i, Net_timeout_read As Integer
                Dim Networkname, Networkip, Net_Exceptions As String
                Dim Netalarm_mail, color_Orientation As String

                For Each line In lines
                    ' Zeilen verarbeiten

                    array4 = Split(line, ";")
                    Networkname = array4(0)
                    Networkip = array4(1)
                    Net_Exceptions = array4(2)
                    ' Fields 3 and 4 are converted to Integer implicitly. An empty or non-numeric
                    ' value throws and, through the empty Catch, ends the network list at that
                    ' row.
                    Net_timeout_read = array4(3)
                    i = array4(4)
                    Netalarm_mail = array4(5)
                    ' The mail flag is compared as text with "True" rather than converted to
                    ' Boolean, so "1" counts as inactive here.
                    If Netalarm_mail = "True" Then
                        ' i is the error count: 0 gives cyan, any other value red.
                        If i = 0 Then
                            color_Orientation = """Stil16"""
                        Else
                            color_Orientation = """Stil12"""
                        End If
                        ' Four layouts come from two independent checks: an empty address drops
                        ' the address segment, and an empty remark drops the Bemerkung segment.
                        ' For example, the line NAS;;;5;2;True yields a checked row reading NAS |
                        ' TimeOut: 5 sec. | Anzahl Fehler: 2, with the count in red.
                        If Networkip = "" Then
                            If Net_Exceptions = "" Then
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                                  "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                   "<span class=""Stil17"">" & Networkname & "</span> | TimeOut: " & Net_timeout_read & " sec. |<span class=" & color_Orientation & "> Anzahl Fehler: " & i & "</span></p>"

                            Else
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                                 "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                 "<span class=""Stil17"">" & Networkname & "</span> | Bemerkung: " & Net_Exceptions & " | TimeOut: " & Net_timeout_read & " sec. |<span class=" & color_Orientation & "> Anzahl Fehler: " & i & "</span></p>"

                            End If
                        Else
                            If Net_Exceptions = "" Then
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                               "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                "<span class=""Stil17"">" & Networkname & "</span> | " & Networkip & " | TimeOut: " & Net_timeout_read & " sec. |<span class=" & color_Orientation & "> Anzahl Fehler: " & i & "</span></p>"

                            Else
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                               "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                               "<span class=""Stil17"">" & Networkname & "</span> | " & Networkip & " | Bemerkung: " & Net_Exceptions & " | TimeOut: " & Net_timeout_read & " sec. |<span class=" & color_Orientation & "> Anzahl Fehler: " & i & "</span></p>"

                            End If
                        End If
                    Else
                        ' Inactive network rows use the same four layouts with an unchecked box
                        ' and white text.
                        If Networkip = "" Then
                            If Net_Exceptions = "" Then
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                             "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                             "<span class=""Stil14"">" & Networkname & " | TimeOut: " & Net_timeout_read & " sec. | </span> <span class=""Stil14""> Anzahl Fehler: " & i & "</span></p>"
                            Else
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                               "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                  "<span class=""Stil14"">" & Networkname & " | Bemerkung: " & Net_Exceptions & " | TimeOut: " & Net_timeout_read & " sec. | </span> <span class=""Stil14""> Anzahl Fehler: " & i & "</span></p>"
                            End If
                        Else
                            If Net_Exceptions = "" Then
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                             "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                            "<span class=""Stil14"">" & Networkname & " | " & Networkip & " | TimeOut: " & Net_timeout_read & " sec. | </span> <span class=""Stil14""> Anzahl Fehler: " & i & "</span></p>"
                            Else
                                web_code_net = web_code_net & vbNewLine & "<p>" & vbNewLine & _
                               "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                                "<span class=""Stil14"">" & Networkname & " | " & Networkip & " | Bemerkung: " & Net_Exceptions & " | TimeOut: " & Net_timeout_read & " sec. | </span> <span class=""Stil14""> Anzahl Fehler: " & i & "</span></p>"
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' The network notice appears when no network row produced markup.
        If web_code_net = "" Then
            web_code_net = vbNewLine & "<p class=""Stil15"">Keine Netzwerkgeräte zur Überwachung hinzugefügt. </p>" & vbNewLine & _
                     "<p class=""Stil15"">In den Programmeinstellung können Netzwerkgeräte zur Überwachung hinzugefügt werden.</p>"
        End If
        ' Html Netzwerkname.html Code
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Netzwerkgerät-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         ".Stil17 {color: #FF9900}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""./networkicon64sw.jpg"" width=""37"" height=""35"" longdesc=""Netzwerküberwachung"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Netzwerkgeräte</span></p>" _
       & vbNewLine & "<hr />" & vbNewLine & _
       "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a> " _
       & " |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
       "<span class=""Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>  |  " & _
       "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>  |  " & _
       "<span class=""Stil15 Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Hardware</a></span>" & " | " & _
       "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & "<hr/>" _
       & web_code_net & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"
        ' The network page is written, overwriting the previous version.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_net_set.html", html_code, False)

        ' Dateisystem FileWatcher Daten lesen, wenn kein Verzeichnisse zur Überwachung hinzugefügt-> dann Fehlermessage
        web_code_dateisystem = ""

        Try

            If My.Computer.FileSystem.FileExists(sFileDateisystemSet) Then
                Dim lines() As String
                Dim line As String
                ' Each line of sFileDateisystemSet has six fields: folder; include subfolders;
                ' remark; mail alert; event count; notification flag. Fields 1 and 3 are turned
                ' into Ja or Nein for display, while field 5 is converted to Boolean and decides
                ' whether the row is shown as active.
                lines = System.IO.File.ReadAllLines(sFileDateisystemSet)
                Dim array1 As String()
                Dim Dateisystem, Dateisystem_Bemerkung, Unterverzeichnis_included, Dateisystem_Mailalarm As String
                Dim Unterverzeichnis_included_tmp, Dateisystem_Mailalarm_tmp As String
                Dim Exceptions_counter As Integer
                Dim Dateisystembenachrichtigung As Boolean
                Dim color_Orientation As String

                For Each line In lines
                    ' Zeilen verarbeiten

                    array1 = Split(line, ";")
                    Dateisystem = array1(0)
                    Unterverzeichnis_included = array1(1)
                    Dateisystem_Bemerkung = array1(2)
                    Dateisystem_Mailalarm = array1(3)
                    ' The event count is converted to Integer implicitly, and the notification
                    ' flag to Boolean. Either conversion failing ends the list at that row through
                    ' the empty Catch.
                    Exceptions_counter = array1(4)
                    Dateisystembenachrichtigung = array1(5)

                    ' Only the text "True" gives Ja; any other value gives Nein. The same rule
                    ' applies to the mail alert field below.
                    If Unterverzeichnis_included = "True" Then
                        Unterverzeichnis_included_tmp = "Ja"
                    Else
                        Unterverzeichnis_included_tmp = "Nein"
                    End If

                    If Dateisystem_Mailalarm = "True" Then
                        Dateisystem_Mailalarm_tmp = "Ja"
                    Else
                        Dateisystem_Mailalarm_tmp = "Nein"
                    End If

                    ' Active FileWatcher rows get a checked box, the folder in orange, and the
                    ' event count in cyan at 0 or red otherwise.
                    If Dateisystembenachrichtigung = True Then

                        If Exceptions_counter = 0 Then
                            color_Orientation = """Stil16"""
                        Else
                            color_Orientation = """Stil12"""
                        End If

                        ' array1(2) is the remark, the same value as Dateisystem_Bemerkung, and an
                        ' empty value leaves the Bemerkung segment out.
                        If array1(2) = "" Then
                            web_code_dateisystem = web_code_dateisystem & vbNewLine & "<p>" & vbNewLine & _
                              "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                               "<span class=""Stil17"">" & Dateisystem & "</span> | Inkl. Unterverzeichnis: " & Unterverzeichnis_included_tmp & " | Mit E-Mail Benachrichtigung: " & Dateisystem_Mailalarm_tmp & " |<span class=" & color_Orientation & "> Anzahl Ereignisse: " & Exceptions_counter & "</span></p>"

                        Else
                            web_code_dateisystem = web_code_dateisystem & vbNewLine & "<p>" & vbNewLine & _
                              "  <input name=""net1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                               "<span class=""Stil17"">" & Dateisystem & "</span> | Inkl. Unterverzeichnis: " & Unterverzeichnis_included_tmp & " | Bemerkung: " & array1(2) & " | Mit E-Mail Benachrichtigung: " & Dateisystem_Mailalarm_tmp & " |<span class=" & color_Orientation & "> Anzahl Ereignisse: " & Exceptions_counter & "</span></p>"

                        End If
                    Else
                        ' Inactive FileWatcher rows get an unchecked box and white text
                        ' throughout.
                        If array1(2) = "" Then
                            web_code_dateisystem = web_code_dateisystem & vbNewLine & "<p>" & vbNewLine & _
                             "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                             "<span class=""Stil14"">" & Dateisystem & " | Inkl. Unterverzeichnis: " & Unterverzeichnis_included_tmp & " | Mit E-Mail Benachrichtigung: " & Dateisystem_Mailalarm_tmp & " |</span> <span class=""Stil14""> Anzahl Fehler: " & Exceptions_counter & "</span></p>"

                        Else
                            web_code_dateisystem = web_code_dateisystem & vbNewLine & "<p>" & vbNewLine & _
                               "  <input name=""net1"" type=""checkbox"" value="""" />" & vbNewLine & _
                              "<span class=""Stil14"">" & Dateisystem & " | Inkl. Unterverzeichnis: " & Unterverzeichnis_included_tmp & " | Bemerkung: " & array1(2) & " | Mit E-Mail Benachrichtigung: " & Dateisystem_Mailalarm_tmp & " |</span> <span class=""Stil14""> Anzahl Fehler: " & Exceptions_counter & "</span></p>"

                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        ' The FileWatcher notice appears when no row produced markup.
        If web_code_dateisystem = "" Then
            web_code_dateisystem = vbNewLine & "<p class=""Stil15"">Keinen Ordner zur Dateisystem FileWatcher Überwachung hinzugefügt. </p>" & vbNewLine & _
                     "<p class=""Stil15"">In den Programmeinstellung können Ordner zur Überwachung hinzugefügt werden.</p>"
        End If
        ' Html FileWatcher.html Code
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Dateisystem-Überwachung (FileWatcher)</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         ".Stil17 {color: #FF9900}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><a href=""https://www.produkt-info.example/index.php?id=14"" title=""FileWatcher Beschreibung""><img src=""../fwatch.jpg"" longdesc=""../fwatch.jpg"" width=""41"" height=""22""></a> PriviRa<span class=""Stil12"">2</span> Server - Mit<span class=""Stil12""> FileWacher überwachte Ordner</span></p>" _
       & vbNewLine & "<hr />" & vbNewLine & _
       "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a> " _
       & " |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
       "<span class=""Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>  |  " & _
       "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>  |  " & _
       "<span class=""Stil15 Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>  |  " & _
       "<span class=""Stil15 Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräte (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräte</a></span>" & "   |  " & _
       "<span class=""Stil15 Stil14""><a href=""/html_hardware_set.html"" title=""Alle Hardware die zur Überwachung hinzugefügt wurden (CPU und RAM)."" class=""Stil14"">Überwachte Hardware</a></span></p>" & vbNewLine & "<hr/>" _
       & web_code_dateisystem & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"
        ' The FileWatcher page is written, overwriting the previous version.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_filewatcher_set.html", html_code, False)


        ' Hardware Informationen Daten lesen
        web_code_hardware = ""
        ' CPU Informationen einfügen
        ' letzte cpu auslasten auslesen
        intCPULoad = GetCPULast()

        Try

            If My.Computer.FileSystem.FileExists(sFileCPUSet) Then
                Dim lines() As String
                Dim line As String
                ' Each line of sFileCPUSet has four fields: load limit in percent; last measured
                ' load; error count; active flag. Every line adds either a row or, when the flag
                ' is not "True", a two-line notice that CPU monitoring is off.
                lines = System.IO.File.ReadAllLines(sFileCPUSet)
                Dim array5 As String()
                Dim CPU_max_load, CPU_Date, CPU_error_counter, cpu_activ As String
                Dim CPU_Color As String


                For Each line In lines
                    ' Zeilen verarbeiten

                    array5 = Split(line, ";")
                    CPU_max_load = array5(0)

                    ' Field 1 is kept in CPU_Date but printed as the load of the last check,
                    ' followed by %.
                    CPU_Date = array5(1)
                    CPU_error_counter = array5(2)
                    cpu_activ = array5(3)

                    ' CPU Status Überwachung aktiv oder inaktiv 
                    If cpu_activ = "True" Then
                        ' The error count stays as text and is compared with "0", so only that
                        ' exact string gives cyan, and "00" would give red.
                        If CPU_error_counter = "0" Then
                            CPU_Color = """Stil16"""
                        Else
                            CPU_Color = """Stil12"""
                        End If
                        web_code_hardware = web_code_hardware & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""cpu1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                            "CPU Auslastung Maximum(Limite): " & array5(0) & "% | CPU Auslastung letzte Abfrage der Überwachung: " & CPU_Date & "% | <span class=" & CPU_Color & ">Anzahl Fehler: " & array5(2) & " </span></p>"


                    Else
                        ' Hardware CPU Überwachung nicht aktiviert.
                        web_code_hardware = web_code_hardware & vbNewLine & "<p class=""Stil15"">CPU Überwachung nicht aktiviert. </p>" & vbNewLine & _
                      "<p class=""Stil15"">In den Programmeinstellung kann CPU Überwachung aktiviert werden.</p>"
                    End If

                Next
            End If
        Catch ex As Exception
        End Try

        ' Freien Arbeitsspeicher (physische Arbeitsspeicher) letzten Aktuellen abrufen.
        web_code_hardware_2 = ""
        ' The result of GetFreeMemory is converted with CInt, which rounds halves to the even
        ' integer: 2046.5 becomes 2046 and 2047.5 becomes 2048. The call sits outside any Try, so
        ' an exception from it leaves the method before the hardware page is written.
        MemoryAktuell_temp = CInt(GetFreeMemory())

        Try

            If My.Computer.FileSystem.FileExists(sFileMemorySet) Then
                Dim lines() As String
                Dim line As String
                ' Each line of sFileMemorySet has four fields: minimum available RAM; value of the
                ' last check; error count; active flag. The pattern is the same as for the CPU
                ' lines, with a notice added for every inactive line.
                lines = System.IO.File.ReadAllLines(sFileMemorySet)
                Dim array6 As String()
                Dim Memoryactiv, Memory_Date, Memory_error_counter, Memory_Last_load As String
                Dim Memory_Color As String
                For Each line In lines
                    ' Zeilen verarbeiten

                    array6 = Split(line, ";")
                    Memory_Last_load = array6(0)
                    Memory_Date = array6(1)
                    Memory_error_counter = array6(2)
                    Memoryactiv = array6(3)

                    ' Memory Überwachung aktiv oder inaktiv 
                    If Memoryactiv = "True" Then
                        If Memory_error_counter = "0" Then
                            Memory_Color = """Stil16"""
                        Else
                            Memory_Color = """Stil12"""
                        End If
                        ' Field 0 is printed as the minimum available RAM and field 1 as the value
                        ' of the last check, both followed by MBytes. The error count is red
                        ' unless it is exactly "0".
                        web_code_hardware_2 = web_code_hardware_2 & vbNewLine & "<p>" & vbNewLine & _
                        "  <input name=""cpu1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                            "RAM verfügbar Minimum(Limite): " & array6(0) & "MBytes | RAM verfügbar der letzte Abfrage von Überwachung: " & Memory_Date & "MBytes | <span class=" & Memory_Color & ">Anzahl Fehler: " & array6(2) & " </span></p>"


                    Else
                        ' Hardware Memory Überwachung nicht aktiviert.
                        web_code_hardware_2 = web_code_hardware_2 & vbNewLine & "<p class=""Stil15"">RAM Überwachung nicht aktiviert. </p>" & vbNewLine & _
                      "<p class=""Stil15"">In den Programmeinstellung kann RAM Überwachung aktiviert werden.</p>"
                    End If

                Next
            End If
        Catch ex As Exception
        End Try

        ' Network Verfügbarkeit Infos lesen

        web_code_hardware_3 = ""
        Try

            If My.Computer.FileSystem.FileExists(sFileConnectSet) Then
                Dim lines() As String
                Dim line As String
                ' Each line of sFileConnectSet has three fields: active flag; error count; mail
                ' flag. Whether a row is shown as monitored is decided by field 2 compared with
                ' "True".
                lines = System.IO.File.ReadAllLines(sFileConnectSet)
                Dim array7 As String()
                Dim NetAvail_activ, NetAvail_error_counter, NetAvail_mail_active As String
                Dim NetAvail_Color As String


                For Each line In lines
                    ' Zeilen verarbeiten

                    array7 = Split(line, ";")
                    NetAvail_activ = array7(0)

                    NetAvail_error_counter = array7(1)
                    NetAvail_mail_active = array7(2)

                    ' Netzwerkverfügbarkeit Überwachung aktiv oder inaktiv 
                    If NetAvail_mail_active = "True" Then
                        If NetAvail_error_counter = "0" Then
                            NetAvail_Color = """Stil16"""
                        Else
                            NetAvail_Color = """Stil12"""
                        End If
                        ' Rechnername is module-level, and the start page already printed its
                        ' earlier value in this run. Assigning it from My.Computer.Name here
                        ' changes only this page and later readers of the variable, not the start
                        ' page already on disk.
                        Rechnername = My.Computer.Name
                        ' Network availability is read live when the page is generated, not taken
                        ' from the settings file. The page therefore shows the state at generation
                        ' time until the next run.
                        ConnectMonAvailable_aktuell = My.Computer.Network.IsAvailable

                        If ConnectMonAvailable_aktuell = True Then
                            web_code_hardware_3 = web_code_hardware_3 & vbNewLine & "<p>" & vbNewLine & _
                            "  <input name=""Connect1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                "Netzwerkverfügbarkeit Überwachung: Netzwerk ist auf dem Rechner " & Rechnername & " verfügbar | <span class=" & NetAvail_Color & ">Anzahl Fehler: " & array7(1) & " </span></p>"

                        Else
                            web_code_hardware_3 = web_code_hardware_3 & vbNewLine & "<p>" & vbNewLine & _
                              "  <input name=""Connect1"" type=""checkbox"" value=""""checked=""checked"" />" & vbNewLine & _
                                  "Netzwerkverfügbarkeit Überwachung: Netzwerk ist auf dem Rechner " & Rechnername & " nicht mehr verfügbar! | <span class=" & NetAvail_Color & ">Anzahl Fehler: " & array7(1) & " </span></p>"
                        End If
                    Else
                        ' Netzwerkverfügbarkeit Überwachung nicht aktiviert.
                        web_code_hardware_3 = web_code_hardware_3 & vbNewLine & "<p class=""Stil15"">Netzwerkverfügbarkeit Überwachung nicht aktiviert. </p>" & vbNewLine & _
                      "<p class=""Stil15"">In den Programmeinstellung kann Netzwerkverfügbarkeit Überwachung aktiviert werden.</p>"
                    End If
                Next
            End If
        Catch ex As Exception
        End Try

        If web_code_hardware = "" And web_code_hardware_2 = "" Then
        End If

        ' Html Hardware.html Code
        html_code = _
            "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbNewLine & _
         "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbNewLine & _
         "<head>" & _
            web_refresh_code & vbNewLine & _
         "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & vbNewLine & _
         "<title>PriviRa2 Webmanager Hardware-Überwachung</title>" & vbNewLine & _
         "<style type=""text/css"">" & vbNewLine & _
         "<!--" & vbNewLine & _
         "body,td,th {" & vbNewLine & _
         vbTab & "color: #00FF00;" & vbNewLine & _
         "}" & vbNewLine & _
         "body {" & vbNewLine & _
         vbTab & "background-color: #000000;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil11 {" & vbNewLine & _
         vbTab & "font-size: 24px;" & vbNewLine & _
         vbTab & "font-weight: bold;" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil12 {color: #FF0000}" & vbNewLine & _
         ".Stil13 {" & vbNewLine & _
         vbTab & "font-size: 10pt" & vbNewLine & _
         "}" & vbNewLine & _
         ".Stil14 {color: #FFFFFF}" & vbNewLine & _
         ".Stil15 {color: #FFFF00}" & vbNewLine & _
         ".Stil16 {color: #00FFFF}" & vbNewLine & _
         "-->" & vbNewLine & _
         "</style></head>" & vbNewLine & _
         "<body>" & vbNewLine & _
         "<p class=""Stil11""><img src=""./icon_chip48sw.jpg"" width=""48"" height=""48"" longdesc=""Hardwareüberwachung"" /> PriviRa<span class=""Stil12"">2</span> Server - Überwachte <span class=""Stil12"">Hardware</span></p>" & vbNewLine & _
         "<hr />" & vbNewLine & _
         "<p><a href=""/index.html"" title=""Allgemeine Informationen von Überwachungsdienst"" class=""Stil14"">Start Seite</a>  |  <span class=""Stil15 Stil14""><a href=""/html_dienst_set.html"" title=""Alle Dienste die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dienste</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_datei_set.html"" title=""Alle Dateien die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Dateien</a></span>  |  " & _
         "<span class=""Stil14""><a href=""/html_ordner_set.html"" title=""Alle Ordner die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Ordner</a></span>  |  " & _
         "<span class=""Stil15 Stil14""><a href=""/html_laufwerk_set.html"" title=""Alle Laufwerke die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Laufwerke</a></span>  |  " & _
    "<span class=""Stil14""><a href=""/html_net_set.html"" title=""Alle Netzwerkgeräte (Server, Router usw.) die zur Überwachung hinzu gefügt wurden."" class=""Stil14"">Überwachte Netzwerkgeräte</a></span>" & " | " & _
    "<span class=""Stil14""><a href=""/html_filewatcher_set.html"" title=""Alle Ordner die zur FileWatcher Überwachung hinzugefügt wurden."" class=""Stil14"">Mit FileWatcher Überwachte Ordner</a></span></p>" & vbNewLine & _
      "<hr/>" & _
     web_code_hardware & vbNewLine & "<hr/>" & web_code_hardware_2 & vbNewLine & "<hr/>" & web_code_hardware_3 & vbNewLine & "<hr/>" & web_demo_voll_version & vbNewLine & "</body>" & vbNewLine & _
         "</html>"
        ' The page joins the CPU, RAM and network-availability parts with horizontal rules. A part
        ' whose settings file is absent contributes an empty string, so two rules end up next to
        ' each other.
        My.Computer.FileSystem.WriteAllText(sWebRoot & "\html_hardware_set.html", html_code, False)
        ' Step 100 marks the end: all seven pages have been written.
        frmEinstellung.ProgressBar3.Value = 100


    End Sub

End Module
