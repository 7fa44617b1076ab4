' Lets the user drag the window by holding the left button on moveFormLabel, and close it with
' closeLabel. MouseDown stores an offset and sets the flag, MouseMove moves the form while the
' flag is set, and MouseUp clears it.
Partial Public Class CircularForm
    Inherits System.Windows.Forms.Form

    Private mouseOffset As Point
    Private isMouseDown As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub moveFormLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveFormLabel.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Negated distance from the client origin to the grab point: label Left 10 and a click
            ' at X 5 give -15, so a cursor at screen X 300 puts the form at 285.
            Me.mouseOffset = New Point(-e.X - moveFormLabel.Left, -e.Y - moveFormLabel.Top)
            Me.isMouseDown = True
        End If
    End Sub

    Private Sub moveFormLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveFormLabel.MouseMove
        If Me.isMouseDown Then
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(Me.mouseOffset.X, Me.mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

    Private Sub moveFormLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles moveFormLabel.MouseUp
        ' Only a left release ends the drag, matching the button that began it.
        If e.Button = MouseButtons.Left Then
            Me.isMouseDown = False
        End If
    End Sub

    Private Sub closeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeLabel.Click
        Me.Close()
    End Sub

End Class
