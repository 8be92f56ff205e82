''' <summary>A button that shows Image2 while the mouse is over it, and its Image again when the mouse leaves.</summary>
Public Class CustomButton
    Inherits Button

    Private normalImage As Image

    Public Property Image2 As Image

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        If Image2 IsNot Nothing Then
            normalImage = Image
            Image = Image2
        End If
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        If Image2 IsNot Nothing Then Image = normalImage
    End Sub
End Class
