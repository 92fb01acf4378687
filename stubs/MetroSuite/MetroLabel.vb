' Stand-in for the MetroSuite control library: MetroLabel is a plain Label.
Namespace MetroSuite
    Public Class MetroLabel
        Inherits Label
    End Class
End Namespace
