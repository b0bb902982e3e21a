' Lets the user stop or start Windows services one slot at a time from this monitoring form, and
' go back to frmDienste with the OK button. There are ten stop handlers and six start handlers,
' and all of them follow one pattern. Each takes the service's display name from its slot's
' numbered checkbox caption, scans a fresh ServiceController.GetServices snapshot for it, calls
' Stop or Start, then blocks the UI thread for up to 8 seconds in WaitForStatus. On success it
' rewrites that slot's status pictures, button enablement and group box caption; on an exception,
' On Error GoTo Fehler skips those updates and shows a message instead. Stop handlers then call
' the slot's checkbox click handler, while start handlers use the group box caption as a marker to
' tell a failed start from a normal finish.
Imports System.Management
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ' *****************************************************************************************************
    ' Monitoring: Button: OK
    ' *****************************************************************************************************
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shows frmDienste before closing this form, so the user lands back on the service list;
        ' the bare form name uses the Visual Basic default instance of that form.
        frmDienste.Show()
        Me.Close()
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst1 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst1_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst1.Click

        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            ' Each pass overwrites oService with the next snapshot entry. There is no Exit For, so
            ' after a match the scan still runs to the end of the array, and every entry whose
            ' display name matches is handled in turn.
            oService = oService_collection(index)

            ' Matching uses DisplayName, the name shown in the Services console, against the
            ' caption of CheckBoxDienst1. The caption must therefore equal the service's display
            ' name; if nothing matches, the click does nothing and shows no message.
            If oService.DisplayName = CheckBoxDienst1.Text Then
                ' CanStop is reported by the service control manager. When it is False, Stop is
                ' never called and control goes to the information box in the Else branch, leaving
                ' every Dienst1 control as it was.
                If oService.CanStop Then
                    ' The wait cursor stays up because the Stop and WaitForStatus calls below
                    ' block the UI thread. Both the success path and Fehler put it back to
                    ' Cursors.Default.
                    Cursor.Current = Cursors.WaitCursor
                    ' On Error GoTo only takes effect once this line runs, so an exception from
                    ' GetServices, or from reading DisplayName or CanStop before the first match,
                    ' is not routed to Fehler. Once set, it covers the rest of the procedure,
                    ' including later loop passes.
                    On Error GoTo Fehler
                    ' Stop only sends the stop request and returns, and the service may still be
                    ' StopPending, which is why the wait follows. If the request is refused, the
                    ' exception lands in Fehler.
                    oService.Stop()
                    ' 8000 ms is 8 seconds, the same figure quoted in the Fehler message text, so
                    ' the two must be changed together.
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' If Stopped is not reached within 8000 ms, WaitForStatus throws a
                    ' TimeoutException. It jumps to Fehler, like a refused Stop, so the control
                    ' updates below are skipped in that case.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    ' These six assignments give slot 1 its stopped look: only the stop picture is
                    ' visible, Start and Restart become clickable and Stop is disabled, so a
                    ' second stop cannot be sent to a service that has already stopped.
                    PictureBoxRunDienst1.Visible = False
                    PictureBoxStoppDienst1.Visible = True
                    PictureBoxPauseDienst1.Visible = False
                    ButtonStartDienst1.Enabled = True
                    ButtonStoppDienst1.Enabled = False
                    ButtonRestartDienst1.Enabled = True
                    ' WaitForStatus returned without throwing, so the status reached Stopped.
                    ' ToString yields the enum name, for example "Stopped", and the caption
                    ' therefore shows the English enum name rather than German text.
                    GroupBoxDienst1.Text = oService.Status.ToString
                    ' Calls the checkbox click handler directly instead of through the control,
                    ' passing the Boolean False as sender. Code in that handler that inspects
                    ' sender receives a Boolean, not the checkbox. The call comes after all
                    ' Dienst1 controls have been updated.
                    CheckBoxDienst1_Click(False, e)

                Else
                    ' Reached when the matching service reports CanStop as False. No exception is
                    ' involved, so after the box is closed the loop goes on with the remaining
                    ' services.
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        ' Without this Exit Sub, a normal end of the loop would fall through into the Fehler label
        ' and show the failure message even after a successful stop.
        Exit Sub
' Target of On Error GoTo. Any exception from Stop or WaitForStatus after activation jumps here,
' abandons the loop and leaves the slot's pictures, buttons and caption as they were before the
' click; the procedure then ends at End Sub.
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub
    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst2 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst2_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst2.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            ' Same scan as in slot 1. The snapshot is taken anew on every click, so services
            ' installed or removed since the form opened are seen.
            oService = oService_collection(index)

            ' Slot 2 is identified only by the caption of CheckBoxDienst2; the lookup never looks
            ' at the service's internal ServiceName.
            If oService.DisplayName = CheckBoxDienst2.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Because this sits inside the loop, the error handler is armed only when a
                    ' stoppable match is found; running it again on a later match changes nothing.
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Example: a service that needs 3 s to shut down lets this call return after
                    ' about 3 s. One that needs 10 s is still pending at 8 s, so the wait ends
                    ' with an exception that jumps to Fehler.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    ' Updated only after a confirmed stop, so the Dienst2 pictures never show a
                    ' stopped state for a service that is still shutting down.
                    PictureBoxRunDienst2.Visible = False
                    PictureBoxStoppDienst2.Visible = True
                    PictureBoxPauseDienst2.Visible = False
                    ButtonStartDienst2.Enabled = True
                    ButtonStoppDienst2.Enabled = False
                    ButtonRestartDienst2.Enabled = True
                    GroupBoxDienst2.Text = oService.Status.ToString
                    ' As in the other stop handlers, the checkbox handler runs last, once the
                    ' GroupBoxDienst2 caption has been set.
                    CheckBoxDienst2_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
                End If
            End If
        Next
        ' Ends the normal path before Fehler. The start handlers have no such line and rely on the
        ' caption marker instead.
        Exit Sub
' Reached only through On Error GoTo. The single message covers both a refused Stop and an
' 8-second timeout, since this code does not tell them apart.
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 3 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst3_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst3.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            ' oService always holds the snapshot entry currently under test, so after the loop it
            ' refers to the last service in the array.
            oService = oService_collection(index)

            ' Worked example: CheckBoxDienst3 is captioned "Print Spooler", and that service is
            ' running with CanStop True. The loop stops it, waits, then sets GroupBoxDienst3 to
            ' "Stopped" and enables Start and Restart.
            If oService.DisplayName = CheckBoxDienst3.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    ' From here on, any runtime error in this procedure ends it through Fehler
                    ' instead of being raised to the caller.
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Blocks for at most 8 s. During that time the form neither repaints nor
                    ' reacts to clicks.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst3.Visible = False
                    PictureBoxStoppDienst3.Visible = True
                    PictureBoxPauseDienst3.Visible = False
                    ButtonStartDienst3.Enabled = True
                    ButtonStoppDienst3.Enabled = False
                    ButtonRestartDienst3.Enabled = True
                    ' Status is read after the wait, so the caption reflects the final state
                    ' rather than a pending one.
                    GroupBoxDienst3.Text = oService.Status.ToString
                    ' The checkbox handler receives False as sender and this handler's EventArgs
                    ' unchanged.
                    CheckBoxDienst3_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    ' This box is chosen whenever CanStop is False, whatever the service's reason
                    ' for refusing.
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
                End If
            End If
        Next
        Exit Sub
' Any exception after activation ends here, with the Dienst3 controls untouched.
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 4 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst4_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst4.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 4 lookup: the caption of CheckBoxDienst4 is compared against each display name
            ' in the snapshot.
            If oService.DisplayName = CheckBoxDienst4.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Arms Fehler for the Stop and the wait that follow, and for every later
                    ' statement in this procedure.
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Returns as soon as the service reports Stopped, or throws after 8 s, in
                    ' which case none of the assignments below run.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst4.Visible = False
                    PictureBoxStoppDienst4.Visible = True
                    PictureBoxPauseDienst4.Visible = False
                    ButtonStartDienst4.Enabled = True
                    ButtonStoppDienst4.Enabled = False
                    ButtonRestartDienst4.Enabled = True
                    ' Set from the live status after the wait, so the group box reads the enum
                    ' name of the reached state.
                    GroupBoxDienst4.Text = oService.Status.ToString
                    ' Runs only on the success path; a jump to Fehler skips this call.
                    CheckBoxDienst4_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        ' Keeps a successful stop from reaching the failure message below.
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 5 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst5_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst5.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 5 matches on the caption of CheckBoxDienst5; services with a different display
            ' name are skipped without any action.
            If oService.DisplayName = CheckBoxDienst5.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Activated per match, so errors before the first matching stoppable service
                    ' are not caught by Fehler.
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Same 8-second limit as the other slots, matching the number quoted in the
                    ' Fehler text.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst5.Visible = False
                    PictureBoxStoppDienst5.Visible = True
                    PictureBoxPauseDienst5.Visible = False
                    ButtonStartDienst5.Enabled = True
                    ButtonStoppDienst5.Enabled = False
                    ButtonRestartDienst5.Enabled = True
                    GroupBoxDienst5.Text = oService.Status.ToString
                    ' The checkbox handler is invoked with False as sender after the Dienst5
                    ' controls show the stopped state.
                    CheckBoxDienst5_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        Exit Sub
' An exception here means the Dienst5 controls still show the state from before the click.
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 6 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst6_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst6.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 6: the whole snapshot is scanned, and every entry whose display name equals the
            ' caption of CheckBoxDienst6 goes through the CanStop check.
            If oService.DisplayName = CheckBoxDienst6.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    On Error GoTo Fehler
                    ' A refused request throws, and control leaves the loop for Fehler.
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst6.Visible = False
                    PictureBoxStoppDienst6.Visible = True
                    PictureBoxPauseDienst6.Visible = False
                    ButtonStartDienst6.Enabled = True
                    ButtonStoppDienst6.Enabled = False
                    ButtonRestartDienst6.Enabled = True
                    ' After a confirmed stop the caption holds the status name, replacing whatever
                    ' text the group box had before.
                    GroupBoxDienst6.Text = oService.Status.ToString
                    CheckBoxDienst6_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        ' Separates the normal end from the Fehler block, which would otherwise always run.
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 7 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst7_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst7.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 7 is found through the caption of CheckBoxDienst7.
            If oService.DisplayName = CheckBoxDienst7.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Once set, the handler stays active for the rest of the loop, so an error
                    ' while handling a later match also jumps to Fehler.
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Blocking wait of up to 8 s until the service reports Stopped.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst7.Visible = False
                    PictureBoxStoppDienst7.Visible = True
                    PictureBoxPauseDienst7.Visible = False
                    ButtonStartDienst7.Enabled = True
                    ButtonStoppDienst7.Enabled = False
                    ButtonRestartDienst7.Enabled = True
                    GroupBoxDienst7.Text = oService.Status.ToString
                    ' Direct call to the slot 7 checkbox handler with a Boolean sender, made only
                    ' after a successful stop.
                    CheckBoxDienst7_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 8 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst8_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst8.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 8 lookup, compared by display name against the caption of CheckBoxDienst8.
            If oService.DisplayName = CheckBoxDienst8.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' Times out after 8 s, and a timeout is handled exactly like a refused Stop.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst8.Visible = False
                    PictureBoxStoppDienst8.Visible = True
                    PictureBoxPauseDienst8.Visible = False
                    ButtonStartDienst8.Enabled = True
                    ButtonStoppDienst8.Enabled = False
                    ButtonRestartDienst8.Enabled = True
                    GroupBoxDienst8.Text = oService.Status.ToString
                    ' Like the other slots, this follows the control updates, so the checkbox
                    ' handler sees the Dienst8 controls already in their stopped state.
                    CheckBoxDienst8_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 9 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst9_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst9.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 9 matches on the caption of CheckBoxDienst9; a service that is not in the
            ' snapshot produces no message at all.
            If oService.DisplayName = CheckBoxDienst9.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' If this throws, the cursor reset and all Dienst9 updates below are skipped,
                    ' and Fehler restores the cursor instead.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst9.Visible = False
                    PictureBoxStoppDienst9.Visible = True
                    PictureBoxPauseDienst9.Visible = False
                    ButtonStartDienst9.Enabled = True
                    ButtonStoppDienst9.Enabled = False
                    ButtonRestartDienst9.Enabled = True
                    GroupBoxDienst9.Text = oService.Status.ToString
                    ' Invoked with False as sender, after the caption has been set from the
                    ' status.
                    CheckBoxDienst9_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Stop Dienst 10 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStoppDienst10_Click(sender As Object, e As EventArgs) Handles ButtonStoppDienst10.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst stoppen der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)

            ' Slot 10, the last of the stop handlers: the lookup uses the caption of
            ' CheckBoxDienst10.
            If oService.DisplayName = CheckBoxDienst10.Text Then
                If oService.CanStop Then
                    Cursor.Current = Cursors.WaitCursor
                    On Error GoTo Fehler
                    oService.Stop()
                    Timeout = TimeSpan.FromMilliseconds(8000)
                    ' The same 8000 ms limit as every other stop handler, shared with the text of
                    ' the Fehler message.
                    oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, Timeout)
                    Cursor.Current = Cursors.Default
                    PictureBoxRunDienst10.Visible = False
                    PictureBoxStoppDienst10.Visible = True
                    PictureBoxPauseDienst10.Visible = False
                    ButtonStartDienst10.Enabled = True
                    ButtonStoppDienst10.Enabled = False
                    ButtonRestartDienst10.Enabled = True
                    GroupBoxDienst10.Text = oService.Status.ToString
                    ' Final step of a successful stop for slot 10; the checkbox handler receives
                    ' False as sender.
                    CheckBoxDienst10_Click(False, e)

                Else
                    Cursor.Current = Cursors.Default
                    MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")

                End If
            End If
        Next
        Exit Sub
Fehler:
        Cursor.Current = Cursors.Default
        MsgBox("Dienst kann nicht beendet werden. Der Dienst wurde nicht innerhalb von 8 Sekunden beendet oder Sie haben keine Berechtigung den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst stoppen")
    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 1 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst1_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst1.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            ' Scans the whole fresh snapshot; as in the stop handlers, no Exit For follows a
            ' match.
            oService = oService_collection(index)
            ' Both conditions must hold: the display name equals the caption of CheckBoxDienst1,
            ' and the service is currently Stopped. A matching service that is Running, Paused or
            ' pending is skipped silently, so clicking Start on it changes nothing and shows no
            ' message. AndAlso reads Status only for entries whose name matched.
            If oService.DisplayName = CheckBoxDienst1.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ' Sets a marker caption before anything can fail. Fehler later compares the
                ' caption against this exact text to decide whether the start went wrong, so the
                ' two strings must stay identical.
                GroupBoxDienst1.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                ' Armed only after the marker is set, so any exception that reaches Fehler finds
                ' the marker in place.
                On Error GoTo Fehler

                ' Start throws when the service cannot be started, for example when it is
                ' disabled, and control then jumps to Fehler with the marker still in the caption.
                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                ' Waits up to 8 s for Running. A service still StartPending after that raises a
                ' timeout and also ends in Fehler.
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                ' Running look for slot 1: the run picture is visible, Start is disabled, and Stop
                ' and Restart are enabled.
                PictureBoxRunDienst1.Visible = True
                PictureBoxStoppDienst1.Visible = False
                PictureBoxPauseDienst1.Visible = False
                ButtonStartDienst1.Enabled = False
                ButtonStoppDienst1.Enabled = True
                ButtonRestartDienst1.Enabled = True
                ' Overwriting the marker with the status name, for example "Running", is what
                ' tells Fehler that this start succeeded.
                GroupBoxDienst1.Text = oService.Status.ToString
            End If
        Next
' No Exit Sub comes before this label, so every click ends here, whether the loop finished
' normally or an exception jumped in.
Fehler:
        Cursor.Current = Cursors.Default
        ' Worked example: after a successful start the caption reads "Running", so the test is
        ' False and no box appears. If Start threw, the last assignment in the If block was
        ' skipped, the caption still holds the marker, and the message is shown. If no stopped
        ' service matched, the caption was never changed by this click.
        If GroupBoxDienst1.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 2 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst2_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst2.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)
            ' Slot 2 starts only a service whose display name equals the caption of
            ' CheckBoxDienst2 and which is currently Stopped; any other state is passed over
            ' without a message.
            If oService.DisplayName = CheckBoxDienst2.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ' Marker text, compared verbatim in Fehler below.
                GroupBoxDienst2.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                On Error GoTo Fehler

                ' Requests the start; a refusal jumps to Fehler with the marker still showing.
                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                PictureBoxRunDienst2.Visible = True
                PictureBoxStoppDienst2.Visible = False
                PictureBoxPauseDienst2.Visible = False
                ButtonStartDienst2.Enabled = False
                ButtonStoppDienst2.Enabled = True
                ButtonRestartDienst2.Enabled = True
                ' Replacing the marker with the status name keeps the fall-through into Fehler
                ' silent on success.
                GroupBoxDienst2.Text = oService.Status.ToString
            End If
        Next
' Reached on every path, because the loop is followed by no Exit Sub.
Fehler:
        Cursor.Current = Cursors.Default
        ' True only if an exception left the marker in the GroupBoxDienst2 caption.
        If GroupBoxDienst2.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 3 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst3_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst3.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)
            ' Slot 3: both the display name and the Stopped state must match before anything is
            ' changed.
            If oService.DisplayName = CheckBoxDienst3.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ' The marker must be set before On Error is armed, so that an exception from Start
                ' finds it in place.
                GroupBoxDienst3.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                On Error GoTo Fehler

                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                ' Up to 8 s for Running, otherwise a timeout exception leads to Fehler.
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                PictureBoxRunDienst3.Visible = True
                PictureBoxStoppDienst3.Visible = False
                PictureBoxPauseDienst3.Visible = False
                ButtonStartDienst3.Enabled = False
                ButtonStoppDienst3.Enabled = True
                ButtonRestartDienst3.Enabled = True
                ' Clears the marker by writing the reached status into the caption.
                GroupBoxDienst3.Text = oService.Status.ToString
            End If
        Next
Fehler:
        Cursor.Current = Cursors.Default
        ' Decides between a silent end and the failure message, using only the GroupBoxDienst3
        ' caption.
        If GroupBoxDienst3.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 4 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst4_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst4.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)
            ' Slot 4 lookup by the caption of CheckBoxDienst4, limited to services that are
            ' currently Stopped.
            If oService.DisplayName = CheckBoxDienst4.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                GroupBoxDienst4.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                On Error GoTo Fehler

                ' A disabled or otherwise unstartable service throws here, and control goes to
                ' Fehler.
                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                PictureBoxRunDienst4.Visible = True
                PictureBoxStoppDienst4.Visible = False
                PictureBoxPauseDienst4.Visible = False
                ButtonStartDienst4.Enabled = False
                ButtonStoppDienst4.Enabled = True
                ButtonRestartDienst4.Enabled = True
                ' Writing the status here is what keeps the message below from appearing after a
                ' successful start.
                GroupBoxDienst4.Text = oService.Status.ToString
            End If
        Next
Fehler:
        Cursor.Current = Cursors.Default
        ' Shows the message only when the caption still holds the marker set before Start.
        If GroupBoxDienst4.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 5 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst5_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst5.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)
            ' Slot 5 acts only on a stopped service whose display name equals the caption of
            ' CheckBoxDienst5.
            If oService.DisplayName = CheckBoxDienst5.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                GroupBoxDienst5.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                On Error GoTo Fehler

                ' Starting and then waiting follow the same order as in the other start handlers,
                ' so the controls change only after Running is confirmed.
                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                PictureBoxRunDienst5.Visible = True
                PictureBoxStoppDienst5.Visible = False
                PictureBoxPauseDienst5.Visible = False
                ButtonStartDienst5.Enabled = False
                ButtonStoppDienst5.Enabled = True
                ButtonRestartDienst5.Enabled = True
                ' The status name replaces the marker on success.
                GroupBoxDienst5.Text = oService.Status.ToString
            End If
        Next
Fehler:
        Cursor.Current = Cursors.Default
        ' Fall-through check: the message appears only if an exception left the marker in place.
        If GroupBoxDienst5.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub

    ' *****************************************************************************************************
    ' Dienste: Button: Start Dienst 6 ausführen
    ' *****************************************************************************************************
    Private Sub ButtonStartDienst6_Click(sender As Object, e As EventArgs) Handles ButtonStartDienst6.Click
        Dim oService As New System.ServiceProcess.ServiceController
        Dim oService_collection() As System.ServiceProcess.ServiceController
        Dim index As Integer
        Dim Timeout As TimeSpan

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Alle Dienste aus der Dienste-Verwaltung aufzählen
        ' ---------------------------------------------------------------------------------------------------------------------
        oService_collection = System.ServiceProcess.ServiceController.GetServices()

        ' ---------------------------------------------------------------------------------------------------------------------
        ' Dienst starten der gesucht wird
        ' ---------------------------------------------------------------------------------------------------------------------
        For index = 0 To oService_collection.Length - 1
            oService = oService_collection(index)
            ' Slot 6, the last start handler: the display name must equal the caption of
            ' CheckBoxDienst6 and the service must be Stopped.
            If oService.DisplayName = CheckBoxDienst6.Text AndAlso oService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ' The marker is set before the start attempt, and Fehler relies on it.
                GroupBoxDienst6.Text = "Dienst wird gestartet..."
                Cursor.Current = Cursors.WaitCursor
                On Error GoTo Fehler

                oService.Start()
                Timeout = TimeSpan.FromMilliseconds(8000)
                ' Blocking wait for Running, limited to 8 s like every other handler here.
                oService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, Timeout)
                Cursor.Current = Cursors.Default
                PictureBoxRunDienst6.Visible = True
                PictureBoxStoppDienst6.Visible = False
                PictureBoxPauseDienst6.Visible = False
                ButtonStartDienst6.Enabled = False
                ButtonStoppDienst6.Enabled = True
                ButtonRestartDienst6.Enabled = True
                ' Overwrites the marker, so the check in Fehler stays silent after a successful
                ' start.
                GroupBoxDienst6.Text = oService.Status.ToString
            End If
        Next
Fehler:
        Cursor.Current = Cursors.Default
        ' Reached after every click, and shows the message only when the start failed after the
        ' marker was set.
        If GroupBoxDienst6.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
        End If


    End Sub


End Class
