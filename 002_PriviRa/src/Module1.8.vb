' Queries Windows machines over WMI and checks network and file inputs. Each remote query builds a
' \\host\root\cimv2 scope, runs a WQL SELECT and copies values from the returned objects, either
' into its result or into the shared Windows_* variables. On Error Resume Next swallows failures
' there, so callers get an empty string or unchanged variables. The local helpers validate IPv4
' and MAC text, resolve a MAC via SendARP, and inspect files by opening them or counting LF bytes.
Imports System.IO
Imports System.Net
Imports System.Management
Partial Module Module1

    Public Function GUID_remote_pc(ByVal ComputerName As String) As String
        On Error Resume Next
        GUID_remote_pc = ""
        Dim scope As New ManagementScope("\\" & ComputerName & "\root\cimv2")
        Dim WMIABfragen As String = "SELECT * FROM Win32_NetworkAdapter"

        Dim query As New ObjectQuery(WMIABfragen)
        Dim searcher As New System.Management.ManagementObjectSearcher(scope, query)
        Dim collection As ManagementObjectCollection = searcher.Get()
        ' Each adapter overwrites the result, so the last one enumerated wins; an adapter whose
        ' GUID is null makes ToString fail, and Resume Next then keeps the previous value.
        For Each queryObj As ManagementObject In collection
            GUID_remote_pc = queryObj("GUID").ToString
        Next
    End Function

    Public Function remote_connect_info(ByVal Rechner As String) As String
        On Error Resume Next
        remote_connect_info = ""
        Dim obj As ManagementObject
        Dim searcher As ManagementObjectSearcher
        Dim moc As ManagementObjectCollection
        Dim conOps As New ConnectionOptions()
        Dim mscope As New ManagementScope("\\" & Rechner & "\root\cimv2", conOps)
        ' Default ConnectionOptions connect with the caller's own credentials; if this fails,
        ' execution continues and the Windows_* variables stay as they were.
        mscope.Connect()
        Dim query As New ObjectQuery("SELECT * FROM Win32_OperatingSystem")
        searcher = New ManagementObjectSearcher(mscope, query)
        moc = searcher.Get()
        ' The return value is only ever the empty string; the data reaches callers through the
        ' Windows_* variables, and with several instances the last one wins.
        For Each obj In moc
            Windows_verzeichnis = CType(obj("WindowsDirectory"), String)
            Windows_version = CType(obj("Version"), String)
            Windows_os = CType(obj("Caption"), String)
            Windows_FreePhysicalMemory = CType(obj("FreePhysicalMemory"), String)
            Windows_Status = CType(obj("Status"), String)
        Next
    End Function

    Public Function IsValidAddress(ByVal Address As String) As Boolean
        If (Address.Length - Address.Replace(".", "").Length) <> 3 Then
            Return False
        End If
        For Each number As String In Address.Split(CChar("."))
            Dim tmp As Byte
            If Byte.TryParse(number, tmp) = False Then
                Return False
            End If
        Next
        Return True
    End Function
    Public Function IsFileOpen(ByVal Path As String) As Boolean
        Dim Status As Boolean = False
        Dim fr As StreamReader = Nothing
        ' A missing file counts as not open.
        If IO.File.Exists(Path) = False Then Return False
        Try
            ' Any failure to open for reading, not only a sharing conflict, is reported as True.
            fr = New StreamReader(Path)
        Catch
            Status = True
        Finally
            If fr IsNot Nothing Then fr.Close()
        End Try
        Return Status
    End Function
    Public Function FileLineCount(ByVal Filename As String) As Integer
        Dim intLineCount As Integer = 0
        Using fs As FileStream = New FileStream(Filename, FileMode.Open, FileAccess.Read)
            Const intBufSize As Integer = 1024 * 16
            ' VB arrays take an upper bound, so this holds intBufSize + 1 bytes, but each read
            ' fills only the first intBufSize.
            Dim bytBuff(intBufSize) As Byte
            Dim intBytesRead As Integer
            Do
                intBytesRead = fs.Read(bytBuff, 0, intBufSize)
                Dim intIndex As Integer = -1
                Do
                    ' Counts LF bytes, so CRLF and LF-only line ends count alike. For "a\r\nb\r\n"
                    ' the result is 2, and a final line without line end is not counted.
                    intIndex = Array.IndexOf(bytBuff, CType(10, Byte), intIndex + 1, intBytesRead - intIndex - 1)
                    If intIndex >= 0 Then
                        intLineCount += 1
                    End If
                Loop Until intIndex < 0
            Loop Until intBytesRead = 0
            fs.Close()
        End Using
        Return intLineCount
    End Function
    Public Function isMAC(ByVal MAC As String) As Boolean
        Dim Val

        Dim strMAC() As String
        ' Groups must be separated by single spaces; UBound 5 means exactly six groups, e.g. "00
        ' 1A 2B 3C 4D 5E".
        strMAC = Split(MAC, " ")

        If UBound(strMAC) = 5 Then
            isMAC = True
            For Each Val In strMAC
                ' Mid(Val, 1) and Mid(Val, 2) start at the first and second character and Asc
                ' reads only their first character, so just two characters per group are tested,
                ' uppercase A-F or digits; "1a" fails, and characters after the second are not
                ' examined.
                If ((((Asc(Mid(Val, 1)) >= Asc("A")) And (Asc(Mid(Val, 1)) <= Asc("F"))) Or ((Asc(Mid(Val, 1)) >= Asc("0")) And (Asc(Mid(Val, 1)) <= Asc("9")))) And (((Asc(Mid(Val, 2)) >= Asc("A")) And (Asc(Mid(Val, 2)) <= Asc("F"))) Or ((Asc(Mid(Val, 2)) >= Asc("0")) And (Asc(Mid(Val, 2)) <= Asc("9"))))) Then
                    'OK...
                Else
                    isMAC = False
                End If
            Next
        Else
            isMAC = False
        End If
    End Function
    Public Function GetMAC(ByVal IPAddress As String) As String
        On Error Resume Next

        Dim Target As IPAddress = System.Net.IPAddress.Parse(IPAddress)
        ' MacAddr(6) holds seven bytes, so lenMac goes in as 7 as the buffer size.
        Dim MacAddr(6) As Byte, lenMac As Int32
        lenMac = MacAddr.Length

        Dim ArpResult As Int32 = -1
        ' Target.Address gives the IPv4 address as a number; a source address of 0 lets the system
        ' choose, and 0 returned means success.
        ArpResult = SendARP(CUInt(Target.Address), 0, MacAddr, lenMac)

        ' Formats the first lenMac bytes as hyphen-separated hex, e.g. "00-1A-2B-3C-4D-5E".
        ' Without an answer from SendARP the result stays empty.
        If ArpResult = 0 Then GetMAC = BitConverter.ToString(MacAddr, 0, lenMac)
    End Function
    ''' <summary>
    ''' Despite its name, this reads Win32_MemoryDevice on the local machine and adds one "Name :
    ''' value" line per non-null property.
    ''' </summary>
    Public Sub getWin32_Fan(ByRef array As ArrayList)
        Dim WMISearcher As New ManagementObjectSearcher("SELECT * FROM Win32_MemoryDevice")
        Try
            For Each FanObject As ManagementObject In WMISearcher.Get()
                For Each prop As PropertyData In FanObject.Properties
                    Dim strValue As String = ""
                    If (Not FanObject.Item(prop.Name) Is Nothing) Then
                        If (TypeOf FanObject.Item(prop.Name) Is System.Array) Then
                            Dim s As System.Array = FanObject.Item(prop.Name)
                            For i As Integer = 0 To s.Length - 1
                                Dim c As Object = s.GetValue(i)
                                ' Array values are joined with a trailing separator, e.g. {1, 2}
                                ' becomes "1, 2, ".
                                strValue = strValue + c.ToString() + ", "
                            Next
                        Else
                            strValue = FanObject.Item(prop.Name).ToString()
                        End If
                        array.Add(prop.Name + " : " + strValue)
                    End If
                Next
            Next
        Catch ex As Exception
            ' Any failure is rethrown as a new exception carrying only the original message text.
            Throw New Exception("Fehler beim einlesen der WMI Klasse (Win32_MemoryDevice)!" & vbNewLine & ex.Message)
        End Try
    End Sub
End Module
