' Stand-in for the MetroSuite control library: MetroTriangularProgress draws a triangle rising
' from left to right, filled from the left in proportion to Value (0 to 100).
Namespace MetroSuite.Extension.Controls
    Public Class MetroTriangularProgress
        Inherits Control

        Private progress As Integer

        Public Property BorderColor As Color = Color.Gray
        Public Property DefaultColor As Color = Color.White
        Public Property GradientColor As Color = Color.LightBlue
        Public Property ProgressColor As Color = Color.DodgerBlue

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return progress
            End Get
            Set(value As Integer)
                progress = Math.Max(0, Math.Min(100, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(DefaultColor)
            If Width < 3 OrElse Height < 3 Then Return
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim triangle As Point() = {New Point(0, Height - 1), New Point(Width - 1, Height - 1), New Point(Width - 1, 0)}
            Dim filled As Integer = (Width - 1) * progress \ 100
            If filled > 0 Then
                Using brush As New LinearGradientBrush(New Rectangle(0, 0, Width, Height), ProgressColor, GradientColor, LinearGradientMode.Horizontal)
                    g.SetClip(New Rectangle(0, 0, filled + 1, Height))
                    g.FillPolygon(brush, triangle)
                    g.ResetClip()
                End Using
            End If
            Using pen As New Pen(BorderColor)
                g.DrawPolygon(pen, triangle)
            End Using
        End Sub
    End Class
End Namespace
