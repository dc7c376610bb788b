' Stand-in for the ComponentOne tab control (C1.Win.C1Command), which no registry serves: the
' standard tab control, with the designer's settings kept. Only the members that the program's
' forms call.

Namespace C1.Win.C1Command

    Public Enum ButtonLayoutEnum
        Scroll
        PageScroll
        ScrollingLayout
        TextBelowImage
    End Enum

    Public Enum TabSizeModeEnum
        Fill
        FillRows
        Fit
        FixedSize
    End Enum

    Public Enum TabStyleEnum
        Office2010
        VisualStudio
        VS2010
        VS2013
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property BorderStyle As BorderStyle
        Public Property TabLayout As ButtonLayoutEnum
        Public Property TabSizeMode As TabSizeModeEnum
        Public Property TabsShowFocusCues As Boolean
        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class C1DockingTabPage
        Inherits TabPage

        Public Property Image As Image

    End Class

End Namespace
