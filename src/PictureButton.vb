''' <summary>
''' The image button of the main window and the keypads: it paints BackgroundImage, and
''' PressedImage while the mouse is down, and raises Click like any control.
''' </summary>
Public Class PictureButton
    Inherits Control

    Private pressedImageValue As Image
    Private isPressed As Boolean

    Public Property PressedImage() As Image
        Get
            Return pressedImageValue
        End Get
        Set(ByVal image As Image)
            pressedImageValue = image
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        isPressed = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        isPressed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    ''' <summary>A quick second press is another key press, not a double-click.</summary>
    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        OnClick(e)
        MyBase.OnDoubleClick(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim face As Image = If(isPressed AndAlso PressedImage IsNot Nothing, PressedImage, BackgroundImage)
        If face IsNot Nothing Then e.Graphics.DrawImage(face, ClientRectangle)
        MyBase.OnPaint(e)
    End Sub
End Class
