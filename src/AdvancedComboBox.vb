''' <summary>A combo box that draws its own items, filling the selected one with HighlightColor.</summary>
Public Class AdvancedComboBox
    Inherits ComboBox

    Public Property HighlightColor As Color = SystemColors.Highlight

    Public Sub New()
        ' OwnerDrawFixed makes the control call OnDrawItem for each item, all drawn at one fixed
        ' height.
        DrawMode = DrawMode.OwnerDrawFixed
    End Sub

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        ' Index is -1 when there is no item to draw, and indexing Items with it would throw.
        If e.Index < 0 Then Return
        Dim selected = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        ' Selected items get HighlightColor with white text, and the others get the control's own
        ' colors.
        Using back As New SolidBrush(If(selected, HighlightColor, BackColor)), fore As New SolidBrush(If(selected, Color.White, ForeColor)), format As New StringFormat With {.LineAlignment = StringAlignment.Center}
            e.Graphics.FillRectangle(back, e.Bounds)
            e.Graphics.DrawString(GetItemText(Items(e.Index)), Font, fore, e.Bounds, format)
        End Using
    End Sub
End Class
