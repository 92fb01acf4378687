' Stand-in for the MetroSuite control library: MetroTextbox is a TextBox; a TextBox is drawn by
' the system, so its colours are only kept.
Namespace MetroSuite
    Public Class MetroTextbox
        Inherits TextBox

        Public Property BorderColor As Color
        Public Property DefaultColor As Color
        Public Property DisabledColor As Color
        Public Property HoverColor As Color

        Public Property HasContextMenu As Boolean
            Get
                Return ContextMenu Is Nothing
            End Get
            Set(value As Boolean)
                ContextMenu = If(value, Nothing, New ContextMenu())
            End Set
        End Property
    End Class
End Namespace
