' Adds more control fields, the local machine name and shutdown handling to the monitoring main
' window. The constructor builds the controls and then sets up the background worker bw, so its
' work, progress and completion handlers are connected before any code can start it. Both the
' Button4 handler and the FormClosed handler end the whole process with End. The FormClosed
' handler does so only when no other visible form remains.
Imports System.ServiceProcess
Imports System.Threading
Imports Microsoft.Win32
Imports System.Management
Imports System
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports Microsoft.VisualBasic
Imports System.ComponentModel 'background worker



Partial Public Class frmMonitoring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls and timers are declared WithEvents so that Handles clauses in the class can
    ''' bind to their events. A field that is still Nothing has no events bound.
    ''' </summary>
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents ACS2TaskmanagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriviRa2HandbuchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BugReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label_mac As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Timer13 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents FAQPriviRa2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ACSynchro2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelWerbung2 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelWerbung3 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Button28 As System.Windows.Forms.Button

    ''' <summary>
    ''' The field initializer reads the machine name once, before the constructor body runs. If the
    ''' computer is renamed while the program runs, this value does not change.
    ''' </summary>
    Public Rechnername As String = Environment.MachineName

    ''' <summary>
    ''' InitializeComponent must run first, because everything after it may rely on the controls
    ''' already existing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()



        'Background Worker
        bw.WorkerReportsProgress = True
        ' Without these two flags, calling ReportProgress or CancelAsync on bw throws an
        ' InvalidOperationException.
        bw.WorkerSupportsCancellation = True
        'Hinzufügen Event-Handler	
        AddHandler bw.DoWork, AddressOf BackgroundWorker1_DoWork
        ' These handlers are attached once for each form instance. Attaching them a second time
        ' would make each handler run twice for every event.
        AddHandler bw.ProgressChanged, AddressOf BackgroundWorker1_ProgressChanged
        AddHandler bw.RunWorkerCompleted, AddressOf BackgroundWorker1_RunWorkerCompleted


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' End stops the process at once. It runs no further Visual Basic code, so Dispose, Finalize
    ''' and the closing events of other forms are not called.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        End
    End Sub

    ''' <summary>
    ''' Closing the main window ends the program as Beenden does, unless it closes itself after
    ''' showing another window (Einstellung, Log, ...).
    ''' </summary>
    Private Sub frmMonitoring_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Hidden forms do not keep the program alive. For example, if the only other form left is
        ' hidden, the loop finds no visible form and End runs. If a visible Log window is still
        ' open, the handler returns and the program keeps running.
        For Each frm As Form In Application.OpenForms
            If frm IsNot Me AndAlso frm.Visible Then Exit Sub
        Next
        End
    End Sub
End Class
