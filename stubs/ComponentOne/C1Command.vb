' Stand-in for ComponentOne's C1.Win.C1Command docking tabs, which no registry here serves: the plain
' Windows Forms TabControl and TabPage, with the members UC1.Designer.vb sets and nothing more.
Namespace C1.Win.C1Command

    Public Enum TabStyleEnum
        Office2007
    End Enum

    Public Enum VisualStyle
        Custom
        Office2010Blue
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        ' These only change the look of the original control, so here they keep their value.
        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage
    End Class

End Namespace
