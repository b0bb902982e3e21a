' Extends the frmMonitoring form with a handler bound to CheckBoxDienst9's CheckedChanged event,
' which does nothing when the box is ticked or cleared.
Imports ADS = System.DirectoryServices.ActiveDirectory
Imports DS = System.DirectoryServices
Imports Net = System.Net.NetworkInformation
Imports WMI = System.Management
Imports SP = System.ServiceProcess
Imports PriviRa.SelviDor


Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause fires this on every toggle, but the empty body changes no state.
    ''' </summary>
    Private Sub CheckBoxDienst9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDienst9.CheckedChanged

    End Sub
End Class
