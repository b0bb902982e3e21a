Imports System.ServiceProcess
Imports System.IO

Partial Public Class frmMonitoring
    Inherits Form

#Region "CheckBoxDienstn MouseHover-Event"

    ''' <summary>
    ''' Although this handler is attached to CheckBoxDienst5, it refreshes all ten slots and then
    ''' re-reads the settings file. MouseHover fires when the pointer rests on the control, so the
    ''' display is only as fresh as the last time the pointer rested on that checkbox.
    ''' </summary>
    Private Sub CheckBoxDienst5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst5.MouseHover
        ' The reader is created only after all ten slots have been refreshed, so a settings file
        ' that is missing or cannot be opened does not stop the service display from updating. The
        ' exception from opening it comes after the slot loops. The buttons then keep the White or
        ' Gainsboro set during this pass, and their tooltips stay as an earlier hover left them.
        Dim fFile8 As StreamReader
        ' objService is the loop variable of every For Each below. Each loop assigns every
        ' enumerated service to it in turn. Once a loop ends, it refers to the last service in
        ' that enumeration, not to the one that matched the checkbox.
        Dim objService As New ServiceProcess.ServiceController
        ' A slot counts as free when its checkbox text is empty or already reads "Frei". For an
        ' occupied slot, that same text is what the service lookup below compares against the
        ' display names.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' Nothing in this handler sets a checkbox's Enabled back to True. Once a slot is found
            ' free, its checkbox stays disabled until it is enabled elsewhere, even if a service
            ' name is later written into its text.
            CheckBoxDienst1.Enabled = False
            ' Writing the marker back means an empty text is turned into "Frei", so later passes
            ' reach this branch through the second comparison.
            CheckBoxDienst1.Text = "Frei"
            ' The run, stop and pause pictures of a free slot are not touched here; they keep
            ' whatever an earlier pass showed.
            CheckBoxDienst1.Checked = False
            ' Start, Stop and Restart are all turned off because no service stands behind a free
            ' slot. This branch is the only place where the handler disables a slot's Restart
            ' button.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Slot 1 also disables its warning picture in this branch. The free-slot branches of
            ' slots 2 to 10 leave their warning pictures as they are.
            PictureWarningDienst1.Enabled = False
            ' A control is repainted through the message loop, which does not run while this
            ' handler is busy. On a pass that reaches the end, this interim White is replaced
            ' before it is ever painted. It stays on screen only when the handler stops early.
            ButtonDienst1.BackColor = Color.White
        Else
            ' This color is interim. The restart-plan block at the end sets every ButtonDienst
            ' again.
            ButtonDienst1.BackColor = Color.Gainsboro
            ' GetServices lists the services of the local computer each time it is called, so the
            ' status read below is current at the moment of the hover. Each occupied slot repeats
            ' the enumeration, which means up to ten lists per hover.
            For Each objService In ServiceController.GetServices
                ' The match is on DisplayName, not ServiceName. If no installed service carries
                ' this text, nothing in the slot changes: icons, buttons and the group box caption
                ' all keep what an earlier pass set. If several services matched, each would be
                ' applied in turn and the last one would decide.
                If objService.DisplayName = CheckBoxDienst1.Text Then
                    ' Status.ToString yields the enum member name, for example "Running",
                    ' "Stopped" or "StopPending". This name becomes the group box caption.
                    GroupBoxDienst1.Text = objService.Status.ToString
                    ' Checked and unchecked slots get the same button states and differ only in
                    ' their markers. A checked slot shows the OK picture when running, shows the
                    ' warning picture when stopped or paused, and hides the cancel picture. An
                    ' unchecked slot hides both OK and warning and shows the cancel picture.
                    If CheckBoxDienst1.Checked = True Then
                        ' Each status has its own If instead of ElseIf. Each block sets all eight
                        ' controls it touches, so a matching block fully decides the three state
                        ' pictures, the three buttons and the two markers of the slot.
                        If objService.Status = ServiceControllerStatus.Running Then
                            ' The three state pictures are always set together, which leaves
                            ' exactly one of them visible after a handled status. For Running,
                            ' that is the run picture.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' Start is off because the service already runs, so only Stop and
                            ' Restart are offered. Example: a ticked slot whose service reads
                            ' Running ends with the run and OK pictures shown, the warning hidden,
                            ' Start disabled, and Stop and Restart enabled.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' PictureDienst_1OK becomes visible only in this case: a ticked slot
                            ' with status Running. Every other matched case of slot 1 hides it,
                            ' and a free slot leaves it as it was.
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' A stopped service enables Start and Restart and disables Stop. Restart
                        ' stays enabled in all three handled states.
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            ' For Stopped, the stop picture is the only one of the three state
                            ' pictures shown.
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' In a ticked slot, the warning picture is what sets Stopped apart
                            ' from Running. The unticked branch below keeps the warning hidden for
                            ' the same status.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' A paused service offers only Restart; neither Start nor Stop is enabled.
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            ' For Paused, the pause picture is the only one of the three state
                            ' pictures shown.
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' A ticked slot marks Paused the same way as Stopped: warning shown,
                            ' OK hidden. Only Running gets the OK picture.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Only Running, Stopped and Paused are handled. A pending state such as
                        ' StartPending or StopPending matches none of the three blocks, so the
                        ' pictures and buttons keep whatever an earlier hover set. The caption and
                        ' the cancel picture are still updated.
                        PictureCancelDienst1.Visible = False
                    Else
                        ' The button rules here are the same as in the checked branch. OK and
                        ' warning stay hidden whatever the status is.
                        If objService.Status = ServiceControllerStatus.Running Then
                            ' Example: an unticked slot whose service reads Running shows the run
                            ' picture and, after these blocks, the cancel picture. Start is off,
                            ' and Stop and Restart are on.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            ' A stopped service in an unticked slot gets the same Start, Stop and
                            ' Restart states as in a ticked slot. The buttons stay usable even
                            ' though the slot raises no warning.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' The cancel picture is set after the status blocks, whatever their
                        ' outcome. For a matched service it therefore follows only the checkbox:
                        ' shown when unticked, hidden when ticked, even during a pending state.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 2 follows the slot 1 rules. Its final button color is decided by
        ' sLine_setAppFile67, the 58 + 9 = 67th line.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' A free checkbox is disabled first, so the user cannot tick it. The Text and Checked
            ' assignments that follow then reset it to an unticked "Frei".
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            ' If the box was ticked, setting Checked to False raises CheckedChanged. Any handler
            ' attached to that event then runs in the middle of this refresh, before slots 3 to 10
            ' are processed.
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else
            ' Gainsboro (220, 220, 220) is lighter than the Gray (128, 128, 128) used for an
            ' active restart plan. A button left at Gainsboro after a failed settings read can
            ' still be told apart from one whose plan is set.
            ButtonDienst2.BackColor = Color.Gainsboro
            ' The loop does not stop at the first match; it visits every installed service. The
            ' time spent on each occupied slot therefore grows with the number of services on the
            ' machine, and the form does not respond while this runs.
            For Each objService In ServiceController.GetServices
                ' Only an exact text match counts. A checkbox text that differs from the display
                ' name, even by one trailing space, matches nothing and leaves the slot's
                ' pictures, buttons and caption as they were.
                If objService.DisplayName = CheckBoxDienst2.Text Then
                    ' The caption is written for every matched status, so it is the only place a
                    ' pending state shows up. Example: during StartPending the caption reads
                    ' "StartPending", while the pictures still show the state from an earlier
                    ' hover.
                    GroupBoxDienst2.Text = objService.Status.ToString
                    ' Checked is read at the moment of the hover. Ticking or unticking the box
                    ' changes nothing in the pictures until a later hover runs this block again.
                    If CheckBoxDienst2.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            ' Slot 2's OK picture appears only when its box is ticked and its
                            ' service is running.
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            ' For a ticked slot 2, a stopped service shows the warning picture and
                            ' enables Start in the same pass.
                            PictureWarningDienst2.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        PictureCancelDienst2.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Slot 2's cancel picture shows whenever a matched service sits in an
                        ' unticked slot, whether that service is running, stopped, paused or
                        ' pending.
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 3 follows the same rules. Its final button color comes from sLine_setAppFile76 (58
        ' + 18).
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' Free detection looks only at the text. A name that matches no installed service is
            ' treated as occupied: the button turns Gainsboro and the slot keeps its earlier
            ' pictures. A service that has been removed therefore goes on showing its last known
            ' state.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' DisplayName is the longer name shown in the services list, not the short
                ' ServiceName. Slot 3's checkbox must hold that display name for the lookup to
                ' succeed.
                If objService.DisplayName = CheckBoxDienst3.Text Then
                    GroupBoxDienst3.Text = objService.Status.ToString
                    If CheckBoxDienst3.Checked = True Then
                        ' Running, ticked: run and OK pictures on, warning off, Start off, Stop
                        ' and Restart on.
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        ' In the ticked branch the warning shows for both Stopped and Paused, but
                        ' Start is enabled only for Stopped. The two do not always change
                        ' together.
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        ' Cancel is hidden in the ticked branch and shown in the unticked one. For
                        ' a matched service, cancel and the tick never show at the same time.
                        PictureCancelDienst3.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' The stopped-state buttons here match the ticked branch: Start and
                        ' Restart on, Stop off.
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' For slot 3, as for every slot, this is the only place an unticked
                        ' matched service gets its cancel picture.
                        PictureCancelDienst3.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 4's final button color comes from sLine_setAppFile85 (58 + 27).
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            ' Text such as " Frei" with a leading space is not recognised as free. It goes through
            ' the service lookup instead, where a display name must equal it exactly.
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            ' This clears the tick only for a slot judged free. An occupied slot keeps whatever
            ' tick the user set.
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else
            ButtonDienst4.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                If objService.DisplayName = CheckBoxDienst4.Text Then
                    ' GroupBoxDienst4's caption changes only when a service matched. A free slot 4
                    ' keeps the caption of the last service it showed, because the free branch
                    ' never touches the group box.
                    GroupBoxDienst4.Text = objService.Status.ToString
                    If CheckBoxDienst4.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            ' Slot 4's OK picture is shown here and hidden in every other matched
                            ' case of slot 4.
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        ' Paused, ticked: Start and Stop off, Restart on, and the pause and
                        ' warning pictures shown.
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        ' The cancel picture is hidden after the three blocks, so a ticked slot
                        ' whose service is pending still loses it.
                        PictureCancelDienst4.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' For an unticked slot 4 the cancel picture is shown even when the status
                        ' matched none of the three blocks above.
                        PictureCancelDienst4.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 5 is refreshed like every other slot. If it is free, this disables CheckBoxDienst5,
        ' the control whose hover runs this handler. A disabled control receives no mouse input,
        ' so hovering it no longer triggers the refresh until it is enabled again.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            CheckBoxDienst5.Enabled = False
            ' Writing "Frei" raises TextChanged on the hovered checkbox only when its text was
            ' empty. When it already reads "Frei", the assignment changes nothing.
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else
            ' Occupied slot 5 gets the interim Gainsboro like the others. Its final color is
            ' decided by sLine_setAppFile94 at the end.
            ButtonDienst5.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' The hovered slot is looked up like every other slot. Its own checkbox text is
                ' the display name being searched for.
                If objService.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = objService.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            ' A ticked slot 5 with a running service is the only case that shows
                            ' PictureDienst_5OK.
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            ' Stopped, ticked: stop and warning pictures shown; Start and Restart
                            ' enabled.
                            PictureWarningDienst5.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        ' This runs after the status blocks, so it holds for every matched status,
                        ' handled or not.
                        PictureCancelDienst5.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' For an unticked slot 5, showing cancel is the only marker change; OK and
                        ' warning were hidden by the blocks above.
                        PictureCancelDienst5.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 6's final button color comes from sLine_setAppFile103 (58 + 45).
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            ' Slot 6 is judged free only by its text. Whether a service was ever matched before
            ' plays no part.
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ' White stands until the restart-plan block runs. There sLine_setAppFile103 decides
            ' whether slot 6 turns Gray.
            ButtonDienst6.BackColor = Color.White
        Else
            ' An occupied slot 6 is colored Gainsboro whether or not its name matches an installed
            ' service.
            ButtonDienst6.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' If two services carried the same display name, both would pass this test, and
                ' the later one in the enumeration would set the slot last.
                If objService.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = objService.Status.ToString
                    If CheckBoxDienst6.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            ' In slot 6, as in every slot, OK and warning are never both shown
                            ' after a handled status.
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            ' Stopped, ticked, slot 6: the warning is shown and OK hidden.
                            PictureWarningDienst6.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        ' The tick decides cancel for slot 6, not the status.
                        PictureCancelDienst6.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' An unticked slot 6 with a matched service always ends with cancel shown.
                        PictureCancelDienst6.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 7's final button color comes from sLine_setAppFile112 (58 + 54).
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then
            ' Slot 7's free branch resets text and tick but leaves the state pictures, the caption
            ' and the cancel picture as an earlier pass left them.
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ' White marks free slot 7 only until sLine_setAppFile112 is applied.
            ButtonDienst7.BackColor = Color.White
        Else
            ButtonDienst7.BackColor = Color.Gainsboro
            ' A fresh service list is fetched for slot 7, so a status change since slot 1's
            ' enumeration is picked up here.
            For Each objService In ServiceController.GetServices
                If objService.DisplayName = CheckBoxDienst7.Text Then
                    ' The caption for slot 7 shows the status name of the service that matched
                    ' last.
                    GroupBoxDienst7.Text = objService.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            ' Running, ticked, slot 7: OK picture on, warning off.
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            ' Paused, ticked, slot 7: warning on, OK off, and only Restart
                            ' enabled.
                            PictureWarningDienst7.Visible = True
                        End If
                        PictureCancelDienst7.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Unticked slot 7: cancel on after any matched status.
                        PictureCancelDienst7.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 8's final button color comes from sLine_setAppFile121 (58 + 63).
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            ' For slot 8 the same two texts mark the slot free: "" and "Frei".
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ' Free slot 8's White is replaced by Gray if sLine_setAppFile121 is True.
            ButtonDienst8.BackColor = Color.White
        Else
            ButtonDienst8.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' Slot 8 updates only when the checkbox text equals a display name. Otherwise its
                ' controls keep the state from an earlier hover.
                If objService.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = objService.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            ' Only a ticked, running slot 8 shows PictureDienst_8OK.
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            ' Stopped, ticked, slot 8: stop and warning pictures shown.
                            PictureWarningDienst8.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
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
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Unticked slot 8 ends with cancel shown once a service matched.
                        PictureCancelDienst8.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 9's final button color comes from sLine_setAppFile130 (58 + 72).
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            ' Slot 9 follows the same free test. Its checkbox is disabled as soon as the text is
            ' empty or "Frei".
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ' Free slot 9's White lasts until sLine_setAppFile130 decides its final color.
            ButtonDienst9.BackColor = Color.White
        Else
            ButtonDienst9.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' For slot 9 the whole service list is searched again from the start.
                If objService.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = objService.Status.ToString
                    If CheckBoxDienst9.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            ' The OK picture of slot 9 appears only for a ticked slot with a
                            ' running service.
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            ' Paused, ticked, slot 9: pause and warning pictures shown; only
                            ' Restart is on.
                            PictureWarningDienst9.Visible = True
                        End If
                        PictureCancelDienst9.Visible = False
                    Else
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Unticked slot 9: cancel shown after any matched status.
                        PictureCancelDienst9.Visible = True
                    End If
                End If
            Next
        End If
        ' Slot 10 is the last slot. Its final button color comes from sLine_setAppFile139 (58 +
        ' 81).
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Slot 10 is the last slot refreshed. If an exception occurs in an earlier slot, this
            ' block is not reached on that hover.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ' Free slot 10's White lasts until sLine_setAppFile139 is tested.
            ButtonDienst10.BackColor = Color.White
        Else
            ButtonDienst10.BackColor = Color.Gainsboro
            For Each objService In ServiceController.GetServices
                ' A display-name match for slot 10 updates its caption, pictures and buttons in
                ' the blocks below.
                If objService.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = objService.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            ' Slot 10 shows OK only when its box is ticked and its service is
                            ' running.
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            ' Stopped, ticked, slot 10: warning shown, Start and Restart on.
                            PictureWarningDienst10.Visible = True
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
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
                        If objService.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If objService.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        ' Unticked slot 10: cancel shown, which completes the refresh of all ten
                        ' slots before the settings file is read.
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
        End If

        ' The file named by sFileAppSet is opened anew on every hover, so changes written to it
        ' between hovers take effect on the next one.
        fFile8 = New StreamReader(sFileAppSet)
        'Auslesen der 8.Datei...
        sLine_setAppFile1 = fFile8.ReadLine()
        ' The settings file is read strictly by position. Each ReadLine takes the next line, and
        ' the number in each field name matches its line in the file. Adding or removing one line
        ' in the file shifts every later field, which puts text onto boolean fields and moves the
        ' restart-plan flags onto other values.
        sLine_setAppFile2 = fFile8.ReadLine()
        sLine_setAppFile3 = fFile8.ReadLine()
        sLine_setAppFile4 = fFile8.ReadLine()
        sLine_setAppFile5 = fFile8.ReadLine()
        sLine_setAppFile6 = fFile8.ReadLine()
        sLine_setAppFile7 = fFile8.ReadLine()
        sLine_setAppFile8 = fFile8.ReadLine()
        sLine_setAppFile9 = fFile8.ReadLine()
        sLine_setAppFile10 = fFile8.ReadLine()
        sLine_setAppFile11 = fFile8.ReadLine()
        sLine_setAppFile12 = fFile8.ReadLine()
        sLine_setAppFile13 = fFile8.ReadLine()
        sLine_setAppFile14 = fFile8.ReadLine()
        sLine_setAppFile15 = fFile8.ReadLine()
        sLine_setAppFile16 = fFile8.ReadLine()
        sLine_setAppFile17 = fFile8.ReadLine()
        sLine_setAppFile18 = fFile8.ReadLine()
        sLine_setAppFile19 = fFile8.ReadLine()
        sLine_setAppFile20 = fFile8.ReadLine()
        sLine_setAppFile21 = fFile8.ReadLine()
        sLine_setAppFile22 = fFile8.ReadLine()
        sLine_setAppFile23 = fFile8.ReadLine()
        sLine_setAppFile24 = fFile8.ReadLine()
        sLine_setAppFile25 = fFile8.ReadLine()
        sLine_setAppFile26 = fFile8.ReadLine()
        sLine_setAppFile27 = fFile8.ReadLine()
        sLine_setAppFile28 = fFile8.ReadLine()
        sLine_setAppFile29 = fFile8.ReadLine()
        sLine_setAppFile30 = fFile8.ReadLine()
        sLine_setAppFile31 = fFile8.ReadLine()
        sLine_setAppFile32 = fFile8.ReadLine()
        sLine_setAppFile33 = fFile8.ReadLine()
        sLine_setAppFile34 = fFile8.ReadLine()
        sLine_setAppFile35 = fFile8.ReadLine()
        sLine_setAppFile36 = fFile8.ReadLine()
        sLine_setAppFile37 = fFile8.ReadLine()
        sLine_setAppFile38 = fFile8.ReadLine()
        sLine_setAppFile39 = fFile8.ReadLine()
        sLine_setAppFile40 = fFile8.ReadLine()
        sLine_setAppFile41 = fFile8.ReadLine()
        sLine_setAppFile42 = fFile8.ReadLine()
        sLine_setAppFile43 = fFile8.ReadLine()
        sLine_setAppFile44 = fFile8.ReadLine()
        sLine_setAppFile45 = fFile8.ReadLine()
        sLine_setAppFile46 = fFile8.ReadLine()
        sLine_setAppFile47 = fFile8.ReadLine()
        sLine_setAppFile48 = fFile8.ReadLine()
        sLine_setAppFile49 = fFile8.ReadLine()
        sLine_setAppFile50 = fFile8.ReadLine()
        ' sLine_setAppFile51 is the last value read before the first converted line.
        sLine_setAppFile51 = fFile8.ReadLine()
        ' The 52nd line must hold text that CInt can convert, such as "30". An empty or
        ' non-numeric line raises InvalidCastException, and none of the later fields or the
        ' restart-plan colors are updated on this hover.
        sLine_setAppFile52 = CInt(fFile8.ReadLine())
        sLine_setAppFile53 = fFile8.ReadLine()
        sLine_setAppFile54 = fFile8.ReadLine()
        sLine_setAppFile55 = fFile8.ReadLine()
        sLine_setAppFile56 = fFile8.ReadLine()
        ' sLine_setAppFile57 is the last plain line before slot 1's flag.
        sLine_setAppFile57 = fFile8.ReadLine()
        ' Slot 1's restart-plan flag is the 58th line. From here the flags repeat every nine
        ' lines, so slot n's flag sits at 58 + 9 × (n − 1). For example, slot 4 is 58 + 27 = 85
        ' and slot 10 is 58 + 81 = 139.
        sLine_setAppFile58 = CBool(fFile8.ReadLine())
        ' The 59th line stays text. From here on the file is laid out in nine-line groups: one
        ' text line, then eight booleans. The last boolean of each group is the flag tested below
        ' for the next slot.
        sLine_setAppFile59 = fFile8.ReadLine()
        ' CBool accepts True or False, or a number, where 0 gives False and any other number gives
        ' True. Any other text raises InvalidCastException, so a hand-edited file must keep these
        ' lines in that form.
        sLine_setAppFile60 = CBool(fFile8.ReadLine())
        sLine_setAppFile61 = CBool(fFile8.ReadLine())
        sLine_setAppFile62 = CBool(fFile8.ReadLine())
        sLine_setAppFile63 = CBool(fFile8.ReadLine())
        sLine_setAppFile64 = CBool(fFile8.ReadLine())
        sLine_setAppFile65 = CBool(fFile8.ReadLine())
        sLine_setAppFile66 = CBool(fFile8.ReadLine())
        ' Example: a 67th line reading "True" or "1" turns ButtonDienst2 Gray at the end; "False"
        ' or "0" leaves it White.
        sLine_setAppFile67 = CBool(fFile8.ReadLine())      'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This text line opens the group whose eighth boolean, sLine_setAppFile76, is slot 3's
        ' flag: 68 + 8 = 76.
        sLine_setAppFile68 = fFile8.ReadLine()
        sLine_setAppFile69 = CBool(fFile8.ReadLine())
        sLine_setAppFile70 = CBool(fFile8.ReadLine())
        sLine_setAppFile71 = CBool(fFile8.ReadLine())
        sLine_setAppFile72 = CBool(fFile8.ReadLine())
        sLine_setAppFile73 = CBool(fFile8.ReadLine())
        sLine_setAppFile74 = CBool(fFile8.ReadLine())
        sLine_setAppFile75 = CBool(fFile8.ReadLine())
        ' Example: a 76th line reading "True" makes ButtonDienst3 Gray and gives it the
        ' restart-plan tooltip.
        sLine_setAppFile76 = CBool(fFile8.ReadLine())
        ' This group ends in sLine_setAppFile85, slot 4's flag: 77 + 8 = 85.
        sLine_setAppFile77 = fFile8.ReadLine()
        ' The unconverted text lines sit nine apart, at 59, 68, 77 and so on. This one opens slot
        ' 4's group.
        sLine_setAppFile78 = CBool(fFile8.ReadLine())
        sLine_setAppFile79 = CBool(fFile8.ReadLine())
        sLine_setAppFile80 = CBool(fFile8.ReadLine())
        sLine_setAppFile81 = CBool(fFile8.ReadLine())
        sLine_setAppFile82 = CBool(fFile8.ReadLine())
        sLine_setAppFile83 = CBool(fFile8.ReadLine())
        sLine_setAppFile84 = CBool(fFile8.ReadLine())
        ' If this value turns out True, slot 4 turns Gray whether it is free or occupied.
        sLine_setAppFile85 = CBool(fFile8.ReadLine())      'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile94, slot 5's flag: 86 + 8 = 94.
        sLine_setAppFile86 = fFile8.ReadLine()
        sLine_setAppFile87 = CBool(fFile8.ReadLine())
        sLine_setAppFile88 = CBool(fFile8.ReadLine())
        sLine_setAppFile89 = CBool(fFile8.ReadLine())
        sLine_setAppFile90 = CBool(fFile8.ReadLine())
        sLine_setAppFile91 = CBool(fFile8.ReadLine())
        sLine_setAppFile92 = CBool(fFile8.ReadLine())
        sLine_setAppFile93 = CBool(fFile8.ReadLine())
        ' Example: a 94th line reading "1" turns the hovered slot's own button Gray.
        sLine_setAppFile94 = CBool(fFile8.ReadLine())      'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile103, slot 6's flag: 95 + 8 = 103.
        sLine_setAppFile95 = fFile8.ReadLine()
        sLine_setAppFile96 = CBool(fFile8.ReadLine())
        sLine_setAppFile97 = CBool(fFile8.ReadLine())
        sLine_setAppFile98 = CBool(fFile8.ReadLine())
        sLine_setAppFile99 = CBool(fFile8.ReadLine())
        sLine_setAppFile100 = CBool(fFile8.ReadLine())
        sLine_setAppFile101 = CBool(fFile8.ReadLine())
        sLine_setAppFile102 = CBool(fFile8.ReadLine())
        ' A 103rd line reading "False" leaves ButtonDienst6 White and clears its tooltip.
        sLine_setAppFile103 = CBool(fFile8.ReadLine())     'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile112, slot 7's flag: 104 + 8 = 112.
        sLine_setAppFile104 = fFile8.ReadLine()
        sLine_setAppFile105 = CBool(fFile8.ReadLine())
        sLine_setAppFile106 = CBool(fFile8.ReadLine())
        sLine_setAppFile107 = CBool(fFile8.ReadLine())
        sLine_setAppFile108 = CBool(fFile8.ReadLine())
        sLine_setAppFile109 = CBool(fFile8.ReadLine())
        sLine_setAppFile110 = CBool(fFile8.ReadLine())
        sLine_setAppFile111 = CBool(fFile8.ReadLine())
        ' Slot 7's flag sits nine lines after slot 6's: 103 + 9 = 112.
        sLine_setAppFile112 = CBool(fFile8.ReadLine())     'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile121, slot 8's flag: 113 + 8 = 121.
        sLine_setAppFile113 = fFile8.ReadLine()
        sLine_setAppFile114 = CBool(fFile8.ReadLine())
        sLine_setAppFile115 = CBool(fFile8.ReadLine())
        sLine_setAppFile116 = CBool(fFile8.ReadLine())
        sLine_setAppFile117 = CBool(fFile8.ReadLine())
        sLine_setAppFile118 = CBool(fFile8.ReadLine())
        sLine_setAppFile119 = CBool(fFile8.ReadLine())
        sLine_setAppFile120 = CBool(fFile8.ReadLine())
        ' Example: a 121st line reading "-1" converts to True and turns ButtonDienst8 Gray.
        sLine_setAppFile121 = CBool(fFile8.ReadLine())     'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile130, slot 9's flag: 122 + 8 = 130.
        sLine_setAppFile122 = fFile8.ReadLine()
        sLine_setAppFile123 = CBool(fFile8.ReadLine())
        sLine_setAppFile124 = CBool(fFile8.ReadLine())
        sLine_setAppFile125 = CBool(fFile8.ReadLine())
        sLine_setAppFile126 = CBool(fFile8.ReadLine())
        sLine_setAppFile127 = CBool(fFile8.ReadLine())
        sLine_setAppFile128 = CBool(fFile8.ReadLine())
        sLine_setAppFile129 = CBool(fFile8.ReadLine())
        ' Slot 9's flag is 121 + 9 = 130.
        sLine_setAppFile130 = CBool(fFile8.ReadLine())     'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group ends in sLine_setAppFile139, slot 10's flag: 131 + 8 = 139.
        sLine_setAppFile131 = fFile8.ReadLine()
        sLine_setAppFile132 = CBool(fFile8.ReadLine())
        sLine_setAppFile133 = CBool(fFile8.ReadLine())
        sLine_setAppFile134 = CBool(fFile8.ReadLine())
        sLine_setAppFile135 = CBool(fFile8.ReadLine())
        sLine_setAppFile136 = CBool(fFile8.ReadLine())
        sLine_setAppFile137 = CBool(fFile8.ReadLine())
        sLine_setAppFile138 = CBool(fFile8.ReadLine())
        ' This is the last flag tested below; a file of exactly 139 valid lines still fails on the
        ' group that follows.
        sLine_setAppFile139 = CBool(fFile8.ReadLine())     'Diesen Schlüsseletzen, um den Dienstebutton (fFile8) zu aktivieren.
        ' This group follows slot 10's and ends in sLine_setAppFile148, which no button below
        ' tests. Its eight lines must still be valid booleans for the read to succeed.
        sLine_setAppFile140 = fFile8.ReadLine()
        ' These conversions run for every hover even though their values do not change any control
        ' here.
        sLine_setAppFile141 = CBool(fFile8.ReadLine())
        sLine_setAppFile142 = CBool(fFile8.ReadLine())
        sLine_setAppFile143 = CBool(fFile8.ReadLine())
        sLine_setAppFile144 = CBool(fFile8.ReadLine())
        sLine_setAppFile145 = CBool(fFile8.ReadLine())
        sLine_setAppFile146 = CBool(fFile8.ReadLine())
        sLine_setAppFile147 = CBool(fFile8.ReadLine())
        ' This is the 148th line, the last one that must hold a valid boolean.
        sLine_setAppFile148 = CBool(fFile8.ReadLine())
        ' The last three fields are kept as text, so these lines may be missing: ReadLine then
        ' returns Nothing and nothing is converted. Every CInt or CBool line before them must be
        ' present. A missing line is converted from an empty string and raises
        ' InvalidCastException, so any file shorter than 148 lines stops this handler before the
        ' colors are set.
        sLine_setAppFile149 = fFile8.ReadLine()
        ' Any lines after the 151st are not read and have no effect on this handler.
        sLine_setAppFile150 = fFile8.ReadLine()
        sLine_setAppFile151 = fFile8.ReadLine()
        ' Close is reached only after every conversion above has succeeded. It releases the file,
        ' so the next hover can open it again.
        fFile8.Close()
        ' This block runs only after all ten slots have been refreshed, so the Gray or White it
        ' sets is the color each ButtonDienst keeps once the handler returns. The Gainsboro or
        ' White chosen for each slot above is replaced here. A slot marked "Frei" still turns Gray
        ' when its flag is True.
        If sLine_setAppFile58 = True Then
            ' Gray marks slot 1's restart plan as active, whatever state the slot was left in
            ' above: free, occupied, ticked or unmatched.
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip is only ever set here. The Else branch removes the tooltip text from
            ' the button once its flag turns False.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else : ButtonDienst1.BackColor = Color.White
            ' A flag read as False gives White, so an occupied slot 1 that was Gainsboro a moment
            ' ago ends White here.
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If
        ' The flag for slot 2 is the eighth boolean after the text line sLine_setAppFile59.
        If sLine_setAppFile67 = True Then
            ' Example: with a 67th line of "True", ButtonDienst2 ends Gray with the tooltip, even
            ' when slot 2 is occupied and running.
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else : ButtonDienst2.BackColor = Color.White
            ' Clearing the tooltip with an empty text makes slot 2 show no hint when its flag is
            ' False.
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If
        ' The flag for slot 3 is nine lines after slot 2's: 67 + 9 = 76.
        If sLine_setAppFile76 = True Then
            ' Slot 3 turns Gray only when its 76th line converted to True.
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else : ButtonDienst3.BackColor = Color.White
            ' White and an empty tooltip together mark slot 3 as having no active restart plan.
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If
        ' The flag for slot 4 is 76 + 9 = 85.
        If sLine_setAppFile85 = True Then
            ' Slot 4's Gray comes from the 85th line alone.
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else : ButtonDienst4.BackColor = Color.White
            ' With slot 4's flag False, its button ends White whatever the service lookup found.
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If
        ' The flag for slot 5 is 85 + 9 = 94. The button of the hovered slot is colored like the
        ' others.
        If sLine_setAppFile94 = True Then
            ' The hovered slot gets its final color from the 94th line like any other slot.
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else : ButtonDienst5.BackColor = Color.White
            ' If slot 5's flag is False, its tooltip is cleared, even while the pointer rests on
            ' its checkbox.
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If
        ' The flag for slot 6 is 94 + 9 = 103.
        If sLine_setAppFile103 = True Then
            ' Slot 6 turns Gray when the 103rd line converted to True.
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else : ButtonDienst6.BackColor = Color.White
            ' A False flag gives slot 6 White and removes its tooltip text.
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If
        ' The flag for slot 7 is 103 + 9 = 112.
        If sLine_setAppFile112 = True Then
            ' Slot 7's Gray depends only on the 112th line.
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else : ButtonDienst7.BackColor = Color.White
            ' With slot 7's flag False, its button ends White.
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If
        ' The flag for slot 8 is 112 + 9 = 121.
        If sLine_setAppFile121 = True Then
            ' Slot 8 turns Gray when the 121st line converted to True.
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else : ButtonDienst8.BackColor = Color.White
            ' A False flag leaves slot 8 White with no tooltip.
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If
        ' The flag for slot 9 is 121 + 9 = 130.
        If sLine_setAppFile130 = True Then
            ' Slot 9's color follows the 130th line.
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else : ButtonDienst9.BackColor = Color.White
            ' With slot 9's flag False, its button ends White and its tooltip is cleared.
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If
        ' The flag for slot 10 is 130 + 9 = 139, the last flag tested. Any later fields read above
        ' are not used for coloring.
        If sLine_setAppFile139 = True Then
            ' Slot 10 turns Gray when the 139th line converted to True.
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else : ButtonDienst10.BackColor = Color.White
            ' This is the last step of the handler: slot 10's tooltip is cleared when its flag is
            ' False.
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If
    End Sub

#End Region

End Class
