' Persists and animates the restart schedules of the monitoring form's Dienst slots. Each schedule
' control passes its current value as text to Module1.Text_Save, together with sFileAppSet and a
' fixed index. The indices shown here follow a block of nine per slot n: 9n+48 for the restart
' flag, 9n+49 for the time, and 9n+50 to 9n+56 for Monday to Sunday. For slot 8 that gives 120,
' 121 and 122 to 128. Each ButtonDienst handler writes a target such as "Open3" or "Close3" into
' Label1 and enables Timer1 or Timer2. The tick handlers read Label1 back to choose the panel, so
' Label1 is the state shared between a click and its animation.
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

#Region "Checkboxen Dienst 7,8,9,10 Restar Zeitplan"
    ''' <summary>
    ''' Click is raised after the CheckBox has toggled, so Checked already holds the new state. The
    ''' Boolean becomes "True" or "False" and goes to index 118, which is 9·7+55, the Saturday entry
    ''' of slot 7's block.
    ''' </summary>
    Private Sub CheckBoxSaDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst7.Click
        '__ setzt den Sa. Wert
        Module1.Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
    End Sub

    ''' <summary>
    ''' Sunday of slot 7 is saved at 119 (9·7+56), the last index of that block, so slot 8's block
    ''' starts right after it at 120.
    ''' </summary>
    Private Sub CheckBoxSoDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst7.Click
        '__ setzt den So. Wert
        Module1.Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)
    End Sub
    ''' <summary>
    ''' Master switch for slot 8's plan. The flag is written to 120 first. Both branches then
    ''' rewrite the time (121) and all seven day flags (122 to 128), so after any click the stored
    ''' block matches what the form shows.
    ''' </summary>
    Private Sub CheckBoxRestartDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst8.Click
        '__ Restartplan für Dienst
        Module1.Text_Save(CheckBoxRestartDienst8.Checked.ToString, sFileAppSet, 120)
        ' Enabling path: the day boxes become clickable but keep whatever Checked state they had,
        ' and ComboBox8 keeps its current text. Those existing values are what gets saved below,
        ' so an earlier schedule comes back unchanged.
        If CheckBoxRestartDienst8.Checked = True Then
            CheckBoxMoDienst8.Enabled = True
            CheckBoxDiDienst8.Enabled = True
            CheckBoxMiDienst8.Enabled = True
            CheckBoxDoDienst8.Enabled = True
            CheckBoxFrDienst8.Enabled = True
            CheckBoxSaDienst8.Enabled = True
            CheckBoxSoDienst8.Enabled = True
            '__ Wert für den Rebootwert
            Module1.Text_Save(ComboBox8.Text, sFileAppSet, 121)
            ' Day flags are written in Monday-to-Sunday order at 122 to 128, directly after the
            ' time at 121. The per-day handlers further down write to the same indices, so
            ' changing the numbering means changing it in both places.
            Module1.Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Module1.Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Module1.Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Module1.Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Module1.Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Module1.Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Module1.Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst8.BackColor = System.Drawing.Color.Gray
            ' A gray button with this tooltip marks slot 8 as having an active plan. The Else
            ' branch restores White and an empty tooltip.
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
            ' The seven day boxes get alternating backgrounds: LightSteelBlue for Mo, Mi, Fr and
            ' So, Gainsboro for Di, Do and Sa. They return to Transparent when the plan is
            ' switched off.
            CheckBoxMoDienst8.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDiDienst8.BackColor = Drawing.Color.Gainsboro
            CheckBoxMiDienst8.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDoDienst8.BackColor = Drawing.Color.Gainsboro
            CheckBoxFrDienst8.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxSaDienst8.BackColor = Drawing.Color.Gainsboro
            CheckBoxSoDienst8.BackColor = Drawing.Color.LightSteelBlue
        Else
            ' Disabling path: each day box is disabled and unchecked. Setting Checked from code
            ' raises no Click, so the Click-based day handlers stay silent. CheckBoxMoDienst8 is
            ' wired to CheckedChanged, so it does write "False" to 122 itself if it was checked;
            ' the explicit writes below then repeat that.
            CheckBoxMoDienst8.Enabled = False
            CheckBoxMoDienst8.Checked = False
            CheckBoxDiDienst8.Enabled = False
            CheckBoxDiDienst8.Checked = False
            CheckBoxMiDienst8.Enabled = False
            CheckBoxMiDienst8.Checked = False
            CheckBoxDoDienst8.Enabled = False
            CheckBoxDoDienst8.Checked = False
            CheckBoxFrDienst8.Enabled = False
            CheckBoxFrDienst8.Checked = False
            CheckBoxSaDienst8.Enabled = False
            CheckBoxSaDienst8.Checked = False
            CheckBoxSoDienst8.Enabled = False
            CheckBoxSoDienst8.Checked = False
            '__ Wert für den Rebootwert
            ComboBox8.Text = "00:00"
            ' The time is forced to "00:00" before it is saved. A switched-off plan is therefore
            ' stored as 00:00 with all seven days False, rather than keeping its last time and
            ' days.
            Module1.Text_Save(ComboBox8.Text, sFileAppSet, 121)
            Module1.Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Module1.Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Module1.Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Module1.Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Module1.Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Module1.Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Module1.Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst8.BackColor = System.Drawing.Color.White
            ' The empty string clears the tooltip that the enabling branch set on ButtonDienst8.
            ToolTip1.SetToolTip(ButtonDienst8, "")
            ' Transparent removes the day striping, so disabled boxes show no plan colouring.
            CheckBoxMoDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxDiDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxMiDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxDoDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxFrDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxSaDienst8.BackColor = Drawing.Color.Transparent
            CheckBoxSoDienst8.BackColor = Drawing.Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The time is saved on LostFocus, not on a text or selection event, so a typed or picked value
    ''' reaches index 121 once focus leaves the box. Clicking CheckBoxRestartDienst8 also rewrites
    ''' 121 from the current text.
    ''' </summary>
    Private Sub ComboBox8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox8.LostFocus
        Module1.Text_Save(ComboBox8.Text, sFileAppSet, 121)
    End Sub

    ''' <summary>
    ''' Among the day boxes shown here, this is the one bound to CheckedChanged rather than Click.
    ''' It therefore writes index 122 on user clicks and also whenever code changes Checked, as the
    ''' Else branch of CheckBoxRestartDienst8_Click does.
    ''' </summary>
    Private Sub CheckBoxMoDienst8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst8.CheckedChanged

        Module1.Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)

    End Sub

    ''' <summary>
    ''' Tuesday of slot 8 goes to 123. Each following day handler saves its box's new state one
    ''' index higher, ending with Sunday at 128.
    ''' </summary>
    Private Sub CheckBoxDiDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst8.Click
        Module1.Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
    End Sub

    Private Sub CheckBoxMiDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst8.Click
        Module1.Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
    End Sub

    Private Sub CheckBoxDoDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst8.Click
        Module1.Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
    End Sub

    Private Sub CheckBoxFrDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst8.Click
        Module1.Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
    End Sub

    ''' <summary>
    ''' Saturday of slot 8 at 127 (9·8+55).
    ''' </summary>
    Private Sub CheckBoxSaDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst8.Click
        Module1.Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
    End Sub

    ''' <summary>
    ''' Sunday of slot 8 at 128 closes slot 8's block; slot 9 starts at 129.
    ''' </summary>
    Private Sub CheckBoxSoDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst8.Click
        Module1.Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
    End Sub


    ''' <summary>
    ''' Same scheme as slot 8, shifted up by nine: flag 129 (9·9+48), time 130, days 131 to 137.
    ''' </summary>
    Private Sub CheckBoxRestartDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst9.Click
        '__ Restartplan für Dienst
        Module1.Text_Save(CheckBoxRestartDienst9.Checked.ToString, sFileAppSet, 129)
        ' Enabling keeps the previous day states and ComboBox9 text and stores them as they are.
        If CheckBoxRestartDienst9.Checked = True Then
            CheckBoxMoDienst9.Enabled = True
            CheckBoxDiDienst9.Enabled = True
            CheckBoxMiDienst9.Enabled = True
            CheckBoxDoDienst9.Enabled = True
            CheckBoxFrDienst9.Enabled = True
            CheckBoxSaDienst9.Enabled = True
            CheckBoxSoDienst9.Enabled = True
            '__ Wert für den Rebootwert
            Module1.Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Module1.Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Module1.Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Module1.Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Module1.Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Module1.Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Module1.Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Module1.Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst9.BackColor = System.Drawing.Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
            CheckBoxMoDienst9.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDiDienst9.BackColor = Drawing.Color.Gainsboro
            CheckBoxMiDienst9.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDoDienst9.BackColor = Drawing.Color.Gainsboro
            CheckBoxFrDienst9.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxSaDienst9.BackColor = Drawing.Color.Gainsboro
            CheckBoxSoDienst9.BackColor = Drawing.Color.LightSteelBlue
        Else
            ' Clearing Checked from code raises no Click on slot 9's day boxes, so their handlers
            ' don't run. The explicit writes below store the False values instead.
            CheckBoxMoDienst9.Enabled = False
            CheckBoxMoDienst9.Checked = False
            CheckBoxDiDienst9.Enabled = False
            CheckBoxDiDienst9.Checked = False
            CheckBoxMiDienst9.Enabled = False
            CheckBoxMiDienst9.Checked = False
            CheckBoxDoDienst9.Enabled = False
            CheckBoxDoDienst9.Checked = False
            CheckBoxFrDienst9.Enabled = False
            CheckBoxFrDienst9.Checked = False
            CheckBoxSaDienst9.Enabled = False
            CheckBoxSaDienst9.Checked = False
            CheckBoxSoDienst9.Enabled = False
            CheckBoxSoDienst9.Checked = False
            '__ Wert für den Rebootwert
            ComboBox9.Text = "00:00"
            ' The reset time "00:00" is written to 130, ahead of the seven False day flags at 131
            ' to 137.
            Module1.Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Module1.Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Module1.Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Module1.Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Module1.Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Module1.Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Module1.Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Module1.Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst9.BackColor = System.Drawing.Color.White
            ' The tooltip is cleared together with the White button colour, mirroring the gray
            ' "Restart-Plan aktiviert." state.
            ToolTip1.SetToolTip(ButtonDienst9, "")
            CheckBoxMoDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxDiDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxMiDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxDoDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxFrDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxSaDienst9.BackColor = Drawing.Color.Transparent
            CheckBoxSoDienst9.BackColor = Drawing.Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Saves slot 9's time to 130 when focus leaves the box, the same way as ComboBox8 and index
    ''' 121.
    ''' </summary>
    Private Sub ComboBox9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.LostFocus
        Module1.Text_Save(ComboBox9.Text, sFileAppSet, 130)
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Unlike slot 8, Monday here handles Click, so index 131 is written only on user clicks and
    ''' not when the restart switch clears the box.
    ''' </summary>
    Private Sub CheckBoxMoDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst9.Click
        Module1.Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
    End Sub

    Private Sub CheckBoxDiDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst9.Click
        Module1.Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
    End Sub

    Private Sub CheckBoxMiDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst9.Click
        Module1.Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
    End Sub

    Private Sub CheckBoxDoDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst9.Click
        Module1.Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
    End Sub

    Private Sub CheckBoxFrDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst9.Click
        Module1.Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
    End Sub

    ''' <summary>
    ''' Saturday of slot 9 at 136 (9·9+55).
    ''' </summary>
    Private Sub CheckBoxSaDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst9.Click
        Module1.Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
    End Sub

    ''' <summary>
    ''' Sunday of slot 9 at 137 ends that block, one below slot 10's flag at 138.
    ''' </summary>
    Private Sub CheckBoxSoDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst9.Click
        Module1.Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
    End Sub

    ''' <summary>
    ''' Slot 10 uses flag 138 (9·10+48), time 139 and days 140 to 146, the last block handled here.
    ''' </summary>
    Private Sub CheckBoxRestartDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst10.Click
        '__ Restartplan für Dienst
        Module1.Text_Save(CheckBoxRestartDienst10.Checked.ToString, sFileAppSet, 138)
        ' Enabling leaves slot 10's current day states and time untouched and saves them to 139 to
        ' 146.
        If CheckBoxRestartDienst10.Checked = True Then
            CheckBoxMoDienst10.Enabled = True
            CheckBoxDiDienst10.Enabled = True
            CheckBoxMiDienst10.Enabled = True
            CheckBoxDoDienst10.Enabled = True
            CheckBoxFrDienst10.Enabled = True
            CheckBoxSaDienst10.Enabled = True
            CheckBoxSoDienst10.Enabled = True
            '__ Wert für den Rebootwert
            Module1.Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Module1.Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Module1.Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Module1.Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Module1.Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Module1.Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Module1.Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Module1.Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst10.BackColor = System.Drawing.Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
            CheckBoxMoDienst10.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDiDienst10.BackColor = Drawing.Color.Gainsboro
            CheckBoxMiDienst10.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxDoDienst10.BackColor = Drawing.Color.Gainsboro
            CheckBoxFrDienst10.BackColor = Drawing.Color.LightSteelBlue
            CheckBoxSaDienst10.BackColor = Drawing.Color.Gainsboro
            CheckBoxSoDienst10.BackColor = Drawing.Color.LightSteelBlue
        Else
            ' Disabling clears slot 10's days from code. Their Click handlers don't fire, so the
            ' writes below save the values.
            CheckBoxMoDienst10.Enabled = False
            CheckBoxMoDienst10.Checked = False
            CheckBoxDiDienst10.Enabled = False
            CheckBoxDiDienst10.Checked = False
            CheckBoxMiDienst10.Enabled = False
            CheckBoxMiDienst10.Checked = False
            CheckBoxDoDienst10.Enabled = False
            CheckBoxDoDienst10.Checked = False
            CheckBoxFrDienst10.Enabled = False
            CheckBoxFrDienst10.Checked = False
            CheckBoxSaDienst10.Enabled = False
            CheckBoxSaDienst10.Checked = False
            CheckBoxSoDienst10.Enabled = False
            CheckBoxSoDienst10.Checked = False
            '__ Wert für den Rebootwert
            ComboBox10.Text = "00:00"
            ' The reset time "00:00" for slot 10 lands at 139.
            Module1.Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Module1.Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Module1.Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Module1.Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Module1.Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Module1.Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Module1.Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Module1.Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            '__ Buttonbeschriftung und Farbe
            ButtonDienst10.BackColor = System.Drawing.Color.White
            ' Clears ButtonDienst10's tooltip, matching its White background.
            ToolTip1.SetToolTip(ButtonDienst10, "")
            CheckBoxMoDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxDiDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxMiDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxDoDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxFrDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxSaDienst10.BackColor = Drawing.Color.Transparent
            CheckBoxSoDienst10.BackColor = Drawing.Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Saves slot 10's time to 139 when ComboBox10 loses focus.
    ''' </summary>
    Private Sub ComboBox10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.LostFocus
        Module1.Text_Save(ComboBox10.Text, sFileAppSet, 139)
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Monday of slot 10 at 140 (9·10+50), saved on user clicks only.
    ''' </summary>
    Private Sub CheckBoxMoDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst10.Click
        Module1.Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
    End Sub

    Private Sub CheckBoxDiDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst10.Click
        Module1.Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
    End Sub

    Private Sub CheckBoxMiDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst10.Click
        Module1.Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
    End Sub

    Private Sub CheckBoxDoDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst10.Click
        Module1.Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
    End Sub

    Private Sub CheckBoxFrDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst10.Click
        Module1.Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
    End Sub

    Private Sub CheckBoxSaDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst10.Click
        Module1.Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
    End Sub

    ''' <summary>
    ''' Sunday of slot 10 at 146, the highest index written here.
    ''' </summary>
    Private Sub CheckBoxSoDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst10.Click
        Module1.Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
    End Sub
    ''' <summary>
    ''' Monday of slot 7 at 113 (9·7+50), in the same block as the Saturday and Sunday handlers at
    ''' 118 and 119.
    ''' </summary>
    Private Sub CheckBoxMoDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst7.Click
        Module1.Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
    End Sub
    ''' <summary>
    ''' Monday of slot 4 at 86 (9·4+50), which fits the same nine-per-slot numbering.
    ''' </summary>
    Private Sub CheckBoxMoDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst4.Click
        Module1.Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
    End Sub

#End Region

    ''' <summary>
    ''' If CheckBoxDienst1 shows the caption "Frei", the message box refuses to open a plan and
    ''' neither timer is started.
    ''' </summary>
    Private Sub ButtonDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst1.Click
        If CheckBoxDienst1.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            ' A width of exactly 245 starts Timer1 with "Open1". Any other width, including one
            ' reached mid-animation, starts Timer2 with "Close1". If Timer1 is still enabled at
            ' that point, its ticks find no "Open" value in Label1 and change nothing.
            If Panel1.Width = 245 Then
                Label1.Text = "Open1"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close1"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same gate and toggle for slot 2, using Panel2 and "Open2"/"Close2". The buttons for slots 3
    ''' to 10 follow the same pattern with their own panel and number.
    ''' </summary>
    Private Sub ButtonDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst2.Click
        If CheckBoxDienst2.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel2.Width = 245 Then
                Label1.Text = "Open2"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close2"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Slot 3: gate on CheckBoxDienst3's caption, then toggle Panel3 through Label1.
    ''' </summary>
    Private Sub ButtonDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst3.Click
        If CheckBoxDienst3.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel3.Width = 245 Then
                Label1.Text = "Open3"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close3"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst4.Click
        If CheckBoxDienst4.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel4.Width = 245 Then
                Label1.Text = "Open4"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close4"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst5.Click
        If CheckBoxDienst5.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel5.Width = 245 Then
                Label1.Text = "Open5"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close5"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst6.Click
        If CheckBoxDienst6.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel6.Width = 245 Then
                Label1.Text = "Open6"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close6"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Slot 7: gate on CheckBoxDienst7's caption, then toggle Panel7 through Label1.
    ''' </summary>
    Private Sub ButtonDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst7.Click
        If CheckBoxDienst7.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel7.Width = 245 Then
                Label1.Text = "Open7"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close7"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst8.Click
        If CheckBoxDienst8.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel8.Width = 245 Then
                Label1.Text = "Open8"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close8"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst9.Click
        If CheckBoxDienst9.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel9.Width = 245 Then
                Label1.Text = "Open9"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close9"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Label1 holds one target at a time. Clicking another slot's button while a timer runs makes
    ''' the next ticks act on the new panel, and the earlier panel gets no further ticks from these
    ''' handlers.
    ''' </summary>
    Private Sub ButtonDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDienst10.Click
        If CheckBoxDienst10.Text = "Frei" Then
            MsgBox("Sie können keinen Zeitplan, um Restart auszuführen, aktivieren wenn keinen Dienst hinterlegt ist.", MsgBoxStyle.Information, "Restartplan aktivieren")
        Else
            If Panel10.Width = 245 Then
                Label1.Text = "Open10"
                Timer1.Enabled = True
            Else
                Label1.Text = "Close10"
                Timer2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Timer1 (10 ms) moves the plan panel named in Label1 ("Open1" to "Open10") 5 pixels at a
    ''' time to width 0; PanelOpen stops the timer there.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each Label1 value from "Open1" to "Open10" selects one panel. Any other value, such as
        ' "Close4" written while Timer1 is still enabled, matches no case, and that tick changes
        ' no panel.
        Select Case Label1.Text
            Case "Open1" : PanelOpen(Panel1, Timer1)
            Case "Open2" : PanelOpen(Panel2, Timer1)
            Case "Open3" : PanelOpen(Panel3, Timer1)
            Case "Open4" : PanelOpen(Panel4, Timer1)
            Case "Open5" : PanelOpen(Panel5, Timer1)
            Case "Open6" : PanelOpen(Panel6, Timer1)
            Case "Open7" : PanelOpen(Panel7, Timer1)
            Case "Open8" : PanelOpen(Panel8, Timer1)
            Case "Open9" : PanelOpen(Panel9, Timer1)
            Case "Open10" : PanelOpen(Panel10, Timer1)
        End Select
    End Sub

    ''' <summary>
    ''' Timer2 (10 ms) widens the plan panel named in Label1 ("Close1" to "Close10") 5 pixels at a
    ''' time to 245; PanelClose stops the timer there.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer2 is passed along with the panel, so PanelClose gets the timer it runs under. A
        ' Label1 value starting with "Open" matches nothing here.
        Select Case Label1.Text
            Case "Close1" : PanelClose(Panel1, Timer2)
            Case "Close2" : PanelClose(Panel2, Timer2)
            Case "Close3" : PanelClose(Panel3, Timer2)
            Case "Close4" : PanelClose(Panel4, Timer2)
            Case "Close5" : PanelClose(Panel5, Timer2)
            Case "Close6" : PanelClose(Panel6, Timer2)
            Case "Close7" : PanelClose(Panel7, Timer2)
            Case "Close8" : PanelClose(Panel8, Timer2)
            Case "Close9" : PanelClose(Panel9, Timer2)
            Case "Close10" : PanelClose(Panel10, Timer2)
        End Select
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Starts chrome.exe by name with a fixed ordering-page address as its argument. If Windows
        ' cannot resolve chrome.exe, Process.Start throws a Win32Exception, which propagates out
        ' of this handler.
        Process.Start("chrome.exe", "https://www.vendor.example/pages/startseite/produkte/privira2.php#bestellung")
    End Sub

End Class
