' Stand-in for the chart control of System.Windows.Forms.DataVisualization, written because
' Mono's version of that assembly is unfinished (adding chart areas or series throws, saving
' an image is not implemented). This is a plain renderer, not a rebuild: each enabled series is
' drawn as a straight line through its points inside its chart area, with a frame, grid lines,
' axis labels and titles and a legend. 3D, gradients, palettes and markers are held, not drawn.

Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Draws the whole chart with GDI+ on each paint, and draws the same picture into a white
    ''' 24-bit bitmap for SaveImage. The Palette setter and EndInit call RequestRedraw.
    ''' RequestRedraw does nothing between BeginInit and EndInit or before the window handle exists,
    ''' and it queues at most one Invalidate until OnPaint clears the pending flag. DrawChart first
    ''' takes each legend's band off the edges of the control. It then splits the remaining height
    ''' equally among the chart areas. Each area works out its axis scales, then the label margins,
    ''' then grid lines, series lines, frame and labels, in that order.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private _initializing As Boolean
        Private _redrawPending As Boolean
        Private _palette As ChartColorPalette = ChartColorPalette.BrightPastel

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Legends As LegendCollection

        ''' <summary>Held only.</summary>
        Public Property BackSecondaryColor As Color = Color.Empty
        ''' <summary>Held only.</summary>
        Public Property BackGradientStyle As GradientStyle = GradientStyle.None
        ''' <summary>Held only: drawing errors are always caught and shown in the control.</summary>
        Public Property SuppressExceptions As Boolean
        ''' <summary>Held only, except that with ChartColorPalette.None and PaletteCustomColors
        ''' set, those colours are used for series without a colour of their own.</summary>
        Public Property PaletteCustomColors As Color() = New Color() {}

        ' Colours for series that have none of their own, in series order.
        Private Shared ReadOnly DefaultColors As Color() = {
            Color.RoyalBlue, Color.Red, Color.FromArgb(0, 150, 0), Color.DarkOrange,
            Color.DarkViolet, Color.Teal, Color.SaddleBrown, Color.Magenta,
            Color.Olive, Color.Navy, Color.DeepPink, Color.Gray}

        Public Sub New()
            Series = New SeriesCollection(Me)
            ChartAreas = New ChartAreaCollection(Me)
            Legends = New LegendCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
        End Sub

        Public Property Palette As ChartColorPalette
            Get
                Return _palette
            End Get
            Set(value As ChartColorPalette)
                _palette = value
                RequestRedraw()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RequestRedraw()
        End Sub

        ''' <summary>Asks for one repaint, however many changes come before it happens.</summary>
        Friend Sub RequestRedraw()
            If _initializing OrElse _redrawPending OrElse Not IsHandleCreated Then Return
            _redrawPending = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            ' Everything, background included, is drawn in OnPaint.
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _redrawPending = False
            DrawChart(e.Graphics, ClientRectangle)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Writes the chart, drawn as on screen at the control's size, to a file.</summary>
        Public Sub SaveImage(imageFileName As String, format As ChartImageFormat)
            Using bmp As Bitmap = RenderBitmap()
                bmp.Save(imageFileName, ToImageFormat(format))
            End Using
        End Sub

        Private Function RenderBitmap() As Bitmap
            Dim w As Integer = Math.Max(1, Width)
            Dim h As Integer = Math.Max(1, Height)
            Dim bmp As New Bitmap(w, h, PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                DrawChart(g, New Rectangle(0, 0, w, h))
            End Using
            Return bmp
        End Function

        Private Shared Function ToImageFormat(format As ChartImageFormat) As ImageFormat
            Select Case format
                Case ChartImageFormat.Png : Return ImageFormat.Png
                Case ChartImageFormat.Bmp : Return ImageFormat.Bmp
                Case ChartImageFormat.Tiff : Return ImageFormat.Tiff
                Case ChartImageFormat.Gif : Return ImageFormat.Gif
                ' Emf, EmfPlus and EmfDual end up here and are written as JPEG data under the
                ' given file name. The library's Chart writes those formats as metafiles instead.
                Case Else : Return ImageFormat.Jpeg
            End Select
        End Function

        ''' <summary>Colour a series is drawn in: its own, else the next default colour.</summary>
        Friend Function SeriesColor(s As Series) As Color
            If Not s.Color.IsEmpty Then Return s.Color
            Dim index As Integer = Math.Max(0, Series.IndexOf(s))
            ' Every palette other than None is ignored here. A series with no colour of its own
            ' takes this fixed list in series order, while the library's Chart takes such colours
            ' from the chosen Palette, which is BrightPastel by default. For example, the series
            ' at index 13 gets entry 13 Mod 12 = 1, which is Red.
            Dim colors As Color() = DefaultColors
            If _palette = ChartColorPalette.None AndAlso PaletteCustomColors IsNot Nothing AndAlso
               PaletteCustomColors.Length > 0 Then
                colors = PaletteCustomColors
            End If
            Return colors(index Mod colors.Length)
        End Function

        ' ---------------------------------------------------------------- drawing

        Private Sub DrawChart(g As Graphics, bounds As Rectangle)
            Try
                g.SmoothingMode = SmoothingMode.AntiAlias
                If BackColor.A > 0 Then
                    Using b As New SolidBrush(BackColor)
                        g.FillRectangle(b, bounds)
                    End Using
                End If
                Dim remaining As Rectangle = Rectangle.Inflate(bounds, -4, -4)
                For Each lg As Legend In Legends
                    remaining = DrawLegend(g, lg, remaining)
                Next
                If ChartAreas.Count = 0 Then Return
                Dim share As Integer = remaining.Height \ ChartAreas.Count
                For i As Integer = 0 To ChartAreas.Count - 1
                    Dim r As New Rectangle(remaining.Left, remaining.Top + i * share, remaining.Width, share)
                    DrawArea(g, ChartAreas(i), r)
                Next
            Catch ex As Exception
                g.ResetClip()
                g.DrawString("Chart error: " & ex.Message, Font, Brushes.Red, bounds.Left + 4, bounds.Top + 4)
            End Try
        End Sub

        Private Function LegendSeries(lg As Legend) As List(Of Series)
            Dim result As New List(Of Series)
            For Each s As Series In Series
                If Not s.Enabled OrElse s.Name = "" Then Continue For
                Dim target As Legend = Legends.FindByName(s.Legend)
                If target Is Nothing AndAlso Legends.Count > 0 Then target = Legends(0)
                If target Is lg Then result.Add(s)
            Next
            Return result
        End Function

        ''' <summary>Draws a legend on its docking side and returns the room left for chart areas.</summary>
        Private Function DrawLegend(g As Graphics, lg As Legend, room As Rectangle) As Rectangle
            Dim items As List(Of Series) = LegendSeries(lg)
            If items.Count = 0 OrElse room.Width < 40 OrElse room.Height < 40 Then Return room
            Const swatch As Integer = 20
            Dim lineH As Integer = Font.Height + 2
            Dim widths As New List(Of Integer)
            For Each s As Series In items
                widths.Add(swatch + 4 + CInt(Math.Ceiling(g.MeasureString(s.Name, Font).Width)) + 10)
            Next

            ' Work out rows (top/bottom) or one column (left/right) and each item's spot.
            Dim horizontal As Boolean = lg.Docking = Docking.Top OrElse lg.Docking = Docking.Bottom
            Dim spots As New List(Of Point)
            Dim legendRect As Rectangle
            If horizontal Then
                Dim rows As New List(Of List(Of Integer))
                Dim rowWidths As New List(Of Integer)
                Dim current As New List(Of Integer)
                Dim width As Integer = 0
                For i As Integer = 0 To items.Count - 1
                    If current.Count > 0 AndAlso width + widths(i) > room.Width Then
                        rows.Add(current) : rowWidths.Add(width)
                        current = New List(Of Integer) : width = 0
                    End If
                    current.Add(i) : width += widths(i)
                Next
                rows.Add(current) : rowWidths.Add(width)
                Dim height As Integer = Math.Min(rows.Count * lineH + 4, room.Height \ 2)
                Dim top As Integer = If(lg.Docking = Docking.Top, room.Top, room.Bottom - height)
                legendRect = New Rectangle(room.Left, top, room.Width, height)
                For i As Integer = 0 To items.Count - 1 : spots.Add(Point.Empty) : Next
                For r As Integer = 0 To rows.Count - 1
                    Dim x As Integer = AlignStart(lg.Alignment, room.Left, room.Width, rowWidths(r))
                    For Each i As Integer In rows(r)
                        spots(i) = New Point(x, top + 2 + r * lineH)
                        x += widths(i)
                    Next
                Next
                If lg.Docking = Docking.Top Then
                    room = New Rectangle(room.Left, room.Top + height, room.Width, room.Height - height)
                Else
                    room = New Rectangle(room.Left, room.Top, room.Width, room.Height - height)
                End If
            Else
                Dim width As Integer = Math.Min(widths.Max() + 4, room.Width \ 2)
                Dim height As Integer = items.Count * lineH
                Dim left As Integer = If(lg.Docking = Docking.Left, room.Left, room.Right - width)
                Dim top As Integer = AlignStart(lg.Alignment, room.Top, room.Height, height)
                legendRect = New Rectangle(left, room.Top, width, room.Height)
                For i As Integer = 0 To items.Count - 1
                    spots.Add(New Point(left + 2, top + i * lineH))
                Next
                If lg.Docking = Docking.Left Then
                    room = New Rectangle(room.Left + width, room.Top, room.Width - width, room.Height)
                Else
                    room = New Rectangle(room.Left, room.Top, room.Width - width, room.Height)
                End If
            End If

            g.SetClip(legendRect)
            For i As Integer = 0 To items.Count - 1
                Dim s As Series = items(i)
                Dim p As Point = spots(i)
                Dim midY As Integer = p.Y + lineH \ 2
                Using pen As New Pen(SeriesColor(s), Math.Max(2, Math.Min(s.BorderWidth, 4)))
                    pen.DashStyle = ToDashStyle(s.BorderDashStyle)
                    g.DrawLine(pen, p.X, midY, p.X + swatch, midY)
                End Using
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(s.Name, Font, b, p.X + swatch + 4, p.Y + 1)
                End Using
            Next
            g.ResetClip()
            Return room
        End Function

        Private Shared Function AlignStart(alignment As StringAlignment, start As Integer, room As Integer, size As Integer) As Integer
            Select Case alignment
                Case StringAlignment.Center : Return start + Math.Max(0, (room - size) \ 2)
                Case StringAlignment.Far : Return start + Math.Max(0, room - size)
                Case Else : Return start
            End Select
        End Function

        Private Shared Function ToDashStyle(style As ChartDashStyle) As DashStyle
            If style = ChartDashStyle.Dash Then Return DashStyle.Dash
            ' Dot, DashDot and DashDotDot all fall through to a solid line here, while the
            ' library's Chart draws each of those patterns.
            Return DashStyle.Solid
        End Function

        Private Sub DrawArea(g As Graphics, area As ChartArea, r As Rectangle)
            If r.Width < 30 OrElse r.Height < 30 Then Return
            Dim seriesList As List(Of Series) = area.SeriesInArea()
            Dim useY2 As Boolean = area.UsesSecondaryY()
            Dim xs As AxisScale = area.AxisX.ComputeScale()
            Dim ys As AxisScale = area.AxisY.ComputeScale()
            Dim y2s As AxisScale = If(useY2, area.AxisY2.ComputeScale(), Nothing)
            If xs Is Nothing Then xs = New AxisScale With {.Min = 0, .Max = 1, .IsLog = False}
            If ys Is Nothing Then ys = New AxisScale With {.Min = 0, .Max = 1, .IsLog = False}
            If useY2 AndAlso y2s Is Nothing Then y2s = New AxisScale With {.Min = 0, .Max = 1, .IsLog = False}

            Dim textH As Integer = Font.Height
            Dim wantedY As Integer = Math.Max(2, r.Height \ 45)
            Dim yMajor As List(Of Double) = ys.MajorValues(0, wantedY)
            Dim yStep As Double = StepOf(yMajor, ys)
            Dim y2Major As List(Of Double) = If(useY2, y2s.MajorValues(0, wantedY), New List(Of Double))
            Dim y2Step As Double = If(useY2, StepOf(y2Major, y2s), 0)

            ' Margins: labels and titles around the plot.
            Dim left As Integer = 6 + LabelWidth(g, ys, yMajor, yStep) + 6
            If area.AxisY.Title <> "" Then left += textH + 4
            Dim right As Integer = 14
            If useY2 Then
                right = 6 + LabelWidth(g, y2s, y2Major, y2Step) + 6
                If area.AxisY2.Title <> "" Then right += textH + 4
            End If
            Dim top As Integer = textH \ 2 + 4
            Dim bottom As Integer = textH + 10
            If area.AxisX.Title <> "" Then bottom += textH + 4
            Dim plot As New Rectangle(r.Left + left, r.Top + top, r.Width - left - right, r.Height - top - bottom)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return

            Dim xMajor As List(Of Double) = xs.MajorValues(0, Math.Max(2, plot.Width \ 80))
            Dim xStep As Double = StepOf(xMajor, xs)

            If area.BackColor.A > 0 Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If

            ' Grid lines: minor first, then major.
            g.SmoothingMode = SmoothingMode.None
            If area.AxisX.MinorGrid.Enabled Then
                DrawGridX(g, plot, xs, xs.MinorValues(If(xs.IsLog, 0, area.AxisX.MinorGrid.Interval), xStep), area.AxisX.MinorGrid.LineColor)
            End If
            If area.AxisY.MinorGrid.Enabled Then
                DrawGridY(g, plot, ys, ys.MinorValues(If(ys.IsLog, 0, area.AxisY.MinorGrid.Interval), yStep), area.AxisY.MinorGrid.LineColor)
            End If
            If area.AxisX.MajorGrid.Enabled Then DrawGridX(g, plot, xs, xMajor, area.AxisX.MajorGrid.LineColor)
            If area.AxisY.MajorGrid.Enabled Then DrawGridY(g, plot, ys, yMajor, area.AxisY.MajorGrid.LineColor)

            ' Series.
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.SetClip(plot)
            For Each s As Series In seriesList
                DrawSeries(g, plot, s, xs, If(s.YAxisType = AxisType.Secondary AndAlso useY2, y2s, ys))
            Next
            g.ResetClip()
            g.SmoothingMode = SmoothingMode.None

            ' Frame.
            Using penX As New Pen(area.AxisX.LineColor), penY As New Pen(area.AxisY.LineColor)
                g.DrawLine(penX, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                g.DrawLine(penX, plot.Left, plot.Top, plot.Right, plot.Top)
                g.DrawLine(penY, plot.Left, plot.Top, plot.Left, plot.Bottom)
                If useY2 Then
                    Using penY2 As New Pen(area.AxisY2.LineColor)
                        g.DrawLine(penY2, plot.Right, plot.Top, plot.Right, plot.Bottom)
                    End Using
                Else
                    g.DrawLine(penY, plot.Right, plot.Top, plot.Right, plot.Bottom)
                End If
            End Using

            ' Labels and titles.
            Using textBrush As New SolidBrush(ForeColor)
                Dim lastRight As Single = Single.MinValue
                For Each v As Double In xMajor
                    Dim x As Single = CSng(plot.Left + xs.Fraction(v) * plot.Width)
                    Dim text As String = xs.Label(v, xStep)
                    Dim w As Single = g.MeasureString(text, Font).Width
                    Dim lx As Single = x - w / 2
                    If lx < lastRight + 4 Then Continue For
                    g.DrawLine(Pens.Gray, x, plot.Bottom, x, plot.Bottom + 4)
                    g.DrawString(text, Font, textBrush, lx, plot.Bottom + 5)
                    lastRight = lx + w
                Next
                For Each v As Double In yMajor
                    Dim y As Single = CSng(plot.Bottom - ys.Fraction(v) * plot.Height)
                    Dim text As String = ys.Label(v, yStep)
                    Dim w As Single = g.MeasureString(text, Font).Width
                    g.DrawLine(Pens.Gray, plot.Left - 4, y, plot.Left, y)
                    g.DrawString(text, Font, textBrush, plot.Left - 6 - w, y - textH / 2.0F)
                Next
                If useY2 Then
                    For Each v As Double In y2Major
                        Dim y As Single = CSng(plot.Bottom - y2s.Fraction(v) * plot.Height)
                        g.DrawLine(Pens.Gray, plot.Right, y, plot.Right + 4, y)
                        g.DrawString(y2s.Label(v, y2Step), Font, textBrush, plot.Right + 6, y - textH / 2.0F)
                    Next
                End If
                Using centred As New StringFormat With {.Alignment = StringAlignment.Center}
                    If area.AxisX.Title <> "" Then
                        g.DrawString(area.AxisX.Title, Font, textBrush,
                                     plot.Left + plot.Width / 2.0F, plot.Bottom + textH + 8, centred)
                    End If
                    If area.AxisY.Title <> "" Then
                        DrawVertical(g, area.AxisY.Title, textBrush, r.Left + 2, plot.Top + plot.Height / 2.0F, centred)
                    End If
                    If useY2 AndAlso area.AxisY2.Title <> "" Then
                        DrawVertical(g, area.AxisY2.Title, textBrush, r.Right - textH - 2, plot.Top + plot.Height / 2.0F, centred)
                    End If
                End Using
            End Using
        End Sub

        Private Sub DrawVertical(g As Graphics, text As String, brush As Brush, x As Single, midY As Single, format As StringFormat)
            Dim saved As GraphicsState = g.Save()
            g.TranslateTransform(x, midY)
            g.RotateTransform(-90)
            g.DrawString(text, Font, brush, 0, 0, format)
            g.Restore(saved)
        End Sub

        ''' <summary>Step between the major values, or the automatic step of the range.</summary>
        Private Shared Function StepOf(values As List(Of Double), scale As AxisScale) As Double
            If values.Count >= 2 Then Return values(1) - values(0)
            Return If(scale.AutoStep > 0, scale.AutoStep, scale.Max - scale.Min)
        End Function

        Private Function LabelWidth(g As Graphics, scale As AxisScale, values As List(Of Double), stepSize As Double) As Integer
            Dim widest As Single = 0
            For Each v As Double In values
                widest = Math.Max(widest, g.MeasureString(scale.Label(v, stepSize), Font).Width)
            Next
            Return CInt(Math.Ceiling(widest))
        End Function

        Private Shared Sub DrawGridX(g As Graphics, plot As Rectangle, scale As AxisScale, values As List(Of Double), color As Color)
            Using pen As New Pen(color)
                For Each v As Double In values
                    Dim f As Double = scale.Fraction(v)
                    If Double.IsNaN(f) OrElse f < 0 OrElse f > 1 Then Continue For
                    Dim x As Single = CSng(plot.Left + f * plot.Width)
                    g.DrawLine(pen, x, plot.Top, x, plot.Bottom)
                Next
            End Using
        End Sub

        Private Shared Sub DrawGridY(g As Graphics, plot As Rectangle, scale As AxisScale, values As List(Of Double), color As Color)
            Using pen As New Pen(color)
                For Each v As Double In values
                    Dim f As Double = scale.Fraction(v)
                    If Double.IsNaN(f) OrElse f < 0 OrElse f > 1 Then Continue For
                    Dim y As Single = CSng(plot.Bottom - f * plot.Height)
                    g.DrawLine(pen, plot.Left, y, plot.Right, y)
                Next
            End Using
        End Sub

        ''' <summary>A straight line through the points; a point with no place on the axes
        ''' (NaN, or not positive on a logarithmic axis) breaks the line.</summary>
        Private Sub DrawSeries(g As Graphics, plot As Rectangle, s As Series, xs As AxisScale, ys As AxisScale)
            If s.Points.Count < 2 Then Return
            Using pen As New Pen(SeriesColor(s), Math.Max(1, s.BorderWidth))
                pen.DashStyle = ToDashStyle(s.BorderDashStyle)
                pen.LineJoin = LineJoin.Round
                Dim run As New List(Of PointF)
                For Each p As DataPoint In s.Points
                    Dim fx As Double = xs.Fraction(p.XValue)
                    Dim fy As Double = If(p.YValues Is Nothing OrElse p.YValues.Length = 0, Double.NaN, ys.Fraction(p.YValues(0)))
                    If Double.IsNaN(fx) OrElse Double.IsNaN(fy) OrElse Double.IsInfinity(fx) OrElse Double.IsInfinity(fy) Then
                        FlushRun(g, pen, run)
                        Continue For
                    End If
                    ' Keep far-off points within what GDI+ can take; the clip hides them anyway.
                    fx = Math.Max(-50, Math.Min(51, fx))
                    fy = Math.Max(-50, Math.Min(51, fy))
                    run.Add(New PointF(CSng(plot.Left + fx * plot.Width), CSng(plot.Bottom - fy * plot.Height)))
                Next
                FlushRun(g, pen, run)
            End Using
        End Sub

        Private Shared Sub FlushRun(g As Graphics, pen As Pen, run As List(Of PointF))
            If run.Count >= 2 Then g.DrawLines(pen, run.ToArray())
            run.Clear()
        End Sub

    End Class

End Namespace
