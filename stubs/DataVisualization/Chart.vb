' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's copy throws
' NotImplementedException at ChartAreas.Add): the members the project's designers and code use,
' drawn as a plain line chart of each series' points.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum

    Public Enum AxisEnabled
        Auto = 0
        [True] = 1
        [False] = 2
    End Enum

    <Flags()>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        DashDot = 2
        DashDotDot = 3
        Dot = 4
        Solid = 5
    End Enum

    Public Enum DateTimeIntervalType
        Auto = 0
        Number = 1
    End Enum

    Public Enum ChartColorPalette
        None = 0
    End Enum

    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color = Color.Black
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property IntervalType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property LabelAutoFitMaxFontSize As Integer
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelStyle As New LabelStyle()
        Public Property MajorGrid As New Grid()
        Public Property MinorGrid As New Grid() With {.Enabled = False}
        Public Property MajorTickMark As New TickMark()
        Public Property MaximumAutoSize As Single
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AxisX As New Axis()
        Public Property AxisX2 As New Axis()
        Public Property AxisY As New Axis()
        Public Property AxisY2 As New Axis()
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Enabled As Boolean = True
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Owner As Series

        Public Sub AddXY(xValue As Object, yValue As Object)
            Add(New DataPoint With {.XValue = Convert.ToDouble(xValue), .YValue = Convert.ToDouble(yValue)})
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If Owner IsNot Nothing AndAlso Owner.Chart IsNot Nothing Then Owner.Chart.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public ReadOnly Property Points As New DataPointCollection() With {.Owner = Me}
        Friend Chart As Chart
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Private ReadOnly chart As Chart

        Friend Sub New(chart As Chart)
            Me.chart = chart
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = chart
            MyBase.InsertItem(index, item)
            chart.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each item As Series In Me
                item.Chart = Nothing
            Next
            MyBase.ClearItems()
            chart.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = New Color() {}

        Public Sub New()
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea())
            Dim back As Color = If(area.BackColor.IsEmpty, BackColor, area.BackColor)
            e.Graphics.Clear(back)
            Dim points As New List(Of DataPoint)
            For Each item As Series In Series
                points.AddRange(item.Points)
            Next
            Dim yMax As Double = 1
            For Each p As DataPoint In points
                yMax = Math.Max(yMax, p.YValue)
            Next
            Dim grid As Grid = area.AxisY.MajorGrid
            If grid.Interval > 0 Then yMax = Math.Ceiling(yMax / grid.Interval) * grid.Interval
            Dim plot As New Rectangle(4, 4, Math.Max(1, Width - 8), Math.Max(1, Height - 8))
            If grid.Enabled AndAlso grid.Interval > 0 Then
                Using pen As New Pen(grid.LineColor)
                    pen.DashStyle = If(grid.LineDashStyle = ChartDashStyle.Dot, Drawing2D.DashStyle.Dot, If(grid.LineDashStyle = ChartDashStyle.Dash, Drawing2D.DashStyle.Dash, Drawing2D.DashStyle.Solid))
                    Dim y As Double = 0
                    While y <= yMax
                        Dim py As Integer = plot.Bottom - CInt(y / yMax * plot.Height)
                        e.Graphics.DrawLine(pen, plot.Left, py, plot.Right, py)
                        y += grid.Interval
                    End While
                End Using
            End If
            If area.AxisY.Enabled <> AxisEnabled.False Then
                Using pen As New Pen(area.AxisY.LineColor)
                    e.Graphics.DrawLine(pen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                End Using
            End If
            Dim colors As Color() = If(PaletteCustomColors.Length > 0, PaletteCustomColors, New Color() {Color.Yellow})
            Dim index As Integer = 0
            For Each item As Series In Series
                If item.Points.Count > 1 Then
                    Dim xMin As Double = item.Points(0).XValue, xMax As Double = item.Points(item.Points.Count - 1).XValue
                    If xMax = xMin Then xMax = xMin + 1
                    Dim line(item.Points.Count - 1) As PointF
                    For i As Integer = 0 To item.Points.Count - 1
                        Dim p As DataPoint = item.Points(i)
                        line(i) = New PointF(CSng(plot.Left + (p.XValue - xMin) / (xMax - xMin) * plot.Width),
                                             CSng(plot.Bottom - p.YValue / yMax * plot.Height))
                    Next
                    Using pen As New Pen(colors(index Mod colors.Length), 1)
                        e.Graphics.DrawLines(pen, line)
                    End Using
                End If
                index += 1
            Next
        End Sub
    End Class
End Namespace
