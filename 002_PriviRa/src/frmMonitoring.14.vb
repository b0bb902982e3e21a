' Refreshes the whole service panel whenever the pointer rests on the second service checkbox. For
' each of ten slots it takes the checkbox caption as a service display name, finds that service
' among the services on the local machine, and sets the status icons, the start/stop/restart
' buttons and the group box caption from the service's current status. The checkbox state picks
' between two displays: the OK and warning icons, or the cancel icon. Next it rereads the
' positional settings file named by sFileAppSet into the shared sLine_setAppFile fields. It then
' uses each slot's restart flag to recolour that slot's button and set its tooltip. Because the
' settings pass runs after the status pass, the final button colour comes from the restart flag.
Imports System
Imports System.ServiceProcess
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Net.Mail

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on MouseHover of CheckBoxDienst2 only, yet refreshes all ten slots, so hovering that
    ''' one checkbox updates the entire panel. The ten slot blocks do not depend on one another. In
    ''' each, an empty slot is reset; otherwise the list of installed services is searched for the
    ''' caption. Nothing is cached between hovers. Every call enumerates the services ten times and
    ''' reopens and rereads the settings file, so its cost grows with the number of installed
    ''' services.
    ''' </summary>
    Private Sub CheckBoxDienst2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst2.MouseHover


        ' Reader over the settings file. It is opened only after all ten slots are processed, and
        ' it is closed once the 151 fields have been read.
        Dim folderReading As StreamReader

        ' Each For Each loop below uses this existing variable as its loop variable. The instance
        ' created here is therefore replaced on the first iteration, and after each loop the
        ' variable refers to the last service enumerated, not to the one that matched.
        Dim service As New ServiceController

        'Status Dienst aktualisieren Hover Checkboxen

        'Beim Mouse Over sollen auch wieder nur die laufdaten eingetragen werden, also immer die und nicht an einem fest machen.


        'Dienst01

        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' Empty slot. A blank caption is normalised to "Frei", so on the next hover the "Frei"
            ' test sends the slot down this same branch. The checkbox is unchecked and disabled,
            ' and all three action buttons are disabled, so a slot without a service name offers
            ' no start, stop or restart. The run, stop and pause icons are not touched here and
            ' keep whatever they showed before.
            CheckBoxDienst1.Enabled = False
            CheckBoxDienst1.Text = "Frei"
            CheckBoxDienst1.Checked = False

            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Slot 1 alone also changes its warning picture when empty; slots 2 to 10 leave theirs
            ' alone. This sets Enabled, not Visible, so a warning icon that is already visible
            ' stays on screen.
            PictureWarningDienst1.Enabled = False
            ' White marks an empty slot, but the colour is provisional. The restart-plan pass at
            ' the end of the method sets every slot button to Gray or White again from the
            ' settings file.
            ButtonDienst1.BackColor = Color.White
        Else

            ' A filled slot is given Gainsboro for the moment. The later restart-plan pass
            ' overwrites it, so changing this value alone does not change what the user sees once
            ' the hover has finished.
            ButtonDienst1.BackColor = Color.Gainsboro

            ' GetServices returns a fresh snapshot of the services on the local machine on each
            ' call, so the status shown is the one current at this hover. The loop does not stop
            ' at a match and goes on through the whole list.
            For Each service In ServiceController.GetServices
                ' Matching compares the service's display name with the checkbox caption. If no
                ' service matches, for example because the service was removed or renamed, nothing
                ' inside runs. The slot then keeps the icons, buttons and group box caption from
                ' its last successful refresh, together with the Gainsboro colour set above.
                If service.DisplayName = CheckBoxDienst1.Text Then

                    ' The group box caption is set to the enum name of the status, such as
                    ' Running, Stopped or StartPending. Transitional states that the branches
                    ' below ignore still show up here, because this assignment comes before any
                    ' status test.
                    GroupBoxDienst1.Text = service.Status.ToString

                    ' The checkbox selects between two display modes. In checked mode, a running
                    ' service shows the OK icon, a stopped or paused one shows the warning icon,
                    ' and the cancel icon is hidden. Unchecked mode hides OK and warning for the
                    ' three handled states and shows the cancel icon. The buttons are enabled in
                    ' the same way in both modes.
                    If CheckBoxDienst1.Checked = True Then 'andere funktion wenn der Checkbox wahr ist

                        ' Running: only the run icon is shown. Stop and Restart are enabled and
                        ' Start is disabled, since the service is already up. Example: a checked
                        ' slot whose service is running ends with the OK icon visible and the
                        ' warning icon hidden.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Stopped: Start becomes available and Stop is disabled. Restart stays
                        ' enabled in all three handled states. Because the slot is checked, the
                        ' warning icon is shown and the OK icon hidden.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Paused: Start and Stop are both disabled and only Restart remains. A
                        ' status other than Running, Stopped or Paused, such as StopPending or
                        ' ContinuePending, fails all three tests. Its icons and buttons then keep
                        ' their previous state, and only the group box caption and the cancel icon
                        ' change.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If

                        ' Hidden in checked mode after the three status tests. It is therefore
                        ' updated even when the status is a transitional one that none of the
                        ' tests handled.
                        PictureCancelDienst1.Visible = False

                    Else 'if checkbox = false

                        ' Unchecked mode sets the icons and buttons exactly as the checked
                        ' branches do. The difference is that OK and warning are switched off, so
                        ' an unchecked slot whose service is stopped or paused raises no warning.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Example: an unchecked slot whose service is stopped shows the stop icon,
                        ' enables Start and Restart, disables Stop, and shows neither OK nor
                        ' warning.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Example: an unchecked slot whose service is paused shows the pause icon
                        ' and leaves Restart as the only enabled button, still without a warning
                        ' icon.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' The cancel icon marks the slot as unchecked. It is shown whatever the
                        ' service status, including the transitional states that the three tests
                        ' above skip.
                        PictureCancelDienst1.Visible = True

                    End If

                End If
            Next
        End If


        'DIENST 2
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' Slot 2's reset disables CheckBoxDienst2, the control whose hover raises this method.
            ' A disabled control receives no mouse input, so while slot 2 stays empty, hovering
            ' that checkbox no longer runs this refresh.
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False

            ' Provisional colour for an empty slot 2. The restart-plan pass decides the final
            ' colour from sLine_setAppFile67.
            ButtonDienst2.BackColor = Color.White
        Else


            ' Provisional colour for a filled slot 2, overwritten later in the same way as slot
            ' 1's.
            ButtonDienst2.BackColor = Color.Gainsboro

            ' A second full enumeration, separate from slot 1's. If a service changes state
            ' between the two calls, each slot shows the state that its own enumeration observed.
            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst2.Text Then

                    ' If two slots name the same service, each group box shows the status read by
                    ' its own slot's enumeration.
                    GroupBoxDienst2.Text = service.Status.ToString

                    ' Example for slot 2, checked, with its service paused: only the pause icon
                    ' shows; Start and Stop are disabled and Restart is enabled; the warning icon
                    ' is visible and the OK and cancel icons are hidden.
                    If CheckBoxDienst2.Checked = True Then 'andere funktion wenn der Checkbox wahr ist

                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If

                        ' Slot 2 checked and stopped: the stop icon and warning icon show, Start
                        ' and Restart are enabled, and Stop is disabled.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If

                        ' As with slot 1, the cancel icon is hidden here whatever the status,
                        ' after the three status tests.
                        PictureCancelDienst2.Visible = False

                    Else 'if checkbox = false

                        ' Slot 2 unchecked and running: the run icon shows, Stop and Restart are
                        ' enabled, and OK stays hidden because the slot is not checked.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If

                        ' Shown for an unchecked slot 2 even when its service's status was none of
                        ' the three handled values.
                        PictureCancelDienst2.Visible = True

                    End If

                End If
            Next

        End If


        'Dienst03

        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' The empty test uses Or, so both comparisons are evaluated. A blank caption or the
            ' text "Frei" counts as empty. Any other caption, including one that differs only by
            ' spaces, is treated as a service name and searched for.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False

            ButtonDienst3.BackColor = Color.White
        Else


            ' Gainsboro for a filled slot 3. The final colour comes from sLine_setAppFile76
            ' further down.
            ButtonDienst3.BackColor = Color.Gainsboro

            For Each service In ServiceController.GetServices
                ' If slot 3's caption names no installed service, none of the code inside runs.
                ' Its icons, buttons and group box caption stay as the last successful refresh
                ' left them.
                If service.DisplayName = CheckBoxDienst3.Text Then

                    GroupBoxDienst3.Text = service.Status.ToString

                    ' Slot 3 checked and running: the run and OK icons show; Stop and Restart are
                    ' enabled; Start is disabled; the warning and cancel icons are hidden.
                    If CheckBoxDienst3.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        ' Slot 3 unchecked and running: the same buttons and run icon as in
                        ' checked mode, but OK stays hidden and the cancel icon is shown once the
                        ' status tests are done.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If

                        ' Because this runs after the status tests, a transitional status in slot
                        ' 3 still updates the cancel icon.
                        PictureCancelDienst3.Visible = True

                    End If

                End If
            Next
        End If


        'DIENST 04

        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            ' Setting Checked to False raises the checkbox's CheckedChanged event if it was
            ' checked. Writing "Frei" over a blank caption raises TextChanged. Any handlers
            ' attached to those events run from inside this refresh.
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
                ' Example for slot 4, unchecked, with its service stopped: the stop icon shows;
                ' Start and Restart are enabled and Stop is disabled; the cancel icon is shown and
                ' no warning appears.
                If service.DisplayName = CheckBoxDienst4.Text Then

                    GroupBoxDienst4.Text = service.Status.ToString

                    If CheckBoxDienst4.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If

                        ' Checked and stopped is where slot 4 shows the warning icon while leaving
                        ' Start enabled, so the service can be started from the panel.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If

                        ' Unchecked and stopped gives slot 4 the same buttons as checked and
                        ' stopped; only the warning and cancel icons differ.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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



        'DIENST 05

        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            ' Slot 5 empty. A caption that is already "Frei" is written again with the same text,
            ' so the slot keeps taking this branch until its caption is replaced elsewhere.
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False

            ButtonDienst5.BackColor = Color.White
        Else


            ButtonDienst5.BackColor = Color.Gainsboro

            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst5.Text Then

                    ' Slot 5's group box caption is set before the checked/unchecked split, so it
                    ' is updated in both modes and for every status value.
                    GroupBoxDienst5.Text = service.Status.ToString

                    If CheckBoxDienst5.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        ' A paused slot 5 in checked mode shows the warning icon. The same paused
                        ' state in the unchecked branch below leaves the warning hidden.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Unchecked and paused: the pause icon shows, only Restart is usable, and
                        ' the cancel icon follows after the tests.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        'DIENST 06

        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            ' Slot 6's reset does not clear the run, stop or pause icons. An icon that was showing
            ' when the slot was emptied stays visible next to the "Frei" caption.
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

                    ' The checkbox is read only after a matching service is found. Its state at
                    ' the moment of the hover decides which display mode the slot gets.
                    GroupBoxDienst6.Text = service.Status.ToString

                    If CheckBoxDienst6.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If

                        ' The cancel icon is hidden after the checked-mode tests for slot 6,
                        ' whatever the status was.
                        PictureCancelDienst6.Visible = False

                    Else 'if checkbox = false


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        'DIENST 07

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

            For Each service In ServiceController.GetServices
                If service.DisplayName = CheckBoxDienst7.Text Then

                    GroupBoxDienst7.Text = service.Status.ToString

                    ' Example for slot 7, checked, with a service in StartPending: the group box
                    ' reads StartPending, none of the three status tests pass, and the cancel icon
                    ' is hidden. The run, stop and pause icons, OK, warning and the buttons keep
                    ' their previous state.
                    If CheckBoxDienst7.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        ' For each handled status, exactly one of the run, stop and pause icons
                        ' for slot 7 is made visible. The three tests exclude one another, so at
                        ' most one of them runs per match.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        'DIENST 08

        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            ' Slot 8 empty: the caption, checkbox and buttons are reset, and the button colour is
            ' set to White, which the restart-plan pass may change to Gray.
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

                    If CheckBoxDienst8.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        ' Slot 8 checked and running: this is the only checked state with the OK
                        ' icon visible and the warning icon hidden.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        'DIENST 09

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

            For Each service In ServiceController.GetServices
                ' The loop for slot 9 goes through the whole service list. If more than one
                ' service matched the caption, the last one enumerated would set the display.
                If service.DisplayName = CheckBoxDienst9.Text Then

                    GroupBoxDienst9.Text = service.Status.ToString

                    If CheckBoxDienst9.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        ' Slot 9 unchecked: for the three handled states the OK and warning icons
                        ' are hidden, while Start and Stop follow the status exactly as in checked
                        ' mode.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        'DIENST 10

        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Slot 10 is the last slot. Its controls carry the suffix 10, its OK picture is
            ' PictureDienst_10OK, and its restart flag is read from sLine_setAppFile139.
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False

            ButtonDienst10.BackColor = Color.White
        Else


            ButtonDienst10.BackColor = Color.Gainsboro

            For Each service In ServiceController.GetServices
                ' The tenth and final enumeration of this refresh; it matches on slot 10's
                ' caption.
                If service.DisplayName = CheckBoxDienst10.Text Then

                    GroupBoxDienst10.Text = service.Status.ToString

                    If CheckBoxDienst10.Checked = True Then 'andere funktion wenn der Checkbox wahr ist


                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

                    Else 'if checkbox = false


                        ' Slot 10 unchecked and running: the run icon shows, Start is disabled,
                        ' and Stop and Restart are enabled, with no OK icon.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        'Ermitteln ob die Dienste Restart aktiviert haben und User Info

        folderReading = New StreamReader(sFileAppSet)

        ' The settings file is strictly positional. Each ReadLine puts the next line into the
        ' field fixed for that position, with no keys or markers, so inserting, removing or
        ' reordering a line in the file shifts every later field. If the file has fewer lines,
        ' ReadLine returns Nothing and the remaining fields get Nothing. The StreamReader
        ' constructor throws if the file cannot be opened, and this method does not catch that.
        sLine_setAppFile1 = folderReading.ReadLine              'Pfad Log Daten
        sLine_setAppFile2 = folderReading.ReadLine              'Pfad Config Daten
        ' Every field is overwritten on each hover, whether or not this method uses it. Only the
        ' ten restart flags are tested below.
        sLine_setAppFile3 = folderReading.ReadLine              'Language = deutsch
        sLine_setAppFile4 = folderReading.ReadLine              'Language = englisch
        sLine_setAppFile5 = folderReading.ReadLine              'Background = red
        sLine_setAppFile6 = folderReading.ReadLine              'Background = blue
        sLine_setAppFile7 = folderReading.ReadLine              'Background = black
        sLine_setAppFile8 = folderReading.ReadLine              'Background = green
        sLine_setAppFile9 = folderReading.ReadLine              'Background = violet
        sLine_setAppFile10 = folderReading.ReadLine             'Design CPU = violet
        sLine_setAppFile11 = folderReading.ReadLine             'Design CPU = blue
        sLine_setAppFile12 = folderReading.ReadLine             'Design CPU = black
        sLine_setAppFile13 = folderReading.ReadLine             'Design CPU = green
        sLine_setAppFile14 = folderReading.ReadLine             'Design CPU = violet
        sLine_setAppFile15 = folderReading.ReadLine             'Design Program = violet
        sLine_setAppFile16 = folderReading.ReadLine             'Design Program = blue
        sLine_setAppFile17 = folderReading.ReadLine             'Design Program = black
        sLine_setAppFile18 = folderReading.ReadLine             'Design Program = green
        sLine_setAppFile19 = folderReading.ReadLine             'Design Program = violet
        sLine_setAppFile20 = folderReading.ReadLine             'Design Dienste = violet
        sLine_setAppFile21 = folderReading.ReadLine             'Design Dienste = blue
        sLine_setAppFile22 = folderReading.ReadLine             'Design Dienste = black
        sLine_setAppFile23 = folderReading.ReadLine             'Design Dienste = green
        sLine_setAppFile24 = folderReading.ReadLine             'Design Dienste = violet
        sLine_setAppFile25 = folderReading.ReadLine             'Design Server = violet
        sLine_setAppFile26 = folderReading.ReadLine             'Design Server = blue
        sLine_setAppFile27 = folderReading.ReadLine             'Design Server = black
        sLine_setAppFile28 = folderReading.ReadLine             'Design Server = green
        sLine_setAppFile29 = folderReading.ReadLine             'Design Server = violet
        sLine_setAppFile30 = folderReading.ReadLine             'Design Load = violet
        sLine_setAppFile31 = folderReading.ReadLine             'Design Load = blue
        sLine_setAppFile32 = folderReading.ReadLine             'Design Load = black
        sLine_setAppFile33 = folderReading.ReadLine             'Design Load = green
        sLine_setAppFile34 = folderReading.ReadLine             'Design Load = violet
        sLine_setAppFile35 = folderReading.ReadLine             'Calendar = Out_28
        sLine_setAppFile36 = folderReading.ReadLine             'Calendar = Out_29
        sLine_setAppFile37 = folderReading.ReadLine             'Calendar = Out_30
        sLine_setAppFile38 = folderReading.ReadLine             'Calendar = Out_31
        sLine_setAppFile39 = folderReading.ReadLine             'Calendar = In_1
        sLine_setAppFile40 = folderReading.ReadLine             'Calendar = In_2
        sLine_setAppFile41 = folderReading.ReadLine             'Calendar = In_3
        ' Fields 42 to 56 are read even though nothing below uses them. Skipping one ReadLine
        ' would move every later value, the restart flags included, onto the wrong field.
        sLine_setAppFile42 = folderReading.ReadLine             'Wochentag als int  zu Check Bereinigungsplan
        sLine_setAppFile43 = folderReading.ReadLine             'Zeit: Bereinigungsplan
        sLine_setAppFile44 = folderReading.ReadLine             'Bereinigungsplan aktivieren
        sLine_setAppFile45 = folderReading.ReadLine             'Bereinigungsplan Datengröße der gesicherten Dateien Plan aktivieren
        sLine_setAppFile46 = folderReading.ReadLine             'Bereinigungsplan Speicherverbrauch der gesicherten Dateien Plan aktivieren
        sLine_setAppFile47 = folderReading.ReadLine             'Bereinigungsplan Anzahl der gesicherten Dateien aktivieren
        sLine_setAppFile48 = folderReading.ReadLine             'Bereinigungsplan Warn Datenvolumen der gesicherten Dateien Plan aktivieren
        sLine_setAppFile49 = folderReading.ReadLine             'Bereinigungsplan Action Datenvolumen Backupdaten (int) 
        sLine_setAppFile50 = folderReading.ReadLine             'Bereinigungsplan Warn Datenvolumen der Backupfolder Plan aktivieren
        sLine_setAppFile51 = folderReading.ReadLine             'Bereinigungsplan Warn Datenvolumen Backupfolder als ein (int) 
        sLine_setAppFile52 = folderReading.ReadLine             'Bereinigungsplan Warn Datenvolumen Backupfolder als Zwei (int)
        sLine_setAppFile53 = folderReading.ReadLine             'Bereinigungsplan CloseLog (int)
        sLine_setAppFile54 = folderReading.ReadLine             'Bereinigungsplan CloseLogSchreiben  
        sLine_setAppFile55 = folderReading.ReadLine             'Bereinigungsplan SendLog aktivieren
        sLine_setAppFile56 = folderReading.ReadLine             'Bereinigungsplan Senden LogDaten
        ' Field 57 comes just before the per-slot blocks and is not tested in this method.
        sLine_setAppFile57 = folderReading.ReadLine             'Plan Button Dienst auf true setzbar einstellen
        ' Each service slot takes nine consecutive lines: the restart flag, the service name, and
        ' then the days Monday to Sunday. Slot n's restart flag is therefore field 58 + 9 × (n −
        ' 1). For slot 4 that gives 58 + 27 = 85, which matches the test on sLine_setAppFile85
        ' below.
        sLine_setAppFile58 = folderReading.ReadLine             'Button Dienst01 true für restart aktiviert
        ' The service name stored here is not compared with the checkbox captions in this method.
        ' Only the captions drive the status lookup above.
        sLine_setAppFile59 = folderReading.ReadLine             'Button Dienst01 Name Dienst setzbar einstellen
        ' Seven weekday fields per slot, Monday first, fill positions 60 to 66 for slot 1.
        sLine_setAppFile60 = folderReading.ReadLine             'Button Dienst01 Plan Montag aktivieren
        sLine_setAppFile61 = folderReading.ReadLine             'Button Dienst01 Plan Dienstag aktivieren
        sLine_setAppFile62 = folderReading.ReadLine             'Button Dienst01 Plan Mittwoch aktivieren
        sLine_setAppFile63 = folderReading.ReadLine             'Button Dienst01 Plan Donnerstag aktivieren
        sLine_setAppFile64 = folderReading.ReadLine             'Button Dienst01 Plan Freitag aktivieren
        sLine_setAppFile65 = folderReading.ReadLine             'Button Dienst01 Plan Samstag aktivieren
        sLine_setAppFile66 = folderReading.ReadLine             'Button Dienst01 Plan Sonntag aktivieren
        ' Slot 2's block starts nine fields after slot 1's, at 67.
        sLine_setAppFile67 = folderReading.ReadLine             'Button Dienst02 true für restart aktiviert
        sLine_setAppFile68 = folderReading.ReadLine             'Button Dienst02 Name Dienst setzbar einstellen
        sLine_setAppFile69 = folderReading.ReadLine             'Button Dienst02 Plan Montag aktivieren
        sLine_setAppFile70 = folderReading.ReadLine             'Button Dienst02 Plan Dienstag aktivieren
        sLine_setAppFile71 = folderReading.ReadLine             'Button Dienst02 Plan Mittwoch aktivieren
        sLine_setAppFile72 = folderReading.ReadLine             'Button Dienst02 Plan Donnerstag aktivieren
        sLine_setAppFile73 = folderReading.ReadLine             'Button Dienst02 Plan Freitag aktivieren
        sLine_setAppFile74 = folderReading.ReadLine             'Button Dienst02 Plan Samstag aktivieren
        sLine_setAppFile75 = folderReading.ReadLine             'Button Dienst02 Plan Sonntag aktivieren
        sLine_setAppFile76 = folderReading.ReadLine             'Button Dienst03 true für restart aktiviert
        sLine_setAppFile77 = folderReading.ReadLine             'Button Dienst03 Name Dienst setzbar einstellen
        sLine_setAppFile78 = folderReading.ReadLine             'Button Dienst03 Plan Montag aktivieren
        sLine_setAppFile79 = folderReading.ReadLine             'Button Dienst03 Plan Dienstag aktivieren
        sLine_setAppFile80 = folderReading.ReadLine             'Button Dienst03 Plan Mittwoch aktivieren
        sLine_setAppFile81 = folderReading.ReadLine             'Button Dienst03 Plan Donnerstag aktivieren
        sLine_setAppFile82 = folderReading.ReadLine             'Button Dienst03 Plan Freitag aktivieren
        sLine_setAppFile83 = folderReading.ReadLine             'Button Dienst03 Plan Samstag aktivieren
        sLine_setAppFile84 = folderReading.ReadLine             'Button Dienst03 Plan Sonntag aktivieren
        sLine_setAppFile85 = folderReading.ReadLine             'Button Dienst04 true für restart aktiviert
        sLine_setAppFile86 = folderReading.ReadLine             'Button Dienst04 Name Dienst setzbar einstellen
        sLine_setAppFile87 = folderReading.ReadLine             'Button Dienst04 Plan Montag aktivieren
        sLine_setAppFile88 = folderReading.ReadLine             'Button Dienst04 Plan Dienstag aktivieren
        sLine_setAppFile89 = folderReading.ReadLine             'Button Dienst04 Plan Mittwoch aktivieren
        sLine_setAppFile90 = folderReading.ReadLine             'Button Dienst04 Plan Donnerstag aktivieren
        sLine_setAppFile91 = folderReading.ReadLine             'Button Dienst04 Plan Freitag aktivieren
        sLine_setAppFile92 = folderReading.ReadLine             'Button Dienst04 Plan Samstag aktivieren
        sLine_setAppFile93 = folderReading.ReadLine             'Button Dienst04 Plan Sonntag aktivieren
        sLine_setAppFile94 = folderReading.ReadLine             'Button Dienst05 true für restart aktiviert
        sLine_setAppFile95 = folderReading.ReadLine             'Button Dienst05 Name Dienst setzbar einstellen
        sLine_setAppFile96 = folderReading.ReadLine             'Button Dienst05 Plan Montag aktivieren
        sLine_setAppFile97 = folderReading.ReadLine             'Button Dienst05 Plan Dienstag aktivieren
        sLine_setAppFile98 = folderReading.ReadLine             'Button Dienst05 Plan Mittwoch aktivieren
        sLine_setAppFile99 = folderReading.ReadLine             'Button Dienst05 Plan Donnerstag aktivieren
        sLine_setAppFile100 = folderReading.ReadLine             'Button Dienst05 Plan Freitag aktivieren
        sLine_setAppFile101 = folderReading.ReadLine             'Button Dienst05 Plan Samstag aktivieren
        sLine_setAppFile102 = folderReading.ReadLine             'Button Dienst05 Plan Sonntag aktivieren
        sLine_setAppFile103 = folderReading.ReadLine             'Button Dienst06 true für restart aktiviert
        sLine_setAppFile104 = folderReading.ReadLine             'Button Dienst06 Name Dienst setzbar einstellen
        sLine_setAppFile105 = folderReading.ReadLine             'Button Dienst06 Plan Montag aktivieren
        sLine_setAppFile106 = folderReading.ReadLine             'Button Dienst06 Plan Dienstag aktivieren
        sLine_setAppFile107 = folderReading.ReadLine             'Button Dienst06 Plan Mittwoch aktivieren
        sLine_setAppFile108 = folderReading.ReadLine             'Button Dienst06 Plan Donnerstag aktivieren
        sLine_setAppFile109 = folderReading.ReadLine             'Button Dienst06 Plan Freitag aktivieren
        sLine_setAppFile110 = folderReading.ReadLine             'Button Dienst06 Plan Samstag aktivieren
        sLine_setAppFile111 = folderReading.ReadLine             'Button Dienst06 Plan Sonntag aktivieren
        sLine_setAppFile112 = folderReading.ReadLine             'Button Dienst07 true für restart aktiviert
        sLine_setAppFile113 = folderReading.ReadLine             'Button Dienst07 Name Dienst setzbar einstellen
        sLine_setAppFile114 = folderReading.ReadLine             'Button Dienst07 Plan Montag aktivieren
        sLine_setAppFile115 = folderReading.ReadLine             'Button Dienst07 Plan Dienstag aktivieren
        sLine_setAppFile116 = folderReading.ReadLine             'Button Dienst07 Plan Mittwoch aktivieren
        sLine_setAppFile117 = folderReading.ReadLine             'Button Dienst07 Plan Donnerstag aktivieren
        sLine_setAppFile118 = folderReading.ReadLine             'Button Dienst07 Plan Freitag aktivieren
        sLine_setAppFile119 = folderReading.ReadLine             'Button Dienst07 Plan Samstag aktivieren
        sLine_setAppFile120 = folderReading.ReadLine             'Button Dienst07 Plan Sonntag aktivieren
        sLine_setAppFile121 = folderReading.ReadLine             'Button Dienst08 true für restart aktiviert
        sLine_setAppFile122 = folderReading.ReadLine             'Button Dienst08 Name Dienst setzbar einstellen
        sLine_setAppFile123 = folderReading.ReadLine             'Button Dienst08 Plan Montag aktivieren
        sLine_setAppFile124 = folderReading.ReadLine             'Button Dienst08 Plan Dienstag aktivieren
        sLine_setAppFile125 = folderReading.ReadLine             'Button Dienst08 Plan Mittwoch aktivieren
        sLine_setAppFile126 = folderReading.ReadLine             'Button Dienst08 Plan Donnerstag aktivieren
        sLine_setAppFile127 = folderReading.ReadLine             'Button Dienst08 Plan Freitag aktivieren
        sLine_setAppFile128 = folderReading.ReadLine             'Button Dienst08 Plan Samstag aktivieren
        sLine_setAppFile129 = folderReading.ReadLine             'Button Dienst08 Plan Sonntag aktivieren
        sLine_setAppFile130 = folderReading.ReadLine             'Button Dienst09 true für restart aktiviert
        sLine_setAppFile131 = folderReading.ReadLine             'Button Dienst09 Name Dienst setzbar einstellen
        sLine_setAppFile132 = folderReading.ReadLine             'Button Dienst09 Plan Montag aktivieren
        sLine_setAppFile133 = folderReading.ReadLine             'Button Dienst09 Plan Dienstag aktivieren
        sLine_setAppFile134 = folderReading.ReadLine             'Button Dienst09 Plan Mittwoch aktivieren
        sLine_setAppFile135 = folderReading.ReadLine             'Button Dienst09 Plan Donnerstag aktivieren
        sLine_setAppFile136 = folderReading.ReadLine             'Button Dienst09 Plan Freitag aktivieren
        sLine_setAppFile137 = folderReading.ReadLine             'Button Dienst09 Plan Samstag aktivieren
        sLine_setAppFile138 = folderReading.ReadLine             'Button Dienst09 Plan Sonntag aktivieren
        ' Slot 10's block runs from 139 to 147. That makes 90 slot fields in all (10 × 9),
        ' starting at 58.
        sLine_setAppFile139 = folderReading.ReadLine             'Button Dienst010 true für restart aktiviert
        sLine_setAppFile140 = folderReading.ReadLine             'Button Dienst010 Name Dienst setzbar einstellen
        sLine_setAppFile141 = folderReading.ReadLine             'Button Dienst010 Plan Montag aktivieren
        sLine_setAppFile142 = folderReading.ReadLine             'Button Dienst010 Plan Dienstag aktivieren
        sLine_setAppFile143 = folderReading.ReadLine             'Button Dienst010 Plan Mittwoch aktivieren
        sLine_setAppFile144 = folderReading.ReadLine             'Button Dienst010 Plan Donnerstag aktivieren
        sLine_setAppFile145 = folderReading.ReadLine             'Button Dienst010 Plan Freitag aktivieren
        sLine_setAppFile146 = folderReading.ReadLine             'Button Dienst010 Plan Samstag aktivieren
        sLine_setAppFile147 = folderReading.ReadLine             'Button Dienst010 Plan Sonntag aktivieren
        ' The last four fields, 148 to 151, follow the slot blocks and are read here so that the
        ' whole file is consumed.
        sLine_setAppFile148 = folderReading.ReadLine             'Button Server Online Plan aktivieren
        sLine_setAppFile149 = folderReading.ReadLine             'Server1 Adresse zum ping
        sLine_setAppFile150 = folderReading.ReadLine             'Server2 Adresse zum ping
        sLine_setAppFile151 = folderReading.ReadLine             'Server3 Adresse zum ping

        ' Closed right after the 151st read. The restart-plan code below works only from the
        ' fields held in memory.
        folderReading.Close()

        'Hinweis auf Clicks restart plan

        If sLine_setAppFile58 = True Then
            ' A restart flag that evaluates to True makes the slot button Gray with a tooltip; any
            ' other value takes the Else path. The field is compared with the Boolean True, so the
            ' text read from the file has to convert to a Boolean under Visual Basic's conversion
            ' rules, for example True or False.
            ButtonDienst1.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' This White replaces the Gainsboro set for filled slots in the status pass. After a
            ' hover, a filled slot without a restart plan therefore looks the same as an empty
            ' one, and an empty string clears the tooltip.
            ButtonDienst1.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        ' Slot 2 uses sLine_setAppFile67, nine fields after slot 1's flag at 58.
        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If

        ' Slot 3: 58 + 2 × 9 = 76. This pass does not check for a "Frei" caption, so an empty slot
        ' with its flag set still turns Gray.
        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If

        ' Slot 4: 58 + 3 × 9 = 85. The colour set here is the one the user sees until the next
        ' hover.
        If sLine_setAppFile85 = True Then
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If

        ' Slot 5: 58 + 4 × 9 = 94.
        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If

        ' Slot 6: 58 + 5 × 9 = 103.
        If sLine_setAppFile103 = True Then
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If

        ' Slot 7: 58 + 6 × 9 = 112.
        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If

        ' Slot 8: 58 + 7 × 9 = 121.
        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If

        ' Slot 9: 58 + 8 × 9 = 130.
        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If

        ' Slot 10: 58 + 9 × 9 = 139, the last restart flag and the first field of the final slot
        ' block.
        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ButtonDienst10.BackColor = Color.White
            ' Each SetToolTip call on ToolTip1 replaces that button's previous tooltip text, so
            ' repeated hovers do not pile up tooltips.
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If

    End Sub

End Class
