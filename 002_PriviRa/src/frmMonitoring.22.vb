Imports Microsoft.Win32
Imports System.IO
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports System.Management
Imports System.Timers
Imports System.Runtime.InteropServices

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler is wired only to hovering over the sixth check box, yet it refreshes all ten
    ''' slots. It first shows the live status of each named service, then marks slots with a restart
    ''' plan from the settings file. The two passes must keep this order, because the second pass
    ''' overwrites the button colour set by the first. Each hover enumerates the installed services
    ''' once per occupied slot and opens the settings file again.
    ''' </summary>
    Private Sub CheckBoxDienst6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst6.MouseHover
        ' Declared here but first assigned only when the settings file is opened, after all ten
        ' slots have been refreshed. Nothing reads from it before that point, and it is the only
        ' reader this handler opens.
        Dim objReader As System.IO.StreamReader
        ' Every For Each below names this same local as its loop variable. Each loop therefore
        ' reassigns it to the enumerated services in turn, and each match test reads the service
        ' it currently holds.
        Dim service As New ServiceController()
        ' Empty text is treated the same as Frei and is rewritten to Frei, so after one hover a
        ' free slot always reads Frei. A free slot gets its check box unchecked and disabled, and
        ' all three action buttons disabled. The status pictures and the group box text are left
        ' as they were.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' A disabled check box cannot be ticked by the user, so a free slot stays unchecked.
            ' Nothing in this handler sets a check box's Enabled back to True, so re-enabling a
            ' slot has to happen elsewhere.
            CheckBoxDienst1.Enabled = False
            CheckBoxDienst1.Text = "Frei"
            ' If the box was ticked, unticking it here raises its CheckedChanged event. Any
            ' handler attached to that event then runs in the middle of this refresh, before the
            ' remaining slots are processed.
            CheckBoxDienst1.Checked = False
            ' The three action buttons are switched off together. In this handler, only a later
            ' hover that finds an installed service in a settled state turns any of them on again.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Only slot 1 touches its warning picture when free. It sets Enabled, not Visible, so
            ' a warning icon that is already showing stays on screen.
            PictureWarningDienst1.Enabled = False
            ' This colour is provisional. The restart-plan pass at the end writes BackColor again
            ' for every slot, free or not. A free slot 1 whose flag line holds True therefore
            ' still ends up Gray.
            ButtonDienst1.BackColor = Color.White
        Else
            ' Gainsboro never survives to the end of a hover, because the final pass always
            ' replaces it with Gray or White. For example, an occupied slot 1 whose flag line is
            ' False turns Gainsboro here and White at the end.
            ButtonDienst1.BackColor = Color.Gainsboro
            ' The check box text is matched against DisplayName, the name shown in the Services
            ' console, not the short service name. If no installed service matches, nothing in
            ' this slot changes except the Gainsboro colour, and the restart-plan pass overwrites
            ' that colour later.
            For Each service In ServiceController.GetServices
                ' Each match reruns the whole block, so if several enumerated entries matched, the
                ' last one in enumeration order would decide the display. GetServices lists
                ' services but not device drivers, so a driver's name in the check box finds
                ' nothing.
                If service.DisplayName = CheckBoxDienst1.Text Then
                    ' This shows the enum name of the status, for example Running, Stopped or
                    ' StartPending. For pending and other transitional states, this text is the
                    ' only feedback. None of the three state blocks below matches those states, so
                    ' the icons and buttons keep whatever they showed before until a later hover
                    ' sees Running, Stopped or Paused.
                    GroupBoxDienst1.Text = service.Status.ToString
                    ' Both branches enable the buttons the same way for each status. The check box
                    ' only decides which pictures appear. When checked, the OK picture shows while
                    ' the service is running, the warning picture shows while it is stopped or
                    ' paused, and the cancel picture is hidden. When unchecked, OK and warning are
                    ' hidden and the cancel picture shows, whatever the state.
                    If CheckBoxDienst1.Checked = True Then
                        ' Each state block sets all three state pictures. After a settled state is
                        ' seen, exactly one of run, stop and pause is visible.
                        If service.Status = ServiceControllerStatus.Running Then
                            ' For Running, the run picture is shown and the stop and pause
                            ' pictures are hidden on the next two lines. An icon from the slot's
                            ' previous state therefore cannot linger beside it.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' Start is off because the service is already running. Stop and
                            ' Restart are the two actions offered for a running service, in both
                            ' the checked and unchecked branches.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' In the checked branch, each settled state sets PictureDienst_1OK and
                            ' PictureWarningDienst1 to opposite values. Once Running, Stopped or
                            ' Paused has been seen, exactly one of the pair is visible.
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' The three state tests are separate If statements. Each one reads the
                        ' Status property again rather than reusing the value written to the group
                        ' box caption.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ' Stopped reverses the running case: Start is on and Stop is off. From
                            ' this slot the user can then only start or restart the stopped
                            ' service.
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' This is the case the warning picture is for: a ticked slot whose
                            ' service is found stopped.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' When paused, neither Start nor Stop is enabled. Restart stays enabled in
                        ' all three settled states, so it is the only action available on a paused
                        ' service.
                        If service.Status = ServiceControllerStatus.Paused Then
                            ' Paused shows only the pause picture. The run and stop pictures are
                            ' cleared so that a slot that was running or stopped before does not
                            ' end up with two state icons.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' In the checked branch, a paused service shows the same warning as a
                            ' stopped one. Running is the only settled state that shows the OK
                            ' picture.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' This line runs after the three tests, whichever of them matched. A
                        ' ticked slot therefore hides its cancel picture even in a pending state,
                        ' where the state icons were left unchanged.
                        PictureCancelDienst1.Visible = False
                    Else
                        ' This branch uses the same button rules as the checked branch above. The
                        ' only difference is that OK and warning stay hidden, so an unchecked slot
                        ' never shows a warning, even when its service is stopped.
                        If service.Status = ServiceControllerStatus.Running Then
                            ' When unchecked and Running, the state icon and the three buttons get
                            ' exactly the values of the checked branch. Unticking a slot does not
                            ' change what the user can do with the service.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Forcing OK and warning hidden clears whatever an earlier ticked
                            ' hover left on screen. For example, unticking a slot with a running
                            ' service removes its OK picture on the next hover.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' When unchecked and Stopped: Start on, Stop off, Restart on, and the stop
                        ' picture is the only state icon visible, with no warning beside it.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' For example, a ticked slot whose service stopped shows the warning.
                            ' After the user unticks it, the next hover reaches this line, and the
                            ' warning disappears while the stop icon remains.
                            PictureWarningDienst1.Visible = False
                        End If
                        ' When unchecked and Paused, icons and buttons mirror the checked paused
                        ' case, with Restart as the only enabled action.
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
                        ' This is set after the three state tests, so an unticked slot shows its
                        ' cancel picture whenever its service is found, even in a pending state.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 2 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' When slot 2 is emptied between hovers, its state icons, OK, warning and cancel
            ' pictures keep the values from its last occupied hover. Its buttons go dark, so old
            ' icons can remain beside disabled buttons.
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else
            ButtonDienst2.BackColor = Color.Gainsboro
            ' GetServices runs again for this slot. The installed services are enumerated afresh
            ' for each occupied slot, so each slot sees the list as it is at that moment.
            For Each service In ServiceController.GetServices
                ' The = comparison of two strings follows the Option Compare setting in effect for
                ' this file, which decides whether letter case must match the display name.
                If service.DisplayName = CheckBoxDienst2.Text Then
                    GroupBoxDienst2.Text = service.Status.ToString
                    If CheckBoxDienst2.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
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
                        PictureCancelDienst2.Visible = False
                    Else
                        If service.Status = ServiceControllerStatus.Running Then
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
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 3 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' For slot 3, this branch is taken only for an empty text or exactly Frei. Any other
            ' text, even a single space, counts as occupied and goes to the service search, where
            ' it finds nothing.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst3.Text Then
                    GroupBoxDienst3.Text = service.Status.ToString
                    If CheckBoxDienst3.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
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
                        PictureCancelDienst3.Visible = False
                    Else
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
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
                        ' For a found service, the cancel picture separates an unticked slot from
                        ' a ticked one. In the unticked branch, OK and warning are both hidden
                        ' whatever the state.
                        PictureCancelDienst3.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 4 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            ' Each slot block writes only the controls numbered for its own slot. Processing slots
            ' 1 to 3 earlier in this hover therefore does not change the text tested here.
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else
            ButtonDienst4.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst4.Text Then
                    GroupBoxDienst4.Text = service.Status.ToString
                    If CheckBoxDienst4.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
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
                            PictureWarningDienst4.Visible = True
                        End If
                        PictureCancelDienst4.Visible = False
                    Else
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
                        PictureCancelDienst4.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 5 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            ' Empty text and Frei are the only values treated as free. Slot 5 therefore disables
            ' itself on the first hover after its text is cleared.
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else
            ' A slot's service search runs only when its own text names something. A free slot
            ' takes the branch above and costs no enumeration.
            ButtonDienst5.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = service.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        ' For example, a ticked slot 5 whose service is caught in StopPending
                        ' passes all three tests without a match. Its run icon and enabled Stop
                        ' button stay as a previous Running hover set them.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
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
                            PictureWarningDienst5.Visible = True
                        End If
                        PictureCancelDienst5.Visible = False
                    Else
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
                        ' The unticked Stopped case for slot 5 enables Start just as the ticked
                        ' case does. The check box affects only the pictures, never which action
                        ' can be taken.
                        If service.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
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
                        PictureCancelDienst5.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 6 is the check box that raises this event. Hovering it also rewrites its own empty
        ' text to Frei and disables it when free. Otherwise it follows slot 1 without touching the
        ' warning picture.
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            ' Disabling CheckBoxDienst6 also disables the control that raises this event. WinForms
            ' does not deliver mouse events to a disabled control, so once slot 6 is free,
            ' hovering it no longer runs this refresh.
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ButtonDienst6.BackColor = Color.White
        Else
            ButtonDienst6.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = service.Status.ToString
                    ' In this branch the handler never changes Checked. The branch taken follows
                    ' whatever the user last set by clicking the check box.
                    If CheckBoxDienst6.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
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
                        PictureCancelDienst6.Visible = False
                    Else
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
                        PictureCancelDienst6.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 7 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then
            ' Clearing slot 7's text between hovers leads here. Checked is forced off and the
            ' buttons are disabled, while the icons from its last found status stay on screen.
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ButtonDienst7.BackColor = Color.White
        Else
            ButtonDienst7.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst7.Text Then
                    GroupBoxDienst7.Text = service.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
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
                            PictureWarningDienst7.Visible = True
                        End If
                        ' For a ticked slot 7 in Paused, only Restart is left enabled, and the
                        ' warning is shown as for a stopped service.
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
                        PictureCancelDienst7.Visible = False
                    Else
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
                        PictureCancelDienst7.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 8 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            ' A free slot 8 is disabled and unticked here, and it stays that way on later hovers
            ' until something outside this handler enables it again.
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ButtonDienst8.BackColor = Color.White
        Else
            ButtonDienst8.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = service.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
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
                            PictureWarningDienst8.Visible = True
                        End If
                        PictureCancelDienst8.Visible = False
                    Else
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
                        PictureCancelDienst8.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 9 follows the same rules as slot 1, except that a free slot leaves its warning
        ' picture untouched.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            ' Free slot 9 follows the same path as the other free slots, and its buttons stay
            ' disabled until a later hover finds a service with a settled status.
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
        Else
            ButtonDienst9.BackColor = Color.Gainsboro
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = service.Status.ToString
                    If CheckBoxDienst9.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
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
                        PictureCancelDienst9.Visible = False
                    Else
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
                        PictureCancelDienst9.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 10 is the last slot and follows the same rules as slot 1, except that a free slot
        ' leaves its warning picture untouched.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Slot 10 is the last slot processed before the settings file is read.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
        Else
            ButtonDienst10.BackColor = Color.Gainsboro
            ' This is the tenth and last place GetServices can be called in one hover. With all
            ' ten slots occupied, the installed services are enumerated ten times before the file
            ' is opened.
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = service.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
                        If service.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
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
                        PictureCancelDienst10.Visible = False
                    Else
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
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
        End If

        ' The settings file at sFileAppSet is read from the start on every hover, so the markers
        ' follow whatever the file holds at that moment. If opening or reading fails, the status
        ' pass above has already been applied and the restart markers are not updated.
        objReader = New StreamReader(sFileAppSet)
        sLine_setAppFile1 = objReader.ReadLine()
        sLine_setAppFile2 = objReader.ReadLine()
        sLine_setAppFile3 = objReader.ReadLine()
        sLine_setAppFile4 = objReader.ReadLine()
        sLine_setAppFile5 = objReader.ReadLine()
        sLine_setAppFile6 = objReader.ReadLine()
        sLine_setAppFile7 = objReader.ReadLine()
        sLine_setAppFile8 = objReader.ReadLine()
        sLine_setAppFile9 = objReader.ReadLine()
        sLine_setAppFile10 = objReader.ReadLine()
        sLine_setAppFile11 = objReader.ReadLine()
        sLine_setAppFile12 = objReader.ReadLine()
        sLine_setAppFile13 = objReader.ReadLine()
        sLine_setAppFile14 = objReader.ReadLine()
        sLine_setAppFile15 = objReader.ReadLine()
        sLine_setAppFile16 = objReader.ReadLine()
        sLine_setAppFile17 = objReader.ReadLine()
        sLine_setAppFile18 = objReader.ReadLine()
        sLine_setAppFile19 = objReader.ReadLine()
        sLine_setAppFile20 = objReader.ReadLine()
        sLine_setAppFile21 = objReader.ReadLine()
        sLine_setAppFile22 = objReader.ReadLine()
        sLine_setAppFile23 = objReader.ReadLine()
        sLine_setAppFile24 = objReader.ReadLine()
        sLine_setAppFile25 = objReader.ReadLine()
        sLine_setAppFile26 = objReader.ReadLine()
        sLine_setAppFile27 = objReader.ReadLine()
        sLine_setAppFile28 = objReader.ReadLine()
        sLine_setAppFile29 = objReader.ReadLine()
        sLine_setAppFile30 = objReader.ReadLine()
        sLine_setAppFile31 = objReader.ReadLine()
        sLine_setAppFile32 = objReader.ReadLine()
        sLine_setAppFile33 = objReader.ReadLine()
        sLine_setAppFile34 = objReader.ReadLine()
        sLine_setAppFile35 = objReader.ReadLine()
        sLine_setAppFile36 = objReader.ReadLine()
        sLine_setAppFile37 = objReader.ReadLine()
        sLine_setAppFile38 = objReader.ReadLine()
        sLine_setAppFile39 = objReader.ReadLine()
        sLine_setAppFile40 = objReader.ReadLine()
        sLine_setAppFile41 = objReader.ReadLine()
        sLine_setAppFile42 = objReader.ReadLine()
        sLine_setAppFile43 = objReader.ReadLine()
        sLine_setAppFile44 = objReader.ReadLine()
        sLine_setAppFile45 = objReader.ReadLine()
        sLine_setAppFile46 = objReader.ReadLine()
        sLine_setAppFile47 = objReader.ReadLine()
        sLine_setAppFile48 = objReader.ReadLine()
        sLine_setAppFile49 = objReader.ReadLine()
        sLine_setAppFile50 = objReader.ReadLine()
        sLine_setAppFile51 = objReader.ReadLine()
        sLine_setAppFile52 = objReader.ReadLine()
        sLine_setAppFile53 = objReader.ReadLine()
        sLine_setAppFile54 = objReader.ReadLine()
        sLine_setAppFile55 = objReader.ReadLine()
        sLine_setAppFile56 = objReader.ReadLine()
        sLine_setAppFile57 = objReader.ReadLine()
        sLine_setAppFile58 = objReader.ReadLine()
        sLine_setAppFile59 = objReader.ReadLine()
        sLine_setAppFile60 = objReader.ReadLine()
        sLine_setAppFile61 = objReader.ReadLine()
        sLine_setAppFile62 = objReader.ReadLine()
        sLine_setAppFile63 = objReader.ReadLine()
        sLine_setAppFile64 = objReader.ReadLine()
        sLine_setAppFile65 = objReader.ReadLine()
        sLine_setAppFile66 = objReader.ReadLine()
        sLine_setAppFile67 = objReader.ReadLine()
        sLine_setAppFile68 = objReader.ReadLine()
        sLine_setAppFile69 = objReader.ReadLine()
        sLine_setAppFile70 = objReader.ReadLine()
        sLine_setAppFile71 = objReader.ReadLine()
        sLine_setAppFile72 = objReader.ReadLine()
        sLine_setAppFile73 = objReader.ReadLine()
        sLine_setAppFile74 = objReader.ReadLine()
        sLine_setAppFile75 = objReader.ReadLine()
        sLine_setAppFile76 = objReader.ReadLine()
        sLine_setAppFile77 = objReader.ReadLine()
        sLine_setAppFile78 = objReader.ReadLine()
        sLine_setAppFile79 = objReader.ReadLine()
        sLine_setAppFile80 = objReader.ReadLine()
        sLine_setAppFile81 = objReader.ReadLine()
        sLine_setAppFile82 = objReader.ReadLine()
        sLine_setAppFile83 = objReader.ReadLine()
        sLine_setAppFile84 = objReader.ReadLine()
        sLine_setAppFile85 = objReader.ReadLine()
        sLine_setAppFile86 = objReader.ReadLine()
        sLine_setAppFile87 = objReader.ReadLine()
        sLine_setAppFile88 = objReader.ReadLine()
        sLine_setAppFile89 = objReader.ReadLine()
        sLine_setAppFile90 = objReader.ReadLine()
        sLine_setAppFile91 = objReader.ReadLine()
        sLine_setAppFile92 = objReader.ReadLine()
        sLine_setAppFile93 = objReader.ReadLine()
        sLine_setAppFile94 = objReader.ReadLine()
        sLine_setAppFile95 = objReader.ReadLine()
        sLine_setAppFile96 = objReader.ReadLine()
        sLine_setAppFile97 = objReader.ReadLine()
        sLine_setAppFile98 = objReader.ReadLine()
        sLine_setAppFile99 = objReader.ReadLine()
        sLine_setAppFile100 = objReader.ReadLine()
        sLine_setAppFile101 = objReader.ReadLine()
        sLine_setAppFile102 = objReader.ReadLine()
        sLine_setAppFile103 = objReader.ReadLine()
        sLine_setAppFile104 = objReader.ReadLine()
        sLine_setAppFile105 = objReader.ReadLine()
        sLine_setAppFile106 = objReader.ReadLine()
        sLine_setAppFile107 = objReader.ReadLine()
        sLine_setAppFile108 = objReader.ReadLine()
        sLine_setAppFile109 = objReader.ReadLine()
        sLine_setAppFile110 = objReader.ReadLine()
        sLine_setAppFile111 = objReader.ReadLine()
        sLine_setAppFile112 = objReader.ReadLine()
        sLine_setAppFile113 = objReader.ReadLine()
        sLine_setAppFile114 = objReader.ReadLine()
        sLine_setAppFile115 = objReader.ReadLine()
        sLine_setAppFile116 = objReader.ReadLine()
        sLine_setAppFile117 = objReader.ReadLine()
        sLine_setAppFile118 = objReader.ReadLine()
        sLine_setAppFile119 = objReader.ReadLine()
        sLine_setAppFile120 = objReader.ReadLine()
        sLine_setAppFile121 = objReader.ReadLine()
        sLine_setAppFile122 = objReader.ReadLine()
        sLine_setAppFile123 = objReader.ReadLine()
        sLine_setAppFile124 = objReader.ReadLine()
        sLine_setAppFile125 = objReader.ReadLine()
        sLine_setAppFile126 = objReader.ReadLine()
        sLine_setAppFile127 = objReader.ReadLine()
        sLine_setAppFile128 = objReader.ReadLine()
        sLine_setAppFile129 = objReader.ReadLine()
        sLine_setAppFile130 = objReader.ReadLine()
        sLine_setAppFile131 = objReader.ReadLine()
        sLine_setAppFile132 = objReader.ReadLine()
        sLine_setAppFile133 = objReader.ReadLine()
        sLine_setAppFile134 = objReader.ReadLine()
        sLine_setAppFile135 = objReader.ReadLine()
        sLine_setAppFile136 = objReader.ReadLine()
        sLine_setAppFile137 = objReader.ReadLine()
        sLine_setAppFile138 = objReader.ReadLine()
        sLine_setAppFile139 = objReader.ReadLine()
        sLine_setAppFile140 = objReader.ReadLine()
        sLine_setAppFile141 = objReader.ReadLine()
        sLine_setAppFile142 = objReader.ReadLine()
        sLine_setAppFile143 = objReader.ReadLine()
        sLine_setAppFile144 = objReader.ReadLine()
        sLine_setAppFile145 = objReader.ReadLine()
        sLine_setAppFile146 = objReader.ReadLine()
        sLine_setAppFile147 = objReader.ReadLine()
        sLine_setAppFile148 = objReader.ReadLine()
        sLine_setAppFile149 = objReader.ReadLine()
        sLine_setAppFile150 = objReader.ReadLine()
        ' ReadLine returns Nothing once the end of the file is reached, so a file shorter than 151
        ' lines leaves the remaining fields Nothing rather than failing at this step. The fields
        ' are not declared in this handler, so their values outlive it and are replaced on every
        ' hover.
        sLine_setAppFile151 = objReader.ReadLine()
        ' The reader is closed before any flag is tested, so the file is not held open while the
        ' buttons are updated.
        objReader.Close()

        ' ReadLine yields text, so testing the flag against True relies on Visual Basic's implicit
        ' conversion of that text to Boolean. A line reading True selects the Gray branch.
        If sLine_setAppFile58 = True Then
            ' Gray replaces both the White and the Gainsboro set earlier in this hover. The
            ' restart-plan marker therefore shows whether slot 1 is free or occupied.
            ButtonDienst1.BackColor = Color.Gray
            ' The hint is attached to ButtonDienst1, not to the hovered check box, so it appears
            ' only when the pointer rests on that button.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' White replaces the Gainsboro given to occupied slots above, so occupied and free
            ' slots without an active plan look the same after the hover.
            ButtonDienst1.BackColor = Color.White
            ' An empty caption leaves the button without tooltip text, so a plan switched off in
            ' the file loses its hint on the next hover.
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
