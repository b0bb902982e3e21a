Imports Xunit

''' <summary>U1-U3: Versionsprüfung und Download über den Proxy des Steuerelements (lokaler Server auf 127.0.0.1), Versionsdatei.</summary>
Public Class UpdatecheckTests

    ''' <summary>Zeigt das Steuerelement in einem Formular und klickt "prüfen" über den Proxy des lokalen Servers (auf dem Oberflächen-Thread).</summary>
    Private Function Geprueft(ByVal server As LokalerServer) As updatecheck.Updatechecker
        ' The control is placed in a shown form so that the callers can later reach its form
        ' through FindForm and close it; the whole method runs inside the delegate given to
        ' Gui.Ausfuehren.
        Dim f As New Form()
        Dim uc As New updatecheck.Updatechecker()
        f.Controls.Add(uc)
        f.Show()
        ' The expected version texts in the tests are built from the assembly version of
        ' UpdatecheckTests, and that class is what Aufrufer is set to here.
        uc.Aufrufer = Me
        uc.checkurl = "http://privira2version.vendor.example/privira2_version.txt"
        ' With useProxy set, the request for checkurl goes to the local server's address, so the
        ' host in checkurl never has to resolve; the server records the request line, which
        ' Pruefen reads as Anfragen(0).
        uc.useProxy = True
        uc.Proxy = server.Adresse
        ' Controls.Find searches child controls recursively; indexing (0) throws if no control
        ' with that name exists, so a renamed button fails the test at this line.
        CType(uc.Controls.Find("btn_check", True)(0), Button).PerformClick()
        Return uc
    End Function

    ''' <summary>Klickt "prüfen" über den Proxy; gibt Label1, Label2, btn_download.Enabled, newversion und die Anfragezeile zurück.</summary>
    Private Function Pruefen(ByVal sOnlineVersion As String) As Object()
        ' Filled inside the GUI delegate; slot 4 stays Nothing until the request line is read
        ' after the delegate returns.
        Dim ergebnis() As Object = Nothing
        ' The reply body is two CRLF-terminated lines: first the online version, then a number,
        ' matching the two-line layout that writeVersionsDatei produces in the U3 test.
        Using server As New LokalerServer(Text.Encoding.ASCII.GetBytes(sOnlineVersion & vbCrLf & "1067625" & vbCrLf))
            Gui.Ausfuehren(Sub()
                               Dim uc As updatecheck.Updatechecker = Geprueft(server)
                               ' Layout: 0 Label1 text, 1 Label2 text, 2 btn_download.Enabled, 3
                               ' newversion through the same proxy, 4 the recorded request line.
                               ergebnis = {uc.Controls.Find("Label1", True)(0).Text, uc.Controls.Find("Label2", True)(0).Text,
                                           uc.Controls.Find("btn_download", True)(0).Enabled, uc.newversion(Me, uc.Proxy), Nothing}
                               uc.FindForm().Close()
                           End Sub)
            ' Read after the GUI work has finished and before Using disposes the server.
            ergebnis(4) = server.Anfragen(0)
        End Using
        Return ergebnis
    End Function

    <Fact>
    Public Sub GleicheVersion_KeinDownload_AndereVersion_Download()
        ' The first run offers exactly the local version online, so nothing newer is available.
        Dim sLokal As String = GetType(UpdatecheckTests).Assembly.GetName().Version.ToString()
        Dim ergebnis() As Object = Pruefen(sLokal)
        Assert.Equal(" Meine Version:      " & sLokal, ergebnis(0))
        Assert.Equal(" Verfügbare Version: " & sLokal, ergebnis(1))
        ' With equal versions newversion is False; slot 2, the button state, is not checked in
        ' this case.
        Assert.False(CBool(ergebnis(3)))
        Assert.Equal("GET http://privira2version.vendor.example/privira2_version.txt HTTP/1.1", ergebnis(4))

        ergebnis = Pruefen("2.0.0.0")
        Assert.Equal(" Verfügbare Version: 2.0.0.0", ergebnis(1))
        Assert.True(CBool(ergebnis(2)))
        Assert.True(CBool(ergebnis(3)))
    End Sub

    ''' <summary>
    ''' Beantwortet den nächsten Speichern-Dialog (SaveFileDialog2) des Steuerelements wie ein Benutzer:
    ''' Dateiname eintragen, Speichern klicken.
    ''' </summary>
    Friend Shared Sub SpeichernBeantworten(ByVal uc As updatecheck.Updatechecker, ByVal sPfad As String)
        ' SaveFileDialog2 is a non-public instance property, so it is read by reflection.
        Dim dlg As FileDialog = CType(uc.GetType().GetProperty("SaveFileDialog2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(uc), FileDialog)
        ' Private fields are only found through the Type that declares them, which is why callers
        ' pass CommonDialog for "form" and FileDialog for the combo box and button.
        Dim feld = Function(t As Type, sName As String) t.GetField(sName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlg)
        ' A Windows Forms timer ticks on the UI thread even while the modal dialog runs its own
        ' message loop, so the handler can act inside the open dialog.
        Dim uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler uhr.Tick, Sub()
                                 Dim f As Form = CType(feld(GetType(CommonDialog), "form"), Form)
                                 ' Until the dialog's form exists and is visible, the tick does
                                 ' nothing and polling continues every 100 ms.
                                 If f Is Nothing OrElse Not f.Visible Then Return
                                 ' The timer is disposed before acting, so the dialog is answered
                                 ' once even if the click triggers further ticks.
                                 uhr.Dispose()
                                 CType(feld(GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = sPfad
                                 CType(feld(GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                             End Sub
        ' Must be started before the click that opens the dialog, on the same thread.
        uhr.Start()
    End Sub

    ''' <summary>U2: ist der Server nach der Prüfung weg, meldet der Download den Fehler und legt keine Datei an (Erfolg: PriviRaFensterTests J48).</summary>
    <Fact>
    Public Sub Download_ServerWeg_NichtErfolgreich_KeineDatei()
        ' A fresh random name, so that no leftover file can affect the File.Exists check at the
        ' end.
        Dim sZiel As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".zip")
        Dim sStatus As String = Nothing
        Dim server As New LokalerServer(Text.Encoding.ASCII.GetBytes("2.0.0.0" & vbCrLf & "1067625" & vbCrLf))
        Gui.Ausfuehren(Sub()
                           Dim uc As updatecheck.Updatechecker = Geprueft(server)
                           ' Disposing the server right after the check makes the download's
                           ' connection through the proxy fail.
                           server.Dispose()
                           ' Cleared so that Single() below sees only the message from this
                           ' download.
                           Gui.Meldungen.Clear()
                           SpeichernBeantworten(uc, sZiel)
                           CType(uc.Controls.Find("btn_download", True)(0), Button).PerformClick()
                           sStatus = uc.labelStatusOnlineCheck
                           uc.FindForm().Close()
                       End Sub)
        Assert.Equal("Download nicht erfolgreich beendet.", sStatus)
        Assert.Contains("ConnectFailure", Gui.Meldungen.Single())
        Assert.False(IO.File.Exists(sZiel))
    End Sub

    ''' <summary>Ohne gesetzte Download-Adresse holt der Download das Archiv über https (am Proxy ein CONNECT, kein GET im Klartext).</summary>
    <Fact>
    Public Sub Download_OhneAdresse_UeberHttps()
        Dim sZiel As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".zip")
        Using server As New LokalerServer(Text.Encoding.ASCII.GetBytes("2.0.0.0" & vbCrLf & "1067625" & vbCrLf))
            Gui.Ausfuehren(Sub()
                               Dim uc As updatecheck.Updatechecker = Geprueft(server)
                               SpeichernBeantworten(uc, sZiel)
                               CType(uc.Controls.Find("btn_download", True)(0), Button).PerformClick()
                               uc.FindForm().Close()
                           End Sub)
            ' Anfragen(1) is the second request: the first is the version check's GET, and the
            ' download then opens a CONNECT tunnel to port 443 through the proxy.
            Assert.StartsWith("CONNECT privira2version.example:443 ", server.Anfragen(1))
        End Using
    End Sub

    ''' <summary>U3: die Versionsdatei enthält die Version des Aufrufers und die Dateigröße aus dem Feld.</summary>
    <Fact>
    Public Sub Versionsdatei_VersionDesAufrufersUndDateigroesse()
        Dim sDatei As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Dim bGespeichert As Boolean
        ' No form or server is needed; the control is created and writeVersionsDatei is called
        ' directly.
        Gui.Ausfuehren(Sub()
                           Dim uc As New updatecheck.Updatechecker()
                           uc.Aufrufer = Me
                           uc.FileSizeTextBox = "4711"
                           bGespeichert = uc.writeVersionsDatei(sDatei)
                       End Sub)
        Assert.True(bGespeichert)
        ' First line is the assembly version of Aufrufer, second the FileSizeTextBox value
        ' unchanged.
        Assert.Equal({GetType(UpdatecheckTests).Assembly.GetName().Version.ToString(), "4711"}, IO.File.ReadAllLines(sDatei))
    End Sub
End Class
