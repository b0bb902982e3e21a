Imports System
Imports System.Text
Imports System.IO
Imports System.Net

Public Class Updatechecker
    Private _sUrl As String
    Private _sOnlineVersion As String
    Private _sLokaleVersion As String
    Private tmp As String
    Private _groesse As String = "1"
    Private _objekt As Object
    Private _sdownloadUrl As String
    Private groß As Integer
    Private appSettingsChanged As Boolean


    Public Sub New()
        MyBase.New()
        System.Windows.Forms.Application.EnableVisualStyles()
        'Diese Methode ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        Label1.TextAlign = ContentAlignment.MiddleRight

    End Sub

    Public Property Aufrufer() As Object
        'get zugreifer
        Get
            Return _objekt 'geben wir unseren wert zurück.

        End Get
        'set zugreifer
        Set(ByVal value As Object)
            _objekt = value 'wenn wir den wert setzten und mitgeben, speichern wir den in unserer Klassenvariable.

        End Set
    End Property

    Public Property checkurl() As String
        'get zugreifer
        Get
            Return _sUrl 'geben wir unseren wert zurück.

        End Get
        'set zugreifer
        Set(ByVal value As String)
            _sUrl = value 'wenn wir den wert setzten und mitgeben, speichern wir den in unserer Klassenvariable.

        End Set
    End Property

    Public Property downloadUrl() As String
        'get zugreifer
        Get
            Return _sdownloadUrl 'geben wir unseren wert zurück.

        End Get
        'set zugreifer
        Set(ByVal value As String)
            _sdownloadUrl = value 'wenn wir den wert setzten und mitgeben, speichern wir den in unserer Klassenvariable.

        End Set
    End Property


#Region "Function newversion "

    ''' <summary>
    ''' sucht durch internetrequest eine neue version und gibt zurück, ob eine andere Version verfügbar ist
    ''' </summary>
    ''' <param name="my"> Aufrufende Form als Formname.</param>
    ''' <param name="ProxyAddress">Proxy Server</param>
    ''' <param name="_user">Proxy Server - Benutzername</param>
    ''' <param name="_password">Proxy Server - Passwort</param>
    Function newversion(ByVal my As Object, Optional ByVal ProxyAddress As String = Nothing, Optional ByVal _user As String = Nothing, Optional ByVal _password As String = Nothing) As Boolean
        Dim gefunden As Boolean   'Boolean      
        Try
            ass(my)
            Dim proxyServer As New WebProxy(ProxyAddress)
            proxyServer.Credentials = New NetworkCredential(_user, _password)

            Dim sinversion As String
            'internet liest Textfile mit versioninfos
            Dim objRequest As System.Net.WebRequest
            Dim objResponse As System.Net.WebResponse = Nothing
            Dim objSR As System.IO.StreamReader = Nothing


            'webrequest auf URL übergeben.
            objRequest = System.Net.WebRequest.Create(_sUrl)
            objRequest.Proxy = proxyServer
            objRequest.Method = "GET"
            objRequest.Timeout = 120000
            objRequest.ContentType = Nothing

            Try
            'Response entgegennehmen
            objResponse = objRequest.GetResponse()
            'Datenstream klemmen
            objSR = New System.IO.StreamReader(objResponse.GetResponseStream(), System.Text.Encoding.UTF7)

            sinversion = objSR.ReadLine() 'onlineversion
            _groesse = objSR.ReadLine() '<---- NEU Lesen der byteanzahl


            'reponse und datenstream schließen
            objResponse.Close()
            objResponse = Nothing
            objSR.Close()
            objSR = Nothing
            Finally
                If objSR IsNot Nothing Then objSR.Close()
                If objResponse IsNot Nothing Then objResponse.Close()
            End Try

            Dim lokal As String
            lokal = tmp
            _sLokaleVersion = " Meine Version:      " & lokal
            _sOnlineVersion = " Verfügbare Version: " & sinversion
            If lokal <> sinversion Then
                btn_download.Enabled = True
                gefunden = True

            Else
                gefunden = False
            End If

        Catch MyErr As Exception
            MessageBox.Show(MyErr.Message)
        Finally
        End Try
        Return gefunden
    End Function
#End Region

#Region "Function writeVersionsDatei"

    ''' <summary>
    ''' schreibt die Version und byteanzahl in ein file
    ''' </summary>
    ''' <param name="pfad"> eine Textdatei wo die version und die byteanzahl steht.</param>
    Function writeVersionsDatei(ByVal pfad As String) As Boolean
        Dim gespeichert As Boolean = False           'Boolean      
        Dim writer As New System.IO.StreamWriter(pfad)
        Try
            ass(Aufrufer)
            _groesse = txtDateigröße.Text()
            writer.WriteLine(tmp)
            writer.WriteLine(_groesse)        '<--NEU

            gespeichert = True
        Catch MyErr As Exception
            gespeichert = False
            System.Windows.Forms.MessageBox.Show(MyErr.Message)
        Finally
            'String IO Comand Zerstörung
            writer.Close()
        End Try
        Return gespeichert
    End Function

#End Region

#Region "Sub Assembly"

    ''' <summary>
    ''' Ermittelt die Assemblyversion des aufrufenden Programms und legt sie in tmp ab
    ''' </summary>
    ''' <param name="MAssembly">Information vom Hauptprogramm</param>
    Private Function ass(ByVal MAssembly As Object) As String
        'Aktuelle Versionsbestimmung des lokalen Programms 

        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetAssembly(MAssembly.GetType())
        tmp = asm.GetName().Version.Major & "."
        tmp &= asm.GetName().Version.Minor & "."
        tmp &= asm.GetName().Version.Build & "."
        tmp &= asm.GetName().Version.Revision


    End Function

#End Region

#Region "Function mydebug"
    Function mydebug() As Boolean
        Dim debugging As Boolean
        Return debugging
    End Function
#End Region

#Region "Download"

    ''' <summary>
    ''' Event Option zum Speicherort für das Heruntergelade Archiv.
    ''' </summary>
    Private Sub btn_download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_download.Click
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            If chkboxProxy.Checked Then
                DownloadFile(If(String.IsNullOrEmpty(_sdownloadUrl), "https://privira2version.example/privira2_v10.zip", _sdownloadUrl), SaveFileDialog2.FileName, txtProxyserver.Text, txtUser.Text, txtPasswort.Text)
            Else
                DownloadFile(If(String.IsNullOrEmpty(_sdownloadUrl), "https://privira2version.example/privira2_v10.zip", _sdownloadUrl), SaveFileDialog2.FileName)
            End If

            'reset progress bar
            Me.ProgressBar1.Value = 0
        End If

    End Sub

#End Region

#Region "Proxy Richtiger Handshake"
    ''' <summary>
    ''' Event für das Versionscheck  Info laden und Anzeigen.
    ''' </summary>
    Private Sub btn_check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_check.Click

        If chkboxProxy.Checked Then
            Dim bcheck As Boolean = newversion(Aufrufer, txtProxyserver.Text, txtUser.Text, txtPasswort.Text)
        Else
            Dim bcheck As Boolean = newversion(Aufrufer)
        End If


        Label1.Text = _sLokaleVersion
        Label2.Text = _sOnlineVersion
        ProgressBar1.Maximum = CInt(_groesse)
    End Sub
#End Region

#Region "neue Versions Info Speicherort"

    ''' <summary>
    ''' Öffnet den Speicher und extrahiert die Versionsinfos als File inkl. Byteanzahl der zu Downloadenden Datei.
    ''' </summary>
    Private Sub btn_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_create.Click
        Dim spath As String
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            spath = SaveFileDialog1.FileName
            writeVersionsDatei(spath)
        End If
    End Sub
#End Region

#Region "DownloadFile"
    Private Function DownloadFile(ByVal ZipFileURL As String, _
                             ByVal DestFile As String, Optional ByVal ProxyAddress As String = Nothing, Optional ByVal proxyUser As String = Nothing, Optional ByVal password As String = Nothing) As Boolean
        ' writer für das beschreiben desfiles in der lokalen Festplatte
        'File stream für die Verbindung zum Internet

        Dim oStream As BinaryWriter = Nothing
        Dim fstr As Stream = Nothing
        Dim resp As System.Net.WebResponse = Nothing
        Dim erfolg As Boolean = False
        Try


            'neu proxy
            Dim proxyServer As New WebProxy(ProxyAddress)
            proxyServer.Credentials = New NetworkCredential(proxyUser, password)


            Dim strmPath As Stream
            'Anlegen des webrequest
            Dim req As System.Net.WebRequest
            req = System.Net.WebRequest.Create(ZipFileURL)
            req.Proxy = proxyServer


            'respronse anhand des webrequest abholen
            resp = req.GetResponse()
            'stream zur verfügung stellen
            strmPath = resp.GetResponseStream()
            ' Open Stream from the remote request.
            ' Open File In the local machine.

            fstr = System.IO.File.Open(DestFile, IO.FileMode.Create, IO.FileAccess.Write)
            'writer beschreibt das File.
            oStream = New BinaryWriter(fstr)

            Dim iBytes As Integer
            Dim File_Buffer(2048) As Byte
            iBytes = 2048
            While iBytes > 0
                iBytes = strmPath.Read(File_Buffer, 0, File_Buffer.Length)
                If iBytes > 0 Then
                    oStream.Write(File_Buffer, 0, iBytes)
                    ProgressBar1.Value = Math.Min(ProgressBar1.Maximum, ProgressBar1.Value + iBytes)
                    ProgressBar1.Visible = True
                    Application.DoEvents()
                End If
            End While
            ProgressBar1.Visible = False
            MessageBox.Show("Download erfolgreich beendet.", "Download abgeschlossen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LabelStatus.Text = "Download erfolgreich beendet."


            oStream.Flush()
            oStream.Close()
            fstr.Close()
            resp.Close()
            erfolg = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.LabelStatus.Text = "Download nicht erfolgreich beendet."
        Finally
            If oStream IsNot Nothing Then oStream.Close()
            If fstr IsNot Nothing Then fstr.Close()
            If resp IsNot Nothing Then resp.Close()
            If Not erfolg AndAlso fstr IsNot Nothing Then
                System.IO.File.Delete(DestFile)
            End If
        End Try

        Return erfolg
    End Function
#End Region

    Public Property Proxy() As String
        Get
            Return txtProxyserver.Text
        End Get
        Set(ByVal Value As String)
            txtProxyserver.Text = Value
        End Set
    End Property

    Public Property User() As String
        Get
            Return txtUser.Text
        End Get
        Set(ByVal Value As String)
            txtUser.Text = Value
        End Set
    End Property

    Public Property Passwort() As String
        Get
            Return txtPasswort.Text
        End Get
        Set(ByVal Value As String)
            txtPasswort.Text = Value
        End Set
    End Property

    Public Property FileSizeTextBox() As String
        Get
            Return txtDateigröße.Text
        End Get
        Set(ByVal Value As String)
            txtDateigröße.Text = Value
        End Set
    End Property

    Public Property labelStatusOnlineCheck() As String
        Get
            Return LabelStatus.Text
        End Get
        Set(ByVal Value As String)
            LabelStatus.Text = Value
        End Set
    End Property

#Region "UseProxy"
    Public Property useProxy() As Boolean
        Get
            Return chkboxProxy.Checked
        End Get
        Set(ByVal Value As Boolean)
            If chkboxProxy.Checked <> Value Then
                chkboxProxy.Checked = Value
                appSettingsChanged = True
            End If

        End Set
    End Property
#End Region

    Private Sub Updatechecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        MsgBox("Lokale Version mit der im Internet verfügbaren Version vergleichen. Wenn neuere Version verfügbar ist kann über die Download Schaltfläche diese vom Internet runtergeladen werden. Speichern Sie die Zip-Datei in einem von Ihnen gewünschten Ordner und entpacken Sie die Datei. Vorhandene Version deinstallieren danach Setup.exe Datei, die Sie vorher entpackt haben, ausführen um die neue Version zu installieren.", MsgBoxStyle.Information, "PriviRa2 Update")
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub
End Class
