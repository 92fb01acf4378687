' Stand-in for the MetroSuite control library: MetroComboBox is a ComboBox that draws its items
' and its shown text itself (the designer sets DrawMode OwnerDrawFixed).
Namespace MetroSuite
    Public Class MetroComboBox
        Inherits ComboBox

        Public Property AccentColor As Color = Color.DodgerBlue
        Public Property ArrowColor As Color = Color.Gray
        Public Property BorderColor As Color = Color.Gray
        Public Property DefaultColor As Color = Color.White
        Public Property DisabledColor As Color = Color.Gainsboro
        Public Property SelectionColor As Color = Color.LightBlue

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
            Dim editPart As Boolean = (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit
            Dim fill As Color = If(Not Enabled, DisabledColor, If(selected AndAlso Not editPart, SelectionColor, DefaultColor))
            Using brush As New SolidBrush(fill)
                e.Graphics.FillRectangle(brush, e.Bounds)
            End Using
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
            If selected AndAlso Not editPart Then
                Using pen As New Pen(AccentColor)
                    e.Graphics.DrawRectangle(pen, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
                End Using
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class
End Namespace
