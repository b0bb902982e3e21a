Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' HTTP-Server auf 127.0.0.1 für Tests: beantwortet jede Anfrage mit dem Inhalt; die Anfragezeilen
''' (bei Anfragen über einen Proxy mit der vollen Adresse) werden gesammelt.
''' </summary>
Public Class LokalerServer
    Implements IDisposable
    ''' <summary>
    ''' Port 0 lets the system pick a free port, and Adresse reads the one actually bound.
    ''' </summary>
    Private ReadOnly horcher As New TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Anfragen As New List(Of String)

    Public Sub New(ByVal inhalt() As Byte)
        horcher.Start()
        ' Serves one connection at a time on a background thread until Dispose stops the listener;
        ' AcceptTcpClient then throws, and the empty Catch ends the loop.
        Dim t As New Thread(Sub()
                                Try
                                    Do
                                        Using c As TcpClient = horcher.AcceptTcpClient()
                                            Dim s = c.GetStream()
                                            Dim puffer(8191) As Byte
                                            ' Only a single Read is done, so only what arrives in
                                            ' the first 8192 bytes or fewer counts, and the stored
                                            ' request line is the part before the first CRLF.
                                            Dim anfrage = Text.Encoding.ASCII.GetString(puffer, 0, s.Read(puffer, 0, puffer.Length))
                                            ' The list is shared with the test thread, so the
                                            ' server thread fills it under a lock on the list
                                            ' itself.
                                            SyncLock Anfragen
                                                Anfragen.Add(anfrage.Split({vbCrLf}, StringSplitOptions.None)(0))
                                            End SyncLock
                                            ' Content-Length and Connection: close let the client
                                            ' read exactly the body and then see the connection
                                            ' end.
                                            Dim kopf = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & inhalt.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                                            s.Write(kopf, 0, kopf.Length)
                                            s.Write(inhalt, 0, inhalt.Length)
                                        End Using
                                    Loop
                                Catch ex As Exception
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Public ReadOnly Property Adresse() As String
        Get
            Return "http://127.0.0.1:" & CType(horcher.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        horcher.Stop()
    End Sub
End Class
