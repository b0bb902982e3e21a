' Lets the user enter a host name or IP address, ping it asynchronously, and add the device as a
' row in frmMonitoring.ListView4. Any edit of the host text clears all earlier results and
' disables Button2. cmdPing_Click then starts the Timer1 animation and SendPing.
' mPing_PingCompleted fills the labels and enables the remark fields, and the animation's last
' tick enables Button2, which saves the row. The caption of cmdPing, compared against mCmdText, is
' the only record of whether a ping is still pending, so every path that starts or finishes a ping
' must update it. The form must have loaded before any ping, because Load creates mPing.
Imports System.Net.NetworkInformation

''' <summary>
''' Formular zur Erstellung und Wartung von Netzwerk Geräten.
''' </summary>
Public Class frmNetzwerk

    ''' <summary>
    ''' Win32 imports used only by NoFormCloseButton. The window handle and menu handle are passed
    ''' as Integer.
    ''' </summary>
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    ' Must be the Window Handle (Top Level!)
    Public Const iPOSITION As Integer = 61536
    ''' <summary>
    ''' Passed unchanged as the wFlags argument of RemoveMenu, together with iPOSITION.
    ''' </summary>
    Public Const iFLAGS As Integer = &H0

    ''' <summary>
    ''' Reads the window's system menu with bRevert 0 and removes the entry at iPOSITION from it.
    ''' The return value is RemoveMenu's result, and no caller here reads it.
    ''' </summary>
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMenu As Integer
        iHMenu = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMenu, iPOSITION, iFLAGS)
    End Function

    ''' <summary>
    ''' Random GUID bytes created in Load and handed to every SendAsync call as the user state
    ''' object.
    ''' </summary>
    Private mUserToken() As Byte

    ''' <summary>
    ''' WithEvents is what routes the asynchronous reply into mPing_PingCompleted on this form.
    ''' </summary>
    Private WithEvents mPing As Ping

    Private mTimeOut As Integer
    ''' <summary>
    ''' Index 0 holds "Ping" (idle) and index 1 holds "Cancel" (request pending). Set in Load and
    ''' compared against cmdPing.Text to tell whether a ping is outstanding.
    ''' </summary>
    Private mCmdText(1) As String

    'Eine Ping Auswertung..

    Private Sub SendPing()
        Dim mToSec As Integer

        ' The combo lists seconds, so they are converted to milliseconds: the default 580 becomes
        ' a 580000 ms timeout. Only the selected list item is read here, while Button2_Click
        ' stores the combo's typed text.
        mToSec = CInt(cboTimeOut.SelectedItem) * 1000
        ShowText("> Ping.SendAsync(" & txtHostIP.Text & ")")
        Try
            ' When the call throws, the catch shows the same "unreachable" state that
            ' PingCompleted would show, logs the message and restores the "Ping" caption, so the
            ' button never gets stuck on "Cancel".
            mPing.SendAsync(txtHostIP.Text, mToSec, CObj(mUserToken))
        Catch ex As Exception
            ' A name that does not resolve can fail here at once (Mono) instead of in PingCompleted;
            ' the device is then shown as unreachable, as there.
            LabelPingOK.Visible = True
            LabelPingOK.Text = "Gerät nicht ereichbar..."
            LabelPingOK.BackColor = Color.LightCoral
            TextBoxBemerkung.Enabled = True
            ComboBox1.Enabled = True
            Button1.Enabled = True
            ShowText(ex.Message)
            cmdPing.Text = mCmdText(0)
            Exit Sub
        End Try
        ' Reached only when SendAsync returned normally. The "Cancel" caption now marks a pending
        ' request for cmdPing_Click, the Enter key handler and FormClosed.
        cmdPing.Text = mCmdText(1)
    End Sub

    ''' <summary>
    ''' Appends a line to the detail box, putting a blank line before it unless the box is empty,
    ''' then moves the caret to the end so the newest entry scrolls into view.
    ''' </summary>
    Private Sub ShowText(ByVal Text As String)
        If txtResult.Text.Length > 0 Then
            txtResult.Text &= vbCrLf & vbCrLf
        End If
        txtResult.Text &= Text
        txtResult.SelectionStart = txtResult.Text.Length
        txtResult.ScrollToCaret()
    End Sub

    Private Sub mPing_PingCompleted(ByVal sender As Object, ByVal e As System.Net.NetworkInformation.PingCompletedEventArgs) Handles mPing.PingCompleted
        Dim mMessage As String = ""
        Dim reply As PingReply = e.Reply
        Dim mStartReaktion As Integer         'Wenn Ping ok dann starten der Netzwerkverbundenen Geräte auflösung..

        Try
            ' Starts from the "unreachable" state. Only the success branch overwrites it, so a
            ' cancelled or failed reply leaves the device marked red.
            LabelNetzwerk.Visible = False
            LabelNetzwerk.Text = ""
            LabelAntwortZeit.Visible = False
            LabelAntwortZeit.Text = ""
            LabelPingOK.Visible = True
            LabelPingOK.Text = "Gerät nicht ereichbar..."
            LabelPingOK.BackColor = Color.LightCoral
            TextBoxBemerkung.Enabled = True
            ComboBox1.Enabled = True

            ' A cancelled ping leaves Button1 as it was, so the detail text stays hidden behind a
            ' disabled button.
            If e.Cancelled Then
                mMessage = "Ping " & txtHostIP.Text & " cancelled."
            Else

                Button1.Enabled = True

                If reply.Status = IPStatus.Success Then
                    mMessage = "IP: " & reply.Address.ToString & vbCrLf & _
                        "Status: " & reply.Status.ToString & vbCrLf & _
                        "RoundTripTime: " & reply.RoundtripTime.ToString & " msec."
                    ' The helper result is only shown inside the remark text, as the start
                    ' reaction time in msec. This also replaces anything the user had typed into
                    ' the remark box.
                    mStartReaktion = ServerPing(txtHostIP.Text)
                    LabelNetzwerk.Visible = True
                    LabelNetzwerk.Text = reply.Address.ToString
                    LabelAntwortZeit.Visible = True
                    LabelAntwortZeit.Text = reply.RoundtripTime.ToString
                    LabelPingOK.Visible = True
                    LabelPingOK.Text = "OK"
                    LabelPingOK.BackColor = Color.LightGreen
                    TextBoxBemerkung.Text = "Auflösung: " & reply.Address.ToString & " | Start Reaktionszeit: " & mStartReaktion & " Msec."
                    TextBoxBemerkung.Enabled = True
                    ComboBox1.Enabled = True

                Else
                    mMessage = "Ping " & txtHostIP.Text & vbCrLf & _
                        "Status: " & reply.Status.ToString
                    LabelNetzwerk.Visible = False
                    LabelNetzwerk.Text = ""
                    LabelAntwortZeit.Visible = False
                    LabelAntwortZeit.Text = ""
                    LabelPingOK.Visible = True
                    LabelPingOK.Text = "Gerät nicht ereichbar..."
                    LabelPingOK.BackColor = Color.LightCoral
                    TextBoxBemerkung.Enabled = True
                    ComboBox1.Enabled = True
                End If
            End If

        Catch ex As Exception
            ' Reached only if the status handling above threw. The message is built from the ping
            ' error plus its inner error when there is one.
            mMessage = e.Error.Message
            If e.Error.InnerException IsNot Nothing Then
                mMessage &= vbCrLf & e.Error.InnerException.Message
            End If
        End Try

        ShowText(mMessage)

        ' Whatever the outcome, the caption returns to "Ping". The button stays enabled only while
        ' a host is entered.
        cmdPing.Text = mCmdText(0)

        cmdPing.Enabled = (txtHostIP.Text.Length > 0)

    End Sub

    'Fenster Funktionen

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Returns to the monitoring form without adding anything.
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the entered device to frmMonitoring.ListView4, persists the list and writes a log
    ''' entry. The button is enabled only at the end of the Timer1 animation, and every edit of the
    ''' host text disables it again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim mMacNr As String
        Dim mRengeIP As String

        'Mac Auslesen...
        If mac_remote_pc(txtHostIP.Text) = "" Then
            ' Fallback used when the first MAC lookup returns an empty string. The host is first
            ' passed through RemoteLanIP and the result is handed to GetMAC, and a fixed German
            ' notice is stored if that also comes back empty.
            mRengeIP = RemoteLanIP(txtHostIP.Text)
            mMacNr = GetMAC(mRengeIP)
            If mMacNr = "" Then
                mMacNr = "MAC-Adresse kann nicht ausgelesen werden"
            End If
        Else
            mMacNr = mac_remote_pc(txtHostIP.Text)
        End If

        'Überprüfung des Eintrages in Liste (Server)
        'True wenn gefunden
        If ListView_Read_vergleich(frmMonitoring.ListView4, txtHostIP.Text) = True Then
            MsgBox("Netzwerkgerät (Server) wurde schon aufgenommen. <" & txtHostIP.Text & "> haben Sie schon zur Liste hinzugefügt.", _
                   MsgBoxStyle.Information, "Doppelter Eintrag")
            ' On a duplicate host the form stays open and Panel1 is shown. A later edit of the
            ' host text hides it again.
            Panel1.Visible = True
        Else
            Panel1.Visible = False

            ' The monitoring form is shown before the question below, so it is visible even if the
            ' user answers No.
            frmMonitoring.Visible = True

            Dim msgtext2 As String
            ' Treats the device as unreachable when LabelNetzwerk is empty or still shows its own
            ' name as text. Only the success branch of PingCompleted fills it with the reply
            ' address.
            If LabelNetzwerk.Text = "" Or LabelNetzwerk.Text = "LabelNetzwerk" Or LabelPingOK.Text = "Nicht im Netzwerk" Then
                msgtext2 = "Netzwerkgerät " & txtHostIP.Text & " ist nicht erreichbar. " & vbCr & "Wollen Sie das Gerät trozdem zur Überwachung hinzufügen?"

                Select Case MsgBox(msgtext2, _
                                   MsgBoxStyle.YesNo, "Netzwerkgerät nicht erreichbar!")
                    Case MsgBoxResult.Yes
                        ' Hinzufügen des Netzwerkgeräts in die vorhandene Liste...
                        frmMonitoring.ListView4.Items.Add(txtHostIP.Text)
                        ' Every new row is the last item, so Count - 1 addresses it. The columns,
                        ' in order, are host, ComboBox1 text, remark, timeout text, trouble count
                        ' "0" and "True", and the row is checked. The reachable branch below keeps
                        ' the same layout.
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).ImageIndex = 0
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(ComboBox1.Text)
                        ' A separator is inserted only when there is a remark. An empty remark
                        ' gives "War am Erstellungsdatum <now> nicht erreichbar.", while "Drucker"
                        ' gives "Drucker | War am Erstellungsdatum <now> nicht erreichbar.".
                        If TextBoxBemerkung.Text = "" Then
                            frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text & "War am Erstellungsdatum " & Date.Now.ToString & " nicht erreichbar.")
                        Else
                            frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(TextBoxBemerkung.Text & " | War am Erstellungsdatum " & Date.Now.ToString & " nicht erreichbar.")
                        End If
                        ' Stores the combo's text as typed, which can differ from the item
                        ' SendPing used if the user typed a value that is not in the list.
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(cboTimeOut.Text)     'TimeOut
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add("0")     'Anz.Troubles auf 0 zurucksetzen
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add("True")  'Troubles
                        frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).Checked = True

                        ' The whole list is written to sFileNetzwerkSet, and the count label is
                        ' refreshed. The log file is then reread into frmLog so its list and
                        ' counter include the new entry.
                        Listview_TextSave(frmMonitoring.ListView4, sFileNetzwerkSet)
                        frmMonitoring.LabelCount4.Text = CStr(frmMonitoring.ListView4.Items.Count)
                        'Die Logdatei anlegen.
                        Call SaveLogFile(sFileLogSet, Date.Now & ";Netzwerk Gerät <" & txtHostIP.Text & "> hinzugefügt;" & _
                              "Das Netzwerkgerät wurde zur Überwachung hinzugefügt.")
                        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                        ' Anzahl in Lablel eintragen.
                        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
                    ' Declining adds nothing, but the form still closes at the end of this branch.
                    Case MsgBoxResult.No
                End Select
            Else
                ' Hinzufügen des Netzwerkgeräts in die vorhandene Liste...
                frmMonitoring.ListView4.Items.Add(txtHostIP.Text)
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).ImageIndex = 0
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(ComboBox1.Text)
                ' For reachable devices the remark column starts with the MAC text (or the German
                ' notice) followed by " | ".
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(mMacNr & " | " & TextBoxBemerkung.Text)
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add(cboTimeOut.Text)     'TimeOut
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add("0")     'Anz.Troubles auf 0 zurucksetzen
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).SubItems.Add("True")  'Troubles
                frmMonitoring.ListView4.Items.Item(frmMonitoring.ListView4.Items.Count - 1).Checked = True

                ' Unlike the unreachable branch, the log line below names the reply address from
                ' LabelNetzwerk, not the text the user typed.
                Listview_TextSave(frmMonitoring.ListView4, sFileNetzwerkSet)
                frmMonitoring.LabelCount4.Text = CStr(frmMonitoring.ListView4.Items.Count)
                'Die Logdatei anlegen.
                Call SaveLogFile(sFileLogSet, Date.Now & ";Netzwerk Gerät <" & LabelNetzwerk.Text & "> hinzugefügt;" & _
                      "Das Netzwerkgerät wurde zur Überwachung hinzugefügt.")
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                ' Anzahl in Lablel eintragen.
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If

            ' Closes after every non-duplicate attempt, including a No answer to the question.
            Me.Close()
        End If

    End Sub

    Private Sub frmNetzwerk_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation and passes the handle of this form.
        NoFormCloseButton(Me.Handle.ToInt32)
    End Sub

    ''' <summary>
    ''' Prepares the ping object, the user token, the captions and the timeout list. Everything else
    ''' on this form needs these to exist first.
    ''' </summary>
    Private Sub frmNetzwerk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Timeout choices in seconds. There are 37 entries, so Count - 2 selects index 35, which
        ' is 580 seconds.
        Dim mTimeOutArray() As Integer = {2, 4, 8, 12, 16, 20, 24, 28, 32, 36, 40, 50, 60, 70, 80, 90, 100, 120, _
                                          140, 160, 180, 200, 240, 280, 320, 360, 400, 420, 440, 460, 480, 500, 520, 540, 560, 580, 600}

        mCmdText(0) = "Ping"
        mCmdText(1) = "Cancel"
        ' Stays disabled until the host box holds text; txtHostIP_TextChanged turns it on.
        cmdPing.Enabled = False
        mPing = New Ping
        mUserToken = Guid.NewGuid.ToByteArray

        cboTimeOut.DataSource = mTimeOutArray
        cboTimeOut.SelectedIndex = cboTimeOut.Items.Count - 2

    End Sub

    ''' <summary>
    ''' Cancels a ping that is still pending (caption "Cancel") before disposing the Ping object,
    ''' then drops the reference.
    ''' </summary>
    Private Sub frmNetzwerk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If cmdPing.Text = mCmdText(1) Then mPing.SendAsyncCancel()
        mPing.Dispose()
        mPing = Nothing
    End Sub

    ''' <summary>
    ''' Starts the Timer1 animation, hides the network search panel and clears the previous result.
    ''' If a ping is pending it is cancelled first, and then a new one is sent in either case.
    ''' </summary>
    Private Sub cmdPing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPing.Click
        'Sichtbarkeit von Auswertung Detail (D Button)
        Timer1.Enabled = True
        Panel2.Visible = False
        txtResult.Text = ""
        LabelNetzwerk.Text = ""
        LabelAntwortZeit.Text = ""
        LabelPingOK.Text = ""
        Button1.Visible = True
        If cmdPing.Text <> mCmdText(1) Then
            SendPing()
        Else
            mPing.SendAsyncCancel()
            SendPing()
        End If
    End Sub

    ''' <summary>
    ''' Button1 and a double-click on txtResult toggle between the detail text and the button that
    ''' reveals it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        txtResult.Visible = True
        Button1.Visible = False
    End Sub

    Private Sub txtResult_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResult.DoubleClick
        txtResult.Visible = False
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Enter pings the same way as the button and cancels a pending request first. This path does
    ''' not start Timer1, which is what enables Button2, and it does not clear the old result
    ''' labels.
    ''' </summary>
    Private Sub txtHostIP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostIP.KeyPress
        If (e.KeyChar = Chr(13)) AndAlso (cmdPing.Enabled) Then
            If cmdPing.Text = mCmdText(1) Then
                mPing.SendAsyncCancel()
            End If
            SendPing()
        End If
    End Sub

    ''' <summary>
    ''' Any change of the host invalidates the previous check: the result labels, remark, device
    ''' type, detail text and the add button are reset. A new ping is needed before the device can
    ''' be added.
    ''' </summary>
    Private Sub txtHostIP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHostIP.TextChanged
        'Bei Text Änderung in TextFeld Hostbame or IP Addr deaktivieren alle Eigabezeilen, Button ect.
        Button2.Enabled = False
        Panel1.Visible = False
        cmdPing.Enabled = (txtHostIP.Text.Length > 0)                'Schaltet PingButton ein

        LabelNetzwerk.Visible = False
        LabelNetzwerk.Text = ""
        LabelAntwortZeit.Visible = False
        LabelAntwortZeit.Text = ""
        LabelPingOK.Visible = False
        LabelPingOK.Text = ""
        LabelPingOK.BackColor = Color.WhiteSmoke

        TextBoxBemerkung.Text = ""
        TextBoxBemerkung.Enabled = False
        ComboBox1.Text = ""
        ComboBox1.Enabled = False

        txtResult.Text = ""
        Button1.Enabled = False
        txtResult.Visible = False

    End Sub

    ''' <summary>
    ''' Lets only digits and backspace (code 8) reach the timeout box. Pasted text is not filtered
    ''' here; the leading-zero check in TextChanged still applies.
    ''' </summary>
    Private Sub cboTimeOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTimeOut.KeyPress

        ' Bei Key Eingabe nur Zahlen zulassen
        If Asc(e.KeyChar) <> 8 Then
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects a leading zero, for example "05" or "0", and replaces the text with "4". Setting it
    ''' to "4" raises this event again, which then passes.
    ''' </summary>
    Private Sub cboTimeOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTimeOut.TextChanged
        Dim tmpVal As String

        ' Sekundenfelder überprügen, erstesZeichen <> 0. en. 
        tmpVal = Mid(cboTimeOut.Text, 1, 1)
        If tmpVal = "0" Then
            MsgBox("Auf der ersten Stelle darf keine Null stehen. Es darf auch nicht nur eine Null stehen.", _
                    MsgBoxStyle.Exclamation, "Falsche Eingabe")
            cboTimeOut.Text = "4"
        End If
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        MsgBox("Geben Sie den Hostname oder IP-Adresse an oder durchsuchen Sie das Netzwerk über die Schaltfläche neben Textfeld." & _
               " Wenn das Gerät verfügbar ist kann es zur Überwachung hinzugefügt werden." _
               , MsgBoxStyle.Information, "Netzwerkgeräte überwachen")
    End Sub

    ''' <summary>
    ''' Semicolons are blocked in the remark and in ComboBox1. The log lines built in Button2_Click
    ''' use ";" to separate their fields.
    ''' </summary>
    Private Sub TextBoxBemerkung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxBemerkung.KeyPress
        Select Case e.KeyChar
            Case ";"
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBoxBemerkung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxBemerkung.TextChanged

    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        Select Case e.KeyChar
            Case ";"
                e.Handled = True
        End Select
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Panel2.Visible = False
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Choosing a found computer copies its name into the host box. That raises
    ''' txtHostIP_TextChanged, which resets all previous results.
    ''' </summary>
    Private Sub ListBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged
        If ListBox1.SelectedItem IsNot Nothing Then
            txtHostIP.Text = ListBox1.SelectedItem.ToString
        End If
    End Sub

    ''' <summary>
    ''' Lists computer names through the WinNT directory provider. It first enumerates the domains
    ''' under "WinNT:", then the children of each domain, and keeps those whose schema class is
    ''' "Computer". The search runs on the UI thread, so the form waits until it is done.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'We need a reference to System.DirectoryServices.DLL
        Dim mPCName As DirectoryServices.DirectoryEntry

        Label4.Text = "Bitte warten, Netzwerk wird durchsucht..."
        Panel2.Visible = True
        ListBox1.Items.Clear()

        Label4.Text = "Bitte warten, Netzwerk wird durchsucht..."

        Dim mListSeite As New DirectoryServices.DirectoryEntry
        Try
            mListSeite.Path = "WinNT:"
            For Each mListDomain As DirectoryServices.DirectoryEntry In mListSeite.Children
                Select Case mListDomain.SchemaClassName
                    Case "Domain"
                        Dim mGet As New DirectoryServices.DirectoryEntry
                        mGet.Path = "WinNT://" & mListDomain.Name
                        For Each mPCName In mGet.Children
                            Select Case mPCName.SchemaClassName
                                Case "Computer"
                                    ListBox1.Items.Add(mPCName.Name)
                            End Select
                            ' Each enumerated entry is disposed as soon as it has been read,
                            ' whether or not it was a computer.
                            mPCName.Dispose()
                        Next
                        mGet.Dispose()

                End Select
                mListDomain.Dispose()
            Next
        Catch ex As Exception
            ' On an error the names found so far stay in the list, and the label below still
            ' reports the search as finished.
            MsgBox("Error While Reading Directories")
        Finally
            mListSeite.Dispose()
            mListSeite = Nothing
        End Try

        Label4.Text = "Suche abgeschlossen. Gefunden im Netzwerk:"

    End Sub

    Private Sub txtResult_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResult.TextChanged

    End Sub

    ''' <summary>
    ''' The three group boxes are shown while the pointer rests on the ping button and hidden when
    ''' it leaves. Timer1 also sets their visibility while it runs.
    ''' </summary>
    Private Sub cmdPing_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPing.MouseHover
        GroupBox10.Visible = True
        GroupBox7.Visible = True
        GroupBox5.Visible = True
    End Sub

    Private Sub cmdPing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPing.MouseLeave
        GroupBox10.Visible = False
        GroupBox7.Visible = False
        GroupBox5.Visible = False
    End Sub

    ''' <summary>
    ''' Moves PictureBox7 around a path, starting from the reset point Left 394, Top 17. It goes
    ''' right 2 px every 50 ms until Left reaches 402 (four ticks), then down 8 px every 2 ms until
    ''' Top is 353 (42 ticks). It then goes left 2 px every 20 ms until Left is 390 (six ticks). The
    ''' next tick stops the timer, hides the picture and boxes, restores the start point and enables
    ''' Button2.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'GroupBox10 ist bis zur Mitte von Textfeld Beschreibung unten.
        If PictureBox7.Top >= 352 Then
            PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True
            If PictureBox7.Top >= 352 Then
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                If PictureBox7.Left <= 391 Then
                    'Wenn ME.Back >= als innen wieder auf null setzen.
                    Button2.Enabled = True
                    Timer1.Interval = 10
                    PictureBox7.Visible = False
                    Timer1.Enabled = False
                    GroupBox5.Visible = False
                    GroupBox7.Visible = False
                    GroupBox10.Visible = False
                    PictureBox7.Left = 394
                    PictureBox7.Top = 17

                Else
                    PictureBox7.Visible = True
                    GroupBox5.Visible = True
                    GroupBox7.Visible = True
                    GroupBox10.Visible = True
                    Timer1.Interval = 20
                    PictureBox7.Left = PictureBox7.Left - 2
                End If
            End If
        Else : PictureBox7.Visible = True
            GroupBox5.Visible = True
            GroupBox7.Visible = True
            GroupBox10.Visible = True
            ' Top is still below 352 here, so the picture either drops once it has reached the
            ' right edge (Left >= 402) or keeps moving right.
            If PictureBox7.Left >= 402 Then
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                If PictureBox7.Top >= 352 Then
                    If PictureBox7.Left <= 391 Then
                        'Wenn ME.Back >= als innen wieder auf null setzen.
                        Timer1.Interval = 10
                        PictureBox7.Visible = False
                        Timer1.Enabled = False
                        GroupBox5.Visible = False
                        GroupBox7.Visible = False
                        GroupBox10.Visible = False
                        PictureBox7.Left = 394
                        PictureBox7.Top = 17
                    Else
                        PictureBox7.Visible = True
                        GroupBox5.Visible = True
                        GroupBox7.Visible = True
                        GroupBox10.Visible = True
                        Timer1.Interval = 20
                        PictureBox7.Left = PictureBox7.Left - 2
                    End If
                Else
                    PictureBox7.Visible = True
                    GroupBox5.Visible = True
                    GroupBox7.Visible = True
                    GroupBox10.Visible = True
                    Timer1.Interval = 2
                    PictureBox7.Top = PictureBox7.Top + 8
                End If
            Else
                PictureBox7.Visible = True
                GroupBox5.Visible = True
                GroupBox7.Visible = True
                GroupBox10.Visible = True
                'Beginn des PictureBoxen verschiebens rechtsherum.
                Timer1.Interval = 50
                ' First leg of the path from the start point. Each tick adds 2 px until the Left
                ' >= 402 check above takes over.
                PictureBox7.Left = PictureBox7.Left + 2
            End If

        End If

    End Sub

    ''' <summary>
    ''' Help text explaining that the timeout is set in seconds and should cover expected outages,
    ''' for example 320 seconds for a five-minute snapshot.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MsgBox("Beispiel, Snapshots des Servers dauert 5 Minuten, stellen Sie TimeOut auf 320 Sekunden ein dadurch wird keine Offline Meldung generiert." _
               , MsgBoxStyle.Information, "TimeOut")
    End Sub

End Class
