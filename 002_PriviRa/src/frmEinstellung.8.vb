Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region "sub Modulsystem"

    ''' <summary>
    ''' Puts one new recipient into the first empty slot of ListBox1, checking slots 0 to 19 in
    ''' order. An address cleared from the middle of the list is therefore refilled before any later
    ''' slot. Only the slots up to and including the first empty one are read. So ListBox1 needs at
    ''' least that many placeholder items; reading Items(n) past the end throws
    ''' ArgumentOutOfRangeException. The user is prompted only after a free slot has been found, so
    ''' a full list never shows the input box.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Holds the text typed into the input box. It is assigned only inside the branch whose
        ' slot was found empty, and the full-list branch never reads it.
        Dim sEmail As String

        ' The log path is read once from sFileLogSet, so the write and the reload for frmLog both
        ' use the same file within one click.
        Dim strLogFile As String = sFileLogSet

        ' Built fresh in whichever branch runs, so one click writes at most one log entry, and
        ' none when the address is rejected or the list is full.
        Dim logmsg As String

        ' No branch compares the new address with the slots already filled, so the same address
        ' can be stored in more than one slot. The first branch whose slot is empty wins; later
        ' branches are not evaluated.
        If ListBox1.Items(0).ToString() = "" Then
            ' The returned text is passed on exactly as typed, without trimming. Leading or
            ' trailing spaces therefore reach CheckEMail, and if accepted they also reach the
            ' list, the settings file and the log.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            ' The check runs before anything is changed. A rejected address leaves the list, the
            ' settings file, the log and Timer7 exactly as they were. InputBox returns an empty
            ' string on Cancel, so whether Cancel adds an entry depends on CheckEMail rejecting an
            ' empty string.
            If Not (CheckEMail(sEmail)) Then
                ' The warning is modal, so the handler continues to the Exit Sub only after the
                ' user has closed it.
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                ' Leaving here keeps slot 0 empty. The next click on Button7 finds the same slot
                ' again and prompts for it once more.
                Exit Sub
            End If
            ' Timer7 is enabled only after an address has passed the check, and before the list
            ' and file are changed.
            Timer7.Enabled = True
            ' Assigns into the existing placeholder item instead of adding a new one. The number
            ' of items in ListBox1 stays the same, and the slot index keeps its match with the
            ' settings position.
            ListBox1.Items(0) = sEmail
            ' The new slot must be selected before SelectedItem is read a few lines below. Without
            ' a selection SelectedItem is Nothing, and calling ToString on it would throw.
            ListBox1.SelectedIndex = 0
            ' Slot n is stored at position 30 + n of the settings file: slot 0 goes to 30, slot 7
            ' to 37, slot 19 to 49. Every branch keeps this offset of 30. If a branch changes its
            ' list index without changing this position, the address is stored under another
            ' slot's position.
            Text_Save(sEmail, sFileAppSet, 30)
            ' The entry has three semicolon-separated fields: timestamp, category and message. The
            ' timestamp comes from the Date-to-String conversion done by the + operator, so its
            ' format follows the current culture. A reader that splits entries on semicolons
            ' depends on the message text containing none.
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            ' Runs after Text_Save. If storing the address throws, the exception leaves the
            ' handler before this line, and no log entry claims the address was added.
            SaveLogFile(strLogFile, logmsg)
            ' Reloads frmLog's list from the log file written just above, so this call must follow
            ' SaveLogFile or the new entry is missing. listCount is then taken from the reloaded
            ' list rather than incremented, so it matches the file.
            ListBox_Read(frmLog.ListBox1, strLogFile)
            ' The count comes from the reloaded list. It is whatever number of items ListBox_Read
            ' placed in frmLog.ListBox1, not just entries written by this form.
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            ' SelectedItem now returns the address just assigned to slot 0, so the label shows
            ' exactly what was stored.
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            ' The add replaces a placeholder instead of appending, so Items.Count is the same
            ' before and after. With 20 slots the label reads 20 whether one address or all of
            ' them are filled.
            LabelCount.Text = ListBox1.Items.Count.ToString()
            ' The label is made visible only after its text has been filled on this path.
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(1).ToString() = "" Then
            ' Reached only when Items(0) holds text and Items(1) is empty; both have been read by
            ' then. An item holding only spaces counts as filled, because it is not equal to the
            ' empty string.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(1) = sEmail
            ListBox1.SelectedIndex = 1
            ' Slot 1 maps to settings position 31, that is 30 + 1.
            Text_Save(sEmail, sFileAppSet, 31)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ' frmLog is reached through its default form instance, so its list is refilled here
            ' whether or not that form is currently open.
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(2).ToString() = "" Then
            ' Reached when slots 0 and 1 both hold text and slot 2 is empty. If slot 0 is cleared
            ' later, the next click fills slot 0 again before this slot is considered.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ' Replacing Items(2) in place leaves every other slot at its index. Positions 30, 31
            ' and 33 onward in the settings file therefore still line up with their slots.
            ListBox1.Items(2) = sEmail
            ListBox1.SelectedIndex = 2
            ' Position 32 = 30 + 2.
            Text_Save(sEmail, sFileAppSet, 32)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(3).ToString() = "" Then
            ' This is the fourth test in the chain. Four items, indices 0 to 3, are read before
            ' the user sees this prompt.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(3) = sEmail
            ' Setting index 3 moves the highlight to the new address and replaces any selection
            ' the user had made in ListBox1.
            ListBox1.SelectedIndex = 3
            ' Position 33 = 30 + 3.
            Text_Save(sEmail, sFileAppSet, 33)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(4).ToString() = "" Then
            ' Slot 4 is used when slots 0 to 3 are filled. If an address had been removed from
            ' slot 1, that slot would be refilled instead and this branch would not run.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(4) = sEmail
            ListBox1.SelectedIndex = 4
            ' Position 34 = 30 + 4.
            Text_Save(sEmail, sFileAppSet, 34)
            ' Every branch builds the same message text; only the slot index and settings position
            ' differ. A change to the wording or field layout must therefore be made in all twenty
            ' branches.
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(5).ToString() = "" Then
            ' Reached when slots 0 to 4 are filled and slot 5 is empty. Six items are read before
            ' the user is prompted.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(5) = sEmail
            ListBox1.SelectedIndex = 5
            ' Position 35 = 30 + 5.
            Text_Save(sEmail, sFileAppSet, 35)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(6).ToString() = "" Then
            ' Slot 6 is chosen only after slots 0 to 5 have each tested non-empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(6) = sEmail
            ListBox1.SelectedIndex = 6
            ' 30 + 6 = 36.
            Text_Save(sEmail, sFileAppSet, 36)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ' The reload reads strLogFile, the same path SaveLogFile wrote to two lines above, so
            ' the new entry appears in frmLog's list.
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(7).ToString() = "" Then
            ' Eight items, indices 0 to 7, are read before this prompt appears.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ' The address goes into slot 7 and, two lines below, to position 37. These two numbers
            ' must move together if this branch is edited.
            ListBox1.Items(7) = sEmail
            ListBox1.SelectedIndex = 7
            Text_Save(sEmail, sFileAppSet, 37)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(8).ToString() = "" Then
            ' Reached with slots 0 to 7 filled and slot 8 empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(8) = sEmail
            ListBox1.SelectedIndex = 8
            ' Position 38 = 30 + 8.
            Text_Save(sEmail, sFileAppSet, 38)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(9).ToString() = "" Then
            ' Slot 9 is the tenth slot. Ten items must exist in ListBox1 for the chain to get this
            ' far.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(9) = sEmail
            ListBox1.SelectedIndex = 9
            ' Position 39 = 30 + 9.
            Text_Save(sEmail, sFileAppSet, 39)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(10).ToString() = "" Then
            ' Items(10) is the first two-digit slot. It is reached only when the ten slots before
            ' it all hold text.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(10) = sEmail
            ListBox1.SelectedIndex = 10
            ' Position 40 = 30 + 10.
            Text_Save(sEmail, sFileAppSet, 40)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(11).ToString() = "" Then
            ' Reached when slots 0 to 10 are filled and slot 11 is empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(11) = sEmail
            ListBox1.SelectedIndex = 11
            ' Position 41 = 30 + 11.
            Text_Save(sEmail, sFileAppSet, 41)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(12).ToString() = "" Then
            ' Slot 12 is tried only after Items(0) through Items(11) have each been read and found
            ' non-empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(12) = sEmail
            ListBox1.SelectedIndex = 12
            ' Position 42 = 30 + 12.
            Text_Save(sEmail, sFileAppSet, 42)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(13).ToString() = "" Then
            ' Reached with slots 0 to 12 filled and slot 13 empty. Fourteen items are read before
            ' the prompt.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(13) = sEmail
            ListBox1.SelectedIndex = 13
            ' Position 43 = 30 + 13.
            Text_Save(sEmail, sFileAppSet, 43)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(14).ToString() = "" Then
            ' Slot 14 is used only when the fourteen slots before it all hold text.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(14) = sEmail
            ListBox1.SelectedIndex = 14
            ' Position 44 = 30 + 14.
            Text_Save(sEmail, sFileAppSet, 44)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(15).ToString() = "" Then
            ' Reached when slots 0 to 14 are filled and slot 15 is empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(15) = sEmail
            ListBox1.SelectedIndex = 15
            ' Position 45 = 30 + 15.
            Text_Save(sEmail, sFileAppSet, 45)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(16).ToString() = "" Then
            ' Seventeen items, indices 0 to 16, are read before this prompt appears.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(16) = sEmail
            ListBox1.SelectedIndex = 16
            ' Position 46 = 30 + 16.
            Text_Save(sEmail, sFileAppSet, 46)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(17).ToString() = "" Then
            ' Reached with slots 0 to 16 filled and slot 17 empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(17) = sEmail
            ListBox1.SelectedIndex = 17
            ' Position 47 = 30 + 17.
            Text_Save(sEmail, sFileAppSet, 47)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(18).ToString() = "" Then
            ' The next-to-last slot. Only slot 19 remains after this one.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ListBox1.Items(18) = sEmail
            ListBox1.SelectedIndex = 18
            ' Position 48 = 30 + 18.
            Text_Save(sEmail, sFileAppSet, 48)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        ElseIf ListBox1.Items(19).ToString() = "" Then
            ' The last slot the handler can fill. It is reached when slots 0 to 18 all hold text
            ' and slot 19 is empty.
            sEmail = InputBox("Emailempfänger zur Empfängerliste hinzufügen für Emailbenachrichtigung.", "Emailempfänger hinzufügen")
            If Not (CheckEMail(sEmail)) Then
                MsgBox("Bitte eine gültige EMail-Adresse eingeben!", MsgBoxStyle.Exclamation, "Ungültige Emailadresse")
                Exit Sub
            End If
            Timer7.Enabled = True
            ' Once this assignment succeeds, all twenty slots hold text. The next click then
            ' reaches the full-list message below without prompting.
            ListBox1.Items(19) = sEmail
            ListBox1.SelectedIndex = 19
            ' Position 49 = 30 + 19, the highest position this handler writes.
            Text_Save(sEmail, sFileAppSet, 49)
            logmsg = System.DateTime.Now + ";Emailempfänger;Emailadresse <" + sEmail + "> wurde zur Empfängerliste hinzugefügt."
            SaveLogFile(strLogFile, logmsg)
            ListBox_Read(frmLog.ListBox1, strLogFile)
            frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString()
            LabelSelectText.Text = ""
            LabelSelectText.Text = ListBox1.SelectedItem.ToString()
            ' LabelCount still shows the item count, not the number of filled addresses. The last
            ' free slot being filled therefore does not change it.
            LabelCount.Text = ListBox1.Items.Count.ToString()
            LabelSelectText.Visible = True
        Else
            ' Reached only after all twenty tests, Items(0) through Items(19), found text, so
            ' ListBox1 needs at least 20 items for this message to appear. For example, with 12
            ' items and slots 0 to 11 filled, the test of Items(12) throws before this point.
            ' Items past index 19 are never read or written here. Nothing is stored or logged, and
            ' Timer7 is left as it was.
            MsgBox("Sie wollten mehr als 20 Emailempfänger-Adressen hinzufügen. " + _
                   "Das maximum für anzahl Emailadressen ist 20. Sie müssen mindestens eine Emailadresse von der Empfängerliste entfernen bevor Sie eine neue Emailadresse hinzufügen können.", MsgBoxStyle.Information, "Emailempfänger hinzufügen")
        End If

    End Sub

#End Region

End Class
