''' <summary>
''' Shows product name, version, licence number and description from shared values when it loads,
''' and goes back to the form named in Label1 when OK is pressed. On each activation it removes the
''' Close entry from the window's system menu, so the window is left through OK.
''' </summary>
Public Class frmAboutBox
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    ''' <summary>
    ''' Gets the window's current system menu (bRevert 0) and deletes the item with command id
    ''' &amp;HF060. Flags 0 means the position is read as a command id. Returns the result of
    ''' RemoveMenu.
    ''' </summary>
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function

    Private Sub frmAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Angaben aus dem Lizenzmodul
        LabelProductName.Text = LabelProductName2
        LabelVersion.Text = web_version
        LabelLizenz.Text = "Lizenznummer: " & LabelLizenz2
        TextBoxDescription.Text = TextBoxDescription2
        ToolTip1.SetToolTip(LabelProductName, ToolTip_Text)
    End Sub

    ''' <summary>
    ''' Label1 hält den Namen des aufrufenden Formulars, Label2 den Label1-Text von frmEinstellung.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        'Zurück
        If Label1.Text = "frmMonitoring" Then
            ' If Label1 names none of the three forms, OK leaves this window open.
            frmMonitoring.Show()
            Me.Close()
        ElseIf Label1.Text = "frmDienste" Then
            frmDienste.Show()
            Me.Close()
        ElseIf Label1.Text = "frmEinstellung" Then
            frmEinstellung.Show()
            frmEinstellung.Label1.Text = Label2.Text
            Me.Close()
        End If
    End Sub

    Private Sub frmAboutBox_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
End Class
