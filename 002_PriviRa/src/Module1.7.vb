' Helpers for a remote administration tool: resetting two service log files to a one-line marker,
' loading a web log into a quoted multi-line string, sending a Wake-on-LAN broadcast, upgrading an
' older settings file, timing a ping, and asking a computer for hardware details, its IPv4 address
' and its MAC address. The methods do not call one another; they exchange results through
' module-level fields such as web_log_zeilen_code, the sLine_setAppFile fields and the m_str
' fields, which callers read after each call. GetCompDet queries through the shared moScope, so
' that scope must point at the target machine first. A MAC returned by mac_remote_pc contains
' separators and must be reduced to twelve hex digits before it can be passed to WakeOnLAN.
Imports System.IO
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System.Management
Imports System.Text
Imports VB = Microsoft.VisualBasic
Imports System.Net
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl

Partial Module Module1


    ''' <summary>
    ''' Overwrites the service event log file and the web service event log file so each holds a
    ''' single marker line, creating either file if it is missing.
    ''' </summary>
    Public Sub Taskman_event_dienst_webdienst_reset()

        'Dienst Eventlog Leeren
        Dim file As System.IO.FileInfo
        Dim FILE_NAME_ONE As String = sFileTaskman_event_dienst
        file = New System.IO.FileInfo(FILE_NAME_ONE)
        If file.Exists Then
            ' A StreamWriter opened on a path creates a missing file and truncates an existing
            ' one, so both branches leave the same one-line file and the Exists test does not
            ' change the result.
            Dim objWriter As New System.IO.StreamWriter(sFileTaskman_event_dienst)
            objWriter.WriteLine("Dienst EventLog leer")
            objWriter.Close()
        Else
            Dim objWriter As New System.IO.StreamWriter(sFileTaskman_event_dienst)
            objWriter.WriteLine("Dienst EventLog leer") : objWriter.Close()
        End If

        'Dienst WebLog Leeren
        Dim file_two2 As System.IO.FileInfo
        Dim FILE_NAME_TWO2 As String = sFileTaskman_event_webdienst
        file_two2 = New System.IO.FileInfo(FILE_NAME_TWO2)
        If file_two2.Exists Then
            ' As above, both branches rewrite the web log file from scratch with only this marker
            ' line.
            Dim objWriter As New System.IO.StreamWriter(sFileTaskman_event_webdienst)
            objWriter.WriteLine("WebDienst EventLog leer")
            objWriter.Close()
        Else
            Dim objWriter As New System.IO.StreamWriter(sFileTaskman_event_webdienst)
            objWriter.WriteLine("WebDienst EventLog leer") : objWriter.Close()
        End If

    End Sub

    ''' <summary>
    ''' Reads the given log file line by line into web_log_zeilen_code, wrapping each line in double
    ''' quotes.
    ''' </summary>
    Public Sub WebLogCode(ByVal sFile_weblog As String)
        ' Cleared first so that a missing file leaves the result empty instead of keeping text
        ' from an earlier call.
        web_log_zeilen_code = ""
        Dim file_web_log As System.IO.FileInfo
        file_web_log = New System.IO.FileInfo(sFile_weblog)
        If file_web_log.Exists Then
            'Logdatei auslesen
            Dim objReader As StreamReader
            ' The file is decoded in the system encoding that SaveLogFile (FileOpen) writes.
            objReader = New StreamReader(sFile_weblog, System.Text.Encoding.Default)
            Do
                Dim long_lines As String = objReader.ReadLine
                ' ReadLine returns Nothing only at end of file; a blank line comes back as an
                ' empty string and is still appended, as a pair of quotes.
                If IsNothing(long_lines) Then   'Schleife Informationen
                    Exit Do
                End If
                ' Both branches append the same way, so every line, the first included, is
                ' preceded by CRLF; lines a and b give CRLF "a" CRLF "b" with a leading line
                ' break.
                If web_log_zeilen_code = "" Then

                    web_log_zeilen_code = web_log_zeilen_code & vbCrLf & Chr(34) & long_lines & Chr(34)

                Else

                    web_log_zeilen_code = web_log_zeilen_code & vbCrLf & Chr(34) & long_lines & Chr(34)


                End If

            Loop
            objReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Broadcasts a Wake-on-LAN magic packet over UDP. MACAddress must be exactly twelve hex digits
    ''' with no separators, for example 001A2B3C4D5E, because it is cut into two-character pieces at
    ''' offsets 0, 2, 4, 6, 8 and 10.
    ''' </summary>
    Public Sub WakeOnLAN(ByVal MACAddress As String)

        Dim Client As UdpClient = New UdpClient
        Dim I As Int32 = 0
        ' New Byte(1024) allocates indexes 0 to 1024, all zero, so every byte the loops do not set
        ' is sent as zero.
        Dim Data() As Byte = New Byte(1024) {}
        Dim X As Int32 = 0

        ' Daten senden lassen
        Client.Client.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, 1)

        ' Verbindung aufbauen
        Client.Connect("255.255.255.255", 12287)

        ' MagicPacket aufbauen
        For k = 0 To 5
            I = I + 1
            Data(I) = &HFF
        Next

        For n = 0 To 15
            ' X goes back to zero for each of the 16 repetitions, so each one writes the same six
            ' MAC bytes, filling indexes 7 to 102.
            X = 0
            For j = 0 To 5
                I = I + 1
                ' A MAC with colons or dashes fails here with a FormatException, because the
                ' second piece would start with the separator; a string shorter than twelve
                ' characters fails in Substring.
                Data(I) = Byte.Parse(MACAddress.Substring(X, 2), System.Globalization.NumberStyles.HexNumber)
                X = X + 2
            Next
        Next

        ' MagicPacket senden
        Client.Send(Data, 1024)

    End Sub


    ''' <summary>
    ''' Upgrades the settings file when it has too few lines: the first 156 lines are kept and five
    ''' new default lines are appended, and the upgrade is logged and shown in the log window.
    ''' </summary>
    Public Sub app_set_check()

        ' FileLineCount decides whether the upgrade runs at all; a file with 157 or more lines is
        ' left untouched.
        app_set_anzahl_zeile = FileLineCount(sFileAppSet)

        ' Only a file of the old version (156 lines) is updated; the current file has 159 to 161
        ' line ends (160 default lines, 161 after this update, one less after Text_Save's TrimEnd).
        If app_set_anzahl_zeile < 157 Then

            'App Date Update
            Dim objWriter As StreamWriter
            ' A file shorter than 156 lines, even an empty one, also takes this path; ReadLine
            ' then returns Nothing for every missing line.
            Dim objreader As New System.IO.StreamReader(sFileAppSet)
            sLine_setAppFile1 = objreader.ReadLine()
            sLine_setAppFile2 = objreader.ReadLine
            sLine_setAppFile3 = objreader.ReadLine
            sLine_setAppFile4 = objreader.ReadLine
            sLine_setAppFile5 = objreader.ReadLine
            sLine_setAppFile6 = objreader.ReadLine
            sLine_setAppFile7 = objreader.ReadLine
            sLine_setAppFile8 = objreader.ReadLine
            sLine_setAppFile9 = objreader.ReadLine
            sLine_setAppFile10 = objreader.ReadLine
            sLine_setAppFile11 = objreader.ReadLine
            sLine_setAppFile12 = objreader.ReadLine
            sLine_setAppFile13 = objreader.ReadLine
            sLine_setAppFile14 = objreader.ReadLine
            sLine_setAppFile15 = objreader.ReadLine
            sLine_setAppFile16 = objreader.ReadLine
            sLine_setAppFile17 = objreader.ReadLine
            sLine_setAppFile18 = objreader.ReadLine
            sLine_setAppFile19 = objreader.ReadLine
            sLine_setAppFile20 = objreader.ReadLine
            sLine_setAppFile21 = objreader.ReadLine
            sLine_setAppFile22 = objreader.ReadLine
            sLine_setAppFile23 = objreader.ReadLine
            sLine_setAppFile24 = objreader.ReadLine
            sLine_setAppFile25 = objreader.ReadLine
            sLine_setAppFile26 = objreader.ReadLine
            sLine_setAppFile27 = objreader.ReadLine
            sLine_setAppFile28 = objreader.ReadLine
            sLine_setAppFile29 = objreader.ReadLine
            sLine_setAppFile30 = objreader.ReadLine
            sLine_setAppFile31 = objreader.ReadLine
            sLine_setAppFile32 = objreader.ReadLine
            sLine_setAppFile33 = objreader.ReadLine
            sLine_setAppFile34 = objreader.ReadLine
            sLine_setAppFile35 = objreader.ReadLine
            sLine_setAppFile36 = objreader.ReadLine
            sLine_setAppFile37 = objreader.ReadLine
            sLine_setAppFile38 = objreader.ReadLine
            sLine_setAppFile39 = objreader.ReadLine
            sLine_setAppFile40 = objreader.ReadLine
            sLine_setAppFile41 = objreader.ReadLine
            sLine_setAppFile42 = objreader.ReadLine
            sLine_setAppFile43 = objreader.ReadLine
            sLine_setAppFile44 = objreader.ReadLine
            sLine_setAppFile45 = objreader.ReadLine
            sLine_setAppFile46 = objreader.ReadLine
            sLine_setAppFile47 = objreader.ReadLine
            sLine_setAppFile48 = objreader.ReadLine
            sLine_setAppFile49 = objreader.ReadLine
            sLine_setAppFile50 = objreader.ReadLine
            sLine_setAppFile51 = objreader.ReadLine
            sLine_setAppFile52 = objreader.ReadLine
            sLine_setAppFile53 = objreader.ReadLine
            sLine_setAppFile54 = objreader.ReadLine
            sLine_setAppFile55 = objreader.ReadLine
            sLine_setAppFile56 = objreader.ReadLine
            sLine_setAppFile57 = objreader.ReadLine
            sLine_setAppFile58 = objreader.ReadLine
            sLine_setAppFile59 = objreader.ReadLine
            sLine_setAppFile60 = objreader.ReadLine
            sLine_setAppFile61 = objreader.ReadLine
            sLine_setAppFile62 = objreader.ReadLine
            sLine_setAppFile63 = objreader.ReadLine
            sLine_setAppFile64 = objreader.ReadLine
            sLine_setAppFile65 = objreader.ReadLine
            sLine_setAppFile66 = objreader.ReadLine
            sLine_setAppFile67 = objreader.ReadLine
            sLine_setAppFile68 = objreader.ReadLine
            sLine_setAppFile69 = objreader.ReadLine
            sLine_setAppFile70 = objreader.ReadLine
            sLine_setAppFile71 = objreader.ReadLine
            sLine_setAppFile72 = objreader.ReadLine
            sLine_setAppFile73 = objreader.ReadLine
            sLine_setAppFile74 = objreader.ReadLine
            sLine_setAppFile75 = objreader.ReadLine
            sLine_setAppFile76 = objreader.ReadLine
            sLine_setAppFile77 = objreader.ReadLine
            sLine_setAppFile78 = objreader.ReadLine
            sLine_setAppFile79 = objreader.ReadLine
            sLine_setAppFile80 = objreader.ReadLine
            sLine_setAppFile81 = objreader.ReadLine
            sLine_setAppFile82 = objreader.ReadLine
            sLine_setAppFile83 = objreader.ReadLine
            sLine_setAppFile84 = objreader.ReadLine
            sLine_setAppFile85 = objreader.ReadLine
            sLine_setAppFile86 = objreader.ReadLine
            sLine_setAppFile87 = objreader.ReadLine
            sLine_setAppFile88 = objreader.ReadLine
            sLine_setAppFile89 = objreader.ReadLine
            sLine_setAppFile90 = objreader.ReadLine
            sLine_setAppFile91 = objreader.ReadLine
            sLine_setAppFile92 = objreader.ReadLine
            sLine_setAppFile93 = objreader.ReadLine
            sLine_setAppFile94 = objreader.ReadLine
            sLine_setAppFile95 = objreader.ReadLine
            sLine_setAppFile96 = objreader.ReadLine
            sLine_setAppFile97 = objreader.ReadLine
            sLine_setAppFile98 = objreader.ReadLine
            sLine_setAppFile99 = objreader.ReadLine
            sLine_setAppFile100 = objreader.ReadLine
            sLine_setAppFile101 = objreader.ReadLine
            sLine_setAppFile102 = objreader.ReadLine
            sLine_setAppFile103 = objreader.ReadLine
            sLine_setAppFile104 = objreader.ReadLine
            sLine_setAppFile105 = objreader.ReadLine
            sLine_setAppFile106 = objreader.ReadLine
            sLine_setAppFile107 = objreader.ReadLine
            sLine_setAppFile108 = objreader.ReadLine
            sLine_setAppFile109 = objreader.ReadLine
            sLine_setAppFile110 = objreader.ReadLine
            sLine_setAppFile111 = objreader.ReadLine
            sLine_setAppFile112 = objreader.ReadLine
            sLine_setAppFile113 = objreader.ReadLine
            sLine_setAppFile114 = objreader.ReadLine
            sLine_setAppFile115 = objreader.ReadLine
            sLine_setAppFile116 = objreader.ReadLine
            sLine_setAppFile117 = objreader.ReadLine
            sLine_setAppFile118 = objreader.ReadLine
            sLine_setAppFile119 = objreader.ReadLine
            sLine_setAppFile120 = objreader.ReadLine
            sLine_setAppFile121 = objreader.ReadLine
            sLine_setAppFile122 = objreader.ReadLine
            sLine_setAppFile123 = objreader.ReadLine
            sLine_setAppFile124 = objreader.ReadLine
            sLine_setAppFile125 = objreader.ReadLine
            sLine_setAppFile126 = objreader.ReadLine
            sLine_setAppFile127 = objreader.ReadLine
            sLine_setAppFile128 = objreader.ReadLine
            sLine_setAppFile129 = objreader.ReadLine
            sLine_setAppFile130 = objreader.ReadLine
            sLine_setAppFile131 = objreader.ReadLine
            sLine_setAppFile132 = objreader.ReadLine
            sLine_setAppFile133 = objreader.ReadLine
            sLine_setAppFile134 = objreader.ReadLine
            sLine_setAppFile135 = objreader.ReadLine
            sLine_setAppFile136 = objreader.ReadLine
            sLine_setAppFile137 = objreader.ReadLine
            sLine_setAppFile138 = objreader.ReadLine
            sLine_setAppFile139 = objreader.ReadLine
            sLine_setAppFile140 = objreader.ReadLine
            sLine_setAppFile141 = objreader.ReadLine
            sLine_setAppFile142 = objreader.ReadLine
            sLine_setAppFile143 = objreader.ReadLine
            sLine_setAppFile144 = objreader.ReadLine
            sLine_setAppFile145 = objreader.ReadLine
            sLine_setAppFile146 = objreader.ReadLine
            sLine_setAppFile147 = objreader.ReadLine
            sLine_setAppFile148 = objreader.ReadLine
            sLine_setAppFile149 = objreader.ReadLine
            sLine_setAppFile150 = objreader.ReadLine
            sLine_setAppFile151 = objreader.ReadLine
            sLine_setAppFile152 = objreader.ReadLine
            sLine_setAppFile153 = objreader.ReadLine
            sLine_setAppFile154 = objreader.ReadLine
            sLine_setAppFile155 = objreader.ReadLine
            sLine_setAppFile156 = objreader.ReadLine
            ' The reader must be closed before the same file is opened for writing, or the writer
            ' cannot get write access to the file.
            objreader.Close()

            ' Opening and closing a writer at once truncates the file to zero length before it is
            ' rewritten.
            Dim objStreamWriter3 As New StreamWriter(sFileAppSet)
            objStreamWriter3.Close()

            objWriter = New StreamWriter(sFileAppSet)
            ' WriteLine of a Nothing field writes only a line break, so lines missing from a short
            ' file come back as empty lines.
            objWriter.WriteLine(sLine_setAppFile1)
            objWriter.WriteLine(sLine_setAppFile2)
            objWriter.WriteLine(sLine_setAppFile3)
            objWriter.WriteLine(sLine_setAppFile4)
            objWriter.WriteLine(sLine_setAppFile5)
            objWriter.WriteLine(sLine_setAppFile6)
            objWriter.WriteLine(sLine_setAppFile7)
            objWriter.WriteLine(sLine_setAppFile8)
            objWriter.WriteLine(sLine_setAppFile9)
            objWriter.WriteLine(sLine_setAppFile10)
            objWriter.WriteLine(sLine_setAppFile11)
            objWriter.WriteLine(sLine_setAppFile12)
            objWriter.WriteLine(sLine_setAppFile13)
            objWriter.WriteLine(sLine_setAppFile14)
            objWriter.WriteLine(sLine_setAppFile15)
            objWriter.WriteLine(sLine_setAppFile16)
            objWriter.WriteLine(sLine_setAppFile17)
            objWriter.WriteLine(sLine_setAppFile18)
            objWriter.WriteLine(sLine_setAppFile19)
            objWriter.WriteLine(sLine_setAppFile20)
            objWriter.WriteLine(sLine_setAppFile21)
            objWriter.WriteLine(sLine_setAppFile22)
            objWriter.WriteLine(sLine_setAppFile23)
            objWriter.WriteLine(sLine_setAppFile24)
            objWriter.WriteLine(sLine_setAppFile25)
            objWriter.WriteLine(sLine_setAppFile26)
            objWriter.WriteLine(sLine_setAppFile27)
            objWriter.WriteLine(sLine_setAppFile28)
            objWriter.WriteLine(sLine_setAppFile29)
            objWriter.WriteLine(sLine_setAppFile30)
            objWriter.WriteLine(sLine_setAppFile31)
            objWriter.WriteLine(sLine_setAppFile32)
            objWriter.WriteLine(sLine_setAppFile33)
            objWriter.WriteLine(sLine_setAppFile34)
            objWriter.WriteLine(sLine_setAppFile35)
            objWriter.WriteLine(sLine_setAppFile36)
            objWriter.WriteLine(sLine_setAppFile37)
            objWriter.WriteLine(sLine_setAppFile38)
            objWriter.WriteLine(sLine_setAppFile39)
            objWriter.WriteLine(sLine_setAppFile40)
            objWriter.WriteLine(sLine_setAppFile41)
            objWriter.WriteLine(sLine_setAppFile42)
            objWriter.WriteLine(sLine_setAppFile43)
            objWriter.WriteLine(sLine_setAppFile44)
            objWriter.WriteLine(sLine_setAppFile45)
            objWriter.WriteLine(sLine_setAppFile46)
            objWriter.WriteLine(sLine_setAppFile47)
            objWriter.WriteLine(sLine_setAppFile48)
            objWriter.WriteLine(sLine_setAppFile49)
            objWriter.WriteLine(sLine_setAppFile50)
            objWriter.WriteLine(sLine_setAppFile51)
            objWriter.WriteLine(sLine_setAppFile52)
            objWriter.WriteLine(sLine_setAppFile53)
            objWriter.WriteLine(sLine_setAppFile54)
            objWriter.WriteLine(sLine_setAppFile55)
            objWriter.WriteLine(sLine_setAppFile56)
            objWriter.WriteLine(sLine_setAppFile57)
            objWriter.WriteLine(sLine_setAppFile58)
            objWriter.WriteLine(sLine_setAppFile59)
            objWriter.WriteLine(sLine_setAppFile60)
            objWriter.WriteLine(sLine_setAppFile61)
            objWriter.WriteLine(sLine_setAppFile62)
            objWriter.WriteLine(sLine_setAppFile63)
            objWriter.WriteLine(sLine_setAppFile64)
            objWriter.WriteLine(sLine_setAppFile65)
            objWriter.WriteLine(sLine_setAppFile66)
            objWriter.WriteLine(sLine_setAppFile67)
            objWriter.WriteLine(sLine_setAppFile68)
            objWriter.WriteLine(sLine_setAppFile69)
            objWriter.WriteLine(sLine_setAppFile70)
            objWriter.WriteLine(sLine_setAppFile71)
            objWriter.WriteLine(sLine_setAppFile72)
            objWriter.WriteLine(sLine_setAppFile73)
            objWriter.WriteLine(sLine_setAppFile74)
            objWriter.WriteLine(sLine_setAppFile75)
            objWriter.WriteLine(sLine_setAppFile76)
            objWriter.WriteLine(sLine_setAppFile77)
            objWriter.WriteLine(sLine_setAppFile78)
            objWriter.WriteLine(sLine_setAppFile79)
            objWriter.WriteLine(sLine_setAppFile80)
            objWriter.WriteLine(sLine_setAppFile81)
            objWriter.WriteLine(sLine_setAppFile82)
            objWriter.WriteLine(sLine_setAppFile83)
            objWriter.WriteLine(sLine_setAppFile84)
            objWriter.WriteLine(sLine_setAppFile85)
            objWriter.WriteLine(sLine_setAppFile86)
            objWriter.WriteLine(sLine_setAppFile87)
            objWriter.WriteLine(sLine_setAppFile88)
            objWriter.WriteLine(sLine_setAppFile89)
            objWriter.WriteLine(sLine_setAppFile90)
            objWriter.WriteLine(sLine_setAppFile91)
            objWriter.WriteLine(sLine_setAppFile92)
            objWriter.WriteLine(sLine_setAppFile93)
            objWriter.WriteLine(sLine_setAppFile94)
            objWriter.WriteLine(sLine_setAppFile95)
            objWriter.WriteLine(sLine_setAppFile96)
            objWriter.WriteLine(sLine_setAppFile97)
            objWriter.WriteLine(sLine_setAppFile98)
            objWriter.WriteLine(sLine_setAppFile99)
            objWriter.WriteLine(sLine_setAppFile100)
            objWriter.WriteLine(sLine_setAppFile101)
            objWriter.WriteLine(sLine_setAppFile102)
            objWriter.WriteLine(sLine_setAppFile103)
            objWriter.WriteLine(sLine_setAppFile104)
            objWriter.WriteLine(sLine_setAppFile105)
            objWriter.WriteLine(sLine_setAppFile106)
            objWriter.WriteLine(sLine_setAppFile107)
            objWriter.WriteLine(sLine_setAppFile108)
            objWriter.WriteLine(sLine_setAppFile109)
            objWriter.WriteLine(sLine_setAppFile110)
            objWriter.WriteLine(sLine_setAppFile111)
            objWriter.WriteLine(sLine_setAppFile112)
            objWriter.WriteLine(sLine_setAppFile113)
            objWriter.WriteLine(sLine_setAppFile114)
            objWriter.WriteLine(sLine_setAppFile115)
            objWriter.WriteLine(sLine_setAppFile116)
            objWriter.WriteLine(sLine_setAppFile117)
            objWriter.WriteLine(sLine_setAppFile118)
            objWriter.WriteLine(sLine_setAppFile119)
            objWriter.WriteLine(sLine_setAppFile120)
            objWriter.WriteLine(sLine_setAppFile121)
            objWriter.WriteLine(sLine_setAppFile122)
            objWriter.WriteLine(sLine_setAppFile123)
            objWriter.WriteLine(sLine_setAppFile124)
            objWriter.WriteLine(sLine_setAppFile125)
            objWriter.WriteLine(sLine_setAppFile126)
            objWriter.WriteLine(sLine_setAppFile127)
            objWriter.WriteLine(sLine_setAppFile128)
            objWriter.WriteLine(sLine_setAppFile129)
            objWriter.WriteLine(sLine_setAppFile130)
            objWriter.WriteLine(sLine_setAppFile131)
            objWriter.WriteLine(sLine_setAppFile132)
            objWriter.WriteLine(sLine_setAppFile133)
            objWriter.WriteLine(sLine_setAppFile134)
            objWriter.WriteLine(sLine_setAppFile135)
            objWriter.WriteLine(sLine_setAppFile136)
            objWriter.WriteLine(sLine_setAppFile137)
            objWriter.WriteLine(sLine_setAppFile138)
            objWriter.WriteLine(sLine_setAppFile139)
            objWriter.WriteLine(sLine_setAppFile140)
            objWriter.WriteLine(sLine_setAppFile141)
            objWriter.WriteLine(sLine_setAppFile142)
            objWriter.WriteLine(sLine_setAppFile143)
            objWriter.WriteLine(sLine_setAppFile144)
            objWriter.WriteLine(sLine_setAppFile145)
            objWriter.WriteLine(sLine_setAppFile146)
            objWriter.WriteLine(sLine_setAppFile147)
            objWriter.WriteLine(sLine_setAppFile148)
            objWriter.WriteLine(sLine_setAppFile149)
            objWriter.WriteLine(sLine_setAppFile150)
            objWriter.WriteLine(sLine_setAppFile151)
            objWriter.WriteLine(sLine_setAppFile152)
            objWriter.WriteLine(sLine_setAppFile153)
            objWriter.WriteLine(sLine_setAppFile154)
            objWriter.WriteLine(sLine_setAppFile155)
            objWriter.WriteLine(sLine_setAppFile156)
            objWriter.WriteLine("12:00")
            objWriter.WriteLine("")
            objWriter.WriteLine("False")
            objWriter.WriteLine("False")

            objWriter.WriteLine(ArchivRoot)   'line161 Recovery File Root Server

            objWriter.Close()

            ' The log entry is written before the list box is reloaded from the same log file, so
            ' the new entry appears in the list and in the count.
            SaveLogFile(sFileLogSet, Date.Now & ";Update PriviRa2;" & "Alte Konfigurationsdatei erfolgreich auf neue Version aktualisiert.")

            ListBox_Read(frmLog.ListBox1, sFileLogSet)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()

        End If
    End Sub

    ''' <summary>
    ''' Returns the round-trip time of a ping to Hostname in milliseconds, or -1 when there is no
    ''' reply or the ping throws, for example when the name cannot be resolved.
    ''' </summary>
    Public Function ServerPing(ByVal Hostname As String) As Integer
        Try
            Dim Ping As Stopwatch
            Ping = New Stopwatch
            ' The stopwatch times the whole Ping call, name resolution included, so the value can
            ' be larger than the network round trip alone.
            Ping.Start()
            If My.Computer.Network.Ping(Hostname) = True Then
                Ping.Stop()
                ' ElapsedMilliseconds is a Long and is narrowed to the Integer return type; a
                ' reply measured at 0 ms returns 0, which stays distinct from the -1 failure
                ' value.
                Return Ping.ElapsedMilliseconds
            Else
                Return -1
            End If
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Queries Win32_ComputerSystem and returns manufacturer, model, system type, physical memory
    ''' in GiB and logged-on user, in that order, also storing the raw values in the m_str fields.
    ''' </summary>
    Function GetCompDet() As String()

        ' Any statement that raises an error is skipped, so a failed query or a missing property
        ' leaves the affected value empty instead of stopping the function.
        On Error Resume Next

        ' Declared with upper bound 4, so the array has five elements, indexes 0 to 4.
        Dim GetGompDetArray(4) As String

        ' Reset before the query so a failed query returns empty strings instead of the previous
        ' machine's values.
        m_strManufacturer = ""
        m_StrModel = ""
        m_strSystemType = ""
        m_strTPM = ""
        m_user_remote_system = ""
        Dim query As New SelectQuery

        query.QueryString = "SELECT * FROM Win32_ComputerSystem"
        ' moScope must already point at the machine to be queried; this function does not set it.
        Dim moSearch As New ManagementObjectSearcher(moScope, query)

        Dim meCollection As ManagementObjectCollection
        Dim miItem As ManagementObject

        meCollection = moSearch.Get

        ' If the query returned more than one instance the last one wins; normally
        ' Win32_ComputerSystem has a single instance.
        For Each miItem In meCollection

            m_strManufacturer = miItem("manufacturer").ToString()
            m_StrModel = miItem("model").ToString()
            m_strSystemType = miItem("systemtype").ToString
            m_strTPM = miItem("totalphysicalmemory").ToString
            ' When nobody is logged on, UserName is null and ToString raises an error, which is
            ' skipped, leaving the user empty.
            m_user_remote_system = miItem("UserName").ToString

        Next

        GetGompDetArray(0) = m_strManufacturer
        GetGompDetArray(1) = m_StrModel
        GetGompDetArray(2) = m_strSystemType
        ' The byte count is converted from string to a number and divided three times by 1024, for
        ' example 17179869184 becomes 16; if m_strTPM is empty the conversion fails and element 3
        ' stays Nothing.
        GetGompDetArray(3) = m_strTPM / 1024 / 1024 / 1024
        GetGompDetArray(4) = m_user_remote_system


        If m_strManufacturer = "" And m_StrModel = "" And m_strSystemType = "" And m_strTPM = "" And m_user_remote_system = "" Then

        End If

        Return GetGompDetArray

    End Function


    ''' <summary>
    ''' Resolves strhostname through DNS and returns an IPv4 address as text, or the German message
    ''' in msg when none is found.
    ''' </summary>
    Public Function RemoteLanIP(ByVal strhostname As String) As String

        On Error Resume Next

        Dim msg As String = "IP Adresse kann nicht angezeigt werden! Kein zugriff oder nicht erreichbar."

        Dim IPAddr As System.Net.IPHostEntry
        ' If the lookup raises an error, On Error Resume Next skips past it and msg keeps its
        ' default text.
        IPAddr = System.Net.Dns.GetHostEntry(strhostname)

        For Each ipa As IPAddress In IPAddr.AddressList
            ' Only IPv4 addresses are taken, and each match overwrites the last, so with several
            ' IPv4 addresses the last in AddressList is returned.
            If ipa.AddressFamily = AddressFamily.InterNetwork Then
                msg = ipa.ToString()
            End If
        Next

        Return msg

    End Function

    ''' <summary>
    ''' Asks the computer ComputerName over WMI for its IP-enabled network adapters and returns the
    ''' MAC address of the last one, or an empty string when there is none or the query fails.
    ''' </summary>
    Function mac_remote_pc(ByVal ComputerName As String) As String
        On Error Resume Next
        ' Connects to the cimv2 namespace on the remote machine with the current user's
        ' credentials, so it needs WMI access to that machine.
        Dim myScope As New ManagementScope("\\" & ComputerName & "\root\cimv2")

        ' IPEnabled = 1 filters out adapters without IP binding, which would otherwise add entries
        ' with no MAC address.
        Dim myQuery As New ObjectQuery("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = 1")
        Dim myResults As ManagementObjectCollection
        Dim myNetInfo As ManagementObject

        Dim MyMGMTObjectSearcher As New ManagementObjectSearcher(myScope, myQuery)
        myResults = MyMGMTObjectSearcher.Get()

        Dim MacAnswer As String = ""
        For Each myNetInfo In myResults

            ' WMI gives the MAC in colon-separated form such as 00:1A:2B:3C:4D:5E; each adapter
            ' overwrites the previous value, so only the last one is kept.
            MacAnswer = myNetInfo.Item("MacAddress").ToString

        Next
        Return MacAnswer

    End Function

End Module
