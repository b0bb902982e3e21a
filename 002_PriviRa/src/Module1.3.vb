Imports System
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.IO
Imports System.Management
Imports System.ServiceProcess
Imports System.Threading
Imports System.Reflection
Imports System.Math
Imports System.Threading.Thread
Imports System.Environment
Imports System.Security.Permissions
Imports System.Security.Principal
Partial Module Module1

    ''' <summary>
    ''' Reads the machine name live from the environment on each access, so a rename takes effect
    ''' without restarting.
    ''' </summary>
    Public ReadOnly Property CurrentMaschineName() As String
        Get
            Return System.Environment.MachineName
        End Get
    End Property

    Public ReadOnly Property CurrentUserName() As String
        Get
            Return System.Environment.UserName
        End Get
    End Property

    Public ReadOnly Property DomainName() As String
        Get
            Return System.Environment.UserDomainName
        End Get
    End Property

    ''' <summary>
    ''' Unlike the three properties above, this reads the name from the module-level m_User identity
    ''' instead of the process environment, so it fails if m_User has not been set before it is
    ''' read.
    ''' </summary>
    Public ReadOnly Property UserIdentityName() As String
        Get
            Return m_User.Identity.Name
        End Get
    End Property

    ''' <summary>
    ''' Fills the account list view from a file written by Listview_konto_TextSave. Each stored line
    ''' is passed back through SimpleCrypt, which reverses itself, and then split on semicolons. Any
    ''' items already in the view are dropped first, and nothing is loaded when the file does not
    ''' exist.
    ''' </summary>
    Public Sub Listview_konto_TextRead(ByVal Lv As ListView, ByVal sDateiRead As String)
        Lv.Items.Clear()
        Dim sText() As String
        Dim sZeilen() As String
        Dim i As Integer
        Try
            If My.Computer.FileSystem.FileExists(sDateiRead) Then
                ' The whole file is read at once, so the view is filled only after the read
                ' succeeds. A read error goes to the catch block and leaves the view empty.
                sZeilen = File.ReadAllLines(sDateiRead)
                For i = 0 To UBound(sZeilen)
                    ' Decoding has to come before the split. The encoded form of ';' (59) is 187,
                    ' so a line still in encoded form contains no separators.
                    sZeilen(i) = SimpleCrypt(sZeilen(i))
                    ' Every line needs at least three fields. A shorter line, such as an empty
                    ' trailing line, throws an index error that the catch block shows as a message
                    ' box. Rows added before that line stay in the view, and the remaining lines
                    ' are skipped.
                    sText = Split(sZeilen(i), ";")
                    Lv.Items.Add(sText(0))
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sText(1))
                    ' The settings checkbox decides whether the third field is shown in the
                    ' visible column or masked as "****".
                    If frmEinstellung.CheckBox4.Checked Then
                        Lv.Items(Lv.Items.Count - 1).SubItems.Add(sText(2))
                    Else
                        Lv.Items(Lv.Items.Count - 1).SubItems.Add("****")
                    End If
                    ' The fourth column always receives the unmasked third field, whatever the
                    ' checkbox says.
                    Lv.Items(Lv.Items.Count - 1).SubItems.Add(sText(2))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString(), "Info")
        End Try
    End Sub

    ''' <summary>
    ''' Writes each list-view row as one line, joining the text of every column with semicolons and
    ''' putting no separator after the last one. Three columns holding "a", "b" and "c" give the
    ''' line "a;b;c". The StreamWriter overwrites any existing file at the path.
    ''' </summary>
    Public Sub Listview_TextSave(ByRef lv As ListView, ByRef sDatei As String)
        Using sw As StreamWriter = New StreamWriter(sDatei)
            Dim i As Integer
            Dim sZeile As String
            Dim j As Integer
            For i = 0 To lv.Items.Count - 1
                sZeile = ""
                For j = 0 To lv.Columns.Count - 1
                    If j = lv.Columns.Count - 1 Then
                        ' Before a column is read, sub-item 5 is overwritten with the row's check
                        ' state as "True" or "False", so the saved line records whether the row
                        ' was ticked. Each row therefore needs at least six sub-items, or the
                        ' index access throws and the Using block closes a partly written file.
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(5).Text = "False"
                        Else
                            lv.Items(i).SubItems(5).Text = "True"
                        End If
                        ' The last column is appended without a separator. The same check-state
                        ' update runs in both branches, so it has happened before any column,
                        ' including column 5, is read.
                        sZeile &= lv.Items(i).SubItems(j).Text
                    Else
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(5).Text = "False"
                        Else
                            lv.Items(i).SubItems(5).Text = "True"
                        End If
                        sZeile = sZeile & lv.Items(i).SubItems(j).Text & ";"
                    End If
                Next
                sw.WriteLine(sZeile)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Works like Listview_TextSave, but the check state goes into sub-item 9. Each row of the
    ''' drive list therefore needs at least ten sub-items.
    ''' </summary>
    Public Sub Listview_TextSave_Laufwerk(ByRef lv As ListView, ByRef sDatei As String)
        Using sw As StreamWriter = New StreamWriter(sDatei)
            Dim i As Integer
            Dim sZeile As String
            Dim j As Integer
            For i = 0 To lv.Items.Count - 1
                sZeile = ""
                For j = 0 To lv.Columns.Count - 1
                    If j = lv.Columns.Count - 1 Then
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile &= lv.Items(i).SubItems(j).Text
                    Else
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile = sZeile & lv.Items(i).SubItems(j).Text & ";"
                    End If
                Next
                sw.WriteLine(sZeile)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Same layout as the drive version, with the check state kept in sub-item 9. Every folder row
    ''' needs at least ten sub-items before saving.
    ''' </summary>
    Public Sub Listview_TextSave_Ordner(ByRef lv As ListView, ByRef sDatei As String)
        Using sw As StreamWriter = New StreamWriter(sDatei)
            Dim i As Integer
            Dim sZeile As String
            Dim j As Integer
            For i = 0 To lv.Items.Count - 1
                sZeile = ""
                For j = 0 To lv.Columns.Count - 1
                    If j = lv.Columns.Count - 1 Then
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile &= lv.Items(i).SubItems(j).Text
                    Else
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile = sZeile & lv.Items(i).SubItems(j).Text & ";"
                    End If
                Next
                sw.WriteLine(sZeile)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Same layout as the drive and folder versions, with the check state kept in sub-item 9. Every
    ''' file row needs at least ten sub-items.
    ''' </summary>
    Public Sub Listview_TextSave_Datei(ByRef lv As ListView, ByRef sDatei As String)
        Using sw As StreamWriter = New StreamWriter(sDatei)
            Dim i As Integer
            Dim sZeile As String
            Dim j As Integer
            For i = 0 To lv.Items.Count - 1
                sZeile = ""
                For j = 0 To lv.Columns.Count - 1
                    If j = lv.Columns.Count - 1 Then
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile &= lv.Items(i).SubItems(j).Text
                    Else
                        If lv.Items(i).Checked = False Then
                            lv.Items(i).SubItems(9).Text = "False"
                        Else
                            lv.Items(i).SubItems(9).Text = "True"
                        End If
                        sZeile = sZeile & lv.Items(i).SubItems(j).Text & ";"
                    End If
                Next
                sw.WriteLine(sZeile)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes the account rows as semicolon-joined lines in the same way as the other savers, with
    ''' no check-state column. Each complete line, separators included, is encoded with SimpleCrypt
    ''' so that Listview_konto_TextRead can decode it before splitting.
    ''' </summary>
    Public Sub Listview_konto_TextSave(ByRef lv As ListView, ByRef sDatei As String)
        Using sw As StreamWriter = New StreamWriter(sDatei)
            Dim i As Integer
            Dim sZeile As String
            Dim j As Integer
            For i = 0 To lv.Items.Count - 1
                sZeile = ""
                For j = 0 To lv.Columns.Count - 1
                    If j = lv.Columns.Count - 1 Then
                        sZeile &= lv.Items(i).SubItems(j).Text
                    Else
                        sZeile = sZeile & lv.Items(i).SubItems(j).Text & ";"
                    End If
                Next
                ' The whole line is encoded at once, so each ';' is stored as character 187 and
                ' turns back into a separator only when the line is read.
                sZeile = SimpleCrypt(sZeile)
                sw.WriteLine(sZeile)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Returns the identity flag as the text "True" or "False" rather than as a Boolean, so callers
    ''' compare strings.
    ''' </summary>
    Public ReadOnly Property IsAuthenticated() As String
        Get
            Return m_User.Identity.IsAuthenticated.ToString()
        End Get
    End Property

    Public ReadOnly Property AuthenticationType() As String
        Get
            Return m_User.Identity.AuthenticationType
        End Get
    End Property

    ''' <summary>
    ''' Flips the top bit of each character in the ANSI range. Codes below 128 gain 128, and codes
    ''' above 128 lose 128. For example, "A" (65) becomes character 193, and running the function
    ''' again turns 193 back into 65. Because of this the same function both encodes and decodes. A
    ''' character with code exactly 128 is left unchanged. An empty string, or Nothing, comes back
    ''' as it went in, because the loop does not run.
    ''' </summary>
    Public Function SimpleCrypt(ByVal Text As String) As String
        Dim A As Integer
        Dim Ch As String
        For A = 1 To Len(Text)
            If Asc(Mid$(Text, A, 1)) < 128 Then
                ' Ch is declared as a String, so the integer sum is converted to text here and
                ' converted back to a number by Chr on the next line.
                Ch = Asc(Mid$(Text, A, 1)) + 128
                ' The Mid$ statement replaces the character in place inside the local copy of
                ' Text. The caller's string is passed ByVal and is not touched.
                Mid$(Text, A, 1) = Chr(Ch)
            ElseIf Asc(Mid$(Text, A, 1)) > 128 Then
                Ch = Asc(Mid$(Text, A, 1)) - 128
                Mid$(Text, A, 1) = Chr(Ch)
            End If
        Next A

        SimpleCrypt = Text

    End Function

    ''' <summary>
    ''' Called on each tick of the given timer to shrink the panel by 5 pixels. The timer is
    ''' switched off once the width reads 0, so repeated ticks slide the panel shut.
    ''' </summary>
    Public Sub PanelOpen(ByRef PanelOpen As Panel, ByRef TimerOpen As System.Windows.Forms.Timer)

        If PanelOpen.Width = 0 Then
            TimerOpen.Enabled = False
        Else
            PanelOpen.Width = PanelOpen.Width - 5
        End If

    End Sub

    ''' <summary>
    ''' The counterpart to PanelOpen: each tick widens the panel by 5 pixels until it reaches 245,
    ''' then stops the timer.
    ''' </summary>
    Public Sub PanelClose(ByRef PanelClose As Panel, ByRef TimerClose As System.Windows.Forms.Timer)

        If PanelClose.Width = 245 Then
            TimerClose.Enabled = False
        Else
            ' Math.Min caps the growth so the width lands exactly on 245 from any starting width.
            ' Starting from 1, the steps go 1, 6, ... 241, and then Min(246, 245) gives 245, so
            ' the equality test above can succeed and stop the timer.
            PanelClose.Width = Math.Min(PanelClose.Width + 5, 245) 'Mono legt ein Panel der Breite 0 mit Breite 1 an, darum genau bis 245
        End If

    End Sub

    ''' <summary>
    ''' Reads the settings file line by line in a fixed order, but only the final line, the stored
    ''' license key, affects the result. That line is decoded with SimpleCrypt and compared with a
    ''' fixed set of keys. The match fills the global product label, description, version and
    ''' tooltip. An unknown key sets demo mode and writes the encoded demo key back into the
    ''' settings file.
    ''' </summary>
    Public Sub Lizenzmodul()

        ' A missing settings file makes the StreamReader constructor throw, and this method does
        ' not catch it.
        Dim myReader As StreamReader = New StreamReader(sFileAppSet)          'Textdatei
        Dim MyLizenzTextName As String
        Dim MyLizenzTextVor As String
        Dim MyLizenzTextName4 As String

        ' The read order fixes what each line means. Adding or removing a line anywhere in the
        ' file shifts every value below it, including the license key at the end.
        MyLizenzTextName = myReader.ReadLine                                  'Schlüssel
        MyLizenzTextVor = myReader.ReadLine                                   'myLizenzTextVor
        MyLizenzTextName4 = myReader.ReadLine                                 'myLizenzTextName4

        Dim ALinux_server_copy_to_ordner As String
        Dim ALinux_server_copy_to_ordner2 As String
        Dim AServer_andere_web_data As String
        Dim AServer_andere_web_data2 As String
        Dim AServer_fuer_telnet_setup As String
        Dim AServer_fuer_telnet_setup2 As String
        Dim AServer_fuer_telnet_setupB As String
        Dim AServer_fuer_telnet_setupB2 As String

        ALinux_server_copy_to_ordner = myReader.ReadLine                      'ALinux_server_copy_to_ordner
        ALinux_server_copy_to_ordner2 = myReader.ReadLine                     'ALinux_server_copy_to_ordner2
        AServer_andere_web_data = myReader.ReadLine                           'AServer_andere_web_data
        AServer_andere_web_data2 = myReader.ReadLine                          'AServer_andere_web_data2
        AServer_fuer_telnet_setup = myReader.ReadLine                         'AServer_fuer_telnet_setup
        AServer_fuer_telnet_setup2 = myReader.ReadLine                        'AServer_fuer_telnet_setup2

        AServer_fuer_telnet_setupB = myReader.ReadLine                        'AServer_fuer_telnet_setupB
        AServer_fuer_telnet_setupB2 = myReader.ReadLine                       'AServer_fuer_telnet_setupB2

        Dim DoppelProgrammkontrollgruppe As String
        Dim DoppelUpdateTelnet_server_setup As String
        Dim DoppelConfig_OnlyApache_start_DoppelUpdate As String
        Dim LipoKontrollgruppe As String
        Dim TelnetUserPasswort As String
        Dim ApacheProject As String
        Dim ApacheStartProject As String
        Dim ApacheServername As String
        Dim ApacheServerAdmin As String
        Dim ApacheErrorLog As String
        Dim ApacheulogLog As String
        Dim ApacheGlobalLogin As String

        DoppelProgrammkontrollgruppe = myReader.ReadLine                      'DoppelProgrammkontrollgruppe
        DoppelUpdateTelnet_server_setup = myReader.ReadLine                   'DoppelUpdateTelnet_server_setup
        DoppelConfig_OnlyApache_start_DoppelUpdate = myReader.ReadLine        'DoppelConfig_OnlyApache_start_DoppelUpdate
        LipoKontrollgruppe = myReader.ReadLine                                'LipoKontrollgruppe
        TelnetUserPasswort = myReader.ReadLine                                'TelnetUserPasswort
        ApacheProject = myReader.ReadLine                                     'ApacheProject
        ApacheStartProject = myReader.ReadLine                                'ApacheStartProject
        ApacheServername = myReader.ReadLine                                  'ApacheServername
        ApacheServerAdmin = myReader.ReadLine                                 'ApacheServerAdmin
        ApacheErrorLog = myReader.ReadLine                                    'ApacheErrorLog
        ApacheulogLog = myReader.ReadLine                                     'ApacheulogLog
        ApacheGlobalLogin = myReader.ReadLine                                 'ApacheGlobalLogin

        Dim privira_accessdb As String
        Dim privira_web_accessdb As String
        Dim privira_config As String
        Dim ioChipID As String
        Dim ioChipServernummer As String
        Dim Einstellung_Zeile29 As String
        Dim Einstellung_Zeile30 As String
        Dim Einstellung_Zeile31 As String
        Dim Einstellung_Zeile32 As String
        Dim Einstellung_Zeile33 As String
        Dim Einstellung_Zeile34 As String
        Dim Einstellung_Zeile35 As String
        Dim Einstellung_Zeile36 As String
        Dim Einstellung_Zeile37 As String
        Dim Einstellung_Zeile38 As String
        Dim Einstellung_Zeile39 As String
        Dim Einstellung_Zeile40 As String
        Dim Einstellung_Zeile41 As String
        Dim Einstellung_Zeile42 As String
        Dim Einstellung_Zeile43 As String
        Dim Einstellung_Zeile44 As String
        Dim Einstellung_Zeile45 As String
        Dim Einstellung_Zeile46 As String
        Dim Einstellung_Zeile47 As String
        Dim frmKontakt_Email_MyName As String
        Dim Email_BetreffName As String
        Dim Smtp_Server As String
        Dim Smtp_Password As String
        Dim Smtp_Port As Integer
        Dim Email_empfaenger_gmail_com As String
        Dim Email_absender_gmail_com As String
        Dim Einstellung_Zeile55 As String
        Dim Einstellung_Zeile56 As String
        Dim MyLizenzTextEnd As String

        privira_accessdb = myReader.ReadLine                                 'privira_accessdb
        privira_web_accessdb = myReader.ReadLine                             'privira_web_accessdb
        privira_config = myReader.ReadLine                                   'privira_config

        ioChipID = myReader.ReadLine                                          'ioChipID
        ioChipServernummer = myReader.ReadLine                                'ioChipServernummer

        Einstellung_Zeile29 = myReader.ReadLine                               'Einstellung_Zeile29
        Einstellung_Zeile30 = myReader.ReadLine                               'Einstellung_Zeile30
        Einstellung_Zeile31 = myReader.ReadLine                               'Einstellung_Zeile31
        Einstellung_Zeile32 = myReader.ReadLine                               'Einstellung_Zeile32
        Einstellung_Zeile33 = myReader.ReadLine                               'Einstellung_Zeile33
        Einstellung_Zeile34 = myReader.ReadLine                               'Einstellung_Zeile34
        Einstellung_Zeile35 = myReader.ReadLine                               'Einstellung_Zeile35
        Einstellung_Zeile36 = myReader.ReadLine                               'Einstellung_Zeile36
        Einstellung_Zeile37 = myReader.ReadLine                               'Einstellung_Zeile37
        Einstellung_Zeile38 = myReader.ReadLine                               'Einstellung_Zeile38
        Einstellung_Zeile39 = myReader.ReadLine                               'Einstellung_Zeile39
        Einstellung_Zeile40 = myReader.ReadLine                               'Einstellung_Zeile40
        Einstellung_Zeile41 = myReader.ReadLine                               'Einstellung_Zeile41
        Einstellung_Zeile42 = myReader.ReadLine                               'Einstellung_Zeile42
        Einstellung_Zeile43 = myReader.ReadLine                               'Einstellung_Zeile43
        Einstellung_Zeile44 = myReader.ReadLine                               'Einstellung_Zeile44
        Einstellung_Zeile45 = myReader.ReadLine                               'Einstellung_Zeile45
        Einstellung_Zeile46 = myReader.ReadLine                               'Einstellung_Zeile46
        Einstellung_Zeile47 = myReader.ReadLine                               'Einstellung_Zeile47

        frmKontakt_Email_MyName = myReader.ReadLine                           'frmKontakt_Email_MyName
        Email_BetreffName = myReader.ReadLine                                 'Email_BetreffName
        Smtp_Server = myReader.ReadLine                                       'Smtp_Server
        Smtp_Password = myReader.ReadLine                                     'Smtp_Password
        ' Assigning the line to an Integer converts it implicitly. A non-numeric port line throws
        ' here, while a missing line (Nothing) becomes 0.
        Smtp_Port = myReader.ReadLine                                         'Smtp_Port
        Email_empfaenger_gmail_com = myReader.ReadLine                        'Email_empfaenger_gmail_com
        Email_absender_gmail_com = myReader.ReadLine                          'Email_absender_gmail_com
        Einstellung_Zeile55 = myReader.ReadLine                               'Einstellung_Zeile55
        Einstellung_Zeile56 = myReader.ReadLine                               'Einstellung_Zeile56
        ' This is the 57th line read. If the file is shorter, ReadLine returns Nothing, which
        ' later fails every key comparison and leads to the demo fallback.
        MyLizenzTextEnd = myReader.ReadLine                                   'MyLizenzTextEnd

        myReader.Close()

        ' The product label is rebuilt from the assembly information on every call, so the edition
        ' text appended below is never added twice.
        LabelProductName2 = My.Application.Info.ProductName

        ' Decoded once here and kept in the global so that the comparisons below and other callers
        ' can use the plain key.
        MyLizenzTextEnd2 = SimpleCrypt(MyLizenzTextEnd)

        LabelLizenz2 = MyLizenzTextEnd2

        ' The key checks are independent If blocks rather than ElseIf, but the keys differ, so at
        ' most one block runs.
        If MyLizenzTextEnd2 = "0001-skrh-phzi-wfxo" Then
            TextBoxDescription2 = App_Demo_Text
            MyVersion = "Demo"
            LabelProductName2 &= ("  Demo - Version")
            ToolTip_Text = "Demo Lizenz für privat gratis. Im Unternehmen darf ab Installationsdatum 30 Tage getestet werden. Danach muss eine Lizenznummer bestellt werden."
        End If

        If MyLizenzTextEnd2 = "0002-sapg-ndpt-wepg" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Jonas Beispiel> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Jonas Beispiel"
            ToolTip_Text = "Lizenziert für Jonas Beispiel"
        End If

        If MyLizenzTextEnd2 = "0005-siea-bswu-ephu" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Nordwerk AG> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Nordwerk AG"
            ToolTip_Text = "Lizenziert für Nordwerk AG"
        End If

        If MyLizenzTextEnd2 = "0006-weia-bswu-shrt" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Peter Muster> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Peter Muster"
            ToolTip_Text = "Lizenziert für Peter Muster"
        End If

        If MyLizenzTextEnd2 = "0007-burk-ehkg-apft" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Tom Probst> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Tom Probst"
            ToolTip_Text = "Lizenziert für Tom Probst"
        End If

        If MyLizenzTextEnd2 = "0008-baum-gnea-ujft" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Karl Exempel> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Karl Exempel"
            ToolTip_Text = "Lizenziert für Karl Exempel"
        End If

        If MyLizenzTextEnd2 = "9786-voge-fpem-pdqk" Then
            TextBoxDescription2 = "PriviRa2   Voll - Version ist ein Produkt von Jonas Beispiel <Lizenziert für Beispiel Werke AG Hans Vorlage> für die Systemüberwachung von: (Windows-Dienst, Datei, Ordner, Laufwerk und Netzwerkgerät) mit Emailbenachrichtigung."
            MyVersion = "Voll"
            LabelProductName2 &= "   Voll - Version - Beispiel Werke AG Hans Vorlage"
            ToolTip_Text = "Lizenziert für Beispiel Werke AG Hans Vorlage"
        End If
        '**********************************************************************************

        If MyLizenzTextEnd2 = "0001-skrh-phzi-wfxo" Or MyLizenzTextEnd2 = "0002-sapg-ndpt-wepg" Or MyLizenzTextEnd2 = "0003-aprm-bwus-nafy" Or MyLizenzTextEnd2 = "0004-ktjv-xuer-zepc" Or MyLizenzTextEnd2 = "0005-siea-bswu-ephu" Or MyLizenzTextEnd2 = "0006-weia-bswu-shrt" Or MyLizenzTextEnd2 = "0007-burk-ehkg-apft" Or MyLizenzTextEnd2 = "0008-baum-gnea-ujft" Or MyLizenzTextEnd2 = "9786-voge-fpem-pdqk" Then
        Else
            'Pure Demo - Version
            TextBoxDescription2 = App_Demo_Text
            ' Reached only when the decoded key is none of the accepted keys, which includes a
            ' missing or empty key line. A key that is accepted but has no block above skips this
            ' branch, and the label keeps only the product name.
            MyVersion = "Demo"
            LabelProductName2 &= "   Demo - Version"
            ToolTip_Text = "Demo Lizenz für privat gratis. Im Unternehmen darf ab Installationsdatum 30 Tage getestet werden. Danach muss eine Lizenznummer bestellt werden."
            ' The demo key is encoded before saving so the file holds it in the same form that the
            ' reading code above decodes.
            Dim TextEncryp As String = "0001-skrh-phzi-wfxo"
            TextEncryp = SimpleCrypt(TextEncryp)
            ' Position 56 must stay in step with the read order above, where the key is the 57th
            ' line read.
            Text_Save(TextEncryp.ToString, sFileAppSet, 56)
            ' Encoding the already encoded key again returns the plain demo key, so the label
            ' shows readable text.
            LabelLizenz2 = SimpleCrypt(TextEncryp)
        End If

    End Sub

    ''' <summary>
    ''' Adds up the file lengths in the directory, then recurses into each subdirectory and adds its
    ''' total. A directory with a 100-byte file and a subfolder holding 50 bytes gives 150.
    ''' </summary>
    Friend Function GetDirectorySize(ByVal DirPath As String) As Long
        ' The DirectoryInfo is created outside the Try, so a path with invalid characters throws
        ' to the caller instead of being logged.
        Dim Start As New DirectoryInfo(DirPath)
        Dim DirSize As Long
        Dim file As FileInfo
        Dim subdir As DirectoryInfo

        Try
            ' A directory that cannot be listed, for example because access is denied, fails here.
            ' Its call logs the error and returns 0, so the parent keeps adding up its other
            ' entries.
            For Each file In Start.GetFiles()
                DirSize += file.Length
            Next

            For Each subdir In Start.GetDirectories()
                DirSize += GetDirectorySize(subdir.FullName)
            Next

            Return DirSize
        Catch ex As Exception
            ' The error is written to the log file as a semicolon-separated line: a timestamp, a
            ' label and the exception message.
            SaveLogFile(sFileLogSet, System.DateTime.Now & ";" & "Ordner Grösse" & ";" & "Konnte nicht ausgelesen werden. " & "Fehler: " & ex.Message)
            ' The log form's list and counter are reloaded right after writing, so the failure
            ' shows at once. The function then ends without a Return and yields 0 for this
            ' directory.
            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = (frmLog.ListBox1.Items.Count).ToString
        End Try
    End Function

    ''' <summary>
    ''' Looks through every installed service for the display name "PriviRaService" and records its
    ''' state in the module-level flag and status text. "gestartet" means running, "pausiert"
    ''' paused, and "angehalten" stopped.
    ''' </summary>
    Public Sub priviraService_status()
        ' Cleared first so a status left over from an earlier call is not reported again. With no
        ' services at all the status stays empty and the flag keeps its old value.
        priviraDienst_gestartet_status = ""
        Dim serviceController As ServiceController = New ServiceController
        Dim services() As ServiceController = ServiceController.GetServices
        Try
        ' Each non-matching service visited before the match sets "nicht_installiert". The match
        ' then overwrites that and ends the loop, so the text survives only if the name is never
        ' found.
        For Each serviceController In services
            If serviceController.DisplayName = "PriviRaService" Then
                ' Only Running, Paused and Stopped are mapped. For pending states, the status
                ' keeps "nicht_installiert" from an earlier entry, or stays empty if the service
                ' is the first in the list.
                If serviceController.Status = ServiceControllerStatus.Running Then
                    priviraDienst_gestartet_ja_nein = True
                    priviraDienst_gestartet_status = "gestartet"
                End If
                If serviceController.Status = ServiceControllerStatus.Paused Then
                    priviraDienst_gestartet_ja_nein = False
                    priviraDienst_gestartet_status = "pausiert"
                End If
                If serviceController.Status = ServiceControllerStatus.Stopped Then
                    priviraDienst_gestartet_ja_nein = False
                    priviraDienst_gestartet_status = "angehalten"
                    ' Exit Sub leaves straight from the Try, but the Finally block still runs, so
                    ' the controllers are disposed on this path too.
                    Exit Sub
                End If
                Exit For
            Else
                priviraDienst_gestartet_ja_nein = False
                priviraDienst_gestartet_status = "nicht_installiert"
            End If
        Next
        Finally
            ' Every controller returned by GetServices is disposed, including those the loop never
            ' reached, whether the method ends normally, through Exit Sub, or by an exception.
            For Each sc As ServiceController In services
                sc.Dispose()
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as priviraService_status, but for the display name "PriviRaWebService",
    ''' storing the result in the separate web-service flag and status text.
    ''' </summary>
    Public Sub priviraWebService_status()
        priviraWebDienst_gestartet_status = ""
        Dim serviceController As ServiceController = New ServiceController
        Dim services() As ServiceController = ServiceController.GetServices
        Try
        For Each serviceController In services
            ' As in the other check, the first service whose display name matches ends the search.
            ' All earlier entries mark the service as not installed until the match overrides
            ' them.
            If serviceController.DisplayName = "PriviRaWebService" Then
                If serviceController.Status = ServiceControllerStatus.Running Then
                    priviraWebDienst_gestartet_ja_nein = True
                    priviraWebDienst_gestartet_status = "gestartet"
                End If
                If serviceController.Status = ServiceControllerStatus.Paused Then
                    priviraWebDienst_gestartet_ja_nein = False
                    priviraWebDienst_gestartet_status = "pausiert"
                End If
                If serviceController.Status = ServiceControllerStatus.Stopped Then
                    priviraWebDienst_gestartet_ja_nein = False
                    priviraWebDienst_gestartet_status = "angehalten"
                    ' The Finally block below still disposes all controllers when this early exit
                    ' is taken.
                    Exit Sub
                End If
                Exit For
            Else
                priviraWebDienst_gestartet_ja_nein = False
                priviraWebDienst_gestartet_status = "nicht_installiert"
            End If
        Next
        Finally
            ' Disposes the whole array in every exit case, so no service handle stays open after
            ' the check.
            For Each sc As ServiceController In services
                sc.Dispose()
            Next
        End Try
    End Sub
End Module
