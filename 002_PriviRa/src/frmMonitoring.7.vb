' Restarts Windows services looked up by display name, and records for each of ten services
' whether it is to be monitored, through click handlers on the monitoring form. Each restart
' handler for services 6 to 10 finds the service whose display name equals its checkbox caption.
' If that service is running, paused or pausing, it stops it and starts it again; otherwise it
' only starts it, waiting up to 8000 ms for each step and switching the run, stop and pause
' pictures and the start, stop and restart buttons to match. The group box caption acts as shared
' state. The restart handlers write a progress text into it and finally the status name, and their
' error label reads it to decide whether to warn. Each checkbox handler reads it to see whether
' its service is "Running" before saving its Checked value into sFileAppSet at that service's slot
' and showing the OK, warning or cancel picture.
Imports System.ServiceProcess

Partial Public Class frmMonitoring
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Restarts the service whose display name is CheckBoxDienst6's caption, or only starts it when
	''' it is not running, paused or pausing. Running dependents are collected before the stop and
	''' passed on once the service runs again. When the loop finishes, or an error jumps there once
	''' the handler is armed, control ends in the MyErrorWarning block.
	''' </summary>
	Private Sub ButtonRestartDienst6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst6.Click
		'---------------------------------
		' Restart Service
		'---------------------------------
		Dim _serviceController As New ServiceController
		Dim serviceControllers() As ServiceController
		' Alle Dienste des Rechners (auch deaktivierte Dienste)auflisten
		serviceControllers = System.ServiceProcess.ServiceController.GetServices()
		Dim Z As Integer
		' The loop does not leave on a match; it always runs over the whole list. If no display
		' name matches, nothing is touched, and only the cursor reset at the label runs.
		For Z = 0 To serviceControllers.Length - 1
			_serviceController = serviceControllers(Z)
			' The service is matched on DisplayName, not on the service name, so the checkbox
			' caption must equal the display name for any action to happen.
			If _serviceController.DisplayName = CheckBoxDienst6.Text Then
				' Running, Paused and PausePending take the stop-then-start path. Every other
				' status, for example Stopped or StopPending, skips the stop and goes to the
				' start-only branch below. Or does not short-circuit, so all three comparisons are
				' evaluated.
				If _serviceController.Status = ServiceControllerStatus.Running Or _
				_serviceController.Status = ServiceControllerStatus.Paused Or _
				_serviceController.Status = ServiceControllerStatus.PausePending Then
					' When the service does not accept a stop, nothing is attempted and pictures,
					' buttons and caption stay as they were; only the permission message is shown.
					If _serviceController.CanStop Then
						' This caption is what the error label sees if Stop or its wait fails.
						' Because it is not the start text, a failure during the stop ends without
						' any message.
						GroupBoxDienst6.Text = "Dienst wird beendet..."
						Cursor.Current = Cursors.WaitCursor

						' Armed only here, so errors from GetServices or from the status reads
						' above are not routed to MyErrorWarning and propagate out of the handler.
						On Error GoTo MyErrorWarning
						' Dependents are gathered while this service is still running, before
						' Stop. The list therefore describes the state before the restart, and is
						' handed to AbhaengigeDiensteStarten after the start succeeds.
						Dim laufendeAbhaengige As List(Of ServiceController) = LaufendeAbhaengigeDienste(_serviceController)
						_serviceController.Stop()
						' If Stopped is not reached within 8000 ms (8 s), WaitForStatus raises a
						' TimeoutException. The armed handler turns that into a jump to
						' MyErrorWarning with the caption still on the stop text.
						_serviceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

						' Shows the stopped state between stop and start: only the stop picture
						' visible, with Start and Restart enabled and Stop disabled.
						PictureBoxRunDienst6.Visible = False
						PictureBoxStoppDienst6.Visible = True
						PictureBoxPauseDienst6.Visible = False

						ButtonStartDienst6.Enabled = True
						ButtonStoppDienst6.Enabled = False
						ButtonRestartDienst6.Enabled = True

						' Switching the caption to the start text before Start is what lets the
						' error label recognise a failed start and show its message.
						GroupBoxDienst6.Text = "Dienst wird gestartet..."

						' A refused start, or Running not being reached within 8000 ms, jumps to
						' the label, leaving the stopped pictures and buttons set just above on
						' screen.
						_serviceController.Start()
						_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
						Cursor.Current = Cursors.Default

						PictureBoxRunDienst6.Visible = True
						PictureBoxStoppDienst6.Visible = False
						PictureBoxPauseDienst6.Visible = False

						ButtonStartDienst6.Enabled = False
						ButtonStoppDienst6.Enabled = True
						ButtonRestartDienst6.Enabled = True

						' After the wait has succeeded the status name is "Running".
						' CheckBoxDienst6_Click compares against exactly that text before it lets
						' monitoring be saved as active.
						GroupBoxDienst6.Text = _serviceController.Status.ToString
						' Dependents are restarted only after this service runs again. An error
						' here still reaches MyErrorWarning, but the caption is no longer the
						' start text, so no message appears.
						AbhaengigeDiensteStarten(laufendeAbhaengige)
					Else
						' The wait cursor set above is reset here, because this path never reaches
						' a later reset before the loop continues.
						Cursor.Current = Cursors.Default
						MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
					End If
				Else
					' The error handler is armed here for the start below, as it is before the stop
					' in the stop-and-start path above. Once armed, any error from
					' Start or WaitForStatus, including the timeout after 8000 ms, jumps to
					' MyErrorWarning and leaves the loop.
					On Error GoTo MyErrorWarning
					' The caption is set before Start for the same reason as in the
					' stop-then-start path: the label tests it to detect a failed start.
					GroupBoxDienst6.Text = "Dienst wird gestartet..."
					Cursor.Current = Cursors.WaitCursor

					' Reached for any status other than the three tested above, so Start is called
					' without a prior stop or dependent handling.
					_serviceController.Start()
					_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
					Cursor.Current = Cursors.Default

					' Running state: only the run picture visible, Start disabled, with Stop and
					' Restart enabled.
					PictureBoxRunDienst6.Visible = True
					PictureBoxStoppDienst6.Visible = False
					PictureBoxPauseDienst6.Visible = False

					ButtonStartDienst6.Enabled = False
					ButtonStoppDienst6.Enabled = True
					ButtonRestartDienst6.Enabled = True

					' After a successful wait this writes "Running" into the caption, which is the
					' value the checkbox handler for service 6 checks.
					GroupBoxDienst6.Text = _serviceController.Status.ToString
				End If
			End If
		Next
' Reached both after an error jump and after the loop ends normally, so the cursor is reset in
' every case that gets here. On success the caption holds the status name and no message follows.
MyErrorWarning:
		Cursor.Current = Cursors.Default
		' Only a failure raised while the caption holds the start text produces the message.
		' Failures during a stop, or in the dependent start, end silently.
		If GroupBoxDienst6.Text = "Dienst wird gestartet..." Then
			' 0 + 64 is 64, the Information style, the same value as the MsgBoxStyle.Information
			' used in the permission message.
			MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", 0 + 64, "Dienst neustarten")
		End If
	End Sub
	''' <summary>
	''' Same procedure as ButtonRestartDienst6_Click, applied to the service captioned by
	''' CheckBoxDienst7 and to the Dienst7 pictures, buttons and group box.
	''' </summary>
	Private Sub ButtonRestartDienst7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst7.Click
		'---------------------------------
		' Restart Service
		'---------------------------------
		Dim _serviceController As New ServiceController
		Dim serviceControllers() As ServiceController
		' Alle Dienste des Rechners (auch deaktivierte Dienste)auflisten
		serviceControllers = System.ServiceProcess.ServiceController.GetServices()
		Dim Z As Integer
		For Z = 0 To serviceControllers.Length - 1
			_serviceController = serviceControllers(Z)
			' The match uses CheckBoxDienst7's caption, so renaming that checkbox changes which
			' service this button restarts.
			If _serviceController.DisplayName = CheckBoxDienst7.Text Then
				If _serviceController.Status = ServiceControllerStatus.Running Or _
				_serviceController.Status = ServiceControllerStatus.Paused Or _
				_serviceController.Status = ServiceControllerStatus.PausePending Then
					If _serviceController.CanStop Then
						GroupBoxDienst7.Text = "Dienst wird beendet..."
						Cursor.Current = Cursors.WaitCursor

						' Errors from the dependent lookup, Stop and the stop wait jump to
						' MyErrorWarning while the caption still shows the stop text, so they pass
						' without a message.
						On Error GoTo MyErrorWarning
						Dim laufendeAbhaengige As List(Of ServiceController) = LaufendeAbhaengigeDienste(_serviceController)
						_serviceController.Stop()
						_serviceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

						PictureBoxRunDienst7.Visible = False
						PictureBoxStoppDienst7.Visible = True
						PictureBoxPauseDienst7.Visible = False

						ButtonStartDienst7.Enabled = True
						ButtonStoppDienst7.Enabled = False
						ButtonRestartDienst7.Enabled = True

						' From here on, any failure leaves the caption on the start text and
						' triggers the message at the label.
						GroupBoxDienst7.Text = "Dienst wird gestartet..."

						_serviceController.Start()
						_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
						Cursor.Current = Cursors.Default

						PictureBoxRunDienst7.Visible = True
						PictureBoxStoppDienst7.Visible = False
						PictureBoxPauseDienst7.Visible = False

						ButtonStartDienst7.Enabled = False
						ButtonStoppDienst7.Enabled = True
						ButtonRestartDienst7.Enabled = True

						GroupBoxDienst7.Text = _serviceController.Status.ToString
						' Called only after GroupBoxDienst7 shows the status name, so a failure
						' here cannot trigger the start message.
						AbhaengigeDiensteStarten(laufendeAbhaengige)
					Else
						Cursor.Current = Cursors.Default
						MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
					End If
				Else
					' The handler is also armed before the stop above, as in the Dienst6 handler.
					On Error GoTo MyErrorWarning
					GroupBoxDienst7.Text = "Dienst wird gestartet..."
					Cursor.Current = Cursors.WaitCursor

					_serviceController.Start()
					_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
					Cursor.Current = Cursors.Default

					PictureBoxRunDienst7.Visible = True
					PictureBoxStoppDienst7.Visible = False
					PictureBoxPauseDienst7.Visible = False

					ButtonStartDienst7.Enabled = False
					ButtonStoppDienst7.Enabled = True
					ButtonRestartDienst7.Enabled = True

					GroupBoxDienst7.Text = _serviceController.Status.ToString
				End If
			End If
		Next
' Runs after the loop on success too; the caption then holds the status name, and only the cursor
' is reset.
MyErrorWarning:
		Cursor.Current = Cursors.Default
		If GroupBoxDienst7.Text = "Dienst wird gestartet..." Then
			' 64 is the Information style, matching the other messages of this handler.
			MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", 0 + 64, "Dienst neustarten")
		End If
	End Sub
	''' <summary>
	''' Same procedure as ButtonRestartDienst6_Click, for the service captioned by CheckBoxDienst8
	''' and the Dienst8 controls.
	''' </summary>
	Private Sub ButtonRestartDienst8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst8.Click
		'---------------------------------
		' Restart Service
		'---------------------------------
		Dim _serviceController As New ServiceController
		Dim serviceControllers() As ServiceController
		' Alle Dienste des Rechners (auch deaktivierte Dienste)auflisten
		serviceControllers = System.ServiceProcess.ServiceController.GetServices()
		Dim Z As Integer
		For Z = 0 To serviceControllers.Length - 1
			_serviceController = serviceControllers(Z)
			' DisplayName must equal CheckBoxDienst8's caption; otherwise the loop passes every
			' service by and the handler only resets the cursor.
			If _serviceController.DisplayName = CheckBoxDienst8.Text Then
				If _serviceController.Status = ServiceControllerStatus.Running Or _
				_serviceController.Status = ServiceControllerStatus.Paused Or _
				_serviceController.Status = ServiceControllerStatus.PausePending Then
					If _serviceController.CanStop Then
						GroupBoxDienst8.Text = "Dienst wird beendet..."
						Cursor.Current = Cursors.WaitCursor

						On Error GoTo MyErrorWarning
						Dim laufendeAbhaengige As List(Of ServiceController) = LaufendeAbhaengigeDienste(_serviceController)
						_serviceController.Stop()
						' An 8000 ms timeout on the stop jumps to the label with GroupBoxDienst8
						' still on the stop text, so no message follows.
						_serviceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

						PictureBoxRunDienst8.Visible = False
						PictureBoxStoppDienst8.Visible = True
						PictureBoxPauseDienst8.Visible = False

						ButtonStartDienst8.Enabled = True
						ButtonStoppDienst8.Enabled = False
						ButtonRestartDienst8.Enabled = True

						' Must come before Start so that a failed start is recognised by the
						' caption test at MyErrorWarning.
						GroupBoxDienst8.Text = "Dienst wird gestartet..."

						_serviceController.Start()
						_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
						Cursor.Current = Cursors.Default

						PictureBoxRunDienst8.Visible = True
						PictureBoxStoppDienst8.Visible = False
						PictureBoxPauseDienst8.Visible = False

						ButtonStartDienst8.Enabled = False
						ButtonStoppDienst8.Enabled = True
						ButtonRestartDienst8.Enabled = True

						' Writes "Running" after the successful wait, which is what
						' CheckBoxDienst8_Click needs before monitoring can be saved as active.
						GroupBoxDienst8.Text = _serviceController.Status.ToString
						AbhaengigeDiensteStarten(laufendeAbhaengige)
					Else
						Cursor.Current = Cursors.Default
						MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
					End If
				Else
					' The handler is also armed before the stop above, as in the Dienst6 handler.
					On Error GoTo MyErrorWarning
					GroupBoxDienst8.Text = "Dienst wird gestartet..."
					Cursor.Current = Cursors.WaitCursor

					_serviceController.Start()
					_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
					Cursor.Current = Cursors.Default

					PictureBoxRunDienst8.Visible = True
					PictureBoxStoppDienst8.Visible = False
					PictureBoxPauseDienst8.Visible = False

					ButtonStartDienst8.Enabled = False
					ButtonStoppDienst8.Enabled = True
					ButtonRestartDienst8.Enabled = True

					GroupBoxDienst8.Text = _serviceController.Status.ToString
				End If
			End If
		Next
' Shared exit for the success and error paths of this handler; the cursor reset here also covers a
' failed stop.
MyErrorWarning:
		Cursor.Current = Cursors.Default
		If GroupBoxDienst8.Text = "Dienst wird gestartet..." Then
			MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", 0 + 64, "Dienst neustarten")
		End If
	End Sub
	''' <summary>
	''' Same procedure as ButtonRestartDienst6_Click, for the service captioned by CheckBoxDienst9
	''' and the Dienst9 controls.
	''' </summary>
	Private Sub ButtonRestartDienst9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst9.Click
		'---------------------------------
		' Restart Service
		'---------------------------------
		Dim _serviceController As New ServiceController
		Dim serviceControllers() As ServiceController
		' Alle Dienste des Rechners (auch deaktivierte Dienste)auflisten
		serviceControllers = System.ServiceProcess.ServiceController.GetServices()
		Dim Z As Integer
		For Z = 0 To serviceControllers.Length - 1
			_serviceController = serviceControllers(Z)
			' Only a service whose display name equals CheckBoxDienst9's caption is acted on.
			If _serviceController.DisplayName = CheckBoxDienst9.Text Then
				If _serviceController.Status = ServiceControllerStatus.Running Or _
				_serviceController.Status = ServiceControllerStatus.Paused Or _
				_serviceController.Status = ServiceControllerStatus.PausePending Then
					If _serviceController.CanStop Then
						GroupBoxDienst9.Text = "Dienst wird beendet..."
						Cursor.Current = Cursors.WaitCursor

						On Error GoTo MyErrorWarning
						Dim laufendeAbhaengige As List(Of ServiceController) = LaufendeAbhaengigeDienste(_serviceController)
						_serviceController.Stop()
						' On timeout the Dienst9 pictures keep their previous state, because the
						' stopped state below is only set after this wait returns.
						_serviceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

						PictureBoxRunDienst9.Visible = False
						PictureBoxStoppDienst9.Visible = True
						PictureBoxPauseDienst9.Visible = False

						ButtonStartDienst9.Enabled = True
						ButtonStoppDienst9.Enabled = False
						ButtonRestartDienst9.Enabled = True

						GroupBoxDienst9.Text = "Dienst wird gestartet..."

						_serviceController.Start()
						' A start timeout leaves the stopped pictures and buttons for Dienst9
						' visible, and the caption on the start text for the label to detect.
						_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
						Cursor.Current = Cursors.Default

						PictureBoxRunDienst9.Visible = True
						PictureBoxStoppDienst9.Visible = False
						PictureBoxPauseDienst9.Visible = False

						ButtonStartDienst9.Enabled = False
						ButtonStoppDienst9.Enabled = True
						ButtonRestartDienst9.Enabled = True

						' "Running" here feeds the check in CheckBoxDienst9_Click.
						GroupBoxDienst9.Text = _serviceController.Status.ToString
						AbhaengigeDiensteStarten(laufendeAbhaengige)
					Else
						Cursor.Current = Cursors.Default
						MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
					End If
				Else
					' The handler is also armed before the stop above, as in the Dienst6 handler.
					On Error GoTo MyErrorWarning
					GroupBoxDienst9.Text = "Dienst wird gestartet..."
					Cursor.Current = Cursors.WaitCursor

					_serviceController.Start()
					_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
					Cursor.Current = Cursors.Default

					PictureBoxRunDienst9.Visible = True
					PictureBoxStoppDienst9.Visible = False
					PictureBoxPauseDienst9.Visible = False

					ButtonStartDienst9.Enabled = False
					ButtonStoppDienst9.Enabled = True
					ButtonRestartDienst9.Enabled = True

					GroupBoxDienst9.Text = _serviceController.Status.ToString
				End If
			End If
		Next
MyErrorWarning:
		Cursor.Current = Cursors.Default
		' True only when the failure came after the caption was switched to the start text, in
		' either branch.
		If GroupBoxDienst9.Text = "Dienst wird gestartet..." Then
			MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", 0 + 64, "Dienst neustarten")
		End If
	End Sub
	''' <summary>
	''' Same procedure as ButtonRestartDienst6_Click, for the service captioned by CheckBoxDienst10
	''' and the Dienst10 controls.
	''' </summary>
	Private Sub ButtonRestartDienst10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartDienst10.Click
		'---------------------------------
		' Restart Service
		'---------------------------------
		Dim _serviceController As New ServiceController
		Dim serviceControllers() As ServiceController
		' Alle Dienste des Rechners (auch deaktivierte Dienste)auflisten
		serviceControllers = System.ServiceProcess.ServiceController.GetServices()
		Dim Z As Integer
		For Z = 0 To serviceControllers.Length - 1
			_serviceController = serviceControllers(Z)
			' Matching is on the display name shown as CheckBoxDienst10's caption.
			If _serviceController.DisplayName = CheckBoxDienst10.Text Then
				If _serviceController.Status = ServiceControllerStatus.Running Or _
				_serviceController.Status = ServiceControllerStatus.Paused Or _
				_serviceController.Status = ServiceControllerStatus.PausePending Then
					If _serviceController.CanStop Then
						GroupBoxDienst10.Text = "Dienst wird beendet..."
						Cursor.Current = Cursors.WaitCursor

						On Error GoTo MyErrorWarning
						' The dependent list is taken before Stop, and reaches
						' AbhaengigeDiensteStarten only if both waits succeed.
						Dim laufendeAbhaengige As List(Of ServiceController) = LaufendeAbhaengigeDienste(_serviceController)
						_serviceController.Stop()
						_serviceController.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromMilliseconds(8000))

						PictureBoxRunDienst10.Visible = False
						PictureBoxStoppDienst10.Visible = True
						PictureBoxPauseDienst10.Visible = False

						ButtonStartDienst10.Enabled = True
						ButtonStoppDienst10.Enabled = False
						ButtonRestartDienst10.Enabled = True

						GroupBoxDienst10.Text = "Dienst wird gestartet..."

						_serviceController.Start()
						' Waits at most 8000 ms for Running; the whole restart can therefore block
						' the form for up to about 16 s, behind the wait cursor.
						_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
						Cursor.Current = Cursors.Default

						PictureBoxRunDienst10.Visible = True
						PictureBoxStoppDienst10.Visible = False
						PictureBoxPauseDienst10.Visible = False

						ButtonStartDienst10.Enabled = False
						ButtonStoppDienst10.Enabled = True
						ButtonRestartDienst10.Enabled = True

						' The status name written here is "Running" after a successful wait, which
						' is what CheckBoxDienst10_Click checks.
						GroupBoxDienst10.Text = _serviceController.Status.ToString
						AbhaengigeDiensteStarten(laufendeAbhaengige)
					Else
						Cursor.Current = Cursors.Default
						MsgBox("Dienst kann nicht beendet werden, weil Sie keine Berrechtigung haben den Dienst zu kontrollieren.", MsgBoxStyle.Information, "Dienst neustarten")
					End If
				Else
					' The handler is also armed before the stop above, as in the Dienst6 handler.
					On Error GoTo MyErrorWarning
					GroupBoxDienst10.Text = "Dienst wird gestartet..."
					Cursor.Current = Cursors.WaitCursor

					_serviceController.Start()
					_serviceController.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(8000))
					Cursor.Current = Cursors.Default

					PictureBoxRunDienst10.Visible = True
					PictureBoxStoppDienst10.Visible = False
					PictureBoxPauseDienst10.Visible = False

					ButtonStartDienst10.Enabled = False
					ButtonStoppDienst10.Enabled = True
					ButtonRestartDienst10.Enabled = True

					GroupBoxDienst10.Text = _serviceController.Status.ToString
				End If
			End If
		Next
MyErrorWarning:
		Cursor.Current = Cursors.Default
		' A failure during the stop leaves the caption on the stop text, so only start failures
		' reach this message.
		If GroupBoxDienst10.Text = "Dienst wird gestartet..." Then
			MsgBox("Dienst kann nicht gestartet werden, weil Dienst deaktiviert ist.", 0 + 64, "Dienst neustarten")
		End If
	End Sub

	''' <summary>
	''' Saves the monitoring flag for service 1 into slot 0 of sFileAppSet. The flag can stay True
	''' only while GroupBoxDienst1 reads "Running". With the default AutoCheck, Checked already
	''' holds the toggled value when Click is raised.
	''' </summary>
	Private Sub CheckBoxDienst1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst1.Click
		Dim sMSG As String
		' When the settings file is missing, nothing is saved and no picture changes; only the
		' path is reported.
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			' "Running" is the status name the restart handlers write into the caption. Any other
			' caption, including the progress texts shown during a restart, counts as not running.
			If GroupBoxDienst1.Text = "Running" Then 'Aktiviert
				' Text_Save receives Boolean.ToString, "True" or "False", and the slot index,
				' which is the service number minus one: service 1 uses 0 and service 10 uses 9.
				Text_Save(CheckBoxDienst1.Checked.ToString, sFileAppSet, 0)
				' While the service runs, a checked box shows the OK picture and an unchecked box
				' shows the cancel picture.
				If CheckBoxDienst1.Checked = True Then
					PictureDienst_1OK.Visible = True
					PictureWarningDienst1.Visible = False
					PictureCancelDienst1.Visible = False
				Else
					PictureDienst_1OK.Visible = False
					PictureWarningDienst1.Visible = False
					PictureCancelDienst1.Visible = True
				End If
			Else
				' Monitoring cannot be switched on for a service that is not running. A checked
				' box is forced back to unchecked, with an explanation, before anything is saved.
				If CheckBoxDienst1.Checked = True Then
					CheckBoxDienst1.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				' Runs after the forced uncheck, so the saved value reflects that uncheck rather
				' than the click that tried to enable monitoring.
				Text_Save(CheckBoxDienst1.Checked.ToString, sFileAppSet, 0)
				' For a service that is not running, a checked box would show the warning picture;
				' an unchecked box shows the cancel picture.
				If CheckBoxDienst1.Checked = True Then
					PictureDienst_1OK.Visible = False
					PictureWarningDienst1.Visible = True
					PictureCancelDienst1.Visible = False
				Else
					PictureDienst_1OK.Visible = False
					PictureWarningDienst1.Visible = False
					PictureCancelDienst1.Visible = True
				End If
			End If
		Else
			' 0 + 64 is the Information style. The message names the full sFileAppSet path
			' followed by the missing-file note.
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 2: its flag goes to slot 1 and depends on
	''' GroupBoxDienst2 reading "Running".
	''' </summary>
	Private Sub CheckBoxDienst2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst2.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			' The caption comparison is exact, so a progress text left after a failed restart
			' counts as not running.
			If GroupBoxDienst2.Text = "Running" Then 'Aktiviert
				' Slot 1 is service 2's entry, one less than its number.
				Text_Save(CheckBoxDienst2.Checked.ToString, sFileAppSet, 1)
				If CheckBoxDienst2.Checked = True Then
					PictureDienst_2OK.Visible = True
					PictureWarningDienst2.Visible = False
					PictureCancelDienst2.Visible = False
				Else
					PictureDienst_2OK.Visible = False
					PictureWarningDienst2.Visible = False
					PictureCancelDienst2.Visible = True
				End If
			Else
				' Forces the box off before saving, so enabling monitoring for a non-running
				' service 2 cannot reach the file.
				If CheckBoxDienst2.Checked = True Then
					CheckBoxDienst2.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst2.Checked.ToString, sFileAppSet, 1)
				If CheckBoxDienst2.Checked = True Then
					PictureDienst_2OK.Visible = False
					PictureWarningDienst2.Visible = True
					PictureCancelDienst2.Visible = False
				Else
					PictureDienst_2OK.Visible = False
					PictureWarningDienst2.Visible = False
					PictureCancelDienst2.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 3, with slot 2 and GroupBoxDienst3.
	''' </summary>
	Private Sub CheckBoxDienst3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst3.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst3.Text = "Running" Then 'Aktiviert
				' Slot 2 equals service number 3 minus one.
				Text_Save(CheckBoxDienst3.Checked.ToString, sFileAppSet, 2)
				If CheckBoxDienst3.Checked = True Then
					PictureDienst_3OK.Visible = True
					PictureWarningDienst3.Visible = False
					PictureCancelDienst3.Visible = False
				Else
					PictureDienst_3OK.Visible = False
					PictureWarningDienst3.Visible = False
					PictureCancelDienst3.Visible = True
				End If
			Else
				' As for the other services, the uncheck happens before Text_Save, so the write
				' below sees the corrected value.
				If CheckBoxDienst3.Checked = True Then
					CheckBoxDienst3.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst3.Checked.ToString, sFileAppSet, 2)
				If CheckBoxDienst3.Checked = True Then
					PictureDienst_3OK.Visible = False
					PictureWarningDienst3.Visible = True
					PictureCancelDienst3.Visible = False
				Else
					PictureDienst_3OK.Visible = False
					PictureWarningDienst3.Visible = False
					PictureCancelDienst3.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 4, with slot 3 and GroupBoxDienst4.
	''' </summary>
	Private Sub CheckBoxDienst4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst4.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst4.Text = "Running" Then 'Aktiviert
				' Service 4 writes slot 3.
				Text_Save(CheckBoxDienst4.Checked.ToString, sFileAppSet, 3)
				If CheckBoxDienst4.Checked = True Then
					PictureDienst_4OK.Visible = True
					PictureWarningDienst4.Visible = False
					PictureCancelDienst4.Visible = False
				Else
					PictureDienst_4OK.Visible = False
					PictureWarningDienst4.Visible = False
					PictureCancelDienst4.Visible = True
				End If
			Else
				' A non-running service 4 cannot be set to monitored; the box is reset and the
				' user told why.
				If CheckBoxDienst4.Checked = True Then
					CheckBoxDienst4.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst4.Checked.ToString, sFileAppSet, 3)
				If CheckBoxDienst4.Checked = True Then
					PictureDienst_4OK.Visible = False
					PictureWarningDienst4.Visible = True
					PictureCancelDienst4.Visible = False
				Else
					PictureDienst_4OK.Visible = False
					PictureWarningDienst4.Visible = False
					PictureCancelDienst4.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 5, with slot 4 and GroupBoxDienst5.
	''' </summary>
	Private Sub CheckBoxDienst5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst5.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst5.Text = "Running" Then 'Aktiviert
				' Service 5 writes slot 4.
				Text_Save(CheckBoxDienst5.Checked.ToString, sFileAppSet, 4)
				If CheckBoxDienst5.Checked = True Then
					PictureDienst_5OK.Visible = True
					PictureWarningDienst5.Visible = False
					PictureCancelDienst5.Visible = False
				Else
					PictureDienst_5OK.Visible = False
					PictureWarningDienst5.Visible = False
					PictureCancelDienst5.Visible = True
				End If
			Else
				If CheckBoxDienst5.Checked = True Then
					CheckBoxDienst5.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst5.Checked.ToString, sFileAppSet, 4)
				If CheckBoxDienst5.Checked = True Then
					PictureDienst_5OK.Visible = False
					PictureWarningDienst5.Visible = True
					PictureCancelDienst5.Visible = False
				Else
					PictureDienst_5OK.Visible = False
					PictureWarningDienst5.Visible = False
					PictureCancelDienst5.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 6. This is the first service whose caption
	''' the restart handlers in this class also write.
	''' </summary>
	Private Sub CheckBoxDienst6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst6.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			' ButtonRestartDienst6_Click sets this caption to "Running" after a successful
			' restart, which enables this branch.
			If GroupBoxDienst6.Text = "Running" Then 'Aktiviert
				' Service 6 writes slot 5.
				Text_Save(CheckBoxDienst6.Checked.ToString, sFileAppSet, 5)
				If CheckBoxDienst6.Checked = True Then
					PictureDienst_6OK.Visible = True
					PictureWarningDienst6.Visible = False
					PictureCancelDienst6.Visible = False
				Else
					PictureDienst_6OK.Visible = False
					PictureWarningDienst6.Visible = False
					PictureCancelDienst6.Visible = True
				End If
			Else
				' After a restart that failed at the start step, the caption holds the start text,
				' so monitoring stays off here.
				If CheckBoxDienst6.Checked = True Then
					CheckBoxDienst6.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst6.Checked.ToString, sFileAppSet, 5)
				If CheckBoxDienst6.Checked = True Then
					PictureDienst_6OK.Visible = False
					PictureWarningDienst6.Visible = True
					PictureCancelDienst6.Visible = False
				Else
					PictureDienst_6OK.Visible = False
					PictureWarningDienst6.Visible = False
					PictureCancelDienst6.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub

	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 7, with slot 6 and GroupBoxDienst7, whose
	''' caption ButtonRestartDienst7_Click writes.
	''' </summary>
	Private Sub CheckBoxDienst7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst7.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst7.Text = "Running" Then 'Aktiviert
				' Service 7 writes slot 6.
				Text_Save(CheckBoxDienst7.Checked.ToString, sFileAppSet, 6)
				If CheckBoxDienst7.Checked = True Then
					PictureDienst_7OK.Visible = True
					PictureWarningDienst7.Visible = False
					PictureCancelDienst7.Visible = False
				Else
					PictureDienst_7OK.Visible = False
					PictureWarningDienst7.Visible = False
					PictureCancelDienst7.Visible = True
				End If
			Else
				If CheckBoxDienst7.Checked = True Then
					CheckBoxDienst7.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst7.Checked.ToString, sFileAppSet, 6)
				If CheckBoxDienst7.Checked = True Then
					PictureDienst_7OK.Visible = False
					PictureWarningDienst7.Visible = True
					PictureCancelDienst7.Visible = False
				Else
					PictureDienst_7OK.Visible = False
					PictureWarningDienst7.Visible = False
					PictureCancelDienst7.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub

	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 8, with slot 7 and GroupBoxDienst8, whose
	''' caption ButtonRestartDienst8_Click writes.
	''' </summary>
	Private Sub CheckBoxDienst8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst8.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst8.Text = "Running" Then 'Aktiviert
				' Service 8 writes slot 7.
				Text_Save(CheckBoxDienst8.Checked.ToString, sFileAppSet, 7)
				If CheckBoxDienst8.Checked = True Then
					PictureDienst_8OK.Visible = True
					PictureWarningDienst8.Visible = False
					PictureCancelDienst8.Visible = False
				Else
					PictureDienst_8OK.Visible = False
					PictureWarningDienst8.Visible = False
					PictureCancelDienst8.Visible = True
				End If
			Else
				If CheckBoxDienst8.Checked = True Then
					CheckBoxDienst8.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst8.Checked.ToString, sFileAppSet, 7)
				If CheckBoxDienst8.Checked = True Then
					PictureDienst_8OK.Visible = False
					PictureWarningDienst8.Visible = True
					PictureCancelDienst8.Visible = False
				Else
					PictureDienst_8OK.Visible = False
					PictureWarningDienst8.Visible = False
					PictureCancelDienst8.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub

	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 9, with slot 8 and GroupBoxDienst9, whose
	''' caption ButtonRestartDienst9_Click writes.
	''' </summary>
	Private Sub CheckBoxDienst9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst9.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst9.Text = "Running" Then 'Aktiviert
				' Service 9 writes slot 8.
				Text_Save(CheckBoxDienst9.Checked.ToString, sFileAppSet, 8)
				If CheckBoxDienst9.Checked = True Then
					PictureDienst_9OK.Visible = True
					PictureWarningDienst9.Visible = False
					PictureCancelDienst9.Visible = False
				Else
					PictureDienst_9OK.Visible = False
					PictureWarningDienst9.Visible = False
					PictureCancelDienst9.Visible = True
				End If
			Else
				If CheckBoxDienst9.Checked = True Then
					CheckBoxDienst9.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst9.Checked.ToString, sFileAppSet, 8)
				If CheckBoxDienst9.Checked = True Then
					PictureDienst_9OK.Visible = False
					PictureWarningDienst9.Visible = True
					PictureCancelDienst9.Visible = False
				Else
					PictureDienst_9OK.Visible = False
					PictureWarningDienst9.Visible = False
					PictureCancelDienst9.Visible = True
				End If
			End If
		Else
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub

	''' <summary>
	''' Same rules as CheckBoxDienst1_Click, for service 10, the last slot. It reads
	''' GroupBoxDienst10, whose caption ButtonRestartDienst10_Click writes.
	''' </summary>
	Private Sub CheckBoxDienst10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst10.Click
		Dim sMSG As String
		If System.IO.File.Exists(sFileAppSet) = True Then 'Wenn Überwachungsdatei existiert
			If GroupBoxDienst10.Text = "Running" Then 'Aktiviert
				' Service 10 writes slot 9, the highest index used by these handlers.
				Text_Save(CheckBoxDienst10.Checked.ToString, sFileAppSet, 9)
				If CheckBoxDienst10.Checked = True Then
					PictureDienst_10OK.Visible = True
					PictureWarningDienst10.Visible = False
					PictureCancelDienst10.Visible = False
				Else
					PictureDienst_10OK.Visible = False
					PictureWarningDienst10.Visible = False
					PictureCancelDienst10.Visible = True
				End If
			Else
				' The box is reset before saving, so a non-running service 10 is recorded as not
				' monitored.
				If CheckBoxDienst10.Checked = True Then
					CheckBoxDienst10.Checked = False
					sMSG = "Da der Dienst nicht ausgeführt wird können Sie die Überwachung für diesen Dienst nicht aktivieren."
					MsgBox(sMSG, 0 + 64, "Überwachung aktivieren")
				End If
				Text_Save(CheckBoxDienst10.Checked.ToString, sFileAppSet, 9)
				If CheckBoxDienst10.Checked = True Then
					PictureDienst_10OK.Visible = False
					PictureWarningDienst10.Visible = True
					PictureCancelDienst10.Visible = False
				Else
					PictureDienst_10OK.Visible = False
					PictureWarningDienst10.Visible = False
					PictureCancelDienst10.Visible = True
				End If
			End If
		Else
			' Reached only when sFileAppSet does not exist. The box keeps its toggled state, but
			' no value is written and no picture changes.
			MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", 0 + 64)
		End If
	End Sub
End Class
