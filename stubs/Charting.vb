' Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build is not
' implemented. It holds only the members that the forms call, and draws each enabled series' points
' as one plain line scaled to the control: no axes, legend or labels.
Namespace Global.System.Windows.Forms.DataVisualization.Charting
    Public Enum GradientStyle
        TopBottom
    End Enum

    Public Enum Docking
        Bottom
    End Enum

    Public Enum SeriesChartType
        Area
    End Enum

    Public Enum ChartColorPalette
        Excel
    End Enum

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collections.ObjectModel.Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collections.ObjectModel.Collection(Of Legend)
        ''' <summary>
        ''' Indexed only by position here, whereas the library's SeriesCollection also finds a
        ''' series by its name.
        ''' </summary>
        Public ReadOnly Property Series As New SeriesCollection(Me)
        Public Property BackGradientStyle As GradientStyle
        Public Property Palette As ChartColorPalette

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim points = Series.Where(Function(s) s.Enabled).SelectMany(Function(s) s.Points).ToList()
            If points.Count = 0 Then Return
            Dim xMin = points.Min(Function(p) p.X)
            Dim xSpan = Math.Max(points.Max(Function(p) p.X) - xMin, Single.Epsilon)
            Dim ySpan = Math.Max(points.Max(Function(p) p.Y), 1)
            For Each s In Series.Where(Function(c) c.Enabled AndAlso c.Points.Count > 1)
                e.Graphics.DrawLines(Drawing.Pens.Black, s.Points.Select(Function(p) New Drawing.PointF(
                    (p.X - xMin) / xSpan * (Width - 1), (1 - p.Y / ySpan) * (Height - 1))).ToArray())
            Next
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collections.ObjectModel.Collection(Of Series)
        Dim Chart As Chart

        Friend Sub New(chart As Chart)
            Me.Chart = chart
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = Chart
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Drawing.Color
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Alignment As Drawing.StringAlignment
        Public Property Docking As Docking
    End Class

    Public Class Series
        Friend Chart As Chart
        Dim Is_enabled As Boolean = True
        Public Property Name As String
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Legend As String
        ''' <summary>
        ''' Points here are PointF with X and Y, whereas the library's DataPoint holds XValue and a
        ''' YValues array.
        ''' </summary>
        Public ReadOnly Property Points As New DataPointCollection(Me)

        Public Property Enabled As Boolean
            Get
                Return Is_enabled
            End Get
            Set(value As Boolean)
                Is_enabled = value
                Chart?.Invalidate()
            End Set
        End Property
    End Class

    Public Class DataPointCollection
        Inherits List(Of Drawing.PointF)
        Dim Series As Series

        Friend Sub New(series As Series)
            Me.Series = series
        End Sub

        ''' <summary>
        ''' Replaces the points with one point per pair of values.
        ''' </summary>
        Public Sub DataBindXY(xValues As IEnumerable, yValues As IEnumerable)
            Clear()
            AddRange(xValues.Cast(Of Object)().Zip(yValues.Cast(Of Object)(),
                Function(x, y) New Drawing.PointF(Convert.ToSingle(x), Convert.ToSingle(y))))
            Series.Chart?.Invalidate()
        End Sub
    End Class
End Namespace
