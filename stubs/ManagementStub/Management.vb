' Stand-in für WMI (Windows Management Instrumentation) und System.Management: nur ManagementScope,
' ConnectionOptions, ObjectQuery, SelectQuery, ManagementObjectSearcher, ManagementObjectCollection,
' ManagementObject, PropertyDataCollection, PropertyData und ManagementDateTimeConverter mit den
' Membern, die PriviRa aufruft. Beantwortet werden die Abfragen "SELECT <*|Eigenschaften> FROM <Klasse>
' [WHERE <Eigenschaft> = <Wert> [AND ...]]" auf Win32_ComputerSystem, Win32_OperatingSystem,
' Win32_NetworkAdapterConfiguration, Win32_NetworkAdapter, Win32_MemoryDevice und Win32_Process, nur für diesen
' Rechner (".", localhost, Loopback-Adressen, eigener Rechnername, eigene IP-Adressen oder kein
' Rechner) und aus dessen eigenen Daten (Environment, /proc/meminfo, /proc/stat, /sys, /etc/os-release,
' Netzwerkschnittstellen). Jeder andere Rechner wird ohne Verbindungsversuch wie ein nicht
' erreichbarer WMI-Server abgewiesen (COMException 0x800706BA).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions

Namespace System.Management

    ''' <summary>
    ''' ConnectionOptions is empty here, so it carries no Username, Password or other settings,
    ''' unlike the System.Management class.
    ''' </summary>
    Public Class ConnectionOptions
    End Class

    Public Class ManagementScope
        Private sPfad As String

        Public Sub New(ByVal path As String)
            sPfad = path
        End Sub

        ''' <summary>
        ''' The options argument is ignored; in System.Management it supplies the credentials and
        ''' settings used when connecting.
        ''' </summary>
        Public Sub New(ByVal path As String, ByVal options As ConnectionOptions)
            sPfad = path
        End Sub

        ''' <summary>Nur dieser Rechner antwortet; jeder andere gilt als nicht erreichbarer RPC-Server.</summary>
        Public Sub Connect()
            If Not WmiDaten.IstDieserRechner(Rechnername()) Then
                Throw New COMException("Der RPC-Server ist nicht verfügbar. (Ausnahme von HRESULT: 0x800706BA)", &H800706BA)
            End If
        End Sub

        ''' <summary>"\\SRV1\root\cimv2" ergibt "SRV1", ein Pfad ohne "\\" den lokalen Rechner ("").</summary>
        Private Function Rechnername() As String
            If sPfad Is Nothing Then Return ""
            Dim sPfadN As String = sPfad.Replace("/", "\")
            If Not sPfadN.StartsWith("\\") Then Return ""
            Dim iEnde As Integer = sPfadN.IndexOf("\", 2)
            Return If(iEnde < 0, sPfadN.Substring(2), sPfadN.Substring(2, iEnde - 2))
        End Function
    End Class

    Public Class ObjectQuery
        Private sAbfrage As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal query As String)
            sAbfrage = query
        End Sub

        Public Property QueryString() As String
            Get
                Return sAbfrage
            End Get
            Set(ByVal value As String)
                sAbfrage = value
            End Set
        End Property
    End Class

    Public Class SelectQuery
        Inherits ObjectQuery

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The text is stored as is, so a bare class name such as "Win32_Process" later fails
        ''' parsing, whereas System.Management's SelectQuery turns a class name into a "select *
        ''' from" query for that class.
        ''' </summary>
        Public Sub New(ByVal query As String)
            MyBase.New(query)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private oBereich As ManagementScope
        Private oAbfrage As ObjectQuery

        Public Sub New(ByVal queryString As String)
            Me.New(Nothing, New ObjectQuery(queryString))
        End Sub

        ''' <summary>Ohne Bereich (Nothing) gilt wie bei WMI der lokale Rechner.</summary>
        Public Sub New(ByVal scope As ManagementScope, ByVal query As ObjectQuery)
            oBereich = If(scope, New ManagementScope("\\.\root\cimv2"))
            oAbfrage = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            oBereich.Connect()
            Return New ManagementObjectCollection(WmiDaten.Abfragen(oAbfrage.QueryString))
        End Function
    End Class

    ''' <summary>
    ''' Only enumeration is offered: there is no Count, CopyTo or Dispose as on the
    ''' System.Management collection.
    ''' </summary>
    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private lObjekte As List(Of ManagementObject)

        Friend Sub New(ByVal objekte As List(Of ManagementObject))
            lObjekte = objekte
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lObjekte.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Private oEigenschaften As PropertyDataCollection

        Friend Sub New(ByVal eigenschaften As List(Of PropertyData))
            oEigenschaften = New PropertyDataCollection(eigenschaften)
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return oEigenschaften(propertyName).Value
            End Get
        End Property

        Public ReadOnly Property Properties() As PropertyDataCollection
            Get
                Return oEigenschaften
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Implements IEnumerable

        Private lEigenschaften As List(Of PropertyData)

        Friend Sub New(ByVal eigenschaften As List(Of PropertyData))
            lEigenschaften = eigenschaften
        End Sub

        ''' <summary>Eigenschaftsnamen sind wie bei WMI ohne Beachtung der Groß-/Kleinschreibung.</summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                For Each oEigenschaft As PropertyData In lEigenschaften
                    If String.Equals(oEigenschaft.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return oEigenschaft
                Next
                ' An unknown name raises ArgumentException here; System.Management raises a
                ' ManagementException with the NotFound code instead.
                Throw New ArgumentException("Nicht gefunden", propertyName)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lEigenschaften.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Only Name and Value exist; Type, IsArray, Origin and Qualifiers of the System.Management
    ''' class are absent.
    ''' </summary>
    Public Class PropertyData
        Private sName As String
        Private oWert As Object

        Friend Sub New(ByVal name As String, ByVal wert As Object)
            sName = name
            oWert = wert
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return sName
            End Get
        End Property

        Public ReadOnly Property Value() As Object
            Get
                Return oWert
            End Get
        End Property
    End Class

    Public NotInheritable Class ManagementDateTimeConverter
        Private Sub New()
        End Sub

        ''' <summary>DMTF-Zeit "yyyyMMddHHmmss.ffffff+UUU" (UUU = Minuten Abstand zu UTC) als Ortszeit.</summary>
        Public Shared Function ToDateTime(ByVal dmtfDate As String) As DateTime
            ' Fields written as asterisks are not accepted and make parsing throw, unlike
            ' System.Management, which accepts them.
            Dim dZeit As DateTime = DateTime.ParseExact(dmtfDate.Substring(0, 14), "yyyyMMddHHmmss", CultureInfo.InvariantCulture)
            dZeit = dZeit.AddTicks(CLng(dmtfDate.Substring(15, 6)) * 10)
            Dim iAbstand As Integer = CInt(dmtfDate.Substring(22, 3)) * If(dmtfDate(21) = "-"c, -1, 1)
            Return DateTime.SpecifyKind(dZeit.AddMinutes(-iAbstand), DateTimeKind.Utc).ToLocalTime()
        End Function

        ''' <summary>
        ''' Friend here, while System.Management makes ToDmtfDateTime public.
        ''' </summary>
        Friend Shared Function ToDmtfDateTime(ByVal zeit As DateTime) As String
            Dim iAbstand As Integer = CInt(TimeZoneInfo.Local.GetUtcOffset(zeit).TotalMinutes)
            Return zeit.ToString("yyyyMMddHHmmss.ffffff", CultureInfo.InvariantCulture) & If(iAbstand < 0, "-", "+") & Math.Abs(iAbstand).ToString("000")
        End Function
    End Class

    ''' <summary>Die WMI-Klassen dieses Rechners, aus seinen eigenen Daten gelesen.</summary>
    Friend Module WmiDaten

        Function IstDieserRechner(ByVal rechner As String) As Boolean
            If rechner = "" OrElse rechner = "." Then Return True
            If String.Equals(rechner, "localhost", StringComparison.OrdinalIgnoreCase) Then Return True
            If String.Equals(rechner, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then Return True
            If String.Equals(rechner, Dns.GetHostName(), StringComparison.OrdinalIgnoreCase) Then Return True
            Dim oAdresse As IPAddress = Nothing
            If Not IPAddress.TryParse(rechner, oAdresse) Then Return False
            If IPAddress.IsLoopback(oAdresse) Then Return True
            For Each oSchnittstelle As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                For Each oEigene As UnicastIPAddressInformation In oSchnittstelle.GetIPProperties().UnicastAddresses
                    If oEigene.Address.Equals(oAdresse) Then Return True
                Next
            Next
            Return False
        End Function

        ''' <summary>"SELECT * FROM Klasse WHERE A = 1 AND B='x'": Objekte der Klasse, gefiltert, nur die gewählten Eigenschaften.</summary>
        Function Abfragen(ByVal abfrage As String) As List(Of ManagementObject)
            Dim oTreffer As Match = Regex.Match(abfrage, "^\s*SELECT\s+(.+?)\s+FROM\s+(\w+)(?:\s+WHERE\s+(.+?))?\s*$", RegexOptions.IgnoreCase)
            ' A query that does not match this pattern, and an unknown class below, both throw
            ' ArgumentException, where WMI reports an invalid query or class through
            ' ManagementException.
            If Not oTreffer.Success Then Throw New ArgumentException("Ungültige Abfrage: " & abfrage)
            Dim lErgebnis As New List(Of ManagementObject)
            For Each lObjekt As List(Of PropertyData) In Klasse(oTreffer.Groups(2).Value)
                If oTreffer.Groups(3).Success AndAlso Not Erfuellt(lObjekt, oTreffer.Groups(3).Value) Then Continue For
                If oTreffer.Groups(1).Value.Trim() <> "*" Then
                    Dim aGewaehlt As String() = oTreffer.Groups(1).Value.Split(","c)
                    ' Names in the select list that the class lacks are silently dropped here,
                    ' where real WMI rejects the whole query as invalid.
                    lObjekt = lObjekt.FindAll(Function(p) Array.Exists(aGewaehlt, Function(s) String.Equals(s.Trim(), p.Name, StringComparison.OrdinalIgnoreCase)))
                End If
                lErgebnis.Add(New ManagementObject(lObjekt))
            Next
            Return lErgebnis
        End Function

        Private Function Erfuellt(ByVal objekt As List(Of PropertyData), ByVal bedingung As String) As Boolean
            For Each sTeil As String In Regex.Split(bedingung, "\s+AND\s+", RegexOptions.IgnoreCase)
                Dim oTeil As Match = Regex.Match(sTeil, "^\s*(\w+)\s*=\s*'?(.*?)'?\s*$")
                Dim oEigenschaft As PropertyData = objekt.Find(Function(p) String.Equals(p.Name, oTeil.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                ' A condition on a missing property just excludes the object, instead of failing
                ' the query as WMI does.
                If oEigenschaft Is Nothing OrElse oEigenschaft.Value Is Nothing Then Return False
                Dim sWert As String = oTeil.Groups(2).Value
                If TypeOf oEigenschaft.Value Is Boolean Then
                    If CBool(oEigenschaft.Value) <> (sWert = "1" OrElse String.Equals(sWert, "true", StringComparison.OrdinalIgnoreCase)) Then Return False
                ElseIf Not String.Equals(oEigenschaft.Value.ToString(), sWert, StringComparison.OrdinalIgnoreCase) Then
                    Return False
                End If
            Next
            Return True
        End Function

        Private Function Klasse(ByVal name As String) As List(Of List(Of PropertyData))
            Select Case name.ToLowerInvariant()
                Case "win32_computersystem" : Return Computersystem()
                Case "win32_operatingsystem" : Return Betriebssystem()
                Case "win32_networkadapterconfiguration" : Return Netzwerkkonfiguration()
                Case "win32_networkadapter" : Return Netzwerkadapter()
                Case "win32_memorydevice" : Return Speichergeraete()
                Case "win32_process" : Return Prozesse()
            End Select
            Throw New ArgumentException("Ungültige Klasse: " & name)
        End Function

        Private Function Computersystem() As List(Of List(Of PropertyData))
            Dim sTyp As String = Nothing
            Select Case RuntimeInformation.OSArchitecture
                Case Architecture.X64 : sTyp = "x64-based PC"
                Case Architecture.X86 : sTyp = "X86-based PC"
                Case Architecture.Arm64 : sTyp = "ARM64-based PC"
                Case Architecture.Arm : sTyp = "ARM-based PC"
            End Select
            ' Only these five properties exist; reading others that Win32_ComputerSystem has in
            ' WMI, such as Name or Domain, throws.
            Return Liste(New List(Of PropertyData) From {
                New PropertyData("Manufacturer", Dmi("sys_vendor")),
                New PropertyData("Model", Dmi("product_name")),
                New PropertyData("SystemType", sTyp),
                New PropertyData("TotalPhysicalMemory", Speicherwert("MemTotal") * 1024UL),
                New PropertyData("UserName", Environment.UserDomainName & "\" & Environment.UserName)})
        End Function

        Private Function Betriebssystem() As List(Of List(Of PropertyData))
            ' Startzeit: "btime" in /proc/stat, Sekunden seit 1970 (UTC).
            Dim sStart As String = Array.Find(File.ReadAllLines("/proc/stat"), Function(z) z.StartsWith("btime ")).Substring(6)
            Dim dStart As DateTime = New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(Double.Parse(sStart, CultureInfo.InvariantCulture)).ToLocalTime()
            Dim uFrei As ULong = Speicherwert("MemAvailable")
            If uFrei = 0 Then uFrei = Speicherwert("MemFree")
            Return Liste(New List(Of PropertyData) From {
                New PropertyData("Caption", OsRelease("PRETTY_NAME")),
                New PropertyData("FreePhysicalMemory", uFrei),
                New PropertyData("LastBootUpTime", ManagementDateTimeConverter.ToDmtfDateTime(dStart)),
                New PropertyData("Primary", True),
                New PropertyData("Status", "OK"),
                New PropertyData("Version", Environment.OSVersion.Version.ToString()),
                New PropertyData("WindowsDirectory", Environment.GetFolderPath(Environment.SpecialFolder.Windows))})
        End Function

        ''' <summary>Je Netzwerkschnittstelle außer Loopback; MACAddress "00:1A:2B:3C:4D:5E" wie bei WMI.</summary>
        Private Function Netzwerkkonfiguration() As List(Of List(Of PropertyData))
            Dim lObjekte As New List(Of List(Of PropertyData))
            For Each oSchnittstelle As NetworkInterface In Schnittstellen()
                Dim aMac As Byte() = oSchnittstelle.GetPhysicalAddress().GetAddressBytes()
                Dim sMac As String = If(aMac.Length = 0, Nothing, BitConverter.ToString(aMac).Replace("-", ":"))
                lObjekte.Add(New List(Of PropertyData) From {
                    New PropertyData("IPEnabled", oSchnittstelle.GetIPProperties().UnicastAddresses.Count > 0),
                    New PropertyData("MACAddress", sMac)})
            Next
            Return lObjekte
        End Function

        ''' <summary>Je Netzwerkschnittstelle außer Loopback; GUID aus Name und MAC-Adresse der Schnittstelle gebildet.</summary>
        Private Function Netzwerkadapter() As List(Of List(Of PropertyData))
            Dim lObjekte As New List(Of List(Of PropertyData))
            For Each oSchnittstelle As NetworkInterface In Schnittstellen()
                Dim sKennung As String = oSchnittstelle.Id & "/" & oSchnittstelle.GetPhysicalAddress().ToString()
                Dim oGuid As New Guid(MD5.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(sKennung)))
                lObjekte.Add(New List(Of PropertyData) From {New PropertyData("GUID", oGuid.ToString("B").ToUpperInvariant())})
            Next
            Return lObjekte
        End Function

        ''' <summary>Je zusammenhängendem Bereich von Speicherblöcken in /sys/devices/system/memory ein Gerät (Adressen in KB), sonst eines mit MemTotal.</summary>
        Private Function Speichergeraete() As List(Of List(Of PropertyData))
            Const sOrdner As String = "/sys/devices/system/memory"
            Dim lBereiche As New List(Of ULong())
            Dim uBlock As ULong = 1024UL
            If File.Exists(sOrdner & "/block_size_bytes") Then
                uBlock = Convert.ToUInt64(File.ReadAllText(sOrdner & "/block_size_bytes").Trim(), 16)
                Dim lBloecke As New List(Of ULong)
                For Each sBlock As String In Directory.GetDirectories(sOrdner, "memory*")
                    Dim uNummer As ULong
                    If Not ULong.TryParse(Path.GetFileName(sBlock).Substring(6), uNummer) Then Continue For
                    If File.ReadAllText(sBlock & "/state").Trim() = "online" Then lBloecke.Add(uNummer)
                Next
                lBloecke.Sort()
                For Each uNummer As ULong In lBloecke
                    If lBereiche.Count > 0 AndAlso lBereiche(lBereiche.Count - 1)(1) = uNummer Then
                        lBereiche(lBereiche.Count - 1)(1) = uNummer + 1UL
                    Else
                        lBereiche.Add(New ULong() {uNummer, uNummer + 1UL})
                    End If
                Next
            Else
                lBereiche.Add(New ULong() {0UL, Speicherwert("MemTotal")})
            End If
            Dim lObjekte As New List(Of List(Of PropertyData))
            For i As Integer = 0 To lBereiche.Count - 1
                lObjekte.Add(New List(Of PropertyData) From {
                    New PropertyData("BlockSize", uBlock),
                    New PropertyData("Caption", "Speichergerät"),
                    New PropertyData("CreationClassName", "Win32_MemoryDevice"),
                    New PropertyData("Description", "Speichergerät"),
                    New PropertyData("DeviceID", "Memory Device " & i),
                    New PropertyData("EndingAddress", lBereiche(i)(1) * uBlock \ 1024UL - 1UL),
                    New PropertyData("Name", "Speichergerät"),
                    New PropertyData("NumberOfBlocks", lBereiche(i)(1) - lBereiche(i)(0)),
                    New PropertyData("StartingAddress", lBereiche(i)(0) * uBlock \ 1024UL),
                    New PropertyData("SystemCreationClassName", "Win32_ComputerSystem"),
                    New PropertyData("SystemName", Environment.MachineName)})
            Next
            Return lObjekte
        End Function

        ''' <summary>Je laufendem Prozess dieses Rechners; WorkingSetSize in Byte wie bei WMI. Ein inzwischen beendeter Prozess fehlt.</summary>
        Private Function Prozesse() As List(Of List(Of PropertyData))
            Dim lObjekte As New List(Of List(Of PropertyData))
            For Each oProzess As Diagnostics.Process In Diagnostics.Process.GetProcesses()
                Try
                    lObjekte.Add(New List(Of PropertyData) From {
                        New PropertyData("Name", oProzess.ProcessName),
                        New PropertyData("ProcessId", CUInt(oProzess.Id)),
                        New PropertyData("WorkingSetSize", CULng(oProzess.WorkingSet64))})
                Catch ex As InvalidOperationException
                End Try
            Next
            Return lObjekte
        End Function

        Private Function Liste(ByVal objekt As List(Of PropertyData)) As List(Of List(Of PropertyData))
            Return New List(Of List(Of PropertyData)) From {objekt}
        End Function

        Private Function Schnittstellen() As List(Of NetworkInterface)
            Return New List(Of NetworkInterface)(NetworkInterface.GetAllNetworkInterfaces()).FindAll(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback)
        End Function

        ''' <summary>Wert aus /proc/meminfo in kB, 0 wenn nicht vorhanden.</summary>
        Private Function Speicherwert(ByVal name As String) As ULong
            For Each sZeile As String In File.ReadAllLines("/proc/meminfo")
                If sZeile.StartsWith(name & ":") Then Return ULong.Parse(sZeile.Substring(name.Length + 1).Replace("kB", "").Trim())
            Next
            Return 0UL
        End Function

        ''' <summary>Eintrag aus /sys/class/dmi/id, Nothing wenn nicht lesbar (wie ein WMI-Nullwert).</summary>
        Private Function Dmi(ByVal name As String) As String
            Try
                Dim sWert As String = File.ReadAllText("/sys/class/dmi/id/" & name).Trim()
                Return If(sWert = "", Nothing, sWert)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Function OsRelease(ByVal name As String) As String
            If Not File.Exists("/etc/os-release") Then Return Nothing
            For Each sZeile As String In File.ReadAllLines("/etc/os-release")
                If sZeile.StartsWith(name & "=") Then Return sZeile.Substring(name.Length + 1).Trim(""""c)
            Next
            Return Nothing
        End Function
    End Module

End Namespace
