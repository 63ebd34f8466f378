''' <summary>
''' Estimates a driver's offset distance by finding the trial distance whose added linear phase
''' leaves the unwrapped phase flattest across frequency. Phase_unwrap removes ±360° jumps from a
''' 500-point phase array. Min_Phase calls it for each trial and scores the result by summing slope
''' magnitudes, keeping the lowest score. A coarse pass on a Hann3-smoothed copy of the response
''' tries 25 distances from -36 to 36 in steps of 3. A fine pass on the raw response then tries 61
''' distances in steps of 0.1 within ±3 of the coarse result.
''' </summary>
Module Phase
    ''' <summary>
    ''' A step from above 90 to below -90 counts as a wrap past +180, so 360 is added to that point
    ''' and every later one; the opposite step subtracts 360. Only indices 0 to 499 are read.
    ''' </summary>
    Function Phase_unwrap(ByVal input_array) As Double()

        Dim phase360 As Integer = 0
        Dim unwrapped(499) As Double
        unwrapped(0) = input_array(0)
        For n = 1 To 499
            If input_array(n - 1) > 90 And input_array(n) < -90 Then phase360 += 1
            If input_array(n - 1) < -90 And input_array(n) > 90 Then phase360 -= 1
            ' Example: inputs 170 then -175 give phase360 = 1, so the second point becomes 185.
            unwrapped(n) = input_array(n) + 360 * phase360

        Next
        Phase_unwrap = unwrapped

    End Function
    ''' <summary>
    ''' The return value is the fine-pass distance with the lowest score; it is typed only as Object
    ''' by the declaration.
    ''' </summary>
    Function Min_Phase(ByVal driver)
        Dim SV(61) As Double
        Dim Phase_rad(500) As Double
        Dim smoothed_response(499) As ComplexMath.Complex

        For x = 0 To 499
            smoothed_response(x) = Arrays.Driver_response.SPL_complex_no_offset(driver, x)
        Next
        ' Only the coarse pass uses this smoothed copy; the fine pass reads the unsmoothed
        ' response again.
        Response_Editor.smooth(smoothed_response, 500, Response_Editor.Smooth_type.Hann3)

        For s = 0 To 24
            ' s = 0 gives -36 and s = 24 gives 36.
            Dim distance = s * 3 - 36
            Dim SV_1 As Double = 0
            For x = 0 To 499
                Dim omega_1 As Double = Frequency(x) * 2 * Math.PI
                ' Multiplying by exp(j·ω·distance/13560) adds a phase that grows linearly with
                ' frequency, so each trial distance tilts the phase curve by a different amount.
                Dim meter_exp_1 As ComplexMath.Complex = ComplexMath.Exp(ComplexMath.toComplex(0, omega_1 * distance / 13560))
                Dim complex_2 As ComplexMath.Complex = smoothed_response(x) * meter_exp_1
                Phase_rad(x) = (180 / Math.PI) * Math.Atan2(complex_2.Im, complex_2.Re)
            Next

            Phase_rad = Phase_unwrap(Phase_rad)

            Dim dx_minus, dx_plus, dx_2_minus, dx_2_plus As Double
            Dim delta = (Math.Log10((BCD.Project.Processing_Options.Frequency_max) / BCD.Project.Processing_Options.Frequency_min)) / 500
            For x = 0 To 498

                ' At x = 0 there is no previous point, so both slopes are forced to zero with
                ' divisor 1. Otherwise the term is the backward plus forward slope of phase
                ' against frequency, so steep stretches add most to the score.
                If x > 0 Then
                    dx_minus = Phase_rad(x) - Phase_rad(x - 1)
                    dx_plus = Phase_rad(x + 1) - Phase_rad(x)
                    dx_2_minus = Frequency(x) - Frequency(x - 1)
                    dx_2_plus = Frequency(x + 1) - Frequency(x)
                Else
                    dx_minus = 0
                    dx_plus = 0
                    dx_2_minus = 1
                    dx_2_plus = 1
                End If
                SV_1 += Math.Abs((dx_minus / dx_2_minus) + (dx_plus / dx_2_plus))
            Next
            SV(s) = SV_1
        Next

        Dim minimum As Double = 100000000
        Dim location As Double
        ' The strict < keeps the first, most negative, distance when scores tie.
        For s = 0 To 24
            If Math.Abs(SV(s)) < minimum Then
                minimum = Math.Abs(SV(s))
                location = s * 3 - 36
            End If
        Next

        For s = 0 To 60
            ' Example: with location 9, s = 0 gives 6, s = 30 gives 9 and s = 60 gives 12.
            Dim distance = (s / 10) + location - 3
            Dim SV_1 As Double = 0
            For x = 0 To 499
                Dim omega_1 As Double = Frequency(x) * 2 * Math.PI
                Dim meter_exp_1 As ComplexMath.Complex = ComplexMath.Exp(ComplexMath.toComplex(0, omega_1 * distance / 13560))
                ' The fine pass uses the raw response, not the smoothed copy.
                Dim complex_2 As ComplexMath.Complex = Arrays.Driver_response.SPL_complex_no_offset(driver, x) * meter_exp_1
                Phase_rad(x) = (180 / Math.PI) * Math.Atan2(complex_2.Im, complex_2.Re)
            Next
            Phase_rad = Phase_unwrap(Phase_rad)

            Dim dx_minus, dx_plus, dx_2_minus, dx_2_plus As Double
            For x = 0 To 498

                If x > 0 Then
                    dx_minus = Phase_rad(x) - Phase_rad(x - 1)
                    dx_plus = Phase_rad(x + 1) - Phase_rad(x)
                    dx_2_minus = Frequency(x) - Frequency(x - 1)
                    dx_2_plus = Frequency(x + 1) - Frequency(x)
                Else
                    dx_minus = 0
                    dx_plus = 0
                    dx_2_minus = 1
                    dx_2_plus = 1
                End If
                SV_1 += Math.Abs((dx_minus / dx_2_minus) + (dx_plus / dx_2_plus))
            Next
            SV(s) = SV_1
        Next

        minimum = 100000000
        Dim min_location As Double
        For s = 0 To 60
            If Math.Abs(SV(s)) < minimum Then
                minimum = Math.Abs(SV(s))
                min_location = (s / 10) + location - 3
            End If
        Next
        Return min_location
    End Function

End Module
