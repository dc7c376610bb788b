' Stand-in for the ComponentOne grid control (C1.Win.C1FlexGrid), which no registry serves: a plain
' grid that keeps and draws its cells, row 0 being the header row, and selects the row the user
' clicks. Only the members that the program's forms call.

Namespace C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None
    End Enum

    Public Enum AllowResizingEnum
        None
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum ShowThemedHeadersEnum
        Columns
        Rows
    End Enum

    Public Class C1FlexGrid
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private ReadOnly celdas As New List(Of Object())
        Private anchos As Integer() = {60}
        Private columnas As String = ""

        Public Sub New()
            Rows = New RowCollection(Me)
            Selection = New CellRange
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Selection As CellRange
        Public ReadOnly Property Tree As New GridTree
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowEditing As Boolean
        Public Property AllowResizing As AllowResizingEnum
        Public Property AllowSorting As AllowSortingEnum
        Public Property ShowThemedHeaders As ShowThemedHeadersEnum
        Public Property ShowCellLabels As Boolean
        Public Property ScrollBars As ScrollBars
        Public Property StyleInfo As String

        ''' <summary>The columns' widths in pixels, separated by commas: their number is the column count.</summary>
        Public Property ColumnInfo As String
            Get
                Return columnas
            End Get
            Set(value As String)
                columnas = value
                anchos = Array.ConvertAll(value.Split(","c), Function(ancho) CInt(ancho))
                For i = 0 To celdas.Count - 1
                    Dim fila As Object() = celdas(i)
                    ReDim Preserve fila(anchos.Length - 1)
                    celdas(i) = fila
                Next
                Redibujar()
            End Set
        End Property

        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Return celdas(row)(col)
            End Get
            Set(value As Object)
                celdas(row)(col) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The row of the selection, the row the user clicked last.</summary>
        Public ReadOnly Property RowSel As Integer
            Get
                Return Selection.r1
            End Get
        End Property

        Friend Sub Dimensionar(filas As Integer)
            While celdas.Count > filas
                celdas.RemoveAt(celdas.Count - 1)
            End While
            While celdas.Count < filas
                celdas.Add(New Object(anchos.Length - 1) {})
            End While
            Redibujar()
        End Sub

        Friend ReadOnly Property CuentaFilas As Integer
            Get
                Return celdas.Count
            End Get
        End Property

        Private Sub Redibujar()
            AutoScrollMinSize = New Size(anchos.Sum, celdas.Count * Rows.DefaultSize)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim fila As Integer = (e.Y - AutoScrollPosition.Y) \ Rows.DefaultSize
            If fila >= 1 AndAlso fila < celdas.Count Then
                Selection.r1 = fila
                Selection.c1 = 0
                Selection.c2 = anchos.Length - 1
                Invalidate()
            End If
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim alto As Integer = Rows.DefaultSize
            Dim cabecera As Color = ControlPaint.Dark(BackColor, 0.05F)
            Using lapiz As New Pen(ControlPaint.Dark(BackColor, 0.2F)), texto As New SolidBrush(ForeColor)
                For fila = 0 To celdas.Count - 1
                    Dim x As Integer = AutoScrollPosition.X
                    Dim y As Integer = AutoScrollPosition.Y + fila * alto
                    For col = 0 To anchos.Length - 1
                        Dim celda As New Rectangle(x, y, anchos(col), alto)
                        If fila = 0 Then
                            Using fondo As New SolidBrush(cabecera)
                                g.FillRectangle(fondo, celda)
                            End Using
                        ElseIf fila = Selection.r1 Then
                            g.FillRectangle(SystemBrushes.Highlight, celda)
                        End If
                        g.DrawRectangle(lapiz, celda)
                        Dim valor As Object = celdas(fila)(col)
                        If valor IsNot Nothing Then
                            Dim marco As New RectangleF(celda.X + 2, celda.Y + 2, celda.Width - 4, celda.Height - 2)
                            g.DrawString(valor.ToString, Font, If(fila = Selection.r1 AndAlso fila > 0, SystemBrushes.HighlightText, texto), marco)
                        End If
                        x += anchos(col)
                    Next
                Next
            End Using
            MyBase.OnPaint(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class RowCollection

        Private ReadOnly grid As C1FlexGrid
        Private alto As Integer = 19

        Friend Sub New(grid As C1FlexGrid)
            Me.grid = grid
        End Sub

        ''' <summary>Setting it adds blank rows at the end or drops the last ones.</summary>
        Public Property Count As Integer
            Get
                Return grid.CuentaFilas
            End Get
            Set(value As Integer)
                grid.Dimensionar(value)
            End Set
        End Property

        ''' <summary>The height of every row in pixels.</summary>
        Public Property DefaultSize As Integer
            Get
                Return alto
            End Get
            Set(value As Integer)
                alto = value
                grid.Invalidate()
            End Set
        End Property

        Public Sub Add()
            Count += 1
        End Sub

    End Class

    ''' <summary>The cells of row r1 from column c1 to column c2.</summary>
    Public Class CellRange
        Public r1 As Integer = 1
        Public c1 As Integer
        Public c2 As Integer

        Public Function ContainsCol(col As Integer) As Boolean
            Return col >= c1 AndAlso col <= c2
        End Function
    End Class

    Public Class GridTree
        Public Property LineColor As Color
    End Class

End Namespace
