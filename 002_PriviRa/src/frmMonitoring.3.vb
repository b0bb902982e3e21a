' Keeps the scheduling controls of ten numbered Dienst groups in line with their
' CheckBoxRestartDienst boxes, and saves them each time the form is activated. Every group has one
' time combo box and seven day check boxes, Mo to So. When a group's restart box is ticked, its
' day boxes are enabled and striped with two background colours. Otherwise they are disabled,
' unticked and made transparent, and the combo is forced to "00:00". In both branches the group's
' time text and seven day states are then written through Text_Save to sFileAppSet at eight
' consecutive indices, with group starts nine apart (58, 67, …, 139), so what is stored matches
' what the form shows once the handler has run. The groups are independent of each other; their
' only shared state is sFileAppSet and this index layout.
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Activated event, so it fires on first display and again each time the form
    ''' regains focus. Each run rewrites all eighty values (indices 58 to 146, except 66, 75, 84, …,
    ''' 138), whether or not anything changed. Each group block keeps the same order: set Enabled,
    ''' then in the off case clear Checked and reset the combo, then save, then colour. Saving after
    ''' the clearing is what makes the stored values reflect the reset rather than the previous
    ''' ticks.
    ''' </summary>
    Private Sub frmMonitoring_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Letzte optische Änderungen an den Controls vornehmen (farblich kenntlich machen welche Tage eingeschaltet sind)


        'Dienst1
        If CheckBoxRestartDienst1.Checked Then
            ' When CheckBoxRestartDienst1 is ticked, all seven day boxes become editable. Their
            ' Checked values are left as they are, so days ticked earlier stay ticked.
            CheckBoxMoDienst1.Enabled = True
            CheckBoxDiDienst1.Enabled = True
            CheckBoxMiDienst1.Enabled = True
            CheckBoxDoDienst1.Enabled = True
            CheckBoxFrDienst1.Enabled = True
            CheckBoxSaDienst1.Enabled = True
            CheckBoxSoDienst1.Enabled = True
            ' Group 1 uses indices 58 to 65: 58 holds the combo text and 59 to 65 hold the day
            ' states in Mo…So order. Checked.ToString stores the strings "True" or "False". The
            ' combo text is saved exactly as shown, with no parsing in this handler.
            Text_Save(ComboBox1.Text, sFileAppSet, 58)
            Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)
            ' The colour depends only on a box's position, not on whether it is ticked. Mo, Mi, Fr
            ' and So get LightSteelBlue, while Di, Do and Sa get Gainsboro, which gives an
            ' alternating stripe across the row.
            CheckBoxMoDienst1.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst1.BackColor = Color.Gainsboro
            CheckBoxMiDienst1.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst1.BackColor = Color.Gainsboro
            CheckBoxFrDienst1.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst1.BackColor = Color.Gainsboro
            CheckBoxSoDienst1.BackColor = Color.LightSteelBlue
        Else
            ' With the restart box unticked, each day box is both disabled and unticked, so no day
            ' stays selected for a group that is switched off. Changing Checked from True to False
            ' raises that box's CheckedChanged event.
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
            ' The time is reset to "00:00" before saving, so index 58 receives "00:00" rather than
            ' the time chosen earlier.
            ComboBox1.Text = "00:00"
            ' Uses the same indices as the ticked branch. Because the boxes were just cleared, 59
            ' to 65 all receive "False".
            Text_Save(ComboBox1.Text, sFileAppSet, 58)
            Text_Save(CheckBoxMoDienst1.Checked.ToString, sFileAppSet, 59)
            Text_Save(CheckBoxDiDienst1.Checked.ToString, sFileAppSet, 60)
            Text_Save(CheckBoxMiDienst1.Checked.ToString, sFileAppSet, 61)
            Text_Save(CheckBoxDoDienst1.Checked.ToString, sFileAppSet, 62)
            Text_Save(CheckBoxFrDienst1.Checked.ToString, sFileAppSet, 63)
            Text_Save(CheckBoxSaDienst1.Checked.ToString, sFileAppSet, 64)
            Text_Save(CheckBoxSoDienst1.Checked.ToString, sFileAppSet, 65)
            ' Transparent removes the stripe so the disabled row shows the parent's background,
            ' which sets off groups apart from active ones.
            CheckBoxMoDienst1.BackColor = Color.Transparent
            CheckBoxDiDienst1.BackColor = Color.Transparent
            CheckBoxMiDienst1.BackColor = Color.Transparent
            CheckBoxDoDienst1.BackColor = Color.Transparent
            CheckBoxFrDienst1.BackColor = Color.Transparent
            CheckBoxSaDienst1.BackColor = Color.Transparent
            CheckBoxSoDienst1.BackColor = Color.Transparent
        End If
        'Dienst2
        If CheckBoxRestartDienst2.Checked Then
            ' Group 2 repeats group 1's logic with its own controls. Ticking
            ' CheckBoxRestartDienst2 unlocks the day boxes without changing their ticks.
            CheckBoxMoDienst2.Enabled = True
            CheckBoxDiDienst2.Enabled = True
            CheckBoxMiDienst2.Enabled = True
            CheckBoxDoDienst2.Enabled = True
            CheckBoxFrDienst2.Enabled = True
            CheckBoxSaDienst2.Enabled = True
            CheckBoxSoDienst2.Enabled = True
            ' Group 2's base index is 58 + 9 = 67: the combo goes to 67 and the days to 68 to 74.
            ' Index 66, between groups 1 and 2, is never written by this handler.
            Text_Save(ComboBox2.Text, sFileAppSet, 67)
            Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)
            ' Uses the same position-based stripe as group 1, independent of Checked: blue on Mo,
            ' Mi, Fr and So, grey on Di, Do and Sa.
            CheckBoxMoDienst2.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst2.BackColor = Color.Gainsboro
            CheckBoxMiDienst2.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst2.BackColor = Color.Gainsboro
            CheckBoxFrDienst2.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst2.BackColor = Color.Gainsboro
            CheckBoxSoDienst2.BackColor = Color.LightSteelBlue
        Else
            ' Disabling and unticking happen in pairs, so after these assignments every day box of
            ' group 2 is False and locked.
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
            ' Forcing "00:00" replaces any earlier ComboBox2 choice on screen and, through the
            ' next line, at index 67.
            ComboBox2.Text = "00:00"
            ' Writes "00:00" to 67 and seven "False" values to 68 to 74.
            Text_Save(ComboBox2.Text, sFileAppSet, 67)
            Text_Save(CheckBoxMoDienst2.Checked.ToString, sFileAppSet, 68)
            Text_Save(CheckBoxDiDienst2.Checked.ToString, sFileAppSet, 69)
            Text_Save(CheckBoxMiDienst2.Checked.ToString, sFileAppSet, 70)
            Text_Save(CheckBoxDoDienst2.Checked.ToString, sFileAppSet, 71)
            Text_Save(CheckBoxFrDienst2.Checked.ToString, sFileAppSet, 72)
            Text_Save(CheckBoxSaDienst2.Checked.ToString, sFileAppSet, 73)
            Text_Save(CheckBoxSoDienst2.Checked.ToString, sFileAppSet, 74)
            ' Clearing the colour marks group 2 as switched off, in contrast to the striped active
            ' rows.
            CheckBoxMoDienst2.BackColor = Color.Transparent
            CheckBoxDiDienst2.BackColor = Color.Transparent
            CheckBoxMiDienst2.BackColor = Color.Transparent
            CheckBoxDoDienst2.BackColor = Color.Transparent
            CheckBoxFrDienst2.BackColor = Color.Transparent
            CheckBoxSaDienst2.BackColor = Color.Transparent
            CheckBoxSoDienst2.BackColor = Color.Transparent
        End If
        'Dienst3
        If CheckBoxRestartDienst3.Checked Then
            ' Enables group 3's day boxes. Nothing here ticks them, so a newly enabled group
            ' starts with the Checked values it already had, often all False after an earlier off
            ' state.
            CheckBoxMoDienst3.Enabled = True
            CheckBoxDiDienst3.Enabled = True
            CheckBoxMiDienst3.Enabled = True
            CheckBoxDoDienst3.Enabled = True
            CheckBoxFrDienst3.Enabled = True
            CheckBoxSaDienst3.Enabled = True
            CheckBoxSoDienst3.Enabled = True
            ' Group 3's base is 58 + 2 × 9 = 76: combo at 76, Mo…So at 77 to 83. The save runs on
            ' every activation even if nothing changed.
            Text_Save(ComboBox3.Text, sFileAppSet, 76)
            Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)
            ' Applies the same fixed stripe pattern; a ticked and an unticked day box in the same
            ' position look identical.
            CheckBoxMoDienst3.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst3.BackColor = Color.Gainsboro
            CheckBoxMiDienst3.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst3.BackColor = Color.Gainsboro
            CheckBoxFrDienst3.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst3.BackColor = Color.Gainsboro
            CheckBoxSoDienst3.BackColor = Color.LightSteelBlue
        Else
            ' In the off state for group 3, every day box becomes disabled and unticked, so any
            ' stale day choices are discarded rather than hidden.
            CheckBoxMoDienst3.Enabled = False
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
            ' The time is reset before the save so index 76 gets "00:00".
            ComboBox3.Text = "00:00"
            ' Stores the reset values at 76 to 83: "00:00" and then "False" seven times.
            Text_Save(ComboBox3.Text, sFileAppSet, 76)
            Text_Save(CheckBoxMoDienst3.Checked.ToString, sFileAppSet, 77)
            Text_Save(CheckBoxDiDienst3.Checked.ToString, sFileAppSet, 78)
            Text_Save(CheckBoxMiDienst3.Checked.ToString, sFileAppSet, 79)
            Text_Save(CheckBoxDoDienst3.Checked.ToString, sFileAppSet, 80)
            Text_Save(CheckBoxFrDienst3.Checked.ToString, sFileAppSet, 81)
            Text_Save(CheckBoxSaDienst3.Checked.ToString, sFileAppSet, 82)
            Text_Save(CheckBoxSoDienst3.Checked.ToString, sFileAppSet, 83)
            ' A transparent background shows group 3 as inactive.
            CheckBoxMoDienst3.BackColor = Color.Transparent
            CheckBoxDiDienst3.BackColor = Color.Transparent
            CheckBoxMiDienst3.BackColor = Color.Transparent
            CheckBoxDoDienst3.BackColor = Color.Transparent
            CheckBoxFrDienst3.BackColor = Color.Transparent
            CheckBoxSaDienst3.BackColor = Color.Transparent
            CheckBoxSoDienst3.BackColor = Color.Transparent
        End If
        'Dienst4
        If CheckBoxRestartDienst4.Checked Then
            ' Group 4 follows the same pattern. Enabling the day boxes is the only change to their
            ' state in this branch.
            CheckBoxMoDienst4.Enabled = True
            CheckBoxDiDienst4.Enabled = True
            CheckBoxMiDienst4.Enabled = True
            CheckBoxDoDienst4.Enabled = True
            CheckBoxFrDienst4.Enabled = True
            CheckBoxSaDienst4.Enabled = True
            CheckBoxSoDienst4.Enabled = True
            ' Group 4's base is 58 + 3 × 9 = 85, so the combo text goes to 85 and the days to 86
            ' to 92. Index 84 stays unwritten.
            Text_Save(ComboBox4.Text, sFileAppSet, 85)
            Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)
            ' Alternating colours by position, as in the other groups.
            CheckBoxMoDienst4.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst4.BackColor = Color.Gainsboro
            CheckBoxMiDienst4.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst4.BackColor = Color.Gainsboro
            CheckBoxFrDienst4.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst4.BackColor = Color.Gainsboro
            CheckBoxSoDienst4.BackColor = Color.LightSteelBlue
        Else
            ' Turning group 4 off clears every day tick, so reactivating the group later starts
            ' with no days selected.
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
            ' "00:00" is the value this handler writes for any switched-off group; here it lands
            ' at index 85.
            ComboBox4.Text = "00:00"
            ' Persists group 4's off state at 85 to 92.
            Text_Save(ComboBox4.Text, sFileAppSet, 85)
            Text_Save(CheckBoxMoDienst4.Checked.ToString, sFileAppSet, 86)
            Text_Save(CheckBoxDiDienst4.Checked.ToString, sFileAppSet, 87)
            Text_Save(CheckBoxMiDienst4.Checked.ToString, sFileAppSet, 88)
            Text_Save(CheckBoxDoDienst4.Checked.ToString, sFileAppSet, 89)
            Text_Save(CheckBoxFrDienst4.Checked.ToString, sFileAppSet, 90)
            Text_Save(CheckBoxSaDienst4.Checked.ToString, sFileAppSet, 91)
            Text_Save(CheckBoxSoDienst4.Checked.ToString, sFileAppSet, 92)
            ' Removes the stripe from all seven day boxes of group 4.
            CheckBoxMoDienst4.BackColor = Color.Transparent
            CheckBoxDiDienst4.BackColor = Color.Transparent
            CheckBoxMiDienst4.BackColor = Color.Transparent
            CheckBoxDoDienst4.BackColor = Color.Transparent
            CheckBoxFrDienst4.BackColor = Color.Transparent
            CheckBoxSaDienst4.BackColor = Color.Transparent
            CheckBoxSoDienst4.BackColor = Color.Transparent
        End If
        'Dienst5
        If CheckBoxRestartDienst5.Checked Then
            ' Ticking CheckBoxRestartDienst5 unlocks group 5's day boxes; the ticks themselves are
            ' untouched.
            CheckBoxMoDienst5.Enabled = True
            CheckBoxDiDienst5.Enabled = True
            CheckBoxMiDienst5.Enabled = True
            CheckBoxDoDienst5.Enabled = True
            CheckBoxFrDienst5.Enabled = True
            CheckBoxSaDienst5.Enabled = True
            CheckBoxSoDienst5.Enabled = True
            ' Group 5's base is 58 + 4 × 9 = 94: combo at 94, Mo at 95 through So at 101. This is
            ' the first group whose indices reach three digits.
            Text_Save(ComboBox5.Text, sFileAppSet, 94)
            Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)
            ' Same stripe pattern, set after saving; the order of colouring and saving does not
            ' affect the stored values.
            CheckBoxMoDienst5.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst5.BackColor = Color.Gainsboro
            CheckBoxMiDienst5.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst5.BackColor = Color.Gainsboro
            CheckBoxFrDienst5.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst5.BackColor = Color.Gainsboro
            CheckBoxSoDienst5.BackColor = Color.LightSteelBlue
        Else
            ' Off state for group 5: each box is disabled before it is unticked. Both happen
            ' before the save below, so the save sees the cleared values.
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
            ' Resets group 5's time so index 94 holds "00:00" while the group is off.
            ComboBox5.Text = "00:00"
            ' Writes "00:00" to 94 and "False" to 95 to 101.
            Text_Save(ComboBox5.Text, sFileAppSet, 94)
            Text_Save(CheckBoxMoDienst5.Checked.ToString, sFileAppSet, 95)
            Text_Save(CheckBoxDiDienst5.Checked.ToString, sFileAppSet, 96)
            Text_Save(CheckBoxMiDienst5.Checked.ToString, sFileAppSet, 97)
            Text_Save(CheckBoxDoDienst5.Checked.ToString, sFileAppSet, 98)
            Text_Save(CheckBoxFrDienst5.Checked.ToString, sFileAppSet, 99)
            Text_Save(CheckBoxSaDienst5.Checked.ToString, sFileAppSet, 100)
            Text_Save(CheckBoxSoDienst5.Checked.ToString, sFileAppSet, 101)
            ' Group 5's day boxes lose their colour to show the group is off.
            CheckBoxMoDienst5.BackColor = Color.Transparent
            CheckBoxDiDienst5.BackColor = Color.Transparent
            CheckBoxMiDienst5.BackColor = Color.Transparent
            CheckBoxDoDienst5.BackColor = Color.Transparent
            CheckBoxFrDienst5.BackColor = Color.Transparent
            CheckBoxSaDienst5.BackColor = Color.Transparent
            CheckBoxSoDienst5.BackColor = Color.Transparent
        End If
        'Dienst6
        If CheckBoxRestartDienst6.Checked Then
            ' Group 6 active: its day boxes become editable with their current ticks kept.
            CheckBoxMoDienst6.Enabled = True
            CheckBoxDiDienst6.Enabled = True
            CheckBoxMiDienst6.Enabled = True
            CheckBoxDoDienst6.Enabled = True
            CheckBoxFrDienst6.Enabled = True
            CheckBoxSaDienst6.Enabled = True
            CheckBoxSoDienst6.Enabled = True
            ' Group 6's base is 58 + 5 × 9 = 103: combo at 103, days at 104 to 110. Index 102 lies
            ' between groups 5 and 6 and is not written here.
            Text_Save(ComboBox6.Text, sFileAppSet, 103)
            Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)
            ' Applies the fixed blue/grey stripe to group 6.
            CheckBoxMoDienst6.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst6.BackColor = Color.Gainsboro
            CheckBoxMiDienst6.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst6.BackColor = Color.Gainsboro
            CheckBoxFrDienst6.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst6.BackColor = Color.Gainsboro
            CheckBoxSoDienst6.BackColor = Color.LightSteelBlue
        Else
            ' Unticks and locks every day box of group 6 so no day stays selected for a group that
            ' is off.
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
            CheckBoxSaDienst6.Checked = False
            CheckBoxSoDienst6.Enabled = False
            CheckBoxSoDienst6.Checked = False
            ' Sets the stored time for inactive group 6 to "00:00".
            ComboBox6.Text = "00:00"
            ' Saves the cleared group 6 values at 103 to 110.
            Text_Save(ComboBox6.Text, sFileAppSet, 103)
            Text_Save(CheckBoxMoDienst6.Checked.ToString, sFileAppSet, 104)
            Text_Save(CheckBoxDiDienst6.Checked.ToString, sFileAppSet, 105)
            Text_Save(CheckBoxMiDienst6.Checked.ToString, sFileAppSet, 106)
            Text_Save(CheckBoxDoDienst6.Checked.ToString, sFileAppSet, 107)
            Text_Save(CheckBoxFrDienst6.Checked.ToString, sFileAppSet, 108)
            Text_Save(CheckBoxSaDienst6.Checked.ToString, sFileAppSet, 109)
            Text_Save(CheckBoxSoDienst6.Checked.ToString, sFileAppSet, 110)
            ' Transparent background for inactive group 6.
            CheckBoxMoDienst6.BackColor = Color.Transparent
            CheckBoxDiDienst6.BackColor = Color.Transparent
            CheckBoxMiDienst6.BackColor = Color.Transparent
            CheckBoxDoDienst6.BackColor = Color.Transparent
            CheckBoxFrDienst6.BackColor = Color.Transparent
            CheckBoxSaDienst6.BackColor = Color.Transparent
            CheckBoxSoDienst6.BackColor = Color.Transparent
        End If
        'Dienst7
        If CheckBoxRestartDienst7.Checked Then
            ' Group 7 active: enables the seven day boxes.
            CheckBoxMoDienst7.Enabled = True
            CheckBoxDiDienst7.Enabled = True
            CheckBoxMiDienst7.Enabled = True
            CheckBoxDoDienst7.Enabled = True
            CheckBoxFrDienst7.Enabled = True
            CheckBoxSaDienst7.Enabled = True
            CheckBoxSoDienst7.Enabled = True
            ' Group 7's base is 58 + 6 × 9 = 112: combo at 112, Mo…So at 113 to 119.
            Text_Save(ComboBox7.Text, sFileAppSet, 112)
            Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)
            ' Position-based stripe, the same for every active group.
            CheckBoxMoDienst7.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst7.BackColor = Color.Gainsboro
            CheckBoxMiDienst7.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst7.BackColor = Color.Gainsboro
            CheckBoxFrDienst7.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst7.BackColor = Color.Gainsboro
            CheckBoxSoDienst7.BackColor = Color.LightSteelBlue
        Else
            ' Switching group 7 off clears all its day ticks before they are saved.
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
            ' Overwrites ComboBox7 with "00:00" so the saved time at 112 is neutral.
            ComboBox7.Text = "00:00"
            ' Writes "00:00" and seven "False" strings to 112 to 119.
            Text_Save(ComboBox7.Text, sFileAppSet, 112)
            Text_Save(CheckBoxMoDienst7.Checked.ToString, sFileAppSet, 113)
            Text_Save(CheckBoxDiDienst7.Checked.ToString, sFileAppSet, 114)
            Text_Save(CheckBoxMiDienst7.Checked.ToString, sFileAppSet, 115)
            Text_Save(CheckBoxDoDienst7.Checked.ToString, sFileAppSet, 116)
            Text_Save(CheckBoxFrDienst7.Checked.ToString, sFileAppSet, 117)
            Text_Save(CheckBoxSaDienst7.Checked.ToString, sFileAppSet, 118)
            Text_Save(CheckBoxSoDienst7.Checked.ToString, sFileAppSet, 119)
            ' Clears the colour of group 7's row.
            CheckBoxMoDienst7.BackColor = Color.Transparent
            CheckBoxDiDienst7.BackColor = Color.Transparent
            CheckBoxMiDienst7.BackColor = Color.Transparent
            CheckBoxDoDienst7.BackColor = Color.Transparent
            CheckBoxFrDienst7.BackColor = Color.Transparent
            CheckBoxSaDienst7.BackColor = Color.Transparent
            CheckBoxSoDienst7.BackColor = Color.Transparent
        End If
        'Dienst8
        If CheckBoxRestartDienst8.Checked Then
            ' Group 8 active: its day boxes become editable.
            CheckBoxMoDienst8.Enabled = True
            CheckBoxDiDienst8.Enabled = True
            CheckBoxMiDienst8.Enabled = True
            CheckBoxDoDienst8.Enabled = True
            CheckBoxFrDienst8.Enabled = True
            CheckBoxSaDienst8.Enabled = True
            CheckBoxSoDienst8.Enabled = True
            ' Group 8's base is 58 + 7 × 9 = 121: combo at 121, days at 122 to 128. Index 120 is
            ' skipped.
            Text_Save(ComboBox8.Text, sFileAppSet, 121)
            Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            ' Stripes group 8's day boxes in the usual alternating order.
            CheckBoxMoDienst8.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst8.BackColor = Color.Gainsboro
            CheckBoxMiDienst8.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst8.BackColor = Color.Gainsboro
            CheckBoxFrDienst8.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst8.BackColor = Color.Gainsboro
            CheckBoxSoDienst8.BackColor = Color.LightSteelBlue
        Else
            ' Off branch for group 8: disables and unticks all seven day boxes.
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
            ' Resets group 8's time to "00:00" before it is stored at 121.
            ComboBox8.Text = "00:00"
            ' Persists the reset group 8 values at 121 to 128.
            Text_Save(ComboBox8.Text, sFileAppSet, 121)
            Text_Save(CheckBoxMoDienst8.Checked.ToString, sFileAppSet, 122)
            Text_Save(CheckBoxDiDienst8.Checked.ToString, sFileAppSet, 123)
            Text_Save(CheckBoxMiDienst8.Checked.ToString, sFileAppSet, 124)
            Text_Save(CheckBoxDoDienst8.Checked.ToString, sFileAppSet, 125)
            Text_Save(CheckBoxFrDienst8.Checked.ToString, sFileAppSet, 126)
            Text_Save(CheckBoxSaDienst8.Checked.ToString, sFileAppSet, 127)
            Text_Save(CheckBoxSoDienst8.Checked.ToString, sFileAppSet, 128)
            ' Transparent background marks group 8 as inactive.
            CheckBoxMoDienst8.BackColor = Color.Transparent
            CheckBoxDiDienst8.BackColor = Color.Transparent
            CheckBoxMiDienst8.BackColor = Color.Transparent
            CheckBoxDoDienst8.BackColor = Color.Transparent
            CheckBoxFrDienst8.BackColor = Color.Transparent
            CheckBoxSaDienst8.BackColor = Color.Transparent
            CheckBoxSoDienst8.BackColor = Color.Transparent
        End If
        'Dienst9
        If CheckBoxRestartDienst9.Checked Then
            ' Group 9 active: enables its day boxes and keeps their ticks.
            CheckBoxMoDienst9.Enabled = True
            CheckBoxDiDienst9.Enabled = True
            CheckBoxMiDienst9.Enabled = True
            CheckBoxDoDienst9.Enabled = True
            CheckBoxFrDienst9.Enabled = True
            CheckBoxSaDienst9.Enabled = True
            CheckBoxSoDienst9.Enabled = True
            ' Group 9's base is 58 + 8 × 9 = 130: combo at 130, Mo…So at 131 to 137.
            Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            ' Same stripe as all the other active groups.
            CheckBoxMoDienst9.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst9.BackColor = Color.Gainsboro
            CheckBoxMiDienst9.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst9.BackColor = Color.Gainsboro
            CheckBoxFrDienst9.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst9.BackColor = Color.Gainsboro
            CheckBoxSoDienst9.BackColor = Color.LightSteelBlue
        Else
            ' Off state for group 9: every day box is locked and unticked before saving.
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
            ' Index 130 will receive "00:00" for the inactive group 9.
            ComboBox9.Text = "00:00"
            ' Writes the cleared group 9 values to 130 to 137.
            Text_Save(ComboBox9.Text, sFileAppSet, 130)
            Text_Save(CheckBoxMoDienst9.Checked.ToString, sFileAppSet, 131)
            Text_Save(CheckBoxDiDienst9.Checked.ToString, sFileAppSet, 132)
            Text_Save(CheckBoxMiDienst9.Checked.ToString, sFileAppSet, 133)
            Text_Save(CheckBoxDoDienst9.Checked.ToString, sFileAppSet, 134)
            Text_Save(CheckBoxFrDienst9.Checked.ToString, sFileAppSet, 135)
            Text_Save(CheckBoxSaDienst9.Checked.ToString, sFileAppSet, 136)
            Text_Save(CheckBoxSoDienst9.Checked.ToString, sFileAppSet, 137)
            ' Removes the stripe from group 9's row.
            CheckBoxMoDienst9.BackColor = Color.Transparent
            CheckBoxDiDienst9.BackColor = Color.Transparent
            CheckBoxMiDienst9.BackColor = Color.Transparent
            CheckBoxDoDienst9.BackColor = Color.Transparent
            CheckBoxFrDienst9.BackColor = Color.Transparent
            CheckBoxSaDienst9.BackColor = Color.Transparent
            CheckBoxSoDienst9.BackColor = Color.Transparent
        End If
        'Dienst10
        If CheckBoxRestartDienst10.Checked Then
            ' Group 10, the last group, follows the same rule: the restart box alone decides
            ' whether its day boxes can be edited.
            CheckBoxMoDienst10.Enabled = True
            CheckBoxDiDienst10.Enabled = True
            CheckBoxMiDienst10.Enabled = True
            CheckBoxDoDienst10.Enabled = True
            CheckBoxFrDienst10.Enabled = True
            CheckBoxSaDienst10.Enabled = True
            CheckBoxSoDienst10.Enabled = True
            ' Group 10's base is 58 + 9 × 9 = 139: combo at 139, days at 140 to 146. Index 146 is
            ' the highest this handler writes.
            Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            ' Position-based stripe for group 10, independent of which days are ticked.
            CheckBoxMoDienst10.BackColor = Color.LightSteelBlue
            CheckBoxDiDienst10.BackColor = Color.Gainsboro
            CheckBoxMiDienst10.BackColor = Color.LightSteelBlue
            CheckBoxDoDienst10.BackColor = Color.Gainsboro
            CheckBoxFrDienst10.BackColor = Color.LightSteelBlue
            CheckBoxSaDienst10.BackColor = Color.Gainsboro
            CheckBoxSoDienst10.BackColor = Color.LightSteelBlue
        Else
            ' Off branch for group 10: clears and locks all seven day boxes.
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
            ' Resets group 10's time so index 139 stores "00:00".
            ComboBox10.Text = "00:00"
            ' Saves group 10's off state at 139 to 146, completing the 80 writes of this
            ' activation.
            Text_Save(ComboBox10.Text, sFileAppSet, 139)
            Text_Save(CheckBoxMoDienst10.Checked.ToString, sFileAppSet, 140)
            Text_Save(CheckBoxDiDienst10.Checked.ToString, sFileAppSet, 141)
            Text_Save(CheckBoxMiDienst10.Checked.ToString, sFileAppSet, 142)
            Text_Save(CheckBoxDoDienst10.Checked.ToString, sFileAppSet, 143)
            Text_Save(CheckBoxFrDienst10.Checked.ToString, sFileAppSet, 144)
            Text_Save(CheckBoxSaDienst10.Checked.ToString, sFileAppSet, 145)
            Text_Save(CheckBoxSoDienst10.Checked.ToString, sFileAppSet, 146)
            ' Clears the colour of group 10's day boxes, ending the handler with every row either
            ' striped and enabled or transparent and disabled.
            CheckBoxMoDienst10.BackColor = Color.Transparent
            CheckBoxDiDienst10.BackColor = Color.Transparent
            CheckBoxMiDienst10.BackColor = Color.Transparent
            CheckBoxDoDienst10.BackColor = Color.Transparent
            CheckBoxFrDienst10.BackColor = Color.Transparent
            CheckBoxSaDienst10.BackColor = Color.Transparent
            CheckBoxSoDienst10.BackColor = Color.Transparent
        End If

    End Sub
End Class
