' Refreshes the whole ten-slot service panel of the monitoring form whenever the pointer rests on
' the third service checkbox. Each slot pairs a checkbox, whose text holds a Windows service
' display name, with start, stop and restart buttons, a group box caption, and run, stop, pause,
' OK, warning and cancel pictures. The handler looks that name up among the installed services and
' sets the slot's controls from the live status and from whether the checkbox is ticked. After all
' ten slots it reads the settings file named by sFileAppSet line by line into form-level fields,
' and uses one flag line per slot to colour that slot's button and set its tooltip. Slots run in
' order 1 to 10 and the file pass comes last, so the file-driven button colours replace any colour
' set during the slot pass.
Imports System.Net.NetworkInformation
Imports System.Management
Imports System.ServiceProcess
Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Security.Cryptography
Imports System
Imports System.DirectoryServices
Imports System.ComponentModel


Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Although it is wired only to the hover of CheckBoxDienst3, it updates all ten slots, not
    ''' just slot 3. Each hover can enumerate the installed services up to ten times, once per
    ''' occupied slot, and reads the settings file once, so the work per hover grows with the number
    ''' of installed services.
    ''' </summary>
    Private Sub CheckBoxDienst3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst3.MouseHover

        ' Reader for the settings file. It is opened only after the whole service pass has
        ' finished and is closed before the ten flag checks at the end.
        Dim srReader As StreamReader 'Bennenung der Reader

        ' One loop variable is shared by all ten For Each passes below. Each pass rebinds it in
        ' turn to every controller returned by that pass's own GetServices call.
        Dim scDienst_service As New ServiceProcess.ServiceController
        ' A slot counts as free when its checkbox text is empty or already holds the placeholder
        ' "Frei". A blank slot is turned into "Frei" on the first hover and then takes this same
        ' branch on every later hover.
        If CheckBoxDienst1.Text = "" Or CheckBoxDienst1.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Only a free slot's checkbox is disabled here. Nothing in this handler sets Enabled
            ' back to True, so for this method a slot that was once free stays disabled.
            CheckBoxDienst1.Enabled = False 'Checkbox = disable
            ' Writing the placeholder keeps the free test true on the next hover, so repeated
            ' hovers leave a free slot in the same state.
            CheckBoxDienst1.Text = "Frei"
            ' Unticking ensures a free slot is never treated as a watched service.
            CheckBoxDienst1.Checked = False
            ' With no service behind the slot, all three action buttons are disabled so none of
            ' them can act on an empty name.
            ButtonStartDienst1.Enabled = False
            ButtonStoppDienst1.Enabled = False
            ButtonRestartDienst1.Enabled = False
            ' Only slot 1 also disables its warning picture when free. The Visible state of that
            ' picture, of the run, stop and pause pictures, and the group box caption are all left
            ' as the last hover set them.
            PictureWarningDienst1.Enabled = False
            ButtonDienst1.BackColor = Color.White
            'Abschnitt Dienst 1

        Else
            ButtonDienst1.BackColor = Color.Gainsboro

            ' GetServices returns a fresh list of installed services on each call. The loop walks
            ' the whole list and does not leave at the first match, so any service whose display
            ' name matches updates the slot.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Matching uses the display name, not the short service name, with Visual Basic
                ' string equality. If no service carries this name, nothing else in the slot
                ' changes, and the pictures, buttons and caption keep the state from the previous
                ' hover.
                If scDienst_service.DisplayName = CheckBoxDienst1.Text Then
                    ' The caption shows the name of the status enum value, such as Running or
                    ' Stopped. It is set for every status, including pending states such as
                    ' StartPending that the three checks below do not handle.
                    GroupBoxDienst1.Text = scDienst_service.Status.ToString

                    ' A ticked checkbox marks the slot as watched. Only in that case do the OK and
                    ' warning pictures reflect the status; the cancel picture is hidden in this
                    ' branch.
                    If CheckBoxDienst1.Checked = True Then


                        ' Running: starting makes no sense, so only stop and restart stay usable.
                        ' In this watched branch the OK picture appears and the warning is hidden.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 1 Status Start
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = True
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Stopped: start and restart are enabled and stop is not. Because the slot
                        ' is watched, a stopped service raises the warning picture and clears OK.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 1 Status Stop
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If

                        ' Paused: only restart stays enabled, and the warning shows as it does for
                        ' a stopped service. Pending states match none of the three checks and
                        ' leave every picture and button as the last hover set them.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 1 Status Pause
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = True
                        End If

                        ' Set after the three status checks whatever the status was, so a watched
                        ' slot whose name matched never shows the cancel picture.
                        PictureCancelDienst1.Visible = False




                    Else
                        ' Unwatched branch. The run, stop and pause pictures and the three buttons
                        ' follow the same table as the watched branch, but OK and warning are
                        ' hidden for every status.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 1 Status Start
                            PictureBoxRunDienst1.Visible = True
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = True
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' When the service is stopped but not watched, the warning stays hidden;
                        ' only a ticked checkbox turns a stop into a warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 1 Status Stop
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = True
                            PictureBoxPauseDienst1.Visible = False
                            ButtonStartDienst1.Enabled = True
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' Paused and unwatched: restart is the only enabled action, and neither OK
                        ' nor warning is visible.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 1 Status Pause
                            PictureBoxRunDienst1.Visible = False
                            PictureBoxStoppDienst1.Visible = False
                            PictureBoxPauseDienst1.Visible = True
                            ButtonStartDienst1.Enabled = False
                            ButtonStoppDienst1.Enabled = False
                            ButtonRestartDienst1.Enabled = True
                            PictureDienst_1OK.Visible = False
                            PictureWarningDienst1.Visible = False
                        End If

                        ' The cancel picture marks an occupied but unticked slot. It is shown
                        ' whatever the status, including pending states that none of the checks
                        ' above handled.
                        PictureCancelDienst1.Visible = True


                    End If
                End If
            Next scDienst_service
        End If

        'Abfrage eines laufenden Dienstes der ausgefüllt wurde

        If CheckBoxDienst2.Text = "" Or CheckBoxDienst2.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Slot 2 uses the same free test as slot 1. Unlike slot 1, it leaves its warning
            ' picture's Enabled state untouched when it becomes free.
            CheckBoxDienst2.Enabled = False 'Checkbox = disable
            ' The placeholder makes the free test on the line above true again on every later
            ' hover.
            CheckBoxDienst2.Text = "Frei"
            CheckBoxDienst2.Checked = False
            ' All three actions are disabled because there is no service name to act on.
            ButtonStartDienst2.Enabled = False
            ButtonStoppDienst2.Enabled = False
            ButtonRestartDienst2.Enabled = False
            ButtonDienst2.BackColor = Color.White
            'Abschnitt Dienst 2

        Else
            ButtonDienst2.BackColor = Color.Gainsboro

            ' A second, independent GetServices call. The status seen here can differ from what
            ' slot 1 saw if a service changed state in between.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Slot 2 also looks up its service by display name. If no service has that name,
                ' the slot's controls stay as they were.
                If scDienst_service.DisplayName = CheckBoxDienst2.Text Then

                    ' The caption is set for any status, so a pending state appears here even
                    ' though none of the picture checks below reacts to it.
                    GroupBoxDienst2.Text = scDienst_service.Status.ToString

                    ' Ticked means watched. This branch shows OK or warning and hides the cancel
                    ' picture; the Else branch hides both OK and warning.
                    If CheckBoxDienst2.Checked = True Then

                        ' Running and watched: stop and restart are usable, start is not, and only
                        ' the OK picture is lit.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 2 Status Start
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = True
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Stopped and watched: the warning appears. Start becomes available, and
                        ' restart stays enabled for every status handled here.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 2 Status Stop
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If

                        ' Paused and watched: start and stop are both disabled, restart remains,
                        ' and the warning is shown.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 2 Status Pause
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = True
                        End If
                        ' A watched slot never shows cancel, whatever the status.
                        PictureCancelDienst2.Visible = False
                    Else
                        ' Unticked slot: the same button table as above applies, but OK and
                        ' warning are hidden.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 2 Status Start
                            PictureBoxRunDienst2.Visible = True
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = True
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Stopped but not watched, so no warning is raised even though the service
                        ' is down.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 2 Status Stop
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = True
                            PictureBoxPauseDienst2.Visible = False
                            ButtonStartDienst2.Enabled = True
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If

                        ' Paused and unwatched: the pause picture is shown and only restart is
                        ' enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 2 Status Pause
                            PictureBoxRunDienst2.Visible = False
                            PictureBoxStoppDienst2.Visible = False
                            PictureBoxPauseDienst2.Visible = True
                            ButtonStartDienst2.Enabled = False
                            ButtonStoppDienst2.Enabled = False
                            ButtonRestartDienst2.Enabled = True
                            PictureDienst_2OK.Visible = False
                            PictureWarningDienst2.Visible = False
                        End If
                        ' Cancel marks slot 2 as present but unwatched.
                        PictureCancelDienst2.Visible = True
                    End If
                End If

            Next scDienst_service
        End If

        ' Free test for slot 3, the slot whose checkbox triggers this handler. Empty text and
        ' "Frei" are treated the same way.
        If CheckBoxDienst3.Text = "" Or CheckBoxDienst3.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Disabling this checkbox also affects the control that raises this event, but the
            ' handler keeps running for the remaining slots.
            CheckBoxDienst3.Enabled = False 'Checkbox = disable
            ' Writing the placeholder keeps slot 3 on the free path on later hovers.
            CheckBoxDienst3.Text = "Frei"
            ' A free slot 3 can never remain ticked.
            CheckBoxDienst3.Checked = False
            ' No service is bound to the slot, so start, stop and restart are all disabled.
            ButtonStartDienst3.Enabled = False
            ButtonStoppDienst3.Enabled = False
            ButtonRestartDienst3.Enabled = False
            ButtonDienst3.BackColor = Color.White
            'Abschnitt Dienst 3

        Else
            ButtonDienst3.BackColor = Color.Gainsboro

            ' A third, fresh enumeration of the installed services, independent of the two passes
            ' before it.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Comparison is by display name. A slot whose text names no installed service
                ' keeps its previous pictures and buttons.
                If scDienst_service.DisplayName = CheckBoxDienst3.Text Then

                    ' The status name is written into the caption before any picture logic runs,
                    ' so the caption shows pending states too.
                    GroupBoxDienst3.Text = scDienst_service.Status.ToString

                    ' The tick decides whether this slot reports OK or warning, or stays neutral
                    ' and shows cancel instead.
                    If CheckBoxDienst3.Checked = True Then

                        ' Running and watched: the OK picture is lit, the warning is cleared, and
                        ' start is disabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 3 Status Start
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = True
                            PictureWarningDienst3.Visible = False
                        End If
                        ' Stopped and watched: warning on, OK off, start and restart enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 3 Status Stop
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If

                        ' Paused and watched: only restart is enabled, and the warning is shown as
                        ' for a stop.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 3 Status Pause
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = True
                        End If

                        ' Cancel stays hidden whenever slot 3 is watched.
                        PictureCancelDienst3.Visible = False


                    Else
                        ' Unwatched running service: the pictures and buttons match the watched
                        ' case, except that OK stays hidden.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 3 Status Start
                            PictureBoxRunDienst3.Visible = True
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = True
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If
                        ' Stopped and unwatched: the stop picture and start button are active, but
                        ' no warning is shown.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 3 Status Stop
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = True
                            PictureBoxPauseDienst3.Visible = False
                            ButtonStartDienst3.Enabled = True
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If

                        ' Paused and unwatched: restart only, with no OK and no warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 3 Status Pause
                            PictureBoxRunDienst3.Visible = False
                            PictureBoxStoppDienst3.Visible = False
                            PictureBoxPauseDienst3.Visible = True
                            ButtonStartDienst3.Enabled = False
                            ButtonStoppDienst3.Enabled = False
                            ButtonRestartDienst3.Enabled = True
                            PictureDienst_3OK.Visible = False
                            PictureWarningDienst3.Visible = False
                        End If


                        ' Shown for every status when slot 3 is occupied but unticked.
                        PictureCancelDienst3.Visible = True


                    End If
                End If
            Next scDienst_service
        End If

        ' Free test for slot 4, identical in form to the slots before it.
        If CheckBoxDienst4.Text = "" Or CheckBoxDienst4.Text = "Frei" Then 'Abfrage checkbox = ""
            ' This disable is never undone within this handler.
            CheckBoxDienst4.Enabled = False 'Checkbox = disable
            ' Text becomes "Frei", so the free test on the line above holds on the next pass.
            CheckBoxDienst4.Text = "Frei"
            ' The tick is cleared so the slot cannot count as watched.
            CheckBoxDienst4.Checked = False
            ' Without a service name, all three action buttons are disabled.
            ButtonStartDienst4.Enabled = False
            ButtonStoppDienst4.Enabled = False
            ButtonRestartDienst4.Enabled = False
            ButtonDienst4.BackColor = Color.White
            'Abschnitt Dienst 4

        Else
            ButtonDienst4.BackColor = Color.Gainsboro

            ' A fourth GetServices call; each occupied slot pays for a full enumeration of its
            ' own.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Display-name lookup for slot 4; a name that matches no installed service changes
                ' nothing further.
                If scDienst_service.DisplayName = CheckBoxDienst4.Text Then

                    ' Caption shows the raw status name, pending states included.
                    GroupBoxDienst4.Text = scDienst_service.Status.ToString

                    ' Ticked slots show OK or warning; unticked slots show cancel instead.
                    If CheckBoxDienst4.Checked = True Then

                        ' Running and watched gives OK, with stop and restart enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 4 Status Start
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = True
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Stopped and watched gives the warning, with start and restart enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 4 Status Stop
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        ' Paused and watched gives the warning, with restart as the only action.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 4 Status Pause
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = True
                        End If
                        ' Cancel is hidden for a watched slot 4.
                        PictureCancelDienst4.Visible = False


                    Else
                        ' Unwatched and running: the run picture and stop button are active, while
                        ' OK and warning are both off.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 4 Status Start
                            PictureBoxRunDienst4.Visible = True
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = True
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Unwatched and stopped: the slot shows the stop picture but raises no
                        ' warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 4 Status Stop
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = True
                            PictureBoxPauseDienst4.Visible = False
                            ButtonStartDienst4.Enabled = True
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' Unwatched and paused: only restart is enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 4 Status Pause
                            PictureBoxRunDienst4.Visible = False
                            PictureBoxStoppDienst4.Visible = False
                            PictureBoxPauseDienst4.Visible = True
                            ButtonStartDienst4.Enabled = False
                            ButtonStoppDienst4.Enabled = False
                            ButtonRestartDienst4.Enabled = True
                            PictureDienst_4OK.Visible = False
                            PictureWarningDienst4.Visible = False
                        End If
                        ' The cancel picture flags slot 4 as occupied but not watched.
                        PictureCancelDienst4.Visible = True


                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 5: empty text or the placeholder.
        If CheckBoxDienst5.Text = "" Or CheckBoxDienst5.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Disabled here and left disabled by this handler.
            CheckBoxDienst5.Enabled = False 'Checkbox = disable
            ' Placeholder text keeps the slot on this branch on later hovers.
            CheckBoxDienst5.Text = "Frei"
            ' A free slot is forced to unticked.
            CheckBoxDienst5.Checked = False
            ' All three service actions are disabled for an empty slot.
            ButtonStartDienst5.Enabled = False
            ButtonStoppDienst5.Enabled = False
            ButtonRestartDienst5.Enabled = False
            ButtonDienst5.BackColor = Color.White
            'Abschnitt Dienst 5

        Else
            ButtonDienst5.BackColor = Color.Gainsboro

            ' Fresh enumeration for slot 5; the cost repeats for each occupied slot.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' If slot 5's display name is not installed, its controls keep their previous
                ' state.
                If scDienst_service.DisplayName = CheckBoxDienst5.Text Then

                    ' Caption reflects any status, even ones the picture logic below leaves alone.
                    GroupBoxDienst5.Text = scDienst_service.Status.ToString

                    ' Watched and unwatched slot 5 differ only in the OK, warning and cancel
                    ' pictures.
                    If CheckBoxDienst5.Checked = True Then

                        ' Running and watched: OK shown and start disabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 5 Status Start
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = True
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Stopped and watched: warning shown, start offered again.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 5 Status Stop
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If

                        ' Paused and watched: warning shown, and neither start nor stop is usable.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 5 Status Pause
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = True
                        End If

                        ' No cancel picture for a watched slot.
                        PictureCancelDienst5.Visible = False


                    Else
                        ' Running and not watched: the same buttons as the watched case, but OK
                        ' stays hidden.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 5 Status Start
                            PictureBoxRunDienst5.Visible = True
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = True
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If
                        ' Stopped and not watched: start is available and no warning is raised.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 5 Status Stop
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = True
                            PictureBoxPauseDienst5.Visible = False
                            ButtonStartDienst5.Enabled = True
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If

                        ' Paused and not watched: only restart is usable.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 5 Status Pause
                            PictureBoxRunDienst5.Visible = False
                            PictureBoxStoppDienst5.Visible = False
                            PictureBoxPauseDienst5.Visible = True
                            ButtonStartDienst5.Enabled = False
                            ButtonStoppDienst5.Enabled = False
                            ButtonRestartDienst5.Enabled = True
                            PictureDienst_5OK.Visible = False
                            PictureWarningDienst5.Visible = False
                        End If

                        ' Cancel marks slot 5 as occupied and unticked, whatever its status.
                        PictureCancelDienst5.Visible = True
                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 6, same rule as before.
        If CheckBoxDienst6.Text = "" Or CheckBoxDienst6.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Disable only; this method has no path that re-enables it.
            CheckBoxDienst6.Enabled = False 'Checkbox = disable
            ' The placeholder makes the next hover take this branch again.
            CheckBoxDienst6.Text = "Frei"
            ' Clearing the tick prevents a free slot from appearing watched.
            CheckBoxDienst6.Checked = False
            ' No action is possible without a service name behind the slot.
            ButtonStartDienst6.Enabled = False
            ButtonStoppDienst6.Enabled = False
            ButtonRestartDienst6.Enabled = False
            ButtonDienst6.BackColor = Color.White
            'Abschnitt Dienst 6

        Else
            ButtonDienst6.BackColor = Color.Gainsboro

            ' Sixth independent enumeration of the installed services.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' An unmatched display name leaves slot 6 unchanged apart from its button colour.
                If scDienst_service.DisplayName = CheckBoxDienst6.Text Then

                    ' Status name into the caption, set before any status-specific picture logic.
                    GroupBoxDienst6.Text = scDienst_service.Status.ToString

                    ' The tick selects between the OK/warning display and the cancel display.
                    If CheckBoxDienst6.Checked = True Then

                        ' Running and watched: OK is shown.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 6 Status Start
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = True
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Stopped and watched: the warning is raised and start becomes available.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 6 Status Stop
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If
                        ' Paused and watched: the warning is raised and restart is the only
                        ' action.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 6 Status Pause
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = True
                        End If

                        ' A watched slot hides the cancel picture.
                        PictureCancelDienst6.Visible = False


                    Else
                        ' Running and unwatched: neither OK nor warning is shown.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 6 Status Start
                            PictureBoxRunDienst6.Visible = True
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = True
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Stopped and unwatched: the warning stays off.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 6 Status Stop
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = True
                            PictureBoxPauseDienst6.Visible = False
                            ButtonStartDienst6.Enabled = True
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Paused and unwatched: the pause picture is shown and only restart is
                        ' enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 6 Status Pause
                            PictureBoxRunDienst6.Visible = False
                            PictureBoxStoppDienst6.Visible = False
                            PictureBoxPauseDienst6.Visible = True
                            ButtonStartDienst6.Enabled = False
                            ButtonStoppDienst6.Enabled = False
                            ButtonRestartDienst6.Enabled = True
                            PictureDienst_6OK.Visible = False
                            PictureWarningDienst6.Visible = False
                        End If
                        ' Cancel shown for an occupied, unticked slot 6.
                        PictureCancelDienst6.Visible = True
                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 7.
        If CheckBoxDienst7.Text = "" Or CheckBoxDienst7.Text = "Frei" Then 'Abfrage checkbox = ""
            ' The checkbox stays disabled as far as this handler is concerned.
            CheckBoxDienst7.Enabled = False 'Checkbox = disable
            ' Placeholder text so the next check still sees a free slot.
            CheckBoxDienst7.Text = "Frei"
            ' Forced unticked.
            CheckBoxDienst7.Checked = False
            ' Start, stop and restart all disabled for an empty slot.
            ButtonStartDienst7.Enabled = False
            ButtonStoppDienst7.Enabled = False
            ButtonRestartDienst7.Enabled = False
            ButtonDienst7.BackColor = Color.White
            'Abschnitt Dienst 7

        Else
            ButtonDienst7.BackColor = Color.Gainsboro

            ' Seventh GetServices call for this hover.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Lookup by display name; no match means no further change to slot 7.
                If scDienst_service.DisplayName = CheckBoxDienst7.Text Then

                    ' Caption shows the status name for every state, including pending ones.
                    GroupBoxDienst7.Text = scDienst_service.Status.ToString

                    ' Watched slot 7 shows OK or warning; unwatched shows cancel.
                    If CheckBoxDienst7.Checked = True Then

                        ' Running and watched: OK on, warning off.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 7 Status Start
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = True
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Stopped and watched: warning on, start enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 7 Status Stop
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If

                        ' Paused and watched: warning on, restart only.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 7 Status Pause
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = True
                        End If


                        ' Cancel hidden while slot 7 is watched.
                        PictureCancelDienst7.Visible = False


                    Else
                        ' Running and unwatched: the buttons match the watched case, with no OK.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 7 Status Start
                            PictureBoxRunDienst7.Visible = True
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = True
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Stopped and unwatched: no warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 7 Status Stop
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = True
                            PictureBoxPauseDienst7.Visible = False
                            ButtonStartDienst7.Enabled = True
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Paused and unwatched: restart only, no warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 7 Status Pause
                            PictureBoxRunDienst7.Visible = False
                            PictureBoxStoppDienst7.Visible = False
                            PictureBoxPauseDienst7.Visible = True
                            ButtonStartDienst7.Enabled = False
                            ButtonStoppDienst7.Enabled = False
                            ButtonRestartDienst7.Enabled = True
                            PictureDienst_7OK.Visible = False
                            PictureWarningDienst7.Visible = False
                        End If
                        ' Cancel shown for an unticked but occupied slot 7.
                        PictureCancelDienst7.Visible = True
                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 8.
        If CheckBoxDienst8.Text = "" Or CheckBoxDienst8.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Disabled, and not re-enabled anywhere in this method.
            CheckBoxDienst8.Enabled = False 'Checkbox = disable
            ' The placeholder keeps the slot classified as free on later hovers.
            CheckBoxDienst8.Text = "Frei"
            ' Tick cleared.
            CheckBoxDienst8.Checked = False
            ' All actions disabled because no service is named.
            ButtonStartDienst8.Enabled = False
            ButtonStoppDienst8.Enabled = False
            ButtonRestartDienst8.Enabled = False
            ButtonDienst8.BackColor = Color.White
            'Abschnitt Dienst 8

        Else
            ButtonDienst8.BackColor = Color.Gainsboro

            ' Eighth enumeration of the installed services.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' Slot 8 stays as it was if no service has this display name.
                If scDienst_service.DisplayName = CheckBoxDienst8.Text Then

                    ' Status name shown for any state.
                    GroupBoxDienst8.Text = scDienst_service.Status.ToString

                    ' The tick selects OK/warning versus cancel.
                    If CheckBoxDienst8.Checked = True Then

                        ' Running and watched: OK visible.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 8 Status Start
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = True
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Stopped and watched: the warning is visible and start is offered.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 8 Status Stop
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If

                        ' Paused and watched: the warning is visible and only restart is offered.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 8 Status Pause
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = True
                        End If

                        ' Cancel hidden for watched slot 8.
                        PictureCancelDienst8.Visible = False


                    Else
                        ' Running and unwatched: no OK picture.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 8 Status Start
                            PictureBoxRunDienst8.Visible = True
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = True
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Stopped and unwatched: the warning is suppressed.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 8 Status Stop
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = True
                            PictureBoxPauseDienst8.Visible = False
                            ButtonStartDienst8.Enabled = True
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Paused and unwatched: restart only, with the warning suppressed.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then  'Abfrage Dienst 8 Status Pause
                            PictureBoxRunDienst8.Visible = False
                            PictureBoxStoppDienst8.Visible = False
                            PictureBoxPauseDienst8.Visible = True
                            ButtonStartDienst8.Enabled = False
                            ButtonStoppDienst8.Enabled = False
                            ButtonRestartDienst8.Enabled = True
                            PictureDienst_8OK.Visible = False
                            PictureWarningDienst8.Visible = False
                        End If
                        ' Cancel visible for an occupied, unticked slot 8.
                        PictureCancelDienst8.Visible = True
                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 9.
        If CheckBoxDienst9.Text = "" Or CheckBoxDienst9.Text = "Frei" Then 'Abfrage checkbox = ""
            ' One-way disable within this handler.
            CheckBoxDienst9.Enabled = False 'Checkbox = disable
            ' Placeholder written so the free test holds next time.
            CheckBoxDienst9.Text = "Frei"
            ' Unticked.
            CheckBoxDienst9.Checked = False
            ' No service, so no actions are enabled.
            ButtonStartDienst9.Enabled = False
            ButtonStoppDienst9.Enabled = False
            ButtonRestartDienst9.Enabled = False
            ButtonDienst9.BackColor = Color.White
            'Abschnitt Dienst 9

        Else
            ButtonDienst9.BackColor = Color.Gainsboro

            ' Ninth enumeration, repeated on every hover.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' An unknown display name leaves slot 9's pictures and buttons untouched.
                If scDienst_service.DisplayName = CheckBoxDienst9.Text Then

                    ' The caption takes the status name, pending states included.
                    GroupBoxDienst9.Text = scDienst_service.Status.ToString

                    ' Watched slot 9 shows OK or warning; unwatched shows cancel.
                    If CheckBoxDienst9.Checked = True Then

                        ' Running and watched: OK shown.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 9 Status Start
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = True
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Stopped and watched: the warning is shown and start is enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 9 Status Stop
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If

                        ' Paused and watched: the warning is shown and restart is the only action.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 9 Status Pause
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = True
                        End If
                        ' A watched slot hides cancel.
                        PictureCancelDienst9.Visible = False


                    Else
                        ' Running and unwatched: OK stays hidden.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 9 Status Start
                            PictureBoxRunDienst9.Visible = True
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = True
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Stopped and unwatched: no warning is raised.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 9 Status Stop
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = True
                            PictureBoxPauseDienst9.Visible = False
                            ButtonStartDienst9.Enabled = True
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Paused and unwatched: only restart is enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 9 Status Pause
                            PictureBoxRunDienst9.Visible = False
                            PictureBoxStoppDienst9.Visible = False
                            PictureBoxPauseDienst9.Visible = True
                            ButtonStartDienst9.Enabled = False
                            ButtonStoppDienst9.Enabled = False
                            ButtonRestartDienst9.Enabled = True
                            PictureDienst_9OK.Visible = False
                            PictureWarningDienst9.Visible = False
                        End If
                        ' Cancel shown for occupied, unticked slot 9.
                        PictureCancelDienst9.Visible = True
                    End If
                End If
            Next scDienst_service
        End If
        ' Free test for slot 10, the last slot handled before the settings file is read.
        If CheckBoxDienst10.Text = "" Or CheckBoxDienst10.Text = "Frei" Then 'Abfrage checkbox = ""
            ' Disabled and left disabled by this handler.
            CheckBoxDienst10.Enabled = False 'Checkbox = disable
            ' Placeholder keeps the slot on the free path.
            CheckBoxDienst10.Text = "Frei"
            ' Tick cleared for a free slot.
            CheckBoxDienst10.Checked = False
            ' All three service actions are disabled.
            ButtonStartDienst10.Enabled = False
            ButtonStoppDienst10.Enabled = False
            ButtonRestartDienst10.Enabled = False
            ButtonDienst10.BackColor = Color.White
            'Abschnitt Dienst 10

        Else
            ButtonDienst10.BackColor = Color.Gainsboro

            ' Tenth and last enumeration; for ten occupied slots one hover lists the installed
            ' services ten times.
            For Each scDienst_service In ServiceProcess.ServiceController.GetServices

                ' No matching display name means slot 10 keeps its earlier state.
                If scDienst_service.DisplayName = CheckBoxDienst10.Text Then

                    ' The status name is shown in the caption for every state.
                    GroupBoxDienst10.Text = scDienst_service.Status.ToString

                    ' The tick selects between OK/warning and cancel.
                    If CheckBoxDienst10.Checked = True Then

                        ' Running and watched: OK picture on.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 10 Status Start
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = True
                            PictureWarningDienst10.Visible = False
                        End If

                        ' Stopped and watched: warning on, start enabled.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 10 Status Stop
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        ' Paused and watched: warning on, restart as the only action.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 10 Status Pause
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = True
                        End If
                        ' Cancel hidden for a watched slot 10.
                        PictureCancelDienst10.Visible = False
                    Else
                        ' Running and unwatched: OK hidden, with the same buttons as the watched
                        ' case.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Running Then  'Abfrage Dienst 10 Status Start
                            PictureBoxRunDienst10.Visible = True
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = True
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        ' Stopped and unwatched: no warning.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then 'Abfrage Dienst 10 Status Stop
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = True
                            PictureBoxPauseDienst10.Visible = False
                            ButtonStartDienst10.Enabled = True
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        ' Paused and unwatched: restart only.
                        If scDienst_service.Status = ServiceProcess.ServiceControllerStatus.Paused Then 'Abfrage Dienst 10 Status Pause
                            PictureBoxRunDienst10.Visible = False
                            PictureBoxStoppDienst10.Visible = False
                            PictureBoxPauseDienst10.Visible = True
                            ButtonStartDienst10.Enabled = False
                            ButtonStoppDienst10.Enabled = False
                            ButtonRestartDienst10.Enabled = True
                            PictureDienst_10OK.Visible = False
                            PictureWarningDienst10.Visible = False
                        End If

                        ' Cancel marks slot 10 as occupied but not watched.
                        PictureCancelDienst10.Visible = True
                    End If
                End If
            Next scDienst_service
        End If



        ' The settings file is opened on every hover, so any change to it shows up on the next
        ' hover. Each of the 151 form-level fields below is overwritten on every call.
        srReader = New StreamReader(sFileAppSet) 'Reader soll die Einstellungsdatei sFileAppSet lesen

        ' Lines are taken strictly in file order, so a line inserted or removed anywhere in the
        ' file shifts every field after it by one.
        sLine_setAppFile1 = srReader.ReadLine() 'Zeile 1 auslesen...
        sLine_setAppFile2 = srReader.ReadLine() 'Zeile 2 auslesen...
        sLine_setAppFile3 = srReader.ReadLine() 'Zeile 3 auslesen...
        sLine_setAppFile4 = srReader.ReadLine() 'Zeile 4 auslesen...
        sLine_setAppFile5 = srReader.ReadLine() 'Zeile 5 auslesen...
        sLine_setAppFile6 = srReader.ReadLine() 'Zeile 6 auslesen...
        sLine_setAppFile7 = srReader.ReadLine() 'Zeile 7 auslesen...
        sLine_setAppFile8 = srReader.ReadLine() 'Zeile 8 auslesen...
        sLine_setAppFile9 = srReader.ReadLine() 'Zeile 9 auslesen...
        sLine_setAppFile10 = srReader.ReadLine() 'Zeile 10 auslesen...
        sLine_setAppFile11 = srReader.ReadLine() 'Zeile 11 auslesen...
        sLine_setAppFile12 = srReader.ReadLine() 'Zeile 12 auslesen...
        sLine_setAppFile13 = srReader.ReadLine() 'Zeile 13 auslesen...
        sLine_setAppFile14 = srReader.ReadLine() 'Zeile 14 auslesen...
        sLine_setAppFile15 = srReader.ReadLine() 'Zeile 15 auslesen...
        sLine_setAppFile16 = srReader.ReadLine() 'Zeile 16 auslesen...
        sLine_setAppFile17 = srReader.ReadLine() 'Zeile 17 auslesen...
        sLine_setAppFile18 = srReader.ReadLine() 'Zeile 18 auslesen...
        sLine_setAppFile19 = srReader.ReadLine() 'Zeile 19 auslesen...
        sLine_setAppFile20 = srReader.ReadLine() 'Zeile 20 auslesen...
        sLine_setAppFile21 = srReader.ReadLine() 'Zeile 21 auslesen...
        sLine_setAppFile22 = srReader.ReadLine() 'Zeile 22 auslesen...
        sLine_setAppFile23 = srReader.ReadLine() 'Zeile 23 auslesen...
        sLine_setAppFile24 = srReader.ReadLine() 'Zeile 24 auslesen...
        sLine_setAppFile25 = srReader.ReadLine() 'Zeile 25 auslesen...
        sLine_setAppFile26 = srReader.ReadLine() 'Zeile 26 auslesen...
        sLine_setAppFile27 = srReader.ReadLine() 'Zeile 27 auslesen...
        sLine_setAppFile28 = srReader.ReadLine() 'Zeile 28 auslesen...
        sLine_setAppFile29 = srReader.ReadLine() 'Zeile 29 auslesen...
        sLine_setAppFile30 = srReader.ReadLine() 'Zeile 30 auslesen...
        sLine_setAppFile31 = srReader.ReadLine() 'Zeile 31 auslesen...
        sLine_setAppFile32 = srReader.ReadLine() 'Zeile 32 auslesen...
        sLine_setAppFile33 = srReader.ReadLine() 'Zeile 33 auslesen...
        sLine_setAppFile34 = srReader.ReadLine() 'Zeile 34 auslesen...
        sLine_setAppFile35 = srReader.ReadLine() 'Zeile 35 auslesen...
        sLine_setAppFile36 = srReader.ReadLine() 'Zeile 36 auslesen...
        sLine_setAppFile37 = srReader.ReadLine() 'Zeile 37 auslesen...
        sLine_setAppFile38 = srReader.ReadLine() 'Zeile 38 auslesen...
        sLine_setAppFile39 = srReader.ReadLine() 'Zeile 39 auslesen...
        sLine_setAppFile40 = srReader.ReadLine() 'Zeile 40 auslesen...
        sLine_setAppFile41 = srReader.ReadLine() 'Zeile 41 auslesen...
        sLine_setAppFile42 = srReader.ReadLine() 'Zeile 42 auslesen...
        sLine_setAppFile43 = srReader.ReadLine() 'Zeile 43 auslesen...
        sLine_setAppFile44 = srReader.ReadLine() 'Zeile 44 auslesen...
        sLine_setAppFile45 = srReader.ReadLine() 'Zeile 45 auslesen...
        sLine_setAppFile46 = srReader.ReadLine() 'Zeile 46 auslesen...
        sLine_setAppFile47 = srReader.ReadLine() 'Zeile 47 auslesen...
        sLine_setAppFile48 = srReader.ReadLine() 'Zeile 48 auslesen...
        sLine_setAppFile49 = srReader.ReadLine() 'Zeile 49 auslesen...
        sLine_setAppFile50 = srReader.ReadLine() 'Zeile 50 auslesen...
        sLine_setAppFile51 = srReader.ReadLine() 'Zeile 51 auslesen...
        sLine_setAppFile52 = srReader.ReadLine() 'Zeile 52 auslesen...
        sLine_setAppFile53 = srReader.ReadLine() 'Zeile 53 auslesen...
        sLine_setAppFile54 = srReader.ReadLine() 'Zeile 54 auslesen...
        sLine_setAppFile55 = srReader.ReadLine() 'Zeile 55 auslesen...
        sLine_setAppFile56 = srReader.ReadLine() 'Zeile 56 auslesen...
        sLine_setAppFile57 = srReader.ReadLine() 'Zeile 57 auslesen...
        sLine_setAppFile58 = srReader.ReadLine() 'Zeile 58 auslesen...
        sLine_setAppFile59 = srReader.ReadLine() 'Zeile 59 auslesen...
        sLine_setAppFile60 = srReader.ReadLine() 'Zeile 60 auslesen...
        sLine_setAppFile61 = srReader.ReadLine() 'Zeile 61 auslesen...
        sLine_setAppFile62 = srReader.ReadLine() 'Zeile 62 auslesen...
        sLine_setAppFile63 = srReader.ReadLine() 'Zeile 63 auslesen...
        sLine_setAppFile64 = srReader.ReadLine() 'Zeile 64 auslesen...
        sLine_setAppFile65 = srReader.ReadLine() 'Zeile 65 auslesen...
        sLine_setAppFile66 = srReader.ReadLine() 'Zeile 66 auslesen...
        ' Flag line for slot 2: 58 + 9 × 1 = 67.
        sLine_setAppFile67 = srReader.ReadLine() 'Zeile 67 auslesen...
        sLine_setAppFile68 = srReader.ReadLine() 'Zeile 68 auslesen...
        sLine_setAppFile69 = srReader.ReadLine() 'Zeile 69 auslesen...
        sLine_setAppFile70 = srReader.ReadLine() 'Zeile 70 auslesen...
        sLine_setAppFile71 = srReader.ReadLine() 'Zeile 71 auslesen...
        sLine_setAppFile72 = srReader.ReadLine() 'Zeile 72 auslesen...
        sLine_setAppFile73 = srReader.ReadLine() 'Zeile 73 auslesen...
        sLine_setAppFile74 = srReader.ReadLine() 'Zeile 74 auslesen...
        sLine_setAppFile75 = srReader.ReadLine() 'Zeile 75 auslesen...
        ' Flag line for slot 3: 58 + 9 × 2 = 76.
        sLine_setAppFile76 = srReader.ReadLine() 'Zeile 76 auslesen...
        sLine_setAppFile77 = srReader.ReadLine() 'Zeile 77 auslesen...
        sLine_setAppFile78 = srReader.ReadLine() 'Zeile 78 auslesen...
        sLine_setAppFile79 = srReader.ReadLine() 'Zeile 79 auslesen...
        sLine_setAppFile80 = srReader.ReadLine() 'Zeile 80 auslesen...
        sLine_setAppFile81 = srReader.ReadLine() 'Zeile 81 auslesen...
        sLine_setAppFile82 = srReader.ReadLine() 'Zeile 82 auslesen...
        sLine_setAppFile83 = srReader.ReadLine() 'Zeile 83 auslesen...
        sLine_setAppFile84 = srReader.ReadLine() 'Zeile 84 auslesen...
        ' Flag line for slot 4: 58 + 9 × 3 = 85.
        sLine_setAppFile85 = srReader.ReadLine() 'Zeile 85 auslesen...
        sLine_setAppFile86 = srReader.ReadLine() 'Zeile 86 auslesen...
        sLine_setAppFile87 = srReader.ReadLine() 'Zeile 87 auslesen...
        sLine_setAppFile88 = srReader.ReadLine() 'Zeile 88 auslesen...
        sLine_setAppFile89 = srReader.ReadLine() 'Zeile 89 auslesen...
        sLine_setAppFile90 = srReader.ReadLine() 'Zeile 90 auslesen...
        sLine_setAppFile91 = srReader.ReadLine() 'Zeile 91 auslesen...
        sLine_setAppFile92 = srReader.ReadLine() 'Zeile 92 auslesen...
        sLine_setAppFile93 = srReader.ReadLine() 'Zeile 93 auslesen...
        ' Flag line for slot 5: 58 + 9 × 4 = 94.
        sLine_setAppFile94 = srReader.ReadLine() 'Zeile 94 auslesen...
        sLine_setAppFile95 = srReader.ReadLine() 'Zeile 95 auslesen...
        sLine_setAppFile96 = srReader.ReadLine() 'Zeile 96 auslesen...
        sLine_setAppFile97 = srReader.ReadLine() 'Zeile 97 auslesen...
        sLine_setAppFile98 = srReader.ReadLine() 'Zeile 98 auslesen...
        sLine_setAppFile99 = srReader.ReadLine() 'Zeile 99 auslesen...
        sLine_setAppFile100 = srReader.ReadLine() 'Zeile 100 auslesen...
        sLine_setAppFile101 = srReader.ReadLine() 'Zeile 101 auslesen...
        sLine_setAppFile102 = srReader.ReadLine() 'Zeile 102 auslesen...
        ' Flag line for slot 6: 58 + 9 × 5 = 103.
        sLine_setAppFile103 = srReader.ReadLine() 'Zeile 103 auslesen...
        sLine_setAppFile104 = srReader.ReadLine() 'Zeile 104 auslesen...
        sLine_setAppFile105 = srReader.ReadLine() 'Zeile 105 auslesen...
        sLine_setAppFile106 = srReader.ReadLine() 'Zeile 106 auslesen...
        sLine_setAppFile107 = srReader.ReadLine() 'Zeile 107 auslesen...
        sLine_setAppFile108 = srReader.ReadLine() 'Zeile 108 auslesen...
        sLine_setAppFile109 = srReader.ReadLine() 'Zeile 109 auslesen...
        sLine_setAppFile110 = srReader.ReadLine() 'Zeile 110 auslesen...
        sLine_setAppFile111 = srReader.ReadLine() 'Zeile 111 auslesen...
        ' Flag line for slot 7: 58 + 9 × 6 = 112.
        sLine_setAppFile112 = srReader.ReadLine() 'Zeile 112 auslesen...
        sLine_setAppFile113 = srReader.ReadLine() 'Zeile 113 auslesen...
        sLine_setAppFile114 = srReader.ReadLine() 'Zeile 114 auslesen...
        sLine_setAppFile115 = srReader.ReadLine() 'Zeile 115 auslesen...
        sLine_setAppFile116 = srReader.ReadLine() 'Zeile 116 auslesen...
        sLine_setAppFile117 = srReader.ReadLine() 'Zeile 117 auslesen...
        sLine_setAppFile118 = srReader.ReadLine() 'Zeile 118 auslesen...
        sLine_setAppFile119 = srReader.ReadLine() 'Zeile 119 auslesen...
        sLine_setAppFile120 = srReader.ReadLine() 'Zeile 120 auslesen...
        ' Flag line for slot 8: 58 + 9 × 7 = 121.
        sLine_setAppFile121 = srReader.ReadLine() 'Zeile 121 auslesen...
        sLine_setAppFile122 = srReader.ReadLine() 'Zeile 122 auslesen...
        sLine_setAppFile123 = srReader.ReadLine() 'Zeile 123 auslesen...
        sLine_setAppFile124 = srReader.ReadLine() 'Zeile 124 auslesen...
        sLine_setAppFile125 = srReader.ReadLine() 'Zeile 125 auslesen...
        sLine_setAppFile126 = srReader.ReadLine() 'Zeile 126 auslesen...
        sLine_setAppFile127 = srReader.ReadLine() 'Zeile 127 auslesen...
        sLine_setAppFile128 = srReader.ReadLine() 'Zeile 128 auslesen...
        sLine_setAppFile129 = srReader.ReadLine() 'Zeile 129 auslesen...
        ' Flag line for slot 9: 58 + 9 × 8 = 130.
        sLine_setAppFile130 = srReader.ReadLine() 'Zeile 130 auslesen...
        sLine_setAppFile131 = srReader.ReadLine() 'Zeile 131 auslesen...
        sLine_setAppFile132 = srReader.ReadLine() 'Zeile 132 auslesen...
        sLine_setAppFile133 = srReader.ReadLine() 'Zeile 133 auslesen...
        sLine_setAppFile134 = srReader.ReadLine() 'Zeile 134 auslesen...
        sLine_setAppFile135 = srReader.ReadLine() 'Zeile 135 auslesen...
        sLine_setAppFile136 = srReader.ReadLine() 'Zeile 136 auslesen...
        sLine_setAppFile137 = srReader.ReadLine() 'Zeile 137 auslesen...
        sLine_setAppFile138 = srReader.ReadLine() 'Zeile 138 auslesen...
        ' Flag line for slot 10: 58 + 9 × 9 = 139, the last flag the checks below use.
        sLine_setAppFile139 = srReader.ReadLine() 'Zeile 139 auslesen...
        sLine_setAppFile140 = srReader.ReadLine() 'Zeile 140 auslesen...
        sLine_setAppFile141 = srReader.ReadLine() 'Zeile 141 auslesen...
        sLine_setAppFile142 = srReader.ReadLine() 'Zeile 142 auslesen...
        sLine_setAppFile143 = srReader.ReadLine() 'Zeile 143 auslesen...
        sLine_setAppFile144 = srReader.ReadLine() 'Zeile 144 auslesen...
        sLine_setAppFile145 = srReader.ReadLine() 'Zeile 145 auslesen...
        sLine_setAppFile146 = srReader.ReadLine() 'Zeile 146 auslesen...
        sLine_setAppFile147 = srReader.ReadLine() 'Zeile 147 auslesen...
        sLine_setAppFile148 = srReader.ReadLine() 'Zeile 148 auslesen...
        sLine_setAppFile149 = srReader.ReadLine() 'Zeile 149 auslesen...
        sLine_setAppFile150 = srReader.ReadLine() 'Zeile 150 auslesen...
        ' The last line read. ReadLine yields Nothing once the end of the file is reached, so a
        ' file with fewer than 151 lines leaves the later fields without text.
        sLine_setAppFile151 = srReader.ReadLine() 'Zeile 151 auslesen...


        ' Closed before the flag checks; those checks use only the fields filled above, not the
        ' reader.
        srReader.Close()
        ' Slot 1's final button colour is decided here and replaces the Gainsboro or White set in
        ' the slot pass. The line's value is compared with True, so it has to convert to a
        ' Boolean.
        If sLine_setAppFile58 = True Then
            ' Gray with a tooltip marks a slot whose settings flag is on, whether or not the slot
            ' holds a service.
            ButtonDienst1.BackColor = Color.Gray
            ' The tooltip text is only set while the flag is on.
            ToolTip1.SetToolTip(ButtonDienst1, "Restart-Plan aktiviert.")
        Else
            ' White is used when the flag is off, so an occupied slot also ends up White rather
            ' than Gainsboro.
            ButtonDienst1.BackColor = Color.White
            ' The tooltip text is cleared so an earlier "Restart-Plan aktiviert." does not stay
            ' behind.
            ToolTip1.SetToolTip(ButtonDienst1, "")
        End If

        If sLine_setAppFile67 = True Then
            ButtonDienst2.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst2, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and an empty tooltip, replacing the slot-pass colour.
            ButtonDienst2.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst2, "")
        End If

        If sLine_setAppFile76 = True Then
            ButtonDienst3.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst3, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White, tooltip cleared.
            ButtonDienst3.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst3, "")
        End If

        If sLine_setAppFile85 = True Then
            ButtonDienst4.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst4, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst4.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst4, "")
        End If


        If sLine_setAppFile94 = True Then
            ButtonDienst5.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst5, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst5.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst5, "")
        End If

        If sLine_setAppFile103 = True Then
            ButtonDienst6.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst6, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst6.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst6, "")
        End If

        If sLine_setAppFile112 = True Then
            ButtonDienst7.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst7, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst7.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst7, "")
        End If

        If sLine_setAppFile121 = True Then
            ButtonDienst8.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst8, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst8.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst8, "")
        End If


        If sLine_setAppFile130 = True Then
            ButtonDienst9.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst9, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White and no tooltip.
            ButtonDienst9.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst9, "")
        End If

        If sLine_setAppFile139 = True Then
            ButtonDienst10.BackColor = Color.Gray
            ToolTip1.SetToolTip(ButtonDienst10, "Restart-Plan aktiviert.")
        Else
            ' Flag off: White, tooltip cleared.
            ButtonDienst10.BackColor = Color.White
            ToolTip1.SetToolTip(ButtonDienst10, "")
        End If
    End Sub

End Class
