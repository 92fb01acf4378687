' Stand-in for the MetroSuite control library: MetroButton is a Button that paints itself as a
' (rounded) box in the colour of its state.
Namespace MetroSuite
    Public Class MetroButton
        Inherits Button

        Private hovered, pressed As Boolean

        Public Property BorderColor As Color = Color.Silver
        Public Property DefaultColor As Color = Color.White
        Public Property DisabledColor As Color = Color.Gainsboro
        Public Property HoverColor As Color = Color.LightBlue
        Public Property PressedColor As Color = Color.SteelBlue
        Public Property IsRound As Boolean
        Public Property RoundingArc As Integer = 10

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            hovered = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            hovered = False
            pressed = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            pressed = True
            Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            pressed = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim fill As Color = If(Not Enabled, DisabledColor, If(pressed, PressedColor, If(hovered, HoverColor, DefaultColor)))
            Dim box As New Rectangle(0, 0, Width - 1, Height - 1)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using path As GraphicsPath = Outline(box), brush As New SolidBrush(fill), pen As New Pen(BorderColor)
                e.Graphics.FillPath(brush, path)
                e.Graphics.DrawPath(pen, path)
            End Using
            TextRenderer.DrawText(e.Graphics, Text, Font, box, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Private Function Outline(box As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim arc As Integer = Math.Min(RoundingArc, Math.Min(box.Width, box.Height))
            If Not IsRound OrElse arc < 1 Then
                path.AddRectangle(box)
                Return path
            End If
            path.AddArc(box.X, box.Y, arc, arc, 180, 90)
            path.AddArc(box.Right - arc, box.Y, arc, arc, 270, 90)
            path.AddArc(box.Right - arc, box.Bottom - arc, arc, arc, 0, 90)
            path.AddArc(box.X, box.Bottom - arc, arc, arc, 90, 90)
            path.CloseFigure()
            Return path
        End Function
    End Class
End Namespace
