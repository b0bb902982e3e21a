' Adds to the monitoring form a handler for CheckBoxDienst4, under strict typing without type
' inference.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs on each check or uncheck, and its empty body does nothing when the box is toggled.
  ''' </summary>
  Private Sub CheckBoxDienst4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst4.CheckedChanged

  End Sub
End Class
