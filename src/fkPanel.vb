''' <summary>A panel that paints a border of BorderColor, BorderWidth pixels wide.</summary>
Public Class fkPanel
    Inherits Panel

    Public Property BorderColor As Color = Color.Black
    Public Property BorderWidth As Integer = 1

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ControlPaint.DrawBorder(e.Graphics, ClientRectangle, BorderColor, BorderWidth, ButtonBorderStyle.Solid, BorderColor, BorderWidth, ButtonBorderStyle.Solid, BorderColor, BorderWidth, ButtonBorderStyle.Solid, BorderColor, BorderWidth, ButtonBorderStyle.Solid)
    End Sub
End Class
