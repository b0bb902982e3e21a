''' <summary>
''' Help window, kept topmost, that the user drags with the left mouse button and closes through
''' PictureBox2. Mouse-down stores the pressed button and grab offset, mouse-move repositions the
''' form while the left button is held, and mouse-up resets the button to end dragging.
''' </summary>
Public Class frmHelp
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
    Dim CurrentPosition As New Point
    Dim MouseButton As MouseButtons = MouseButtons.None
    Private Sub OnMouseDown(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub OnMouseMove(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        Select Case MouseButton
            Case MouseButtons.Left
                ' Subtracting the grab offset keeps the grabbed point under the cursor; grabbed at
                ' (10,5) with the cursor at screen (300,200), the form moves to (290,195).
                Me.Top = Cursor.Position.Y - (CurrentPosition.Y)
                Me.Left = Cursor.Position.X - (CurrentPosition.X)
            Case MouseButtons.None
                Exit Sub
        End Select
    End Sub

    Private Sub OnMouseUp(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        MouseButton = MouseButtons.None
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub
End Class
