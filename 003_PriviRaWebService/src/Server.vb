Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Beantwortet eine Verbindung des Webservers: liest eine GET-Anfrage und sendet die Datei unter
''' webServerPath ("/" ist die Standardseite) oder 404, danach wird der Socket geschlossen.
''' </summary>
Public Class Server
    Private sock As Socket
    Private sWebServerPath As String
    Private sDefaultPage As String

    Public Sub New(ByVal s As Socket, ByVal webServerPath As String, ByVal defaultPage As String)
        sock = s
        sWebServerPath = webServerPath
        sDefaultPage = defaultPage
    End Sub

    ''' <summary>
    ''' Serves one request per instance; every path, exceptions included, ends with the socket
    ''' closed in Finally.
    ''' </summary>
    Public Sub HandleConnection()
        Try
            Dim puffer(8191) As Byte
            ' The request is whatever one Receive returns, at most 8192 bytes, read as ASCII.
            Dim anfrage As String = Encoding.ASCII.GetString(puffer, 0, sock.Receive(puffer))
            Dim teile() As String = anfrage.Split(" "c)
            Dim sSeite As String = ""
            ' Example: "GET /bilder/a%20b.htm?x=1 HTTP/1.0" gives "bilder/a b.htm", and "GET /
            ' HTTP/1.0" gives an empty string, which becomes sDefaultPage below.
            If teile.Length > 1 AndAlso teile(0) = "GET" Then sSeite = Uri.UnescapeDataString(teile(1).Split("?"c)(0)).TrimStart("/"c)
            If sSeite = "" Then sSeite = sDefaultPage
            Dim sDatei As String = Path.Combine(sWebServerPath, sSeite.Replace("/", "\"))
            ' Besides the file existing, the method must be GET and the page must not contain
            ' ".."; otherwise the 404 page is sent.
            If teile(0) = "GET" AndAlso Not sSeite.Contains("..") AndAlso File.Exists(sDatei) Then
                Dim inhalt() As Byte = File.ReadAllBytes(sDatei)
                Dim sTyp As String = "application/octet-stream"
                ' Only HTML and JPEG get a specific type; every other extension is sent as
                ' application/octet-stream.
                Select Case Path.GetExtension(sDatei).ToLower()
                    Case ".html", ".htm" : sTyp = "text/html; charset=utf-8"
                    Case ".jpg", ".jpeg" : sTyp = "image/jpeg"
                End Select
                Senden("200 OK", sTyp, inhalt)
            Else
                Senden("404 Not Found", "text/html; charset=utf-8", Encoding.UTF8.GetBytes("<html><body><h1>404 - Seite nicht gefunden</h1></body></html>"))
            End If
        Catch ex As Exception
            Log("Verbindung fehlgeschlagen: " & ex.Message)
        Finally
            sock.Close()
        End Try
    End Sub

    Private Sub Senden(ByVal sStatus As String, ByVal sTyp As String, ByVal inhalt() As Byte)
        ' An HTTP/1.0 header carrying the body's byte length is sent first, then the body in a
        ' second Send.
        sock.Send(Encoding.ASCII.GetBytes("HTTP/1.0 " & sStatus & vbCrLf & "Content-Type: " & sTyp & vbCrLf & "Content-Length: " & inhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf))
        sock.Send(inhalt)
    End Sub
End Class
