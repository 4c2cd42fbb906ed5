' Stand-in for System.Windows.Forms.DataVisualization.Charting: Mono's Chart throws in BeginInit
' and draws no series. Only the members that the logger windows use, drawing real line charts.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        ''' <summary>The plot area is set this far in from the left and right edges.</summary>
        Public Const PlotMargin As Integer = 48

        Public ReadOnly Property ChartAreas As New ChartAreaCollection(Me)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>The rectangle that the axes' Minimum and Maximum span.</summary>
        Public ReadOnly Property PlotArea As Rectangle
            Get
                Return New Rectangle(PlotMargin, 4, Math.Max(1, Width - 2 * PlotMargin), Math.Max(1, Height - 8))
            End Get
        End Property

        ''' <summary>
        ''' This stub draws only the first chart area and draws every series as connected lines,
        ''' whatever its ChartType. It draws no grid, labels, tick marks or legend even where their
        ''' Enabled is True, unlike the library.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            Dim r As Rectangle = PlotArea
            Using border As New Pen(If(area.BorderColor.IsEmpty, Color.Black, area.BorderColor))
                e.Graphics.DrawRectangle(border, r)
            End Using
            Dim xMin, xMax, yMin, yMax As Double
            area.AxisX.Range(Series, True, xMin, xMax)
            area.AxisY.Range(Series, False, yMin, yMax)
            e.Graphics.SetClip(r)
            For Each s As Series In Series
                If s.Points.Count < 2 Then Continue For
                Dim pts(s.Points.Count - 1) As PointF
                For i As Integer = 0 To pts.Length - 1
                    pts(i) = New PointF(CSng(r.Left + (s.Points(i).XValue - xMin) / (xMax - xMin) * r.Width),
                                        CSng(r.Bottom - (s.Points(i).YValue - yMin) / (yMax - yMin) * r.Height))
                Next
                ' DashDot and DashDotDot fall through to a solid pen in this stub, whereas the
                ' library draws them dashed.
                Using p As New Pen(If(s.Color.IsEmpty, Color.SteelBlue, s.Color), 2)
                    If s.BorderDashStyle = ChartDashStyle.Dash Then p.DashStyle = Drawing2D.DashStyle.Dash
                    If s.BorderDashStyle = ChartDashStyle.Dot Then p.DashStyle = Drawing2D.DashStyle.Dot
                    e.Graphics.DrawLines(p, pts)
                End Using
            Next
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
        Private ReadOnly owner As Chart

        Friend Sub New(chart As Chart)
            owner = chart
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ChartArea)
            item.Owner = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Private ReadOnly owner As Chart

        Friend Sub New(chart As Chart)
            owner = chart
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function

        ''' <summary>The series of that name; Nothing where none has it.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                For Each s As Series In Me
                    If s.Name = name Then Return s
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BorderColor As Color
        Public ReadOnly Property AxisX As New Axis(Me)
        Public ReadOnly Property AxisY As New Axis(Me)
        Friend Owner As Chart
    End Class

    Public Class Axis
        Private ReadOnly area As ChartArea
        Private min As Double = Double.NaN
        Private max As Double = Double.NaN
        Public ReadOnly Property MajorGrid As New Switch
        Public ReadOnly Property LabelStyle As New Switch
        Public ReadOnly Property MajorTickMark As New Switch

        Friend Sub New(owner As ChartArea)
            area = owner
        End Sub

        ''' <summary>NaN until set: the axis then spans its series' values.</summary>
        Public Property Minimum As Double
            Get
                Return min
            End Get
            Set(value As Double)
                min = value
                If area.Owner IsNot Nothing Then area.Owner.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return max
            End Get
            Set(value As Double)
                max = value
                If area.Owner IsNot Nothing Then area.Owner.Invalidate()
            End Set
        End Property

        Friend Sub Range(all As SeriesCollection, isX As Boolean, ByRef lo As Double, ByRef hi As Double)
            lo = Double.MaxValue : hi = Double.MinValue
            For Each s As Series In all
                For Each p As DataPoint In s.Points
                    Dim v As Double = If(isX, p.XValue, p.YValue)
                    lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                Next
            Next
            If Not Double.IsNaN(min) Then lo = min
            If Not Double.IsNaN(max) Then hi = max
            If lo > hi Then lo = 0 : hi = 1
            If lo = hi Then hi = lo + 1
        End Sub
    End Class

    ''' <summary>The Enabled switch of an axis' grid, labels and tick marks.</summary>
    Public Class Switch
        Public Property Enabled As Boolean = True
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public ReadOnly Property Points As New DataPointCollection

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            ' Both values go through CDbl here, so a non-numeric string X throws, whereas the
            ' library's AddXY takes it as a category label.
            Add(New DataPoint With {.XValue = CDbl(xValue), .YValue = CDbl(yValue)})
            Return Count - 1
        End Function
    End Class
End Namespace
