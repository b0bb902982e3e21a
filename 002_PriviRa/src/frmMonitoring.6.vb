' Provides the Start buttons for service rows 7 to 10 and the Restart buttons for rows 1 to 5 on
' the monitoring form. Each handler finds its Windows service by comparing every installed
' service's display name with the text of that row's checkbox. It then drives the service through
' ServiceController on the UI thread and updates the row's run, stop and pause pictures, the
' enabled state of its three buttons, and its group box caption. The caption also records
' progress: errors jump to label L0, which reports a failure only when the caption still reads the
' starting text. Restarts record the active dependent services before stopping and pass that list
' to AbhaengigeDiensteStarten after the service is running again.
Imports Microsoft.VisualBasic
Imports System
Imports System.Management
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Net.IPEndPoint
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.IO.Ports
Imports System.ServiceProcess.ServiceController
Imports Microsoft.Win32

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

#Region "Sub's ' Methoden' Diensteaufruf"
    'Manuelle Dienste starten
    Private Sub ButtonStartDienst7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartDienst7.Click
        'Dienst starten

        Dim objService As New ServiceProcess.ServiceController
        ' GetServices returns one controller for each installed service. The loop does not leave
        ' after a match, so every remaining service is still compared with the checkbox text.
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' The checkbox text is the only link between this row and a service. A row whose text
            ' matches no display name does nothing and shows no message.
            If objService.DisplayName = CheckBoxDienst7.Text Then

                ' Only a Stopped service is started. In any other state (Running, Paused,
                ' StartPending and so on) the row is left unchanged and no message is shown,
                ' unless the caption still holds the starting text from an earlier failed attempt.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    ' The caption is set before Start so that L0 can tell an interrupted start
                    ' from a finished one.
                    GroupBoxDienst7.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    ' From here on, any runtime error jumps to L0 with the caption still at the
                    ' starting text. Examples are an InvalidOperationException from Start when the
                    ' service cannot be started, or a System.ServiceProcess.TimeoutException from
                    ' WaitForStatus.
                    On Error GoTo L0
                    objService.Start()

                    ' This blocks the UI thread for at most 8000 ms (8 s). If Running is not
                    ' reached in time, WaitForStatus throws and control goes to L0. On success,
                    ' Status afterwards reads Running.
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    ' Exactly one of the three state pictures stays visible for each row. Here it
                    ' is the running picture.
                    PictureBoxRunDienst7.Visible = True
                    PictureBoxStoppDienst7.Visible = False
                    PictureBoxPauseDienst7.Visible = False

                    ' With the service running, Start is disabled while Stop and Restart become
                    ' available. This matches the picture set just above.
                    ButtonStartDienst7.Enabled = False
                    ButtonStoppDienst7.Enabled = True
                    ButtonRestartDienst7.Enabled = True

                    ' The status name, for example "Running", replaces the starting text. That
                    ' replacement is what keeps the check at L0 from showing its message.
                    GroupBoxDienst7.Text = objService.Status.ToString

                End If

            End If
        Next
' L0 is reached both through the error jump and by falling out of the loop normally, so the cursor
' is reset on every path.
L0:
        Cursor.Current = Cursors.Default
        ' Trace: a disabled service makes Start throw, the caption still reads "Dienst wird
        ' gestartet...", and the message is shown. After a successful start the caption reads
        ' "Running", so nothing is shown.
        If GroupBoxDienst7.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Follows the same steps as the row 7 handler, using the row 8 checkbox, pictures, buttons and
    ''' group box.
    ''' </summary>
    Private Sub ButtonStartDienst8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartDienst8.Click
        'Dienst starten

        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' The display name must equal CheckBoxDienst8.Text exactly as compared by VB string
            ' equality. The service's short name is not used.
            If objService.DisplayName = CheckBoxDienst8.Text Then

                If objService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    GroupBoxDienst8.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    ' The error handler is armed only once a stopped service matches. An error
                    ' raised while enumerating services or reading Status before that point is not
                    ' routed to L0.
                    On Error GoTo L0
                    objService.Start()

                    ' The wait makes the button behave synchronously. The row is updated only
                    ' after the service reports Running, or never if the wait throws.
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst8.Visible = True
                    PictureBoxStoppDienst8.Visible = False
                    PictureBoxPauseDienst8.Visible = False

                    ButtonStartDienst8.Enabled = False
                    ButtonStoppDienst8.Enabled = True
                    ButtonRestartDienst8.Enabled = True

                    ' If the service was already past Running when read here, the caption shows
                    ' that status name instead, which still silences L0.
                    GroupBoxDienst8.Text = objService.Status.ToString

                End If

            End If
        Next
' The starting caption is the only marker of failure. Any exception after it was set produces the
' same message, whatever the cause.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst8.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Follows the same steps as the row 7 handler, using the row 9 controls.
    ''' </summary>
    Private Sub ButtonStartDienst9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartDienst9.Click
        'Dienst starten

        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            If objService.DisplayName = CheckBoxDienst9.Text Then

                ' A service that is Paused is not resumed here, because only Stopped leads to
                ' Start.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    GroupBoxDienst9.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    ' On Error GoTo stays in effect for the rest of the procedure. A later error
                    ' in this loop also lands at L0.
                    On Error GoTo L0
                    objService.Start()

                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst9.Visible = True
                    PictureBoxStoppDienst9.Visible = False
                    PictureBoxPauseDienst9.Visible = False

                    ButtonStartDienst9.Enabled = False
                    ButtonStoppDienst9.Enabled = True
                    ButtonRestartDienst9.Enabled = True

                    ' Status.ToString yields the enum member name, so after a normal start the
                    ' group box title reads "Running".
                    GroupBoxDienst9.Text = objService.Status.ToString

                End If

            End If
        Next
' Reset here because the error jump skips the reset inside the branch.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst9.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the row 7 handler, using the row 10 controls.
    ''' </summary>
    Private Sub ButtonStartDienst10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartDienst10.Click
        'Dienst starten

        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' Row 10 is tied to a service only through CheckBoxDienst10.Text, so changing that
            ' text changes which service the button controls.
            If objService.DisplayName = CheckBoxDienst10.Text Then

                If objService.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    GroupBoxDienst10.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    ' Errors from Start or from the 8000 ms wait both leave GroupBoxDienst10 at
                    ' the starting text, which L0 turns into the information message.
                    On Error GoTo L0
                    objService.Start()

                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst10.Visible = True
                    PictureBoxStoppDienst10.Visible = False
                    PictureBoxPauseDienst10.Visible = False

                    ButtonStartDienst10.Enabled = False
                    ButtonStoppDienst10.Enabled = True
                    ButtonRestartDienst10.Enabled = True

                    ' Writing the status name last marks the start as finished for the check at
                    ' L0.
                    GroupBoxDienst10.Text = objService.Status.ToString

                End If

            End If
        Next
' Falling out of the loop normally also arrives here, but the check below then finds the status
' name and shows nothing.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst10.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden. Dienst ist deaktiviert oder der Dienst ist bereits am starten.", MsgBoxStyle.Information, "Dienst starten")
            Exit Sub
        End If
    End Sub

#End Region

#Region "Sub's ' Dienst neu starten' Diensteaufruf"
    ''' <summary>
    ''' The services depending on this one that are not stopped. Stop on a ServiceController stops
    ''' them too, so a restart starts them again afterwards with AbhaengigeDiensteStarten.
    ''' </summary>
    Private Function LaufendeAbhaengigeDienste(ByVal objService As ServiceProcess.ServiceController) As List(Of ServiceProcess.ServiceController)
        ' This must be called before Stop. Afterwards the dependents are stopped too, and there
        ' would be no way to tell which of them had been active. With no dependents the list is
        ' empty and the later restart step does nothing.
        Dim laufendeAbhaengige As New List(Of ServiceProcess.ServiceController)
        For Each abhaengig As ServiceProcess.ServiceController In objService.DependentServices
            ' Any state other than Stopped counts, including Paused and pending states. Such a
            ' service is started again later only if it has ended up Stopped.
            If abhaengig.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then laufendeAbhaengige.Add(abhaengig)
        Next
        Return laufendeAbhaengige
    End Function

    ''' <summary>Starts those of the given services that are stopped now, in reverse order.</summary>
    Private Sub AbhaengigeDiensteStarten(ByVal laufendeAbhaengige As List(Of ServiceProcess.ServiceController))
        ' The loop walks the list from its end. For a list [A, B] collected from
        ' DependentServices, i = 1 starts B first and then i = 0 starts A.
        For i As Integer = laufendeAbhaengige.Count - 1 To 0 Step -1
            ' Refresh is needed because Status was read when the list was built, before the stop.
            ' Without it the old non-Stopped value would be seen and nothing would be started.
            laufendeAbhaengige(i).Refresh()
            ' Start is requested without WaitForStatus, so this returns before the dependents are
            ' running. A dependent still in StopPending is skipped. An exception here propagates
            ' to the calling handler's error jump.
            If laufendeAbhaengige(i).Status = ServiceProcess.ServiceControllerStatus.Stopped Then laufendeAbhaengige(i).Start()
        Next
    End Sub

    ''' <summary>
    ''' Restarts the row 1 service. Running, Paused and PausePending services are stopped and
    ''' started again, and dependents are restored. In the other states the service is only started.
    ''' </summary>
    Private Sub ButtonRestartDienst1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst1.Click
        'Dienst neustarten

        'Aufruf der Dienste
        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' PausePending is grouped with Running and Paused for the stop path. Stopped,
            ' StartPending, StopPending and ContinuePending fall to the plain Start branch further
            ' down.
            If objService.DisplayName = CheckBoxDienst1.Text Then

                'Wenn Dienst in Status Aktiv oder Pause ist.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Running Or objService.Status = ServiceProcess.ServiceControllerStatus.Paused Or objService.Status = ServiceProcess.ServiceControllerStatus.PausePending Then

                    'Dienst kann angehalten werden.
                    If objService.CanStop Then
                        ' This branch runs only when CanStop is true. Otherwise the Else below
                        ' shows a message and leaves the caption untouched, so L0 stays silent.
                        GroupBoxDienst1.Text = "Dienst wird beendet..."
                        Cursor.Current = Cursors.WaitCursor

                        'Dienst stoppen
                        On Error GoTo L0
                        ' The list is taken while the dependents are still active. It is the only
                        ' record used later to bring them back.
                        Dim laufendeAbhaengige As List(Of ServiceProcess.ServiceController) = LaufendeAbhaengigeDienste(objService)
                        ' If Stop or the stop wait fails, control jumps to L0 with the caption at
                        ' "Dienst wird beendet...". Because that is not the starting text, no
                        ' message appears for a failed stop.
                        objService.Stop()
                        ' Stop and start each wait up to 8000 ms, so one restart can hold the UI
                        ' thread for up to 16 seconds. Stop on a ServiceController also stops the
                        ' services that depend on this one, and those that were active are started
                        ' again afterwards.
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                        'Wenn der Dienst aus Pause oder aus Aktiv gestoppt wird.
                        PictureBoxRunDienst1.Visible = False
                        ' These settings mark the stopped state between the two waits. Only the
                        ' stop picture is shown, and Start is enabled.
                        PictureBoxStoppDienst1.Visible = True
                        PictureBoxPauseDienst1.Visible = False

                        ButtonStartDienst1.Enabled = True
                        ButtonStoppDienst1.Enabled = False
                        ButtonRestartDienst1.Enabled = True

                        ' The starting text is set before Start so that a failure in the start or
                        ' its wait is reported at L0.
                        GroupBoxDienst1.Text = "Dienst wird gestartet..."

                        'Dienst starten
                        objService.Start()
                        ' If the service does not reach Running within 8000 ms, the timeout
                        ' exception jumps to L0 while the caption still reads the starting text,
                        ' so the message is shown.
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        PictureBoxRunDienst1.Visible = True
                        PictureBoxStoppDienst1.Visible = False
                        PictureBoxPauseDienst1.Visible = False

                        ButtonStartDienst1.Enabled = False
                        ButtonStoppDienst1.Enabled = True
                        ButtonRestartDienst1.Enabled = True

                        ' The caption is set to the status name before the dependents are started.
                        ' A failure while restarting a dependent therefore reaches L0 without a
                        ' message.
                        GroupBoxDienst1.Text = objService.Status.ToString
                        AbhaengigeDiensteStarten(laufendeAbhaengige)

                        ' On this path the wait cursor covers the stop wait, the start wait and
                        ' the dependent restarts.
                        Cursor.Current = Cursors.Default

                    Else
                        Cursor.Current = Cursors.Default
                        ' The row's pictures, buttons and caption are left as they were when the
                        ' service cannot be stopped.
                        MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
                    End If

                    'Wenn der Dienst nicht aktiv oder angehalten ist.
                Else

                    ' The error jump is armed again for this branch, since the one above is only
                    ' reached on the stop path. Start on a service that is not Stopped, for
                    ' example StartPending, throws InvalidOperationException and leads to the
                    ' message at L0.
                    On Error GoTo L0
                    GroupBoxDienst1.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    'Dienst starten
                    objService.Start()
                    ' This waits up to 8000 ms for Running, just as the Start buttons do.
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst1.Visible = True
                    PictureBoxStoppDienst1.Visible = False
                    PictureBoxPauseDienst1.Visible = False

                    ButtonStartDienst1.Enabled = False
                    ButtonStoppDienst1.Enabled = True
                    ButtonRestartDienst1.Enabled = True

                    ' The status name replaces the starting text, which signals success to L0.
                    GroupBoxDienst1.Text = objService.Status.ToString
                End If

            End If
        Next
' Every exit through L0 resets the cursor, whether after an error or after the loop ends normally.
L0:
        Cursor.Current = Cursors.Default
        ' The message is shown for any error raised after the starting text was set, whatever its
        ' cause.
        If GroupBoxDienst1.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", MsgBoxStyle.Information, "Dienst neustarten")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restarts the row 2 service with the same state rules as row 1, using the row 2 controls.
    ''' </summary>
    Private Sub ButtonRestartDienst2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst2.Click
        'Dienst neustarten

        'Aufruf der Dienste
        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' The checkbox text selects the service. Every installed service is still visited
            ' after a match.
            If objService.DisplayName = CheckBoxDienst2.Text Then

                'Wenn Dienst in Status Aktiv oder Pause ist.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Running Or objService.Status = ServiceProcess.ServiceControllerStatus.Paused Or objService.Status = ServiceProcess.ServiceControllerStatus.PausePending Then

                    'Dienst kann angehalten werden.
                    If objService.CanStop Then
                        ' "Dienst wird beendet..." marks the stop phase. A failure during this
                        ' phase ends at L0 without a message.
                        GroupBoxDienst2.Text = "Dienst wird beendet..."
                        Cursor.Current = Cursors.WaitCursor

                        'Dienst stoppen
                        On Error GoTo L0
                        ' The active dependents are collected before Stop, because Stop also takes
                        ' them down.
                        Dim laufendeAbhaengige As List(Of ServiceProcess.ServiceController) = LaufendeAbhaengigeDienste(objService)
                        objService.Stop()
                        ' Unlike the Start buttons, this wait expects Stopped. Reaching Stopped in
                        ' time is what allows the following Start to succeed.
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                        'Wenn der Dienst aus Pause oder aus Aktiv gestoppt wird.
                        PictureBoxRunDienst2.Visible = False
                        PictureBoxStoppDienst2.Visible = True
                        PictureBoxPauseDienst2.Visible = False

                        ButtonStartDienst2.Enabled = True
                        ButtonStoppDienst2.Enabled = False
                        ButtonRestartDienst2.Enabled = True

                        ' The caption now switches to the starting text, so from this point a
                        ' failure shows the message at L0.
                        GroupBoxDienst2.Text = "Dienst wird gestartet..."

                        'Dienst starten
                        objService.Start()
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        ' On this row the cursor is reset before the dependents are started, so
                        ' their start requests run with the default cursor.
                        Cursor.Current = Cursors.Default

                        PictureBoxRunDienst2.Visible = True
                        PictureBoxStoppDienst2.Visible = False
                        PictureBoxPauseDienst2.Visible = False

                        ButtonStartDienst2.Enabled = False
                        ButtonStoppDienst2.Enabled = True
                        ButtonRestartDienst2.Enabled = True

                        GroupBoxDienst2.Text = objService.Status.ToString
                        ' The dependents are restarted only after the main service reports Running
                        ' and the row shows its new state.
                        AbhaengigeDiensteStarten(laufendeAbhaengige)

                    Else
                        Cursor.Current = Cursors.Default
                        MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
                    End If

                    'Wenn der Dienst nicht aktiv oder angehalten ist.
                Else
                    ' This is the plain start path for states outside Running, Paused and
                    ' PausePending.
                    On Error GoTo L0
                    GroupBoxDienst2.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    'Dienst starten
                    objService.Start()
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst2.Visible = True
                    PictureBoxStoppDienst2.Visible = False
                    PictureBoxPauseDienst2.Visible = False

                    ButtonStartDienst2.Enabled = False
                    ButtonStoppDienst2.Enabled = True
                    ButtonRestartDienst2.Enabled = True

                    ' After a successful plain start the caption holds the status name, for
                    ' example "Running".
                    GroupBoxDienst2.Text = objService.Status.ToString
                End If

            End If
        Next
' Reached after an error or after the loop ends. The caption decides whether the failure message
' appears.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst2.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", MsgBoxStyle.Information, "Dienst neustarten")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restarts the row 3 service with the same rules as rows 1 and 2.
    ''' </summary>
    Private Sub ButtonRestartDienst3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst3.Click
        'Dienst neustarten

        'Aufruf der Dienste
        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' Only the first part of the checkbox text comparison matters for service selection.
            ' The row's pictures and buttons are affected only through this match.
            If objService.DisplayName = CheckBoxDienst3.Text Then

                'Wenn Dienst in Status Aktiv oder Pause ist.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Running Or objService.Status = ServiceProcess.ServiceControllerStatus.Paused Or objService.Status = ServiceProcess.ServiceControllerStatus.PausePending Then

                    'Dienst kann angehalten werden.
                    If objService.CanStop Then
                        ' The stop phase has its own caption text, so the check at L0 ignores
                        ' failures from Stop.
                        GroupBoxDienst3.Text = "Dienst wird beendet..."
                        Cursor.Current = Cursors.WaitCursor

                        'Dienst stoppen
                        On Error GoTo L0
                        ' A service without dependents yields an empty list, which
                        ' AbhaengigeDiensteStarten iterates zero times.
                        Dim laufendeAbhaengige As List(Of ServiceProcess.ServiceController) = LaufendeAbhaengigeDienste(objService)
                        objService.Stop()
                        ' If the stop does not finish within 8000 ms, the timeout exception jumps
                        ' to L0. The service is not started again, and the caption remains at
                        ' "Dienst wird beendet...".
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                        'Wenn der Dienst aus Pause oder aus Aktiv gestoppt wird.
                        PictureBoxRunDienst3.Visible = False
                        PictureBoxStoppDienst3.Visible = True
                        PictureBoxPauseDienst3.Visible = False

                        ButtonStartDienst3.Enabled = True
                        ButtonStoppDienst3.Enabled = False
                        ButtonRestartDienst3.Enabled = True

                        ' From this line on, an error triggers the failure message at L0.
                        GroupBoxDienst3.Text = "Dienst wird gestartet..."

                        'Dienst starten
                        objService.Start()
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        Cursor.Current = Cursors.Default

                        PictureBoxRunDienst3.Visible = True
                        PictureBoxStoppDienst3.Visible = False
                        PictureBoxPauseDienst3.Visible = False

                        ButtonStartDienst3.Enabled = False
                        ButtonStoppDienst3.Enabled = True
                        ButtonRestartDienst3.Enabled = True

                        GroupBoxDienst3.Text = objService.Status.ToString
                        ' The dependents collected before the stop are started in reverse list
                        ' order, and only those found Stopped after a refresh.
                        AbhaengigeDiensteStarten(laufendeAbhaengige)

                    Else
                        Cursor.Current = Cursors.Default
                        MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
                    End If

                    'Wenn der Dienst nicht aktiv oder angehalten ist.
                Else
                    ' A StopPending service lands in this branch, and Start on it throws and leads
                    ' to the message at L0.
                    On Error GoTo L0
                    GroupBoxDienst3.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    'Dienst starten
                    objService.Start()
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst3.Visible = True
                    PictureBoxStoppDienst3.Visible = False
                    PictureBoxPauseDienst3.Visible = False

                    ButtonStartDienst3.Enabled = False
                    ButtonStoppDienst3.Enabled = True
                    ButtonRestartDienst3.Enabled = True

                    ' The enum name of the final status replaces the starting text.
                    GroupBoxDienst3.Text = objService.Status.ToString
                End If

            End If
        Next
' The cursor is restored here for error jumps, which skip the resets inside the branches.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst3.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", MsgBoxStyle.Information, "Dienst neustarten")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restarts the row 4 service with the same rules as the other restart buttons.
    ''' </summary>
    Private Sub ButtonRestartDienst4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst4.Click
        'Dienst neustarten

        'Aufruf der Dienste
        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' If no installed service has this display name, none of the row 4 controls change.
            If objService.DisplayName = CheckBoxDienst4.Text Then

                'Wenn Dienst in Status Aktiv oder Pause ist.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Running Or objService.Status = ServiceProcess.ServiceControllerStatus.Paused Or objService.Status = ServiceProcess.ServiceControllerStatus.PausePending Then

                    'Dienst kann angehalten werden.
                    If objService.CanStop Then
                        ' Setting the stopping caption first means a failed Stop leaves this text
                        ' visible after L0.
                        GroupBoxDienst4.Text = "Dienst wird beendet..."
                        Cursor.Current = Cursors.WaitCursor

                        'Dienst stoppen
                        On Error GoTo L0
                        ' This list must be captured before Stop, because afterwards the
                        ' dependents would all read Stopped.
                        Dim laufendeAbhaengige As List(Of ServiceProcess.ServiceController) = LaufendeAbhaengigeDienste(objService)
                        objService.Stop()
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                        'Wenn der Dienst aus Pause oder aus Aktiv gestoppt wird.
                        PictureBoxRunDienst4.Visible = False
                        PictureBoxStoppDienst4.Visible = True
                        PictureBoxPauseDienst4.Visible = False

                        ButtonStartDienst4.Enabled = True
                        ButtonStoppDienst4.Enabled = False
                        ' Restart stays enabled in the stopped state so that the button can be
                        ' used again at once.
                        ButtonRestartDienst4.Enabled = True

                        GroupBoxDienst4.Text = "Dienst wird gestartet..."

                        'Dienst starten
                        objService.Start()
                        ' The start wait follows the stop wait, so one click can block the UI for
                        ' up to 16 s before the dependents are started.
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        Cursor.Current = Cursors.Default

                        PictureBoxRunDienst4.Visible = True
                        PictureBoxStoppDienst4.Visible = False
                        PictureBoxPauseDienst4.Visible = False

                        ButtonStartDienst4.Enabled = False
                        ButtonStoppDienst4.Enabled = True
                        ButtonRestartDienst4.Enabled = True

                        GroupBoxDienst4.Text = objService.Status.ToString
                        ' Errors from dependent starts reach L0 with the caption already at the
                        ' status name, so no message is shown.
                        AbhaengigeDiensteStarten(laufendeAbhaengige)

                    Else
                        Cursor.Current = Cursors.Default
                        MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
                    End If

                    'Wenn der Dienst nicht aktiv oder angehalten ist.
                Else
                    ' This branch starts the service directly, without stopping it or looking at
                    ' its dependents.
                    On Error GoTo L0
                    GroupBoxDienst4.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    'Dienst starten
                    objService.Start()
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst4.Visible = True
                    PictureBoxStoppDienst4.Visible = False
                    PictureBoxPauseDienst4.Visible = False

                    ButtonStartDienst4.Enabled = False
                    ButtonStoppDienst4.Enabled = True
                    ButtonRestartDienst4.Enabled = True

                    ' After a successful start the caption reads "Running" and L0 stays silent.
                    GroupBoxDienst4.Text = objService.Status.ToString
                End If

            End If
        Next
' Both the error jump and the normal end of the loop arrive here.
L0:
        Cursor.Current = Cursors.Default
        If GroupBoxDienst4.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", MsgBoxStyle.Information, "Dienst neustarten")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restarts the row 5 service with the same rules as the other restart buttons.
    ''' </summary>
    Private Sub ButtonRestartDienst5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst5.Click
        'Dienst neustarten

        'Aufruf der Dienste
        Dim objService As New ServiceProcess.ServiceController
        Dim service As ServiceProcess.ServiceController
        For Each service In ServiceProcess.ServiceController.GetServices

            objService = service

            ' The row 5 checkbox text must equal the service display name for any action to
            ' happen.
            If objService.DisplayName = CheckBoxDienst5.Text Then

                'Wenn Dienst in Status Aktiv oder Pause ist.
                If objService.Status = ServiceProcess.ServiceControllerStatus.Running Or objService.Status = ServiceProcess.ServiceControllerStatus.Paused Or objService.Status = ServiceProcess.ServiceControllerStatus.PausePending Then

                    'Dienst kann angehalten werden.
                    If objService.CanStop Then
                        ' The caption marks the stop phase. Failures in it are not reported by the
                        ' check at L0.
                        GroupBoxDienst5.Text = "Dienst wird beendet..."
                        Cursor.Current = Cursors.WaitCursor

                        'Dienst stoppen
                        On Error GoTo L0
                        ' The active dependents are recorded here, while their state still
                        ' reflects the situation before the restart.
                        Dim laufendeAbhaengige As List(Of ServiceProcess.ServiceController) = LaufendeAbhaengigeDienste(objService)
                        objService.Stop()
                        ' This waits up to 8000 ms for Stopped. A timeout jumps to L0 and leaves
                        ' the service as the stop left it.
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

                        'Wenn der Dienst aus Pause oder aus Aktiv gestoppt wird.
                        PictureBoxRunDienst5.Visible = False
                        PictureBoxStoppDienst5.Visible = True
                        PictureBoxPauseDienst5.Visible = False

                        ButtonStartDienst5.Enabled = True
                        ButtonStoppDienst5.Enabled = False
                        ButtonRestartDienst5.Enabled = True

                        ' The starting text is set here, so failures from this point on show the
                        ' message at L0.
                        GroupBoxDienst5.Text = "Dienst wird gestartet..."

                        'Dienst starten
                        objService.Start()
                        objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                        Cursor.Current = Cursors.Default

                        PictureBoxRunDienst5.Visible = True
                        PictureBoxStoppDienst5.Visible = False
                        PictureBoxPauseDienst5.Visible = False

                        ButtonStartDienst5.Enabled = False
                        ButtonStoppDienst5.Enabled = True
                        ButtonRestartDienst5.Enabled = True

                        GroupBoxDienst5.Text = objService.Status.ToString
                        ' This step runs last, after the main service and its row show Running, to
                        ' bring back dependents that Stop ended.
                        AbhaengigeDiensteStarten(laufendeAbhaengige)

                    Else
                        Cursor.Current = Cursors.Default
                        MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
                    End If

                    'Wenn der Dienst nicht aktiv oder angehalten ist.
                Else
                    ' The error jump is armed here for the plain start path as well.
                    On Error GoTo L0
                    GroupBoxDienst5.Text = "Dienst wird gestartet..."
                    Cursor.Current = Cursors.WaitCursor

                    'Dienst starten
                    objService.Start()
                    objService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))

                    Cursor.Current = Cursors.Default

                    PictureBoxRunDienst5.Visible = True
                    PictureBoxStoppDienst5.Visible = False
                    PictureBoxPauseDienst5.Visible = False

                    ButtonStartDienst5.Enabled = False
                    ButtonStoppDienst5.Enabled = True
                    ButtonRestartDienst5.Enabled = True

                    ' The status name signals a finished start to the check at L0.
                    GroupBoxDienst5.Text = objService.Status.ToString
                End If

            End If
        Next
' The cursor reset and caption check below apply whether control arrives by error or normally.
L0:
        Cursor.Current = Cursors.Default
        ' A caption still at the starting text means an exception interrupted the start, and the
        ' message reports it.
        If GroupBoxDienst5.Text = "Dienst wird gestartet..." Then
            MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", MsgBoxStyle.Information, "Dienst neustarten")
            Exit Sub
        End If
    End Sub

#End Region
End Class
