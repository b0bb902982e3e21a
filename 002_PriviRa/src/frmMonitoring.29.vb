' Adds to the partial frmMonitoring form a handler for CheckBoxDienst10's CheckedChanged event.
Imports Microsoft.Win32
Imports System.Windows.Forms.Form
Imports System.Management
Imports System.Drawing.Imaging
Imports System.DirectoryServices
Imports System.ServiceProcess
Imports updatecheck

Partial Public Class frmMonitoring
  Inherits System.Windows.Forms.Form

#Region " EVENTS "

  ''' <summary>
  ''' The body is empty, so toggling this box runs no code from this handler.
  ''' </summary>
  Private Sub CheckBoxDienst10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst10.CheckedChanged
  End Sub

#End Region

End Class
