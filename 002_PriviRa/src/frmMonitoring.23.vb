Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to CheckBoxDienst7's Checked state, whether the user or code makes it.
    ''' </summary>
    Private Sub CheckBoxDienst7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst7.CheckedChanged

    End Sub


End Class
