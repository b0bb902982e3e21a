' Manages the email alert text fragments on the settings form for CPU, RAM, service, file, folder,
' drive and network alerts. The Validated handlers for CPU fragments 2 to 4 and RAM fragments 1 to
' 4 run when a box is left. Each writes changed text into the alert settings file at a fixed slot
' (30 to 36) and keeps a copy in the matching sLine_setAlertFile variable. It then appends a
' semicolon-separated entry to the settings log and reloads the log window's list. Click,
' DoubleClick, LostFocus and MouseHover handlers switch boxes between a collapsed width of 80 and
' a wide width (371, 273 or 222), hide or show neighbouring labels, and pick the cursor from the
' current width. Two buttons preview the assembled CPU or RAM message, and two labels show help
' text.
Imports System.IO

Partial Public Class frmEinstellung
  Inherits System.Windows.Forms.Form
  
  ''' <summary>
  ''' Runs once the second CPU fragment has passed validation, which happens whenever focus leaves
  ''' the box. The cached sLine_setAlertFile30 decides whether anything happens. Unchanged text
  ''' returns at once, so repeated tabbing through the form writes nothing and adds no log lines.
  ''' Changed text is handed to Text_Save, cached, and logged.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_2_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_2.Validated
    ' If the settings file is absent, nothing is saved and the cache keeps its old value. The user
    ' only sees a message naming the missing path, so the next time the box is left the same text
    ' is compared and offered again.
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile30 = TextBox_alarmtext_email_CPU_2.Text Then
        Exit Sub
      Else
        ' The number passed here, 30, equals the suffix of the cache variable compared above. CPU
        ' fragments 2 to 4 use 30 to 32 and RAM fragments 1 to 4 use 33 to 36. If one of the pair
        ' changes without the other, the cache check and the write refer to different slots.
        Call Text_Save(TextBox_alarmtext_email_CPU_2.Text, sFileAlertLine_set, 30)
        ' The cache is set only after the save call has returned, so it mirrors the text last
        ' passed to Text_Save rather than what is merely typed in the box.
        sLine_setAlertFile30 = TextBox_alarmtext_email_CPU_2.Text
        ' The log entry has the form timestamp;category;message. DateTime.Now becomes text through
        ' string concatenation in the current culture's format. The new fragment is wrapped in
        ' angle brackets, so leading or trailing spaces stay visible in the log.
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung CPUüberwachung;" & _
          "2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_CPU_2.Text & ">."))
        ' Reloads the log window's list from the log file just appended to, then copies the item
        ' count into its counter label. For example, a list of 41 entries becomes 42, and the
        ' label shows 42.
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      end If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' A typed semicolon is marked as handled, so it never reaches the box. A semicolon inside a
  ''' fragment would otherwise add an extra field to the semicolon-separated log entry built on
  ''' save.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_CPU_3.KeyPress
    If e.KeyChar = ";" Then
      e.Handled = True
    end If
  End Sub
  
  Private Sub TextBox_alarmtext_email_CPU_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_3.TextChanged
  End Sub

  ''' <summary>
  ''' Same save-on-change sequence as the second CPU fragment, tied to slot 31 and its cache
  ''' variable. The log message names it as the third fragment.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_3_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_3.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile31 = TextBox_alarmtext_email_CPU_3.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_CPU_3.Text, sFileAlertLine_set, 31)
        sLine_setAlertFile31 = TextBox_alarmtext_email_CPU_3.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung CPUüberwachung;" & _
        "3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_CPU_3.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' Clicking widens the fourth CPU box from the collapsed 80 to 222 and sets the text cursor, so
  ''' longer text can be read and edited in place.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.Click
      TextBox_alarmtext_email_CPU_4.Cursor = Cursors.IBeam
      TextBox_alarmtext_email_CPU_4.Width = 222
  End Sub
  
  ''' <summary>
  ''' A double-click or loss of focus both return the width to 80. A widened box therefore never
  ''' stays wide after the user moves on.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.DoubleClick
    TextBox_alarmtext_email_CPU_4.Width = 80
  End Sub
  
  Private Sub TextBox_alarmtext_email_CPU_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_CPU_4.KeyPress
    If e.KeyChar = ";" Then
      e.Handled = True
    End If
  End Sub

  Private Sub TextBox_alarmtext_email_CPU_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.LostFocus
    TextBox_alarmtext_email_CPU_4.Width = 80
  End Sub
  
  ''' <summary>
  ''' The width itself serves as the expanded flag. Exactly 222 means widened and gives the I-beam;
  ''' any other width, normally 80, gives the left-right resize cursor as a hint that a click widens
  ''' the box. If the width set in the Click handler changes, this comparison must change with it.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.MouseHover
    If TextBox_alarmtext_email_CPU_4.Width = 222 Then
      TextBox_alarmtext_email_CPU_4.Cursor = Cursors.IBeam
    Else
      TextBox_alarmtext_email_CPU_4.Cursor = Cursors.SizeWE
    End If
  End Sub

  Private Sub TextBox_alarmtext_email_CPU_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.TextChanged
  End Sub

  ''' <summary>
  ''' Save-on-change for the fourth CPU fragment, using slot 32 and sLine_setAlertFile32.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_CPU_4_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_CPU_4.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile32 = TextBox_alarmtext_email_CPU_4.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_CPU_4.Text, sFileAlertLine_set, 32)
        sLine_setAlertFile32 = TextBox_alarmtext_email_CPU_4.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung CPUüberwachung;" & _
          "4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_CPU_4.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' Previews the CPU alert as four lines: fragment 1 alone, then fragments 2, 3 and 4, each
  ''' followed directly by TextBox23, TextBox20 and TextBox17 with no separator. Example: fragments
  ''' "A", "B", "C", "D" with the other boxes holding "x", "y", "z" give A / Bx / Cy / Dz, so any
  ''' spacing must be part of the texts themselves.
  ''' </summary>
  Private Sub Button40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button40.Click
    msgbox(TextBox_alarmtext_email_CPU_1.Text & vbNewLine & TextBox_alarmtext_email_CPU_2.Text & _
      TextBox23.Text & vbNewLine & TextBox_alarmtext_email_CPU_3.Text & TextBox20.Text & vbNewLine & _
      TextBox_alarmtext_email_CPU_4.Text & TextBox17.Text)
  End Sub
  
  ''' <summary>
  ''' Widening the first RAM box to 371 hides both Label15 and Label14 while it is wide. The
  ''' DoubleClick and LostFocus handlers below bring both back when it collapses.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.Click
      TextBox_alarmtext_email_RAM_1.Cursor = Cursors.IBeam
      TextBox_alarmtext_email_RAM_1.Width = 371
      Label15.Visible = False
      Label14.Visible = False
  End Sub
  
  Private Sub TextBox_alarmtext_email_RAM_1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.DoubleClick
    TextBox_alarmtext_email_RAM_1.Width = 80
    Label15.Visible = True
    Label14.Visible = True
  End Sub
  
  Private Sub TextBox_alarmtext_email_RAM_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_RAM_1.KeyPress
    If e.KeyChar = ";" Then
      e.Handled = True
    End If
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.LostFocus
    TextBox_alarmtext_email_RAM_1.Width = 80
    Label15.Visible = True
    Label14.Visible = True
  End Sub
  
  ''' <summary>
  ''' The hover state is again read from the width. At 371 the I-beam is set and the labels are kept
  ''' hidden. When the box is collapsed, the resize cursor is set and both labels are shown again,
  ''' unless the second RAM box is currently widened to 273. That box's Click handler hides Label14,
  ''' and showing the label here would undo it.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.MouseHover
    If TextBox_alarmtext_email_RAM_1.Width = 371 Then
      TextBox_alarmtext_email_RAM_1.Cursor = Cursors.IBeam
      Label15.Visible = False
      Label14.Visible = False
    Else
      TextBox_alarmtext_email_RAM_1.Cursor = Cursors.SizeWE
      ' Example: RAM_1 at 80 and RAM_2 at 273 leaves Label14 and Label15 as they are. RAM_1 at 80
      ' and RAM_2 at 80 makes both visible.
      If TextBox_alarmtext_email_RAM_2.Width = 273 Then
        'nix
      Else
        Label15.Visible = True
        Label14.Visible = True
      End If
    End If
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.TextChanged
  End Sub

  ''' <summary>
  ''' Save-on-change for the first RAM fragment at slot 33. The log category switches to RAM
  ''' monitoring, and the fragment number restarts at 1.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_1_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_1.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile33 = TextBox_alarmtext_email_RAM_1.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_RAM_1.Text, sFileAlertLine_set, 33)
        sLine_setAlertFile33 = TextBox_alarmtext_email_RAM_1.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung RAMüberwachung;" & _
          "1. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_RAM_1.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' Widening the second RAM box to 273 hides only Label14. Label15 stays visible, matching the
  ''' single label that this box's DoubleClick and LostFocus handlers restore.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.Click
      TextBox_alarmtext_email_RAM_2.Cursor = Cursors.IBeam
      TextBox_alarmtext_email_RAM_2.Width = 273
      Label14.Visible = False
  End Sub

  ''' <summary>
  ''' Save-on-change for the second RAM fragment at slot 34, with sLine_setAlertFile34 as its cache.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_2_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile34 = TextBox_alarmtext_email_RAM_2.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_RAM_2.Text, sFileAlertLine_set, 34)
        sLine_setAlertFile34 = TextBox_alarmtext_email_RAM_2.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung RAMüberwachung;" & _
          "2. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_RAM_2.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' Same semicolon filter as the CPU boxes, here on the third RAM fragment.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_alarmtext_email_RAM_3.KeyPress
    If e.KeyChar = ";" Then
      e.Handled = True
    End If
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_3.TextChanged
  End Sub

  ''' <summary>
  ''' Save-on-change for the third RAM fragment at slot 35.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_3_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_3.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile35 = TextBox_alarmtext_email_RAM_3.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_RAM_3.Text, sFileAlertLine_set, 35)
        sLine_setAlertFile35 = TextBox_alarmtext_email_RAM_3.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung RAMüberwachung;" & _
          "3. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_RAM_3.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' The fourth RAM box widens to 222 like the fourth CPU box, and no labels are involved.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.Click
      TextBox_alarmtext_email_RAM_4.Cursor = Cursors.IBeam
      TextBox_alarmtext_email_RAM_4.Width = 222
  End Sub
  
  ''' <summary>
  ''' Save-on-change for the fourth RAM fragment at slot 36, the highest slot handled here.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_4_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.Validated
    If File.Exists(sFileAlertLine_set) = True Then
      If sLine_setAlertFile36 = TextBox_alarmtext_email_RAM_4.Text Then
        Exit Sub
      Else
        Call Text_Save(TextBox_alarmtext_email_RAM_4.Text, sFileAlertLine_set, 36)
        sLine_setAlertFile36 = TextBox_alarmtext_email_RAM_4.Text
        Call SaveLogFile(sFileLogSet, CStr(DateTime.Now & ";Email Benachrichtigung RAMüberwachung;" & _
          "4. Textbaustein wurde geändert, jetzt neu <" & TextBox_alarmtext_email_RAM_4.Text & ">."))
        Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
        frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
      End If
    Else
      msgbox(sFileAlertLine_set & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
    End If
  End Sub

  ''' <summary>
  ''' RAM preview with the same four-line layout as the CPU preview. Fragments 2, 3 and 4 are
  ''' followed directly by TextBox27, TextBox25 and TextBox21.
  ''' </summary>
  Private Sub Button41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button41.Click
    msgbox(TextBox_alarmtext_email_RAM_1.Text & vbNewLine & TextBox_alarmtext_email_RAM_2.Text & _
      TextBox27.Text & vbNewLine & TextBox_alarmtext_email_RAM_3.Text & TextBox25.Text & vbNewLine & _
      TextBox_alarmtext_email_RAM_4.Text & TextBox21.Text)
  End Sub

  ''' <summary>
  ''' Collapsing the first service-deactivated box to 80 makes both Label39 and Label40 visible
  ''' again. This is the same two-label pattern used by the first RAM box.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.DoubleClick
    TextBox_alarmtext_email_dienst_deaktiv_1.Width = 80
    Label39.Visible = True
    Label40.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.LostFocus
    TextBox_alarmtext_email_dienst_deaktiv_1.Width = 80
    Label39.Visible = True
    Label40.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.TextChanged
  End Sub

  ''' <summary>
  ''' The fourth service-deactivated box only changes width; it has no labels to restore.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.DoubleClick
    TextBox_alarmtext_email_dienst_deaktiv_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.LostFocus
    TextBox_alarmtext_email_dienst_deaktiv_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_deaktiv_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_3.TextChanged
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.TextChanged
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.DoubleClick
    TextBox_alarmtext_email_dienst_beendet_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.LostFocus
    TextBox_alarmtext_email_dienst_beendet_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.TextChanged
  End Sub

  ''' <summary>
  ''' The first service-ended box restores two labels, Label44 and Label43, when it collapses.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_beendet_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.DoubleClick
    TextBox_alarmtext_email_dienst_beendet_1.Width = 80
    Label44.Visible = True
    Label43.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.LostFocus
    TextBox_alarmtext_email_dienst_beendet_1.Width = 80
    Label44.Visible = True
    Label43.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.TextChanged
  End Sub

  ''' <summary>
  ''' The second service-ended box restores only Label43, which it shares with the first box. This
  ''' mirrors the one-label and two-label split of the RAM boxes.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_beendet_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.DoubleClick
    TextBox_alarmtext_email_dienst_beendet_2.Width = 80
    Label43.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_dienst_beendet_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.LostFocus
    TextBox_alarmtext_email_dienst_beendet_2.Width = 80
    Label43.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_datei_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.TextChanged
  End Sub

  ''' <summary>
  ''' The first file box restores Label53 and Label52 when it collapses.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_datei_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.DoubleClick
    TextBox_alarmtext_email_datei_1.Width = 80
    Label53.Visible = True
    Label52.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_datei_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_1.LostFocus
    TextBox_alarmtext_email_datei_1.Width = 80
    Label53.Visible = True
    Label52.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_datei_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.TextChanged
  End Sub

  ''' <summary>
  ''' The second file box restores only Label52, the label it shares with the first file box.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_datei_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.DoubleClick
    TextBox_alarmtext_email_datei_2.Width = 80
    Label52.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_datei_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.LostFocus
    TextBox_alarmtext_email_datei_2.Width = 80
    Label52.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_datei_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.TextChanged
  End Sub

  ''' <summary>
  ''' The fourth file box collapses to 80 without touching any label.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_datei_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.DoubleClick
    TextBox_alarmtext_email_datei_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_datei_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.LostFocus
    TextBox_alarmtext_email_datei_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Ordner_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.TextChanged
  End Sub

  ''' <summary>
  ''' The fourth folder box collapses to 80 without touching any label.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Ordner_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.DoubleClick
    TextBox_alarmtext_email_Ordner_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Ordner_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_4.LostFocus
    TextBox_alarmtext_email_Ordner_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Ordner_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.TextChanged
  End Sub

  ''' <summary>
  ''' The second folder box restores Label61 when it collapses.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Ordner_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.DoubleClick
    TextBox_alarmtext_email_Ordner_2.Width = 80
    Label61.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Ordner_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Ordner_2.LostFocus
    TextBox_alarmtext_email_Ordner_2.Width = 80
    Label61.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.TextChanged
  End Sub

  ''' <summary>
  ''' The second drive box restores Label70, which it shares with the first drive box.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Laufwek_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.DoubleClick
    TextBox_alarmtext_email_Laufwek_2.Width = 80
    Label70.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_2.LostFocus
    TextBox_alarmtext_email_Laufwek_2.Width = 80
    Label70.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.TextChanged
  End Sub

  ''' <summary>
  ''' The first drive box restores both Label71 and Label70.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Laufwek_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.DoubleClick
    TextBox_alarmtext_email_Laufwek_1.Width = 80
    Label71.Visible = True
    Label70.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_1.LostFocus
    TextBox_alarmtext_email_Laufwek_1.Width = 80
    Label71.Visible = True
    Label70.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.TextChanged
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.DoubleClick
    TextBox_alarmtext_email_Laufwek_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Laufwek_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Laufwek_4.LostFocus
    TextBox_alarmtext_email_Laufwek_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.TextChanged
  End Sub

  ''' <summary>
  ''' The second network box restores Label79, which it shares with the first network box.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Netzwerk_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.DoubleClick
    TextBox_alarmtext_email_Netzwerk_2.Width = 80
    Label79.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_2.LostFocus
    TextBox_alarmtext_email_Netzwerk_2.Width = 80
    Label79.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.TextChanged
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.DoubleClick
    TextBox_alarmtext_email_Netzwerk_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_4.LostFocus
    TextBox_alarmtext_email_Netzwerk_4.Width = 80
  End Sub

  ''' <summary>
  ''' The first network box restores Label80 and Label79 when it collapses.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_Netzwerk_1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.DoubleClick
    TextBox_alarmtext_email_Netzwerk_1.Width = 80
    Label80.Visible = True
    Label79.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_Netzwerk_1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_Netzwerk_1.LostFocus
    TextBox_alarmtext_email_Netzwerk_1.Width = 80
    Label80.Visible = True
    Label79.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.TextChanged

  End Sub

  ''' <summary>
  ''' A double-click restores Label14, undoing what this box's Click handler hid. This keeps the
  ''' first RAM box's hover logic consistent, because that logic checks for a width of 273.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.DoubleClick
    TextBox_alarmtext_email_RAM_2.Width = 80
    Label14.Visible = True
  End Sub

  ''' <summary>
  ''' Leaving the box has the same effect as a double-click. Once the width is back at 80, hovering
  ''' the first RAM box is allowed to show Label14 again.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_RAM_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_2.LostFocus
    TextBox_alarmtext_email_RAM_2.Width = 80
    Label14.Visible = True
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.TextChanged
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.DoubleClick
    TextBox_alarmtext_email_RAM_4.Width = 80
  End Sub

  Private Sub TextBox_alarmtext_email_RAM_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_RAM_4.LostFocus
    TextBox_alarmtext_email_RAM_4.Width = 80
  End Sub

  ''' <summary>
  ''' Clicking the label shows an information box about the monitoring settings section. The text
  ''' notes that the monitoring service has to be stopped and restarted after settings change.
  ''' </summary>
  Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
    msgbox("Hier aktivieren Sie die Überwachung und wählen die Abfrage Intervall in Sekunden aus. Zusätzlich kontrollieren Sie den Überwachungsdienst hier und vieles mehr. Achtung: Wenn Einstellungen geändert werden muss der Überwachungsdienst beendet und neu gestartet werden.", MsgBoxStyle.Information, "Überwachungseinstellung")
  End Sub

  ''' <summary>
  ''' Clicking the label shows an information box about monitoring of the service login and the
  ''' stored user accounts listed below it.
  ''' </summary>
  Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click
    msgbox("Hier aktivieren Sie die Überwachnung Betreff der Dienstanmeldung. Änderungen der Anmeldedaten werden dann überwacht. Achtung: Wenn Einstellungen geändert werden muss der Überwachungsdienst beendet und neu gestartet werden. Unten haben Sie die Möglichkeit Benutzerkonto zu verwalten. Diese werden für Administrationszwecke benötigt damit Sie nicht jedesmal Benutzrname und Passwort eingeben müssen wenn dies benötigt werden. Sö müssen Sie nur noch den benötigte Benutzerkonto auswählen. Benutzernam und Passwort benötigt man zum Beispiel für die Fernwartung der überwachten Servern.", MsgBoxStyle.Information, "Sicherheit")
  End Sub

  ''' <summary>
  ''' Same hover scheme as the first RAM box, with 371 as the wide width and Label39 and Label40 as
  ''' the labels. The labels stay untouched while the second service-deactivated box is at 273.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_deaktiv_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_1.MouseHover
    If TextBox_alarmtext_email_dienst_deaktiv_1.Width = 371 Then
      TextBox_alarmtext_email_dienst_deaktiv_1.Cursor = Cursors.IBeam
      Label39.Visible = False
      Label40.Visible = False
    Else
      TextBox_alarmtext_email_dienst_deaktiv_1.Cursor = Cursors.SizeWE
      If TextBox_alarmtext_email_dienst_deaktiv_2.Width = 273 Then
        'nix
      Else
        Label39.Visible = True
        Label40.Visible = True
      End If
    End If
  End Sub

  ''' <summary>
  ''' Cursor only: 222 gives the I-beam and any other width gives the resize cursor. No labels are
  ''' involved.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_deaktiv_4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_deaktiv_4.MouseHover
    If TextBox_alarmtext_email_dienst_deaktiv_4.Width = 222 Then
      TextBox_alarmtext_email_dienst_deaktiv_4.Cursor = Cursors.IBeam
    Else
      TextBox_alarmtext_email_dienst_deaktiv_4.Cursor = Cursors.SizeWE
    End If
  End Sub

  ''' <summary>
  ''' Hover for the first service-ended box. At 371 it hides Label44 and Label43. When collapsed, it
  ''' shows them again unless the second service-ended box is at 273.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_beendet_1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_1.MouseHover
    If TextBox_alarmtext_email_dienst_beendet_1.Width = 371 Then
      TextBox_alarmtext_email_dienst_beendet_1.Cursor = Cursors.IBeam
      Label44.Visible = False
      Label43.Visible = False
    Else
      TextBox_alarmtext_email_dienst_beendet_1.Cursor = Cursors.SizeWE
      If TextBox_alarmtext_email_dienst_beendet_2.Width = 273 Then
        'nix
      Else
        Label44.Visible = True
        Label43.Visible = True
      End If
    End If
  End Sub

  ''' <summary>
  ''' Unlike the hover of the first box, this one checks only its own width. At 273 it hides
  ''' Label43. At any other width it shows Label43, whatever the first box's width is at that
  ''' moment.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_beendet_2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_2.MouseHover
    If TextBox_alarmtext_email_dienst_beendet_2.Width = 273 Then
      TextBox_alarmtext_email_dienst_beendet_2.Cursor = Cursors.IBeam
      Label43.Visible = False
    Else
      TextBox_alarmtext_email_dienst_beendet_2.Cursor = Cursors.SizeWE
      Label43.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Cursor-only hover for the fourth service-ended box, using the 222 threshold shared by all
  ''' fourth fragments.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_dienst_beendet_4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_dienst_beendet_4.MouseHover
    If TextBox_alarmtext_email_dienst_beendet_4.Width = 222 Then
      TextBox_alarmtext_email_dienst_beendet_4.Cursor = Cursors.IBeam
    Else
      TextBox_alarmtext_email_dienst_beendet_4.Cursor = Cursors.SizeWE
    End If
  End Sub

  ''' <summary>
  ''' At 273 this hides Label52, and otherwise shows it again. The first file box's width is not
  ''' consulted here.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_datei_2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_2.MouseHover
    If TextBox_alarmtext_email_datei_2.Width = 273 Then
      TextBox_alarmtext_email_datei_2.Cursor = Cursors.IBeam
      Label52.Visible = False
    Else
      TextBox_alarmtext_email_datei_2.Cursor = Cursors.SizeWE
      Label52.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Cursor-only hover for the fourth file box. A width of exactly 222 counts as widened.
  ''' </summary>
  Private Sub TextBox_alarmtext_email_datei_4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_alarmtext_email_datei_4.MouseHover
    If TextBox_alarmtext_email_datei_4.Width = 222 Then
      TextBox_alarmtext_email_datei_4.Cursor = Cursors.IBeam
    Else
      TextBox_alarmtext_email_datei_4.Cursor = Cursors.SizeWE
    End If
  End Sub

End Class
