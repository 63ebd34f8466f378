' Resamples a complex frequency response between the FFT grid and a fixed 500-point display grid,
' and draws it in the editor chart with optional extra traces. Decimate picks an FFT bin for each
' display frequency and fills runs of repeated picks using the chosen interpolation, then derives
' dB amplitude and degree phase. Update_Chart uses two change flags to keep the complex array and
' the amplitude/phase arrays in step before plotting. Save_for_plot reduces an FFT-length array to
' 500 averaged dB points in a Cepstrum_data row, which Update_Chart shows when that row's Plot
' flag is set. The arrow buttons move Window_start, and the three amplitude boxes write into the
' amplitude array at Window_start to Window_start+2, flag the change and redraw.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Response_Editor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Evaluates a natural cubic spline through five complex points at FFT_freqs(k) for each k
    ''' strictly between FFT_lo and FFT_hi, writing output_array(k); the two end indices are not
    ''' written. input_x(1..5) must be real and strictly increasing. FFT_evaluation_point is
    ''' overwritten for each k, so the value passed in is not used.
    ''' </summary>
    Public Sub Cubic_spline_complex(ByVal input_x, ByVal input_y, ByVal FFT_evaluation_point, ByVal FFT_lo, ByVal FFT_hi, ByRef output_array) 'input_x(5) ,input_y(5) 

        Const n As Integer = 5                                                  'the number of data points

        Dim num_points As Integer = n
        Dim index_1 As Integer, index_2 As Integer, index_3 As Integer
        Dim temp_C1 As ComplexMath.Complex, temp_C2 As ComplexMath.Complex, temp_C3 As ComplexMath.Complex, temp_C4 As ComplexMath.Complex
        Dim diagonal_super(4) As ComplexMath.Complex
        Dim diagonal_sub(5) As ComplexMath.Complex
        Dim identity_1 As ComplexMath.Complex = ComplexMath.toComplex(1, 0)
        Dim identity_6 As ComplexMath.Complex = ComplexMath.toComplex(6, 0)
        Dim slope(n) As ComplexMath.Complex
        Dim indices(2) As Integer
        Dim FFT_point_step_size As Double, delta_x As Double
        Dim mult_left As Double, mult_right As Double
        Dim identity_2_negative_x As ComplexMath.Complex
        Dim identity_2_positive_x As ComplexMath.Complex
        Dim identity_2_ratio_xs As ComplexMath.Complex

        ' slope holds the x positions as complex numbers so the solve below can mix them with
        ' complex y values; index 0 is unused because the arrays are 1-based.
        For index_1 = 1 To num_points
            slope(index_1) = ComplexMath.toComplex(input_x(index_1), 0)
        Next

        index_3 = num_points                                                    'solve tridiagonal system

        diagonal_sub(1) = ComplexMath.toComplex(0, 0)
        diagonal_super(1) = ComplexMath.toComplex(0, 0)
        ' Forward sweep of the tridiagonal system for second derivatives. temp_C1 is the
        ' fractional position of x(i) between its neighbours, diagonal_sub(i) becomes the
        ' elimination factor, and diagonal_super(i) becomes the running right-hand side built from
        ' the change in divided differences. Repeated x values divide by zero here.
        For index_1 = 2 To (index_3 - 1)
            temp_C1 = (slope(index_1) - slope(index_1 - 1)) / (slope(index_1 + 1) - slope(index_1 - 1))  'beta(i)
            temp_C2 = (temp_C1 * diagonal_sub(index_1 - 1) + ComplexMath.toComplex(2, 0))        'alpha(i)

            diagonal_sub(index_1) = (temp_C1 - identity_1) / temp_C2                        'gamma(i)

            diagonal_super(index_1) = (input_y(index_1 + 1) - input_y(index_1)) / (slope(index_1 + 1) - slope(index_1)) - (input_y(index_1) - input_y(index_1 - 1)) / (slope(index_1) - slope(index_1 - 1))
            diagonal_super(index_1) = (identity_6 * diagonal_super(index_1) / (slope(index_1 + 1) - slope(index_1 - 1)) - temp_C1 * diagonal_super(index_1 - 1)) / temp_C2
        Next

        ' Both end conditions are zero, giving a natural spline: with temp_C3 and temp_C4 zero,
        ' diagonal_sub(5) evaluates to 0, a zero second derivative at the last point, matching the
        ' zeros set at index 1.
        temp_C3 = ComplexMath.toComplex(0, 0)                                           'final row of matrix
        temp_C4 = ComplexMath.toComplex(0, 0)

        diagonal_sub(index_3) = (temp_C4 - temp_C3 * diagonal_super(index_3 - 1)) / (temp_C3 * diagonal_sub(index_3 - 1) + identity_1)    'a()
        ' Back substitution: diagonal_sub now holds the second derivative at each knot, computed
        ' from 4 down to 1.
        For index_1 = index_3 - 1 To 1 Step -1
            diagonal_sub(index_1) = diagonal_sub(index_1) * diagonal_sub(index_1 + 1) + diagonal_super(index_1)
        Next

        For index_1 = FFT_lo + 1 To FFT_hi - 1
            FFT_evaluation_point = FFT_freqs(index_1)

            ' Bisection for the knot interval that holds the evaluation point. For a point between
            ' x(3) and x(4), midpoint 3 is not above it, so the lower bound becomes 3; then
            ' midpoint 4 is above it, so the upper bound becomes 4 and the loop stops. Points
            ' outside x(1)..x(5) fall into the first or last interval and are extrapolated.
            indices(1) = 1
            indices(2) = index_3
            Do Until ((indices(2) - indices(1)) = 1)
                index_2 = indices(2) - (indices(2) - indices(1)) \ 2
                If input_x(index_2) > FFT_evaluation_point Then
                    indices(2) = index_2
                Else
                    indices(1) = index_2
                End If
            Loop

            ' mult_right and mult_left are the weights of the left and right knots and sum to 1;
            ' for example, delta_x 2 and a point 0.5 past the left knot give 0.75 and 0.25.
            delta_x = input_x(indices(2)) - input_x(indices(1))
            mult_right = (input_x(indices(2)) - FFT_evaluation_point) / delta_x
            mult_left = (FFT_evaluation_point - input_x(indices(1))) / delta_x

            identity_2_negative_x = ComplexMath.toComplex(delta_x, 0)
            identity_2_positive_x = ComplexMath.toComplex(mult_left, 0)
            identity_2_ratio_xs = ComplexMath.toComplex(mult_right, 0)

            ' Linear blend of the two knot values plus a cubic correction from their second
            ' derivatives, scaled by delta_x squared over 6. At a knot one weight is 1 and both
            ' corrections vanish, so the curve passes through the data.
            output_array(index_1) = identity_2_ratio_xs * input_y(indices(1)) + identity_2_positive_x * input_y(indices(2)) + _
                                    ((identity_2_ratio_xs ^ 3 - identity_2_ratio_xs) * diagonal_sub(indices(1)) + _
                                     (identity_2_positive_x ^ 3 - identity_2_positive_x) * diagonal_sub(indices(2))) * _
                                    identity_2_negative_x ^ 2 / identity_6

        Next

    End Sub

    ''' <summary>
    ''' Fills the tails of Extended_local_data outside the measured span data_start..data_end-1 with
    ''' straight complex ramps to fixed end values, so real and imaginary parts both change
    ''' linearly. data_start must be positive and data_end below Extended_samples, since both tail
    ''' lengths are divisors.
    ''' </summary>
    Public Sub extend_samples(ByVal data_start, ByVal data_end)
        ' The end levels are dB values converted to linear magnitude with zero phase; for example,
        ' Low_extension -20 gives 0.1.
        Extended_local_data(0) = ComplexMath.toComplex(10 ^ (Low_extension / 20), 0)
        Extended_local_data(Extended_samples - 1) = ComplexMath.toComplex(10 ^ (High_extension / 20), 0)

        'extend lower tail

        Dim vector_spacing As ComplexMath.Complex = (Extended_local_data(data_start) - Extended_local_data(0)) / ComplexMath.toComplex(data_start, 0)
        ' The step is chosen so that data_start steps from index 0 land exactly on the existing
        ' value at data_start.
        For i = 1 To data_start - 1
            Extended_local_data(i) = Extended_local_data(i - 1) + vector_spacing
        Next

        ' The upper ramp spans Extended_samples - data_end steps from the last measured point at
        ' data_end-1 to the end value. It is applied by subtraction, so the loop writes data_end
        ' up to Extended_samples-2 and leaves the fixed last sample alone.
        vector_spacing = (Extended_local_data(data_end - 1) - Extended_local_data(Extended_samples - 1)) / ComplexMath.toComplex((Extended_samples - data_end), 0)

        'extend upper tail
        For i = 0 To (Extended_samples - data_end) - 2
            Extended_local_data(i + data_end) = Extended_local_data(i + data_end - 1) - vector_spacing
        Next
    End Sub

    ''' <summary>
    ''' Builds the 500-point display response from FFT_out_data by taking the bin nearest each
    ''' Main.Frequency point, then reworks runs where several display points took the same bin
    ''' according to interp_output. Finally it recomputes dB amplitude and degree phase and
    ''' refreshes the data table.
    ''' </summary>
    Public Sub Decimate()

        Dim start_index As Integer = 0
        Dim index_of_last_copy As Integer = 0
        ' Assigning to an Integer rounds, so the bin offset is whole; with freq_step_size 2, a 20
        ' Hz point maps to round(10/2) + 4 = bin 9.
        Dim shift_amount As Integer = 8 / freq_step_size
        Dim previous_shifted_index As Integer = -1
        Dim delta_step_size As Integer
        Dim vector_difference_step As ComplexMath.Complex
        Dim slope_step As ComplexMath.Complex
        For i = 0 To 499
            index_of_last_copy = Math.Round((Main.Frequency(i) - 10) / freq_step_size) + shift_amount
            FRD_data_local(i) = FFT_out_data(index_of_last_copy)

            ' delta_step_size counts repeats of the current bin. A run is handled only when the
            ' bin changes, and a single repeat (count 1) is left as a copy.
            If index_of_last_copy = previous_shifted_index Then
                delta_step_size = delta_step_size + 1           'copying the same point, so increment the counter
            Else
                If delta_step_size > 1 Then
                    ' Example: points 4, 5 and 6 take one bin and point 7 takes a new one. The
                    ' count is 2 at point 7, so start_index is 5 and points 5 and 6 are rewritten,
                    ' while point 4 keeps the copied value.
                    start_index = i - delta_step_size
                    Select Case interp_output
                        Case 0                                'nearest neighbor
                        Case 1                                'linear
                            ' The ramp starts from point start_index-1, which still holds the
                            ' repeated bin value, and takes delta_step_size+1 equal steps to reach
                            ' point i; in the example each step is a third of the difference.
                            vector_difference_step = FRD_data_local(i) - FRD_data_local(start_index)
                            slope_step = vector_difference_step / ComplexMath.toComplex(delta_step_size + 1, 0)
                            For k = start_index To (i - 1)
                                FRD_data_local(k) = FRD_data_local(k - 1) + slope_step
                            Next
                        Case 2
                            cubic_interpolate(start_index, i, index_of_last_copy, 500, True)
                    End Select
                End If
                delta_step_size = 0
            End If
            previous_shifted_index = index_of_last_copy
        Next

        For i = 0 To 499
            FRD_Ampl_local(i) = 20 * Math.Log10(ComplexMath.Mag(FRD_data_local(i)))
            ' 57.29577951308232 is 180/pi, so column 0 holds wrapped phase in degrees; Unwrap_FRD
            ' is called after each point is set.
            FRD_Phase_local(i, 0) = 57.29577951308232 * Math.Atan2(FRD_data_local(i).Im, FRD_data_local(i).Re)
            Unwrap_FRD()
        Next
        Display_Data_Table(Window_start)

    End Sub

    ''' <summary>
    ''' Redraws the editor chart from the 500-point arrays after reconciling the two forms of the
    ''' response.
    ''' </summary>
    Public Sub Update_Chart()

        ' Whichever form was edited is converted into the other. If both flags are set, the
        ' complex data wins and amplitude edits are overwritten.
        If FRD_local_complex_changed_flag = True Then
            For i = 0 To 499
                FRD_Ampl_local(i) = ComplexMath.complex_to_vector_mag(FRD_data_local(i))
                FRD_Phase_local(i, 0) = ComplexMath.complex_to_vector_phase(FRD_data_local(i))
            Next
            Unwrap_FRD()
        ElseIf FRD_local_vector_changed_flag = True Then
            For i = 0 To 499
                FRD_data_local(i) = ComplexMath.Vector_to_Complex(FRD_Ampl_local(i), FRD_Phase_local(i, 0))
            Next
        End If

        ' Clearing both flags means a later redraw with no new edit converts nothing.
        FRD_local_complex_changed_flag = False
        FRD_local_vector_changed_flag = False
        ' The peak search starts at 0, so a response entirely below 0 yields max_value 0.
        ' Find_min_max_SPL receives it together with the six axis limits chosen below.
        max_value = 0
        For i = 0 To 499
            If FRD_Ampl_local(i) > (max_value) Then
                max_value = FRD_Ampl_local(i)
            End If
        Next
        Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)

        Response_Editor_Chart.Select()
        ' Series 1 is cleared but not refilled here. Series 0 shows amplitude, and series 2 shows
        ' phase, wrapped or unwrapped (column 0 or 1) according to Phase_unwrapped.
        Response_Editor_Chart.Series(0).Points.Clear()
        Response_Editor_Chart.Series(1).Points.Clear()
        Response_Editor_Chart.Series(2).Points.Clear()

        For i = 0 To 499
            Response_Editor_Chart.Series(0).Points.AddXY(Main.Frequency(i), FRD_Ampl_local(i))
            If (Phase_unwrapped = False) Then
                Response_Editor_Chart.Series(2).Points.AddXY(Main.Frequency(i), FRD_Phase_local(i, 0))
            Else
                Response_Editor_Chart.Series(2).Points.AddXY(Main.Frequency(i), FRD_Phase_local(i, 1))
            End If
        Next

        ' Series 3 to 8 each show one Cepstrum_data row, 0 to 5 in order, as filled by
        ' Save_for_plot. A cleared Plot flag hides the series without clearing its old points.
        If Plot_Resample = True Then
            Response_Editor_Chart.Series(3).Enabled = True
            Response_Editor_Chart.Series(3).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(3).Points.AddXY(Main.Frequency(i), Cepstrum_data(0, i))

            Next
        Else
            Response_Editor_Chart.Series(3).Enabled = False
        End If

        If Plot_Log = True Then
            Response_Editor_Chart.Series(4).Enabled = True
            Response_Editor_Chart.Series(4).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(4).Points.AddXY(Main.Frequency(i), Cepstrum_data(1, i))
            Next
        Else
            Response_Editor_Chart.Series(4).Enabled = False
        End If

        If Plot_IFFT = True Then
            Response_Editor_Chart.Series(5).Enabled = True
            Response_Editor_Chart.Series(5).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(5).Points.AddXY(Main.Frequency(i), Cepstrum_data(2, i))
            Next
        Else
            Response_Editor_Chart.Series(5).Enabled = False
        End If

        If Plot_Fold = True Then
            Response_Editor_Chart.Series(6).Enabled = True
            Response_Editor_Chart.Series(6).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(6).Points.AddXY(Main.Frequency(i), Cepstrum_data(3, i))
            Next
        Else
            Response_Editor_Chart.Series(6).Enabled = False
        End If

        If Plot_FFT = True Then
            Response_Editor_Chart.Series(7).Enabled = True
            Response_Editor_Chart.Series(7).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(7).Points.AddXY(Main.Frequency(i), Cepstrum_data(4, i))
            Next
        Else
            Response_Editor_Chart.Series(7).Enabled = False
        End If

        If Plot_Exp = True Then
            Response_Editor_Chart.Series(8).Enabled = True
            Response_Editor_Chart.Series(8).Points.Clear()
            For i = 0 To 499
                Response_Editor_Chart.Series(8).Points.AddXY(Main.Frequency(i), Cepstrum_data(5, i))
            Next
        Else
            Response_Editor_Chart.Series(8).Enabled = False
        End If


        ' The checked scale button picks the Y range: the Lo setting shows the 100 dB below
        ' min3db, and the fallback shows from there down to -150.
        If RE_ScaleButton2.Checked = True Then
            Response_Editor_Chart.ChartAreas(0).AxisY.Maximum = max1db
            Response_Editor_Chart.ChartAreas(0).AxisY.Minimum = min1db
        ElseIf RE_ScaleButton0.Checked = True Then
            Response_Editor_Chart.ChartAreas(0).AxisY.Maximum = max3db
            Response_Editor_Chart.ChartAreas(0).AxisY.Minimum = min3db
        ElseIf RE_ScaleButton1.Checked = True Then
            Response_Editor_Chart.ChartAreas(0).AxisY.Maximum = max2db
            Response_Editor_Chart.ChartAreas(0).AxisY.Minimum = min2db
        ElseIf RE_ScaleButton_Lo.Checked = True Then
            Response_Editor_Chart.ChartAreas(0).AxisY.Maximum = min3db
            Response_Editor_Chart.ChartAreas(0).AxisY.Minimum = min3db - 100
        Else
            Response_Editor_Chart.ChartAreas(0).AxisY.Maximum = min3db - 100
            Response_Editor_Chart.ChartAreas(0).AxisY.Minimum = -150
        End If

    End Sub

    ''' <summary>
    ''' Reduces an FFT_size-long complex array to 500 display points in row Plot_type of
    ''' Cepstrum_data by averaging magnitudes over blocks of FFT_size/500 bins and converting to dB.
    ''' With Plot_flag false the row is left as it was.
    ''' </summary>
    Public Sub Save_for_plot(ByRef FFT_to_plot, ByVal Plot_type, ByVal Plot_flag)
        Dim x As Double
        Dim resample_stepsize As Double = FFT_size / 500
        Dim i As Integer
        If Plot_flag Then

            For i = 0 To 499
                Cepstrum_data(Plot_type, i) = 0
                ' For example, FFT_size 5000 gives a step of 10, so point i averages bins 10i to
                ' 10i+9; a non-integer step gives fractional positions that become an integer
                ' index when the array is read. An all-zero block yields negative infinity from
                ' Log10.
                For x = 0 To (resample_stepsize - 1)
                    Cepstrum_data(Plot_type, i) = Cepstrum_data(Plot_type, i) + ComplexMath.Mag(FFT_to_plot(i * resample_stepsize + x))
                Next x
                Cepstrum_data(Plot_type, i) = 20 * Math.Log10((Cepstrum_data(Plot_type, i) / resample_stepsize))
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Window_start is the first display point shown in the data table and the one edited by A1.
    ''' Each arrow button moves it and redraws the table, stopping at its own limit; this one jumps
    ''' by Window_jump_size.
    ''' </summary>
    Private Sub Fast_up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fast_up_Button.Click

        If Window_start < 474 Then 'end points are handled incorrectly for some cases
            Window_start = Window_start + Window_jump_size
            Display_Data_Table(Window_start)
        End If

    End Sub

    Private Sub Slow_up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slow_up_Button.Click

        ' Single steps stop at 494.
        If Window_start < 494 Then
            Window_start = Window_start + 1
            Display_Data_Table(Window_start)
        End If

    End Sub

    Private Sub Slow_down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slow_down_Button.Click

        If Window_start > 0 Then
            Window_start = Window_start - 1
            Display_Data_Table(Window_start)
        End If

    End Sub

    Private Sub Fast_down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fast_down_Button.Click

        ' Steps down by 5 only when more than 5 remain, so from 1 to 5 only the single-step button
        ' moves further down, and the start never goes negative.
        If Window_start > 5 Then
            Window_start = Window_start - 5
            Display_Data_Table(Window_start)
        End If

    End Sub

    Private Sub A1_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A1_TextBox.TextChanged
        ' Edits count only while the box has focus, so text set while it is unfocused is not
        ' written back. A value not above 0 turns the box yellow and changes nothing.
        If A1_TextBox.Focused Then
            If Val(A1_TextBox.Text) > 0 Then
                A1_TextBox.BackColor = Color.White
                FRD_Ampl_local(Window_start) = Val(A1_TextBox.Text)
                FRD_local_vector_changed_flag = True
                ' With the vector flag set, Update_Chart rebuilds the complex data from the
                ' amplitude/phase arrays. It also selects the chart, which takes focus, so the
                ' next line hands focus back to let typing continue.
                Update_Chart()
                A1_TextBox.Focus()
            Else
                A1_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting Text raises TextChanged, which applies the new value while the box has focus. The
    ''' decrease is skipped at 0.1 or below, so the wheel cannot push the value to zero or negative.
    ''' </summary>
    Private Sub A1_MousewheelChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles A1_TextBox.MouseWheel

        If e.Delta > 0 Then
            A1_TextBox.Text = Str(Val(A1_TextBox.Text) + 0.1)
        Else
            If (Val(A1_TextBox.Text) > 0.1) Then
                A1_TextBox.Text = Str(Val(A1_TextBox.Text) - 0.1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same handling as A1, for the second shown point, Window_start+1.
    ''' </summary>
    Private Sub A2_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A2_TextBox.TextChanged
        If A2_TextBox.Focused Then
            If Val(A2_TextBox.Text) > 0 Then
                A2_TextBox.BackColor = Color.White
                FRD_Ampl_local(Window_start + 1) = Val(A2_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                A2_TextBox.Focus()
            Else
                A2_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same 0.1 wheel stepping as A1, feeding the A2 edit handler.
    ''' </summary>
    Private Sub A2_MousewheelChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles A2_TextBox.MouseWheel

        If e.Delta > 0 Then
            A2_TextBox.Text = Str(Val(A2_TextBox.Text) + 0.1)
        Else
            If (Val(A2_TextBox.Text) > 0.1) Then
                A2_TextBox.Text = Str(Val(A2_TextBox.Text) - 0.1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same handling as A1, for the third shown point, Window_start+2.
    ''' </summary>
    Private Sub A3_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A3_TextBox.TextChanged
        If A3_TextBox.Focused Then
            If Val(A3_TextBox.Text) > 0 Then
                A3_TextBox.BackColor = Color.White
                FRD_Ampl_local(Window_start + 2) = Val(A3_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                A3_TextBox.Focus()
            Else
                A3_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same 0.1 wheel stepping as A1, feeding the A3 edit handler.
    ''' </summary>
    Private Sub A3_MousewheelChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles A3_TextBox.MouseWheel

        If e.Delta > 0 Then
            A3_TextBox.Text = Str(Val(A3_TextBox.Text) + 0.1)
        Else
            If (Val(A3_TextBox.Text) > 0.1) Then
                A3_TextBox.Text = Str(Val(A3_TextBox.Text) - 0.1)
            End If
        End If

    End Sub

End Class
