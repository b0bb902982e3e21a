Imports System.IO
Imports System.ServiceProcess

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refresh handler. It updates each of the ten slots from the current service list, then
    ''' recolors the slot buttons from the restart-plan flags in the settings file. The order
    ''' matters because the second pass overwrites the button colors set by the first.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Timer12 is enabled before any slot is processed, so it stays enabled even when a later
        ' step throws, for example on a missing settings file.
        Timer12.Enabled = True

        ' Only declared here; the reader is created after all ten slots are done, from the path
        ' held in sFileAppSet. As a local, it lives for one click, so every refresh reopens and
        ' rereads the whole file.
        Dim object_line_setAppFile As StreamReader
        'Dienst-Monitoring

        Dim service As New System.ServiceProcess.ServiceController
        'Dienst1
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' A blank or Frei slot is treated as unused. The check box is disabled so it cannot be
            ' ticked, and all three action buttons are disabled. The run, stop and pause icons and
            ' the group box caption are not touched here, so they keep their earlier state.
            CheckBoxDienst1.Enabled = False
            ' A blank text is rewritten to Frei, so from the next refresh on the slot matches by
            ' this literal. A service whose display name is exactly Frei can therefore never be
            ' monitored in any slot.
            CheckBoxDienst1.Text = "Frei"
            ' If the box was ticked, clearing it raises its CheckedChanged event, so any handler
            ' for that event runs in the middle of this refresh. A free slot is thus always
            ' unticked, and when a name is later typed into it the slot starts unticked unless it
            ' is ticked meanwhile: its found service then shows the cancel icon and neither OK nor
            ' warning.
            CheckBoxDienst1.Checked = False
            ' In this method these three buttons change only here and inside a matched Running,
            ' Stopped or Paused block. Worked case: a free slot is given a name that matches no
            ' service, or one that is StartPending; the next refresh runs none of those blocks, so
            ' all three buttons stay disabled.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Disabling a PictureBox does not hide it: Visible keeps its old value, so a warning
            ' icon that was showing before the slot turned free stays on screen. Slot 1 is the
            ' only free branch that touches its warning icon; slots 2 to 10 leave theirs alone.
            PictureWarningDienst1.Enabled = False
            ' White here is provisional. The restart-plan pass assigns this button again, so a
            ' free slot whose flag reads true ends up Gray with the Restart-Plan tooltip even
            ' though it monitors nothing.
            ButtonDienst1.BackColor = Color.White
        Else
            ' This color is set before the status lookup, but the restart-plan step at the end
            ' assigns Gray or White to every slot. Nothing repaints while this handler runs, so
            ' Gainsboro only shows if the method stops before that step, for example when the
            ' settings file cannot be opened.
            ButtonDienst1.BackColor = Color.Gainsboro

            ' GetServices lists the local machine's services except device drivers, so a driver
            ' name never matches. Status comes from the snapshot taken at enumeration, and nothing
            ' here calls Refresh, so all checks below read the same moment. Each configured slot
            ' enumerates again, so one click makes up to ten enumerations, and two slots can see
            ' slightly different moments.
            For Each service In ServiceController.GetServices
                ' Matching is on DisplayName, not ServiceName, so the check box text must equal
                ' the display name exactly as the service reports it. If no service matches,
                ' nothing below runs for this slot: its group box caption, icons and buttons keep
                ' whatever the previous refresh left.
                If service.DisplayName = CheckBoxDienst1.Text Then
                    ' Status.ToString gives the enum member name, for example Running or
                    ' StopPending. For StartPending, StopPending, PausePending and ContinuePending
                    ' none of the three blocks below match. The caption and the cancel icon are
                    ' then the only things that change, and the run, stop and pause icons and the
                    ' buttons stay as last set.
                    GroupBoxDienst1.Text = service.Status.ToString
                    ' Ticked slot: a stopped or paused service raises the warning icon, and only a
                    ' running one shows the OK icon. The action buttons follow the same rules in
                    ' both branches; the tick changes only the OK, warning and cancel icons.
                    If CheckBoxDienst1.Checked = True Then
                        ' Running: Start is disabled while Stop and Restart are offered.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' Worked case, slot 1 ticked and Running: this block shows the run and
                            ' OK icons, hides stop, pause and warning, enables Stop and Restart
                            ' and disables Start; the line after the three blocks then hides the
                            ' cancel icon. Status holds one cached value, so at most one of the
                            ' three separate If blocks runs.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ' Across the handled states Start is enabled only for Stopped and Stop
                            ' only for Running, so in these states the buttons never offer an
                            ' action that matches what the service is already doing.
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Of the six status blocks per slot, only the ticked Running one makes
                            ' the OK icon visible, so the OK icon appears only for a ticked
                            ' service that was running when the list was taken.
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Stopped: Start and Restart are enabled, and Stop is disabled because
                        ' there is nothing to stop.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            ' Worked case, slot 1 ticked and Stopped: stop and warning icons show,
                            ' run, pause and OK hide, Start and Restart are enabled and Stop is
                            ' disabled. Once the service runs again, the next refresh takes the
                            ' Running block, which hides the warning and shows OK.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Paused: Start and Stop are both disabled and only Restart stays enabled.
                        ' No resume action is offered.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            ' Paused raises the same warning as Stopped in a ticked slot. On
                            ' screen the two differ only by the pause versus stop icon and by
                            ' Start, which is enabled for Stopped but not for Paused.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ' Restart is enabled in all six status blocks, so for a found service
                            ' in one of the three handled states it is always offered, while Start
                            ' and Stop are never enabled together.
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' This comes after the three status blocks so the cancel icon is cleared
                        ' even when the status is a pending one that matched none of them.
                        PictureCancelDienst1.Visible = False
                    Else

                        ' Unticked slot: the icon and button rules are the same as above, but the
                        ' OK and warning icons are always hidden, so a stopped, unticked service
                        ' raises no warning.
                        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' Unticked and Running matches the ticked Running block except for the
                            ' OK icon, which stays hidden; the run icon and the cancel icon are
                            ' then the slot's only status marks.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' OK and warning are hidden in all three unticked blocks. Unticking a
                            ' stopped service therefore removes its warning at the next refresh,
                            ' and ticking it again brings the warning back, while the service
                            ' itself is not touched.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Unticked and Stopped: Start and Restart are enabled exactly as in the
                        ' ticked case. The tick never changes which action buttons are offered,
                        ' only which marker icons show.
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
                        ' Unticked and Paused: the pause icon shows and only Restart is enabled,
                        ' with neither OK nor warning.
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
                        ' The cancel icon marks a service that was found but is not ticked. A free
                        ' slot never reaches this line, so it keeps whatever cancel icon it had.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If


        'DIENST2
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' Slot 2's free branch matches slot 1's except that it leaves PictureWarningDienst2
            ' alone, so the warning, OK and cancel icons all keep their earlier state. Slots 3 to
            ' 10 use this same shorter form.
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
        Else
            ' Gainsboro is set before the enumeration. If the service list cannot be read,
            ' GetServices throws, the exception leaves this handler at once, and the slots after
            ' this one together with the whole restart-plan pass are skipped for that click.
            ButtonDienst2.BackColor = Color.Gainsboro

            ' The loop has no Exit For, so after a match it still walks the rest of the list. The
            ' = test on display names is case-sensitive under the default Option Compare Binary,
            ' so a slot text that differs from the service's display name only in letter case
            ' matches nothing.
            For Each service In ServiceController.GetServices
                ' Slot 2 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst2's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst2.Text Then
                    ' If the same display name is typed into two slots, both loops match the same
                    ' service and both slots show its state, each taken from its own enumeration.
                    GroupBoxDienst2.Text = service.Status.ToString
                    ' The tick is read on every pass, so ticking or unticking a box takes effect
                    ' at the next refresh. Nothing in this method starts, stops or pauses a
                    ' service; it only reads Status and sets controls.
                    If CheckBoxDienst2.Checked = True Then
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
                        ' Worked case, slot 2 ticked, shown Running at the last refresh and now
                        ' StopPending: the caption reads StopPending, the run and OK icons still
                        ' show, Stop and Restart stay enabled from that earlier refresh, and this
                        ' line hides the cancel icon. The display catches up once the service
                        ' reaches Stopped.
                        PictureCancelDienst2.Visible = False
                    Else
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
                        ' Worked case, slot 2 ticked and Stopped at one refresh, then unticked
                        ' before the next with the service still Stopped: the warning goes away,
                        ' the cancel icon appears, and the stop icon and the Start and Restart
                        ' buttons are set to the same values as before.
                        PictureCancelDienst2.Visible = True
                    End If
                End If
            Next
        End If

        'DIENST3
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            ' This method never sets a check box's Enabled back to True. A slot disabled here
            ' therefore stays disabled through later refreshes, even after its text is changed to
            ' a real display name, and the user cannot tick it until Enabled is set again.
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro

            ' Each configured slot costs one full enumeration per refresh, found or not. Worked
            ' count: seven configured slots and three free ones make seven GetServices calls per
            ' click, and each returned list is walked to the end.
            For Each service In ServiceController.GetServices
                ' Slot 3 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst3's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst3.Text Then
                    ' The caption holds the enum member name, which is not translated, so it reads
                    ' Running or Paused in English beside the German literals used in this method.
                    GroupBoxDienst3.Text = service.Status.ToString
                    ' Checked is True for CheckState Indeterminate as well as Checked, so a
                    ' three-state box in its middle state is handled as ticked here.
                    If CheckBoxDienst3.Checked = True Then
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
                        ' Worked case, slot 3 ticked, Stopped at the last refresh and now
                        ' StartPending: the caption reads StartPending, the stop and warning icons
                        ' and the enabled Start button remain from that refresh, and this line
                        ' hides the cancel icon.
                        PictureCancelDienst3.Visible = False
                    Else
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
                        ' Every found, unticked slot ends its pass here whatever the status, so
                        ' once its service has been found the cancel icon is the one marker an
                        ' unticked slot always shows.
                        PictureCancelDienst3.Visible = True
                    End If
                End If
            Next
        End If

        'DIENST4
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            ' The Visual Basic = operator treats a Nothing string as equal to the empty string, so
            ' the first test also covers a Text of Nothing. Or evaluates both comparisons; neither
            ' has side effects, so the result is the same as with OrElse.
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
        Else
            ButtonDienst4.BackColor = Color.Gainsboro

            ' The list is built once when GetServices returns, so a service installed while this
            ' loop runs is not seen until the next click.
            For Each service In ServiceController.GetServices
                ' Slot 4 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst4's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst4.Text Then
                    ' Text is compared as stored, so a display name containing an ampersand still
                    ' matches even if the check box draws that character as an underlined
                    ' mnemonic.
                    GroupBoxDienst4.Text = service.Status.ToString
                    If CheckBoxDienst4.Checked = True Then
                        ' Worked case, slot 4 ticked and Running, then Stopped at the next click:
                        ' this block is skipped, the Stopped block below switches the icons and
                        ' buttons, and the OK icon gives way to the warning.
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
                    Else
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

        'DIENST5
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            ' Worked case, slot 5 holding Frei: the test above is true, the text is rewritten to
            ' the same Frei, and Checked, the three buttons and the color are reset again, so the
            ' free state is reasserted on every refresh rather than set once.
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
        Else
            ButtonDienst5.BackColor = Color.Gainsboro

            ' Each For Each assigns the enumerated controller to the service variable declared at
            ' the top, so the loops of all ten slots reuse one variable; nothing reads it after a
            ' loop ends.
            For Each service In ServiceController.GetServices
                ' Slot 5 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst5's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = service.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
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
                            ' In every slot the ticked Stopped block is one of only two places
                            ' where the warning icon becomes visible; the other is the ticked
                            ' Paused block just below.
                            PictureWarningDienst5.Visible = True
                        End If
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
                    Else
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

        'DIENST6
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            ' A text of Frei with a trailing space, or any other spelling, is not treated as free:
            ' it goes to the service lookup below, matches no display name, and leaves the slot as
            ' it was last drawn.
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
                ' Slot 6 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst6's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = service.Status.ToString
                    If CheckBoxDienst6.Checked = True Then
                        ' Worked case, slot 6 unticked and Running at one refresh, ticked before
                        ' the next: the same Running rules run in the ticked branch, the OK icon
                        ' appears and the cancel icon goes away, and the buttons are unchanged.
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
                        PictureCancelDienst6.Visible = False
                    Else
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

        'DIENST7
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

            ' All ten slot blocks repeat the same rules with the slot number in each control name,
            ' so a change to one slot's rules has to be copied into every block to keep the slots
            ' consistent.
            For Each service In ServiceController.GetServices
                ' Slot 7 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst7's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst7.Text Then
                    GroupBoxDienst7.Text = service.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        ' Worked case, slot 7 ticked, Paused at the last refresh and now
                        ' ContinuePending: none of the blocks runs, so the pause and warning icons
                        ' remain and only Restart stays enabled; the caption alone shows that the
                        ' service is resuming.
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
                    Else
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

        'DIENST8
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

            For Each service In ServiceController.GetServices
                ' Slot 8 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst8's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst8.Text Then
                    GroupBoxDienst8.Text = service.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        ' Worked case, slot 8 ticked, Running at the last refresh and now
                        ' PausePending: the run and OK icons remain and Stop and Restart stay
                        ' enabled while the caption reads PausePending; the first refresh after
                        ' the pause completes takes the Paused block.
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
                    Else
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

        'DIENST9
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
                ' Slot 9 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst9's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = service.Status.ToString
                    If CheckBoxDienst9.Checked = True Then
                        ' The enabled buttons reflect the status at enumeration time only; if the
                        ' service changes state after this refresh, the buttons keep offering the
                        ' earlier set of actions until the next click.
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
                    Else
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

        'DIENST10
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            ' Worked case, slot 10 showing Stopped with its warning, then its text cleared: this
            ' branch writes Frei, unticks and disables the box and the buttons, and the flag pass
            ' then sets the button White or Gray, while the stop icon, the warning icon and the
            ' old caption stay as drawn.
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
                ' Slot 10 uses the same display-name match and icon rules as slot 1. A pending
                ' status changes only GroupBoxDienst10's caption and the cancel icon.
                If service.DisplayName = CheckBoxDienst10.Text Then
                    GroupBoxDienst10.Text = service.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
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
                    Else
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
                        ' Worked case, slot 10 unticked and Stopped: the stop icon and the cancel
                        ' icon show, Start and Restart are enabled, and no warning appears even
                        ' though the service is not running.
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next
        End If

        ' The settings file is opened only after all ten slots are updated. If sFileAppSet is
        ' missing or locked, the exception leaves the service icons current but skips every
        ' restart-plan color and tooltip. Exactly 151 lines are read in fixed order, and a line's
        ' meaning is its position, so inserting or removing a line in the file shifts every later
        ' field.
        object_line_setAppFile = New StreamReader(sFileAppSet)
        ' ReadLine returns Nothing past the end of the file instead of throwing. A file shorter
        ' than 151 lines leaves the later fields set from Nothing, and if it has fewer than 139
        ' lines that includes some of the restart-plan flags tested below.
        sLine_setAppFile1 = object_line_setAppFile.ReadLine
        ' ReadLine ends a line at CR, LF or CR LF and drops the break, so each field holds the
        ' text alone; leading and trailing spaces stay part of the value. The reader uses the
        ' default UTF-8 decoding, which switches to another Unicode encoding if the file starts
        ' with a matching byte order mark.
        sLine_setAppFile2 = object_line_setAppFile.ReadLine
        sLine_setAppFile3 = object_line_setAppFile.ReadLine
        sLine_setAppFile4 = object_line_setAppFile.ReadLine
        sLine_setAppFile5 = object_line_setAppFile.ReadLine
        sLine_setAppFile6 = object_line_setAppFile.ReadLine
        sLine_setAppFile7 = object_line_setAppFile.ReadLine
        sLine_setAppFile8 = object_line_setAppFile.ReadLine
        sLine_setAppFile9 = object_line_setAppFile.ReadLine
        sLine_setAppFile10 = object_line_setAppFile.ReadLine
        sLine_setAppFile11 = object_line_setAppFile.ReadLine
        sLine_setAppFile12 = object_line_setAppFile.ReadLine
        sLine_setAppFile13 = object_line_setAppFile.ReadLine
        sLine_setAppFile14 = object_line_setAppFile.ReadLine
        sLine_setAppFile15 = object_line_setAppFile.ReadLine
        sLine_setAppFile16 = object_line_setAppFile.ReadLine
        sLine_setAppFile17 = object_line_setAppFile.ReadLine
        sLine_setAppFile18 = object_line_setAppFile.ReadLine
        sLine_setAppFile19 = object_line_setAppFile.ReadLine
        sLine_setAppFile20 = object_line_setAppFile.ReadLine
        sLine_setAppFile21 = object_line_setAppFile.ReadLine
        sLine_setAppFile22 = object_line_setAppFile.ReadLine
        sLine_setAppFile23 = object_line_setAppFile.ReadLine
        sLine_setAppFile24 = object_line_setAppFile.ReadLine
        sLine_setAppFile25 = object_line_setAppFile.ReadLine
        sLine_setAppFile26 = object_line_setAppFile.ReadLine
        sLine_setAppFile27 = object_line_setAppFile.ReadLine
        sLine_setAppFile28 = object_line_setAppFile.ReadLine
        sLine_setAppFile29 = object_line_setAppFile.ReadLine
        sLine_setAppFile30 = object_line_setAppFile.ReadLine
        sLine_setAppFile31 = object_line_setAppFile.ReadLine
        sLine_setAppFile32 = object_line_setAppFile.ReadLine
        sLine_setAppFile33 = object_line_setAppFile.ReadLine
        sLine_setAppFile34 = object_line_setAppFile.ReadLine
        sLine_setAppFile35 = object_line_setAppFile.ReadLine
        sLine_setAppFile36 = object_line_setAppFile.ReadLine
        sLine_setAppFile37 = object_line_setAppFile.ReadLine
        sLine_setAppFile38 = object_line_setAppFile.ReadLine
        sLine_setAppFile39 = object_line_setAppFile.ReadLine
        sLine_setAppFile40 = object_line_setAppFile.ReadLine
        sLine_setAppFile41 = object_line_setAppFile.ReadLine
        sLine_setAppFile42 = object_line_setAppFile.ReadLine
        sLine_setAppFile43 = object_line_setAppFile.ReadLine
        sLine_setAppFile44 = object_line_setAppFile.ReadLine
        sLine_setAppFile45 = object_line_setAppFile.ReadLine
        sLine_setAppFile46 = object_line_setAppFile.ReadLine
        sLine_setAppFile47 = object_line_setAppFile.ReadLine
        sLine_setAppFile48 = object_line_setAppFile.ReadLine
        sLine_setAppFile49 = object_line_setAppFile.ReadLine
        sLine_setAppFile50 = object_line_setAppFile.ReadLine
        sLine_setAppFile51 = object_line_setAppFile.ReadLine
        sLine_setAppFile52 = object_line_setAppFile.ReadLine
        sLine_setAppFile53 = object_line_setAppFile.ReadLine
        sLine_setAppFile54 = object_line_setAppFile.ReadLine
        sLine_setAppFile55 = object_line_setAppFile.ReadLine
        sLine_setAppFile56 = object_line_setAppFile.ReadLine
        sLine_setAppFile57 = object_line_setAppFile.ReadLine
        ' The 58th line is the first one this method tests, as slot 1's restart-plan flag. The 57
        ' lines before it are read and stored so the stream reaches it, but none of them is
        ' consulted here.
        sLine_setAppFile58 = object_line_setAppFile.ReadLine
        sLine_setAppFile59 = object_line_setAppFile.ReadLine
        sLine_setAppFile60 = object_line_setAppFile.ReadLine
        sLine_setAppFile61 = object_line_setAppFile.ReadLine
        sLine_setAppFile62 = object_line_setAppFile.ReadLine
        sLine_setAppFile63 = object_line_setAppFile.ReadLine
        sLine_setAppFile64 = object_line_setAppFile.ReadLine
        sLine_setAppFile65 = object_line_setAppFile.ReadLine
        sLine_setAppFile66 = object_line_setAppFile.ReadLine
        sLine_setAppFile67 = object_line_setAppFile.ReadLine
        sLine_setAppFile68 = object_line_setAppFile.ReadLine
        sLine_setAppFile69 = object_line_setAppFile.ReadLine
        sLine_setAppFile70 = object_line_setAppFile.ReadLine
        sLine_setAppFile71 = object_line_setAppFile.ReadLine
        sLine_setAppFile72 = object_line_setAppFile.ReadLine
        sLine_setAppFile73 = object_line_setAppFile.ReadLine
        sLine_setAppFile74 = object_line_setAppFile.ReadLine
        sLine_setAppFile75 = object_line_setAppFile.ReadLine
        sLine_setAppFile76 = object_line_setAppFile.ReadLine
        sLine_setAppFile77 = object_line_setAppFile.ReadLine
        sLine_setAppFile78 = object_line_setAppFile.ReadLine
        sLine_setAppFile79 = object_line_setAppFile.ReadLine
        sLine_setAppFile80 = object_line_setAppFile.ReadLine
        sLine_setAppFile81 = object_line_setAppFile.ReadLine
        sLine_setAppFile82 = object_line_setAppFile.ReadLine
        sLine_setAppFile83 = object_line_setAppFile.ReadLine
        sLine_setAppFile84 = object_line_setAppFile.ReadLine
        sLine_setAppFile85 = object_line_setAppFile.ReadLine
        sLine_setAppFile86 = object_line_setAppFile.ReadLine
        sLine_setAppFile87 = object_line_setAppFile.ReadLine
        sLine_setAppFile88 = object_line_setAppFile.ReadLine
        sLine_setAppFile89 = object_line_setAppFile.ReadLine
        sLine_setAppFile90 = object_line_setAppFile.ReadLine
        sLine_setAppFile91 = object_line_setAppFile.ReadLine
        sLine_setAppFile92 = object_line_setAppFile.ReadLine
        sLine_setAppFile93 = object_line_setAppFile.ReadLine
        sLine_setAppFile94 = object_line_setAppFile.ReadLine
        sLine_setAppFile95 = object_line_setAppFile.ReadLine
        sLine_setAppFile96 = object_line_setAppFile.ReadLine
        sLine_setAppFile97 = object_line_setAppFile.ReadLine
        sLine_setAppFile98 = object_line_setAppFile.ReadLine
        sLine_setAppFile99 = object_line_setAppFile.ReadLine
        sLine_setAppFile100 = object_line_setAppFile.ReadLine
        sLine_setAppFile101 = object_line_setAppFile.ReadLine
        sLine_setAppFile102 = object_line_setAppFile.ReadLine
        sLine_setAppFile103 = object_line_setAppFile.ReadLine
        sLine_setAppFile104 = object_line_setAppFile.ReadLine
        sLine_setAppFile105 = object_line_setAppFile.ReadLine
        sLine_setAppFile106 = object_line_setAppFile.ReadLine
        sLine_setAppFile107 = object_line_setAppFile.ReadLine
        sLine_setAppFile108 = object_line_setAppFile.ReadLine
        sLine_setAppFile109 = object_line_setAppFile.ReadLine
        sLine_setAppFile110 = object_line_setAppFile.ReadLine
        sLine_setAppFile111 = object_line_setAppFile.ReadLine
        sLine_setAppFile112 = object_line_setAppFile.ReadLine
        sLine_setAppFile113 = object_line_setAppFile.ReadLine
        sLine_setAppFile114 = object_line_setAppFile.ReadLine
        sLine_setAppFile115 = object_line_setAppFile.ReadLine
        sLine_setAppFile116 = object_line_setAppFile.ReadLine
        sLine_setAppFile117 = object_line_setAppFile.ReadLine
        sLine_setAppFile118 = object_line_setAppFile.ReadLine
        sLine_setAppFile119 = object_line_setAppFile.ReadLine
        sLine_setAppFile120 = object_line_setAppFile.ReadLine
        sLine_setAppFile121 = object_line_setAppFile.ReadLine
        sLine_setAppFile122 = object_line_setAppFile.ReadLine
        sLine_setAppFile123 = object_line_setAppFile.ReadLine
        sLine_setAppFile124 = object_line_setAppFile.ReadLine
        sLine_setAppFile125 = object_line_setAppFile.ReadLine
        sLine_setAppFile126 = object_line_setAppFile.ReadLine
        sLine_setAppFile127 = object_line_setAppFile.ReadLine
        sLine_setAppFile128 = object_line_setAppFile.ReadLine
        sLine_setAppFile129 = object_line_setAppFile.ReadLine
        sLine_setAppFile130 = object_line_setAppFile.ReadLine
        sLine_setAppFile131 = object_line_setAppFile.ReadLine
        sLine_setAppFile132 = object_line_setAppFile.ReadLine
        sLine_setAppFile133 = object_line_setAppFile.ReadLine
        sLine_setAppFile134 = object_line_setAppFile.ReadLine
        sLine_setAppFile135 = object_line_setAppFile.ReadLine
        sLine_setAppFile136 = object_line_setAppFile.ReadLine
        sLine_setAppFile137 = object_line_setAppFile.ReadLine
        sLine_setAppFile138 = object_line_setAppFile.ReadLine
        ' The 139th line is slot 10's flag and the last one tested.
        sLine_setAppFile139 = object_line_setAppFile.ReadLine
        sLine_setAppFile140 = object_line_setAppFile.ReadLine
        sLine_setAppFile141 = object_line_setAppFile.ReadLine
        sLine_setAppFile142 = object_line_setAppFile.ReadLine
        sLine_setAppFile143 = object_line_setAppFile.ReadLine
        sLine_setAppFile144 = object_line_setAppFile.ReadLine
        sLine_setAppFile145 = object_line_setAppFile.ReadLine
        sLine_setAppFile146 = object_line_setAppFile.ReadLine
        sLine_setAppFile147 = object_line_setAppFile.ReadLine
        sLine_setAppFile148 = object_line_setAppFile.ReadLine
        sLine_setAppFile149 = object_line_setAppFile.ReadLine
        sLine_setAppFile150 = object_line_setAppFile.ReadLine
        ' Reading stops after the 151st line; any further lines in a longer file are ignored
        ' without error.
        sLine_setAppFile151 = object_line_setAppFile.ReadLine

        ' The reader is closed before the flags are tested. The checks below read only the stored
        ' fields, not the file.
        object_line_setAppFile.Close()

        ' ReadLine yields text, so either the field assignment or this comparison converts it to
        ' Boolean by Visual Basic's rules: True or False in any letter case, or a number, where 0
        ' counts as false and any other value, such as 1 or -1, as true. Text that fits none of
        ' these throws InvalidCastException, which ends the handler and leaves this slot and all
        ' later slot buttons with their colors from the status pass.
        If sLine_setAppFile58 = True Then
            ' Both branches set the color and the tooltip together, so after a successful pass
            ' each slot button's color and tooltip always agree.
            ButtonDienst1.BackColor = Color.Gray
            ' SetToolTip replaces any earlier text for the same control, so repeated refreshes
            ' never stack captions.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' White here also replaces the Gainsboro given to configured slots above. After a full
            ' run, a slot button's color only says whether its restart plan is set, not whether
            ' the slot is in use.
            ButtonDienst1.BackColor = Color.White
            ' An empty caption shows no tooltip, so clearing the flag in the file removes the
            ' Restart-Plan text at the next refresh.
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        ' Slot 2's flag: 58 + 9 × 1 = 67, with the same conversion rule as slot 1.
        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If

        ' Slot 3's flag: 58 + 9 × 2 = 76.
        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If

        ' Slot 4's flag: 58 + 9 × 3 = 85.
        If sLine_setAppFile85 = True Then
            ' Worked case: the 85th line reads 1, which converts to True, so slot 4's button turns
            ' Gray with the tooltip; if it read 0 the button would be White with no tooltip.
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If

        ' Slot 5's flag: 58 + 9 × 4 = 94.
        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If

        ' Slot 6's flag: 58 + 9 × 5 = 103.
        If sLine_setAppFile103 = True Then
            ' If slot 6's test throws on text that cannot be converted, slots 1 to 5 already have
            ' their final colors, while slots 6 to 10 keep the Gainsboro or White from the status
            ' pass.
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If

        ' Slot 7's flag: 58 + 9 × 6 = 112.
        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If

        ' Slot 8's flag: 58 + 9 × 7 = 121.
        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If

        ' Slot 9's flag: 58 + 9 × 8 = 130.
        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If

        ' Slot 10's flag: 58 + 9 × 9 = 139, the last flag and the 139th of the 151 lines read.
        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ' Worked case: with the 139th line reading False, slot 10's button turns White and its
            ' tooltip is cleared even if its service is ticked and running; the button's color
            ' never reflects service status.
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If


    End Sub

End Class
