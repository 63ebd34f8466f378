' Stand-in for the chart control of System.Windows.Forms.DataVisualization, written because
' Mono's version of that assembly is unfinished (adding chart areas or series throws).
' These are the parts of a chart: they hold what the program sets and give it back. Settings
' that only change looks (3D, gradients, palettes, cursors, scroll bars) are held, not drawn.

Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>Base of every chart part: knows its owner so a change can repaint the chart.</summary>
    Public MustInherit Class ChartElement

        Friend Owner As Object

        Friend Function GetChart() As Chart
            Dim o As Object = Owner
            Dim guard As Integer = 0
            While o IsNot Nothing AndAlso guard < 16
                If TypeOf o Is Chart Then Return DirectCast(o, Chart)
                If TypeOf o Is ChartElement Then
                    o = DirectCast(o, ChartElement).Owner
                Else
                    Return Nothing
                End If
                guard += 1
            End While
            Return Nothing
        End Function

        Friend Sub Changed()
            Dim c As Chart = GetChart()
            If c IsNot Nothing Then c.RequestRedraw()
        End Sub

    End Class

    Public MustInherit Class ChartNamedElement
        Inherits ChartElement

        Private _name As String = ""

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
                Changed()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return _name
        End Function

    End Class

    ''' <summary>A list of named chart parts, reachable by index or by name.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Friend Chart As Chart

        Friend Sub New(owner As Chart)
            Chart = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found As T = FindByName(name)
                If found Is Nothing Then
                    Throw New ArgumentException("No chart element named '" & name & "'.", NameOf(name))
                End If
                Return found
            End Get
        End Property

        ''' <summary>
        ''' This stub's FindByName is Friend, while the library's is public and returns null for an
        ''' unknown name, so code outside this assembly can look an element up only through the name
        ''' indexer, which throws.
        ''' </summary>
        Friend Function FindByName(name As String) As T
            For Each element As T In Me
                If String.Equals(element.Name, name, StringComparison.Ordinal) Then Return element
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Unlike the library's collection, which throws an ArgumentException when an element with
        ''' the same name is already present, this stub accepts duplicate names, so FindByName and
        ''' the name indexer then return the first match.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            item.Owner = Chart
            MyBase.InsertItem(index, item)
            Redraw()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            item.Owner = Chart
            MyBase.SetItem(index, item)
            Redraw()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me.Items(index).Owner = Nothing
            MyBase.RemoveItem(index)
            Redraw()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each element As T In Me.Items
                element.Owner = Nothing
            Next
            MyBase.ClearItems()
            Redraw()
        End Sub

        Private Sub Redraw()
            If Chart IsNot Nothing Then Chart.RequestRedraw()
        End Sub

    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>One point of a series: an X value and its Y values.</summary>
    Public Class DataPoint

        Public Property XValue As Double
        Public Property YValues As Double()

        Public Sub New()
            YValues = New Double() {0.0}
        End Sub

    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(owner As Series)
            _series = owner
        End Sub

        ''' <summary>Appends a point and returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim point As New DataPoint()
            point.XValue = ToDouble(xValue, Count + 1)
            If yValue Is Nothing OrElse yValue.Length = 0 Then
                point.YValues = New Double() {0.0}
            Else
                Dim ys(yValue.Length - 1) As Double
                For i As Integer = 0 To yValue.Length - 1
                    ys(i) = ToDouble(yValue(i), 0.0)
                Next
                point.YValues = ys
            End If
            Add(point)
            Return Count - 1
        End Function

        Private Shared Function ToDouble(value As Object, fallback As Double) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Double.NaN
            Try
                Return Convert.ToDouble(value, Globalization.CultureInfo.CurrentCulture)
            Catch ex As FormatException
                Return fallback
            Catch ex As InvalidCastException
                Return fallback
            Catch ex As OverflowException
                Return fallback
            End Try
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            _series.Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As DataPoint)
            MyBase.SetItem(index, item)
            _series.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _series.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _series.Changed()
        End Sub

    End Class

    Public Class Series
        Inherits ChartNamedElement

        Private _chartArea As String = ""
        Private _legend As String = ""
        Private _chartType As SeriesChartType = SeriesChartType.Line
        Private _yAxisType As AxisType = AxisType.Primary
        Private _color As Color = Color.Empty
        Private _borderWidth As Integer = 1
        Private _borderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Private _enabled As Boolean = True

        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        ''' <summary>Name of the chart area the series is drawn in.</summary>
        Public Property ChartArea As String
            Get
                Return _chartArea
            End Get
            Set(value As String)
                _chartArea = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>Name of the legend the series is listed in.</summary>
        Public Property Legend As String
            Get
                Return _legend
            End Get
            Set(value As String)
                _legend = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>Both Line and Spline are drawn as straight segments between points.</summary>
        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                Changed()
            End Set
        End Property

        Public Property YAxisType As AxisType
            Get
                Return _yAxisType
            End Get
            Set(value As AxisType)
                _yAxisType = value
                Changed()
            End Set
        End Property

        ''' <summary>Color.Empty means "take the next palette colour".</summary>
        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Changed()
            End Set
        End Property

        ''' <summary>Line width in pixels.</summary>
        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Changed()
            End Set
        End Property

        Public Property BorderDashStyle As ChartDashStyle
            Get
                Return _borderDashStyle
            End Get
            Set(value As ChartDashStyle)
                _borderDashStyle = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        ''' <summary>Held only (point labels are not drawn).</summary>
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0!)

        ''' <summary>Held only.</summary>
        Public Property LabelBorderWidth As Integer = 1

        ''' <summary>Held only, e.g. "EmptyPointValue=Zero".</summary>
        Public Property CustomProperties As String = ""

    End Class

    Public Class Grid
        Inherits ChartElement

        Private _enabled As Boolean
        Private _interval As Double = Double.NaN
        Private _lineColor As Color = Color.Black

        Friend Sub New(owner As ChartElement, enabled As Boolean)
            Me.Owner = owner
            _enabled = enabled
        End Sub

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        ''' <summary>Spacing of the lines; NaN or 0 means automatic. On a logarithmic axis it is
        ''' counted in powers of the base.</summary>
        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                Changed()
            End Set
        End Property

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(value As Color)
                _lineColor = value
                Changed()
            End Set
        End Property

    End Class

    ''' <summary>Held only: tick marks are drawn only for the major grid.</summary>
    Public Class TickMark
        Inherits Grid
        Friend Sub New(owner As ChartElement, enabled As Boolean)
            MyBase.New(owner, enabled)
        End Sub
    End Class

    ''' <summary>Held only.</summary>
    Public Class AxisScrollBar
        Inherits ChartElement
        Public Property BackColor As Color = Color.Empty
    End Class

    ''' <summary>Held only (no mouse selection or zoom).</summary>
    Public Class Cursor
        Inherits ChartElement
        Public Property IsUserSelectionEnabled As Boolean
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    ''' <summary>Held only: charts are always drawn flat.</summary>
    Public Class ChartArea3DStyle
        Inherits ChartElement
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer = 30
        Public Property Rotation As Integer = 30
        Public Property PointDepth As Integer = 100
        Public Property IsRightAngleAxes As Boolean = True
        Public Property LightStyle As LightStyle = LightStyle.Simplistic
    End Class

    Public Class Axis
        Inherits ChartElement

        Friend ReadOnly Kind As AxisName
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN
        Private _isLogarithmic As Boolean
        Private _isStartedFromZero As Boolean = True
        Private _title As String = ""
        Private _lineColor As Color = Color.Black
        Private _enabled As AxisEnabled = AxisEnabled.Auto

        Public ReadOnly Property MajorGrid As Grid
        Public ReadOnly Property MinorGrid As Grid
        Public ReadOnly Property MinorTickMark As TickMark
        Public ReadOnly Property ScrollBar As AxisScrollBar

        Friend Sub New(owner As ChartArea, kind As AxisName)
            Me.Owner = owner
            Me.Kind = kind
            MajorGrid = New Grid(Me, True)
            MinorGrid = New Grid(Me, False)
            MinorTickMark = New TickMark(Me, False)
            ScrollBar = New AxisScrollBar() With {.Owner = Me}
        End Sub

        ''' <summary>Lower end of the axis. NaN (the default) means worked out from the data;
        ''' reading it then gives the value the chart would draw with, or NaN without data.</summary>
        Public Property Minimum As Double
            Get
                If Not Double.IsNaN(_minimum) Then Return _minimum
                Dim s As AxisScale = ComputeScale()
                Return If(s Is Nothing, Double.NaN, s.Min)
            End Get
            Set(value As Double)
                _minimum = value
                Changed()
            End Set
        End Property

        ''' <summary>Upper end of the axis; NaN means worked out from the data.</summary>
        Public Property Maximum As Double
            Get
                If Not Double.IsNaN(_maximum) Then Return _maximum
                Dim s As AxisScale = ComputeScale()
                Return If(s Is Nothing, Double.NaN, s.Max)
            End Get
            Set(value As Double)
                _maximum = value
                Changed()
            End Set
        End Property

        ''' <summary>Base-10 logarithmic scale.</summary>
        Public Property IsLogarithmic As Boolean
            Get
                Return _isLogarithmic
            End Get
            Set(value As Boolean)
                _isLogarithmic = value
                Changed()
            End Set
        End Property

        ''' <summary>When the range is automatic, stretch it to take in zero.</summary>
        Public Property IsStartedFromZero As Boolean
            Get
                Return _isStartedFromZero
            End Get
            Set(value As Boolean)
                _isStartedFromZero = value
                Changed()
            End Set
        End Property

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = If(value, "")
                Changed()
            End Set
        End Property

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(value As Color)
                _lineColor = value
                Changed()
            End Set
        End Property

        ''' <summary>Auto shows a secondary axis only when a series uses it.</summary>
        Public Property Enabled As AxisEnabled
            Get
                Return _enabled
            End Get
            Set(value As AxisEnabled)
                _enabled = value
                Changed()
            End Set
        End Property

        Friend ReadOnly Property SetMinimum As Double
            Get
                Return _minimum
            End Get
        End Property

        Friend ReadOnly Property SetMaximum As Double
            Get
                Return _maximum
            End Get
        End Property

        ''' <summary>The range this axis is drawn with, from the settings and the data of the
        ''' series that use it; Nothing when the axis has neither set bounds nor data.</summary>
        Friend Function ComputeScale() As AxisScale
            Dim area As ChartArea = TryCast(Owner, ChartArea)
            Dim dataMin As Double = Double.PositiveInfinity
            Dim dataMax As Double = Double.NegativeInfinity
            If area IsNot Nothing Then area.CollectData(Me, dataMin, dataMax)
            Return AxisScale.Create(Me, dataMin, dataMax)
        End Function

    End Class

    Friend Enum AxisName
        X
        Y
        X2
        Y2
    End Enum

    Public Class ChartArea
        Inherits ChartNamedElement

        Private _backColor As Color = Color.Empty

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property AxisX2 As Axis
        Public ReadOnly Property AxisY2 As Axis
        Public ReadOnly Property Area3DStyle As ChartArea3DStyle
        Public ReadOnly Property CursorX As Cursor
        Public ReadOnly Property CursorY As Cursor

        Public Sub New()
            AxisX = New Axis(Me, AxisName.X)
            AxisY = New Axis(Me, AxisName.Y)
            AxisX2 = New Axis(Me, AxisName.X2)
            AxisY2 = New Axis(Me, AxisName.Y2)
            Area3DStyle = New ChartArea3DStyle() With {.Owner = Me}
            CursorX = New Cursor() With {.Owner = Me}
            CursorY = New Cursor() With {.Owner = Me}
        End Sub

        ''' <summary>Fill of the plot area; Color.Empty leaves the chart background.</summary>
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Changed()
            End Set
        End Property

        ''' <summary>Held only.</summary>
        Public Property BackSecondaryColor As Color = Color.Empty

        ''' <summary>Held only.</summary>
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None

        ''' <summary>The enabled series of the chart drawn in this area.</summary>
        Friend Function SeriesInArea() As List(Of Series)
            Dim result As New List(Of Series)
            Dim c As Chart = GetChart()
            If c Is Nothing Then Return result
            Dim first As ChartArea = If(c.ChartAreas.Count > 0, c.ChartAreas(0), Nothing)
            For Each s As Series In c.Series
                If Not s.Enabled Then Continue For
                Dim target As ChartArea = c.ChartAreas.FindByName(s.ChartArea)
                ' A series whose ChartArea names no existing area is drawn in the first area here;
                ' the library uses the first area only for an empty name, and for an unknown name
                ' it throws when the chart is drawn.
                If target Is Nothing Then target = first
                If target Is Me Then result.Add(s)
            Next
            Return result
        End Function

        Friend Function UsesSecondaryY() As Boolean
            If AxisY2.Enabled = AxisEnabled.True Then Return True
            If AxisY2.Enabled = AxisEnabled.False Then Return False
            For Each s As Series In SeriesInArea()
                If s.YAxisType = AxisType.Secondary Then Return True
            Next
            Return False
        End Function

        ''' <summary>Smallest and largest finite values the series of this area give the axis.</summary>
        Friend Sub CollectData(axis As Axis, ByRef dataMin As Double, ByRef dataMax As Double)
            Dim isX As Boolean = axis.Kind = AxisName.X OrElse axis.Kind = AxisName.X2
            Dim wantSecondary As Boolean = axis.Kind = AxisName.Y2
            For Each s As Series In SeriesInArea()
                If Not isX AndAlso (s.YAxisType = AxisType.Secondary) <> wantSecondary Then Continue For
                If isX AndAlso axis.Kind = AxisName.X2 Then Continue For
                For Each p As DataPoint In s.Points
                    Dim v As Double
                    If isX Then
                        v = p.XValue
                    ElseIf p.YValues IsNot Nothing AndAlso p.YValues.Length > 0 Then
                        v = p.YValues(0)
                    Else
                        Continue For
                    End If
                    If Double.IsNaN(v) OrElse Double.IsInfinity(v) Then Continue For
                    If axis.IsLogarithmic AndAlso v <= 0 Then Continue For
                    If v < dataMin Then dataMin = v
                    If v > dataMax Then dataMax = v
                Next
            Next
        End Sub

    End Class

    Public Class Legend
        Inherits ChartNamedElement

        Private _docking As Docking = Docking.Right
        Private _alignment As StringAlignment = StringAlignment.Near

        Public Property Docking As Docking
            Get
                Return _docking
            End Get
            Set(value As Docking)
                _docking = value
                Changed()
            End Set
        End Property

        Public Property Alignment As StringAlignment
            Get
                Return _alignment
            End Get
            Set(value As StringAlignment)
                _alignment = value
                Changed()
            End Set
        End Property

    End Class

End Namespace
