Imports System.IO
Imports System.Management
Imports Microsoft.Win32
Imports System.ServiceProcess

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every MouseHover over CheckBoxDienst9, yet it refreshes all ten service slots and
    ''' then reads the whole settings file again. MouseHover fires once after the pointer rests on
    ''' the checkbox, and fires again only after the pointer leaves and comes back. So the display
    ''' is updated only as often as the user hovers there. Each of the ten slot blocks below follows
    ''' the same rules, and the restart-plan colours at the end are applied last.
    ''' </summary>
    Private Sub CheckBoxDienst9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst9.MouseHover

        ' The reader is opened only after all ten slots are refreshed. If the settings file cannot
        ' be opened or read, the service icons and buttons are already up to date, but the
        ' restart-plan colours are not applied.
        Dim objSWriter As StreamReader

        ' Declared once and shared by every slot loop below. Each loop assigns it every element of
        ' its own snapshot in turn, so after a loop it refers to the last service in that array,
        ' not to the one that matched the checkbox text. Code placed after a loop must not treat
        ' it as the found service. When all ten slots are free, no loop runs and it keeps the
        ' instance created here.
        Dim svc As New ServiceController

        '**********************************************************************
        'Sicherheitsabfrage, damit Dienstfelder neu geladen werden
        '**********************************************************************
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then
            ' An empty text and "Frei" both mark a free slot. The text is set to "Frei" so later
            ' passes see the same value. A free slot is unchecked and disabled, and start, stop
            ' and restart stay off because there is no service to act on. Its run, stop and pause
            ' pictures are left as they were.
            CheckBoxDienst1.Enabled = False
            CheckBoxDienst1.Text = "Frei"
            ' When the box was checked, clearing it raises the CheckBox CheckedChanged event, so
            ' any handler attached to that event runs now, in the middle of this refresh and
            ' before the remaining slots are processed. When it was already clear, the assignment
            ' raises nothing.
            CheckBoxDienst1.Checked = False
            ' The free branch resets only the checkbox and these three action buttons. The group
            ' box caption, the OK picture and the cancel picture are not touched, so a slot
            ' emptied after showing a service keeps that service's last caption and pictures on
            ' screen.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ' Restart is disabled only in free branches; every matched status branch enables it. A
            ' disabled Restart button after a hover therefore means the slot was free, or has been
            ' configured since without its service being found.
            ButtonRestartDienst1.Enabled = False
            ' Of the ten free-slot branches, only slot 1 also disables its warning picture. The
            ' other slots leave theirs untouched.
            PictureWarningDienst1.Enabled = False
            ' This colour does not last. The restart-plan check at the end of this method sets
            ' every slot button to Gray or White. This value stays only if reading the settings
            ' file throws first.
            ButtonDienst1.BackColor = Color.White
        Else
            ' Marks a configured slot. Like the White above, it is replaced by the restart-plan
            ' colour at the end of this method unless the settings read throws.
            ButtonDienst1.BackColor = Color.Gainsboro


            ' Nothing in the configured branch sets CheckBoxDienst1.Enabled to True, so a checkbox
            ' disabled as free on an earlier hover stays disabled after its text is given a
            ' service name, unless code elsewhere enables it. These declarations are scoped to the
            ' Else block, which is why every slot block below can declare its own sc and x under
            ' the same names.
            Dim sc() As ServiceController
            Dim x As Integer

            ' GetServices returns a new snapshot of all services on the local machine. Each
            ' configured slot takes its own snapshot, so up to ten enumerations run per hover. Two
            ' slots can show different moments if a service changes state in between.
            sc = ServiceController.GetServices

            ' The loop scans the whole list and does not stop at the first match. If no service
            ' has this display name, nothing inside runs. The slot then keeps the icons, buttons
            ' and group box text from the previous hover, with no sign that the service was not
            ' found.
            For x = 0 To sc.Length - 1
                ' GetServices lists services but not device drivers, so a slot whose text names a
                ' driver never matches. An empty array gives an upper bound of -1 and the body
                ' never runs. With 180 entries, x runs from 0 to 179 and every entry is compared,
                ' so if two entries matched, the later one would overwrite everything the earlier
                ' one set.
                svc = sc(x)
                ' The match uses DisplayName, the name shown in the Services console, not the
                ' short ServiceName. The checkbox text must hold the display name exactly as
                ' Windows reports it.
                If svc.DisplayName = CheckBoxDienst1.Text Then
                    ' The group box shows the status enum name, such as "Running", "Stopped" or
                    ' "StartPending". The pending states (StartPending, StopPending, PausePending,
                    ' ContinuePending) set this text but match none of the three checks below.
                    ' Icons and buttons then keep their last values until the service reaches
                    ' Running, Stopped or Paused.
                    GroupBoxDienst1.Text = svc.Status.ToString
                    ' A checked slot is actively watched. It shows the OK picture when running and
                    ' the warning picture when stopped or paused, and the cancel picture is
                    ' hidden. An unchecked slot never shows OK or warning and shows the cancel
                    ' picture instead.
                    If CheckBoxDienst1.Checked = True Then
                        ' Running: stop and restart are offered, start is not. Exactly one of the
                        ' run, stop and pause pictures is visible after each of the three
                        ' branches.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' Worked case, slot checked and service Running: this block shows the
                            ' run picture, hides stop and pause, disables Start, enables Stop and
                            ' Restart, shows OK and hides the warning. The Stopped and Paused
                            ' tests below are then false and change nothing, and the cancel
                            ' picture is hidden after them.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' The OK picture becomes visible in this branch only. Every other
                            ' matched branch, checked or not, hides it, so a visible OK picture
                            ' means the slot was checked and its service reported Running on the
                            ' last hover that found it.
                            PictureDienst_1OK.Visible = True
                            ' The warning picture is made visible in exactly two branches, checked
                            ' Stopped and checked Paused. Every other matched branch hides it.
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Stopped: start and restart are offered, stop is not. For a watched slot
                        ' the warning picture replaces the OK picture.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            ' Worked case, slot checked and service Stopped: run and pause
                            ' pictures hidden, stop picture shown, Start and Restart enabled, Stop
                            ' disabled, OK hidden, warning shown. If the previous hover found the
                            ' service Running, this is the pass that swaps the OK picture for the
                            ' warning.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ' Start is turned on only in the two Stopped branches. Every matched
                            ' Running or Paused status turns it off again.
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Paused: neither start nor stop is offered, only restart. Restart is
                        ' enabled in all three states, so it is the only action available for
                        ' every known status.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            ' Worked case, slot checked and service Paused: only the pause picture
                            ' shows, Start and Stop are both off, Restart stays on, OK is hidden
                            ' and the warning shows. For a watched slot a paused service raises
                            ' the same warning as a stopped one.
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If
                        ' Set after the three status checks, so it applies even when the status is
                        ' a pending one.
                        PictureCancelDienst1.Visible = False
                    Else
                        ' Unwatched slot. The button rules match the checked branch exactly. Only
                        ' the OK and warning pictures stay hidden, so an unchecked slot raises no
                        ' warning however its service stands.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            ' Worked case, slot unchecked and service Running: pictures and
                            ' buttons end exactly as in the checked Running branch, except that OK
                            ' stays hidden, and the cancel picture is then shown. Unticking the
                            ' checkbox between hovers therefore changes only the OK, warning and
                            ' cancel pictures on the next pass.
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            ' Forcing OK and warning off in every unchecked branch means that
                            ' unticking a watched slot clears an OK or warning picture left by an
                            ' earlier pass as soon as the next hover finds the service.
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Stopped while unchecked: Start and Restart become available and Stop
                        ' does not, exactly as when checked. The checkbox state decides only the
                        ' OK, warning and cancel pictures, never the buttons.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Paused while unchecked: Restart is the only enabled action, as in the
                        ' checked Paused branch.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If
                        ' Set after the three status checks, so the cancel picture shows for an
                        ' unchecked slot whatever its status.
                        PictureCancelDienst1.Visible = True
                    End If
                End If
            Next
        End If

        ' Slot 2 follows the slot 1 rules: free-slot reset, display-name match, three status
        ' branches, and the checked/unchecked split. Its free branch does not touch
        ' PictureWarningDienst2.
        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then
            ' Disabling the checkbox stops the user from ticking a slot that has no service. Like
            ' slot 1, it is not enabled again by the configured branch below.
            CheckBoxDienst2.Enabled = False
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ' The restart-plan test at the end uses the 67th value read from the settings file for
            ' this button. If that value converts to True, this White is replaced by Gray even
            ' though the slot is free, so a free slot can still show the plan colour and tooltip.
            ButtonDienst2.BackColor = Color.White
        Else
            ButtonDienst2.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            ' A separate snapshot from the one used for slot 1.
            sc = ServiceController.GetServices

            ' The loop runs to the end of the array even after a match, so each configured slot
            ' costs one comparison per listed service.
            For x = 0 To sc.Length - 1
                svc = sc(x)
                ' With VB's default Option Compare Binary this comparison is exact and
                ' case-sensitive, so a checkbox text that differs from the display name in letter
                ' case, or by a trailing space, finds no match and slot 2 stays as the previous
                ' hover drew it.
                If svc.DisplayName = CheckBoxDienst2.Text Then
                    ' The caption is written only on a match. If the service is removed or
                    ' renamed, GroupBoxDienst2 keeps the last status text it showed, for example
                    ' Running, while no service with that name is listed any more.
                    GroupBoxDienst2.Text = svc.Status.ToString
                    If CheckBoxDienst2.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 3 follows the slot 1 rules. Its free branch leaves PictureWarningDienst3 as it was.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then
            CheckBoxDienst3.Enabled = False
            CheckBoxDienst3.Text = "Frei"
            CheckBoxDienst3.Checked = False
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ' For slot 3 the closing restart-plan test uses the 76th value read; True there turns
            ' this White into Gray.
            ButtonDienst3.BackColor = Color.White
        Else
            ButtonDienst3.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            ' Should GetServices raise an exception here, the handler stops at this point: slots 4
            ' to 10 keep their previous look, the settings file is not opened, and no slot gets
            ' its restart-plan colour on this hover. Slots 1 and 2 keep what this pass already set
            ' for them.
            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst3.Text Then
                    GroupBoxDienst3.Text = svc.Status.ToString
                    If CheckBoxDienst3.Checked = True Then
                        ' The three status tests are separate If blocks, not ElseIf. A single
                        ' status value satisfies at most one of them, so their order does not
                        ' change the result, and a status outside the three passes through all of
                        ' them.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 4 follows the slot 1 rules. Its free branch leaves PictureWarningDienst4 as it was.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then
            CheckBoxDienst4.Enabled = False
            CheckBoxDienst4.Text = "Frei"
            CheckBoxDienst4.Checked = False
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ' The 85th value read from the settings file decides the final colour of this button.
            ButtonDienst4.BackColor = Color.White
        Else
            ButtonDienst4.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            ' If slot 4 holds the same display name as another slot, both match the same service,
            ' and each draws its own pictures and buttons from its own snapshot.
            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst4.Text Then
                    GroupBoxDienst4.Text = svc.Status.ToString
                    If CheckBoxDienst4.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Worked transition for slot 4, unchecked: a service that was Running on
                        ' the last hover and is Stopped now goes from Stop enabled and Start
                        ' disabled to the reverse, with Restart on both times, while the OK and
                        ' warning pictures stay hidden throughout.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 5 follows the slot 1 rules. Its free branch leaves PictureWarningDienst5 as it was.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then
            CheckBoxDienst5.Enabled = False
            CheckBoxDienst5.Text = "Frei"
            CheckBoxDienst5.Checked = False
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ' The 94th value read supplies this slot's restart-plan flag, tested only after all
            ' ten slots are drawn.
            ButtonDienst5.BackColor = Color.White
        Else
            ButtonDienst5.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst5.Text Then
                    GroupBoxDienst5.Text = svc.Status.ToString
                    If CheckBoxDienst5.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If
                        ' Worked case for slot 5, checked and Paused: pause picture only, Start
                        ' and Stop off, Restart on, OK hidden, warning shown, and the cancel
                        ' picture hidden after the three tests.
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 6 follows the slot 1 rules. Its free branch leaves PictureWarningDienst6 as it was.
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then
            CheckBoxDienst6.Enabled = False
            CheckBoxDienst6.Text = "Frei"
            CheckBoxDienst6.Checked = False
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ' The 103rd value read is tested for this button after the file is read, so this White
            ' holds when that flag is False, or when the read fails before the colour tests are
            ' reached.
            ButtonDienst6.BackColor = Color.White
        Else
            ButtonDienst6.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst6.Text Then
                    GroupBoxDienst6.Text = svc.Status.ToString
                    If CheckBoxDienst6.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            ' Worked transition for slot 6: if the user ticks the box between
                            ' hovers while the service keeps running, the next hover takes this
                            ' branch, the OK picture appears and the cancel picture disappears,
                            ' while the run picture and the three buttons end as they already
                            ' were.
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 7 follows the slot 1 rules. Its free branch leaves PictureWarningDienst7 as it was.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then
            CheckBoxDienst7.Enabled = False
            CheckBoxDienst7.Text = "Frei"
            CheckBoxDienst7.Checked = False
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ' The restart-plan flag for this slot is the 112th value read.
            ButtonDienst7.BackColor = Color.White
        Else
            ButtonDienst7.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst7.Text Then
                    GroupBoxDienst7.Text = svc.Status.ToString
                    If CheckBoxDienst7.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ' Worked transition for slot 7, checked: a service Running on one
                            ' hover and Stopped on the next swaps Stop for Start, keeps Restart
                            ' on, switches the pictures from run to stop, and swaps the OK picture
                            ' for the warning.
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        ' Slot 8 follows the slot 1 rules. Its free branch leaves PictureWarningDienst8 as it was.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then
            CheckBoxDienst8.Enabled = False
            CheckBoxDienst8.Text = "Frei"
            CheckBoxDienst8.Checked = False
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ' The 121st value read decides this button's final colour.
            ButtonDienst8.BackColor = Color.White
        Else
            ButtonDienst8.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst8.Text Then
                    ' Worked case for slot 8 while its service is stopping: the caption reads
                    ' StopPending, none of the three tests match, and the buttons keep their
                    ' Running values from the previous hover, so Stop and Restart are still
                    ' enabled while the service is already on its way down.
                    GroupBoxDienst8.Text = svc.Status.ToString
                    If CheckBoxDienst8.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 9 is the slot whose checkbox raises this handler. If it is free, the checkbox is
        ' disabled here.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then
            ' A disabled control receives no mouse events, so once slot 9 is free and this line
            ' runs, hovering over CheckBoxDienst9 no longer raises this handler, and the whole
            ' ten-slot refresh through this route then waits until something enables the checkbox
            ' again.
            CheckBoxDienst9.Enabled = False
            CheckBoxDienst9.Text = "Frei"
            CheckBoxDienst9.Checked = False
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ' The 130th value read is slot 9's restart-plan flag.
            ButtonDienst9.BackColor = Color.White
        Else
            ButtonDienst9.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst9.Text Then
                    GroupBoxDienst9.Text = svc.Status.ToString
                    If CheckBoxDienst9.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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

        ' Slot 10 follows the slot 1 rules. Its OK picture is named PictureDienst_10OK. Its free
        ' branch leaves PictureWarningDienst10 as it was.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then
            CheckBoxDienst10.Enabled = False
            CheckBoxDienst10.Text = "Frei"
            CheckBoxDienst10.Checked = False
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ' The 139th value read, the last flag tested, decides this button's final colour.
            ButtonDienst10.BackColor = Color.White
        Else
            ButtonDienst10.BackColor = Color.Gainsboro


            Dim sc() As ServiceController
            Dim x As Integer

            sc = ServiceController.GetServices

            ' When slot 10 is configured, this is the last loop to run, and svc keeps the final
            ' entry of this snapshot when the handler ends.
            For x = 0 To sc.Length - 1
                svc = sc(x)
                If svc.DisplayName = CheckBoxDienst10.Text Then
                    ' Status.ToString gives the enum member name, so the caption text does not
                    ' depend on the Windows display language; a paused service reads Paused
                    ' everywhere.
                    GroupBoxDienst10.Text = svc.Status.ToString
                    If CheckBoxDienst10.Checked = True Then
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If
                        If svc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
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


        '******************************************************************************
        'Einstellungen aus Datei lesen
        '******************************************************************************

        objSWriter = New StreamReader(sFileAppSet)

        ' The settings file is read purely by position: 151 ReadLine calls, one per field, in file
        ' order. Adding, removing or reordering a line, in the file or in this list, shifts every
        ' later value. ReadLine returns Nothing once the file ends. In a short file the remaining
        ' text fields become Nothing, and the converted fields below fail to convert.
        sLine_setAppFile1 = objSWriter.ReadLine()
        ' New StreamReader on a path, as opened above, raises an exception when the file is
        ' missing, leaving every slot colour as drawn above. It detects a byte order mark and
        ' otherwise decodes as UTF-8. ReadLine strips the line break, accepting CR, LF or CR LF,
        ' so a file with any of these endings reads the same.
        sLine_setAppFile2 = objSWriter.ReadLine()
        ' The first 51 values are stored as read, without CType. Of all 151 values, this method
        ' uses only the ten restart-plan flags; the others are only stored in their fields here.
        sLine_setAppFile3 = objSWriter.ReadLine()
        sLine_setAppFile4 = objSWriter.ReadLine()
        sLine_setAppFile5 = objSWriter.ReadLine()
        sLine_setAppFile6 = objSWriter.ReadLine()
        sLine_setAppFile7 = objSWriter.ReadLine()
        sLine_setAppFile8 = objSWriter.ReadLine()
        sLine_setAppFile9 = objSWriter.ReadLine()
        sLine_setAppFile10 = objSWriter.ReadLine()
        sLine_setAppFile11 = objSWriter.ReadLine()
        sLine_setAppFile12 = objSWriter.ReadLine()
        sLine_setAppFile13 = objSWriter.ReadLine()
        sLine_setAppFile14 = objSWriter.ReadLine()
        sLine_setAppFile15 = objSWriter.ReadLine()
        sLine_setAppFile16 = objSWriter.ReadLine()
        sLine_setAppFile17 = objSWriter.ReadLine()
        sLine_setAppFile18 = objSWriter.ReadLine()
        sLine_setAppFile19 = objSWriter.ReadLine()
        sLine_setAppFile20 = objSWriter.ReadLine()
        sLine_setAppFile21 = objSWriter.ReadLine()
        sLine_setAppFile22 = objSWriter.ReadLine()
        sLine_setAppFile23 = objSWriter.ReadLine()
        sLine_setAppFile24 = objSWriter.ReadLine()
        sLine_setAppFile25 = objSWriter.ReadLine()
        sLine_setAppFile26 = objSWriter.ReadLine()
        sLine_setAppFile27 = objSWriter.ReadLine()
        sLine_setAppFile28 = objSWriter.ReadLine()
        sLine_setAppFile29 = objSWriter.ReadLine()
        sLine_setAppFile30 = objSWriter.ReadLine()
        sLine_setAppFile31 = objSWriter.ReadLine()
        sLine_setAppFile32 = objSWriter.ReadLine()
        sLine_setAppFile33 = objSWriter.ReadLine()
        sLine_setAppFile34 = objSWriter.ReadLine()
        sLine_setAppFile35 = objSWriter.ReadLine()
        sLine_setAppFile36 = objSWriter.ReadLine()
        sLine_setAppFile37 = objSWriter.ReadLine()
        sLine_setAppFile38 = objSWriter.ReadLine()
        sLine_setAppFile39 = objSWriter.ReadLine()
        sLine_setAppFile40 = objSWriter.ReadLine()
        sLine_setAppFile41 = objSWriter.ReadLine()
        sLine_setAppFile42 = objSWriter.ReadLine()
        sLine_setAppFile43 = objSWriter.ReadLine()
        sLine_setAppFile44 = objSWriter.ReadLine()
        sLine_setAppFile45 = objSWriter.ReadLine()
        sLine_setAppFile46 = objSWriter.ReadLine()
        sLine_setAppFile47 = objSWriter.ReadLine()
        sLine_setAppFile48 = objSWriter.ReadLine()
        sLine_setAppFile49 = objSWriter.ReadLine()
        sLine_setAppFile50 = objSWriter.ReadLine()
        sLine_setAppFile51 = objSWriter.ReadLine()
        ' The 52nd value goes through CType to Integer, the only Integer conversion here. Text
        ' such as 12 gives 12; a decimal such as 2.5 is rounded to the nearest even whole number,
        ' giving 2. Non-numeric text raises InvalidCastException and a number beyond Integer range
        ' raises OverflowException, either of which ends the handler before the colour tests.
        sLine_setAppFile52 = CType(objSWriter.ReadLine(), Integer)

        ' Values 53 to 57 are text again. The next read, the 58th, is the first Boolean and is the
        ' restart-plan flag for slot 1.
        sLine_setAppFile53 = objSWriter.ReadLine()
        sLine_setAppFile54 = objSWriter.ReadLine()
        sLine_setAppFile55 = objSWriter.ReadLine()
        sLine_setAppFile56 = objSWriter.ReadLine()
        sLine_setAppFile57 = objSWriter.ReadLine()
        ' CType from text to Boolean accepts True or False in any letter case, and also numbers,
        ' where 0 gives False and any other number gives True. Text such as yes raises
        ' InvalidCastException, which stops the remaining reads and the colour tests for this
        ' hover.
        sLine_setAppFile58 = CType(objSWriter.ReadLine(), Boolean)
        ' The text line of the slot 1 block. It is kept as read, without conversion.
        sLine_setAppFile59 = objSWriter.ReadLine()
        ' From the 59th value on, the file repeats a nine-line shape: one text line followed by
        ' eight Booleans. The text lines fall at 59 + 9 × m for m from 0 to 9, that is 59, 68, 77
        ' and so on up to 140.
        sLine_setAppFile60 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile61 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile62 = CType(objSWriter.ReadLine(), Boolean)
        ' The 67th value, the last Boolean of the first nine-line block, is the restart-plan flag
        ' for slot 2. In general slot k reads its flag at position 58 + 9 × (k − 1): slot 2 gives
        ' 67, slot 5 gives 94, slot 10 gives 139.
        sLine_setAppFile63 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile64 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile65 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile66 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile67 = CType(objSWriter.ReadLine(), Boolean)
        ' Second text value of the repeating shape, at 59 + 9 = 68.
        sLine_setAppFile68 = objSWriter.ReadLine()
        sLine_setAppFile69 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile70 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile71 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 3, at 58 + 9 × 2 = 76.
        sLine_setAppFile72 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile73 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile74 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile75 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile76 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile77 = objSWriter.ReadLine()
        sLine_setAppFile78 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile79 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile80 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 4, at 58 + 9 × 3 = 85.
        sLine_setAppFile81 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile82 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile83 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile84 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile85 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile86 = objSWriter.ReadLine()
        sLine_setAppFile87 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile88 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile89 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 5, at 58 + 9 × 4 = 94.
        sLine_setAppFile90 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile91 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile92 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile93 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile94 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile95 = objSWriter.ReadLine()
        sLine_setAppFile96 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile97 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile98 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 6, at 58 + 9 × 5 = 103.
        sLine_setAppFile99 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile100 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile101 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile102 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile103 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile104 = objSWriter.ReadLine()
        sLine_setAppFile105 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile106 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile107 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 7, at 58 + 9 × 6 = 112.
        sLine_setAppFile108 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile109 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile110 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile111 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile112 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile113 = objSWriter.ReadLine()
        sLine_setAppFile114 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile115 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile116 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 8, at 58 + 9 × 7 = 121.
        sLine_setAppFile117 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile118 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile119 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile120 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile121 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile122 = objSWriter.ReadLine()
        sLine_setAppFile123 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile124 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile125 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 9, at 58 + 9 × 8 = 130.
        sLine_setAppFile126 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile127 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile128 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile129 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile130 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile131 = objSWriter.ReadLine()
        sLine_setAppFile132 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile133 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile134 = CType(objSWriter.ReadLine(), Boolean)
        ' Flag for slot 10, at 58 + 9 × 9 = 139, the last value this method tests.
        sLine_setAppFile135 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile136 = CType(objSWriter.ReadLine(), Boolean)
        ' Values 141 to 148 continue the same shape after the text value at 140, but none of these
        ' eight is tested in this method; they are converted and stored only, so a bad one still
        ' stops the handler.
        sLine_setAppFile137 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile138 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile139 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile140 = objSWriter.ReadLine()
        sLine_setAppFile141 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile142 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile143 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile144 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile145 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile146 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile147 = CType(objSWriter.ReadLine(), Boolean)
        sLine_setAppFile148 = CType(objSWriter.ReadLine(), Boolean)
        ' The last three lines, 149 to 151, are kept as text. The file must have at least 151
        ' lines for every field to get a value.
        sLine_setAppFile149 = objSWriter.ReadLine()
        sLine_setAppFile150 = objSWriter.ReadLine()
        ' Reading stops here; anything after the 151st line of the file is never read, so extra
        ' trailing lines have no effect.
        sLine_setAppFile151 = objSWriter.ReadLine()

        ' Closes the reader only after all 151 reads. Any conversion failure above skips this
        ' line.
        objSWriter.Close()

        '*****************************************
        'Planabfrage für Zeiteinstellungen
        '*****************************************
        If sLine_setAppFile58 = True Then
            ' Gray marks a slot whose restart-plan flag is True. The test does not look at whether
            ' the slot is free, so a free slot with a True flag also ends Gray.
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip is only ever set, never removed here. After the flag turns False, the
            ' button goes White but keeps showing this tooltip text.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' White in every other case. This overwrites the Gainsboro that configured slots
            ' received above.
            ButtonDienst1.BackColor = Color.White
            ' SetToolTip on the same button replaces whatever text it held, so this call
            ' overwrites the plan text that a True flag set on an earlier hover.
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        ' The ten colour tests run in slot order and each one touches only its own button and its
        ' own tooltip, so one slot's flag never affects another slot's colour.
        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ' Like slot 1, this tooltip is not cleared when the flag later becomes False.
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

        ' Last colour test. When the read succeeds, every slot button leaves this handler either
        ' Gray or White; Gainsboro remains only on configured slots when an exception stops the
        ' handler before this point.
        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If


    End Sub

End Class
