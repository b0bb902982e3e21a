' Adds a handler to the frmMonitoring form for CheckBoxDienst8's CheckedChanged event; the
' handler's body runs no statements.
#Region "Imports"

Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Net.Mime
Imports System.Management
Imports SystemHelper
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.DirectoryServices
#End Region

Partial Public Class frmMonitoring
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The Handles clause attaches this method through the WithEvents field, so no AddHandler call
	''' is needed.
	''' </summary>
	Private Sub CheckBoxDienst8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDienst8.CheckedChanged
	End Sub

End Class
