Imports System
Imports System.Management
Imports System.ServiceProcess
Imports System.Security.Principal
Imports System.Net.Sockets
Imports microsoft.win32
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.DirectoryServices

Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "
#End Region

End Class
