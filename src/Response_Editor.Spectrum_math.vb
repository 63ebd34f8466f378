Partial Public Class Response_Editor
    Inherits Form

    Private Const Added_steps_at_bottom As Integer = 106

    Public Sub organize_IFFT()
        Dim i As Object

        FFT_in_complex(FFT_samples) = FFT_in_complex(FFT_samples - 1)
        ' Copying runs from the top bin downward, so each source is read before the one-bin shift
        ' overwrites it. Each bin FFT_samples + i receives the conjugate of bin FFT_samples - i,
        ' which gives the buffer the conjugate symmetry an inverse FFT needs for a real output.
        ' The buffer must hold at least 2 * FFT_samples entries.
        For i = 1 To FFT_samples - 1    ' The point at 0 Hz happens to be as (Nan) for magnitude data, so we'll just avoid that data point and instead use point #1 as both x value 1 and -1
            FFT_in_complex(FFT_samples - i) = FFT_in_complex(FFT_samples - i - 1)
            FFT_in_complex(FFT_samples + i).Re = FFT_in_complex(FFT_samples - i - 1).Re
            FFT_in_complex(FFT_samples + i).Im = -FFT_in_complex(FFT_samples - i - 1).Im
        Next i
        ' Bin 0 is rebuilt as the sum of bins 1 to FFT_samples - 1 divided by FFT_size.
        FFT_in_complex(0) = toComplex(0, 0)
        For i = 1 To FFT_samples - 1
            FFT_in_complex(0) += FFT_in_complex(i)
        Next i
        FFT_in_complex(0) /= toComplex(FFT_size, 0.0)

    End Sub

    Public Sub Take_log(ByRef FFT_array)
        Dim complex_result As Complex
        Dim CutOff As Complex = toComplex(0.000001, 0.0)
        Dim i

        For i = 0 To FFT_samples - 1
            ' A magnitude under 1e-6 is replaced by the logarithm of 1e-6, so Ln never
            ' receives zero.
            If Mag(FFT_array(i)) < CutOff.Re Then
                complex_result = Ln(CutOff)
            Else
                complex_result = Ln(CType(FFT_array(i), Complex))
            End If
            FFT_array(i) = complex_result
        Next
    End Sub

    Public Sub exponentiate(ByRef FFT_buffer)
        Dim i As Object
        ' This covers all FFT_size entries, so it reaches the mirrored half, unlike Take_log.
        For i = 0 To FFT_size - 1
            FFT_buffer(i) = (Exp(CType(FFT_buffer(i), Complex)))
        Next i
    End Sub

    Public Sub to_Magnitude()
        Dim FRD_Data_mag As Double
        ' Only the first 500 points are converted, and their phase is discarded.
        For i As Integer = 0 To 499
            FRD_Data_mag = Mag(FRD_data_local(i))
            FRD_data_local(i) = toComplex(FRD_Data_mag, 0)
        Next i
    End Sub

    Public Sub resample_FRD_to_FFT()
        Dim FRD_distance, Extended_distance As Double
        Dim low_frq As Integer
        Dim Interpolation_high, Interpolation_low As Integer
        Dim Interpolate_distance As Double
        Const Amp_2 As Double = 2.0
        Dim high_frq As Integer
        Dim low_index As Integer
        Dim A_bit_more As Double, last_lo As Integer
        Dim FRD_end_frq As Complex
        Dim log_count
        FRD_end_frq = toComplex(2.0, 0.0)
        For step_count = 0 To Extended_samples - 1
            ' These frequencies are log-spaced from 2 Hz. Step 0 gives 2 * 10^0 = 2.
            Extended_Frequencies(step_count) = CType(Amp_2 * 10 ^ (step_count * Main.freq_step_size), Double)
        Next step_count
        For step_count = 0 To 499
            ' The 500 measured points fill indices 106 to 605 of the 757-entry extended table.
            Extended_local_data(step_count + Added_steps_at_bottom) = FRD_data_local(step_count)
        Next step_count
        extend_samples(Added_steps_at_bottom, 606)

        ' The bins are linear from 2 Hz, so the last edge is 2 + 199998 = 200000 Hz. For example,
        ' 1000 samples give a step of 199.998 Hz. This shared field is separate from
        ' Main.freq_step_size, which spaces the log table.
        freq_step_size = 199998 / FFT_samples
        FFT_freqs(0) = 2
        Dim i As Object
        For i = 1 To FFT_samples - 1
            FFT_freqs(i) = FFT_freqs(i - 1) + freq_step_size
        Next

        smooth(Extended_local_data, Extended_samples, Smooth_method)

        last_lo = 0
        high_frq = 1
        A_bit_more = FFT_samples
        For step_count = 0 To 756
            ' This is the bin at or below this frequency.
            low_index = CType(Fix((Extended_Frequencies(step_count) - Amp_2) / freq_step_size), Integer)   'we need to know what the smalest datapoint to update on every IFFT strucutre so not to wast clock cycles updating datapoints we already touched
            ' When several points fall in the same bin, only the first is written.
            If low_index <> high_frq Then
                FFT_in_complex(low_index) = Extended_local_data(step_count)
            End If
            last_lo = Interpolation_low
            Interpolation_low = low_index
            high_frq = low_index
            ' Filling is needed only when the gap is more than one bin.
            If Interpolation_low > last_lo + 1 Then
                Select Case interp_input
                    Case 0  'Zero fill
                        For i = last_lo + 1 To Interpolation_low - 1
                            FFT_in_complex(i) = FFT_in_complex(last_lo)
                        Next i
                    Case 1  'Line fill
                        Interpolation_high = Interpolation_low - last_lo
                        FRD_distance = (FFT_in_complex(Interpolation_low).Re - FFT_in_complex(last_lo).Re)
                        Interpolate_distance = FRD_distance / Interpolation_high
                        For i = last_lo + 1 To Interpolation_low - 1
                            ' Only the real part is interpolated.
                            FFT_in_complex(i).Re = FFT_in_complex(last_lo).Re + Interpolate_distance * (i - last_lo)
                        Next i
                    Case 2  'Cubic
                        cubic_interpolate(last_lo, Interpolation_low, step_count, Extended_samples, False)  'use cubic fill
                End Select
            End If
            If step_count = 756 Then
                For i = Interpolation_low + 1 To FFT_samples - 1  'special end case for FRD data where hole cubic_interpolate routine cant be used for last 3 data points
                    FFT_in_complex(i) = FFT_in_complex(i - 1)
                Next i
            End If
        Next step_count
    End Sub

    Public Sub smooth(ByRef data_to_smooth, array_size, smoothing_method)
        Dim i As Object
        Dim div_2 As Complex = toComplex(2.0, 0.0)
        Dim div_4 As Complex = toComplex(4.0, 0.0)
        Select Case smoothing_method
            Case Smooth_type.None
                Return 'no smoothing
            Case Smooth_type.Average
                ' Smoothing is done in place, so each point uses a left neighbour that is already
                ' smoothed.
                For i = 1 To array_size - 1
                    data_to_smooth(i) = CType(data_to_smooth(i - 1) + data_to_smooth(i), Complex) / div_2
                Next i
            Case Smooth_type.Hann3
                ' The weights are 1/4, 1/2 and 1/4. The first and last points stay unchanged.
                Dim prev As Complex = CType(data_to_smooth(0), Complex), cur As Complex
                For i = 1 To array_size - 2
                    cur = CType(data_to_smooth(i), Complex)
                    data_to_smooth(i) = prev / div_4 + cur / div_2 + CType(data_to_smooth(i + 1), Complex) / div_4
                    prev = cur
                Next i
        End Select
    End Sub

    Public Sub cubic_interpolate(ByVal FFT_low, ByVal FFT_high, ByVal log_count, ByVal max_samples, ByVal data_is_complex) 'log_count used to be c code i. 
        Dim start As Integer = 0
        ' The five-point window is normally log_count - 1 to log_count + 3. Near the end it shifts
        ' back so it stays within max_samples - 5 to max_samples - 1.
        If log_count = max_samples - 3 Then start = -1 'could reduce the calls to self in the latter part of the table...
        If log_count = max_samples - 2 Then start = -2     'make it where we arent using so many times.
        If log_count = max_samples - 1 Then start = -3
        For i = 1 To 5
            Spline_Inputs_x(i) = Extended_Frequencies(log_count + i - 2 + start)
            Spline_Inputs_y(i) = Extended_local_data(log_count + i - 2 + start).Re
            Spline_Inputs_y_complex(i) = Extended_local_data(log_count + i - 2 + start)
        Next i
        Cubic_spline(Spline_Inputs_x, Spline_Inputs_y, FFT_freqs(FFT_low), FFT_low, FFT_high, FFT_in_complex)
    End Sub

    Public Sub Cubic_spline(ByVal input_x, ByVal input_y, ByVal FFT_evaluation_point, ByVal FFT_lo, ByVal FFT_hi, ByRef output_array)
        Dim sig(4), p, ypp(5) As Double
        Dim ii, k, index As Integer
        Dim qn, un As Double
        Dim klo, khi, n As Integer
        Dim h, A, b, y As Double
        Dim one, six As Complex
        one = toComplex(1, 0)
        six = toComplex(6, 0)
        n = 5
        ' Second derivatives are zero at both ends, which gives a natural spline. The arrays are
        ' 1-based.
        ypp(1) = 0
        sig(1) = 0
        For ii = 2 To n - 1
            p = (input_x(ii) - input_x(ii - 1)) / (input_x(ii + 1) - input_x(ii - 1))
            qn = p * ypp(ii - 1) + 2
            ypp(ii) = (p - 1) / qn
            sig(ii) = (6 * ((input_y(ii + 1) - input_y(ii)) / (input_x(ii + 1) - input_x(ii)) - (input_y(ii) - input_y(ii - 1)) / (input_x(ii) - input_x(ii - 1))) / (input_x(ii + 1) - input_x(ii - 1)) - p * sig(ii - 1)) / qn
        Next ii
        un = 0
        qn = 0
        ypp(n) = (un - qn * sig(n - 1)) / (qn * ypp(n - 1) + 1)
        For i = n - 1 To 1 Step -1
            ypp(i) = ypp(i) * ypp(i + 1) + sig(i)
        Next i

        ' Only bins strictly between FFT_lo and FFT_hi are written, and their imaginary part is
        ' zero.
        For i = FFT_lo + 1 To FFT_hi - 1
            FFT_evaluation_point = FFT_freqs(i)

            'section to find the points around the one we want for evaluating the spline
            'this code is gernerally the best way to find what you're looking for in a bisection search, but it still beats a table lookup
            klo = 1
            khi = n
            Do
                k = khi - klo
                If input_x(k) > FFT_evaluation_point Then
                    khi = k
                Else
                    klo = k
                End If
                k = khi - klo
            Loop While (k > 1)

            h = input_x(khi) - input_x(klo)
            A = (input_x(khi) - FFT_evaluation_point) / h
            b = (FFT_evaluation_point - input_x(klo)) / h
            y = A * input_y(klo) + b * input_y(khi) + ((A ^ 3 - A) * ypp(klo) + (b ^ 3 - b) * ypp(khi)) * h ^ 2 / 6
            output_array(i) = toComplex(y, 0)
        Next i
    End Sub
End Class
