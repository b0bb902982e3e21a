Imports updatecheck
Imports System.IO
Imports System.Drawing.SystemIcons
Public Class frmUpdate
    ''' <summary>
    ''' Settings object whose LoadAppSettings result decides, at the end of frmUpdate_Load, whether
    ''' its proxy values replace the ones read from the settings file.
    ''' </summary>
    Private appsettings As New ApplicationSettings
    ''' <summary>
    ''' Command identifier that RemoveMenu removes from the window's system menu.
    ''' </summary>
    Public Const iPOSITION = &HF060
    ''' <summary>
    ''' A flag value of 0 makes RemoveMenu treat iPOSITION as a command identifier rather than as a
    ''' zero-based menu index.
    ''' </summary>
    Public Const iFLAGS = 0
    Declare Function GetSystemMenu Lib "user32" _
    (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Declare Function RemoveMenu Lib "user32" _
    (ByVal hMenu As Integer, ByVal nPosition As Integer, _
    ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' Gets the window's system menu with bRevert 0 and removes the iPOSITION entry from it,
    ''' returning RemoveMenu's nonzero-on-success result.
    ''' </summary>
    Public Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMenu As Integer
        iHMenu = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMenu, iPOSITION, iFLAGS)

    End Function
    ''' <summary>
    ''' Activated fires each time the form regains focus, so removal is retried repeatedly; once the
    ''' entry is gone, later RemoveMenu calls simply fail and the result is ignored.
    ''' </summary>
    Private Sub frmUpdate_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start in the short layout; Button1_Click switches between this height and 273.
        Me.Height = 141
        Button1.Text = "Mit Proxy?"
        'declarations
        Dim sPasswort As String
        'read file lesen
        Dim FILE_NAME2 As String = sFileAppSet
        ' The settings file is positional: the proxy values are found only by counting lines, so
        ' inserting or removing a line earlier in the file shifts every value read below.
        Dim objReader2 As New System.IO.StreamReader(FILE_NAME2)

        Dim row0, row1, row2, row3, row4, row5, row6, row7, row8, row9, row10, row11, row12, row13, row14, row15, row16, row17, row18, row19, row20, row21, row22, row23, row24, row25, row26, row27, row28, row29, row30, row31, row32, row33, row34, row35, row36, row37, row38, row39, row40, row41, row42, row43, row44, row45, row46, row47, row48, row49, row50 As String
        Dim row51 As Integer
        Dim useProxy As Boolean
        Dim ProxyServer, ProxyUser, ProxyPasswd As String
        row0 = objReader2.ReadLine
        row1 = objReader2.ReadLine
        row2 = objReader2.ReadLine
        row3 = objReader2.ReadLine
        row4 = objReader2.ReadLine
        row5 = objReader2.ReadLine
        row6 = objReader2.ReadLine
        row7 = objReader2.ReadLine
        row8 = objReader2.ReadLine
        row9 = objReader2.ReadLine
        row10 = objReader2.ReadLine
        row11 = objReader2.ReadLine
        row12 = objReader2.ReadLine
        row13 = objReader2.ReadLine
        row14 = objReader2.ReadLine
        row15 = objReader2.ReadLine
        row16 = objReader2.ReadLine
        row17 = objReader2.ReadLine
        row18 = objReader2.ReadLine
        row19 = objReader2.ReadLine
        row20 = objReader2.ReadLine
        row21 = objReader2.ReadLine
        row22 = objReader2.ReadLine
        row23 = objReader2.ReadLine
        row24 = objReader2.ReadLine
        row25 = objReader2.ReadLine
        row26 = objReader2.ReadLine
        row27 = objReader2.ReadLine
        row28 = objReader2.ReadLine
        row29 = objReader2.ReadLine
        row30 = objReader2.ReadLine
        row31 = objReader2.ReadLine
        row32 = objReader2.ReadLine
        row33 = objReader2.ReadLine
        row34 = objReader2.ReadLine
        row35 = objReader2.ReadLine
        row36 = objReader2.ReadLine
        row37 = objReader2.ReadLine
        row38 = objReader2.ReadLine
        row39 = objReader2.ReadLine
        row40 = objReader2.ReadLine
        row41 = objReader2.ReadLine
        row42 = objReader2.ReadLine
        row43 = objReader2.ReadLine
        row44 = objReader2.ReadLine
        row45 = objReader2.ReadLine
        row46 = objReader2.ReadLine
        row47 = objReader2.ReadLine
        row48 = objReader2.ReadLine
        row49 = objReader2.ReadLine
        row50 = objReader2.ReadLine
        row51 = CInt(objReader2.ReadLine)
        useProxy = CBool(objReader2.ReadLine)
        ProxyServer = objReader2.ReadLine
        ProxyUser = objReader2.ReadLine
        ' Zero-based order read here: 52 useProxy, 53 server, 54 user, 55 password, matching the
        ' indices Button2_Click passes to Text_Save.
        ProxyPasswd = objReader2.ReadLine

        objReader2.Close()
        Updatechecker1.useProxy = Convert.ToBoolean(useProxy.ToString)
        Updatechecker1.Proxy = ProxyServer
        Updatechecker1.User = ProxyUser
        ' The stored password goes through SimpleCrypt here, and Button2_Click runs the same call
        ' before writing it back, so the stored value only round-trips if SimpleCrypt undoes
        ' itself.
        sPasswort = SimpleCrypt(ProxyPasswd)
        Updatechecker1.Passwort = sPasswort
        'ende file lesen
        Try
            ' Sets the calling form and the fixed download and version-check addresses on the
            ' update control.
            Updatechecker1.Aufrufer = Me
            Updatechecker1.downloadUrl = "https://www.vendor.example/downloads/privira2_v10.zip"
            Updatechecker1.checkurl = "http://privira2version.vendor.example/privira2_version.txt"
            Updatechecker1.FileSizeTextBox = "1067625"

            ' Runs after the file values were assigned, so when LoadAppSettings returns True its
            ' user, proxy, password and flag win; when it returns False the file values stay.
            If appsettings.LoadAppSettings() = True Then
                Updatechecker1.User = appsettings.User
                Updatechecker1.Proxy = appsettings.Proxy
                Updatechecker1.Passwort = appsettings.Passwort
                Updatechecker1.useProxy = appsettings.UseProxy
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' LinkLabel1 is shown only when MyVersion equals exactly "Demo" after Lizenzmodul has run.
        Lizenzmodul()
        If MyVersion = "Demo" Then
            LinkLabel1.Visible = True
        Else
            LinkLabel1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Persists the current proxy settings, then returns to the form named in Label1.Text and logs
    ''' the download outcome; if Label1.Text matches none of the three names, nothing is logged and
    ''' this form stays open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim sPasswort As String
        sPasswort = Updatechecker1.Passwort
        sPasswort = SimpleCrypt(sPasswort)
        ' Indices 52 to 55 address the same positions that frmUpdate_Load reads, so changing one
        ' side requires changing the other.
        Text_Save(sPasswort.ToString, sFileAppSet, 55)

        Text_Save(CStr(Updatechecker1.useProxy), sFileAppSet, 52)
        Text_Save(Updatechecker1.Proxy, sFileAppSet, 53)
        Text_Save(Updatechecker1.User, sFileAppSet, 54)
        If Label1.Text = "frmMonitoring" Then
            frmMonitoring.Show()
            ' The outcome is detected by exact string comparison with the control's status text;
            ' any other status text, such as a check without a download, writes no log entry.
            If Updatechecker1.labelStatusOnlineCheck = "Download erfolgreich beendet." Then
                ' Log entries are semicolon-separated: timestamp, event, result.
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download erfolgreich beendet.")
                ' Reloads the log list from the file just appended and refreshes its item count so
                ' frmLog shows the new entry.
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            If Updatechecker1.labelStatusOnlineCheck = "Download nicht erfolgreich beendet." Then
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download nicht erfolgreich beendet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If

            Me.Close()
        End If
        If Label1.Text = "frmDienste" Then
            frmDienste.Show()
            If Updatechecker1.labelStatusOnlineCheck = "Download erfolgreich beendet." Then
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download erfolgreich beendet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            If Updatechecker1.labelStatusOnlineCheck = "Download nicht erfolgreich beendet." Then
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download nicht erfolgreich beendet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            Me.Close()
        End If
        If Label1.Text = "frmEinstellung" Then
            ' frmFormTemp decides which caller name is handed on to frmEinstellung:
            ' "frmMonitoring" is passed through, and any other value becomes "frmDienste".
            If frmFormTemp = "frmMonitoring" Then
                frmEinstellung.Show()
                frmEinstellung.Label1.Text = "frmMonitoring"
            Else
                frmEinstellung.Show()
                frmEinstellung.Label1.Text = "frmDienste"
            End If
            If Updatechecker1.labelStatusOnlineCheck = "Download erfolgreich beendet." Then
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download erfolgreich beendet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            If Updatechecker1.labelStatusOnlineCheck = "Download nicht erfolgreich beendet." Then
                SaveLogFile(sFileLogSet, CStr(Date.Now) + ";Download neue Version;Download nicht erfolgreich beendet.")
                ListBox_Read(frmLog.ListBox1, sFileLogSet)
                frmLog.listCount.Text = frmLog.ListBox1.Items.Count.ToString
            End If
            ' Closing follows the logging, so status text is read before the form and its control
            ' are disposed.
            Me.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the ordering page with the system's default URL handler; the link is visible only
        ' in the demo case set up in frmUpdate_Load.
        System.Diagnostics.Process.Start("https://www.vendor.example/pages/startseite/produkte/privira2.php#bestellung")
    End Sub

    Private Sub Updatechecker1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Updatechecker1.Load

    End Sub

    ''' <summary>
    ''' Toggles between heights 273 and 141 with matching button text; for example, at 141 the test
    ''' fails, so the height becomes 273 and the text becomes "Ohne Proxy?".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any height other than exactly 273, such as one changed by resizing, is treated as
        ' collapsed and expands to 273.
        If Me.Height = 273 Then
            Me.Height = 141
            Button1.Text = "Mit Proxy?"
        Else
            Me.Height = 273
            Button1.Text = "Ohne Proxy?"
        End If
    End Sub
End Class
