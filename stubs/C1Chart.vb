' Stand-in for the ComponentOne chart (C1.Win.C1Chart), which no registry serves: a plain drawing
' of its series as lines, points or filled areas within the axis ranges. Only the members that the
' program's forms call.

Namespace C1.Win.C1Chart

    Public Enum Chart2DTypeEnum
        XYPlot
        Area
    End Enum

    Public Enum LinePatternEnum
        None
        Solid
        DashDot2
    End Enum

    Public Enum FillTypeEnum
        Solid
        Hatch
    End Enum

    Public Enum HatchStyleEnum
        Percent30 = HatchStyle.Percent30
    End Enum

    Public Enum AttachMethodEnum
        DataCoordinate
    End Enum

    Public Enum BorderStyleEnum
        None
        NullBars
    End Enum

    Public Enum LabelCompassEnum
        SouthWest
    End Enum

    Public Enum CoordinateFocusEnum
        XandYCoord
    End Enum

    Public Enum SymbolShapeEnum
        None
        Box
        Cross
    End Enum

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Private Const margen As Integer = 45

        Public Sub New()
            DoubleBuffered = True
            ChartGroups = New ChartGroup() {New ChartGroup(Me), New ChartGroup(Me)}
        End Sub

        Public ReadOnly Property ChartGroups As ChartGroup()
        Public ReadOnly Property ChartArea As New Area
        Public ReadOnly Property Footer As New Title
        Public ReadOnly Property ChartLabels As New ChartLabels
        Public Property PropBag As String

        ''' <summary>Puts the chart's picture on the clipboard.</summary>
        Public Sub SaveImage(format As ImageFormat)
            ' Not disposed: the clipboard reads the bitmap only when another program pastes it.
            Dim imagen As New Bitmap(Width, Height)
            DrawToBitmap(imagen, ClientRectangle)
            Clipboard.SetImage(imagen)
        End Sub

        ''' <summary>The rectangle in pixels that the axis ranges fill.</summary>
        Friend ReadOnly Property Trazado As Rectangle
            Get
                Return New Rectangle(margen, 10, Math.Max(1, Width - margen - 15), Math.Max(1, Height - margen - If(Footer.Visible, 20, 0)))
            End Get
        End Property

        ''' <summary>The axis range: the set limits, or those of the data where the axis is automatic.</summary>
        Private Function Rango(eje As Axis, valores As IEnumerable(Of Double)) As Double()
            Dim minimo As Double = If(eje.AutoMin AndAlso valores.Any, valores.Min, eje.Min)
            Dim maximo As Double = If(eje.AutoMax AndAlso valores.Any, valores.Max, eje.Max)
            If maximo <= minimo Then maximo = minimo + 1
            Return {minimo, maximo}
        End Function

        ''' <summary>The X and the Y axis ranges over the points of all the series.</summary>
        Private Function Rangos() As Double()()
            Dim series = ChartGroups.SelectMany(Function(grupo) grupo.ChartData.SeriesList)
            Return {Rango(ChartArea.AxisX, series.SelectMany(Function(serie) serie.X.valores)),
                    Rango(ChartArea.AxisY, series.SelectMany(Function(serie) serie.Y.valores))}
        End Function

        ''' <summary>Turns a data point into a pixel.</summary>
        Friend Function Pixel(x As Double, y As Double) As PointF
            Dim ejes = Rangos(), rx = ejes(0), ry = ejes(1)
            Dim r = Trazado
            Return New PointF(CSng(r.Left + (x - rx(0)) / (rx(1) - rx(0)) * r.Width),
                              CSng(r.Bottom - (y - ry(0)) / (ry(1) - ry(0)) * r.Height))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r = Trazado
            Dim ejes = Rangos(), rx = ejes(0), ry = ejes(1)
            Using texto As New SolidBrush(ForeColor), eje As New Pen(ForeColor)
                ' The axes with five divisions each, and their titles.
                g.DrawRectangle(eje, r)
                For i = 0 To 5
                    Dim vx = rx(0) + i * (rx(1) - rx(0)) / 5
                    Dim vy = ry(0) + i * (ry(1) - ry(0)) / 5
                    Dim px = r.Left + i * r.Width / 5.0F
                    Dim py = r.Bottom - i * r.Height / 5.0F
                    If ChartArea.AxisX.Visible Then g.DrawString(Format(vx, "0.##"), Font, texto, px - 10, r.Bottom + 2)
                    If ChartArea.AxisY.Visible Then g.DrawString(Format(vy, "0.##"), Font, texto, 2, py - 6)
                Next
                g.DrawString(ChartArea.AxisX.Text, Font, texto, r.Left + r.Width \ 2, r.Bottom + 16)
                g.DrawString(ChartArea.AxisY.Text, Font, texto, r.Left + 4, r.Top)
                If Footer.Visible Then g.DrawString(Footer.Text, Font, texto, r.Left, Height - 18)

                g.SetClip(r)
                For Each grupo In ChartGroups
                    For Each serie In grupo.ChartData.SeriesList
                        Dim puntos = Enumerable.Range(0, Math.Min(serie.X.valores.Count, serie.Y.valores.Count)).
                            Select(Function(p) Pixel(serie.X(p), serie.Y(p))).ToArray
                        If puntos.Length = 0 Then Continue For
                        If grupo.ChartType = Chart2DTypeEnum.Area AndAlso puntos.Length > 2 Then
                            Using relleno As Brush = If(serie.FillStyle.FillType = FillTypeEnum.Hatch,
                                    New HatchBrush(serie.FillStyle.HatchStyle, serie.LineStyle.Color, Color.Transparent),
                                    New SolidBrush(serie.LineStyle.Color))
                                g.FillPolygon(relleno, puntos)
                            End Using
                        ElseIf puntos.Length > 1 AndAlso serie.LineStyle.Pattern <> LinePatternEnum.None Then
                            Using linea As New Pen(serie.LineStyle.Color, serie.LineStyle.Thickness)
                                If serie.LineStyle.Pattern = LinePatternEnum.DashDot2 Then linea.DashStyle = DashStyle.DashDot
                                g.DrawLines(linea, puntos)
                            End Using
                        End If
                        Dim lado As Single = serie.SymbolStyle.Size
                        Using simbolo As New Pen(serie.SymbolStyle.Color)
                            For Each punto In puntos
                                If serie.SymbolStyle.Shape = SymbolShapeEnum.Box Then
                                    g.DrawRectangle(simbolo, punto.X - lado / 2, punto.Y - lado / 2, lado, lado)
                                ElseIf serie.SymbolStyle.Shape = SymbolShapeEnum.Cross Then
                                    g.DrawLine(simbolo, punto.X - lado / 2, punto.Y, punto.X + lado / 2, punto.Y)
                                    g.DrawLine(simbolo, punto.X, punto.Y - lado / 2, punto.X, punto.Y + lado / 2)
                                End If
                            Next
                        End Using
                    Next
                Next

                ' Each label below and to the left of its data point, joined to it by a line.
                For Each etiqueta In ChartLabels.LabelsCollection.Where(Function(l) l.Visible)
                    Dim punto = Pixel(etiqueta.AttachMethodData.X, etiqueta.AttachMethodData.Y)
                    Dim tamano = g.MeasureString(etiqueta.Text, Font)
                    Dim caja As New RectangleF(punto.X - tamano.Width - etiqueta.Offset, punto.Y + etiqueta.Offset, tamano.Width, tamano.Height)
                    If etiqueta.Connected Then g.DrawLine(eje, punto, New PointF(caja.Right, caja.Top))
                    Using fondo As New SolidBrush(etiqueta.Style.BackColor), letra As New SolidBrush(etiqueta.Style.ForeColor)
                        g.FillRectangle(fondo, caja)
                        g.DrawString(etiqueta.Text, Font, letra, caja.Location)
                    End Using
                Next
            End Using
            MyBase.OnPaint(e)
        End Sub

        ' The form's MouseMove handler may change the footer: draw it again.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class ChartGroup

        Friend ReadOnly chart As C1Chart

        Friend Sub New(chart As C1Chart)
            Me.chart = chart
            ChartData = New ChartData(chart)
        End Sub

        Public ReadOnly Property ChartData As ChartData
        Public Property ChartType As Chart2DTypeEnum

        ''' <summary>
        ''' Finds the point of this group nearest to the pixel (x, y): its series, its index and
        ''' its distance in pixels. False where the group has no point.
        ''' </summary>
        Public Function CoordToDataIndex(x As Integer, y As Integer, focus As CoordinateFocusEnum, ByRef series As Integer, ByRef point As Integer, ByRef distance As Integer) As Boolean
            Dim mejor As Double = Double.MaxValue
            For s = 0 To ChartData.SeriesList.Count - 1
                Dim serie = ChartData.SeriesList(s)
                For p = 0 To Math.Min(serie.X.valores.Count, serie.Y.valores.Count) - 1
                    Dim pixel = chart.Pixel(serie.X(p), serie.Y(p))
                    Dim d = Math.Sqrt((pixel.X - x) ^ 2 + (pixel.Y - y) ^ 2)
                    If d < mejor Then
                        mejor = d
                        series = s
                        point = p
                    End If
                Next
            Next
            If mejor = Double.MaxValue Then Return False
            distance = CInt(mejor)
            Return True
        End Function

    End Class

    Public Class ChartData

        Friend Sub New(chart As C1Chart)
            SeriesList = New ChartDataSeriesCollection(chart)
        End Sub

        Public ReadOnly Property SeriesList As ChartDataSeriesCollection

    End Class

    Public Class ChartDataSeriesCollection
        Inherits List(Of ChartDataSeries)

        Private ReadOnly chart As C1Chart

        Friend Sub New(chart As C1Chart)
            Me.chart = chart
        End Sub

        Public Overloads Sub Clear()
            MyBase.Clear()
            chart.Invalidate()
        End Sub

        Public Function AddNewSeries() As ChartDataSeries
            Dim serie As New ChartDataSeries(chart)
            Add(serie)
            Return serie
        End Function

    End Class

    Public Class ChartDataSeries

        Friend Sub New(chart As C1Chart)
            X = New ChartDataArray(chart)
            Y = New ChartDataArray(chart)
        End Sub

        Public ReadOnly Property X As ChartDataArray
        Public ReadOnly Property Y As ChartDataArray
        Public ReadOnly Property LineStyle As New ChartLineStyle
        Public ReadOnly Property SymbolStyle As New ChartSymbolStyle
        Public ReadOnly Property FillStyle As New ChartFillStyle

    End Class

    Public Class ChartDataArray

        Private ReadOnly chart As C1Chart
        Friend ReadOnly valores As New List(Of Double)

        Friend Sub New(chart As C1Chart)
            Me.chart = chart
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Double
            Get
                Return valores(index)
            End Get
        End Property

        Public Sub Add(value As Double)
            valores.Add(value)
            chart.Invalidate()
        End Sub

        Public Sub CopyDataIn(data As Array)
            valores.Clear()
            For Each valor In data
                valores.Add(CDbl(valor))
            Next
            chart.Invalidate()
        End Sub

    End Class

    Public Class ChartLineStyle
        Public Property Color As Color = Color.Black
        Public Property Pattern As LinePatternEnum = LinePatternEnum.Solid
        Public Property Thickness As Integer = 1
    End Class

    Public Class ChartFillStyle
        Public Property FillType As FillTypeEnum
        Public Property HatchStyle As HatchStyleEnum
    End Class

    Public Class ChartSymbolStyle
        Public Property Color As Color = Color.Black
        Public Property Shape As SymbolShapeEnum
        Public Property Size As Integer = 5
    End Class

    Public Class Area
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Axis
        Public Property Text As String = ""
        Public Property Min As Double
        Public Property Max As Double = 1
        Public Property AutoMin As Boolean = True
        Public Property AutoMax As Boolean = True
        Public Property Visible As Boolean = True
    End Class

    Public Class ChartLabels
        Public ReadOnly Property LabelsCollection As New LabelsCollection
    End Class

    Public Class LabelsCollection
        Inherits List(Of Label)

        Public Function AddNewLabel() As Label
            Dim etiqueta As New Label
            Add(etiqueta)
            Return etiqueta
        End Function
    End Class

    Public Class Label
        Public Property Text As String = ""
        Public Property AttachMethod As AttachMethodEnum
        Public ReadOnly Property AttachMethodData As New AttachMethodData
        Public Property Offset As Integer
        Public Property Connected As Boolean
        Public ReadOnly Property Style As New LabelStyle
        Public Property Visible As Boolean
        Public Property Compass As LabelCompassEnum
    End Class

    ''' <summary>The data point a label is attached to.</summary>
    Public Class AttachMethodData
        Public Property GroupIndex As Integer
        Public Property X As Double
        Public Property Y As Double
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property Border As New LabelBorder
    End Class

    Public Class LabelBorder
        Public Property BorderStyle As BorderStyleEnum
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Visible As Boolean
    End Class

End Namespace
