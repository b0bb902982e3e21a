Imports System.IO

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Although it handles only slot 4's checkbox, this refreshes all ten slots and then re-reads
    ''' the settings file to recolor all ten slot buttons. MouseHover fires once each time the
    ''' pointer comes to rest, so every new hover repeats the whole pass on the UI thread: up to ten
    ''' service enumerations and one file read.
    ''' </summary>
    Private Sub CheckBoxDienst4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst4.MouseHover

        ' The reader is opened only after all ten slots are refreshed. If the settings file is
        ' missing or unreadable, the status controls are already updated when the open fails, and
        ' the button colors keep the White or Gainsboro set above.
        Dim sFileAppSetRead As StreamReader
        ' sc is the loop variable of all ten For Each loops. Each loop assigns it in turn, so once
        ' a loop finishes it holds the last controller GetServices returned, and that is usually
        ' not the service that matched. A slot's service status is only meaningful inside that
        ' slot's If block.
        Dim sc As New ServiceProcess.ServiceController

        ' A slot is free when its checkbox text is empty or the literal "Frei". Writing "Frei"
        ' back means an empty slot takes the second test on later hovers. The caption is compared
        ' as text in all ten blocks, so changing it means changing every comparison. Clearing
        ' Checked and disabling the checkbox keeps a free slot from being marked as monitored.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' This handler never sets Enabled back to True. The configured branch below leaves
            ' Enabled as it stands, so a checkbox disabled here stays disabled on later hovers
            ' even after its slot is given a service name. This pass alone cannot enable it again.
            CheckBoxDienst1.Enabled = False
            ' Setting Text raises TextChanged only when the value actually changes. An empty slot
            ' raises it on its first pass, and a slot that already reads "Frei" raises nothing.
            CheckBoxDienst1.Text = "Frei"
            ' Clearing Checked raises CheckedChanged if the box was ticked. Any handler for that
            ' event therefore runs in the middle of this pass, before the remaining slots are
            ' refreshed.
            CheckBoxDienst1.Checked = False
            ' The three action buttons are disabled together, so a free slot offers no start, stop
            ' or restart. The configured branch turns them back on only when a service matches and
            ' is Running, Stopped or Paused.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Slot 1's free branch also disables its warning picture. The free branches of slots 2
            ' to 10 leave their warning pictures as they are.
            PictureWarningDienst1.Enabled = False
            ' This White does not last: the restart-plan block at the end sets every slot button
            ' to Gray or White, and that value is the one left when the handler returns.
            ButtonDienst1.BackColor = Color.White
        Else
            ' Gainsboro is also replaced by Gray or White once the settings file has been read
            ' below. It holds only if that later block is not reached.
            ButtonDienst1.BackColor = Color.Gainsboro
            ' The match is on DisplayName, not the service key name, so the checkbox text must
            ' equal the display name exactly as Windows reports it. The loop does not stop at the
            ' first match; if two services shared a display name, the one enumerated last would
            ' set the controls. If nothing matches, nothing in the slot changes apart from the
            ' background color, and the slot keeps what it showed before.
            For Each sc In ServiceProcess.ServiceController.GetServices
                ' The comparison uses VB string equality, which is case-sensitive under the
                ' default Option Compare Binary, so a caption that differs from the display name
                ' only in letter case does not match. GetServices lists services but not device
                ' drivers, so a driver's display name never matches either.
                If sc.DisplayName = CheckBoxDienst1.Text Then
                    ' The caption is the enum member name, such as "Running" or "StartPending". It
                    ' therefore also shows the pending states that the icon logic below does not
                    ' handle.
                    GroupBoxDienst1.Text = sc.Status.ToString

                    ' Checked means the slot is monitored. Only then do the OK and warning
                    ' pictures show, and the cancel picture is hidden. The start, stop and restart
                    ' buttons get the same states whether the slot is checked or not.
                    If CheckBoxDienst1.Checked = True Then

                        ' Only Running, Stopped and Paused are handled. During StartPending,
                        ' StopPending, PausePending or ContinuePending none of the three blocks
                        ' matches. Icons and buttons then keep their previous state until a later
                        ' hover sees a settled status.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' Worked case: slot 1 names a service that GetServices reports as
                            ' Running, and the box is ticked. This block shows the run picture,
                            ' hides stop and pause, disables Start, enables Stop and Restart, and
                            ' shows OK. The line after the three blocks then hides the cancel
                            ' picture.
                            PictureBoxRunDienst1.Visible = True
                            ' Hiding the other two status pictures leaves exactly one of run, stop
                            ' and pause visible after any settled status. In a pending state all
                            ' three keep their previous visibility.
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' Start is enabled only for Stopped, in both branches. A running or
                            ' paused service never offers Start.
                            ButtonStartDienst1.Enabled = False
                            ' Stop is enabled only for Running, so a paused service cannot be
                            ' stopped from this slot's button.
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' OK and warning are always set as a pair here, so after any of the
                            ' three settled statuses exactly one of them is visible for a
                            ' monitored slot.
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' A stopped monitored service shows the warning picture instead of the OK
                        ' picture. Start and Restart are enabled; Stop is not.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' A paused service leaves only Restart enabled; neither Start nor Stop is
                        ' offered. A monitored paused slot counts as a warning, like a stopped
                        ' one.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ' Restart is enabled in every settled case in both branches. For a
                            ' configured slot it stays disabled only while a pending status keeps
                            ' the state left by an earlier free-branch pass.
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' The cancel picture marks an unmonitored slot, so it is hidden here for
                        ' every status that matched.
                        PictureCancelDienst1.Visible = False

                    Else

                        ' For an unmonitored slot, icons and buttons follow the status exactly as
                        ' in the monitored branch, but the OK and warning pictures both stay
                        ' hidden.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Hiding both pictures matters when a box has just been unticked. The
                            ' monitored pass before may have shown OK or warning, and without
                            ' these lines that picture would stay on screen next to the cancel
                            ' picture.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' The three status tests are separate If blocks, not ElseIf. No two of
                        ' them can match, because a controller obtained from GetServices keeps the
                        ' status captured at enumeration, and Status returns that same value until
                        ' Refresh is called.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' For each status, the action-button states are the same in the monitored
                        ' and unmonitored branches; Checked changes only the OK, warning and
                        ' cancel pictures. A button rule changed in one branch must be changed in
                        ' the other as well, or the two will diverge.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Shown for every unmonitored slot that matched a service, whatever its
                        ' status, including the pending states that set nothing above.
                        PictureCancelDienst1.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else
            ButtonDienst2.BackColor = Color.Gainsboro
            ' Each configured slot calls GetServices again. No enumeration is shared between
            ' slots, so each slot reflects the status at the moment its own loop ran.
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst2.Text Then
                    ' The free branch never resets this caption. A slot that once showed a service
                    ' and is later cleared keeps the last status name in its group box, together
                    ' with whatever run, stop or pause picture was visible.
                    GroupBoxDienst2.Text = sc.Status.ToString

                    ' For a configured slot the handler reads Checked but never writes it; only
                    ' the free branch forces it to False. The monitored state of a named slot is
                    ' therefore whatever it was before the pass.
                    If CheckBoxDienst2.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            ' The OK picture is named PictureDienst_2OK rather than after the
                            ' PictureBox...DienstN pattern of the other slot pictures. A rename or
                            ' a search by slot number must cover both patterns.
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        ' This line sits outside the three status blocks, so the picture is hidden
                        ' even when the status is pending and none of those blocks ran.
                        PictureCancelDienst2.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' In a pending state both sets of status blocks are skipped. The cancel
                        ' picture is then the only per-slot marker that differs between a
                        ' monitored and an unmonitored slot, because this line still runs.
                        PictureCancelDienst2.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro
            ' Each configured slot costs one full service enumeration. Worked example: with slots
            ' 1, 3 and 4 named and the other seven free, one hover runs GetServices three times
            ' and walks every installed service each time.
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst3.Text Then
                    ' Example: a service in StartPending sets the caption to "StartPending" while
                    ' the pictures still show the state from an earlier hover, such as Stopped.
                    GroupBoxDienst3.Text = sc.Status.ToString

                    If CheckBoxDienst3.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        PictureCancelDienst3.Visible = False

                    Else

                        ' Worked case for an unticked slot: slot 3 names a Paused service and the
                        ' box is clear. The pause picture shows, only Restart is enabled, OK and
                        ' warning are hidden, and the cancel picture shows.
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        PictureCancelDienst3.Visible = True

                    End If

                End If
            Next
        End If

        ' Slot 4 is the slot whose checkbox raises this event, yet it is handled fourth and by the
        ' same rules as the rest. Its free branch can disable the very checkbox under the pointer,
        ' and a disabled control receives no mouse input, so this handler then stops firing from
        ' it.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else
            ButtonDienst4.BackColor = Color.Gainsboro
            ' The status is re-read on every hover, so a change made to the service since the last
            ' hover appears only when the pointer next comes to rest.
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst4.Text Then
                    GroupBoxDienst4.Text = sc.Status.ToString

                    ' Reading Checked raises no event. In this block only the free branch, by
                    ' writing Checked, can raise CheckedChanged for slot 4.
                    If CheckBoxDienst4.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        PictureCancelDienst4.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        PictureCancelDienst4.Visible = True

                    End If

                End If
            Next
        End If

        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else
            ButtonDienst5.BackColor = Color.Gainsboro
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst5.Text Then
                    ' The enum member name is written unchanged. The caption is not translated, so
                    ' it always shows the English status names.
                    GroupBoxDienst5.Text = sc.Status.ToString

                    If CheckBoxDienst5.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        PictureCancelDienst5.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        PictureCancelDienst5.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ButtonDienst6.BackColor = Color.White
        Else
            ButtonDienst6.BackColor = Color.Gainsboro
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = sc.Status.ToString

                    If CheckBoxDienst6.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        PictureCancelDienst6.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        PictureCancelDienst6.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ButtonDienst7.BackColor = Color.White
        Else
            ButtonDienst7.BackColor = Color.Gainsboro
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst7.Text Then
                    GroupBoxDienst7.Text = sc.Status.ToString

                    If CheckBoxDienst7.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        PictureCancelDienst7.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        PictureCancelDienst7.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ButtonDienst8.BackColor = Color.White
        Else
            ButtonDienst8.BackColor = Color.Gainsboro
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = sc.Status.ToString

                    If CheckBoxDienst8.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        PictureCancelDienst8.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        PictureCancelDienst8.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
        Else
            ButtonDienst9.BackColor = Color.Gainsboro
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = sc.Status.ToString

                    If CheckBoxDienst9.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        PictureCancelDienst9.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        PictureCancelDienst9.Visible = True

                    End If

                End If

            Next
        End If

        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
        Else
            ButtonDienst10.BackColor = Color.Gainsboro
            ' The settings file is opened only after this loop. A slow enumeration in any slot
            ' therefore delays the color update for every button.
            For Each sc In ServiceProcess.ServiceController.GetServices
                If sc.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = sc.Status.ToString

                    If CheckBoxDienst10.Checked = True Then

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        PictureCancelDienst10.Visible = False

                    Else

                        If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        ' This is the last status-dependent line of the handler. Everything after
                        ' the loop works only from the settings file and ignores the statuses just
                        ' read.
                        PictureCancelDienst10.Visible = True

                    End If

                End If

            Next
        End If

        ' The settings are read strictly by position. Field sLine_setAppFileN holds line N of the
        ' file, counting from 1, so the meaning of every field depends on the file's line order.
        sFileAppSetRead = New StreamReader(sFileAppSet)

        ' ReadLine returns Nothing once the end of the file is reached. A file shorter than 151
        ' lines therefore leaves the remaining fields Nothing instead of failing here.
        sLine_setAppFile1 = sFileAppSetRead.ReadLine
        ' ReadLine strips the line terminator and accepts LF, CR or CR LF, so the position count
        ' is the same whichever line ending the file uses. An empty line comes back as an empty
        ' string rather than Nothing and still takes up a position.
        sLine_setAppFile2 = sFileAppSetRead.ReadLine
        sLine_setAppFile3 = sFileAppSetRead.ReadLine
        sLine_setAppFile4 = sFileAppSetRead.ReadLine
        sLine_setAppFile5 = sFileAppSetRead.ReadLine
        ' The reader was created with only a path. It decodes the file as UTF-8 unless a byte
        ' order mark says otherwise, so a file saved in a legacy code page would read non-ASCII
        ' characters differently.
        sLine_setAppFile6 = sFileAppSetRead.ReadLine
        sLine_setAppFile7 = sFileAppSetRead.ReadLine
        sLine_setAppFile8 = sFileAppSetRead.ReadLine
        sLine_setAppFile9 = sFileAppSetRead.ReadLine
        sLine_setAppFile10 = sFileAppSetRead.ReadLine
        sLine_setAppFile11 = sFileAppSetRead.ReadLine
        sLine_setAppFile12 = sFileAppSetRead.ReadLine
        sLine_setAppFile13 = sFileAppSetRead.ReadLine
        sLine_setAppFile14 = sFileAppSetRead.ReadLine
        sLine_setAppFile15 = sFileAppSetRead.ReadLine
        sLine_setAppFile16 = sFileAppSetRead.ReadLine
        sLine_setAppFile17 = sFileAppSetRead.ReadLine
        sLine_setAppFile18 = sFileAppSetRead.ReadLine
        sLine_setAppFile19 = sFileAppSetRead.ReadLine
        sLine_setAppFile20 = sFileAppSetRead.ReadLine
        sLine_setAppFile21 = sFileAppSetRead.ReadLine
        sLine_setAppFile22 = sFileAppSetRead.ReadLine
        sLine_setAppFile23 = sFileAppSetRead.ReadLine
        sLine_setAppFile24 = sFileAppSetRead.ReadLine
        sLine_setAppFile25 = sFileAppSetRead.ReadLine
        ' These variables are not local to this handler. Every hover overwrites all 151 of them,
        ' so any reader of these fields sees the file as of the most recent hover, including
        ' Nothing for lines past the end.
        sLine_setAppFile26 = sFileAppSetRead.ReadLine
        sLine_setAppFile27 = sFileAppSetRead.ReadLine
        sLine_setAppFile28 = sFileAppSetRead.ReadLine
        sLine_setAppFile29 = sFileAppSetRead.ReadLine
        sLine_setAppFile30 = sFileAppSetRead.ReadLine
        sLine_setAppFile31 = sFileAppSetRead.ReadLine
        sLine_setAppFile32 = sFileAppSetRead.ReadLine
        sLine_setAppFile33 = sFileAppSetRead.ReadLine
        sLine_setAppFile34 = sFileAppSetRead.ReadLine
        sLine_setAppFile35 = sFileAppSetRead.ReadLine
        ' If the file exists but is empty, the first ReadLine already returns Nothing, and every
        ' later read does the same. The reads themselves raise no exception.
        sLine_setAppFile36 = sFileAppSetRead.ReadLine
        sLine_setAppFile37 = sFileAppSetRead.ReadLine
        sLine_setAppFile38 = sFileAppSetRead.ReadLine
        sLine_setAppFile39 = sFileAppSetRead.ReadLine
        sLine_setAppFile40 = sFileAppSetRead.ReadLine
        sLine_setAppFile41 = sFileAppSetRead.ReadLine
        sLine_setAppFile42 = sFileAppSetRead.ReadLine
        sLine_setAppFile43 = sFileAppSetRead.ReadLine
        sLine_setAppFile44 = sFileAppSetRead.ReadLine
        sLine_setAppFile45 = sFileAppSetRead.ReadLine
        sLine_setAppFile46 = sFileAppSetRead.ReadLine
        sLine_setAppFile47 = sFileAppSetRead.ReadLine
        sLine_setAppFile48 = sFileAppSetRead.ReadLine
        sLine_setAppFile49 = sFileAppSetRead.ReadLine
        ' ReadLine and ReadLine() are the same call. VB lets a method with no arguments be called
        ' without parentheses, so the mixed styles in this block change nothing.
        sLine_setAppFile50 = sFileAppSetRead.ReadLine()
        sLine_setAppFile51 = sFileAppSetRead.ReadLine
        sLine_setAppFile52 = sFileAppSetRead.ReadLine
        sLine_setAppFile53 = sFileAppSetRead.ReadLine
        sLine_setAppFile54 = sFileAppSetRead.ReadLine()
        sLine_setAppFile55 = sFileAppSetRead.ReadLine()
        sLine_setAppFile56 = sFileAppSetRead.ReadLine()
        sLine_setAppFile57 = sFileAppSetRead.ReadLine()
        sLine_setAppFile58 = sFileAppSetRead.ReadLine()
        sLine_setAppFile59 = sFileAppSetRead.ReadLine()
        sLine_setAppFile60 = sFileAppSetRead.ReadLine()
        sLine_setAppFile61 = sFileAppSetRead.ReadLine()
        sLine_setAppFile62 = sFileAppSetRead.ReadLine()
        sLine_setAppFile63 = sFileAppSetRead.ReadLine()
        sLine_setAppFile64 = sFileAppSetRead.ReadLine()
        sLine_setAppFile65 = sFileAppSetRead.ReadLine()
        sLine_setAppFile66 = sFileAppSetRead.ReadLine()
        sLine_setAppFile67 = sFileAppSetRead.ReadLine()
        sLine_setAppFile68 = sFileAppSetRead.ReadLine()
        sLine_setAppFile69 = sFileAppSetRead.ReadLine()
        sLine_setAppFile70 = sFileAppSetRead.ReadLine()
        sLine_setAppFile71 = sFileAppSetRead.ReadLine()
        sLine_setAppFile72 = sFileAppSetRead.ReadLine()
        sLine_setAppFile73 = sFileAppSetRead.ReadLine()
        sLine_setAppFile74 = sFileAppSetRead.ReadLine()
        sLine_setAppFile75 = sFileAppSetRead.ReadLine()
        sLine_setAppFile76 = sFileAppSetRead.ReadLine()
        sLine_setAppFile77 = sFileAppSetRead.ReadLine
        sLine_setAppFile78 = sFileAppSetRead.ReadLine
        sLine_setAppFile79 = sFileAppSetRead.ReadLine
        sLine_setAppFile80 = sFileAppSetRead.ReadLine
        sLine_setAppFile81 = sFileAppSetRead.ReadLine
        sLine_setAppFile82 = sFileAppSetRead.ReadLine
        sLine_setAppFile83 = sFileAppSetRead.ReadLine
        sLine_setAppFile84 = sFileAppSetRead.ReadLine
        sLine_setAppFile85 = sFileAppSetRead.ReadLine

        ' From here on, each blank-line group holds nine lines that end with one slot's restart
        ' flag: 94, 103, 112, 121, 130 and 139.
        sLine_setAppFile86 = sFileAppSetRead.ReadLine
        ' Each group starts right after the previous slot's flag line: 86 follows 85, 95 follows
        ' 94, and so on up to 148.
        sLine_setAppFile87 = sFileAppSetRead.ReadLine()
        sLine_setAppFile88 = sFileAppSetRead.ReadLine()
        sLine_setAppFile89 = sFileAppSetRead.ReadLine()
        sLine_setAppFile90 = sFileAppSetRead.ReadLine()
        sLine_setAppFile91 = sFileAppSetRead.ReadLine()
        sLine_setAppFile92 = sFileAppSetRead.ReadLine()
        sLine_setAppFile93 = sFileAppSetRead.ReadLine()
        ' Slot 5's button color comes from this line.
        sLine_setAppFile94 = sFileAppSetRead.ReadLine()

        sLine_setAppFile95 = sFileAppSetRead.ReadLine
        sLine_setAppFile96 = sFileAppSetRead.ReadLine
        sLine_setAppFile97 = sFileAppSetRead.ReadLine()
        sLine_setAppFile98 = sFileAppSetRead.ReadLine()
        sLine_setAppFile99 = sFileAppSetRead.ReadLine()
        sLine_setAppFile100 = sFileAppSetRead.ReadLine()
        sLine_setAppFile101 = sFileAppSetRead.ReadLine()
        sLine_setAppFile102 = sFileAppSetRead.ReadLine()
        ' Slot 6's button color comes from this line.
        sLine_setAppFile103 = sFileAppSetRead.ReadLine()

        sLine_setAppFile104 = sFileAppSetRead.ReadLine
        sLine_setAppFile105 = sFileAppSetRead.ReadLine
        sLine_setAppFile106 = sFileAppSetRead.ReadLine()
        sLine_setAppFile107 = sFileAppSetRead.ReadLine()
        sLine_setAppFile108 = sFileAppSetRead.ReadLine()
        sLine_setAppFile109 = sFileAppSetRead.ReadLine()
        sLine_setAppFile110 = sFileAppSetRead.ReadLine()
        sLine_setAppFile111 = sFileAppSetRead.ReadLine()
        ' Slot 7's button color comes from this line.
        sLine_setAppFile112 = sFileAppSetRead.ReadLine()

        sLine_setAppFile113 = sFileAppSetRead.ReadLine
        sLine_setAppFile114 = sFileAppSetRead.ReadLine
        sLine_setAppFile115 = sFileAppSetRead.ReadLine()
        sLine_setAppFile116 = sFileAppSetRead.ReadLine()
        sLine_setAppFile117 = sFileAppSetRead.ReadLine()
        sLine_setAppFile118 = sFileAppSetRead.ReadLine()
        sLine_setAppFile119 = sFileAppSetRead.ReadLine()
        sLine_setAppFile120 = sFileAppSetRead.ReadLine()
        ' Slot 8's button color comes from this line.
        sLine_setAppFile121 = sFileAppSetRead.ReadLine()

        sLine_setAppFile122 = sFileAppSetRead.ReadLine
        sLine_setAppFile123 = sFileAppSetRead.ReadLine
        sLine_setAppFile124 = sFileAppSetRead.ReadLine()
        sLine_setAppFile125 = sFileAppSetRead.ReadLine()
        sLine_setAppFile126 = sFileAppSetRead.ReadLine()
        sLine_setAppFile127 = sFileAppSetRead.ReadLine()
        sLine_setAppFile128 = sFileAppSetRead.ReadLine()
        sLine_setAppFile129 = sFileAppSetRead.ReadLine()
        ' Slot 9's button color comes from this line.
        sLine_setAppFile130 = sFileAppSetRead.ReadLine()

        sLine_setAppFile131 = sFileAppSetRead.ReadLine
        sLine_setAppFile132 = sFileAppSetRead.ReadLine
        sLine_setAppFile133 = sFileAppSetRead.ReadLine()
        sLine_setAppFile134 = sFileAppSetRead.ReadLine()
        sLine_setAppFile135 = sFileAppSetRead.ReadLine()
        sLine_setAppFile136 = sFileAppSetRead.ReadLine()
        sLine_setAppFile137 = sFileAppSetRead.ReadLine()
        sLine_setAppFile138 = sFileAppSetRead.ReadLine()
        ' Slot 10's button color comes from this line, the highest flag position tested.
        sLine_setAppFile139 = sFileAppSetRead.ReadLine()

        sLine_setAppFile140 = sFileAppSetRead.ReadLine
        sLine_setAppFile141 = sFileAppSetRead.ReadLine
        sLine_setAppFile142 = sFileAppSetRead.ReadLine()
        sLine_setAppFile143 = sFileAppSetRead.ReadLine()
        sLine_setAppFile144 = sFileAppSetRead.ReadLine()
        sLine_setAppFile145 = sFileAppSetRead.ReadLine()
        sLine_setAppFile146 = sFileAppSetRead.ReadLine()
        sLine_setAppFile147 = sFileAppSetRead.ReadLine()
        sLine_setAppFile148 = sFileAppSetRead.ReadLine()

        sLine_setAppFile149 = sFileAppSetRead.ReadLine
        sLine_setAppFile150 = sFileAppSetRead.ReadLine
        sLine_setAppFile151 = sFileAppSetRead.ReadLine

        ' The file is closed before any flag is tested. The color updates below use only the
        ' stored fields.
        sFileAppSetRead.Close()

        If sLine_setAppFile58 = True Then
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip is reassigned on every hover, even when it is unchanged, so the message
            ' always reflects the file as just read.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' Configured slots without a plan end up White here, the same as free slots. After a
            ' hover, the button color tells only whether a restart plan is set.
            ButtonDienst1.BackColor = Color.White
            ' An empty tooltip text shows no tooltip, so a plan switched off in the file loses its
            ' hint on the next hover.
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If

        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If

        ' Slot 4 is recolored by the same rule, even though its checkbox is the one under the
        ' pointer.
        If sLine_setAppFile85 = True Then
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If

        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If

        If sLine_setAppFile103 = True Then
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If

        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If

        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If

        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If

        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If

    End Sub

End Class
