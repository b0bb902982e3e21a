Partial Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler is wired only to CheckBoxDienst7, yet it refreshes all ten slots and then
    ''' rereads the settings file. All of it runs on the UI thread, so the form does not respond
    ''' while the services are enumerated and the file is read. Windows Forms raises MouseHover once
    ''' per stay of the pointer over the control, so a fresh refresh needs the pointer to leave and
    ''' come back.
    ''' </summary>
    Private Sub CheckBoxDienst7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst7.MouseHover


        ' Each For Each loop below assigns into this one variable instead of declaring its own.
        ' The same variable therefore holds the service being compared in all ten loops, and each
        ' loop's fresh GetServices list replaces whatever it referred to before.
        Dim ServiceController1 As New System.ServiceProcess.ServiceController
        ' The reader is opened only after all ten slots are refreshed, so a missing or locked
        ' settings file does not stop the service display from updating. It only leaves the button
        ' colors and tooltips as they were. A StreamReader built from a path decodes the file as
        ' UTF-8 unless the file starts with a byte order mark for another encoding.
        Dim SR As System.IO.StreamReader

        ' An empty text counts as a free slot and is replaced by "Frei", so later hovers recognise
        ' the slot by that word. The checkbox is unchecked and disabled so a free slot cannot be
        ' put under monitoring. The state, OK, warning and cancel pictures and the group box
        ' caption are not reset here, and they keep whatever they showed before.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then 'nicht vorhandene Dienste:
            ' Nothing in this handler sets Enabled back to True, because the service branch below
            ' never touches the checkbox's Enabled state. Once a slot's text is empty or "Frei",
            ' each later hover takes this branch again and the checkbox stays disabled.
            CheckBoxDienst1.Enabled = False
            ' The free-slot test is plain text equality against exactly two values, the empty
            ' string and "Frei". A text such as " Frei" with a leading space is not one of them,
            ' so it is treated as a display name and searched for in the loop instead.
            CheckBoxDienst1.Text = "Frei"
            ' Clearing Checked on a box that was ticked raises its CheckedChanged event, as
            ' Windows Forms does for any change to that property. Any handler attached to the
            ' event therefore runs in the middle of this refresh.
            CheckBoxDienst1.Checked = False
            ' In this handler the three action buttons are enabled again only in the service
            ' branch below, and only for a found service that is Running, Stopped or Paused. For a
            ' free slot all three stay off.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Only slot 1 disables its warning picture when free. Slots 2 to 10 leave theirs as
            ' they are.
            PictureWarningDienst1.Enabled = False
            ButtonDienst1.BackColor = Color.White
        Else

            ' This color never lasts through a normal run. The restart-plan check at the end of
            ' this handler sets the back color of all ten ButtonDienst buttons again, to Gray or
            ' White. The Gainsboro, or the White for a free slot, stays visible only if opening or
            ' reading the settings file throws first.
            ButtonDienst1.BackColor = Color.Gainsboro

            ' A match needs the checkbox text to equal the service's display name, not its service
            ' name. When no installed service has that display name, nothing inside the loop runs,
            ' and the slot's caption, icons and buttons keep their earlier state. GetServices is
            ' called again for each configured slot, so one hover can enumerate all services up to
            ' ten times.
            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                ' VB string equality follows the Option Compare setting in effect. Under the
                ' default Binary setting the match is exact and case-sensitive, so a checkbox text
                ' of "My Service" does not find a service displayed as "my service". There is no
                ' Exit For, so the loop keeps scanning the remaining services after a match.
                If ServiceController1.DisplayName = CheckBoxDienst1.Text Then

                    ' The caption shows the name of the status value as text, for example
                    ' "Running", "Stopped" or "StopPending". It is set before the status checks,
                    ' so it is updated even when none of them matches.
                    GroupBoxDienst1.Text = ServiceController1.Status.ToString
                    ' Monitoring changes only the OK, warning and cancel pictures. The start, stop
                    ' and restart buttons follow the same rule in both branches. Running enables
                    ' Stop and Restart, Stopped enables Start and Restart, and Paused enables only
                    ' Restart. A change to that rule has to be made in both branches of all ten
                    ' slots to keep them alike.
                    If CheckBoxDienst1.Checked = True Then ' Dienst überwachen = ja
                        ' The three status checks are separate Ifs that cover only Running,
                        ' Stopped and Paused. In a pending state such as StartPending,
                        ' StopPending, ContinuePending or PausePending, none of them matches. The
                        ' caption above still changes, but the state icons, the three buttons and
                        ' the OK and warning pictures keep what the previous hover set.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            ' Worked case, box ticked and service Running: the caption reads
                            ' "Running" and the run icon is the only state icon shown. Start is
                            ' disabled because the service is already up, while Stop and Restart
                            ' are enabled. The OK picture appears, and the warning and cancel
                            ' pictures are hidden.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' Each status branch sets all three state icons and all three buttons
                            ' together, each hiding or disabling what the other branches show.
                            ' After a Running, Stopped or Paused result, the slot therefore shows
                            ' exactly one state icon and a matching set of buttons.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True

                            ' With monitoring on, the OK picture shows only for Running. Stopped
                            ' and Paused show the warning picture instead.
                            PictureDienst_1OK.Visible = True
                            ' Hiding the warning here is what clears it when a service found
                            ' Stopped or Paused on an earlier hover is Running again. Without this
                            ' line the warning would stay next to the OK picture.
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Status is read again for this test. A ServiceController keeps the status
                        ' from its first read until Refresh is called, so the caption and all
                        ' three tests see one value for this service, and at most one of the three
                        ' branches runs per match.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ' Stopped is the only state in which Start is enabled. Worked case,
                            ' box ticked and service Stopped: caption "Stopped", stop icon alone
                            ' visible, Start and Restart enabled, Stop disabled, OK hidden and
                            ' warning shown.
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            ' In this handler the warning picture is made visible only here and in
                            ' the Paused test below, both inside the monitored branch. A warning
                            ' set by this handler therefore means the box was ticked and the
                            ' service was Stopped or Paused.
                            PictureWarningDienst1.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ' With the service Paused, Restart is the only action left enabled.
                            ' Neither Start nor Stop can be used from this slot until a later
                            ' hover finds the service Running or Stopped.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            ' A monitored slot marks Paused the same way as Stopped, with OK
                            ' hidden and the warning shown. The two pictures alone do not tell
                            ' these states apart; the state icon and the caption do.
                            PictureWarningDienst1.Visible = True
                        End If

                        ' The cancel picture marks a slot that is not monitored, so it is hidden
                        ' here and shown in the other branch. It sits outside the status checks,
                        ' so it is set for every matched service, pending states included.
                        PictureCancelDienst1.Visible = False

                    Else ' Dienst überwachen = Nein
                        ' Checked is read at the moment of the hover. A change to the checkbox
                        ' therefore shows in the OK, warning and cancel pictures only when this
                        ' handler runs again.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ' Restart stays enabled in all three handled states, monitored or not.
                            ' For a found service it is the one action button that this handler
                            ' never disables.
                            ButtonRestartDienst1.Enabled = True

                            ' With monitoring off, the OK and warning pictures are both hidden in
                            ' every state, and the cancel picture below is shown instead.
                            PictureDienst_1OK.Visible = False
                            ' Both pictures are hidden in each unmonitored state. Clearing the box
                            ' on a slot that showed a warning therefore removes the warning on the
                            ' next hover, even though the service is still stopped or paused.
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Worked case, box cleared and service Stopped: caption "Stopped" and the
                        ' stop icon shown. Start and Restart are enabled and Stop is disabled.
                        ' Neither OK nor warning is visible, and the cancel picture is shown after
                        ' the tests.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' The unmonitored Paused case enables the same buttons as the monitored
                        ' one. The action buttons thus depend on the service state alone and never
                        ' on the checkbox.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True

                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' For a found service in a handled state, the OK and warning pictures
                        ' above are both hidden, which leaves the cancel picture as the only one
                        ' of the three pictures visible while monitoring is off.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 2 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile67.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then 'nicht vorhandene Dienste:
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else

            ' Each configured slot makes its own GetServices call, so slot 2 compares against a
            ' fresh list. A service installed or removed between slot 1's loop and this one shows
            ' up here but not in slot 1.
            ButtonDienst2.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                ' Slots are matched independently of each other. If two checkboxes hold the same
                ' display name, both slots show that service's state, because nothing in this
                ' handler keeps the ten texts distinct.
                If ServiceController1.DisplayName = CheckBoxDienst2.Text Then

                    GroupBoxDienst2.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst2.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True

                            ' Each slot's OK picture follows the pattern PictureDienst_2OK, with
                            ' an underscore and the digit placed before OK. The slot's other
                            ' controls end in Dienst2 instead, which matters when searching for
                            ' all controls of one slot.
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            ' Worked case for slot 2, box ticked and service Paused: caption
                            ' "Paused", pause icon alone visible, only Restart enabled, OK hidden
                            ' and warning shown, cancel hidden.
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If

                        PictureCancelDienst2.Visible = False

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True

                            ' Worked case for slot 2 when the box is cleared while the service
                            ' keeps running: the OK picture goes from visible to hidden here and
                            ' the cancel picture appears below. The run icon and the three buttons
                            ' keep the same values as before.
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True

                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 3 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile76.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then 'nicht vorhandene Dienste:
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else

            ButtonDienst3.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                ' GetServices with no arguments lists the local computer's services but not its
                ' device driver services. A checkbox that holds a driver's display name therefore
                ' never matches, and the slot keeps its earlier look.
                If ServiceController1.DisplayName = CheckBoxDienst3.Text Then

                    GroupBoxDienst3.Text = ServiceController1.Status.ToString
                    ' Worked case for slot 3: it showed Stopped with a warning on the last hover
                    ' and the service now runs. In one pass this branch swaps the stop icon for
                    ' the run icon, turns Start off and Stop on, hides the warning and shows OK.
                    If CheckBoxDienst3.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True

                            ' The unmonitored Running case differs from the monitored one only in
                            ' these two pictures and the cancel picture below. The icons, the
                            ' caption and the buttons come out the same for slot 3 either way.
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True

                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 4 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile85.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then 'nicht vorhandene Dienste:
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else

            ButtonDienst4.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                If ServiceController1.DisplayName = CheckBoxDienst4.Text Then

                    GroupBoxDienst4.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst4.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If

                        ' Worked case for slot 4, box ticked and service Paused: caption "Paused"
                        ' and the pause icon shown. Start and Stop are disabled and Restart is
                        ' enabled. OK is hidden, the warning is shown and the cancel picture is
                        ' hidden.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        ' Worked case for slot 4, box cleared and service Running: caption
                        ' "Running" and the run icon shown. Stop and Restart are enabled and Start
                        ' is disabled. OK and warning are hidden, and the cancel picture is shown.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True

                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 5 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile94.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then 'nicht vorhandene Dienste:
            ' The free-slot branch reads only the checkbox text and never the settings file. A
            ' slot can therefore be free on screen while its flag, sLine_setAppFile94 for slot 5,
            ' holds an active plan, and the button then ends Gray after the file is read.
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else

            ButtonDienst5.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                ' The cost of one hover grows with the number of installed services. For example,
                ' with 200 services and all ten slots configured, ten lists are built and 10 × 200
                ' = 2000 display names are compared.
                If ServiceController1.DisplayName = CheckBoxDienst5.Text Then

                    GroupBoxDienst5.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst5.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True

                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 6 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile103.
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then 'nicht vorhandene Dienste:
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ButtonDienst6.BackColor = Color.White
        Else

            ButtonDienst6.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                If ServiceController1.DisplayName = CheckBoxDienst6.Text Then

                    GroupBoxDienst6.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst6.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If

                        ' Worked case for slot 6, ticked, with the service gone from Running to
                        ' Stopped between hovers: the run icon is hidden and the stop icon shown,
                        ' Start is turned on and Stop off, and the OK picture is replaced by the
                        ' warning.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True

                            ' Slot 6 with the box cleared and the service Running ends with the
                            ' run icon, Stop and Restart enabled, no OK and no warning. The cancel
                            ' picture set after these tests is what marks it as unwatched.
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True

                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 7 is the checkbox whose hover runs this handler. It is refreshed in the same way as
        ' the other slots, and its restart-plan flag is sLine_setAppFile112.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then 'nicht vorhandene Dienste:
            ' After this branch runs, CheckBoxDienst7 is disabled. A disabled Windows Forms
            ' control receives no mouse input, so hovering over it no longer raises MouseHover,
            ' and this handler can no longer be started from slot 7 until something enables the
            ' box.
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ButtonDienst7.BackColor = Color.White
        Else

            ButtonDienst7.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                ' Slot 7's own service is matched halfway through the sequence, after slots 1 to 6
                ' and before 8 to 10. The form is not repainted until the handler returns, so all
                ' ten slots appear to change at once.
                If ServiceController1.DisplayName = CheckBoxDienst7.Text Then

                    GroupBoxDienst7.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst7.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True

                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 8 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile121.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then 'nicht vorhandene Dienste:
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ButtonDienst8.BackColor = Color.White
        Else

            ButtonDienst8.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                If ServiceController1.DisplayName = CheckBoxDienst8.Text Then

                    GroupBoxDienst8.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst8.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If

                        ' Worked case for slot 8, ticked, with the service paused since the last
                        ' hover while it was Running: the run icon gives way to the pause icon and
                        ' Stop is disabled. Only Restart stays enabled, and the OK picture is
                        ' replaced by the warning.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True

                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 9 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile130.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then 'nicht vorhandene Dienste:
            ' Worked case: CheckBoxDienst9 with empty text becomes "Frei", unticked and disabled,
            ' with all three buttons off and its button White. On the next hover the text "Frei"
            ' leads here again.
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
        Else

            ButtonDienst9.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                If ServiceController1.DisplayName = CheckBoxDienst9.Text Then

                    GroupBoxDienst9.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst9.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True

                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If

                        ' Worked case for slot 9, box cleared and service Paused: caption "Paused"
                        ' and the pause icon shown, with only Restart enabled. No OK and no
                        ' warning are shown, and the cancel picture follows below.
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 10 follows the same rules as slot 1, and its restart-plan flag is
        ' sLine_setAppFile139.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then 'nicht vorhandene Dienste:
            ' Slot 10 is the last service block. After it the handler goes on to the settings file
            ' whether or not any slot matched a service.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
        Else

            ButtonDienst10.BackColor = Color.Gainsboro

            For Each ServiceController1 In  _
             System.ServiceProcess.ServiceController.GetServices
                If ServiceController1.DisplayName = CheckBoxDienst10.Text Then

                    GroupBoxDienst10.Text = ServiceController1.Status.ToString
                    If CheckBoxDienst10.Checked = True Then ' Dienst überwachen = ja
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else ' Dienst überwachen = Nein
                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ' = Dienst läuft
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True

                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        ' When this runs, each configured slot has been compared against its own
                        ' fresh service list, so one hover builds at most ten lists.
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
        End If



        ' The settings file is read purely by position: the Nth ReadLine fills sLine_setAppFileN.
        ' Adding, removing or reordering a ReadLine shifts every later field, and the ten flag
        ' checks below then look at other lines of the file. If the file cannot be opened, the
        ' exception leaves the handler here, and the restart-plan colors and tooltips are not
        ' updated.
        SR = New System.IO.StreamReader(sFileAppSet)
        ' ReadLine returns Nothing once the end of the file is reached, so a shorter file does not
        ' fail during reading; the fields for the missing lines hold Nothing. These fields are not
        ' declared in this method, so each hover replaces their values for the whole form.
        sLine_setAppFile1 = SR.ReadLine()
        ' The first 57 lines read here fill their fields, but none of those values is tested in
        ' this handler. The first value tested is the 58th line.
        sLine_setAppFile2 = SR.ReadLine()
        ' ReadLine ends a line at "\n", "\r\n" or "\r" and drops the terminator. A file saved with
        ' Windows or Unix line endings therefore gives the same values.
        sLine_setAppFile3 = SR.ReadLine()
        ' An empty line in the file gives an empty string and still uses up one field. Blank lines
        ' count toward the positions just like filled ones.
        sLine_setAppFile4 = SR.ReadLine()
        sLine_setAppFile5 = SR.ReadLine()
        sLine_setAppFile6 = SR.ReadLine()
        sLine_setAppFile7 = SR.ReadLine()
        sLine_setAppFile8 = SR.ReadLine()
        sLine_setAppFile9 = SR.ReadLine()
        sLine_setAppFile10 = SR.ReadLine()
        sLine_setAppFile11 = SR.ReadLine()
        sLine_setAppFile12 = SR.ReadLine()
        sLine_setAppFile13 = SR.ReadLine()
        sLine_setAppFile14 = SR.ReadLine()
        sLine_setAppFile15 = SR.ReadLine()
        sLine_setAppFile16 = SR.ReadLine()
        sLine_setAppFile17 = SR.ReadLine()
        sLine_setAppFile18 = SR.ReadLine()
        sLine_setAppFile19 = SR.ReadLine()
        sLine_setAppFile20 = SR.ReadLine()
        sLine_setAppFile21 = SR.ReadLine()
        sLine_setAppFile22 = SR.ReadLine()
        sLine_setAppFile23 = SR.ReadLine()
        sLine_setAppFile24 = SR.ReadLine()
        sLine_setAppFile25 = SR.ReadLine()
        sLine_setAppFile26 = SR.ReadLine()
        sLine_setAppFile27 = SR.ReadLine()
        sLine_setAppFile28 = SR.ReadLine()
        sLine_setAppFile29 = SR.ReadLine()
        sLine_setAppFile30 = SR.ReadLine()
        sLine_setAppFile31 = SR.ReadLine()
        sLine_setAppFile32 = SR.ReadLine()
        sLine_setAppFile33 = SR.ReadLine()
        sLine_setAppFile34 = SR.ReadLine()
        sLine_setAppFile35 = SR.ReadLine()
        sLine_setAppFile36 = SR.ReadLine()
        sLine_setAppFile37 = SR.ReadLine()
        sLine_setAppFile38 = SR.ReadLine()
        sLine_setAppFile39 = SR.ReadLine()
        sLine_setAppFile40 = SR.ReadLine()
        sLine_setAppFile41 = SR.ReadLine()
        sLine_setAppFile42 = SR.ReadLine()
        sLine_setAppFile43 = SR.ReadLine()
        sLine_setAppFile44 = SR.ReadLine()
        sLine_setAppFile45 = SR.ReadLine()
        sLine_setAppFile46 = SR.ReadLine()
        sLine_setAppFile47 = SR.ReadLine()
        sLine_setAppFile48 = SR.ReadLine()
        sLine_setAppFile49 = SR.ReadLine()
        sLine_setAppFile50 = SR.ReadLine()
        sLine_setAppFile51 = SR.ReadLine()
        sLine_setAppFile52 = SR.ReadLine()
        sLine_setAppFile53 = SR.ReadLine()

        sLine_setAppFile54 = SR.ReadLine()
        sLine_setAppFile55 = SR.ReadLine()
        sLine_setAppFile56 = SR.ReadLine()
        sLine_setAppFile57 = SR.ReadLine()
        ' The 58th line of the file is slot 1's restart-plan flag and is tested first after the
        ' file is closed. Each later slot's flag sits nine lines further on.
        sLine_setAppFile58 = SR.ReadLine()
        sLine_setAppFile59 = SR.ReadLine()
        sLine_setAppFile60 = SR.ReadLine()
        sLine_setAppFile61 = SR.ReadLine()
        sLine_setAppFile62 = SR.ReadLine()
        sLine_setAppFile63 = SR.ReadLine()
        sLine_setAppFile64 = SR.ReadLine()
        sLine_setAppFile65 = SR.ReadLine()
        sLine_setAppFile66 = SR.ReadLine()

        ' The 67th line, 58 + 9, is the flag that the slot 2 check tests.
        sLine_setAppFile67 = SR.ReadLine()
        sLine_setAppFile68 = SR.ReadLine()
        sLine_setAppFile69 = SR.ReadLine()
        sLine_setAppFile70 = SR.ReadLine()
        sLine_setAppFile71 = SR.ReadLine()
        sLine_setAppFile72 = SR.ReadLine()
        sLine_setAppFile73 = SR.ReadLine()
        sLine_setAppFile74 = SR.ReadLine()
        sLine_setAppFile75 = SR.ReadLine()
        ' The 76th line, 58 + 2 × 9, is the flag for slot 3.
        sLine_setAppFile76 = SR.ReadLine()
        sLine_setAppFile77 = SR.ReadLine()
        sLine_setAppFile78 = SR.ReadLine()
        sLine_setAppFile79 = SR.ReadLine()

        sLine_setAppFile80 = SR.ReadLine()
        sLine_setAppFile81 = SR.ReadLine()
        sLine_setAppFile82 = SR.ReadLine()
        sLine_setAppFile83 = SR.ReadLine()
        sLine_setAppFile84 = SR.ReadLine()
        ' The 85th line, 58 + 3 × 9, is the flag for slot 4.
        sLine_setAppFile85 = SR.ReadLine()
        sLine_setAppFile86 = SR.ReadLine()
        sLine_setAppFile87 = SR.ReadLine()
        sLine_setAppFile88 = SR.ReadLine()
        sLine_setAppFile89 = SR.ReadLine()
        sLine_setAppFile90 = SR.ReadLine()
        sLine_setAppFile91 = SR.ReadLine()
        sLine_setAppFile92 = SR.ReadLine()

        sLine_setAppFile93 = SR.ReadLine()
        ' The 94th line, 58 + 4 × 9, is the flag for slot 5.
        sLine_setAppFile94 = SR.ReadLine()
        sLine_setAppFile95 = SR.ReadLine()
        sLine_setAppFile96 = SR.ReadLine()
        sLine_setAppFile97 = SR.ReadLine()
        sLine_setAppFile98 = SR.ReadLine()
        sLine_setAppFile99 = SR.ReadLine()
        ' Every line up to the 151st is read on each hover, so the fields after the last flag are
        ' also refreshed from the file.
        sLine_setAppFile100 = SR.ReadLine()
        sLine_setAppFile101 = SR.ReadLine()
        sLine_setAppFile102 = SR.ReadLine()
        ' The 103rd line, 58 + 5 × 9, is the flag for slot 6.
        sLine_setAppFile103 = SR.ReadLine()
        sLine_setAppFile104 = SR.ReadLine()
        sLine_setAppFile105 = SR.ReadLine()

        sLine_setAppFile106 = SR.ReadLine()
        sLine_setAppFile107 = SR.ReadLine()
        sLine_setAppFile108 = SR.ReadLine()
        sLine_setAppFile109 = SR.ReadLine()
        sLine_setAppFile110 = SR.ReadLine()
        sLine_setAppFile111 = SR.ReadLine()
        ' The 112th line, 58 + 6 × 9, is the flag for slot 7, whose checkbox hover runs this
        ' handler.
        sLine_setAppFile112 = SR.ReadLine()
        sLine_setAppFile113 = SR.ReadLine()
        sLine_setAppFile114 = SR.ReadLine()
        sLine_setAppFile115 = SR.ReadLine()
        sLine_setAppFile116 = SR.ReadLine()
        sLine_setAppFile117 = SR.ReadLine()
        sLine_setAppFile118 = SR.ReadLine()

        sLine_setAppFile119 = SR.ReadLine()
        sLine_setAppFile120 = SR.ReadLine()
        ' The 121st line, 58 + 7 × 9, is the flag for slot 8.
        sLine_setAppFile121 = SR.ReadLine()
        sLine_setAppFile122 = SR.ReadLine()
        sLine_setAppFile123 = SR.ReadLine()
        sLine_setAppFile124 = SR.ReadLine()
        sLine_setAppFile125 = SR.ReadLine()
        sLine_setAppFile126 = SR.ReadLine()
        sLine_setAppFile127 = SR.ReadLine()
        sLine_setAppFile128 = SR.ReadLine()
        sLine_setAppFile129 = SR.ReadLine()
        ' The 130th line, 58 + 8 × 9, is the flag for slot 9.
        sLine_setAppFile130 = SR.ReadLine()
        sLine_setAppFile131 = SR.ReadLine()

        sLine_setAppFile132 = SR.ReadLine()
        sLine_setAppFile133 = SR.ReadLine()
        sLine_setAppFile134 = SR.ReadLine()
        sLine_setAppFile135 = SR.ReadLine()
        sLine_setAppFile136 = SR.ReadLine()
        sLine_setAppFile137 = SR.ReadLine()
        sLine_setAppFile138 = SR.ReadLine()
        ' This is the last flag read. The lines from the 140th to the 151st are stored, but
        ' nothing in this handler tests them.
        sLine_setAppFile139 = SR.ReadLine()
        sLine_setAppFile140 = SR.ReadLine()
        sLine_setAppFile141 = SR.ReadLine()
        sLine_setAppFile142 = SR.ReadLine()
        sLine_setAppFile143 = SR.ReadLine()
        sLine_setAppFile144 = SR.ReadLine()

        sLine_setAppFile145 = SR.ReadLine()
        sLine_setAppFile146 = SR.ReadLine()
        sLine_setAppFile147 = SR.ReadLine()
        sLine_setAppFile148 = SR.ReadLine()
        sLine_setAppFile149 = SR.ReadLine()
        sLine_setAppFile150 = SR.ReadLine()
        ' This 151st read is the last one. Anything after it in the file is left unread and the
        ' reader is closed next, so extra lines at the end have no effect here.
        sLine_setAppFile151 = SR.ReadLine()

        ' By this point every value the checks below need is held in the fields, so the file can
        ' be closed before the flags are tested.
        SR.Close()


        ' Each slot's flag lies nine lines after the previous one, so slot n tests field 58 + 9 ×
        ' (n − 1). For slot 1 that is 58 itself.
        If sLine_setAppFile58 = True Then
            ' Gray is the only visual sign of an active plan. It is set whether or not the slot is
            ' free and whether or not its service was found.
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip is set only when the plan is active. The Else branch changes the color
            ' and clears the tooltip.
            ToolTip1.SetToolTip(Me.ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' White here also replaces the Gainsboro that a configured slot got above. A
            ' configured slot without an active plan therefore ends up White, the same as a free
            ' slot.
            ButtonDienst1.BackColor = Color.White
            ' Passing an empty string to SetToolTip leaves the button with no tooltip text. A plan
            ' switched off in the file therefore also loses its hint on the next hover.
            ToolTip1.SetToolTip(Me.ButtonDienst1, "")
        End If

        ' Slot 2's flag is nine lines after slot 1's: 58 + 9 = 67. Color and tooltip are set in
        ' one If/Else, so after this block they agree for every slot.
        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst2, "")
        End If

        ' For slot 3, 58 + 9 × 2 = 76. The ten checks do not depend on each other, so their order
        ' here can change without effect, unlike the order of the ReadLine calls above.
        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst3, "")
        End If

        ' For slot 4, 58 + 9 × 3 = 85. If that line holds an active flag, ButtonDienst4 ends Gray
        ' whatever its service's state. The Gainsboro set earlier never reaches the screen,
        ' because painting waits until the handler returns.
        If sLine_setAppFile85 = True Then
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst4, "")
        End If

        ' For slot 5, 58 + 9 × 4 = 94. The result depends only on the file, not on whether slot
        ' 5's service was found.
        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst5, "")
        End If

        ' For slot 6, 58 + 9 × 5 = 103. The tooltip text is the same for every slot, so it does
        ' not say which service the plan belongs to.
        If sLine_setAppFile103 = True Then
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst6, "")
        End If

        ' For slot 7, 58 + 9 × 6 = 112. This is the button of the slot whose hover started the
        ' handler.
        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst7, "")
        End If

        ' For slot 8, 58 + 9 × 7 = 121.
        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst8, "")
        End If

        ' For slot 9, 58 + 9 × 8 = 130.
        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst9, "")
        End If

        ' Slot 10's flag is the last one checked: 58 + 9 × 9 = 139.
        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(Me.ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ' White is the final color whenever slot 10's flag is not active, whether the slot is
            ' free, configured, or holds a name with no matching service.
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(Me.ButtonDienst10, "")
        End If

    End Sub

End Class
