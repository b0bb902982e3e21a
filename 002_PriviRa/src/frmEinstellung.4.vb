' Backs a settings form whose caller is recorded as a form name in Label1.Text. The form hides its
' close command through the Win32 system menu on every activation and syncs its buttons to the
' Windows service with display name "PriviRaWebService". The main checkbox writes the monitoring
' flag to sFileAppSet, appends a semicolon-separated entry to sFileLogSet and reloads frmLog's
' list. The seven weekday checkboxes are enabled only while that main box is checked.
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports System.IO
Imports System.Security.Principal
Imports System
Imports System.Text.RegularExpressions

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'Dies sorgt dafür, dass die Close-Funktion deaktiviert ist:
    Public Function NoFormCloseButton(ByVal iHWND As Int32) As Int32
        Dim iHMenu As Int32
        Dim iResult As Int32

        ' Passing 0 as bRevert returns the handle of the window's current menu rather than
        ' resetting it; the entry named by iPOSITION is then removed, and the RemoveMenu result is
        ' returned unchanged.
        iHMenu = GetSystemMenu(iHWND, 0)
        iResult = RemoveMenu(iHMenu, iPOSITION, 0)

        Return iResult
    End Function

    Private Function CheckEMail(ByVal mail As String) As Boolean
        Dim prüfen As Regex

        prüfen = New Regex("^[\w\.\-]+@([\w\-]+\.)*[\w\-]{2,63}\.[a-zA-Z]{2,4}$")
        If Not prüfen.IsMatch(mail) Then
            Return (False)
        End If
        Return (True)

    End Function


    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click

        End
    End Sub

    Private Sub ZurückToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZurückToolStripMenuItem.Click

        ' Only "frmMonitoring" and "frmDienste" reopen a form and close this one. Any other value
        ' leaves this form open, while frmHelp is closed in every case.
        If Label1.Text = "frmMonitoring" Then
            frmMonitoring.Show()
            Me.Close()

        End If

        If Label1.Text = "frmDienste" Then
            frmDienste.Show()
            Me.Close()

        End If

        frmHelp.Close()
    End Sub


    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        Dim LText As String

        If IO.File.Exists(sFileAppSet) Then
            ' The checkbox state is stored as the text "True" or "False".
            Call Text_Save(CheckBox1.Checked.ToString, sFileAppSet, 10)
            If CheckBox1.Checked Then
                ' Entry format is timestamp;category;message, the same shape as the deactivation
                ' entry below.
                LText = DateTime.Now & ";" & "Überwachung" & ";" & "Überwachung" & " wurde für alle Objekte " & "aktiviert."
                Call SaveLogFile(sFileLogSet, LText)
                ' The log list is reread from the file, so its count label reflects the entry just
                ' written.
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

                MoCheck.Enabled = True
                DiCheck.Enabled = True
                MiCheck.Enabled = True
                DoCheck.Enabled = True
                FrCheck.Enabled = True
                SaCheck.Enabled = True
                SoCheck.Enabled = True
            Else
                LText = DateTime.Now & ";" & "Überwachung" & ";" & "Überwachung" & " wurde für alle Objekte " & "deaktiviert."
                Call SaveLogFile(sFileLogSet, LText)
                Call ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString

                MoCheck.Enabled = False
                DiCheck.Enabled = False
                MiCheck.Enabled = False
                DoCheck.Enabled = False
                FrCheck.Enabled = False
                SaCheck.Enabled = False
                SoCheck.Enabled = False
            End If
        Else
            MsgBox(sFileAppSet & vbNewLine & "nicht vorhanden!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub frmEinstellung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Repeated on each activation, not only at load.
        Me.NoFormCloseButton(Me.Handle.ToInt32)

        Dim sc As New ServiceProcess.ServiceController
        ' The Else branch runs for every non-matching service, setting the "not installed" state.
        ' A match overwrites it and leaves the loop, so the final state comes from the service if
        ' present.
        For Each sc In ServiceProcess.ServiceController.GetServices()
            If sc.DisplayName = "PriviRaWebService" Then

                Button20.Enabled = False
                Button21.Enabled = True

                Label23.Text = sc.Status.ToString

                ' Statuses other than Running, Paused and Stopped leave Button17 to Button19 as
                ' they were. LinkLabel1 is only ever enabled here.
                If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    Button17.Enabled = False
                    Button18.Enabled = True
                    Button19.Enabled = True
                    LinkLabel1.Enabled = True
                End If


                If sc.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                    Button17.Enabled = True
                    Button18.Enabled = False
                    Button19.Enabled = True
                End If


                If sc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    Button17.Enabled = True
                    Button18.Enabled = False
                    Button19.Enabled = False
                End If
                Exit For
            Else
                Button20.Enabled = True
                Button21.Enabled = False
                Button17.Enabled = False
                Button18.Enabled = False
                Button19.Enabled = False
                Label23.Text = "Nicht installiert"
            End If
        Next sc

        ' Reapplies the weekday enabling from the checkbox without writing the settings file or
        ' log.
        If CheckBox1.Checked Then

            MoCheck.Enabled = True
            DiCheck.Enabled = True
            MiCheck.Enabled = True
            DoCheck.Enabled = True
            FrCheck.Enabled = True
            SaCheck.Enabled = True
            SoCheck.Enabled = True
        Else

            MoCheck.Enabled = False
            DiCheck.Enabled = False
            MiCheck.Enabled = False
            DoCheck.Enabled = False
            FrCheck.Enabled = False
            SaCheck.Enabled = False
            SoCheck.Enabled = False
        End If

    End Sub

End Class
