' Stand-in for the ComponentOne status bar (C1.Win.C1Ribbon and the C1.Framework types it uses),
' which no registry serves: a tool strip at the foot of the form with its items on the left and on
' the right, and buttons the user clicks. Only the members that the program's forms call.

Namespace C1.Framework

    Public Enum AutoSizeElement
        None
        Width
    End Enum

    Public Interface XView
        Property AutoSizeElement As AutoSizeElement
    End Interface

End Namespace

Namespace C1.Win.C1Ribbon

    Public Enum VisualStyle
        Custom
    End Enum

    Public Class C1StatusBar
        Inherits ToolStrip
        Implements C1.Framework.XView, System.ComponentModel.ISupportInitialize

        Public Sub New()
            MyBase.New()
            Dock = DockStyle.Bottom
            GripStyle = ToolStripGripStyle.Hidden
            LeftPaneItems = New PaneItems(Me, ToolStripItemAlignment.Left)
            RightPaneItems = New PaneItems(Me, ToolStripItemAlignment.Right)
        End Sub

        Public ReadOnly Property LeftPaneItems As PaneItems
        Public ReadOnly Property RightPaneItems As PaneItems
        Public Property VisualStyle As VisualStyle
        Public Property AutoSizeElement As C1.Framework.AutoSizeElement Implements C1.Framework.XView.AutoSizeElement

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>The items of one side of the status bar.</summary>
    Public Class PaneItems

        Private ReadOnly barra As C1StatusBar
        Private ReadOnly lado As ToolStripItemAlignment

        Friend Sub New(barra As C1StatusBar, lado As ToolStripItemAlignment)
            Me.barra = barra
            Me.lado = lado
        End Sub

        Public Sub Add(item As ToolStripItem)
            item.Alignment = lado
            barra.Items.Add(item)
        End Sub

    End Class

    Public Class RibbonButton
        Inherits ToolStripButton

        Public Property SmallImage As Image
            Get
                Return Image
            End Get
            Set(value As Image)
                Image = value
            End Set
        End Property

    End Class

    Public Class RibbonLabel
        Inherits ToolStripLabel
    End Class

    Public Class RibbonProgressBar
        Inherits ToolStripProgressBar
    End Class

End Namespace
