' Declares the designer half of a settings form: the disposal override, the control and component
' fields that the form's layout wires up, a few public string fields and constants, and two user32
' window-menu functions. Dispose releases the designer's component container before the base form
' disposes its child controls. The controls are declared WithEvents so that Handles clauses on
' methods of the class can attach to their events. The Imports bring the shared members of
' Environment and Registry into unqualified scope for this file, which affects how the name
' MachineName is looked up below.
Imports System.Net.Mail
Imports System
Imports System.Threading
Imports System.ServiceProcess
Imports System.Environment
Imports Microsoft.Win32.Registry
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEinstellung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed path (disposing True, reached through Dispose()) touches the container.
        ' On the finalizer path disposing is False and other managed objects may already be
        ' finalized, so they are left alone. The Nothing check covers a form that never assigned a
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it, such as a
            ' Timer or ToolTip constructed with components as its container, so their ticks and
            ' hooks stop before the form goes away.
            components.Dispose()
        End If
        ' Called last and on both paths so the base Form still disposes its child controls and
        ' window handle; skipping it would leave them undisposed.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents. Friend lets other classes in the same assembly
    ''' reach the controls, and WithEvents makes reassigning a field detach Handles-bound handlers
    ''' from the old instance and attach them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZurückToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers may touch these controls
    ''' directly, but the form cannot respond while a handler runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Setting Value outside the Minimum to Maximum range throws ArgumentOutOfRangeException, so
    ''' any code stepping this bar must clamp it: with Maximum 100, a step of 10 from 95 must stop
    ''' at 100.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A TabPage belongs to whichever TabControl's TabPages collection it is added to, not to the
    ''' order of these field declarations, so TabControl1 and TabControl3 each show only their own
    ''' pages.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxForm As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAbsender As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBetreff As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNachrichtentext As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox values are always strings, so a port or timeout entered as "25" must be parsed
    ''' before numeric use, and empty or non-numeric text has to be handled at that point.
    ''' </summary>
    Friend WithEvents TextBoxPort As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailserver As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBoxTimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip is a component, not a control; it shows text for a control only after SetToolTip has
    ''' been called for that control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 when nothing is chosen, so code that reads
    ''' ComboBoxPriority or the numbered combo boxes must treat -1 as no choice and not as the first
    ''' item.
    ''' </summary>
    Friend WithEvents ComboBoxPriority As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListBox SelectedIndex is -1 when nothing is selected, and SelectedItem is then Nothing. The
    ''' labels below are plain Labels that show only what code assigns to their Text.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents LabelCount As System.Windows.Forms.Label
    Friend WithEvents LabelSelectIndex As System.Windows.Forms.Label
    Friend WithEvents LabelSelectText As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    ''' <summary>
    ''' The alarmtext fields are ordinary TextBoxes grouped only by their numeric name suffixes, and
    ''' the sets are not complete for every group. Nothing in the declarations maps a suffix to a
    ''' position, so code that reads them by number must name each field explicitly.
    ''' </summary>
    Friend WithEvents TextBox_alarmtext_email_dienst_deaktiv_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_dienst_deaktiv_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_dienst_beendet_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_dienst_beendet_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_dienst_beendet_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_dienst_beendet_1 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_datei_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_datei_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_Netzwerk_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_Netzwerk_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_Netzwerk_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_Netzwerk_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_Netzwerk_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents PictureBox_demoversion As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents NachUpdatesSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_dienst_restart_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_dienst_restart_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_dienst_restart_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_dienst_restart_1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The seven day check boxes are independent CheckBoxes, not a radio group. Any combination can
    ''' be checked at once, including none or all seven, so code that reads them has to handle the
    ''' case where all of them are unchecked.
    ''' </summary>
    Friend WithEvents SoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SaCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FrCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MiCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DiCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MoCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxWebserverEx As System.Windows.Forms.CheckBox
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like Timer1 and Timer2, this timer does nothing until Enabled is True or Start is called.
    ''' Interval is in milliseconds, so 1000 gives one Tick per second.
    ''' </summary>
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TextBox_alarmtext_email_CPU_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_CPU_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_CPU_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_alarmtext_email_CPU_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents RALNONO2TaskmanagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button58 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Tick is delivered through the message loop, so a handler that is still running is not
    ''' re-entered; the next Tick waits until the UI thread is free.
    ''' </summary>
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BugReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents FAQPriviRa2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelWerbung2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' LinkLabel only raises LinkClicked and opens nothing by itself, so any navigation is up to
    ''' the handler.
    ''' </summary>
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Button62 As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedPath is meaningful only when ShowDialog returns DialogResult.OK; on Cancel it keeps
    ''' its previous value.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button64 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public fields, so other forms can read and set them directly. They start as Nothing, not as
    ''' an empty string, until something assigns them.
    ''' </summary>
    Public Rechnername As String
    ''' <summary>
    ''' Inside this class, an unqualified MachineName resolves to this constant and not to
    ''' Environment.MachineName from Imports System.Environment, because members of the class take
    ''' precedence over imported names. "." is the conventional local-computer name for
    ''' ServiceController and WMI management scopes.
    ''' </summary>
    Private Const MachineName As String = "."
    ''' <summary>
    ''' Non-ASCII letters such as ä are legal in VB identifiers, so callers must spell the field
    ''' exactly as declared.
    ''' </summary>
    Public label_empfänger As String

    ''' <summary>
    ''' Const members are implicitly Shared, so these can be reached as frmEinstellung.iPOSITION and
    ''' frmEinstellung.iFLAGS without an instance. Both are Integer, matching the Integer parameters
    ''' of the RemoveMenu declaration below.
    ''' </summary>
    Public Const iPOSITION As Integer = &HF060
    Public Const iFLAGS As Integer = &H0

    ''' <summary>
    ''' The web server settings config_setting.ini, which Button16 writes and then copies to
    ''' config.ini.
    ''' </summary>
    Dim ini As New IniReader(sFileIni_setting)

    ''' <summary>
    ''' Declare statements are implicitly Shared and bind to user32 on the first call. With bRevert
    ''' zero, GetSystemMenu returns a handle to the window menu of hwnd that can be modified. With
    ''' bRevert nonzero, it resets that menu to the default and returns zero.
    ''' </summary>
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    ''' <summary>
    ''' RemoveMenu deletes the item that nPosition identifies, as interpreted under wFlags, from
    ''' hMenu. It returns nonzero on success and zero on failure, and the item stays removed until
    ''' the menu is reset through GetSystemMenu with bRevert nonzero.
    ''' </summary>
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer

End Class
