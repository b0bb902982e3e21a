' Drives the monitoring form's five persisted lists (files, folders, drives, network devices and
' file-system entries), opens remote maintenance for a host, and shows a remote uptime value. Each
' list pairs a ListView with a label whose text holds the selected index and a label showing the
' item count. Click handlers write the selection into that label, and delete handlers read it
' back, remove the item and rewrite the list's settings file through the Listview_TextSave
' helpers. Clearing a list replaces its file with an empty one and reloads the ListView from it,
' so the file and the view stay in step. The uptime worker tries a performance counter first, and
' its completion handler falls back to ServerUptime2 and then ServerUptime1.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Management
Imports System.ServiceProcess


Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows how many items ListView5 holds; every handler that changes that list refreshes it.
    ''' </summary>
    Friend WithEvents LabelCount5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Carries ListView5's selection between handlers as text. After a click it holds the
    ''' zero-based index; "" or "-1" means nothing counts as selected.
    ''' </summary>
    Friend WithEvents LabelSelectIndex5 As System.Windows.Forms.Label
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Opens the process view for the host in Label1_host_remot only when ServerPing does not
    ''' return -1, which this handler treats as unreachable.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim y As Integer
        y = ServerPing(Label1_host_remot.Text)
        If y = -1 Then
            MsgBox("Der Befehl Alle Prozese anzeigen kann nicht ausgeführt werden da das Netzwerkgerät nicht erreichbar ist. Der Befehl wird nicht ausgeführt!", MsgBoxStyle.Information, "Fernwartung Alle Prozese anzeigen")
        Else
            ' The host name is copied to the target form while this form is still open. Only then
            ' are this form and frmComputerInfo closed.
            frmFernwartungService.Show()
            frmFernwartungService.Label1.Text = Label1_host_remot.Text
            frmFernwartungService.Text = "Alle Prozese von " & Label1_host_remot.Text
            frmComputerInfo.Close()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Lets only the digits 0–9 and backspace (character code 8) through. Any other typed key is
    ''' swallowed by setting Handled.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If InStr("0123456789", Chr(Asc(e.KeyChar))) = 0 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' The message states that 0 is the default and makes the command run immediately.
        MsgBox("Geben Sie eine Zahl an in wieviel Sekunden der Server heruntergefahren werden soll oder in wieviele Sekunden der Neustart durchgeführt werden soll. Wenn Sie 0 (Standard) eingeben wird sofort der Befehl ausgeführt.", MsgBoxStyle.Information, "Anzahl Sekunden")
    End Sub
    ''' <summary>
    ''' Deletes the entry whose zero-based index sits in LabelSelectIndex, as left there by
    ''' ListView1_Click. After removal the file list is rewritten and the label is decremented
    ''' through late-bound string arithmetic. Deleting index 2 leaves "1"; deleting index 0 leaves
    ''' "-1", which the guard then treats as no selection.
    ''' </summary>
    Private Sub EintragLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EintragLöschenToolStripMenuItem.Click, Button5.Click
        If LabelSelectIndex.Text = "" Or LabelSelectIndex.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Datei) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            Dim X As Integer = CInt(LabelSelectIndex.Text)
            ' The stored index is not rechecked against the current item count, so it has to point
            ' at an existing item.
            ListView1.Items.Remove(ListView1.Items(X))
            LabelCount.Text = ListView1.Items.Count
            Call Listview_TextSave_Datei(ListView1, Datei_set)
            LabelSelectIndex.Text = LabelSelectIndex.Text - 1
        End If
    End Sub
    ''' <summary>
    ''' Empties the file list. An existing file at Datei_set is deleted first, and in both branches
    ''' a new StreamWriter creates an empty file there. Listview_TextRead_Datei then loads that
    ''' empty file, so ListView1 ends up empty. The two branches differ only in the delete step.
    ''' </summary>
    Private Sub AlleEinträgeLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleEinträgeLöschenToolStripMenuItem.Click, Button3.Click
        Dim oFile As System.IO.FileInfo
        oFile = New System.IO.FileInfo(Datei_set)
        If oFile.Exists Then
            File.Delete(Datei_set)
            Dim sw As StreamWriter
            sw = New StreamWriter(Datei_set)
            sw.Close()
            Call Listview_TextRead_Datei(ListView1, Datei_set)
        Else
            Dim sw As StreamWriter
            sw = New StreamWriter(Datei_set)
            sw.Close()
            Call Listview_TextRead_Datei(ListView1, Datei_set)
        End If
        ' The count label is refreshed from the reloaded view, not from the file.
        LabelCount.Text = ListView1.Items.Count
    End Sub
    ''' <summary>
    ''' Runs the same empty-and-reload sequence for the folder list, backed by sFileOrdnerSet and
    ''' shown in ListView2.
    ''' </summary>
    Private Sub AlleEinträgeLöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleEinträgeLöschenToolStripMenuItem1.Click, Button7.Click
        Dim oFile As System.IO.FileInfo
        oFile = New System.IO.FileInfo(sFileOrdnerSet)
        If oFile.Exists Then
            File.Delete(sFileOrdnerSet)
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileOrdnerSet)
            sw.Close()
            Call Listview_TextRead_Ordner(ListView2, sFileOrdnerSet)
        Else
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileOrdnerSet)
            sw.Close()
            Call Listview_TextRead_Ordner(ListView2, sFileOrdnerSet)
        End If
        LabelCount2.Text = ListView2.Items.Count
    End Sub
    ''' <summary>
    ''' Works like the file-entry delete, using LabelSelectIndex2 from ListView2_Click and saving
    ''' through Listview_TextSave_Ordner.
    ''' </summary>
    Private Sub EintragLöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EintragLöschenToolStripMenuItem1.Click, Button6.Click
        If LabelSelectIndex2.Text = "" Or LabelSelectIndex2.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Ordner) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            Dim X As Integer = CInt(LabelSelectIndex2.Text)
            ListView2.Items.Remove(ListView2.Items(X))
            LabelCount2.Text = ListView2.Items.Count
            Call Listview_TextSave_Ordner(ListView2, sFileOrdnerSet)
            LabelSelectIndex2.Text = LabelSelectIndex2.Text - 1
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this handler serves menu item 3 and Button13 and clears the network-device
    ''' list in ListView4, backed by sFileNetzwerkSet.
    ''' </summary>
    Private Sub AlleEinträgeLöschenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleEinträgeLöschenToolStripMenuItem3.Click, Button13.Click
        Dim oFile As System.IO.FileInfo
        oFile = New System.IO.FileInfo(sFileNetzwerkSet)
        If oFile.Exists Then
            File.Delete(sFileNetzwerkSet)
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileNetzwerkSet)
            sw.Close()
            Call Listview_TextRead_Netzwerk(ListView4, sFileNetzwerkSet)
        Else
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileNetzwerkSet)
            sw.Close()
            Call Listview_TextRead_Netzwerk(ListView4, sFileNetzwerkSet)
        End If
        LabelCount4.Text = ListView4.Items.Count
    End Sub
    ''' <summary>
    ''' Despite its name, this deletes from the drive list ListView3, using LabelSelectIndex3 and
    ''' saving through Listview_TextSave_Laufwerk.
    ''' </summary>
    Private Sub EintragLöschenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EintragLöschenToolStripMenuItem2.Click, Button9.Click
        If LabelSelectIndex3.Text = "" Or LabelSelectIndex3.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Laufwerk) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            Dim X As Integer = CInt(LabelSelectIndex3.Text)
            ListView3.Items.Remove(ListView3.Items(X))
            LabelCount3.Text = ListView3.Items.Count
            Call Listview_TextSave_Laufwerk(ListView3, sFileLaufwerkSet)
            LabelSelectIndex3.Text = LabelSelectIndex3.Text - 1
        End If
    End Sub
    ''' <summary>
    ''' Clears the drive list (ListView3, sFileLaufwerkSet) for menu item 2 and Button10, with the
    ''' same empty-file-then-reload order.
    ''' </summary>
    Private Sub AlleEinträgeLöschenToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleEinträgeLöschenToolStripMenuItem2.Click, Button10.Click
        Dim oFile As System.IO.FileInfo
        oFile = New System.IO.FileInfo(sFileLaufwerkSet)
        If oFile.Exists Then
            File.Delete(sFileLaufwerkSet)
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileLaufwerkSet)
            sw.Close()
            Call Listview_TextRead_Laufwerk(ListView3, sFileLaufwerkSet)
        Else
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileLaufwerkSet)
            sw.Close()
            Call Listview_TextRead_Laufwerk(ListView3, sFileLaufwerkSet)
        End If
        LabelCount3.Text = ListView3.Items.Count
    End Sub
    ''' <summary>
    ''' Deletes from the network-device list. Unlike the clear handler, it saves through the generic
    ''' Listview_TextSave rather than a network-specific helper.
    ''' </summary>
    Private Sub EintragLöschenToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EintragLöschenToolStripMenuItem3.Click, Button12.Click
        If LabelSelectIndex4.Text = "" Or LabelSelectIndex4.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Netzwerkgerät) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            Dim X As Integer = CInt(LabelSelectIndex4.Text)
            ListView4.Items.Remove(ListView4.Items(X))
            LabelCount4.Text = ListView4.Items.Count
            Call Listview_TextSave(ListView4, sFileNetzwerkSet)
            LabelSelectIndex4.Text = LabelSelectIndex4.Text - 1
        End If
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Starts Timer10; this handler does nothing else.
        Timer10.Enabled = True
    End Sub

    ''' <summary>
    ''' A click records the selection and syncs the item's icon with its checkbox: ImageIndex 0 when
    ''' checked, 1 when unchecked. ListView5 is then saved to sFileDateisystemSet so the checked
    ''' state persists. The loop writes Index + 1 into the label, so with several selected items the
    ''' last one wins.
    ''' </summary>
    Private Sub ListView5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView5.Click
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView5.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex5.Text = idx
        Next
        ' idx returns to zero-based for item access, and the label is decremented the same way at
        ' the end. For the item at index 3, the label holds "4" during the handler and "3"
        ' afterwards. With no selection the loop never runs, idx becomes -1, and the label keeps
        ' its earlier value.
        idx = idx - 1
        If LabelSelectIndex5.Text = "" Or LabelSelectIndex5.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Datei) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView5.Items(idx).Checked Then
                ListView5.Items(idx).ImageIndex = 0
            Else
                ListView5.Items(idx).ImageIndex = 1
            End If
            LabelCount5.Text = ListView5.Items.Count
            Call Listview_TextSave(ListView5, sFileDateisystemSet)
            LabelSelectIndex5.Text = LabelSelectIndex5.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' A double-click also raises Click first. Repeating the logic here re-syncs the icon and the
    ''' file with whatever checked state the item has at that moment.
    ''' </summary>
    Private Sub ListView5_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView5.DoubleClick
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView5.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex5.Text = idx
        Next
        idx = idx - 1
        If LabelSelectIndex5.Text = "" Or LabelSelectIndex5.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Datei) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView5.Items(idx).Checked Then
                ListView5.Items(idx).ImageIndex = 0
            Else
                ListView5.Items(idx).ImageIndex = 1
            End If
            LabelCount5.Text = ListView5.Items.Count
            Call Listview_TextSave(ListView5, sFileDateisystemSet)
            LabelSelectIndex5.Text = LabelSelectIndex5.Text - 1
        End If

    End Sub

    Private Sub ListView5_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ListView5.MouseMove

    End Sub

    ''' <summary>
    ''' Click and DoubleClick share one handler, with the same index bookkeeping and icon sync as
    ''' ListView5, saving through Listview_TextSave_Datei.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.Click, ListView1.DoubleClick
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView1.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex.Text = idx
        Next
        idx = idx - 1
        If LabelSelectIndex.Text = "" Or LabelSelectIndex.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Datei) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView1.Items(idx).Checked Then
                ListView1.Items(idx).ImageIndex = 0
            Else
                ListView1.Items(idx).ImageIndex = 1
            End If
            LabelCount.Text = ListView1.Items.Count
            Call Listview_TextSave_Datei(ListView1, Datei_set)
            LabelSelectIndex.Text = LabelSelectIndex.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' Does the same selection and icon bookkeeping for the folder list, saving through
    ''' Listview_TextSave_Ordner.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView2.Click, ListView2.DoubleClick
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView2.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex2.Text = idx
        Next
        idx = idx - 1
        If LabelSelectIndex2.Text = "" Or LabelSelectIndex2.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Ordner) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView2.Items(idx).Checked Then
                ListView2.Items(idx).ImageIndex = 0
            Else
                ListView2.Items(idx).ImageIndex = 1
            End If
            LabelCount2.Text = ListView2.Items.Count
            Call Listview_TextSave_Ordner(ListView2, sFileOrdnerSet)
            LabelSelectIndex2.Text = LabelSelectIndex2.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' Does the same selection and icon bookkeeping for the drive list, saving through
    ''' Listview_TextSave_Laufwerk.
    ''' </summary>
    Private Sub ListView3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView3.Click, ListView3.DoubleClick
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView3.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex3.Text = idx
        Next
        idx = idx - 1
        If LabelSelectIndex3.Text = "" Or LabelSelectIndex3.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Laufwerk) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView3.Items(idx).Checked Then
                ListView3.Items(idx).ImageIndex = 0
            Else
                ListView3.Items(idx).ImageIndex = 1
            End If
            LabelCount3.Text = ListView3.Items.Count
            Call Listview_TextSave_Laufwerk(ListView3, sFileLaufwerkSet)
            LabelSelectIndex3.Text = LabelSelectIndex3.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' Selecting a network device also makes it the target of remote-maintenance actions. Its text
    ''' goes into Label1_host_remot, which Button21 and the uptime completion handler read.
    ''' </summary>
    Private Sub ListView4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListView4.Click, ListView4.DoubleClick
        Dim idx As Integer
        For Each lItem As ListViewItem In ListView4.SelectedItems
            idx = lItem.Index + 1
            LabelSelectIndex4.Text = idx
        Next
        idx = idx - 1
        If LabelSelectIndex4.Text = "" Or LabelSelectIndex4.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Netzwerkgerät) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            If ListView4.Items(idx).Checked Then
                ListView4.Items(idx).ImageIndex = 0
            Else
                ListView4.Items(idx).ImageIndex = 1
            End If
            'Host und MAC (Feld "MAC | Bemerkung") für Fernwartung und Wake on LAN
            Label1_host_remot.Text = ListView4.Items(idx).Text
            ' Subitem 2 must exist on the item; an entry ending in "nicht erreichbar." carries no
            ' MAC. Otherwise the part before the first " | " is taken, so "00-1A-2B-3C-4D-5E |
            ' Drucker" yields "00-1A-2B-3C-4D-5E". A value without the separator is taken whole.
            If ListView4.Items(idx).SubItems(2).Text.EndsWith("nicht erreichbar.") Then
                Label_mac.Text = "Keine MAC Adresse Information."
            Else
                Label_mac.Text = Split(ListView4.Items(idx).SubItems(2).Text, " | ")(0)
            End If
            LabelCount4.Text = ListView4.Items.Count
            Call Listview_TextSave(ListView4, sFileNetzwerkSet)
            LabelSelectIndex4.Text = LabelSelectIndex4.Text - 1
        End If
    End Sub

    ''' <summary>
    ''' Empties the file-system list in ListView5 by recreating sFileDateisystemSet as an empty file
    ''' and reloading from it.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click, AlleEinträgeLöschenToolStripMenuItem4.Click
        Dim oFile As System.IO.FileInfo
        oFile = New System.IO.FileInfo(sFileDateisystemSet)
        If oFile.Exists Then
            File.Delete(sFileDateisystemSet)
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileDateisystemSet)
            sw.Close()
            Call Listview_TextRead_Dateisystem(ListView5, sFileDateisystemSet)
        Else
            Dim sw As StreamWriter
            sw = New StreamWriter(sFileDateisystemSet)
            sw.Close()
            Call Listview_TextRead_Dateisystem(ListView5, sFileDateisystemSet)
        End If
        LabelCount5.Text = ListView5.Items.Count
    End Sub


    ''' <summary>
    ''' Removes the first selected item itself rather than the stored index, so it needs a live
    ''' selection as well as a set label.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If LabelSelectIndex5.Text = "" Or LabelSelectIndex5.Text = "-1" Or ListView5.SelectedItems.Count = 0 Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Ordner) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            ListView5.Items.Remove(ListView5.SelectedItems.Item(0))
            LabelCount5.Text = ListView5.Items.Count
            Call Listview_TextSave(ListView5, sFileDateisystemSet)
            ' The decrement is immediately overwritten with "", so a fresh click is needed before
            ' the next delete.
            LabelSelectIndex5.Text = LabelSelectIndex5.Text - 1
            LabelSelectIndex5.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Menu-driven delete for ListView5 that relies on the index stored in LabelSelectIndex5 rather
    ''' than on the current selection.
    ''' </summary>
    Private Sub EintragLöschenToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EintragLöschenToolStripMenuItem4.Click
        If LabelSelectIndex5.Text = "" Or LabelSelectIndex5.Text = "-1" Then
            MsgBox("Markieren Sie zuerst einen Eintrag (Ordner) um irgendetwas löschen zu können!", MsgBoxStyle.Information, "Nichts markiert!")
        Else
            Dim X As Integer = CInt(LabelSelectIndex5.Text)
            ListView5.Items.Remove(ListView5.Items(X))
            LabelCount5.Text = ListView5.Items.Count
            Call Listview_TextSave(ListView5, sFileDateisystemSet)
            LabelSelectIndex5.Text = LabelSelectIndex5.Text - 1
        End If
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Hides this form rather than closing it, so its lists and labels keep their state while
        ' the help form is open.
        frmHelpSystemwatcher.Show()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches no controls. The host name arrives as e.Argument, and
    ''' the outcome leaves only through e.Result. It has no Handles clause, so it runs only once
    ''' attached to a BackgroundWorker's DoWork event with AddHandler.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Try
            Dim Server As String
            Server = e.Argument.ToString()
            Using PC As New PerformanceCounter("System", "System Up Time", "", Server)
            ' The first NextValue call on this counter primes it; the second returns the uptime in
            ' seconds.
            PC.NextValue()
            ' For example, 93784 seconds produces 1 day, 2 hours, 3 minutes and 4 seconds in the
            ' message.
            Dim ts As TimeSpan = TimeSpan.FromSeconds(PC.NextValue)
            e.Result = "Das System <" & Server & "> hat bis jetzt eine Windows Laufzeit von " & ts.Days & " Tagen, " & ts.Hours & " Stunden, " & ts.Minutes & " Minuten,  und " & ts.Seconds & " Sekunden."
            End Using
        Catch ex As Exception
            ' Any exception, such as an unreachable host, a missing counter, no permission or a
            ' null argument, yields this exact string. RunWorkerCompleted compares it literally,
            ' so both texts must change together or the fallback stops working.
            e.Result = "System-Uptime nicht gefunden!"
        End Try

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

    End Sub

    ''' <summary>
    ''' Writes the result into frmComputerInfo and, like DoWork, needs AddHandler to be wired. When
    ''' the counter failed, it tries ServerUptime2 and then ServerUptime1, recognising each as
    ''' failed only by its exact error text. The function that succeeds is called a second time to
    ''' fill the label, so its remote query runs twice. If all three fail, a combined message and
    ''' the cancel icon are shown; otherwise the accept icon is shown.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim LabelText As String
        ' The wait cursor covers the ServerUptime fallbacks, which run synchronously inside this
        ' handler.
        Me.Cursor = Cursors.WaitCursor
        LabelText = CStr(e.Result)
        If LabelText = "System-Uptime nicht gefunden!" Then
            If ServerUptime2(Label1_host_remot.Text) = "Keine Berechtigung oder das System ist nicht erreichbar!" Then
                If ServerUptime1(Label1_host_remot.Text) = "Keine Berechtigung oder das System ist nicht erreichbar!" Then
                    frmComputerInfo.Label_WLaufzeit.Text = "Keine Berechtigung oder keine Funktion Windows Laufzeit (Performance Counter DLL Host) oder das System ist nicht erreichbar! Es wurde versucht mit 3 verschiedenen Up-Time Funktionen auszulesen, jedoch ohne Erfolg."
                    frmComputerInfo.PictureBox11.BackgroundImage = My.Resources.Cancel16x16
                Else
                    frmComputerInfo.Label_WLaufzeit.Text = ServerUptime1(Label1_host_remot.Text)
                    frmComputerInfo.PictureBox11.BackgroundImage = My.Resources.accept16x16
                End If
            Else
                frmComputerInfo.Label_WLaufzeit.Text = ServerUptime2(Label1_host_remot.Text)
                frmComputerInfo.PictureBox11.BackgroundImage = My.Resources.accept16x16
            End If


        Else
            ' DoWork catches every exception, so e.Result is always a string; here it is the
            ' counter's uptime sentence.
            frmComputerInfo.Label_WLaufzeit.Text = LabelText
            frmComputerInfo.PictureBox11.BackgroundImage = My.Resources.accept16x16

        End If

        Me.Cursor = Cursors.Default
    End Sub
End Class
