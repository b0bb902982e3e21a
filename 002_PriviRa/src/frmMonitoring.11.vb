' Adds to the form a handler for CheckBoxDienst1's CheckedChanged event; its body is empty, so
' toggling the box runs no code here.
Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

#Region "Felder"

#End Region


#Region "Eigenschaften"

#End Region


#Region "Methoden"

    Private Sub CheckBoxDienst1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst1.CheckedChanged
    End Sub


#End Region

End Class
