' Part of the frmMonitoring form that handles CheckBoxDienst5's CheckedChanged event; the handler
' body runs no statements.
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports System.Management
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    Private Sub CheckBoxDienst5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst5.CheckedChanged


    End Sub
End Class
