Imports System.ServiceProcess

''' <summary>
''' Protokoll und Dienststatus für den Webdienst, geschrieben wie ihre Gegenstücke in PriviRa
''' (Module1.vb SaveLogFile/sFileLogSet, Module1.3.vb priviraService_status).
''' </summary>
Module Module1

    'log_set
    Public sFileLogSet As String = System.AppDomain.CurrentDomain.BaseDirectory & "\acs_log.dat"

    Public priviraDienst_gestartet_ja_nein As Boolean
    Public priviraDienst_gestartet_status As String

    ''' <summary>
    ''' Meldung des Dienstes mit Uhrzeit auf die Konsole des Dienstes.
    ''' </summary>
    Public Sub Log(ByVal sText As String)
        Console.WriteLine(Date.Now & " " & sText)
    End Sub

    ''' <summary>
    ''' Hängt eine Zeile an die Protokolldatei sDatei an; Dienst und Webserver-Thread schreiben
    ''' nacheinander, weil beide die Dateinummer 1 benutzen.
    ''' </summary>
    Public Sub SaveLogFile(ByRef sDatei As String, ByRef sTextZeile As String)
        SyncLock sFileLogSet
            FileOpen(1, sDatei, OpenMode.Append)
            PrintLine(1, Trim(sTextZeile))
            FileClose(1)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Prüft über die Dienstverwaltung, ob PriviRaService gestartet ist.
    ''' </summary>
    Public Sub priviraService_gestartet()
        priviraDienst_gestartet_status = ""
        Dim serviceController As ServiceController = New ServiceController
        For Each serviceController In ServiceController.GetServices
            If serviceController.DisplayName = "PriviRaService" Then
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
                    Exit Sub
                End If
                Exit For
            Else
                priviraDienst_gestartet_ja_nein = False
                priviraDienst_gestartet_status = "nicht_installiert"
            End If
        Next
    End Sub

End Module
