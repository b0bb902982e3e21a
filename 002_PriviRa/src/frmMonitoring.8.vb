Imports System.ServiceProcess
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form
#Region "Penaltybox"
    ''' <summary>
    ''' Same handling for service 1: 57 is the flag, 58 the time and 59 to 65 are Monday to Sunday
    ''' (the slots frmMonitoring_Activated writes for schedule 1).
    ''' </summary>
    Private Sub CheckBoxRestartDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst1.Click
        ' Service 1 owns nine consecutive slots starting at 57: flag, time, then seven days. Each
        ' later service starts nine slots further on, so service n starts at 57 + 9 × (n − 1). The
        ' flag is written before the branch so that both outcomes store it.
        Call Text_Save(CheckBoxRestartDienst1.Checked.ToString, sFileAppSet, 57)
        ' The branch depends only on the state the click just produced. The same nine slots are
        ' written on both sides, so the settings file holds a complete plan whichever way the box
        ' was toggled.
        If CheckBoxRestartDienst1.Checked = True Then
            ' Enabling the seven day boxes is what lets the user reach the per-day Click handlers
            ' below, because a disabled box cannot be clicked.
            CheckBoxMoDienst1.Enabled = True
            CheckBoxDiDienst1.Enabled = True
            CheckBoxMiDienst1.Enabled = True
            CheckBoxDoDienst1.Enabled = True
            CheckBoxFrDienst1.Enabled = True
            CheckBoxSaDienst1.Enabled = True
            CheckBoxSoDienst1.Enabled = True

            ' Slot 58 is the flag slot plus one. It receives whatever ComboBox1 shows at this
            ' moment, and that text is not checked as a time here.
            Call Text_Save(ComboBox1.Text, sFileAppSet, 58)
            ' The day slots run Monday to Sunday from 59. For example, Wednesday (Mi) is 58 + 3 =
            ' 61 and Sunday (So) is 58 + 7 = 65.
            Call Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Call Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Call Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Call Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Call Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Call Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Call Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)

            ' Gray marks an active plan on the service button. The day boxes alternate
            ' LightSteelBlue (Mo, Mi, Fr, So) and Gainsboro (Di, Do, Sa), matching every other
            ' service on this form.
            ButtonDienst1.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
            CheckBoxMoDienst1.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst1.BackColor = Color.Gainsboro
            CheckBoxMiDienst1.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst1.BackColor = Color.Gainsboro
            CheckBoxFrDienst1.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst1.BackColor = Color.Gainsboro
            CheckBoxSoDienst1.BackColor = Color.LightSteelBlue
        Else
            ' Each day box is disabled and then cleared. Neither assignment raises Click, so the
            ' per-day handlers below stay silent and the explicit writes further down do the
            ' saving.
            CheckBoxMoDienst1.Enabled = False
            CheckBoxMoDienst1.Checked = False
            CheckBoxDiDienst1.Enabled = False
            CheckBoxDiDienst1.Checked = False
            CheckBoxMiDienst1.Enabled = False
            CheckBoxMiDienst1.Checked = False
            CheckBoxDoDienst1.Enabled = False
            CheckBoxDoDienst1.Checked = False
            CheckBoxFrDienst1.Enabled = False
            CheckBoxFrDienst1.Checked = False
            CheckBoxSaDienst1.Enabled = False
            CheckBoxSaDienst1.Checked = False
            CheckBoxSoDienst1.Enabled = False
            CheckBoxSoDienst1.Checked = False
            ' "00:00" is the reset value for the time. It has to be in the box before slot 58 is
            ' written a few lines below.
            ComboBox1.Text = "00:00"

            ' These writes come after the resets, so slot 58 gets "00:00" and slots 59 to 65 all
            ' get "False".
            Call Text_Save(ComboBox1.Text, sFileAppSet, 58)
            Call Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Call Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Call Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Call Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Call Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Call Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Call Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)

            ' White plus an empty tooltip is the switched-off look. Because the tooltip text is
            ' empty, hovering shows nothing.
            ButtonDienst1.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst1, "")
            CheckBoxMoDienst1.BackColor = Color.Transparent
            CheckBoxDiDienst1.BackColor = Color.Transparent
            CheckBoxMiDienst1.BackColor = Color.Transparent
            CheckBoxDoDienst1.BackColor = Color.Transparent
            CheckBoxFrDienst1.BackColor = Color.Transparent
            CheckBoxSaDienst1.BackColor = Color.Transparent
            CheckBoxSoDienst1.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The time is saved only when focus leaves the box. The shown text is passed on unchanged, so
    ''' an empty or mistyped entry is stored exactly as it stands.
    ''' </summary>
    Private Sub ComboBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus
        Call Text_Save(ComboBox1.Text, sFileAppSet, 58)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Monday of service 1 is slot 59, the first day slot after the time in 58. Only a user click
    ''' reaches this handler.
    ''' </summary>
    Private Sub CheckBoxMoDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst1.Click
        Call Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
    End Sub

    ''' <summary>
    ''' Tuesday (Di) of service 1 goes to slot 60.
    ''' </summary>
    Private Sub CheckBoxDiDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst1.Click
        Call Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
    End Sub

    ''' <summary>
    ''' Wednesday (Mi) of service 1 goes to slot 61, which is 58 + 3.
    ''' </summary>
    Private Sub CheckBoxMiDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst1.Click
        Call Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
    End Sub

    ''' <summary>
    ''' Thursday (Do) of service 1 goes to slot 62.
    ''' </summary>
    Private Sub CheckBoxDoDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst1.Click
        Call Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
    End Sub

    ''' <summary>
    ''' Friday (Fr) of service 1 goes to slot 63.
    ''' </summary>
    Private Sub CheckBoxFrDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst1.Click
        Call Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
    End Sub

    ''' <summary>
    ''' Saturday (Sa) of service 1 goes to slot 64.
    ''' </summary>
    Private Sub CheckBoxSaDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst1.Click
        Call Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
    End Sub

    ''' <summary>
    ''' Sunday (So) of service 1 goes to slot 65. This is the last of its nine slots; slot 66
    ''' belongs to service 2.
    ''' </summary>
    Private Sub CheckBoxSoDienst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst1.Click
        Call Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)
    End Sub

    ''' <summary>
    ''' Same handling for service 2, nine slots on: 66 is the flag, 67 the time and 68 to 74 are
    ''' Monday to Sunday.
    ''' </summary>
    Private Sub CheckBoxRestartDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst2.Click
        ' The service 2 flag is 57 + 9 = 66. Any change to the slot numbers here must move the
        ' time and day slots and the matching per-day handlers with it.
        Call Text_Save(CheckBoxRestartDienst2.Checked.ToString, sFileAppSet, 66)
        ' This follows the same two-way pattern as service 1, with every slot number raised by
        ' nine.
        If CheckBoxRestartDienst2.Checked = True Then
            CheckBoxMoDienst2.Enabled = True
            CheckBoxDiDienst2.Enabled = True
            CheckBoxMiDienst2.Enabled = True
            CheckBoxDoDienst2.Enabled = True
            CheckBoxFrDienst2.Enabled = True
            CheckBoxSaDienst2.Enabled = True
            CheckBoxSoDienst2.Enabled = True

            ' The time of service 2 goes to slot 67. ComboBox2_LostFocus writes the same slot, so
            ' both places must keep that number.
            Call Text_Save(ComboBox2.Text, sFileAppSet, 67)
            ' The days of service 2 occupy slots 68 to 74. For example, Thursday (Do) is 67 + 4 =
            ' 71.
            Call Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Call Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Call Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Call Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Call Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Call Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Call Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)

            ' This is the same active look as the other services: a gray button, the tooltip and
            ' alternating day colours.
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
            CheckBoxMoDienst2.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst2.BackColor = Color.Gainsboro
            CheckBoxMiDienst2.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst2.BackColor = Color.Gainsboro
            CheckBoxFrDienst2.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst2.BackColor = Color.Gainsboro
            CheckBoxSoDienst2.BackColor = Color.LightSteelBlue
        Else
            ' Clearing the boxes here does not trigger the Click handlers of service 2, so the
            ' writes after the reset store the cleared state.
            CheckBoxMoDienst2.Enabled = False
            CheckBoxMoDienst2.Checked = False
            CheckBoxDiDienst2.Enabled = False
            CheckBoxDiDienst2.Checked = False
            CheckBoxMiDienst2.Enabled = False
            CheckBoxMiDienst2.Checked = False
            CheckBoxDoDienst2.Enabled = False
            CheckBoxDoDienst2.Checked = False
            CheckBoxFrDienst2.Enabled = False
            CheckBoxFrDienst2.Checked = False
            CheckBoxSaDienst2.Enabled = False
            CheckBoxSaDienst2.Checked = False
            CheckBoxSoDienst2.Enabled = False
            CheckBoxSoDienst2.Checked = False
            ' The time is reset before slot 67 is written below, so the file receives "00:00".
            ComboBox2.Text = "00:00"

            ' After a switch-off, slots 67 to 74 hold "00:00" and seven times "False".
            Call Text_Save(ComboBox2.Text, sFileAppSet, 67)
            Call Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Call Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Call Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Call Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Call Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Call Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Call Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)

            ' The white button and empty tooltip show that service 2 has no active plan.
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
            CheckBoxMoDienst2.BackColor = Color.Transparent
            CheckBoxDiDienst2.BackColor = Color.Transparent
            CheckBoxMiDienst2.BackColor = Color.Transparent
            CheckBoxDoDienst2.BackColor = Color.Transparent
            CheckBoxFrDienst2.BackColor = Color.Transparent
            CheckBoxSaDienst2.BackColor = Color.Transparent
            CheckBoxSoDienst2.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The time of service 2 is saved to slot 67 when focus leaves the box, using the displayed
    ''' text as it is.
    ''' </summary>
    Private Sub ComboBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.LostFocus
        Call Text_Save(ComboBox2.Text, sFileAppSet, 67)
    End Sub

    ''' <summary>
    ''' Monday of service 2 is slot 68, nine above Monday of service 1 (59 + 9).
    ''' </summary>
    Private Sub CheckBoxMoDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst2.Click
        Call Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
    End Sub

    ''' <summary>
    ''' Tuesday of service 2 is slot 69.
    ''' </summary>
    Private Sub CheckBoxDiDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst2.Click
        Call Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
    End Sub

    ''' <summary>
    ''' Wednesday of service 2 is slot 70.
    ''' </summary>
    Private Sub CheckBoxMiDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst2.Click
        Call Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
    End Sub

    ''' <summary>
    ''' Thursday of service 2 is slot 71.
    ''' </summary>
    Private Sub CheckBoxDoDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst2.Click
        Call Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
    End Sub

    ''' <summary>
    ''' Friday of service 2 is slot 72.
    ''' </summary>
    Private Sub CheckBoxFrDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst2.Click
        Call Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
    End Sub

    ''' <summary>
    ''' Saturday of service 2 is slot 73.
    ''' </summary>
    Private Sub CheckBoxSaDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst2.Click
        Call Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
    End Sub

    ''' <summary>
    ''' Sunday of service 2 is slot 74, the last slot before service 3 starts at 75.
    ''' </summary>
    Private Sub CheckBoxSoDienst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst2.Click
        Call Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)
    End Sub

    ''' <summary>
    ''' Switches the restart plan of service 3 on or off and writes the whole plan to the settings
    ''' file, so the file matches the screen as soon as the click is handled.
    ''' </summary>
    Private Sub CheckBoxRestartDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst3.Click
        ' Click is raised after the box has toggled itself, so Checked already holds the new
        ' state. Boolean.ToString stores it as "True" or "False".
        Call Text_Save(CheckBoxRestartDienst3.Checked.ToString, sFileAppSet, 75)
        ' The true branch re-enables the days and saves the screen state. The false branch clears
        ' the screen first and then saves.
        If CheckBoxRestartDienst3.Checked = True Then
            ' Once the days are enabled, user clicks reach the per-day handlers for slots 77 to
            ' 83.
            CheckBoxMoDienst3.Enabled = True
            CheckBoxDiDienst3.Enabled = True
            CheckBoxMiDienst3.Enabled = True
            CheckBoxDoDienst3.Enabled = True
            CheckBoxFrDienst3.Enabled = True
            CheckBoxSaDienst3.Enabled = True
            CheckBoxSoDienst3.Enabled = True

            ' When the plan is switched on, the current time and day ticks are written as they
            ' stand. A plan that was switched off earlier therefore starts with no days ticked and
            ' "00:00".
            Call Text_Save(ComboBox3.Text, sFileAppSet, 76)
            ' Monday of service 3 is slot 77 = 76 + 1. The remaining days follow one slot apart up
            ' to Sunday at 83.
            Call Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Call Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Call Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Call Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Call Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Call Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Call Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)

            ' The gray button and its tooltip are the only sign on the screen that this service
            ' has an active plan. The day boxes alternate in colour so the columns are easier to
            ' tell apart.
            ButtonDienst3.BackColor = Color.Gray
            ' The tooltip text is German for "restart plan activated". It is the same on every
            ' service button that has an active plan.
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
            CheckBoxMoDienst3.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst3.BackColor = Color.Gainsboro
            CheckBoxMiDienst3.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst3.BackColor = Color.Gainsboro
            CheckBoxFrDienst3.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst3.BackColor = Color.Gainsboro
            CheckBoxSoDienst3.BackColor = Color.LightSteelBlue
        Else
            ' Setting Checked in code raises CheckedChanged but not Click, so the per-day Click
            ' handlers below do not save here. The explicit writes after this block save the
            ' cleared values instead.
            CheckBoxMoDienst3.Enabled = False
            ' Checked is cleared right after Enabled. The order within each pair does not affect
            ' saving, since neither assignment raises Click.
            CheckBoxMoDienst3.Checked = False
            CheckBoxDiDienst3.Enabled = False
            CheckBoxDiDienst3.Checked = False
            CheckBoxMiDienst3.Enabled = False
            CheckBoxMiDienst3.Checked = False
            CheckBoxDoDienst3.Enabled = False
            CheckBoxDoDienst3.Checked = False
            CheckBoxFrDienst3.Enabled = False
            CheckBoxFrDienst3.Checked = False
            CheckBoxSaDienst3.Enabled = False
            CheckBoxSaDienst3.Checked = False
            CheckBoxSoDienst3.Enabled = False
            CheckBoxSoDienst3.Checked = False
            ' The reset time has to be set before the writes below, so that slot 76 receives
            ' "00:00" rather than the old time.
            ComboBox3.Text = "00:00"

            ' These writes must follow the resets above. Moving them earlier would store the old
            ' ticks and time while the screen shows them cleared.
            Call Text_Save(ComboBox3.Text, sFileAppSet, 76)
            ' Monday to Sunday then receive "False" in slots 77 to 83, because all seven boxes
            ' were just cleared.
            Call Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Call Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Call Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Call Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Call Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Call Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Call Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)

            ' A white button with an empty tooltip marks the plan as switched off.
            ButtonDienst3.BackColor = Color.White
            ' Passing an empty caption leaves the button without a tooltip, the counterpart of the
            ' text set in the active branch.
            ToolTip1.SetToolTip(ButtonDienst3, "")
            ' Transparent removes the alternating day colours so the cleared, disabled boxes look
            ' neutral.
            CheckBoxMoDienst3.BackColor = Color.Transparent
            CheckBoxDiDienst3.BackColor = Color.Transparent
            CheckBoxMiDienst3.BackColor = Color.Transparent
            CheckBoxDoDienst3.BackColor = Color.Transparent
            CheckBoxFrDienst3.BackColor = Color.Transparent
            CheckBoxSaDienst3.BackColor = Color.Transparent
            CheckBoxSoDienst3.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub ComboBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.Click

    End Sub

    ''' <summary>
    ''' The time is stored when focus leaves the box, as the text currently shown. Changing the box
    ''' while it still has focus writes nothing until focus moves away.
    ''' </summary>
    Private Sub ComboBox3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.LostFocus
        Call Text_Save(ComboBox3.Text, sFileAppSet, 76)
    End Sub

    ''' <summary>
    ''' The day boxes are disabled while the plan is switched off, so a user click can change a day
    ''' slot only while the plan is active.
    ''' </summary>
    Private Sub CheckBoxMoDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst3.Click
        Call Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
    End Sub

    Private Sub CheckBoxDiDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst3.Click
        ' Wednesday of service 3 is slot 79. Tuesday uses 78 in the handler above.
        Call Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
    End Sub

    Private Sub CheckBoxMiDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst3.Click
        ' Wednesday of service 3 is written to slot 79, i.e. 76 + 3.
        Call Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
    End Sub

    Private Sub CheckBoxDoDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst3.Click
        ' Thursday of service 3 is slot 80.
        Call Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
    End Sub

    Private Sub CheckBoxFrDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst3.Click
        ' Friday of service 3 is slot 81.
        Call Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
    End Sub

    Private Sub CheckBoxSaDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst3.Click
        ' Saturday of service 3 is slot 82.
        Call Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
    End Sub

    Private Sub CheckBoxSoDienst3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst3.Click
        ' Sunday of service 3 is slot 83. Together with 75 and 76 this closes the nine slots of
        ' service 3.
        Call Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)
    End Sub
    ''' <summary>
    ''' Same handling for service 4, shifted nine slots: 84 is the flag, 85 the time, and 86 to 92
    ''' are Monday to Sunday (75 + 9 = 84).
    ''' </summary>
    Private Sub CheckBoxRestartDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst4.Click
        ' The service 4 flag is slot 84, written before the branch so both outcomes store the new
        ' state.
        Call Text_Save(CheckBoxRestartDienst4.Checked.ToString, sFileAppSet, 84)
        ' A true flag keeps the current ticks and time. A false flag clears them on screen and in
        ' slots 85 to 92.
        If CheckBoxRestartDienst4.Checked = True Then
            CheckBoxMoDienst4.Enabled = True
            CheckBoxDiDienst4.Enabled = True
            CheckBoxMiDienst4.Enabled = True
            CheckBoxDoDienst4.Enabled = True
            CheckBoxFrDienst4.Enabled = True
            CheckBoxSaDienst4.Enabled = True
            CheckBoxSoDienst4.Enabled = True

            ' Slot 85 is also written by ComboBox4_LostFocus. Both must use the same number, or
            ' the time would be read back from the wrong place.
            Call Text_Save(ComboBox4.Text, sFileAppSet, 85)
            ' The days of service 4 occupy slots 86 to 92. For example, Monday is 85 + 1 = 86 and
            ' Sunday is 85 + 7 = 92.
            Call Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Call Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Call Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Call Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Call Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Call Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Call Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)

            ' This is the same active look as every other service on the form, so the gray button
            ' stays the one visible sign of a plan.
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
            CheckBoxMoDienst4.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst4.BackColor = Color.Gainsboro
            CheckBoxMiDienst4.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst4.BackColor = Color.Gainsboro
            CheckBoxFrDienst4.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst4.BackColor = Color.Gainsboro
            CheckBoxSoDienst4.BackColor = Color.LightSteelBlue
        Else
            ' Disabling the day boxes stops any further user clicks on them until the plan is
            ' switched on again.
            CheckBoxMoDienst4.Enabled = False
            CheckBoxMoDienst4.Checked = False
            CheckBoxDiDienst4.Enabled = False
            CheckBoxDiDienst4.Checked = False
            CheckBoxMiDienst4.Enabled = False
            CheckBoxMiDienst4.Checked = False
            CheckBoxDoDienst4.Enabled = False
            CheckBoxDoDienst4.Checked = False
            CheckBoxFrDienst4.Enabled = False
            CheckBoxFrDienst4.Checked = False
            CheckBoxSaDienst4.Enabled = False
            CheckBoxSaDienst4.Checked = False
            CheckBoxSoDienst4.Enabled = False
            CheckBoxSoDienst4.Checked = False
            ' The time box is reset before slot 85 is written, so the stored time matches the
            ' screen.
            ComboBox4.Text = "00:00"

            ' These writes must follow the resets, so slots 85 to 92 receive "00:00" and seven
            ' "False" values.
            Call Text_Save(ComboBox4.Text, sFileAppSet, 85)
            Call Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Call Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Call Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Call Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Call Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Call Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Call Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)

            ' White with no tooltip is the off state for service 4.
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
            CheckBoxMoDienst4.BackColor = Color.Transparent
            CheckBoxDiDienst4.BackColor = Color.Transparent
            CheckBoxMiDienst4.BackColor = Color.Transparent
            CheckBoxDoDienst4.BackColor = Color.Transparent
            CheckBoxFrDienst4.BackColor = Color.Transparent
            CheckBoxSaDienst4.BackColor = Color.Transparent
            CheckBoxSoDienst4.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Saves the time of service 4 into slot 85, the slot that the plan handler above also writes.
    ''' </summary>
    Private Sub ComboBox4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.LostFocus
        Call Text_Save(ComboBox4.Text, sFileAppSet, 85)
    End Sub

    ''' <summary>
    ''' Tuesday of service 4 goes to slot 87, two places after the flag in slot 84 (84 + 1 + 2).
    ''' </summary>
    Private Sub CheckBoxDiDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst4.Click
        Call Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
    End Sub

    Private Sub CheckBoxMiDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst4.Click
        ' Wednesday of service 4 is slot 88.
        Call Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
    End Sub

    Private Sub CheckBoxDoDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst4.Click
        ' Thursday of service 4 is slot 89.
        Call Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
    End Sub

    Private Sub CheckBoxFrDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst4.Click
        ' Friday of service 4 is slot 90.
        Call Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
    End Sub

    Private Sub CheckBoxSaDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst4.Click
        ' Saturday of service 4 is slot 91.
        Call Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
    End Sub

    Private Sub CheckBoxSoDienst4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst4.Click
        ' Sunday of service 4 is slot 92, the last slot before service 5 starts at 93.
        Call Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)
    End Sub
    ''' <summary>
    ''' Same handling for service 5: 75 + 2 × 9 = 93 for the flag, 94 for the time and 95 to 101 for
    ''' Monday to Sunday.
    ''' </summary>
    Private Sub CheckBoxRestartDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst5.Click
        ' The service 5 flag is slot 93. The handlers for the time (94) and the days (95 to 101)
        ' must stay in step with it.
        Call Text_Save(CheckBoxRestartDienst5.Checked.ToString, sFileAppSet, 93)
        ' This follows the same on and off pattern as the services above, with slot numbers
        ' shifted by nine per service.
        If CheckBoxRestartDienst5.Checked = True Then
            CheckBoxMoDienst5.Enabled = True
            CheckBoxDiDienst5.Enabled = True
            CheckBoxMiDienst5.Enabled = True
            CheckBoxDoDienst5.Enabled = True
            CheckBoxFrDienst5.Enabled = True
            CheckBoxSaDienst5.Enabled = True
            CheckBoxSoDienst5.Enabled = True

            ' The time of service 5 goes to slot 94. ComboBox5_LostFocus writes the same slot.
            Call Text_Save(ComboBox5.Text, sFileAppSet, 94)
            ' Monday of service 5 is 94 + 1 = 95. Tuesday to Friday follow at 96 to 99.
            Call Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Call Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Call Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Call Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Call Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            ' Saturday is the sixth day slot, 94 + 6 = 100. Sunday follows at 101, the last slot
            ' of this service.
            Call Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Call Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)

            ' The gray button and tooltip show that service 5 has an active plan. The day colours
            ' alternate as on the other rows.
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
            CheckBoxMoDienst5.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst5.BackColor = Color.Gainsboro
            CheckBoxMiDienst5.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst5.BackColor = Color.Gainsboro
            CheckBoxFrDienst5.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst5.BackColor = Color.Gainsboro
            CheckBoxSoDienst5.BackColor = Color.LightSteelBlue
        Else
            ' Setting Checked from code here raises no Click, so slots 95 to 101 are only written
            ' by the explicit calls below.
            CheckBoxMoDienst5.Enabled = False
            CheckBoxMoDienst5.Checked = False
            CheckBoxDiDienst5.Enabled = False
            CheckBoxDiDienst5.Checked = False
            CheckBoxMiDienst5.Enabled = False
            CheckBoxMiDienst5.Checked = False
            CheckBoxDoDienst5.Enabled = False
            CheckBoxDoDienst5.Checked = False
            CheckBoxFrDienst5.Enabled = False
            CheckBoxFrDienst5.Checked = False
            CheckBoxSaDienst5.Enabled = False
            CheckBoxSaDienst5.Checked = False
            CheckBoxSoDienst5.Enabled = False
            CheckBoxSoDienst5.Checked = False
            ' The time resets to "00:00" ahead of the write to slot 94.
            ComboBox5.Text = "00:00"

            ' The order matters: the resets above must come before these writes, or the old values
            ' would be saved.
            Call Text_Save(ComboBox5.Text, sFileAppSet, 94)
            Call Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Call Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Call Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Call Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Call Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            Call Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Call Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)

            ' White and an empty tooltip mark service 5 as having no plan.
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
            CheckBoxMoDienst5.BackColor = Color.Transparent
            CheckBoxDiDienst5.BackColor = Color.Transparent
            CheckBoxMiDienst5.BackColor = Color.Transparent
            CheckBoxDoDienst5.BackColor = Color.Transparent
            CheckBoxFrDienst5.BackColor = Color.Transparent
            CheckBoxSaDienst5.BackColor = Color.Transparent
            CheckBoxSoDienst5.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The time of service 5 is saved to slot 94 from the displayed text when focus leaves the box.
    ''' </summary>
    Private Sub ComboBox5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.LostFocus
        Call Text_Save(ComboBox5.Text, sFileAppSet, 94)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Monday of service 5 is slot 95.
    ''' </summary>
    Private Sub CheckBoxMoDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst5.Click
        Call Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
    End Sub

    ''' <summary>
    ''' Tuesday of service 5 is slot 96.
    ''' </summary>
    Private Sub CheckBoxDiDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst5.Click
        Call Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
    End Sub

    ''' <summary>
    ''' Wednesday of service 5 is slot 97.
    ''' </summary>
    Private Sub CheckBoxMiDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst5.Click
        Call Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
    End Sub

    ''' <summary>
    ''' Thursday of service 5 is slot 98.
    ''' </summary>
    Private Sub CheckBoxDoDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst5.Click
        Call Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
    End Sub

    ''' <summary>
    ''' Friday of service 5 is slot 99.
    ''' </summary>
    Private Sub CheckBoxFrDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst5.Click
        Call Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
    End Sub

    ''' <summary>
    ''' Saturday of service 5 is slot 100, the same slot the plan handler writes for it.
    ''' </summary>
    Private Sub CheckBoxSaDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst5.Click
        Call Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
    End Sub

    ''' <summary>
    ''' Sunday of service 5 is slot 101. Service 6 begins at 102.
    ''' </summary>
    Private Sub CheckBoxSoDienst5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst5.Click
        Call Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)
    End Sub
    ''' <summary>
    ''' Same handling for service 6: 75 + 3 × 9 = 102 for the flag, 103 for the time and 104 to 110
    ''' for Monday to Sunday.
    ''' </summary>
    Private Sub CheckBoxRestartDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst6.Click
        ' The service 6 flag is slot 102, the start of slots 102 to 110.
        Call Text_Save(CheckBoxRestartDienst6.Checked.ToString, sFileAppSet, 102)
        ' In the true branch Saturday is saved only by the explicit call below. In the false
        ' branch it is saved twice: once through its CheckedChanged handler and once by the
        ' explicit call.
        If CheckBoxRestartDienst6.Checked = True Then
            CheckBoxMoDienst6.Enabled = True
            CheckBoxDiDienst6.Enabled = True
            CheckBoxMiDienst6.Enabled = True
            CheckBoxDoDienst6.Enabled = True
            CheckBoxFrDienst6.Enabled = True
            CheckBoxSaDienst6.Enabled = True
            CheckBoxSoDienst6.Enabled = True

            ' The time of service 6 goes to slot 103, the slot ComboBox6_LostFocus also writes.
            Call Text_Save(ComboBox6.Text, sFileAppSet, 103)
            ' The days of service 6 occupy slots 104 to 110. For example, Saturday is 103 + 6 =
            ' 109.
            Call Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Call Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Call Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Call Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Call Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Call Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Call Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)

            ' Same active look as the other services: gray button, tooltip and alternating day
            ' colours.
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
            CheckBoxMoDienst6.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst6.BackColor = Color.Gainsboro
            CheckBoxMiDienst6.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst6.BackColor = Color.Gainsboro
            CheckBoxFrDienst6.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst6.BackColor = Color.Gainsboro
            CheckBoxSoDienst6.BackColor = Color.LightSteelBlue
        Else
            ' Unlike the other day boxes of this service, clearing Saturday below runs a save
            ' handler as a side effect.
            CheckBoxMoDienst6.Enabled = False
            CheckBoxMoDienst6.Checked = False
            CheckBoxDiDienst6.Enabled = False
            CheckBoxDiDienst6.Checked = False
            CheckBoxMiDienst6.Enabled = False
            CheckBoxMiDienst6.Checked = False
            CheckBoxDoDienst6.Enabled = False
            CheckBoxDoDienst6.Checked = False
            CheckBoxFrDienst6.Enabled = False
            CheckBoxFrDienst6.Checked = False
            CheckBoxSaDienst6.Enabled = False
            ' CheckBoxSaDienst6 saves on CheckedChanged, so this assignment already writes "False"
            ' to slot 109 through that handler. The explicit write below then stores the same
            ' value a second time.
            CheckBoxSaDienst6.Checked = False
            CheckBoxSoDienst6.Enabled = False
            CheckBoxSoDienst6.Checked = False
            ' The time is reset before slot 103 is written, so the file gets "00:00".
            ComboBox6.Text = "00:00"

            ' After the switch-off, slot 103 holds "00:00" and slots 104 to 110 hold "False".
            Call Text_Save(ComboBox6.Text, sFileAppSet, 103)
            Call Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Call Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Call Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Call Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Call Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Call Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Call Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)

            ' White with an empty tooltip marks service 6 as switched off.
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
            CheckBoxMoDienst6.BackColor = Color.Transparent
            CheckBoxDiDienst6.BackColor = Color.Transparent
            CheckBoxMiDienst6.BackColor = Color.Transparent
            CheckBoxDoDienst6.BackColor = Color.Transparent
            CheckBoxFrDienst6.BackColor = Color.Transparent
            CheckBoxSaDienst6.BackColor = Color.Transparent
            CheckBoxSoDienst6.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The time of service 6 is written to slot 103 when focus leaves the box.
    ''' </summary>
    Private Sub ComboBox6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.LostFocus
        Call Text_Save(ComboBox6.Text, sFileAppSet, 103)
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Monday of service 6 is slot 104.
    ''' </summary>
    Private Sub CheckBoxMoDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoDienst6.Click
        Call Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
    End Sub

    ''' <summary>
    ''' Tuesday of service 6 is slot 105.
    ''' </summary>
    Private Sub CheckBoxDiDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst6.Click
        Call Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
    End Sub

    ''' <summary>
    ''' Wednesday of service 6 is slot 106.
    ''' </summary>
    Private Sub CheckBoxMiDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst6.Click
        Call Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
    End Sub

    ''' <summary>
    ''' Thursday of service 6 is slot 107.
    ''' </summary>
    Private Sub CheckBoxDoDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst6.Click
        Call Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
    End Sub

    ''' <summary>
    ''' Friday of service 6 is slot 108.
    ''' </summary>
    Private Sub CheckBoxFrDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst6.Click
        Call Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
    End Sub

    ''' <summary>
    ''' Unlike the other day boxes, this one saves on CheckedChanged. It therefore also writes slot
    ''' 109 when code changes Checked, not only when the user clicks it.
    ''' </summary>
    Private Sub CheckBoxSaDienst6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSaDienst6.CheckedChanged
        Call Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
    End Sub

    ''' <summary>
    ''' Sunday of service 6 is slot 110, saved on a user click only, like the other day boxes apart
    ''' from Saturday.
    ''' </summary>
    Private Sub CheckBoxSoDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSoDienst6.Click
        Call Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)
    End Sub
    ''' <summary>
    ''' Same handling for service 7: 75 + 4 × 9 = 111 for the flag, 112 for the time and 113 to 119
    ''' for Monday to Sunday.
    ''' </summary>
    Private Sub CheckBoxRestartDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRestartDienst7.Click
        ' The service 7 flag is slot 111. Its time is 112 and its days are 113 to 119.
        Call Text_Save(CheckBoxRestartDienst7.Checked.ToString, sFileAppSet, 111)
        ' This is the same two-way handling as the other services: save the current plan, or clear
        ' it and save the cleared values.
        If CheckBoxRestartDienst7.Checked = True Then
            CheckBoxMoDienst7.Enabled = True
            CheckBoxDiDienst7.Enabled = True
            CheckBoxMiDienst7.Enabled = True
            CheckBoxDoDienst7.Enabled = True
            CheckBoxFrDienst7.Enabled = True
            CheckBoxSaDienst7.Enabled = True
            CheckBoxSoDienst7.Enabled = True

            ' The time of service 7 goes to slot 112. ComboBox7_LostFocus writes the same slot.
            Call Text_Save(ComboBox7.Text, sFileAppSet, 112)
            ' Monday of service 7 is 112 + 1 = 113, and Sunday is 112 + 7 = 119.
            Call Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Call Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Call Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Call Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Call Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Call Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Call Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)

            ' The gray button and tooltip mark the active plan, with day colours alternating as
            ' elsewhere on the form.
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
            CheckBoxMoDienst7.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst7.BackColor = Color.Gainsboro
            CheckBoxMiDienst7.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst7.BackColor = Color.Gainsboro
            CheckBoxFrDienst7.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst7.BackColor = Color.Gainsboro
            CheckBoxSoDienst7.BackColor = Color.LightSteelBlue
        Else
            ' No Click handler runs while these boxes are cleared, so the explicit writes below
            ' store the result.
            CheckBoxMoDienst7.Enabled = False
            CheckBoxMoDienst7.Checked = False
            CheckBoxDiDienst7.Enabled = False
            CheckBoxDiDienst7.Checked = False
            CheckBoxMiDienst7.Enabled = False
            CheckBoxMiDienst7.Checked = False
            CheckBoxDoDienst7.Enabled = False
            CheckBoxDoDienst7.Checked = False
            CheckBoxFrDienst7.Enabled = False
            CheckBoxFrDienst7.Checked = False
            CheckBoxSaDienst7.Enabled = False
            CheckBoxSaDienst7.Checked = False
            CheckBoxSoDienst7.Enabled = False
            CheckBoxSoDienst7.Checked = False
            ' The reset time must be in the box before slot 112 is written.
            ComboBox7.Text = "00:00"

            ' Because the resets came first, slots 112 to 119 receive "00:00" and seven "False"
            ' values.
            Call Text_Save(ComboBox7.Text, sFileAppSet, 112)
            Call Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Call Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Call Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Call Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Call Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Call Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Call Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)

            ' White and an empty tooltip show that service 7 has no plan.
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
            CheckBoxMoDienst7.BackColor = Color.Transparent
            CheckBoxDiDienst7.BackColor = Color.Transparent
            CheckBoxMiDienst7.BackColor = Color.Transparent
            CheckBoxDoDienst7.BackColor = Color.Transparent
            CheckBoxFrDienst7.BackColor = Color.Transparent
            CheckBoxSaDienst7.BackColor = Color.Transparent
            CheckBoxSoDienst7.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Writes the time of service 7 to slot 112, the same slot that CheckBoxRestartDienst7_Click
    ''' uses.
    ''' </summary>
    Private Sub ComboBox7_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.LostFocus
        Call Text_Save(ComboBox7.Text, sFileAppSet, 112)
    End Sub

    ''' <summary>
    ''' Tuesday of service 7 is slot 114, the second day after the time in slot 112.
    ''' </summary>
    Private Sub CheckBoxDiDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDiDienst7.Click
        Call Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
    End Sub

    Private Sub CheckBoxMiDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMiDienst7.Click
        ' Wednesday of service 7 is slot 115, which is 112 + 3.
        Call Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
    End Sub

    Private Sub CheckBoxDoDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDoDienst7.Click
        ' Thursday of service 7 is slot 116, which is 112 + 4.
        Call Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
    End Sub

    ''' <summary>
    ''' Friday of service 7 is slot 117, the fifth day slot after the time in slot 112 (112 + 5).
    ''' </summary>
    Private Sub CheckBoxFrDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFrDienst7.Click
        Call Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
    End Sub

#End Region

End Class
