' Partial form code that connects CheckBoxDienst3's check-state changes, in either direction, to a
' handler whose body is empty.
Imports updatecheck
Imports System.Net.Mail

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    Private Sub CheckBoxDienst3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst3.CheckedChanged
    End Sub
End Class
