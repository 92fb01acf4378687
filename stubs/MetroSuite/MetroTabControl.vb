' Stand-in for the MetroSuite control library: MetroTabControl is a TabControl that draws its tab
' headers in its item colours; it does not animate.
Namespace MetroSuite
    Public Class MetroTabControl
        Inherits TabControl

        Public Property AnimationSpeed As Integer
        Public Property BorderColor As Color
        Public Property HeaderForeColor As Color
        Public Property HeaderItemColor As Color
        Public Property HoverBorderColor As Color
        Public Property HoverColor As Color
        Public Property ItemColor As Color = Color.White
        Public Property ItemForeColor As Color = Color.Black
        Public Property SelectedBorderColor As Color
        Public Property SelectedForeColor As Color = Color.White
        Public Property SelectedItemColor As Color = Color.SteelBlue
        Public Property SelectedItemLineColor As Color
        Public Property TabContainerColor As Color

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim selected As Boolean = e.Index = SelectedIndex
            Using brush As New SolidBrush(If(selected, SelectedItemColor, ItemColor))
                e.Graphics.FillRectangle(brush, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, Font, e.Bounds, If(selected, SelectedForeColor, ItemForeColor),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            MyBase.OnDrawItem(e)
        End Sub
    End Class
End Namespace
