' Adds to the monitoring form a handler bound through Handles to the CheckedChanged event of
' CheckBoxDienst2.
#Region "Imports"
Option Explicit On
Option Strict On

Imports System.Net.Mail
Imports System.Management
Imports System.ServiceProcess
Imports System.DirectoryServices
#End Region

Partial Public Class frmMonitoring
  Inherits System.Windows.Forms.Form


#Region "Dienst2 Überwachung aktivieren/deaktivieren"

  ''' <summary>
  ''' Fires whenever Checked changes, including changes made from code, and leaves all form state as
  ''' it was.
  ''' </summary>
  Private Sub CheckBoxDienst2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst2.CheckedChanged

  End Sub

#End Region


End Class
