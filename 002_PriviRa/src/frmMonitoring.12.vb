Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.ServiceProcess
Imports System.Management
Imports System.Math
Imports Microsoft.Win32


Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    'Wenn graue Checkbox markiert wird 
    Private Sub CheckBoxDienst1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst1.MouseHover
        ' Runs when the pointer rests on CheckBoxDienst1, yet it refreshes all ten slots and then
        ' colors ButtonDienst1 to ButtonDienst10 from the settings file. A slot is the set of
        ' controls that share one number suffix: checkbox, group box, three action buttons,
        ' ButtonDienstN and the picture boxes. Each slot is handled on its own, with no state
        ' passed between them.
        Dim inaFileAppSet As StreamReader
        ' Each For Each below uses this variable as its loop variable, so the instance created
        ' here is replaced by each controller that GetServices returns. What a slot shows is
        ' decided inside the loop body, for the controller whose display name matches.
        Dim service As New ServiceProcess.ServiceController


        ' An empty caption and the caption "Frei" both mean the slot holds no service. An empty
        ' caption is rewritten to "Frei", so the next pass takes this same branch. The service
        ' list is not queried for such a slot, so its group box caption and run, stop and pause
        ' icons keep whatever they showed before.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' Windows does not deliver mouse input to a disabled control. Once CheckBoxDienst1 is
            ' disabled here, hovering over it no longer raises the MouseHover event that runs this
            ' handler. Nothing in the handler sets Enabled back to True for any of the ten
            ' checkboxes.
            CheckBoxDienst1.Enabled = False
            CheckBoxDienst1.Text = "Frei"
            ' Unchecking here means the checked branch, with its OK and warning icons, cannot
            ' apply to a free slot the next time it is given a service.
            CheckBoxDienst1.Checked = False
            ' All three action buttons are switched off together, so a free slot offers no start,
            ' stop or restart. The configured branch turns buttons on again only when a matching
            ' service reports Running, Stopped or Paused. A pending state leaves them as they are.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Slot 1 is the only free-slot branch that touches its warning picture. It changes
            ' Enabled, not Visible, so a warning icon that was already visible keeps its
            ' visibility. Slots 2 to 10 leave their warning pictures as they were.
            PictureWarningDienst1.Enabled = False
            ' Worked example: the caption is empty and the 58th line read from the settings file
            ' compares equal to True. The checkbox becomes "Frei" and is disabled, ButtonDienst1
            ' turns White here, and at the end it turns Gray with the restart tooltip.
            ButtonDienst1.BackColor = Color.White
        Else
            ' This color does not last past the end of the handler. The restart-plan block after
            ' the file is read sets ButtonDienst1 again, to Gray or White.
            ButtonDienst1.BackColor = Color.Gainsboro


            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Matching uses the display name shown on the checkbox, not the service name. If
                ' no installed service has that display name, nothing in this slot changes,
                ' including the group box caption. Each configured slot lists all services again,
                ' so one hover can run the enumeration up to ten times.
                If service.DisplayName = CheckBoxDienst1.Text Then
                    ' The caption is the enum name, such as Running or StopPending. It is written
                    ' for every status, including the pending ones that the icon branches below
                    ' skip.
                    GroupBoxDienst1.Text = service.Status.ToString

                    ' Checked and unchecked slots get the same run, stop and pause icons and the
                    ' same button states. They differ only in the result icons. A checked slot
                    ' shows PictureDienst_1OK for Running and PictureWarningDienst1 for Stopped or
                    ' Paused, and hides PictureCancelDienst1. An unchecked slot hides both and
                    ' shows PictureCancelDienst1 instead.
                    If CheckBoxDienst1.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            ' Each of the three stable branches sets all three status icons, so
                            ' exactly one of run, stop and pause is left visible and no icon from
                            ' an earlier hover remains beside it. A pending status sets none of
                            ' them, and the icons from the previous hover stay.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' In the three stable states Restart is enabled every time. Start is
                            ' enabled only for Stopped, and Stop only for Running. This pattern is
                            ' the same in the checked and unchecked branches of all ten slots.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True

                            ' This is the only place the OK icon for slot 1 becomes visible. It
                            ' needs a checked slot and a Running service.
                            PictureDienst_1OK.Visible = True
                            ' Hiding the warning here removes one left by an earlier hover, when
                            ' the same service was stopped or paused.
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Stopped and Paused both show the warning icon on a checked slot. They
                        ' differ only in which status icon is shown and whether Start is enabled.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            ' Stopped is tested with its own If rather than ElseIf. Only one
                            ' branch can act, because ServiceController keeps the status it
                            ' already holds until Refresh is called, and every test in this loop
                            ' body reads that same value.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ' A stopped service can be started or restarted but not stopped, so
                            ' the Stop button is not offered for a service that is not running.
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            ' Worked example: slot 1 is checked and its service is Stopped. The
                            ' caption reads "Stopped", the stop icon shows, Start and Restart are
                            ' enabled, Stop is disabled, and the warning is visible while the OK
                            ' and cancel icons are hidden.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Paused is checked after Running and Stopped. A service that is pausing
                        ' or continuing is in a pending state, so it matches none of the three
                        ' tests and changes only the group box caption.
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ' For a paused service Start and Stop are both disabled, and only
                            ' Restart can be used from this slot.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            ' For the result icons of a checked slot, Paused is handled like
                            ' Stopped: the OK icon goes away and the warning appears.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If

                        ' The cancel icon is hidden for any matched service, even when its status
                        ' is pending and none of the three branches above applied.
                        PictureCancelDienst1.Visible = False
                    Else

                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True

                            ' In every stable state of an unchecked slot both result icons are
                            ' hidden. If the slot was checked on the last hover, its OK or warning
                            ' icon disappears as soon as the service reports Running, Stopped or
                            ' Paused.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' On an unchecked slot a stopped service raises no warning icon; only
                        ' PictureCancelDienst1 marks the slot.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ' An unchecked slot still enables Restart and Start for a stopped
                            ' service. The checked state changes only the icons, never which
                            ' buttons are enabled.
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' A paused service on an unchecked slot gets the pause icon and only
                        ' Restart enabled, the same as on a checked slot.
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' The cancel icon is shown for any matched service, pending states
                        ' included.
                        PictureCancelDienst1.Visible = True
                    End If

                End If
            Next


            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 2 follows the same rules as slot 1. Only the control names change, so a change to
        ' one slot's logic has to be made in all ten blocks by hand.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' Slot 2's free branch does what slot 1's does, except that it changes none of slot
            ' 2's picture boxes. Any OK, warning or status icon shown before stays on screen.
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            ' Checked is cleared even though the checkbox is also disabled, so no checked state is
            ' left on a control the user can no longer change.
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ' Worked example: the caption is empty and the 67th line read from the file does not
            ' compare equal to True. The slot shows "Frei", its checkbox and buttons are disabled,
            ' and ButtonDienst2 is White both here and after the restart-plan block.
            ButtonDienst2.BackColor = Color.White
        Else
            ' Overwritten at the end of the handler by the restart-plan color for ButtonDienst2.
            ButtonDienst2.BackColor = Color.Gainsboro

            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' If no display name matches, slot 2 keeps its earlier caption, icons and buttons.
                If service.DisplayName = CheckBoxDienst2.Text Then
                    ' For a service in StartPending the caption reads "StartPending". The icons
                    ' and buttons keep whatever the previous hover gave them, because none of the
                    ' status tests below apply.
                    GroupBoxDienst2.Text = service.Status.ToString

                    ' The checked state is read as it stands at the moment of the hover. A later
                    ' toggle of the checkbox changes nothing here until the handler runs again.
                    If CheckBoxDienst2.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True

                            ' The OK icon appears only when slot 2 is checked and its service is
                            ' Running. Every other stable state in either branch hides it.
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Stopped on a checked slot 2 enables Start and Restart and shows the
                        ' warning icon, as in slot 1.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        ' Hiding the cancel icon at this point covers all statuses. A slot that
                        ' was unchecked on the last hover loses its cancel icon even when the
                        ' status is pending.
                        PictureCancelDienst2.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            ' An unchecked slot 2 gets the same status icon and buttons as a
                            ' checked one. Only its result icons differ.
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            ' The warning stays hidden for a stopped service on an unchecked slot,
                            ' so a stopped service that is not checked is marked by the cancel
                            ' icon alone.
                            PictureWarningDienst2.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' The checked branch hides the cancel icon and this branch shows it, so in
                        ' one pass the cancel icon is never visible together with the OK or
                        ' warning icon that the same pass turned on.
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 3 uses the same rules as slot 1: an empty or "Frei" caption turns the slot off, and
        ' any other caption is looked up among the installed services by display name.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' Slot 3 can reach this branch either with an empty caption or with "Frei" written by
            ' an earlier hover. Both cases give the same result.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ' The White set here lasts only until the restart-plan block, which colors
            ' ButtonDienst3 from the 76th line read from the file.
            ButtonDienst3.BackColor = Color.White
        Else
            ' Gainsboro is set before the service lookup, so a caption that matches no installed
            ' service still changes the button color at this step.
            ButtonDienst3.BackColor = Color.Gainsboro

            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 3 is updated only for a service whose display name equals the checkbox
                ' text.
                If service.DisplayName = CheckBoxDienst3.Text Then
                    ' The caption shows the status as an enum name, so a paused service reads
                    ' "Paused" and a stopping one "StopPending".
                    GroupBoxDienst3.Text = service.Status.ToString

                    ' The checked state picks the result icons. The status icon and the buttons
                    ' come out the same in both branches.
                    If CheckBoxDienst3.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True

                            ' Worked example: slot 3 is checked and its service is Running. The
                            ' caption reads "Running", the run icon and the OK icon show, Start is
                            ' disabled, Stop and Restart are enabled, and the warning and cancel
                            ' icons are hidden.
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            ' A stopped service on a checked slot 3 brings up the warning icon and
                            ' hides the OK icon.
                            PictureWarningDienst3.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        ' The cancel icon is hidden for any matched service on a checked slot,
                        ' whatever its status.
                        PictureCancelDienst3.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True

                            ' On an unchecked slot even a running service hides the OK icon, so
                            ' the OK icon marks only checked slots.
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' An unchecked slot 3 shows the cancel icon even while its service is
                        ' running.
                        PictureCancelDienst3.Visible = True
                    End If
                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 4 follows the slot 1 rules. The caption "Frei" is written back here, so the check
        ' stays true on the next pass.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            ' Slot 4's checkbox is disabled and its caption is set to "Frei". The test above then
            ' takes this branch on every later hover until other code changes the caption.
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else
            ' Slot 4 is configured here, so the lookup below walks the whole service list again
            ' for its caption.
            ButtonDienst4.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 4 is only updated when a display name matches; no match leaves the slot as
                ' it was.
                If service.DisplayName = CheckBoxDienst4.Text Then
                    ' Only the caption is updated for a pending state, so during a start or stop
                    ' the caption can show the new state while the icons still show the old one.
                    GroupBoxDienst4.Text = service.Status.ToString

                    ' Worked example: slot 4 is checked and its service is Stopped. Its result is
                    ' a stop icon, Start and Restart enabled, Stop disabled, and the warning
                    ' shown. If the 85th line read from the file compares equal to True,
                    ' ButtonDienst4 then ends Gray with the restart tooltip.
                    If CheckBoxDienst4.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True

                            ' The OK icon for slot 4 needs both the check and a Running status.
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            ' The warning for a stopped service is shown only in this checked
                            ' branch. The unchecked branch below hides it.
                            PictureWarningDienst4.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            ' A paused service on a checked slot 4 is flagged with the warning,
                            ' the same as a stopped one.
                            PictureWarningDienst4.Visible = True
                        End If
                        ' The cancel icon is cleared for every matched service on a checked slot
                        ' 4.
                        PictureCancelDienst4.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            ' A stopped service on an unchecked slot 4 hides both result icons.
                            ' The cancel icon set below is the only marker left.
                            PictureWarningDienst4.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' The cancel icon is shown for a matched unchecked slot whether the
                        ' service is running, stopped, paused or pending.
                        PictureCancelDienst4.Visible = True
                    End If
                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 5 follows the slot 1 rules for a free slot and for a configured one.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            ' Slot 5's free branch disables the checkbox and the three action buttons. It leaves
            ' the group box caption and all icons as they were.
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else
            ' The color set here is replaced at the end from the 94th line read from the settings
            ' file.
            ButtonDienst5.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 5 is matched by display name. Pending states update only the group box
                ' caption.
                If service.DisplayName = CheckBoxDienst5.Text Then

                    ' The caption is set on every matching pass, so it follows the status even
                    ' when the slot is unchecked.
                    GroupBoxDienst5.Text = service.Status.ToString

                    ' Checked and unchecked slot 5 differ only in the OK, warning and cancel
                    ' icons.
                    If CheckBoxDienst5.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True

                            ' A running service on a checked slot 5 is the only case that shows
                            ' its OK icon.
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            ' Worked example: slot 5 is checked and its service is Stopped. The
                            ' warning shows, the OK and cancel icons are hidden, and Start and
                            ' Restart are enabled.
                            PictureWarningDienst5.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            ' On a checked slot 5 a paused service shows the warning, as a stopped
                            ' one does.
                            PictureWarningDienst5.Visible = True
                        End If
                        ' The cancel icon is hidden here even when no status branch above applied.
                        PictureCancelDienst5.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            ' An unchecked stopped slot 5 shows neither the OK icon nor the
                            ' warning.
                            PictureWarningDienst5.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' The cancel icon marks slot 5 as matched but unchecked, whatever the
                        ' status.
                        PictureCancelDienst5.Visible = True
                    End If

                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 6 follows the slot 1 rules; the buttons stay disabled while the caption is "Frei".
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            ' A free slot 6 keeps its group box caption from the last time its service was found.
            ' Only the checkbox caption changes to "Frei".
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ButtonDienst6.BackColor = Color.White
        Else
            ' Slot 6 triggers another full enumeration of the installed services.
            ButtonDienst6.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 6 is matched by display name, and the whole service list is walked again
                ' for it.
                If service.DisplayName = CheckBoxDienst6.Text Then

                    ' The status text is written before the checked test. A pending state changes
                    ' nothing else in slot 6.
                    GroupBoxDienst6.Text = service.Status.ToString

                    ' Worked example: slot 6 is unchecked and its service is Paused. The caption
                    ' reads "Paused", the pause icon shows, only Restart is enabled, the OK and
                    ' warning icons are hidden, and the cancel icon is visible.
                    If CheckBoxDienst6.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True

                            ' The OK icon for slot 6 appears only in this checked, running case.
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            ' A checked slot 6 whose service is stopped shows the warning.
                            PictureWarningDienst6.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        ' The cancel icon is hidden for any matched checked slot 6.
                        PictureCancelDienst6.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            ' On an unchecked slot 6 the warning is not used for a stopped
                            ' service.
                            PictureWarningDienst6.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' The cancel icon is shown for any matched unchecked slot 6.
                        PictureCancelDienst6.Visible = True
                    End If

                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 7 follows the slot 1 rules for a free slot and for a configured one.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then
            ' Slot 7's checkbox is disabled whenever its caption is empty or "Frei". Nothing later
            ' in this handler enables it again.
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ButtonDienst7.BackColor = Color.White
        Else
            ' The color set here for slot 7 is replaced at the end from the 112th line read from
            ' the file.
            ButtonDienst7.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 7 is matched by display name; with no match its controls are left
                ' untouched.
                If service.DisplayName = CheckBoxDienst7.Text Then

                    ' The status name goes into GroupBoxDienst7 for every status, pending ones
                    ' included.
                    GroupBoxDienst7.Text = service.Status.ToString

                    ' Worked example: slot 7 is checked and its service is Running. The run and OK
                    ' icons show, Stop and Restart are enabled, Start is disabled, and the cancel
                    ' icon is hidden.
                    If CheckBoxDienst7.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True

                            ' The OK icon for slot 7 needs the check and a Running service
                            ' together.
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            ' Stopped on a checked slot 7 raises the warning icon.
                            PictureWarningDienst7.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        ' The cancel icon is hidden for any matched, checked slot 7.
                        PictureCancelDienst7.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            ' A stopped service on an unchecked slot 7 shows no warning.
                            PictureWarningDienst7.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' The cancel icon is shown for any matched, unchecked slot 7.
                        PictureCancelDienst7.Visible = True
                    End If

                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 8 follows the slot 1 rules for a free slot and for a configured one.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            ' The free branch for slot 8 disables its checkbox and its start, stop and restart
            ' buttons in one step.
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ButtonDienst8.BackColor = Color.White
        Else
            ' Slot 8's color here is replaced later by the result for the 121st line read from the
            ' file.
            ButtonDienst8.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 8 is matched by display name; the group box caption shows the enum name of
                ' the status.
                If service.DisplayName = CheckBoxDienst8.Text Then

                    ' With no matching display name this assignment never runs, and slot 8 keeps
                    ' its last caption.
                    GroupBoxDienst8.Text = service.Status.ToString

                    ' Worked example: slot 8 is unchecked and its service is Stopped. The stop
                    ' icon shows, Start and Restart are enabled, the OK and warning icons are
                    ' hidden, and the cancel icon is visible.
                    If CheckBoxDienst8.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True

                            ' The OK icon for slot 8 appears only when the slot is checked and the
                            ' service is Running.
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            ' A paused service on a checked slot 8 shows the warning icon.
                            PictureWarningDienst8.Visible = True
                        End If
                        ' The cancel icon is hidden for a checked slot 8, whatever the status.
                        PictureCancelDienst8.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' The cancel icon is shown for an unchecked slot 8 that matched an
                        ' installed service.
                        PictureCancelDienst8.Visible = True
                    End If

                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 9 follows the slot 1 rules for a free slot and for a configured one.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            ' A free slot 9 gets its checkbox and action buttons disabled. Its icons keep their
            ' last state.
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
        Else
            ' Slot 9's color is replaced at the end by the result for the 130th line read from the
            ' file.
            ButtonDienst9.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 9 is matched by display name. Only Running, Stopped and Paused change its
                ' icons and buttons.
                If service.DisplayName = CheckBoxDienst9.Text Then

                    ' The enum name of slot 9's status becomes the group box caption.
                    GroupBoxDienst9.Text = service.Status.ToString

                    ' Worked example: slot 9 is checked and its service is Paused. The pause icon
                    ' and the warning show, only Restart is enabled, and the OK and cancel icons
                    ' are hidden.
                    If CheckBoxDienst9.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True

                            ' The OK icon for slot 9 needs both the check and a running service.
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        ' The cancel icon is hidden for any matched, checked slot 9.
                        PictureCancelDienst9.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then

                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' The cancel icon is shown for any matched, unchecked slot 9.
                        PictureCancelDienst9.Visible = True
                    End If

                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' Slot 10 is the last status pass. Its rules are those of slot 1, and the settings file is
        ' read only after it.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Slot 10 is handled the same way as the other free slots: the checkbox is disabled,
            ' its caption is set to "Frei", and it is unchecked.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
        Else
            ' Slot 10's color is replaced later by the result for the 139th line read from the
            ' file.
            ButtonDienst10.BackColor = Color.Gainsboro
            'Service-Dienste abfragen Anfang-----
            For Each service In ServiceController.GetServices()

                ' Slot 10 is matched by display name. Its group box caption is updated before the
                ' checked state is looked at.
                If service.DisplayName = CheckBoxDienst10.Text Then

                    ' The caption for slot 10 follows the status whether or not the slot is
                    ' checked.
                    GroupBoxDienst10.Text = service.Status.ToString

                    If CheckBoxDienst10.Checked = True Then
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True

                            ' The OK icon for slot 10 appears only when the slot is checked and
                            ' the service is Running.
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True

                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        ' The cancel icon is hidden for any matched, checked slot 10.
                        PictureCancelDienst10.Visible = False
                    Else
                        'Picture-Boxen
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If service.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True

                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        ' The cancel icon is shown for any matched, unchecked slot 10.
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
            'Service-Dienste abfragen Ende-----
        End If

        ' This block runs after all ten status passes, so the BackColor it sets replaces the White
        ' or Gainsboro chosen above. When the handler returns, every ButtonDienstN is either Gray
        ' or White. The file named by sFileAppSet must exist at this point: the StreamReader
        ' constructor throws when it does not, and nothing in this handler catches it.
        inaFileAppSet = New StreamReader(sFileAppSet)

        ' The file has no keys, so each value is known only by its position. All lines up to 151
        ' are read in order even though this handler tests only ten of them. Adding or removing a
        ' line in the file shifts every later field and moves the flags tested below. If the file
        ' ends early, ReadLine returns Nothing for each remaining read.
        sLine_setAppFile1 = inaFileAppSet.ReadLine 'Dienst1
        ' Each ReadLine moves the reader one line on, so a field's number equals its position in
        ' the file; sLine_setAppFile2 holds the second line. None of these fields is declared in
        ' this handler, so each read replaces a value that stays with the form after the handler
        ' returns.
        sLine_setAppFile2 = inaFileAppSet.ReadLine
        sLine_setAppFile3 = inaFileAppSet.ReadLine
        sLine_setAppFile4 = inaFileAppSet.ReadLine
        sLine_setAppFile5 = inaFileAppSet.ReadLine
        sLine_setAppFile6 = inaFileAppSet.ReadLine
        sLine_setAppFile7 = inaFileAppSet.ReadLine
        sLine_setAppFile8 = inaFileAppSet.ReadLine
        sLine_setAppFile9 = inaFileAppSet.ReadLine
        sLine_setAppFile10 = inaFileAppSet.ReadLine
        sLine_setAppFile11 = inaFileAppSet.ReadLine
        sLine_setAppFile12 = inaFileAppSet.ReadLine
        sLine_setAppFile13 = inaFileAppSet.ReadLine
        sLine_setAppFile14 = inaFileAppSet.ReadLine
        sLine_setAppFile15 = inaFileAppSet.ReadLine
        sLine_setAppFile16 = inaFileAppSet.ReadLine
        sLine_setAppFile17 = inaFileAppSet.ReadLine
        sLine_setAppFile18 = inaFileAppSet.ReadLine
        sLine_setAppFile19 = inaFileAppSet.ReadLine
        sLine_setAppFile20 = inaFileAppSet.ReadLine
        sLine_setAppFile21 = inaFileAppSet.ReadLine
        sLine_setAppFile22 = inaFileAppSet.ReadLine
        sLine_setAppFile23 = inaFileAppSet.ReadLine
        sLine_setAppFile24 = inaFileAppSet.ReadLine
        sLine_setAppFile25 = inaFileAppSet.ReadLine
        sLine_setAppFile26 = inaFileAppSet.ReadLine
        sLine_setAppFile27 = inaFileAppSet.ReadLine
        sLine_setAppFile28 = inaFileAppSet.ReadLine
        sLine_setAppFile29 = inaFileAppSet.ReadLine
        sLine_setAppFile30 = inaFileAppSet.ReadLine
        sLine_setAppFile31 = inaFileAppSet.ReadLine
        sLine_setAppFile32 = inaFileAppSet.ReadLine
        sLine_setAppFile33 = inaFileAppSet.ReadLine
        sLine_setAppFile34 = inaFileAppSet.ReadLine
        sLine_setAppFile35 = inaFileAppSet.ReadLine
        sLine_setAppFile36 = inaFileAppSet.ReadLine
        sLine_setAppFile37 = inaFileAppSet.ReadLine
        sLine_setAppFile38 = inaFileAppSet.ReadLine
        sLine_setAppFile39 = inaFileAppSet.ReadLine
        sLine_setAppFile40 = inaFileAppSet.ReadLine
        sLine_setAppFile41 = inaFileAppSet.ReadLine
        sLine_setAppFile42 = inaFileAppSet.ReadLine
        sLine_setAppFile43 = inaFileAppSet.ReadLine
        sLine_setAppFile44 = inaFileAppSet.ReadLine
        sLine_setAppFile45 = inaFileAppSet.ReadLine
        sLine_setAppFile46 = inaFileAppSet.ReadLine
        sLine_setAppFile47 = inaFileAppSet.ReadLine
        sLine_setAppFile48 = inaFileAppSet.ReadLine
        sLine_setAppFile49 = inaFileAppSet.ReadLine
        sLine_setAppFile50 = inaFileAppSet.ReadLine
        sLine_setAppFile51 = inaFileAppSet.ReadLine
        sLine_setAppFile52 = inaFileAppSet.ReadLine


        ' The reads continue without a gap. The blank lines in the source do not change which file
        ' line goes into which field.
        sLine_setAppFile53 = inaFileAppSet.ReadLine
        sLine_setAppFile54 = inaFileAppSet.ReadLine
        sLine_setAppFile55 = inaFileAppSet.ReadLine
        sLine_setAppFile56 = inaFileAppSet.ReadLine
        sLine_setAppFile57 = inaFileAppSet.ReadLine

        ' The 58th line read, stored here, is the flag that colors ButtonDienst1 at the end.
        sLine_setAppFile58 = inaFileAppSet.ReadLine
        sLine_setAppFile59 = inaFileAppSet.ReadLine
        sLine_setAppFile60 = inaFileAppSet.ReadLine
        sLine_setAppFile61 = inaFileAppSet.ReadLine
        sLine_setAppFile62 = inaFileAppSet.ReadLine
        sLine_setAppFile63 = inaFileAppSet.ReadLine
        sLine_setAppFile64 = inaFileAppSet.ReadLine
        sLine_setAppFile65 = inaFileAppSet.ReadLine
        sLine_setAppFile66 = inaFileAppSet.ReadLine
        sLine_setAppFile67 = inaFileAppSet.ReadLine

        ' From this field on the file is read in groups of nine (68 to 76, 77 to 85, up to 131 to
        ' 139). Each slot's flag is the last field of a group, so slot N uses field 58 + 9 × (N −
        ' 1). For slot 10 that is 58 + 81 = 139.
        sLine_setAppFile68 = inaFileAppSet.ReadLine 'Dienst3
        sLine_setAppFile69 = inaFileAppSet.ReadLine
        sLine_setAppFile70 = inaFileAppSet.ReadLine
        sLine_setAppFile71 = inaFileAppSet.ReadLine
        sLine_setAppFile72 = inaFileAppSet.ReadLine
        sLine_setAppFile73 = inaFileAppSet.ReadLine
        sLine_setAppFile74 = inaFileAppSet.ReadLine
        sLine_setAppFile75 = inaFileAppSet.ReadLine
        ' The 76th line read closes this group and is the restart-plan flag for ButtonDienst3.
        sLine_setAppFile76 = inaFileAppSet.ReadLine

        sLine_setAppFile77 = inaFileAppSet.ReadLine 'Dienst4
        sLine_setAppFile78 = inaFileAppSet.ReadLine
        sLine_setAppFile79 = inaFileAppSet.ReadLine
        sLine_setAppFile80 = inaFileAppSet.ReadLine
        sLine_setAppFile81 = inaFileAppSet.ReadLine
        sLine_setAppFile82 = inaFileAppSet.ReadLine
        sLine_setAppFile83 = inaFileAppSet.ReadLine
        sLine_setAppFile84 = inaFileAppSet.ReadLine
        ' The 85th line read is the restart-plan flag for ButtonDienst4.
        sLine_setAppFile85 = inaFileAppSet.ReadLine


        sLine_setAppFile86 = inaFileAppSet.ReadLine 'Dienst5
        sLine_setAppFile87 = inaFileAppSet.ReadLine
        sLine_setAppFile88 = inaFileAppSet.ReadLine
        sLine_setAppFile89 = inaFileAppSet.ReadLine
        sLine_setAppFile90 = inaFileAppSet.ReadLine
        sLine_setAppFile91 = inaFileAppSet.ReadLine
        sLine_setAppFile92 = inaFileAppSet.ReadLine
        sLine_setAppFile93 = inaFileAppSet.ReadLine
        ' The 94th line read is the restart-plan flag for ButtonDienst5.
        sLine_setAppFile94 = inaFileAppSet.ReadLine


        sLine_setAppFile95 = inaFileAppSet.ReadLine ' Dienst6
        sLine_setAppFile96 = inaFileAppSet.ReadLine
        sLine_setAppFile97 = inaFileAppSet.ReadLine
        sLine_setAppFile98 = inaFileAppSet.ReadLine
        sLine_setAppFile99 = inaFileAppSet.ReadLine
        sLine_setAppFile100 = inaFileAppSet.ReadLine
        sLine_setAppFile101 = inaFileAppSet.ReadLine
        sLine_setAppFile102 = inaFileAppSet.ReadLine
        ' The 103rd line read is the restart-plan flag for ButtonDienst6.
        sLine_setAppFile103 = inaFileAppSet.ReadLine

        sLine_setAppFile104 = inaFileAppSet.ReadLine 'Dienst7
        sLine_setAppFile105 = inaFileAppSet.ReadLine
        sLine_setAppFile106 = inaFileAppSet.ReadLine
        sLine_setAppFile107 = inaFileAppSet.ReadLine
        sLine_setAppFile108 = inaFileAppSet.ReadLine
        sLine_setAppFile109 = inaFileAppSet.ReadLine
        sLine_setAppFile110 = inaFileAppSet.ReadLine
        sLine_setAppFile111 = inaFileAppSet.ReadLine
        ' The 112th line read is the restart-plan flag for ButtonDienst7.
        sLine_setAppFile112 = inaFileAppSet.ReadLine

        sLine_setAppFile113 = inaFileAppSet.ReadLine ' Dienst8
        sLine_setAppFile114 = inaFileAppSet.ReadLine
        sLine_setAppFile115 = inaFileAppSet.ReadLine
        sLine_setAppFile116 = inaFileAppSet.ReadLine
        sLine_setAppFile117 = inaFileAppSet.ReadLine
        sLine_setAppFile118 = inaFileAppSet.ReadLine
        sLine_setAppFile119 = inaFileAppSet.ReadLine
        sLine_setAppFile120 = inaFileAppSet.ReadLine
        ' The 121st line read is the restart-plan flag for ButtonDienst8.
        sLine_setAppFile121 = inaFileAppSet.ReadLine

        sLine_setAppFile122 = inaFileAppSet.ReadLine ' Dienst9
        sLine_setAppFile123 = inaFileAppSet.ReadLine
        sLine_setAppFile124 = inaFileAppSet.ReadLine
        sLine_setAppFile125 = inaFileAppSet.ReadLine
        sLine_setAppFile126 = inaFileAppSet.ReadLine
        sLine_setAppFile127 = inaFileAppSet.ReadLine
        sLine_setAppFile128 = inaFileAppSet.ReadLine
        sLine_setAppFile129 = inaFileAppSet.ReadLine
        ' The 130th line read is the restart-plan flag for ButtonDienst9.
        sLine_setAppFile130 = inaFileAppSet.ReadLine


        sLine_setAppFile131 = inaFileAppSet.ReadLine ' Dienst10
        sLine_setAppFile132 = inaFileAppSet.ReadLine
        sLine_setAppFile133 = inaFileAppSet.ReadLine
        sLine_setAppFile134 = inaFileAppSet.ReadLine
        sLine_setAppFile135 = inaFileAppSet.ReadLine
        sLine_setAppFile136 = inaFileAppSet.ReadLine
        sLine_setAppFile137 = inaFileAppSet.ReadLine
        sLine_setAppFile138 = inaFileAppSet.ReadLine
        ' The 139th line read is the last flag used here; it colors ButtonDienst10.
        sLine_setAppFile139 = inaFileAppSet.ReadLine


        ' This field and the eight after it, up to sLine_setAppFile148, are stored but not tested
        ' in this handler.
        sLine_setAppFile140 = inaFileAppSet.ReadLine 'Optionen
        sLine_setAppFile141 = inaFileAppSet.ReadLine
        sLine_setAppFile142 = inaFileAppSet.ReadLine
        sLine_setAppFile143 = inaFileAppSet.ReadLine
        sLine_setAppFile144 = inaFileAppSet.ReadLine
        sLine_setAppFile145 = inaFileAppSet.ReadLine
        sLine_setAppFile146 = inaFileAppSet.ReadLine
        sLine_setAppFile147 = inaFileAppSet.ReadLine
        sLine_setAppFile148 = inaFileAppSet.ReadLine


        ' The last three reads fill sLine_setAppFile149 to sLine_setAppFile151. Nothing in this
        ' handler tests them.
        sLine_setAppFile149 = inaFileAppSet.ReadLine 'Versionsnummer
        sLine_setAppFile150 = inaFileAppSet.ReadLine 'Alphaversion
        sLine_setAppFile151 = inaFileAppSet.ReadLine 'Betaversion


        ' The reader is closed only after all 151 reads. Nothing in this handler reopens the file,
        ' so the flags tested below come from this single read.
        inaFileAppSet.Close()

        ' The field is compared with True. When the comparison holds, ButtonDienst1 turns Gray
        ' with the restart tooltip; otherwise the White branch runs. The outcome does not depend
        ' on whether slot 1 is free or configured.
        If sLine_setAppFile58 = True Then
            ButtonDienst1.BackColor = Color.Gray
            ' The gray branch sets the tooltip. The white branch clears it again.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' Worked example: slot 1 shows a running service and its flag does not compare equal
            ' to True. ButtonDienst1 ends White with no tooltip, the same look as a free slot.
            ButtonDienst1.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        ' Slot 2's restart-plan color comes from the 67th line read, nine lines after slot 1's
        ' flag.
        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If

        ' Slot 3 uses the 76th line read. A True value gives Gray and the tooltip even if slot 3
        ' is free.
        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If

        ' Slot 4 is colored from the 85th line read.
        If sLine_setAppFile85 = True Then
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If

        ' Slot 5 is colored from the 94th line read.
        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If

        ' Slot 6 is colored from the 103rd line read.
        If sLine_setAppFile103 = True Then
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If

        ' Slot 7 is colored from the 112th line read.
        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If

        ' Slot 8 is colored from the 121st line read.
        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If

        ' Slot 9 is colored from the 130th line read.
        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If

        ' Slot 10's flag, the 139th line read, is the last test. After it the handler returns with
        ' all ten ButtonDienst controls colored from this single read of the file.
        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If

    End Sub


End Class
