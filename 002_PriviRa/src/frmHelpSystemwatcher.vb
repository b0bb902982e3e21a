''' <summary>
''' Help window whose Back button makes frmMonitoring visible again and closes this form. On every
''' activation NoFormCloseButton removes Close from the system menu, which also disables the
''' title-bar X.
''' </summary>
Public Class frmHelpSystemwatcher
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Int32, ByVal bRevert As Int32) As Int32
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As Int32
    Public Const iPOSITION As Int32 = &HF060  'close
    Public Const iFLAGS As Int32 = &H0
    Function NoFormCloseButton(ByVal iHWND As Integer) As Integer
        Dim iHMENU As Integer
        ' bRevert 0 fetches the current menu rather than restoring the default one; flags 0 make
        ' RemoveMenu treat iPOSITION as a command ID.
        iHMENU = GetSystemMenu(iHWND, 0)
        NoFormCloseButton = RemoveMenu(iHMENU, iPOSITION, iFLAGS)
    End Function

    ''' <summary>
    ''' frmMonitoring ist nur ausgeblendet (Button25) und wird wieder angezeigt.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Zurück
        frmMonitoring.Visible = True
        Me.Close()
    End Sub

    Private Sub frmHelpSystemwatcher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.NoFormCloseButton(Me.Handle.ToInt32)
    End Sub
End Class
