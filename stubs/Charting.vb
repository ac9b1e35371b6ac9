' Stand-in for the chart control of System.Windows.Forms.DataVisualization, used where Mono's
' own version throws NotImplementedException. It holds only the members that the forms call,
' and draws each series within the first chart area's axis ranges: lines for Line, dots for
' Point, in the series' colour and width, redrawn whenever points change.

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    Public Class Grid
        Public Property Interval As Double
    End Class

    Public Class Axis
        Public Property Minimum As Double
        Public Property Maximum As Double
        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPointCollection
        Inherits Collections.ObjectModel.Collection(Of PointF)
        Friend Chart As Chart

        ''' <summary>
        ''' Points are kept as Single pairs here, so values lose precision, unlike the library,
        ''' which keeps Double values in DataPoint objects.
        ''' </summary>
        Public Sub AddXY(x As Double, y As Double)
            Add(New PointF(CSng(x), CSng(y)))
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As PointF)
            MyBase.InsertItem(index, item)
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property IsVisibleInLegend As Boolean = True
        ''' <summary>
        ''' The colour starts black here, while the library leaves it empty and picks a palette
        ''' colour when drawing.
        ''' </summary>
        Public Property Color As Color = Color.Black
        ''' <summary>
        ''' A new series defaults to Line here, while in the library the default chart type is
        ''' Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property BorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits Collections.ObjectModel.Collection(Of Series)
        Private ReadOnly chart As Chart

        Friend Sub New(owner As Chart)
            chart = owner
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Points.Chart = chart
            MyBase.InsertItem(index, item)
            chart.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collections.ObjectModel.Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collections.ObjectModel.Collection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection

        Public Sub New()
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim ax = ChartAreas(0).AxisX, ay = ChartAreas(0).AxisY
            If ax.Maximum <= ax.Minimum OrElse ay.Maximum <= ay.Minimum Then Return
            Dim plot As New Rectangle(40, 8, Width - 50, Height - 30)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Dim px = Function(x As Double) CSng(plot.Left + (x - ax.Minimum) * plot.Width / (ax.Maximum - ax.Minimum))
            Dim py = Function(y As Double) CSng(plot.Bottom - (y - ay.Minimum) * plot.Height / (ay.Maximum - ay.Minimum))
            Dim g = e.Graphics
            ' Grid lines at the major grid interval, labels at the axis interval.
            If ax.MajorGrid.Interval > 0 Then
                For x = ax.Minimum To ax.Maximum + ax.MajorGrid.Interval / 1000 Step ax.MajorGrid.Interval
                    g.DrawLine(Pens.LightGray, px(x), plot.Top, px(x), plot.Bottom)
                Next
            End If
            If ay.MajorGrid.Interval > 0 Then
                For y = ay.Minimum To ay.Maximum + ay.MajorGrid.Interval / 1000 Step ay.MajorGrid.Interval
                    g.DrawLine(Pens.LightGray, plot.Left, py(y), plot.Right, py(y))
                Next
            End If
            If ax.Interval > 0 Then
                For x = ax.Minimum To ax.Maximum + ax.Interval / 1000 Step ax.Interval
                    g.DrawString(CStr(Math.Round(x, 2)), Font, Brushes.Black, px(x) - 10, plot.Bottom + 2)
                Next
            End If
            If ay.Interval > 0 Then
                For y = ay.Minimum To ay.Maximum + ay.Interval / 1000 Step ay.Interval
                    g.DrawString(CStr(Math.Round(y, 2)), Font, Brushes.Black, 2, py(y) - 6)
                Next
            End If
            g.DrawRectangle(Pens.Black, plot)
            g.SetClip(plot)
            ' Every series is drawn in the first area and no legend appears, whatever ChartArea,
            ' Legend or IsVisibleInLegend say, unlike the library.
            For Each s In Series
                Dim pts = s.Points.Select(Function(p) New PointF(px(p.X), py(p.Y))).ToArray()
                Using pen As New Pen(s.Color, s.BorderWidth), brush As New SolidBrush(s.Color)
                    If s.ChartType = SeriesChartType.Line Then
                        If pts.Length > 1 Then g.DrawLines(pen, pts)
                    Else
                        For Each p In pts
                            g.FillEllipse(brush, p.X - 2, p.Y - 2, 5, 5)
                        Next
                    End If
                End Using
            Next
        End Sub
    End Class
End Namespace
