Imports System.IO
Imports System.Net.Mail
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System.ServiceProcess

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the main window from the settings files. It first creates any missing file with
    ''' defaults, then fills the ten service slots and their restart schedules, then applies
    ''' licence, web folder, CPU, memory, network and monitoring-service state. Later blocks read
    ''' what earlier ones wrote, so the order of the blocks matters.
    ''' </summary>
    Private Sub frmMonitoring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' os_version is called once, and its text stays on Label9 for the life of the form. Each
        ' list view below is filled from its own settings path. The counter label beside it shows
        ' how many items that reader added. Items.Count is an Integer, and VB converts it to text
        ' on assignment.
        Label9.Text = os_version()
        Listview_TextRead_Datei(ListView1, Datei_set)
        LabelCount.Text = ListView1.Items.Count
        ' ListView2 to ListView5 follow the same pattern with sFileOrdnerSet, sFileLaufwerkSet,
        ' sFileNetzwerkSet and sFileDateisystemSet. Each counter is read right after its own list
        ' is filled, so it counts only that list.
        Listview_TextRead_Ordner(ListView2, sFileOrdnerSet)
        LabelCount2.Text = ListView2.Items.Count
        Listview_TextRead_Laufwerk(ListView3, sFileLaufwerkSet)
        LabelCount3.Text = ListView3.Items.Count
        Listview_TextRead_Netzwerk(ListView4, sFileNetzwerkSet)
        LabelCount4.Text = ListView4.Items.Count
        Listview_TextRead_Dateisystem(ListView5, sFileDateisystemSet)
        LabelCount5.Text = ListView5.Items.Count
        ' Rechnername is joined into the caption as it stands. An empty value leaves the caption
        ' ending with the colon and a space.
        GroupBox1.Text = "Windows - Dienst - Überwachung auf Rechner: " & Rechnername

        ' These objects only hold the paths. Exists is looked up on first read, in the checks
        ' below, so it reflects the disk at that moment.
        Dim fileDienst As FileInfo = New FileInfo(sFileDienstSet)
        Dim fileApp As FileInfo = New FileInfo(sFileAppSet)
        Dim fileLog As FileInfo = New FileInfo(sFileLogSet)
        Dim fileTaskEv As FileInfo = New FileInfo(sFileTaskman_event)
        Dim fileDatei As FileInfo = New FileInfo(Datei_set)
        Dim fileOrdner As FileInfo = New FileInfo(sFileOrdnerSet)
        Dim fileLaufwerk As FileInfo = New FileInfo(sFileLaufwerkSet)
        Dim fileNetzwerk As FileInfo = New FileInfo(sFileNetzwerkSet)
        Dim fileDateisystem As FileInfo = New FileInfo(sFileDateisystemSet)
        Dim fileCPUSet As FileInfo = New FileInfo(sFileCPUSet)
        Dim fileMemorySt As FileInfo = New FileInfo(sFileMemorySet)
        Dim fileConnectSet As FileInfo = New FileInfo(sFileConnectSet)
        Dim fileUserset As FileInfo = New FileInfo(sFileUserSet)
        ' fileIniSet is first asked for Exists only after the service slots, the licence check and
        ' the caption have been handled. Its answer therefore reflects the disk at that later
        ' point, not at the moment of this constructor.
        Dim fileIniSet As FileInfo = New FileInfo(sFileIni_setting)
        Dim fileKonto As FileInfo = New FileInfo(sFileKonto)

        ' On a first start, each missing file below is created in this order, and each creation
        ' adds one line to the log. The checks do not depend on one another, so a start with only
        ' some files missing creates just those.
        If fileTaskEv.Exists = False Then
            ' The event file starts with a single placeholder line, unlike most files below, which
            ' are left at zero bytes.
            Dim writefileINI As TextWriter = New StreamWriter(sFileTaskman_event)
            writefileINI.WriteLine("Fehlerspeicher leer.")
            writefileINI.Close()
            ' Log lines are timestamp;category;message. CStr(DateTime.Now) follows the current
            ' culture, so the timestamp format differs between machines. A semicolon inside the
            ' message adds an extra field.
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "PriviRa2 Taskmanager Event" & ";" & "Event Datei (" & sFileTaskman_event & ") wurde erstellt.")
            ' After every log write, the log window's list is reloaded from the file and its count
            ' refreshed. frmLog is the default instance, so the first reference creates that form
            ' without showing it.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            ' ToString gives the same digits that the implicit conversion gives for the list
            ' counters at the top. The log window shows the line count of the log file after this
            ' write.
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' Exists on fileKonto is read here for the first time. A file that appeared between the
        ' constructors above and this check counts as present, and the block is skipped.
        If fileKonto.Exists = False Then
            ' A StreamWriter on a missing path creates the file. Closing it at once leaves it zero
            ' bytes long.
            Dim writefileINI As TextWriter = New StreamWriter(sFileKonto)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Konto Datei" & ";" & "Konfigurationsdatei für Benutzerkonto (" & sFileKonto & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' This check runs after the two blocks above, which may already have called SaveLogFile on
        ' this same path. If one of those calls created the log file, Exists now returns True and
        ' this block is skipped. The creation message is then not written.
        If fileLog.Exists = False Then
            ' A StreamWriter on a path replaces any existing content. Here it runs only while the
            ' file is missing, so no earlier log lines can be lost.
            Dim writefileINI As TextWriter = New StreamWriter(sFileLogSet)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Log-Datei" & ";" & "Logdatei (" & sFileLogSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' The user file gets two lines, DomainName first and CurrentUserName second. If either
        ' value is Nothing, WriteLine writes only a line break, so the file still has two lines
        ' and the positions stay fixed.
        If fileUserset.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileUserSet)
            writefileINI.WriteLine(DomainName)
            writefileINI.WriteLine(CurrentUserName)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "User-Datei" & ";" & "User_set Datei (" & sFileUserSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' ListView1 was filled from this same Datei_set path at the top, and it is not refilled in
        ' this method. A file created here changes nothing in that list until the next fill.
        If fileDatei.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(Datei_set)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Datei-Set" & ";" & "Konfigurationsdatei für Dateiüberwachung (" & Datei_set & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' sFileOrdnerSet, sFileLaufwerkSet, sFileNetzwerkSet and sFileDateisystemSet are handled
        ' alike. Each one that is missing becomes a zero-byte file and gets its own log line.
        If fileOrdner.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileOrdnerSet)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Ordner-Set" & ";" & "Konfigurationsdatei für Ordnerüberwachung (" & sFileOrdnerSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        If fileLaufwerk.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileLaufwerkSet)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Laufwerk-Set" & ";" & "Konfigurationsdatei für Laufwerküberwachung (" & sFileLaufwerkSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        If fileNetzwerk.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileNetzwerkSet)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Netzwerk-Set" & ";" & "Konfigurationsdatei für Netzwerküberwachung (" & sFileNetzwerkSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        If fileDateisystem.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileDateisystemSet)
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Netzwerk-Set" & ";" & "Konfigurationsdatei für Dateisystem Überwachung (" & sFileDateisystemSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' The CPU file is seeded with one line, so its four fields exist from the start. The
        ' memory file below gets the identical line.
        If fileCPUSet.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileCPUSet)
            ' Four semicolon-separated fields; the last one is a boolean text.
            writefileINI.WriteLine("0;0;0;False")
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "CPU-Set" & ";" & "Konfigurationsdatei für CPU Überwachung (" & sFileCPUSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If


        If fileMemorySt.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileMemorySet)
            writefileINI.WriteLine("0;0;0;False")
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Memory-Set" & ";" & "Konfigurationsdatei für Arbeitsspeicher Überwachung (" & sFileMemorySet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' The connection file gets three fields instead of four, and its first field is True
        ' rather than 0.
        If fileConnectSet.Exists = False Then
            Dim writefileINI As TextWriter = New StreamWriter(sFileConnectSet)
            writefileINI.WriteLine("True;0;False")
            writefileINI.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Connect-Set" & ";" & "Konfigurationsdatei für Netzwerkverfügbarkeitsüberwachung (" & sFileConnectSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' An empty service list is the result, which the loading further down treats as ten free
        ' slots.
        If fileDienst.Exists = False Then
            ' The writer is opened and closed at once, leaving the service list at zero bytes. The
            ' reader further down then gets Nothing from its first ReadLine and takes the
            ' free-slot branch.
            Dim writeReadFileDienst As TextWriter = New StreamWriter(sFileDienstSet)
            writeReadFileDienst.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Dienst-Konfigurationsdatei" & ";" & "Dienst Konfigurationsdatei (" & sFileDienstSet & ") wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If

        ' The default settings file is written line by line, and every later access addresses it
        ' by position. Inserting or removing any WriteLine here shifts every value after it. The
        ' file comes to 160 lines: ten service flags, assorted settings up to position 57, ten
        ' nine-line restart blocks at positions 58 to 147, and thirteen more lines.
        If fileApp.Exists = False Then
            Dim writeReadFileApp As TextWriter = New StreamWriter(sFileAppSet)
            ' Positions 1 to 10 are the monitoring flags of the ten service slots, all off by
            ' default. On later starts, the Else branch below reads exactly these ten positions
            ' into CheckBoxDienst1 to CheckBoxDienst10, in slot order.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Positions 11 to 22 hold two True flags, the numeric text 180000 at position 13,
            ' seven more True flags and two empty lines. None of these is referenced by name in
            ' this method.
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("180000")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("True")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            ' Positions 23 to 27 are placeholder texts, followed by numeric texts at positions 28
            ' and 29 and a word at position 30. They stay in the file until something overwrites
            ' them.
            writeReadFileApp.WriteLine("Absenderadresse@beispiel.ch")
            writeReadFileApp.WriteLine("MeinAnzeigename")
            writeReadFileApp.WriteLine("MeinBetreff")
            writeReadFileApp.WriteLine("MeinNachrichtentext")
            writeReadFileApp.WriteLine("MeinEmailserver")
            writeReadFileApp.WriteLine("25")
            writeReadFileApp.WriteLine("15000")
            writeReadFileApp.WriteLine("Hoch")
            ' Twenty empty lines fill positions 31 to 50. They keep every later value at a fixed
            ' position even while these settings are unset.
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            ' Positions 51 to 56 hold False, the numeric text 3, False, a text prefix and two
            ' empty lines. The value at position 57 follows and is written verbatim.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("3")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("http://")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("°°°±" & ChrW(&HAD) & "óëòè" & ChrW(&HAD) & "ðèúé" & ChrW(&HAD) & "÷æøï")
            ' Position 58 starts the first of ten restart blocks. Each block has nine lines: a
            ' restart flag, a time text and seven day flags. Slot k's flag sits at position 58 + 9
            ' × (k − 1). For slot 4 that is 58 + 27 = 85, the sLine_setAppFile85 value that fills
            ' CheckBoxRestartDienst4 below.
            writeReadFileApp.WriteLine("False")
            ' Slot 1's time text sits at position 59 and becomes ComboBox1.Text on load. 00:00 is
            ' also the value the free-slot reset writes back, so a reset slot matches a new file.
            writeReadFileApp.WriteLine("00:00")
            ' Positions 60 to 66 are slot 1's seven day flags, in the order of the CheckBoxMo to
            ' CheckBoxSo boxes they fill.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Position 67 begins slot 2's block, right after slot 1's seventh day flag. No
            ' separator line lies between blocks, so each block must keep exactly nine lines.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Position 76 is slot 3's restart flag, read back through sLine_setAppFile76 into
            ' CheckBoxRestartDienst3.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Position 122 is slot 8's time text. Slot 8's block spans positions 121 to 129.
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Position 139 is slot 10's restart flag, the last block start. Its time text and day
            ' flags fill positions 140 to 147.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("00:00")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Position 148 follows the last restart block. Positions 148 to 160 are not referenced
            ' by name anywhere in this method.
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("LocalSystem")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("21600000")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("12:00")
            writeReadFileApp.WriteLine("500")
            writeReadFileApp.WriteLine("12:00")
            writeReadFileApp.WriteLine("")
            writeReadFileApp.WriteLine("False")
            writeReadFileApp.WriteLine("False")
            ' Close flushes the buffered lines, and the file must be complete before appset_read
            ' reads it below. This default path skips app_set_check, which runs only for a file
            ' that already existed.
            writeReadFileApp.Close()
            ' Unlike the other creation messages, this one does not include the file path.
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Programm-Datei" & ";" & "Programm-Datei wurde erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        Else
            ' Runs only when the settings file already existed. A file just written with defaults
            ' skips it.
            app_set_check()
            ' Only the first ten lines are read here. The rest comes from appset_read further
            ' down.
            Dim reader As StreamReader = New StreamReader(sFileAppSet)
            ' The ten flags are read in slot order, from position 1 for CheckBoxDienst1 to
            ' position 10 for CheckBoxDienst10. These are the same positions where the default
            ' writer puts its ten False lines.
            Dim line_dienst1 As String = reader.ReadLine
            Dim line_dienst2 As String = reader.ReadLine
            Dim line_dienst3 As String = reader.ReadLine
            Dim line_dienst4 As String = reader.ReadLine
            Dim line_dienst5 As String = reader.ReadLine
            Dim line_dienst6 As String = reader.ReadLine
            Dim line_dienst7 As String = reader.ReadLine
            Dim line_dienst8 As String = reader.ReadLine
            Dim line_dienst9 As String = reader.ReadLine
            Dim line_dienst10 As String = reader.ReadLine
            ' The reader is closed before appset_read and the Text_Save calls below open the same
            ' file again. A StreamReader opened on a path shares the file for reading only, so a
            ' write needing exclusive access would fail while it stays open.
            reader.Close()
            ' Only the exact text False clears the box. Any other value, including Nothing from a
            ' file shorter than ten lines, checks it. When the file was just created above, this
            ' branch is skipped and the ten boxes keep their designer state.
            If line_dienst1 = "False" Then
                Me.CheckBoxDienst1.Checked = False
            Else
                Me.CheckBoxDienst1.Checked = True
            End If

            If line_dienst2 = "False" Then
                Me.CheckBoxDienst2.Checked = False
            Else
                Me.CheckBoxDienst2.Checked = True
            End If

            If line_dienst3 = "False" Then
                Me.CheckBoxDienst3.Checked = False
            Else
                Me.CheckBoxDienst3.Checked = True
            End If

            If line_dienst4 = "False" Then
                Me.CheckBoxDienst4.Checked = False
            Else
                Me.CheckBoxDienst4.Checked = True
            End If

            If line_dienst5 = "False" Then
                Me.CheckBoxDienst5.Checked = False
            Else
                Me.CheckBoxDienst5.Checked = True
            End If

            If line_dienst6 = "False" Then
                Me.CheckBoxDienst6.Checked = False
            Else
                Me.CheckBoxDienst6.Checked = True
            End If

            If line_dienst7 = "False" Then
                Me.CheckBoxDienst7.Checked = False
            Else
                Me.CheckBoxDienst7.Checked = True
            End If

            If line_dienst8 = "False" Then
                Me.CheckBoxDienst8.Checked = False
            Else
                Me.CheckBoxDienst8.Checked = True
            End If

            If line_dienst9 = "False" Then
                Me.CheckBoxDienst9.Checked = False
            Else
                Me.CheckBoxDienst9.Checked = True
            End If

            If line_dienst10 = "False" Then
                Me.CheckBoxDienst10.Checked = False
            Else
                Me.CheckBoxDienst10.Checked = True
            End If
        End If

        ' appset_read runs on both paths: after the default file was written, or after the first
        ' ten positions were read. The values assigned below come from the file as it stands at
        ' this point.
        appset_read()
        user_set_read()

        ' Slot 1's restart block fills the restart box, the time combo and the seven day boxes
        ' from positions 58 to 66. Each Checked assignment converts the stored value to Boolean,
        ' and the default file holds True or False text here. These values are cleared again below
        ' if slot 1 turns out to be free.
        CheckBoxRestartDienst1.Checked = sLine_setAppFile58
        ' ComboBox1 takes the time text as it stands, which is 00:00 in a default file.
        ComboBox1.Text = sLine_setAppFile59
        CheckBoxMoDienst1.Checked = sLine_setAppFile60
        CheckBoxDiDienst1.Checked = sLine_setAppFile61
        CheckBoxMiDienst1.Checked = sLine_setAppFile62
        CheckBoxDoDienst1.Checked = sLine_setAppFile63
        CheckBoxFrDienst1.Checked = sLine_setAppFile64
        CheckBoxSaDienst1.Checked = sLine_setAppFile65
        CheckBoxSoDienst1.Checked = sLine_setAppFile66

        ' Slot 2 reads positions 67 to 75: 67 is the restart flag, 68 the time and 69 to 75 the
        ' days.
        CheckBoxRestartDienst2.Checked = sLine_setAppFile67
        ComboBox2.Text = sLine_setAppFile68
        CheckBoxMoDienst2.Checked = sLine_setAppFile69
        CheckBoxDiDienst2.Checked = sLine_setAppFile70
        CheckBoxMiDienst2.Checked = sLine_setAppFile71
        CheckBoxDoDienst2.Checked = sLine_setAppFile72
        CheckBoxFrDienst2.Checked = sLine_setAppFile73
        CheckBoxSaDienst2.Checked = sLine_setAppFile74
        CheckBoxSoDienst2.Checked = sLine_setAppFile75

        ' Slot 3 reads positions 76 to 84, nine positions after slot 2's start at 67.
        CheckBoxRestartDienst3.Checked = sLine_setAppFile76
        ComboBox3.Text = sLine_setAppFile77
        CheckBoxMoDienst3.Checked = sLine_setAppFile78
        CheckBoxDiDienst3.Checked = sLine_setAppFile79
        CheckBoxMiDienst3.Checked = sLine_setAppFile80
        CheckBoxDoDienst3.Checked = sLine_setAppFile81
        CheckBoxFrDienst3.Checked = sLine_setAppFile82
        CheckBoxSaDienst3.Checked = sLine_setAppFile83
        CheckBoxSoDienst3.Checked = sLine_setAppFile84

        ' Slot 4 reads positions 85 to 93.
        CheckBoxRestartDienst4.Checked = sLine_setAppFile85
        ComboBox4.Text = sLine_setAppFile86
        CheckBoxMoDienst4.Checked = sLine_setAppFile87
        CheckBoxDiDienst4.Checked = sLine_setAppFile88
        CheckBoxMiDienst4.Checked = sLine_setAppFile89
        CheckBoxDoDienst4.Checked = sLine_setAppFile90
        CheckBoxFrDienst4.Checked = sLine_setAppFile91
        CheckBoxSaDienst4.Checked = sLine_setAppFile92
        CheckBoxSoDienst4.Checked = sLine_setAppFile93

        ' Slot 5 reads positions 94 to 102.
        CheckBoxRestartDienst5.Checked = sLine_setAppFile94
        ComboBox5.Text = sLine_setAppFile95
        CheckBoxMoDienst5.Checked = sLine_setAppFile96
        CheckBoxDiDienst5.Checked = sLine_setAppFile97
        CheckBoxMiDienst5.Checked = sLine_setAppFile98
        CheckBoxDoDienst5.Checked = sLine_setAppFile99
        CheckBoxFrDienst5.Checked = sLine_setAppFile100
        CheckBoxSaDienst5.Checked = sLine_setAppFile101
        CheckBoxSoDienst5.Checked = sLine_setAppFile102

        ' Slot 6 reads positions 103 to 111.
        CheckBoxRestartDienst6.Checked = sLine_setAppFile103
        ComboBox6.Text = sLine_setAppFile104
        CheckBoxMoDienst6.Checked = sLine_setAppFile105
        CheckBoxDiDienst6.Checked = sLine_setAppFile106
        CheckBoxMiDienst6.Checked = sLine_setAppFile107
        CheckBoxDoDienst6.Checked = sLine_setAppFile108
        CheckBoxFrDienst6.Checked = sLine_setAppFile109
        CheckBoxSaDienst6.Checked = sLine_setAppFile110
        CheckBoxSoDienst6.Checked = sLine_setAppFile111

        ' Slot 7 reads positions 112 to 120.
        CheckBoxRestartDienst7.Checked = sLine_setAppFile112
        ComboBox7.Text = sLine_setAppFile113
        CheckBoxMoDienst7.Checked = sLine_setAppFile114
        CheckBoxDiDienst7.Checked = sLine_setAppFile115
        CheckBoxMiDienst7.Checked = sLine_setAppFile116
        CheckBoxDoDienst7.Checked = sLine_setAppFile117
        CheckBoxFrDienst7.Checked = sLine_setAppFile118
        CheckBoxSaDienst7.Checked = sLine_setAppFile119
        CheckBoxSoDienst7.Checked = sLine_setAppFile120

        ' Slot 8 reads positions 121 to 129.
        CheckBoxRestartDienst8.Checked = sLine_setAppFile121
        ComboBox8.Text = sLine_setAppFile122
        CheckBoxMoDienst8.Checked = sLine_setAppFile123
        CheckBoxDiDienst8.Checked = sLine_setAppFile124
        CheckBoxMiDienst8.Checked = sLine_setAppFile125
        CheckBoxDoDienst8.Checked = sLine_setAppFile126
        CheckBoxFrDienst8.Checked = sLine_setAppFile127
        CheckBoxSaDienst8.Checked = sLine_setAppFile128
        CheckBoxSoDienst8.Checked = sLine_setAppFile129

        ' Slot 9 reads positions 130 to 138.
        CheckBoxRestartDienst9.Checked = sLine_setAppFile130
        ComboBox9.Text = sLine_setAppFile131
        CheckBoxMoDienst9.Checked = sLine_setAppFile132
        CheckBoxDiDienst9.Checked = sLine_setAppFile133
        CheckBoxMiDienst9.Checked = sLine_setAppFile134
        CheckBoxDoDienst9.Checked = sLine_setAppFile135
        CheckBoxFrDienst9.Checked = sLine_setAppFile136
        CheckBoxSaDienst9.Checked = sLine_setAppFile137
        CheckBoxSoDienst9.Checked = sLine_setAppFile138

        ' Slot 10 reads positions 139 to 147, the highest position any slot uses.
        CheckBoxRestartDienst10.Checked = sLine_setAppFile139
        ComboBox10.Text = sLine_setAppFile140
        CheckBoxMoDienst10.Checked = sLine_setAppFile141
        CheckBoxDiDienst10.Checked = sLine_setAppFile142
        CheckBoxMiDienst10.Checked = sLine_setAppFile143
        CheckBoxDoDienst10.Checked = sLine_setAppFile144
        CheckBoxFrDienst10.Checked = sLine_setAppFile145
        CheckBoxSaDienst10.Checked = sLine_setAppFile146
        CheckBoxSoDienst10.Checked = sLine_setAppFile147

        'Array Dienst anzeigen
        Dim reader2 As StreamReader = New StreamReader(sFileDienstSet)
        ' The service list holds one display name per line, in slot order. If there is no first
        ' line, as in the zero-byte file created above, all ten slots are treated as free.
        Dim line As String
        ' Only the first line decides between the two branches, and Nothing means the list has no
        ' lines at all. A file whose first line is empty text takes the Else branch instead, and
        ' slot 1 then counts as free in the checks further down.
        line = reader2.ReadLine
        If IsNothing(line) Then
            ' With no names at all, the ten slot checkboxes are disabled, so none can be ticked
            ' for monitoring.
            CheckBoxDienst1.Enabled = False
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst10.Enabled = False

            ' Frei is the marker text that the slot checks further down look for, alongside the
            ' empty string. Setting it here sends every slot into the free branch again below.
            CheckBoxDienst1.Text = "Frei"
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst10.Text = "Frei"

            ' Start, stop and restart are disabled for every slot, since no service is assigned to
            ' act on.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False

            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False

            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False

            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False

            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False

            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False

            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False

            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False

            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False

            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False

            ' Each slot's schedule is cleared in the controls and written back, so the file keeps
            ' no restart plan for a slot without a service.
            CheckBoxRestartDienst1.Checked = False
            ' Each day box is cleared and disabled, so no schedule can be set up for a free slot.
            ' CheckBoxRestartDienst1 itself is only cleared, not disabled.
            CheckBoxMoDienst1.Checked = False
            CheckBoxMoDienst1.Enabled = False
            CheckBoxDiDienst1.Checked = False
            CheckBoxDiDienst1.Enabled = False
            CheckBoxMiDienst1.Checked = False
            CheckBoxMiDienst1.Enabled = False
            CheckBoxDoDienst1.Checked = False
            CheckBoxDoDienst1.Enabled = False
            CheckBoxFrDienst1.Checked = False
            CheckBoxFrDienst1.Enabled = False
            CheckBoxSaDienst1.Checked = False
            CheckBoxSaDienst1.Enabled = False
            CheckBoxSoDienst1.Checked = False
            CheckBoxSoDienst1.Enabled = False
            ' 00:00 matches the time text in a default settings file, so a reset slot looks like
            ' one that was never configured.
            ComboBox1.Text = "00:00"
            ' Text_Save indices here run one below the sLine_setAppFileN numbers used for the same
            ' controls. CheckBoxRestartDienst1 is loaded from sLine_setAppFile58 and saved at
            ' index 57. Slot 1 writes indices 57 to 65, and Checked.ToString gives the same True
            ' or False words the default file uses.
            Text_Save(CheckBoxRestartDienst1.Checked.ToString, sFileAppSet, 57)
            Text_Save(ComboBox1.Text, sFileAppSet, 58)
            Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)
            ' White with an empty tooltip is the look of a slot with no active restart plan. The
            ' colour check near the end sets the same values again after the second appset_read.
            Me.ButtonDienst1.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst1, "")

            CheckBoxRestartDienst2.Checked = False
            CheckBoxMoDienst2.Checked = False
            CheckBoxMoDienst2.Enabled = False
            CheckBoxDiDienst2.Checked = False
            CheckBoxDiDienst2.Enabled = False
            CheckBoxMiDienst2.Checked = False
            CheckBoxMiDienst2.Enabled = False
            CheckBoxDoDienst2.Checked = False
            CheckBoxDoDienst2.Enabled = False
            CheckBoxFrDienst2.Checked = False
            CheckBoxFrDienst2.Enabled = False
            CheckBoxSaDienst2.Checked = False
            CheckBoxSaDienst2.Enabled = False
            CheckBoxSoDienst2.Checked = False
            CheckBoxSoDienst2.Enabled = False
            ComboBox2.Text = "00:00"
            ' Slot 2 is saved at indices 66 to 74, one below the sLine_setAppFile67 to 75 values
            ' that filled these controls.
            Text_Save(CheckBoxRestartDienst2.Checked.ToString, sFileAppSet, 66)
            Text_Save(ComboBox2.Text, sFileAppSet, 67)
            Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)
            Me.ButtonDienst2.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst2, "")

            CheckBoxRestartDienst3.Checked = False
            CheckBoxMoDienst3.Checked = False
            CheckBoxMoDienst3.Enabled = False
            CheckBoxDiDienst3.Checked = False
            CheckBoxDiDienst3.Enabled = False
            CheckBoxMiDienst3.Checked = False
            CheckBoxMiDienst3.Enabled = False
            CheckBoxDoDienst3.Checked = False
            CheckBoxDoDienst3.Enabled = False
            CheckBoxFrDienst3.Checked = False
            CheckBoxFrDienst3.Enabled = False
            CheckBoxSaDienst3.Checked = False
            CheckBoxSaDienst3.Enabled = False
            CheckBoxSoDienst3.Checked = False
            CheckBoxSoDienst3.Enabled = False
            ComboBox3.Text = "00:00"
            ' Slot 3 is saved at indices 75 to 83, nine past slot 2.
            Text_Save(CheckBoxRestartDienst3.Checked.ToString, sFileAppSet, 75)
            Text_Save(ComboBox3.Text, sFileAppSet, 76)
            Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)
            Me.ButtonDienst3.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst3, "")

            CheckBoxRestartDienst4.Checked = False
            CheckBoxMoDienst4.Checked = False
            CheckBoxMoDienst4.Enabled = False
            CheckBoxDiDienst4.Checked = False
            CheckBoxDiDienst4.Enabled = False
            CheckBoxMiDienst4.Checked = False
            CheckBoxMiDienst4.Enabled = False
            CheckBoxDoDienst4.Checked = False
            CheckBoxDoDienst4.Enabled = False
            CheckBoxFrDienst4.Checked = False
            CheckBoxFrDienst4.Enabled = False
            CheckBoxSaDienst4.Checked = False
            CheckBoxSaDienst4.Enabled = False
            CheckBoxSoDienst4.Checked = False
            CheckBoxSoDienst4.Enabled = False
            ComboBox4.Text = "00:00"
            ' Slot 4 is saved at indices 84 to 92.
            Text_Save(CheckBoxRestartDienst4.Checked.ToString, sFileAppSet, 84)
            Text_Save(ComboBox4.Text, sFileAppSet, 85)
            Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)
            Me.ButtonDienst4.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst4, "")

            CheckBoxRestartDienst5.Checked = False
            CheckBoxMoDienst5.Checked = False
            CheckBoxMoDienst5.Enabled = False
            CheckBoxDiDienst5.Checked = False
            CheckBoxDiDienst5.Enabled = False
            CheckBoxMiDienst5.Checked = False
            CheckBoxMiDienst5.Enabled = False
            CheckBoxDoDienst5.Checked = False
            CheckBoxDoDienst5.Enabled = False
            CheckBoxFrDienst5.Checked = False
            CheckBoxFrDienst5.Enabled = False
            CheckBoxSaDienst5.Checked = False
            CheckBoxSaDienst5.Enabled = False
            CheckBoxSoDienst5.Checked = False
            CheckBoxSoDienst5.Enabled = False
            ComboBox5.Text = "00:00"
            ' Slot 5 is saved at indices 93 to 101.
            Text_Save(CheckBoxRestartDienst5.Checked.ToString, sFileAppSet, 93)
            Text_Save(ComboBox5.Text, sFileAppSet, 94)
            Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)
            Me.ButtonDienst5.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst5, "")

            CheckBoxRestartDienst6.Checked = False
            CheckBoxMoDienst6.Checked = False
            CheckBoxMoDienst6.Enabled = False
            CheckBoxDiDienst6.Checked = False
            CheckBoxDiDienst6.Enabled = False
            CheckBoxMiDienst6.Checked = False
            CheckBoxMiDienst6.Enabled = False
            CheckBoxDoDienst6.Checked = False
            CheckBoxDoDienst6.Enabled = False
            CheckBoxFrDienst6.Checked = False
            CheckBoxFrDienst6.Enabled = False
            CheckBoxSaDienst6.Checked = False
            CheckBoxSaDienst6.Enabled = False
            CheckBoxSoDienst6.Checked = False
            CheckBoxSoDienst6.Enabled = False
            ComboBox6.Text = "00:00"
            ' Slot 6 is saved at indices 102 to 110.
            Text_Save(CheckBoxRestartDienst6.Checked.ToString, sFileAppSet, 102)
            Text_Save(ComboBox6.Text, sFileAppSet, 103)
            Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)
            Me.ButtonDienst6.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst6, "")

            CheckBoxRestartDienst7.Checked = False
            CheckBoxMoDienst7.Checked = False
            CheckBoxMoDienst7.Enabled = False
            CheckBoxDiDienst7.Checked = False
            CheckBoxDiDienst7.Enabled = False
            CheckBoxMiDienst7.Checked = False
            CheckBoxMiDienst7.Enabled = False
            CheckBoxDoDienst7.Checked = False
            CheckBoxDoDienst7.Enabled = False
            CheckBoxFrDienst7.Checked = False
            CheckBoxFrDienst7.Enabled = False
            CheckBoxSaDienst7.Checked = False
            CheckBoxSaDienst7.Enabled = False
            CheckBoxSoDienst7.Checked = False
            CheckBoxSoDienst7.Enabled = False
            ComboBox7.Text = "00:00"
            ' Slot 7 is saved at indices 111 to 119.
            Text_Save(CheckBoxRestartDienst7.Checked.ToString, sFileAppSet, 111)
            Text_Save(ComboBox7.Text, sFileAppSet, 112)
            Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)
            Me.ButtonDienst7.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst7, "")

            CheckBoxRestartDienst8.Checked = False
            CheckBoxMoDienst8.Checked = False
            CheckBoxMoDienst8.Enabled = False
            CheckBoxDiDienst8.Checked = False
            CheckBoxDiDienst8.Enabled = False
            CheckBoxMiDienst8.Checked = False
            CheckBoxMiDienst8.Enabled = False
            CheckBoxDoDienst8.Checked = False
            CheckBoxDoDienst8.Enabled = False
            CheckBoxFrDienst8.Checked = False
            CheckBoxFrDienst8.Enabled = False
            CheckBoxSaDienst8.Checked = False
            CheckBoxSaDienst8.Enabled = False
            CheckBoxSoDienst8.Checked = False
            CheckBoxSoDienst8.Enabled = False
            ComboBox8.Text = "00:00"
            ' Slot 8 is saved at indices 120 to 128.
            Text_Save(CheckBoxRestartDienst8.Checked.ToString, sFileAppSet, 120)
            Text_Save(ComboBox8.Text, sFileAppSet, 121)
            Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            Me.ButtonDienst8.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst8, "")

            CheckBoxRestartDienst9.Checked = False
            CheckBoxMoDienst9.Checked = False
            CheckBoxMoDienst9.Enabled = False
            CheckBoxDiDienst9.Checked = False
            CheckBoxDiDienst9.Enabled = False
            CheckBoxMiDienst9.Checked = False
            CheckBoxMiDienst9.Enabled = False
            CheckBoxDoDienst9.Checked = False
            CheckBoxDoDienst9.Enabled = False
            CheckBoxFrDienst9.Checked = False
            CheckBoxFrDienst9.Enabled = False
            CheckBoxSaDienst9.Checked = False
            CheckBoxSaDienst9.Enabled = False
            CheckBoxSoDienst9.Checked = False
            CheckBoxSoDienst9.Enabled = False
            ComboBox9.Text = "00:00"
            ' Slot 9 is saved at indices 129 to 137.
            Text_Save(CheckBoxRestartDienst9.Checked.ToString, sFileAppSet, 129)
            Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            Me.ButtonDienst9.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst9, "")

            CheckBoxRestartDienst10.Checked = False
            CheckBoxMoDienst10.Checked = False
            CheckBoxMoDienst10.Enabled = False
            CheckBoxDiDienst10.Checked = False
            CheckBoxDiDienst10.Enabled = False
            CheckBoxMiDienst10.Checked = False
            CheckBoxMiDienst10.Enabled = False
            CheckBoxDoDienst10.Checked = False
            CheckBoxDoDienst10.Enabled = False
            CheckBoxFrDienst10.Checked = False
            CheckBoxFrDienst10.Enabled = False
            CheckBoxSaDienst10.Checked = False
            CheckBoxSaDienst10.Enabled = False
            CheckBoxSoDienst10.Checked = False
            CheckBoxSoDienst10.Enabled = False
            ComboBox10.Text = "00:00"
            ' Slot 10 is saved at indices 138 to 146. This ends one below sLine_setAppFile147, the
            ' last day flag.
            Text_Save(CheckBoxRestartDienst10.Checked.ToString, sFileAppSet, 138)
            Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            Me.ButtonDienst10.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst10, "")
            ' Re-reads the settings so the sLine_setAppFileN values match the resets just written.
            appset_read()

        Else
            ' Names past the tenth line are ignored. A file with fewer lines leaves the later
            ' slots with empty text, which the checks below treat like Frei.
            CheckBoxDienst1.Text = line
            line = reader2.ReadLine
            CheckBoxDienst2.Text = line
            line = reader2.ReadLine
            CheckBoxDienst3.Text = line
            line = reader2.ReadLine
            CheckBoxDienst4.Text = line
            line = reader2.ReadLine
            CheckBoxDienst5.Text = line
            line = reader2.ReadLine
            CheckBoxDienst6.Text = line
            line = reader2.ReadLine
            CheckBoxDienst7.Text = line
            line = reader2.ReadLine
            CheckBoxDienst8.Text = line
            line = reader2.ReadLine
            CheckBoxDienst9.Text = line
            line = reader2.ReadLine
            CheckBoxDienst10.Text = line
        End If
        ' reader2 stays open through both branches above and is closed only here, after all ten
        ' names have been taken.
        reader2.Close()

        ' sc is the loop variable of every For Each below. Each loop assigns it, in turn, to the
        ' services returned by GetServices.
        Dim sc As New ServiceController

        ' An empty name and the text Frei both mark a free slot. Its controls are disabled, and
        ' its restart schedule is reset and saved on every load. For an empty list this repeats
        ' the reset the block above already wrote.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' A free slot's checkbox is disabled and unchecked. This overrides whatever the first
            ' ten positions of the settings file set earlier in this method.
            CheckBoxDienst1.Enabled = False
            ' Setting Frei turns an empty name into the marker text, so both kinds of free slot
            ' show the same caption afterwards.
            CheckBoxDienst1.Text = "Frei"
            CheckBoxDienst1.Checked = False
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' PictureWarningDienst1 is disabled here, but its Visible state is left as it was.
            PictureWarningDienst1.Enabled = False

            CheckBoxRestartDienst1.Checked = False
            CheckBoxMoDienst1.Checked = False
            CheckBoxMoDienst1.Enabled = False
            CheckBoxDiDienst1.Checked = False
            CheckBoxDiDienst1.Enabled = False
            CheckBoxMiDienst1.Checked = False
            CheckBoxMiDienst1.Enabled = False
            CheckBoxDoDienst1.Checked = False
            CheckBoxDoDienst1.Enabled = False
            CheckBoxFrDienst1.Checked = False
            CheckBoxFrDienst1.Enabled = False
            CheckBoxSaDienst1.Checked = False
            CheckBoxSaDienst1.Enabled = False
            CheckBoxSoDienst1.Checked = False
            CheckBoxSoDienst1.Enabled = False
            ComboBox1.Text = "00:00"
            ' Each free slot makes nine Text_Save calls. With an empty service list, the block
            ' above has already made the same nine writes per slot. That comes to 180 calls for
            ' ten slots on such a load.
            Text_Save(CheckBoxRestartDienst1.Checked.ToString, sFileAppSet, 57)
            Text_Save(ComboBox1.Text, sFileAppSet, 58)
            Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)
            Me.ButtonDienst1.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst1, "")
        Else
            ' This colour is always replaced by the restart-plan check near the end of the method,
            ' with Gray or White.
            Me.ButtonDienst1.BackColor = Color.Gainsboro
            ' Each slot enumerates all local services again. Matching is on the exact display
            ' name, not the service name. If no service matches, the status text, icons and
            ' buttons keep whatever state they had.
            For Each sc In ServiceController.GetServices
                ' String = in VB follows the project's Option Compare setting. Under the default
                ' Binary setting, the display name must match case exactly.
                If sc.DisplayName = CheckBoxDienst1.Text Then
                    ' Shows the enum member name, such as Running or StopPending.
                    GroupBoxDienst1.Text = sc.Status.ToString
                    ' A checked slot is monitored: the OK or warning icon shows the result and the
                    ' cancel icon is hidden. When the slot is unchecked, OK and warning both stay
                    ' hidden and the cancel icon shows instead.
                    If CheckBoxDienst1.Checked = True Then
                        ' Only Running, Stopped and Paused are handled; a pending state changes
                        ' nothing but the status text. The status is the snapshot taken by
                        ' GetServices, so the three checks see the same value and at most one of
                        ' them applies.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' For Running, only the run icon shows and Start is off, since the
                            ' service already runs. Stop and Restart are on, and the OK icon
                            ' replaces the warning.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' In a monitored slot, Stopped raises the warning icon and enables Start.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ' Restart stays enabled in all three handled states. Start is enabled
                            ' only for Stopped, and Stop only for Running.
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' In a monitored slot, Paused also counts as a warning. Start and Stop are
                        ' both off, leaving Restart as the only enabled action.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        PictureCancelDienst1.Visible = False
                    Else
                        ' The unmonitored branch sets the same run, stop and pause icons and the
                        ' same buttons as the monitored one. Only the OK and warning icons differ,
                        ' and both are hidden here.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Stopped in an unmonitored slot shows the stop icon and enables Start and
                        ' Restart, as in the monitored branch, but raises no warning.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 2 follows the rules of slot 1; its reset writes indices 66 to 74.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then

            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False

            CheckBoxRestartDienst2.Checked = False
            CheckBoxMoDienst2.Checked = False
            CheckBoxMoDienst2.Enabled = False
            CheckBoxDiDienst2.Checked = False
            CheckBoxDiDienst2.Enabled = False
            CheckBoxMiDienst2.Checked = False
            CheckBoxMiDienst2.Enabled = False
            CheckBoxDoDienst2.Checked = False
            CheckBoxDoDienst2.Enabled = False
            CheckBoxFrDienst2.Checked = False
            CheckBoxFrDienst2.Enabled = False
            CheckBoxSaDienst2.Checked = False
            CheckBoxSaDienst2.Enabled = False
            CheckBoxSoDienst2.Checked = False
            CheckBoxSoDienst2.Enabled = False
            ComboBox2.Text = "00:00"
            ' Slot 2's reset writes the same nine values as slot 1's, nine indices further on.
            Text_Save(CheckBoxRestartDienst2.Checked.ToString, sFileAppSet, 66)
            Text_Save(ComboBox2.Text, sFileAppSet, 67)
            Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)
            Me.ButtonDienst2.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst2, "")
        Else
            Me.ButtonDienst2.BackColor = Color.Gainsboro
            ' GetServices is called again for this slot. Slot 2 gets a fresh snapshot, which can
            ' differ from the one slot 1 used a moment earlier.
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst2.Text Then
                    ' GroupBoxDienst2 keeps its previous caption if no service has this display
                    ' name.
                    GroupBoxDienst2.Text = sc.Status.ToString
                    If CheckBoxDienst2.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        PictureCancelDienst2.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 3 follows the rules of slot 1; its reset writes indices 75 to 83.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then

            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False

            CheckBoxRestartDienst3.Checked = False
            CheckBoxMoDienst3.Checked = False
            CheckBoxMoDienst3.Enabled = False
            CheckBoxDiDienst3.Checked = False
            CheckBoxDiDienst3.Enabled = False
            CheckBoxMiDienst3.Checked = False
            CheckBoxMiDienst3.Enabled = False
            CheckBoxDoDienst3.Checked = False
            CheckBoxDoDienst3.Enabled = False
            CheckBoxFrDienst3.Checked = False
            CheckBoxFrDienst3.Enabled = False
            CheckBoxSaDienst3.Checked = False
            CheckBoxSaDienst3.Enabled = False
            CheckBoxSoDienst3.Checked = False
            CheckBoxSoDienst3.Enabled = False
            ComboBox3.Text = "00:00"
            ' Slot 3's reset mirrors slot 1's, at indices 75 to 83.
            Text_Save(CheckBoxRestartDienst3.Checked.ToString, sFileAppSet, 75)
            Text_Save(ComboBox3.Text, sFileAppSet, 76)
            Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)
            Me.ButtonDienst3.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst3, "")
        Else
            Me.ButtonDienst3.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                ' The match uses CheckBoxDienst3.Text as read from the third line of the service
                ' list.
                If sc.DisplayName = CheckBoxDienst3.Text Then
                    GroupBoxDienst3.Text = sc.Status.ToString
                    ' This flag is CheckBoxDienst3.Checked as set from position 3 of the settings
                    ' file near the top, unless that file was just created.
                    If CheckBoxDienst3.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        PictureCancelDienst3.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        PictureCancelDienst3.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 4 follows the rules of slot 1; its reset writes indices 84 to 92.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then

            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False

            CheckBoxRestartDienst4.Checked = False
            CheckBoxMoDienst4.Checked = False
            CheckBoxMoDienst4.Enabled = False
            CheckBoxDiDienst4.Checked = False
            CheckBoxDiDienst4.Enabled = False
            CheckBoxMiDienst4.Checked = False
            CheckBoxMiDienst4.Enabled = False
            CheckBoxDoDienst4.Checked = False
            CheckBoxDoDienst4.Enabled = False
            CheckBoxFrDienst4.Checked = False
            CheckBoxFrDienst4.Enabled = False
            CheckBoxSaDienst4.Checked = False
            CheckBoxSaDienst4.Enabled = False
            CheckBoxSoDienst4.Checked = False
            CheckBoxSoDienst4.Enabled = False
            ComboBox4.Text = "00:00"
            ' Slot 4's reset mirrors slot 1's, at indices 84 to 92.
            Text_Save(CheckBoxRestartDienst4.Checked.ToString, sFileAppSet, 84)
            Text_Save(ComboBox4.Text, sFileAppSet, 85)
            Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)
            Me.ButtonDienst4.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst4, "")
        Else
            Me.ButtonDienst4.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst4.Text Then
                    ' This caption and the icons below come from the same snapshot, so they agree
                    ' with each other.
                    GroupBoxDienst4.Text = sc.Status.ToString
                    If CheckBoxDienst4.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        PictureCancelDienst4.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        PictureCancelDienst4.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 5 follows the rules of slot 1; its reset writes indices 93 to 101.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then

            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False

            CheckBoxRestartDienst5.Checked = False
            CheckBoxMoDienst5.Checked = False
            CheckBoxMoDienst5.Enabled = False
            CheckBoxDiDienst5.Checked = False
            CheckBoxDiDienst5.Enabled = False
            CheckBoxMiDienst5.Checked = False
            CheckBoxMiDienst5.Enabled = False
            CheckBoxDoDienst5.Checked = False
            CheckBoxDoDienst5.Enabled = False
            CheckBoxFrDienst5.Checked = False
            CheckBoxFrDienst5.Enabled = False
            CheckBoxSaDienst5.Checked = False
            CheckBoxSaDienst5.Enabled = False
            CheckBoxSoDienst5.Checked = False
            CheckBoxSoDienst5.Enabled = False
            ComboBox5.Text = "00:00"
            ' Slot 5's reset mirrors slot 1's, at indices 93 to 101.
            Text_Save(CheckBoxRestartDienst5.Checked.ToString, sFileAppSet, 93)
            Text_Save(ComboBox5.Text, sFileAppSet, 94)
            Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)
            Me.ButtonDienst5.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst5, "")
        Else
            Me.ButtonDienst5.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = sc.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ' In this slot too, Stop is enabled only for Running.
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        PictureCancelDienst5.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        PictureCancelDienst5.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 6 follows the rules of slot 1; its reset writes indices 102 to 110.
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then

            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False

            CheckBoxRestartDienst6.Checked = False
            CheckBoxMoDienst6.Checked = False
            CheckBoxMoDienst6.Enabled = False
            CheckBoxDiDienst6.Checked = False
            CheckBoxDiDienst6.Enabled = False
            CheckBoxMiDienst6.Checked = False
            CheckBoxMiDienst6.Enabled = False
            CheckBoxDoDienst6.Checked = False
            CheckBoxDoDienst6.Enabled = False
            CheckBoxFrDienst6.Checked = False
            CheckBoxFrDienst6.Enabled = False
            CheckBoxSaDienst6.Checked = False
            CheckBoxSaDienst6.Enabled = False
            CheckBoxSoDienst6.Checked = False
            CheckBoxSoDienst6.Enabled = False
            ComboBox6.Text = "00:00"
            ' Slot 6's reset mirrors slot 1's, at indices 102 to 110.
            Text_Save(CheckBoxRestartDienst6.Checked.ToString, sFileAppSet, 102)
            Text_Save(ComboBox6.Text, sFileAppSet, 103)
            Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)
            Me.ButtonDienst6.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst6, "")
        Else
            Me.ButtonDienst6.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                ' The name compared here comes from the sixth line of the service list, and the
                ' flag from position 6 of the settings file.
                If sc.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = sc.Status.ToString
                    If CheckBoxDienst6.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        PictureCancelDienst6.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        PictureCancelDienst6.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 7 follows the rules of slot 1; its reset writes indices 111 to 119.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then

            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False

            CheckBoxRestartDienst7.Checked = False
            CheckBoxMoDienst7.Checked = False
            CheckBoxMoDienst7.Enabled = False
            CheckBoxDiDienst7.Checked = False
            CheckBoxDiDienst7.Enabled = False
            CheckBoxMiDienst7.Checked = False
            CheckBoxMiDienst7.Enabled = False
            CheckBoxDoDienst7.Checked = False
            CheckBoxDoDienst7.Enabled = False
            CheckBoxFrDienst7.Checked = False
            CheckBoxFrDienst7.Enabled = False
            CheckBoxSaDienst7.Checked = False
            CheckBoxSaDienst7.Enabled = False
            CheckBoxSoDienst7.Checked = False
            CheckBoxSoDienst7.Enabled = False
            ComboBox7.Text = "00:00"
            ' Slot 7's reset mirrors slot 1's, at indices 111 to 119.
            Text_Save(CheckBoxRestartDienst7.Checked.ToString, sFileAppSet, 111)
            Text_Save(ComboBox7.Text, sFileAppSet, 112)
            Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)
            Me.ButtonDienst7.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst7, "")
        Else
            Me.ButtonDienst7.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst7.Text Then
                    ' GroupBoxDienst7 shows the enum name, such as Running, Stopped or a pending
                    ' state, even when the icons below are left unchanged.
                    GroupBoxDienst7.Text = sc.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        PictureCancelDienst7.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        PictureCancelDienst7.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 8 follows the rules of slot 1; its reset writes indices 120 to 128.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then

            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False

            CheckBoxRestartDienst8.Checked = False
            CheckBoxMoDienst8.Checked = False
            CheckBoxMoDienst8.Enabled = False
            CheckBoxDiDienst8.Checked = False
            CheckBoxDiDienst8.Enabled = False
            CheckBoxMiDienst8.Checked = False
            CheckBoxMiDienst8.Enabled = False
            CheckBoxDoDienst8.Checked = False
            CheckBoxDoDienst8.Enabled = False
            CheckBoxFrDienst8.Checked = False
            CheckBoxFrDienst8.Enabled = False
            CheckBoxSaDienst8.Checked = False
            CheckBoxSaDienst8.Enabled = False
            CheckBoxSoDienst8.Checked = False
            CheckBoxSoDienst8.Enabled = False
            ComboBox8.Text = "00:00"
            ' Slot 8's reset mirrors slot 1's, at indices 120 to 128.
            Text_Save(CheckBoxRestartDienst8.Checked.ToString, sFileAppSet, 120)
            Text_Save(ComboBox8.Text, sFileAppSet, 121)
            Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            Me.ButtonDienst8.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst8, "")
        Else
            Me.ButtonDienst8.BackColor = Color.Gainsboro
            ' Slot 8 takes its own snapshot from a new GetServices call.
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = sc.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        PictureCancelDienst8.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        PictureCancelDienst8.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 9 follows the rules of slot 1; its reset writes indices 129 to 137.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then

            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False

            CheckBoxRestartDienst9.Checked = False
            CheckBoxMoDienst9.Checked = False
            CheckBoxMoDienst9.Enabled = False
            CheckBoxDiDienst9.Checked = False
            CheckBoxDiDienst9.Enabled = False
            CheckBoxMiDienst9.Checked = False
            CheckBoxMiDienst9.Enabled = False
            CheckBoxDoDienst9.Checked = False
            CheckBoxDoDienst9.Enabled = False
            CheckBoxFrDienst9.Checked = False
            CheckBoxFrDienst9.Enabled = False
            CheckBoxSaDienst9.Checked = False
            CheckBoxSaDienst9.Enabled = False
            CheckBoxSoDienst9.Checked = False
            CheckBoxSoDienst9.Enabled = False
            ComboBox9.Text = "00:00"
            ' Slot 9's reset mirrors slot 1's, at indices 129 to 137.
            Text_Save(CheckBoxRestartDienst9.Checked.ToString, sFileAppSet, 129)
            Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            Me.ButtonDienst9.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst9, "")
        Else
            Me.ButtonDienst9.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = sc.Status.ToString
                    ' A slot left unticked after loading takes the Else branch, which shows the
                    ' cancel icon.
                    If CheckBoxDienst9.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        PictureCancelDienst9.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        PictureCancelDienst9.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 10 follows the rules of slot 1; its reset writes indices 138 to 146.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then

            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False

            CheckBoxRestartDienst10.Checked = False
            CheckBoxMoDienst10.Checked = False
            CheckBoxMoDienst10.Enabled = False
            CheckBoxDiDienst10.Checked = False
            CheckBoxDiDienst10.Enabled = False
            CheckBoxMiDienst10.Checked = False
            CheckBoxMiDienst10.Enabled = False
            CheckBoxDoDienst10.Checked = False
            CheckBoxDoDienst10.Enabled = False
            CheckBoxFrDienst10.Checked = False
            CheckBoxFrDienst10.Enabled = False
            CheckBoxSaDienst10.Checked = False
            CheckBoxSaDienst10.Enabled = False
            CheckBoxSoDienst10.Checked = False
            CheckBoxSoDienst10.Enabled = False
            ComboBox10.Text = "00:00"
            ' Slot 10's reset mirrors slot 1's, at indices 138 to 146, the highest index written
            ' in this method.
            Text_Save(CheckBoxRestartDienst10.Checked.ToString, sFileAppSet, 138)
            Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            Me.ButtonDienst10.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst10, "")
        Else
            Me.ButtonDienst10.BackColor = Color.Gainsboro
            For Each sc In ServiceController.GetServices
                ' The tenth line of the service list supplies this name. A list with fewer lines
                ' leaves this slot free, so this comparison is not reached.
                If sc.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = sc.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        PictureCancelDienst10.Visible = False
                    Else
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
        End If

        ' This second read picks up the resets written by the free-slot blocks above, so the
        ' restart-plan colour checks further down see the saved values.
        appset_read()
        ' user_set_read is repeated here alongside appset_read, as in the first pair of calls
        ' after the service flags.
        user_set_read()

        ' Lizenzmodul runs immediately before MyVersion is tested. The test sees whatever value
        ' MyVersion holds once that call returns.
        Lizenzmodul()
        ' Only the exact text Demo selects the demo branch. Every other value takes the
        ' full-version branch.
        If MyVersion = "Demo" Then
            ' The demo branch shows three menu entries and a separator, three PanelWerbung panels
            ' and Panel_fernwartung_demo. The other branch hides the same eight controls.
            ToolStripMenuItem4.Visible = True
            QuadaZoImInternetToolStripMenuItem.Visible = True
            ACSynchro2ToolStripMenuItem2.Visible = True
            ToolStripSeparator1.Visible = True
            ' The demo label is appended to the current caption, while the full version replaces
            ' the caption outright.
            Text = Text & " - " & "Demoversion"
            PanelWerbung.Visible = True
            PanelWerbung2.Visible = True
            PanelWerbung3.Visible = True

            Panel_fernwartung_demo.Visible = True
        Else
            ToolStripMenuItem4.Visible = False
            QuadaZoImInternetToolStripMenuItem.Visible = False
            ACSynchro2ToolStripMenuItem2.Visible = False
            ToolStripSeparator1.Visible = False
            Text = "Systemüberwachung (PriviRa2)"
            PanelWerbung.Visible = False
            PanelWerbung2.Visible = False
            PanelWerbung3.Visible = False
            Panel_fernwartung_demo.Visible = False
        End If

        ' Writes the web service defaults: one GENERAL section, port 8080 on the loopback address,
        ' a web root under the program folder, and refresh=30.
        If fileIniSet.Exists = False Then
            ' The file uses INI layout: a [GENERAL] section header, then one key=value pair per
            ' line.
            Dim writeReadFile As TextWriter = New StreamWriter(sFileIni_setting)

            writeReadFile.WriteLine("[GENERAL]")
            writeReadFile.WriteLine("Port=8080")
            writeReadFile.WriteLine("IPAddress=127.0.0.1")
            ' The path is fixed at creation from the folder the program runs from. Moving the
            ' program later leaves the old path in an existing file.
            writeReadFile.WriteLine("WEbServerPAth=" & Application.StartupPath & "\webservice")
            writeReadFile.WriteLine("DefaultPage=index.html")
            writeReadFile.WriteLine("refresh=30")

            ' Close must come before File.Copy below. An unflushed writer could leave the copy
            ' without these lines.
            writeReadFile.Close()
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Webservice-Datei (Webserver)" & ";" & "config_setting.ini wurde im Programmordner erstellt. Konfigurationsdatei wurde mit Standartwerten erstellt und sollte bevor der PriviRaWebService (Webserver) - Dienst gestartet wird in den Einstellungen angepasst werden.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

            ' The copy overwrites sFileIni, so a newly written settings file always replaces the
            ' working copy.
            File.Copy(sFileIni_setting, sFileIni, True)
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Webservice-Datei (Webserver)" & ";" & " config.ini wurde im Programmordner erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

        End If

        ' After the block above has run, this finds the copy and skips. It fires only when the
        ' settings file already existed but its copy is missing. File.Copy throws if
        ' sFileIni_setting is absent, which the block above rules out.
        If System.IO.File.Exists(sFileIni) = False Then
            ' True lets the copy overwrite, although at this point sFileIni has just been found
            ' missing.
            System.IO.File.Copy(sFileIni_setting, sFileIni, True)
            SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Webservice-Datei (Webserver)" & ";" & "config.ini wurde im Programmordner erstellt.")
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
        End If
        ' The folder check chooses between two paths: create the folder and every image, or add
        ' only the missing images.
        Dim dirWebservice As DirectoryInfo = New DirectoryInfo(sWebRoot)

        If dirWebservice.Exists = False Then
            ' Directory creation and the image writes share one Try. A failure partway leaves the
            ' remaining images unwritten until the next start, when the Else branch below adds the
            ' missing ones.
            Try
                ' CreateDirectory also creates any missing parent folders, and it does nothing if
                ' the folder already exists.
                IO.Directory.CreateDirectory(sWebRoot)
                ' Image.Save with only a path keeps the bitmap's own format, falling back to PNG
                ' when that format has no encoder. The .jpg name does not select a JPEG encoder.
                My.Resources.fwatch.Save(sWebRoot + "\fwatch.jpg")
                'bilder auf webseite verfügung stellen
                My.Resources.priviraico_sw.Save(sWebRoot + "\priviraico_sw.jpg")
                ' Each of the eight images is saved under the name of its resource property, plus
                ' .jpg.
                My.Resources.Windows_Ordner24_sw.Save(sWebRoot + "\Windows_Ordner24_sw.jpg")
                My.Resources.windows_datei_sw.Save(sWebRoot + "\windows_datei_sw.jpg")
                My.Resources.process64x64_sw.Save(sWebRoot + "\process64x64_sw.jpg")
                My.Resources.networkicon64sw.Save(sWebRoot + "\networkicon64sw.jpg")
                My.Resources.icon_drive48sw.Save(sWebRoot + "\icon_drive48sw.jpg")
                My.Resources.icon_chip48sw.Save(sWebRoot + "\icon_chip48sw.jpg")


                ' The success message is logged only after all eight images are saved. Any
                ' exception jumps to the Catch before this line.
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Webservice-Ordner" & ";" & sWebRoot & " wurde im Programmordner erstellt." & "Zusätzlich alle Bilddateien für Webseiten im Ordner erstellt.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            Catch ex As Exception
                ' Every exception raised in the block above ends here, whatever its cause.
                MsgBox("Webservice Ordner konnte nicht erstellt werden. PriviRa2 muss mit Administratoren - Rechte ausgeführt werden.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Webservice - Verzeichnis")
                ' The failure is also logged under the category Achtung, and the log window is
                ' reloaded, so the message remains after the box is closed.
                SaveLogFile(sFileLogSet, CStr(DateTime.Now) & ";" & "Achtung" & ";" & sWebRoot & " konnte nicht im Programmordner erstellt! Warscheinlich Berechtigungsproblem. Beenden Sie das Programm und starten Sie es mit Administratorenrechte neu.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End Try

        Else
            ' Only missing images are written and existing files are never overwritten. A changed
            ' resource reaches the web folder only after its old file is deleted.
            If File.Exists(sWebRoot & "\fwatch.jpg") = False Then
                My.Resources.fwatch.Save(sWebRoot + "\fwatch.jpg")
            End If
            'bilder auf webseite verfügung stellen
            If System.IO.File.Exists(sWebRoot & "\priviraico_sw.jpg") = False Then
                ' Each image is checked on its own, so a folder that lacks only some of them gets
                ' just those. This branch has no Try of its own.
                My.Resources.priviraico_sw.Save(sWebRoot + "\priviraico_sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\Windows_Ordner24_sw.jpg") = False Then
                My.Resources.Windows_Ordner24_sw.Save(sWebRoot + "\Windows_Ordner24_sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\windows_datei_sw.jpg") = False Then
                My.Resources.windows_datei_sw.Save(sWebRoot + "\windows_datei_sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\process64x64_sw.jpg") = False Then
                My.Resources.process64x64_sw.Save(sWebRoot + "\process64x64_sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\networkicon64sw.jpg") = False Then
                My.Resources.networkicon64sw.Save(sWebRoot + "\networkicon64sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\icon_drive48sw.jpg") = False Then
                My.Resources.icon_drive48sw.Save(sWebRoot + "\icon_drive48sw.jpg")
            End If
            If System.IO.File.Exists(sWebRoot & "\icon_chip48sw.jpg") = False Then
                My.Resources.icon_chip48sw.Save(sWebRoot + "\icon_chip48sw.jpg")
            End If

        End If

        'Button Dienste farblich markieren wenn Restart aktiv ist.
        If sLine_setAppFile58 = True Then '57 + 1
            ' Gray with a tooltip marks a slot with an active restart plan. The value tested comes
            ' from the second appset_read, so a free slot, whose flag was saved as False above,
            ' shows White.
            Me.ButtonDienst1.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' Example: a named slot 1 with True at position 58 shows Gray. If slot 1 is free,
            ' index 57 was saved as False, the reread gives False, and the button turns White.
            Me.ButtonDienst1.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst1, "")
        End If

        ' Slot 2 tests sLine_setAppFile67, nine positions after slot 1's 58. The same step gives
        ' 76, 85 and so on, up to 139 for slot 10.
        If sLine_setAppFile67 = True Then
            Me.ButtonDienst2.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst2.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst2, "")
        End If

        If sLine_setAppFile76 = True Then
            Me.ButtonDienst3.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst3.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst3, "")
        End If

        If sLine_setAppFile85 = True Then
            Me.ButtonDienst4.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst4.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst4, "")
        End If

        If sLine_setAppFile94 = True Then
            Me.ButtonDienst5.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst5.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst5, "")
        End If

        If sLine_setAppFile103 = True Then
            Me.ButtonDienst6.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst6.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst6, "")
        End If

        If sLine_setAppFile112 = True Then
            Me.ButtonDienst7.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst7.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst7, "")
        End If

        If sLine_setAppFile121 = True Then
            Me.ButtonDienst8.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst8.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst8, "")
        End If

        If sLine_setAppFile130 = True Then
            Me.ButtonDienst9.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst9.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst9, "")
        End If

        ' Slot 10's flag is sLine_setAppFile139, the start of the last restart block.
        If sLine_setAppFile139 = True Then
            Me.ButtonDienst10.BackColor = Color.Gray
            Me.ToolTip1.SetToolTip(Me.ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            Me.ButtonDienst10.BackColor = Color.White
            Me.ToolTip1.SetToolTip(Me.ButtonDienst10, "")
        End If

        alert_new_read()

        ist_cpuMon_aktiviert()

        ' CPUMonAktiv and CPUMonMax are read right after ist_cpuMon_aktiviert, and Timer3 runs
        ' only while this flag is set.
        If CPUMonAktiv Then
            ' Timer3 is enabled in one branch and disabled in the other, so the designer's Enabled
            ' setting never decides whether it runs after load.
            Me.Timer3.Enabled = True
            Me.CheckBoxCPU_auslastung.Checked = True
            Me.TrackBar1.Enabled = True
            Me.LabelCPUAuslastung.Enabled = True
            Me.LabelCPUAuslastung_aktuell.Enabled = True
            Me.Label2.Enabled = True
            Me.CPU_PictureBox.BackgroundImage = My.Resources.cpu_symbol_
            ' TrackBar.Value throws ArgumentOutOfRangeException when CPUMonMax lies outside
            ' TrackBar1's Minimum to Maximum range.
            Me.TrackBar1.Value = CPUMonMax
            ' Example: a CPUMonMax of 80 gives a label starting with 80%, followed by the limit
            ' wording.
            Me.LabelCPUAuslastung.Text = CPUMonMax & "% Auslastung darf nicht überschreiten"
        Else
            ' Each control enabled in the active branch is disabled here, and
            ' CheckBoxCPU_auslastung is unchecked to match the stored state.
            Me.Timer3.Enabled = False
            Me.CheckBoxCPU_auslastung.Checked = False
            Me.TrackBar1.Enabled = False
            Me.LabelCPUAuslastung.Enabled = False
            Me.LabelCPUAuslastung_aktuell.Enabled = False
            Me.Label2.Enabled = False
            Me.CPU_PictureBox.BackgroundImage = My.Resources.cpu_symbol_disable
        End If

        ist_MemoryMon_aktiviert()
        ' MemoryMonAktiv, MemoryMonAktuell and MemoryMonMin are read right after
        ' ist_MemoryMon_aktiviert, and Timer4 runs only while this flag is set.
        If MemoryMonAktiv Then
            Me.TrackBar2.Enabled = True
            ' Timer4 is set explicitly in both branches, as Timer3 is above.
            Me.Timer4.Enabled = True
            Me.CheckBoxMemoryFree.Checked = True
            Me.LabelMemoryFree.Enabled = True
            Me.LabelMemoryFree_aktuell.Enabled = True
            Me.Label3.Enabled = True
            Me.Memory_PictureBox.BackgroundImage = My.Resources.ram_symbol
            ' Maximum is set before Value so the stored minimum is checked against
            ' MemoryMonAktuell rather than the designer maximum. Example: with MemoryMonAktuell
            ' 8192 and MemoryMonMin 512, the bar ends at 8192 and sits at 512. A MemoryMonMin
            ' above MemoryMonAktuell still makes the Value assignment throw
            ' ArgumentOutOfRangeException.
            Me.TrackBar2.Maximum = MemoryMonAktuell
            Me.TrackBar2.Value = MemoryMonMin
            ' Example: a MemoryMonMin of 512 gives 512MBytes followed by the minimum-free wording,
            ' with no space between number and unit.
            Me.LabelMemoryFree.Text = MemoryMonMin & "MBytes muss mindestens vergügbar sein"
        Else
            Me.Timer4.Enabled = False
            Me.CheckBoxMemoryFree.Checked = False
            Me.TrackBar2.Enabled = False
            Me.LabelMemoryFree.Enabled = False
            Me.LabelMemoryFree_aktuell.Enabled = False
            Me.Label3.Enabled = False
            Me.Memory_PictureBox.BackgroundImage = My.Resources.ram_symbol_disable
        End If

        ist_ConnectMon_aktiviert()
        ' ConnectMonAktiv is read right after ist_ConnectMon_aktiviert, and Timer5 runs only while
        ' this flag is set.
        If ConnectMonAktiv Then
            Me.CheckBoxConnect.Checked = True
            ' Timer5 is enabled here, and the label and ball below give a first reading before it
            ' fires for the first time.
            Me.Timer5.Enabled = True
            Me.LabelConnect.Enabled = True
            Me.Label11.Enabled = True
            Me.Label10.Enabled = True
            Me.PictureBoxConnect.BackgroundImage = My.Resources.net_connect
            ' IsAvailable only reports that some network interface other than loopback is up. It
            ' does not test that any host can be reached, and it is checked just once here.
            If My.Computer.Network.IsAvailable Then
                ' With a connection, the label is black with lime text and PictureBox2 shows a
                ' green ball. Without one, the label is red with white text and the ball is red.
                ' PictureBox2 is made visible in both cases.
                Me.LabelConnect.Text = "Netzwerkverbindung OK"
                Me.LabelConnect.BackColor = Color.Black
                Me.LabelConnect.ForeColor = Color.Lime
                Me.PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_green
                Me.PictureBox2.Visible = True
                Me.ToolTip1.SetToolTip(Me.PictureBox2, "Netzwerk ok")
            Else
                Me.LabelConnect.Text = "keine Netzwerkverbindung"
                Me.LabelConnect.BackColor = Color.Red
                Me.LabelConnect.ForeColor = Color.White
                Me.PictureBox2.BackgroundImage = My.Resources.bullet_ball_glass_red
                Me.PictureBox2.Visible = True
                Me.ToolTip1.SetToolTip(Me.PictureBox2, "Netzwerk nicht ok!")
            End If

        Else
            Me.CheckBoxConnect.Checked = False
            Me.Timer5.Enabled = False
            Me.LabelConnect.Enabled = False
            ' LabelConnect is emptied, so no connection status remains on screen while this
            ' monitoring is off.
            Me.LabelConnect.Text = ""
            Me.Label11.Enabled = False
            Me.Label10.Enabled = False
            Me.PictureBoxConnect.BackgroundImage = My.Resources.net_connect_disable
            ' This branch changes PictureBox2's image and tooltip but not its Visible state.
            Me.PictureBox2.BackgroundImage = My.Resources.bullet_ball_grey
            Me.ToolTip1.SetToolTip(Me.PictureBox2, "")
        End If

        'Icon PriviRa2Dienst 
        priviraService_status()
        ' Only the four status texts below are handled. Any other value leaves the icon, the
        ' tooltip and MSGBox_toolTip_PriviRaDienst_Icon unchanged.
        If priviraDienst_gestartet_status = "gestartet" Then
            ' Only the running status uses the OK icon. The pausiert and angehalten statuses share
            ' the cancel icon, and nicht_installiert uses the grey one.
            Me.PictureBox12.BackgroundImage = My.Resources.priviraico_ok_ball_png
            Me.ToolTip1.SetToolTip(Me.PictureBox12, "Überwachungsdienst läuft...ok.")
            ' The tooltip gets the short text. MSGBox_toolTip_PriviRaDienst_Icon keeps a longer
            ' one, which for the paused, stopped and missing cases adds what to do next.
            MSGBox_toolTip_PriviRaDienst_Icon = "Überwachungsdienst läuft...ok."
        ElseIf priviraDienst_gestartet_status = "pausiert" Then
            Me.PictureBox12.BackgroundImage = My.Resources.priviraico_cancel_ballon_png
            Me.ToolTip1.SetToolTip(Me.PictureBox12, "Überwachungsdienst pausiert!")
            MSGBox_toolTip_PriviRaDienst_Icon = "Überwachungsdienst pausiert!" & vbCrLf & "Starten Sie den Dienst in den Programmeinstellung."
        ElseIf priviraDienst_gestartet_status = "angehalten" Then
            Me.PictureBox12.BackgroundImage = My.Resources.priviraico_cancel_ballon_png
            Me.ToolTip1.SetToolTip(Me.PictureBox12, "Überwachungsdienst angehalten!")
            MSGBox_toolTip_PriviRaDienst_Icon = "Überwachungsdienst angehalten!" & vbCrLf & "Starten Sie den Dienst in den Programmeinstellung."
        ElseIf priviraDienst_gestartet_status = "nicht_installiert" Then
            Me.PictureBox12.BackgroundImage = My.Resources.priviraico_grau_png
            Me.ToolTip1.SetToolTip(Me.PictureBox12, "Überwachungsdienst nicht installiert!")
            MSGBox_toolTip_PriviRaDienst_Icon = "Überwachungsdienst nicht installiert!" & vbCrLf & "Installieren Sie den Dienst in den Programmeinstellung."
        End If


    End Sub
End Class
