' Stand-in for the chart control of System.Windows.Forms.DataVisualization, written because
' Mono's version of that assembly is unfinished (adding chart areas or series throws).
' AxisScale is the range an axis is drawn with and where its grid lines fall.

Namespace System.Windows.Forms.DataVisualization.Charting

    Friend NotInheritable Class AxisScale

        Public Min As Double
        Public Max As Double
        Public IsLog As Boolean
        ''' <summary>Step of the automatic range (linear axes); 0 when not known.</summary>
        Public AutoStep As Double

        ''' <summary>Range from the axis settings and the data limits (infinite when no data).
        ''' Set Minimum/Maximum win; what is not set is taken from the data, rounded outwards.
        ''' Nothing when neither bound is set and there is no data.</summary>
        Public Shared Function Create(axis As Axis, dataMin As Double, dataMax As Double) As AxisScale
            Dim setMin As Double = axis.SetMinimum
            Dim setMax As Double = axis.SetMaximum
            Dim hasData As Boolean = dataMin <= dataMax
            Dim s As New AxisScale With {.IsLog = axis.IsLogarithmic}

            If Not hasData AndAlso Double.IsNaN(setMin) AndAlso Double.IsNaN(setMax) Then Return Nothing

            If s.IsLog Then
                If Not Double.IsNaN(setMin) AndAlso setMin <= 0 Then setMin = Double.NaN
                If Not Double.IsNaN(setMax) AndAlso setMax <= 0 Then setMax = Double.NaN
                Dim lo As Double, hi As Double
                If hasData Then
                    lo = Math.Pow(10, Math.Floor(Math.Log10(dataMin)))
                    hi = Math.Pow(10, Math.Ceiling(Math.Log10(dataMax)))
                Else
                    lo = 1 : hi = 10
                End If
                If Not Double.IsNaN(setMin) Then lo = setMin
                If Not Double.IsNaN(setMax) Then hi = setMax
                If Not hasData Then
                    If Double.IsNaN(setMin) Then lo = hi / 10
                    If Double.IsNaN(setMax) Then hi = lo * 10
                End If
                If hi <= lo Then
                    If Double.IsNaN(setMax) Then hi = lo * 10 Else lo = hi / 10
                End If
                s.Min = lo : s.Max = hi
                Return s
            End If

            Dim dMin As Double = dataMin, dMax As Double = dataMax
            If Not hasData Then
                If Not Double.IsNaN(setMin) Then dMin = setMin Else dMin = setMax - 1
                If Not Double.IsNaN(setMax) Then dMax = setMax Else dMax = setMin + 1
            End If
            If axis.IsStartedFromZero Then
                If dMin > 0 AndAlso Double.IsNaN(setMin) Then dMin = 0
                If dMax < 0 AndAlso Double.IsNaN(setMax) Then dMax = 0
            End If
            If Not Double.IsNaN(setMin) Then dMin = setMin
            If Not Double.IsNaN(setMax) Then dMax = setMax
            If dMax <= dMin Then
                Dim pad As Double = If(dMin = 0, 1, Math.Abs(dMin) * 0.1)
                If Double.IsNaN(setMax) Then dMax = dMin + pad Else dMin = dMax - pad
            End If
            Dim stepSize As Double = NiceStep(dMax - dMin, 5)
            s.AutoStep = stepSize
            s.Min = If(Double.IsNaN(setMin), Math.Floor(dMin / stepSize + 0.000000001) * stepSize, setMin)
            s.Max = If(Double.IsNaN(setMax), Math.Ceiling(dMax / stepSize - 0.000000001) * stepSize, setMax)
            If s.Max <= s.Min Then s.Max = s.Min + stepSize
            Return s
        End Function

        ''' <summary>A round step (1, 2 or 5 times a power of ten) giving about count divisions.</summary>
        Public Shared Function NiceStep(span As Double, count As Integer) As Double
            If span <= 0 OrElse Double.IsNaN(span) OrElse Double.IsInfinity(span) Then Return 1
            Dim raw As Double = span / Math.Max(1, count)
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f As Double = raw / magnitude
            Dim nice As Double
            If f <= 1 Then
                nice = 1
            ElseIf f <= 2 Then
                nice = 2
            ElseIf f <= 5 Then
                nice = 5
            Else
                nice = 10
            End If
            Return nice * magnitude
        End Function

        ''' <summary>Position of a value along the axis, 0 at Min and 1 at Max (NaN if it has none).</summary>
        Public Function Fraction(v As Double) As Double
            If IsLog Then
                If v <= 0 Then Return Double.NaN
                Return (Math.Log10(v) - Math.Log10(Min)) / (Math.Log10(Max) - Math.Log10(Min))
            End If
            Return (v - Min) / (Max - Min)
        End Function

        ''' <summary>Values of the major grid lines and labels. The interval, when given, is in
        ''' powers of ten on a logarithmic axis.</summary>
        Public Function MajorValues(interval As Double, wanted As Integer) As List(Of Double)
            Dim result As New List(Of Double)
            If IsLog Then
                Dim stepDecades As Double = If(interval > 0, interval, 1)
                Dim k As Double = Math.Ceiling(Math.Log10(Min) - 0.000000001)
                Dim kEnd As Double = Math.Floor(Math.Log10(Max) + 0.000000001)
                While k <= kEnd AndAlso result.Count < 200
                    result.Add(Math.Pow(10, k))
                    k += stepDecades
                End While
                Return result
            End If
            Dim stepSize As Double = If(interval > 0, interval, NiceStep(Max - Min, wanted))
            If (Max - Min) / stepSize > 200 Then stepSize = NiceStep(Max - Min, 200)
            Dim first As Double = Math.Ceiling(Min / stepSize - 0.000000001)
            Dim last As Double = Math.Floor(Max / stepSize + 0.000000001)
            For i As Double = first To last
                Dim v As Double = i * stepSize
                If Math.Abs(v) < stepSize * 0.000000001 Then v = 0
                result.Add(v)
            Next
            Return result
        End Function

        ''' <summary>Values of the minor grid lines: 2..9 times each power of ten on a logarithmic
        ''' axis, otherwise every interval (or a fifth of the major step).</summary>
        Public Function MinorValues(interval As Double, majorStep As Double) As List(Of Double)
            Dim result As New List(Of Double)
            If IsLog Then
                Dim k As Double = Math.Floor(Math.Log10(Min))
                Dim kEnd As Double = Math.Ceiling(Math.Log10(Max))
                While k <= kEnd AndAlso result.Count < 2000
                    Dim decade As Double = Math.Pow(10, k)
                    For m As Integer = 2 To 9
                        Dim v As Double = m * decade
                        If v > Min AndAlso v < Max Then result.Add(v)
                    Next
                    k += 1
                End While
                Return result
            End If
            Dim stepSize As Double = If(interval > 0, interval, majorStep / 5)
            If stepSize <= 0 OrElse (Max - Min) / stepSize > 1000 Then Return result
            Dim first As Double = Math.Ceiling(Min / stepSize - 0.000000001)
            Dim last As Double = Math.Floor(Max / stepSize + 0.000000001)
            For i As Double = first To last
                result.Add(i * stepSize)
            Next
            Return result
        End Function

        Public Function Label(v As Double, majorStep As Double) As String
            If IsLog Then Return v.ToString("G6", Globalization.CultureInfo.CurrentCulture)
            Dim decimals As Integer = 0
            If majorStep > 0 AndAlso majorStep < 1 Then
                decimals = Math.Min(10, CInt(Math.Ceiling(-Math.Log10(majorStep) - 0.000000001)))
            End If
            Return Math.Round(v, decimals).ToString("F" & decimals.ToString(), Globalization.CultureInfo.CurrentCulture)
        End Function

    End Class

End Namespace
