' Stand-in for ComponentOne's C1.Win.C1SuperTooltip label, which no registry here serves: the plain
' Windows Forms Label.
Namespace C1.Win.C1SuperTooltip

    Public Class C1SuperLabel
        Inherits Label
    End Class

End Namespace
