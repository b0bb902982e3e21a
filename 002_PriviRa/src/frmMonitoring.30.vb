Imports System.Windows.Forms
Imports System.ServiceProcess
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form
#Region "Events"
#Region "Hover/Leave"

#Region "Dienst10"
    ''' <summary>
    ''' Although wired only to the hover of slot 10's check box, this refreshes all ten slots and
    ''' then applies the plan highlights. MouseHover fires once while the pointer rests, so another
    ''' refresh needs the pointer to move off and rest again. Everything runs on the UI thread, so
    ''' the form does not respond while the service lists are enumerated and the settings file is
    ''' read.
    ''' </summary>
    Private Sub CheckBoxDienst10_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst10.MouseHover
        ' sr is assigned only after all ten slot passes have finished. If opening sFileAppSet
        ' fails, for example because no file exists at that path, the StreamReader constructor
        ' throws out of this handler. The slot pictures and buttons are then already updated, the
        ' back colours keep the White or Gainsboro set during the passes, and the tooltips stay as
        ' the previous hover left them.
        Dim sr As System.IO.StreamReader
        ' Each of the ten For Each loops reuses this variable instead of declaring its own, so
        ' every loop overwrites it. After the handler's last loop it refers to the last service
        ' that loop enumerated, matched or not. Only the values read inside the loops matter, and
        ' nothing after the loops reads it.
        Dim sServiceCTR As New ServiceController
        'Dienst 1
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' An empty text and the placeholder "Frei" both mean a free slot. The text is
            ' normalised to "Frei" so later passes take this branch directly. Unchecking raises
            ' CheckedChanged when the box was checked before.
            CheckBoxDienst1.Enabled = False
            ' A free slot is recognised by its text alone, with no separate flag. Because "Frei"
            ' doubles as the marker, a service whose display name is exactly "Frei" can never be
            ' monitored in any of the ten slots: its slot would be treated as free and never
            ' matched.
            CheckBoxDienst1.Text = "Frei"
            ' Together with Enabled being turned off, this keeps a free slot unwatched as far as
            ' this handler goes. If the text is later replaced by a service name elsewhere, the
            ' next hover handles the slot through the unwatched branch unless something else also
            ' checks the box again.
            CheckBoxDienst1.Checked = False
            ' The three action buttons are disabled for a free slot. The run, stop and pause
            ' pictures, the OK and cancel icons and the group box caption are not reset here, so a
            ' slot that is freed after showing a service keeps those pictures and that caption on
            ' screen.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Disabling the warning icon does not hide it. Its Visible value stays as the last
            ' status pass left it.
            PictureWarningDienst1.Enabled = False
            ' White is provisional here. The plan block at the end sets the final colour for every
            ' slot.
            ButtonDienst1.BackColor = Color.White
        Else
            ' Gainsboro marks an assigned slot only until the plan block at the end replaces it.
            ButtonDienst1.BackColor = Color.Gainsboro
            ' GetServices lists every service on the local computer. It is called again for each
            ' assigned slot, so a hover with ten assigned slots enumerates the service list ten
            ' times. The loop does not stop at the first match, so a later match would override an
            ' earlier one.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' The slot is matched by display name, not by service name. If no installed
                ' service has this display name, nothing below runs: the icons, buttons and group
                ' box caption keep what an earlier hover left, and only the back colour changes.
                If sServiceCTR.DisplayName = CheckBoxDienst1.Text Then
                    ' The caption shows the state as its enum name, for example "Running" or
                    ' "StopPending". It is the only control that reflects the pending states,
                    ' because none of the three branches below handles them.
                    GroupBoxDienst1.Text = sServiceCTR.Status.ToString
                    ' Checked means the slot is watched. A watched slot shows the OK icon when
                    ' running and the warning icon when stopped or paused. An unwatched slot never
                    ' shows OK or warning and shows the cancel icon instead.
                    If CheckBoxDienst1.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            ' Running: Start is disabled, and Stop and Restart are enabled. Taken
                            ' together, the three branches keep Restart enabled in every handled
                            ' state and never enable Start and Stop at the same time.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Worked case: slot 1 is checked and its service reports Running. The
                            ' caption reads "Running" and the run picture shows. Start is off,
                            ' Stop and Restart are on, OK is visible, and the warning and cancel
                            ' icons are hidden.
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            ' Each branch shows exactly one of the run, stop and pause pictures
                            ' and hides the other two. A service that went from Running to Stopped
                            ' since the last hover therefore swaps pictures in a single pass,
                            ' without a separate reset step.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ' Stopped leaves Stop disabled and enables Start and Restart, so in
                            ' this state the slot offers both a plain start and a restart.
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' The warning set here makes a stopped watched service stand out. The
                            ' same service unwatched would show only the stop picture and the
                            ' cancel icon.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
                            ' Paused enables only Restart, with Start and Stop both disabled, so a
                            ' restart is the only action the slot buttons offer while the service
                            ' is paused.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            ' For a watched slot, Paused counts as a warning just as Stopped does,
                            ' so Running is the only handled state that clears the warning icon.
                            PictureWarningDienst1.Visible = True
                        End If
                        ' The cancel icon is cleared for a watched slot whatever its state, even
                        ' when no state branch above matched.
                        PictureCancelDienst1.Visible = False
                    Else
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            ' The unwatched branches repeat the watched ones for the state
                            ' pictures and all three buttons, except that both the OK and warning
                            ' icons are hidden. Toggling Checked therefore changes only the OK,
                            ' warning and cancel icons on the next hover, never the buttons or
                            ' state pictures.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Both icons are hidden here and in the two branches below. A slot
                            ' that was watched earlier loses any leftover OK or warning once
                            ' unwatched, but only after its service reports one of the three
                            ' handled states.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            ' Worked case: slot 1 is unchecked and its service is Stopped. The
                            ' caption reads "Stopped" and the stop picture shows. Start and
                            ' Restart are enabled and Stop is disabled, no OK or warning icon
                            ' shows, and the cancel icon is visible.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
                            ' The buttons of an unwatched paused slot match the watched case, with
                            ' only Restart enabled. No warning appears, only the pause picture and
                            ' the cancel icon.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' The cancel icon is set after the state checks, so it appears for an
                        ' unwatched slot in every state, pending ones included.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If
        'Dienst 2
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' Slot 2 follows the same rules as slot 1: empty or "Frei" frees it, any other text is
            ' matched by display name, and Checked decides between OK or warning and the cancel
            ' icon.
            CheckBoxDienst2.Enabled = False
            ' Unlike slot 1, the free branches of slot 2 and of every later slot leave the warning
            ' icon untouched, neither disabling nor hiding it. A warning shown before such a slot
            ' was freed stays on screen.
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else
            ButtonDienst2.BackColor = Color.Gainsboro
            ' The match uses the = operator on two strings, so it follows the project's Option
            ' Compare setting. Under the default binary setting it is case-sensitive, and a slot
            ' text that differs from the display name only in letter case finds no service.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' As in slot 1, if no service matches, slot 2's icons, buttons and caption keep
                ' their previous state.
                If sServiceCTR.DisplayName = CheckBoxDienst2.Text Then
                    ' The caption is written on every matched pass whatever Checked is, so it
                    ' follows the service even in an unwatched slot. Only a free slot, or one
                    ' whose text matches no service, keeps an old state name in its caption.
                    GroupBoxDienst2.Text = sServiceCTR.Status.ToString
                    ' Watched slot 2 shows OK only when running; stopped and paused both show the
                    ' warning icon.
                    If CheckBoxDienst2.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            ' The ten slot blocks are the same code with different control
                            ' suffixes. The state table lives in twenty branch groups, a watched
                            ' and an unwatched one per slot, so a change to what a state shows has
                            ' to be made in all of them to keep the slots consistent.
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ' Worked case: slot 2 is checked and its service is Stopped. The
                            ' caption reads "Stopped" and the stop picture shows. Start and
                            ' Restart are on and Stop is off, OK is hidden, the warning is
                            ' visible, and the cancel icon is hidden after the state checks.
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            ' In an unwatched running slot both OK and warning are hidden. The run
                            ' picture and the cancel icon are then the only indicators, and the
                            ' slot's health can be read only from the run picture.
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 3
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' Worked case for the free test: a text of "Frei" or "" takes this branch, but a text
            ' of a single space does not. A space is treated as a display name that normally
            ' matches nothing, so the slot keeps its earlier pictures, buttons and caption and
            ' only its back colour changes.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro
            ' Slot 3 fetches its own list even though slots 1 and 2 may have fetched one moments
            ' before. Apart from the loop variable, the slot passes share nothing.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 3's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst3.Text Then
                    GroupBoxDienst3.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst3.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
                            ' Worked case: slot 3 is checked and its service reports Paused. The
                            ' caption reads "Paused" and only the pause picture shows. Only
                            ' Restart is enabled, OK is hidden, the warning is visible, and the
                            ' cancel icon is hidden.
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            ' Worked case: slot 3 is unchecked and its service reports Running.
                            ' The caption reads "Running" and the run picture shows. Stop and
                            ' Restart are on and Start is off, OK and warning are both hidden, and
                            ' the cancel icon shows once the state checks are done.
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 4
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
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 4's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst4.Text Then
                    GroupBoxDienst4.Text = sServiceCTR.Status.ToString
                    ' Worked case: slot 4 is checked and its service reports StartPending. The
                    ' caption becomes "StartPending", but none of the three state checks match.
                    ' The pictures, buttons and the OK and warning icons keep the previous hover's
                    ' values, and only the cancel icon is hidden.
                    If CheckBoxDienst4.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' The same pending service with slot 4 unchecked gets its cancel icon
                        ' shown while every other picture and button stays as before. An OK or
                        ' warning left from when the slot was watched can therefore remain visible
                        ' next to the cancel icon.
                        PictureCancelDienst4.Visible = True
                    End If
                End If
            Next
        End If
        'Dienst 5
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
            ' One service can sit in several slots. Each slot runs its own enumeration and match,
            ' so two slots holding the same display name both show that service's state, each
            ' according to its own Checked value.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 5's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 6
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
            ' The slots are fetched one after another rather than at one instant. A service that
            ' changes state while later slots are being processed can show different states in two
            ' slots that name it.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 6's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst6.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            ' Among slot 6's branches, only this one turns OK on. A watched slot
                            ' shows OK only after a pass that found its service Running, and keeps
                            ' it until a later pass finds Stopped or Paused or the slot is
                            ' unchecked.
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 7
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
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 7's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst7.Text Then
                    ' The caption is replaced by a bare state name, so the group box text the slot
                    ' had before is lost on the first matched pass. Freeing the slot later does
                    ' not restore that text.
                    GroupBoxDienst7.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 8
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
            ' If the service named in slot 8 is uninstalled, later hovers stop matching it. The
            ' slot then keeps showing the last state seen while the service existed, with Start,
            ' Stop and Restart enabled as they were.
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 8's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 9
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            ' This handler never sets Enabled back to true on any check box. Once slot 9 is freed
            ' here, its check box stays disabled through later hovers, even after its text is
            ' changed, unless other code enables it.
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
        Else
            ButtonDienst9.BackColor = Color.Gainsboro
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 9's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst9.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            ' As in the other slots, the warning for watched slot 9 depends only
                            ' on the Stopped or Paused state. Nothing in this pass counts how long
                            ' the service has been down or whether it was running before.
                            PictureWarningDienst9.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'Dienst 10
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Slot 10 is the slot whose hover triggers this handler. A free slot 10 is still
            ' refreshed and still reaches the plan block below.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
        Else
            ButtonDienst10.BackColor = Color.Gainsboro
            For Each sServiceCTR In System.ServiceProcess.ServiceController.GetServices
                ' If no service matches, slot 10's icons, buttons and caption keep their previous
                ' state.
                If sServiceCTR.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = sServiceCTR.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
                        ' Status läuft
                        If sServiceCTR.Status = ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        ' Status gestoppt
                        If sServiceCTR.Status = ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        ' Status Pause
                        If sServiceCTR.Status = ServiceControllerStatus.Paused Then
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
        'RestartPlan hover
        sr = New System.IO.StreamReader(sFileAppSet)
        ' Lines are read strictly in order and kept by position, so file line K always lands in
        ' sLine_setAppFileK. If the file has fewer lines, ReadLine returns Nothing for every line
        ' past the end, and the checks below then compare Nothing.
        sLine_setAppFile1 = sr.ReadLine
        sLine_setAppFile2 = sr.ReadLine
        sLine_setAppFile3 = sr.ReadLine
        sLine_setAppFile4 = sr.ReadLine
        sLine_setAppFile5 = sr.ReadLine
        sLine_setAppFile6 = sr.ReadLine
        sLine_setAppFile7 = sr.ReadLine
        sLine_setAppFile8 = sr.ReadLine
        sLine_setAppFile9 = sr.ReadLine
        sLine_setAppFile10 = sr.ReadLine
        sLine_setAppFile11 = sr.ReadLine
        sLine_setAppFile12 = sr.ReadLine
        sLine_setAppFile13 = sr.ReadLine
        sLine_setAppFile14 = sr.ReadLine
        sLine_setAppFile15 = sr.ReadLine
        sLine_setAppFile16 = sr.ReadLine
        sLine_setAppFile17 = sr.ReadLine
        sLine_setAppFile18 = sr.ReadLine
        sLine_setAppFile19 = sr.ReadLine
        sLine_setAppFile20 = sr.ReadLine
        sLine_setAppFile21 = sr.ReadLine
        sLine_setAppFile22 = sr.ReadLine
        sLine_setAppFile23 = sr.ReadLine
        sLine_setAppFile24 = sr.ReadLine
        sLine_setAppFile25 = sr.ReadLine
        sLine_setAppFile26 = sr.ReadLine
        sLine_setAppFile27 = sr.ReadLine
        sLine_setAppFile28 = sr.ReadLine
        sLine_setAppFile29 = sr.ReadLine
        sLine_setAppFile30 = sr.ReadLine
        sLine_setAppFile31 = sr.ReadLine
        sLine_setAppFile32 = sr.ReadLine
        sLine_setAppFile33 = sr.ReadLine
        sLine_setAppFile34 = sr.ReadLine
        sLine_setAppFile35 = sr.ReadLine
        sLine_setAppFile36 = sr.ReadLine
        sLine_setAppFile37 = sr.ReadLine
        sLine_setAppFile38 = sr.ReadLine
        sLine_setAppFile39 = sr.ReadLine
        sLine_setAppFile40 = sr.ReadLine
        sLine_setAppFile41 = sr.ReadLine
        sLine_setAppFile42 = sr.ReadLine
        sLine_setAppFile43 = sr.ReadLine
        sLine_setAppFile44 = sr.ReadLine
        sLine_setAppFile45 = sr.ReadLine
        sLine_setAppFile46 = sr.ReadLine
        sLine_setAppFile47 = sr.ReadLine
        sLine_setAppFile48 = sr.ReadLine
        sLine_setAppFile49 = sr.ReadLine
        sLine_setAppFile50 = sr.ReadLine
        ' All fields from 1 to 151 are overwritten on every hover, including lines the plan checks
        ' below do not read.
        sLine_setAppFile51 = sr.ReadLine
        ' These fields are not declared in this method. Their values therefore remain after the
        ' handler returns, and other code that reads them sees what this hover read from the file.
        sLine_setAppFile52 = sr.ReadLine
        sLine_setAppFile53 = sr.ReadLine
        sLine_setAppFile54 = sr.ReadLine
        sLine_setAppFile55 = sr.ReadLine
        sLine_setAppFile56 = sr.ReadLine
        sLine_setAppFile57 = sr.ReadLine
        sLine_setAppFile58 = sr.ReadLine
        sLine_setAppFile59 = sr.ReadLine
        sLine_setAppFile60 = sr.ReadLine
        sLine_setAppFile61 = sr.ReadLine
        sLine_setAppFile62 = sr.ReadLine
        sLine_setAppFile63 = sr.ReadLine
        sLine_setAppFile64 = sr.ReadLine
        sLine_setAppFile65 = sr.ReadLine
        sLine_setAppFile66 = sr.ReadLine
        sLine_setAppFile67 = sr.ReadLine
        sLine_setAppFile68 = sr.ReadLine
        sLine_setAppFile69 = sr.ReadLine
        sLine_setAppFile70 = sr.ReadLine
        sLine_setAppFile71 = sr.ReadLine
        sLine_setAppFile72 = sr.ReadLine
        sLine_setAppFile73 = sr.ReadLine
        sLine_setAppFile74 = sr.ReadLine
        sLine_setAppFile75 = sr.ReadLine
        sLine_setAppFile76 = sr.ReadLine
        sLine_setAppFile77 = sr.ReadLine
        sLine_setAppFile78 = sr.ReadLine
        sLine_setAppFile79 = sr.ReadLine
        sLine_setAppFile80 = sr.ReadLine
        sLine_setAppFile81 = sr.ReadLine
        sLine_setAppFile82 = sr.ReadLine
        sLine_setAppFile83 = sr.ReadLine
        sLine_setAppFile84 = sr.ReadLine
        sLine_setAppFile85 = sr.ReadLine
        sLine_setAppFile86 = sr.ReadLine
        sLine_setAppFile87 = sr.ReadLine
        sLine_setAppFile88 = sr.ReadLine
        sLine_setAppFile89 = sr.ReadLine
        sLine_setAppFile90 = sr.ReadLine
        sLine_setAppFile91 = sr.ReadLine
        sLine_setAppFile92 = sr.ReadLine
        sLine_setAppFile93 = sr.ReadLine
        sLine_setAppFile94 = sr.ReadLine
        sLine_setAppFile95 = sr.ReadLine
        sLine_setAppFile96 = sr.ReadLine
        sLine_setAppFile97 = sr.ReadLine
        sLine_setAppFile98 = sr.ReadLine
        sLine_setAppFile99 = sr.ReadLine
        sLine_setAppFile100 = sr.ReadLine
        sLine_setAppFile101 = sr.ReadLine
        sLine_setAppFile102 = sr.ReadLine
        sLine_setAppFile103 = sr.ReadLine
        sLine_setAppFile104 = sr.ReadLine
        sLine_setAppFile105 = sr.ReadLine
        sLine_setAppFile106 = sr.ReadLine
        sLine_setAppFile107 = sr.ReadLine
        sLine_setAppFile108 = sr.ReadLine
        sLine_setAppFile109 = sr.ReadLine
        sLine_setAppFile110 = sr.ReadLine
        sLine_setAppFile111 = sr.ReadLine
        sLine_setAppFile112 = sr.ReadLine
        sLine_setAppFile113 = sr.ReadLine
        sLine_setAppFile114 = sr.ReadLine
        sLine_setAppFile115 = sr.ReadLine
        sLine_setAppFile116 = sr.ReadLine
        sLine_setAppFile117 = sr.ReadLine
        sLine_setAppFile118 = sr.ReadLine
        sLine_setAppFile119 = sr.ReadLine
        sLine_setAppFile120 = sr.ReadLine
        sLine_setAppFile121 = sr.ReadLine
        sLine_setAppFile122 = sr.ReadLine
        sLine_setAppFile123 = sr.ReadLine
        sLine_setAppFile124 = sr.ReadLine
        sLine_setAppFile125 = sr.ReadLine
        sLine_setAppFile126 = sr.ReadLine
        sLine_setAppFile127 = sr.ReadLine
        sLine_setAppFile128 = sr.ReadLine
        sLine_setAppFile129 = sr.ReadLine
        sLine_setAppFile130 = sr.ReadLine
        sLine_setAppFile131 = sr.ReadLine
        sLine_setAppFile132 = sr.ReadLine
        sLine_setAppFile133 = sr.ReadLine
        sLine_setAppFile134 = sr.ReadLine
        sLine_setAppFile135 = sr.ReadLine
        sLine_setAppFile136 = sr.ReadLine
        sLine_setAppFile137 = sr.ReadLine
        sLine_setAppFile138 = sr.ReadLine
        sLine_setAppFile139 = sr.ReadLine
        sLine_setAppFile140 = sr.ReadLine
        sLine_setAppFile141 = sr.ReadLine
        sLine_setAppFile142 = sr.ReadLine
        sLine_setAppFile143 = sr.ReadLine
        sLine_setAppFile144 = sr.ReadLine
        sLine_setAppFile145 = sr.ReadLine
        sLine_setAppFile146 = sr.ReadLine
        sLine_setAppFile147 = sr.ReadLine
        sLine_setAppFile148 = sr.ReadLine
        sLine_setAppFile149 = sr.ReadLine
        sLine_setAppFile150 = sr.ReadLine
        sLine_setAppFile151 = sr.ReadLine
        ' The file is opened and closed on every hover, so an edited settings file takes effect on
        ' the next hover without restarting the tool.
        sr.Close()
        If sLine_setAppFile58 = True Then
            ' This block runs after all ten status passes, so the back colour set here always
            ' replaces the White or Gainsboro chosen above, free slots included. Gray marks an
            ' active plan and White an inactive one, whether or not a service is assigned.
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip is set in the active case and cleared in the Else branch.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' Both branches always write a colour and a tooltip, so the result depends only on the
            ' current file content. Turning a plan off in the file removes the grey and the
            ' tooltip on the next hover.
            ButtonDienst1.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        If sLine_setAppFile67 = True Then
            ' The tooltip is attached to ButtonDienst2 itself, not to the check box whose hover
            ' runs this handler. It appears when the pointer rests on that button.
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
#End Region
#End Region
#End Region
End Class
