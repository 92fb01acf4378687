' Stand-in for the MetroSuite control library: MetroAnimator is a component that animates nothing.
Namespace MetroSuite.Components
    Public Class MetroAnimator
        Inherits System.ComponentModel.Component
    End Class
End Namespace
