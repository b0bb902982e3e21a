''' <summary>
''' Shows hardware and session details of the remote computer whose name is in Label2, each next to
''' an icon that switches from the cancel image to the accept image once its value is found. Button4
''' resets the labels to a waiting text, calls New_ with the host name, and then reads the
''' module-level fields m_strManufacturer, m_StrModel, m_strSystemType, m_strTPM and
''' m_user_remote_system. It then starts bw with the same host name. Other buttons copy the IP to
''' the clipboard, show the clipboard text, close the form, or write the label texts to a text file
''' opened in Notepad.
''' </summary>
Public Class frmComputerInfo


    Private Sub frmComputerInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Each icon and label starts in the failed or waiting state, so any value the lookup
        ' cannot fill keeps the cancel image.
        PictureBox7.BackgroundImage = My.Resources.Cancel16x16
        PictureBox8.BackgroundImage = My.Resources.Cancel16x16
        PictureBox9.BackgroundImage = My.Resources.Cancel16x16
        PictureBox10.BackgroundImage = My.Resources.Cancel16x16
        PictureBox11.BackgroundImage = My.Resources.Cancel16x16
        PictureBox12.BackgroundImage = My.Resources.Cancel16x16

        Label_HostIP.Text = "Bitte warten..."
        Label_Hersteller.Text = "Bitte warten..."
        Label_Systemtyp.Text = "Bitte warten..."
        Label_RAM.Text = "Bitte warten..."
        Label_WLaufzeit.Text = "Bitte warten..."
        Label_Benutzer.Text = "Bitte warten..."
        ' New_ runs before any m_ field is read, because each check below reads those fields after
        ' this call.
        New_(Label2.Text)
        Label_HostIP.Text = RemoteLanIP(Label2.Text)

        ' Only this exact failure message counts as a failure, so any other returned text,
        ' including an empty one, shows the accept icon.
        If RemoteLanIP(Label2.Text) = "IP Adresse kann nicht angezeigt werden! Kein zugriff oder nicht erreichbar." Then
            PictureBox7.BackgroundImage = My.Resources.Cancel16x16
        Else
            PictureBox7.BackgroundImage = My.Resources.accept16x16
        End If

        Label_WLaufzeit.Text = "Bitte warten..."

        ' The label heading follows which values exist. With an empty manufacturer and a model
        ' "X", the text is "X" under "Modell Angaben:". With both present, the two values are
        ' joined by two spaces.
        If m_strManufacturer = "" And m_StrModel = "" Then
            Label_Hersteller.Text = "Hersteller Angaben können nicht angezeigt werden!"
            Label1.Text = "Hersteller und Modell Angaben:"
            PictureBox8.BackgroundImage = My.Resources.Cancel16x16
        ElseIf m_strManufacturer = "" Then
            Label_Hersteller.Text = m_StrModel
            Label1.Text = "Modell Angaben:"
            PictureBox8.BackgroundImage = My.Resources.accept16x16
        ElseIf m_StrModel = "" Then
            Label_Hersteller.Text = m_strManufacturer
            Label1.Text = "Hersteller Angaben:"
            PictureBox8.BackgroundImage = My.Resources.accept16x16
        Else
            Label_Hersteller.Text = m_strManufacturer & "  " & m_StrModel
            Label1.Text = "Hersteller und Modell Angaben:"
            PictureBox8.BackgroundImage = My.Resources.accept16x16
        End If

        If m_strSystemType = "" Then
            Label_Systemtyp.Text = "Systemtyp kann auf dem Zielrechner nicht ausgelesen werden. Gründe dafür könne sein, keine Berrechtigung, Server nicht erreichbar. Kein Rechner."
            PictureBox9.BackgroundImage = My.Resources.Cancel16x16

        Else
            Label_Systemtyp.Text = m_strSystemType
            PictureBox9.BackgroundImage = My.Resources.accept16x16
        End If
        If m_strTPM = "" Then
            Label_RAM.Text = "RAM Arbeitsspeicher kann auf dem Zielrechner nicht ausgelesen werden. Gründe dafür könne sein, keine Berrechtigung, Server nicht erreichbar. Kein Rechner."
            PictureBox10.BackgroundImage = My.Resources.Cancel16x16

        Else
            ' m_strTPM is read as bytes and divided by 1024 three times to get GB. For example,
            ' "8482422784" gives 7.8999… and rounds to 7.9. A non-numeric value makes CDbl throw.
            Dim mRAM As Double = CStr(CDbl(m_strTPM) / 1024 / 1024 / 1024)
            mRAM = Math.Round(mRAM, 2)
            Label_RAM.Text = mRAM & " GB Arbeitsspeicher(RAM) eingebaut."
            PictureBox10.BackgroundImage = My.Resources.accept16x16
        End If
        If m_user_remote_system = "" Then
            Label_Benutzer.Text = "Benutzer kann auf dem Zielrechner nicht ausgelesen werden. Gründe dafür könne sein, keine Berrechtigung, Server nicht erreichbar. Kein Rechner."
            PictureBox12.BackgroundImage = My.Resources.Cancel16x16
        Else
            Label_Benutzer.Text = "Benutzer <" & m_user_remote_system & "> ist jetzt am System <" & Label2.Text & "> angemeldet."
            PictureBox12.BackgroundImage = My.Resources.accept16x16
        End If
        ' The host name is handed over again as the argument, and the call is skipped while bw
        ' reports that it is busy.
        If bw.IsBusy <> True Then
            ' Start the asynchronous operation.
            bw.RunWorkerAsync(Label2.Text)
        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Copies whatever the IP label shows at that moment, which may be the waiting text or the
        ' failure message.
        Clipboard.Clear()
        Clipboard.SetText(Label_HostIP.Text)
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' An empty clipboard, or one holding no text, gets an info box instead of an empty
        ' message.
        If Clipboard.GetText = "" Then
            MsgBox("Es befindet sich kein Text in der Zwischenablage.", vbOKOnly + vbInformation, "Info")
        Else
            MsgBox(Clipboard.GetText)
        End If
    End Sub

    ''' <summary>
    ''' The report copies the labels' current texts, including labels filled outside this file. A
    ''' label that is still waiting appears as "Bitte warten...".
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        'Write and open fileinfo
        WriteAndOpenInNotepad("Computer Informationen von Rechner " & Label2.Text & vbNewLine & _
                              "------------------------------------------------------------------" & vbNewLine & _
                              "Host-IP Adresse: " & Label_HostIP.Text & vbNewLine & _
                              "MAC Adresse: " & LabelMacRemote.Text & vbNewLine & _
                              "Hersteller und Modell Angaben: " & Label_Hersteller.Text & vbNewLine & _
                              "Systemtyp: " & Label_Systemtyp.Text & vbNewLine & _
                              "Windows Verzeichnis: " & LabelWindowsverzeichnis.Text & vbNewLine & _
                              "Windows OS: " & LabelWindowsOS.Text & vbNewLine & _
                              "Windows Version: " & LabelWindowsversion.Text & vbNewLine & _
                              "Windows GUID: " & LabelWindowsGUID.Text & vbNewLine & _
                              "Physikalischer Arbeitsspeicher: " & Label_RAM.Text & vbNewLine & _
                              "Freier Physikalischer Arbeitsspeicher: " & Label_RAM_free.Text & vbNewLine & _
                              "Windows Laufzeit: " & Label_WLaufzeit.Text & vbNewLine & _
                              "Angemeldeter Benutzer am System: " & Label_Benutzer.Text & vbNewLine & _
                              "Windows Status: " & Label11.Text & vbNewLine & _
                              "------------------------------------------------------------------")

    End Sub
    ''' <summary>
    ''' The file name has no folder, so it lands in the process's current directory. A later report
    ''' for the same host overwrites it, because WriteAllText replaces the file. The name is quoted
    ''' for Notepad so that a path with spaces stays one argument.
    ''' </summary>
    Public Sub WriteAndOpenInNotepad(pContent As String)

        'Define the path and the filename of the temporary file.
        Dim strFileName As String = "Computerinfo_" & Label2.Text & ".txt"

        'Create and write a file.
        System.IO.File.WriteAllText(strFileName, pContent)

        'Open a file with notepad
        System.Diagnostics.Process.Start("notepad.exe", """" & strFileName & """")
    End Sub
End Class
