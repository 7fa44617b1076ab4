''' <summary>
''' Checks the borderless round form: its image is white in the corner, which the transparency key
''' cuts away, and not at the centre. Dragging the move label moves the form only while the button
''' is held, and the close label disposes the form.
''' </summary>
Public Class CircularFormTests
    Inherits FormTests(Of CircularForm)

    Private Sub Mouse(ByVal method As String, ByVal x As Integer, ByVal y As Integer)
        ' The coordinates are relative to the label, as in a real mouse event.
        Raise(form.moveFormLabel, method, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    <Fact>
    Public Sub OpensBorderlessAndRoundOnItsImage()
        Dim image As Bitmap = CType(form.BackgroundImage, Bitmap)
        Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
        Assert.Equal(Color.White, form.TransparencyKey)
        Assert.Equal(Color.White.ToArgb(), image.GetPixel(0, 0).ToArgb())
        Assert.NotEqual(Color.White.ToArgb(), image.GetPixel(image.Width \ 2, image.Height \ 2).ToArgb())
    End Sub

    <Fact>
    Public Sub DraggingTheLabelKeepsTheGrabbedPointUnderTheCursor()
        ' The label is at (16, 240); the cursor grabs it at (10, 5).
        Dim dragged As New Point(500 - 16 - 10, 400 - 240 - 5)
        Mouse("OnMouseDown", 10, 5)
        Cursor.Position = New Point(500, 400)
        ' The form moves by the cursor position minus the label's offset and the grab point, so
        ' the grabbed point stays under the cursor.
        Mouse("OnMouseMove", 10, 5)
        Assert.Equal(dragged, form.Location)
        Mouse("OnMouseUp", 10, 5)
        ' After the mouse is released, a further move must leave the form where it was.
        Cursor.Position = New Point(600, 450)
        Mouse("OnMouseMove", 10, 5)
        Assert.Equal(dragged, form.Location)
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        Raise(form.closeLabel, "OnClick", EventArgs.Empty)
        Assert.True(form.IsDisposed)
    End Sub

End Class
