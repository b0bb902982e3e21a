' Adds to the monitoring form's services tab a handler for the CheckedChanged event of
' CheckBoxDienst6, and this handler does no work.
Imports System.ServiceProcess.ServiceController
Imports System.Math

Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form


#Region "tab services"

#Region "checkboxes"


    ''' <summary>
    ''' The Handles clause makes this run each time the box is checked or unchecked.
    ''' </summary>
    Private Sub CheckBoxDienst6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst6.CheckedChanged


    End Sub


#End Region

#Region "key press (KeyDown)"



#End Region

#End Region

#Region "services helper methods"



#End Region

End Class
