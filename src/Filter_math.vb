' Evaluates analog filter transfer functions H(s) at s = j·2π·f over 500 frequency points (indices
' 0 to 499) and stores the complex or dB results in arrays on Amp_EQ. SK_calc, EQ_calc, LT_calc
' and MFBP_calc read their frequencies from Main.Frequency and share the module-level s, pi2 and
' i. Filter_calc and Target take the frequency array as a parameter and declare their own locals.
' filter_setup turns the selected low-pass or high-pass type string into the coefficient list that
' Filter_calc's c parameter expects. LT_calc also calls LT_calc2 to derive component values and
' gain.
Option Explicit On
Imports System.Math
Imports System.Array


Module Filter_math
    ''' <summary>
    ''' Scratch value for the current complex frequency. Each routine that uses it overwrites it on
    ''' every iteration, so it carries no state between calls.
    ''' </summary>
    Dim s As ComplexMath.Complex
    Dim pi2 As ComplexMath.Complex = ComplexMath.toComplex(2 * Math.PI, 0)
    Dim i As ComplexMath.Complex = ComplexMath.toComplex(0, 1)

    ''' <summary>
    ''' Writes Amp_EQ.Rumble_Response as s² divided by a second-order denominator built from R1, R2,
    ''' C1 and C2. The response is zero at DC and tends to 1 at high frequency.
    ''' </summary>
    Sub SK_calc(ByVal R1, ByVal R2, ByVal C1, ByVal C2)
        Dim HP As ComplexMath.Complex
        Dim LP As ComplexMath.Complex

        Dim L As Integer = 0
        ' The test comes after the body, so the loop runs exactly 500 times, for L = 0 through
        ' 499.
        Do
            s = i * pi2 * ComplexMath.toComplex(Main.Frequency(L), 0)

            HP = s ^ 2
            LP = s ^ 2 + s * ComplexMath.toComplex((1 / (R2 * C1) + 1 / (R2 * C2)), 0) + ComplexMath.toComplex((1 / (R1 * R2 * C1 * C2)), 0)

            Amp_EQ.Rumble_Response(L) = HP / LP

            L += 1
        Loop While L <= 499
    End Sub

    ''' <summary>
    ''' Computes one EQ section into row filter_number of Amp_EQ.EQ_Response. At f = freq, s = j and
    ''' s² = −1, so num = j·gain·BW and denom = j·BW, and the response equals gain. Far from freq
    ''' both polynomials are dominated by s² or 1, so the response tends to 1.
    ''' </summary>
    Sub EQ_calc(ByVal filter_number, ByVal freq, ByVal BW, ByVal gain)
        Dim num As ComplexMath.Complex
        Dim denom As ComplexMath.Complex

        Dim L As Integer = 0
        Do
            ' Omits 2π because f/freq is a dimensionless ratio, so any shared frequency unit
            ' works.
            s = i * ComplexMath.toComplex((Main.Frequency(L) / freq), 0)

            num = s ^ 2 + s * ComplexMath.toComplex(gain * BW, 0) + ComplexMath.toComplex(1, 0)
            denom = s ^ 2 + s * ComplexMath.toComplex(BW, 0) + ComplexMath.toComplex(1, 0)

            Amp_EQ.EQ_Response(filter_number, L) = num / denom

            L += 1
        Loop While L <= 499
    End Sub

    ''' <summary>
    ''' Fills the eight Amp_EQ.Coefs slots with the coefficients of the normalized polynomial 1 +
    ''' C1·n + C2·n² + … for the active filter type.
    ''' </summary>
    Sub filter_setup()
        Dim C1, C2, C3, C4, C5, C6, C7, C8 As Double

        ' Amp_EQ.LPF decides whether the low-pass or the high-pass type string is read.
        Select Case If(Amp_EQ.LPF, _
              Main.BCD.Amp.Active_Filters.LPF.filtertype, _
              Main.BCD.Amp.Active_Filters.HPF.filtertype)

            ' A string matching no case leaves every coefficient at its Double default of 0, the
            ' same as "Off".
            Case "Off"
                C1 = 0 : C2 = 0 : C3 = 0 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "First Order Butterworth"
                C1 = 1 : C2 = 0 : C3 = 0 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Second Order Butterworth"
                C1 = 1.4142 : C2 = 1 : C3 = 0 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Second Order Linkwitz-Riley"
                C1 = 2.0 : C2 = 1 : C3 = 0 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Second Order Bessel"
                C1 = 1.7321 : C2 = 1 : C3 = 0 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Third Order Butterworth"
                C1 = 2 : C2 = 2 : C3 = 1 : C4 = 0 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Fourth Order Butterworth"
                C1 = 2.6132 : C2 = 3.4142 : C3 = 2.6132 : C4 = 1 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Fourth Order Linkwitz-Riley"
                C1 = 2.8284 : C2 = 4.0 : C3 = 2.8284 : C4 = 1 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Fourth Order Bessel"
                C1 = 3.24 : C2 = 4.5 : C3 = 3.24 : C4 = 1.05 : C5 = 0 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Fifth Order Butterworth"
                C1 = 3.23607 : C2 = 5.236 : C3 = 5.236 : C4 = 3.23607 : C5 = 1 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Fifth Order Bessel"
                C1 = 3.9363 : C2 = 6.88637 : C3 = 6.77667 : C4 = 3.8107 : C5 = 1 : C6 = 0 : C7 = 0 : C8 = 0
            Case "Sixth Order Butterworth"
                C1 = 3.8637 : C2 = 7.4641 : C3 = 9.14162 : C4 = 7.4641 : C5 = 3.8637 : C6 = 1 : C7 = 0 : C8 = 0
            Case "Sixth Order Bessel"
                C1 = 4.67165 : C2 = 9.9202 : C3 = 12.3583 : C4 = 9.62227 : C5 = 4.4952 : C6 = 1 : C7 = 0 : C8 = 0
            Case "Sixth Order Linkwitz-Riley"
                C1 = 4.0 : C2 = 8.0 : C3 = 10.0 : C4 = 8.0 : C5 = 4.0 : C6 = 1 : C7 = 0 : C8 = 0
            Case "Eighth Order Linkwitz-Riley"
                C1 = 5.22625 : C2 = 13.65685 : C3 = 23.0698 : C4 = 27.3137 : C5 = 23.0698 : C6 = 13.65685 : C7 = 5.22625 : C8 = 1
        End Select

        Amp_EQ.Coefs(0) = C1 : Amp_EQ.Coefs(1) = C2 : Amp_EQ.Coefs(2) = C3 : Amp_EQ.Coefs(3) = C4
        Amp_EQ.Coefs(4) = C5 : Amp_EQ.Coefs(5) = C6 : Amp_EQ.Coefs(6) = C7 : Amp_EQ.Coefs(7) = C8
    End Sub

    ''' <summary>
    ''' Fills Amp_EQ.LP_Response or HP_Response with 1/D(n). The order comes from the last non-zero
    ''' entry of c, so trailing zeros in the eight-slot table are ignored.
    ''' </summary>
    Sub Filter_calc(ByVal F, ByVal FC, ByVal c, ByVal LPF)
        Dim fdegree As Integer = 0
        Dim s As ComplexMath.Complex
        Dim N As ComplexMath.Complex
        Dim D As ComplexMath.Complex
        Dim wc As ComplexMath.Complex
        Dim pi2 As ComplexMath.Complex
        Dim i As ComplexMath.Complex
        Dim n2, k As Integer
        Dim t As Integer

        ' Scans from the top down. For c = {1.4142, 1, 0, …} it stops at t = 1, giving fdegree 2.
        ' If all entries are zero, fdegree stays 0.
        For t = 7 To 0 Step -1
            If c(t) <> 0 Then
                fdegree = t + 1
                Exit For
            End If
        Next

        pi2 = ComplexMath.toComplex(2 * Math.PI, 0)
        i = ComplexMath.toComplex(0, 1)

        wc = ComplexMath.toComplex(FC * 2 * Math.PI, 0) 'calculate Fc in Rad/Sec

        For n2 = 0 To 499 Step 1
            s = i * pi2 * ComplexMath.toComplex(F(n2), 0)
            ' Low-pass uses n = s/ωc and high-pass uses n = ωc/s, which mirrors the same
            ' polynomial about the cutoff.
            If LPF = True Then 'If the filter type is low pass do this
                N = s / wc
            Else
                N = wc / s
            End If

            ' With fdegree 0 the k loop does not run and D stays 1, so the response is flat. For
            ' second-order Butterworth at F = FC, n = j and D = 1 + 1.4142j − 1 = 1.4142j, so
            ' |1/D| ≈ 0.707 (−3 dB).
            D = ComplexMath.toComplex(1, 0) + ComplexMath.toComplex(c(0), 0) * N
            For k = 1 To fdegree - 1 Step 1
                D = D + (ComplexMath.toComplex(c(k), 0) * N ^ (k + 1))
            Next
            D = ComplexMath.toComplex(1, 0) / D

            If LPF = True Then
                Amp_EQ.LP_Response(n2) = D
            Else
                Amp_EQ.HP_Response(n2) = D
            End If
        Next
    End Sub

    ''' <summary>
    ''' Evaluates a biquad whose zeros are set by F0 and Q0 and whose poles are set by Fp and Qp,
    ''' then derives the circuit values.
    ''' </summary>
    Sub LT_calc()
        Dim N As ComplexMath.Complex
        Dim D As ComplexMath.Complex

        Dim w0 = ComplexMath.toComplex(Main.BCD.Amp.Active_Filters.LT.F0, 0)
        Dim wp = ComplexMath.toComplex(Main.BCD.Amp.Active_Filters.LT.Fp, 0)
        Dim Q0 = ComplexMath.toComplex(Main.BCD.Amp.Active_Filters.LT.Q0, 0)
        Dim Qp = ComplexMath.toComplex(Main.BCD.Amp.Active_Filters.LT.Qp, 0)

        For L As Integer = 0 To 499 Step 1
            s = i * pi2 * ComplexMath.toComplex(Main.Frequency(L), 0)
            ' At DC the ratio is (F0/Fp)², and at high frequency it tends to 1. For example, F0 =
            ' 40 and Fp = 20 give 4, which is about +12 dB and matches the 40·log10(2) gain that
            ' LT_calc2 computes.
            N = s ^ 2 + (w0 * pi2 / Q0) * s + (w0 * pi2) ^ 2
            D = s ^ 2 + (wp * pi2 / Qp) * s + (wp * pi2) ^ 2

            Amp_EQ.LT_Response(L) = N / D
        Next

        ' Must follow the loop only by convention; LT_calc2 reads the same Active_Filters.LT
        ' settings and not the response array.
        LT_calc2() 'Calculate values not in Frequency Arrays

    End Sub

    ''' <summary>
    ''' Derives resistor and capacitor values, plus the gain needed to boost high frequencies back,
    ''' from F0, Fp, Q0, Qp and the chosen C2.
    ''' </summary>
    Sub LT_calc2()
        Dim w0 As Double = Main.BCD.Amp.Active_Filters.LT.F0
        Dim wP As Double = Main.BCD.Amp.Active_Filters.LT.Fp
        Dim Q0 As Double = Main.BCD.Amp.Active_Filters.LT.Q0
        Dim QP As Double = Main.BCD.Amp.Active_Filters.LT.Qp

        ' Divides the stored C2 by 10⁶ before use in the 1/(2π·f·R·C) formulas.
        Amp_EQ.LT_C2 = Main.BCD.Amp.Active_Filters.LT.C2 / 1000000

        'Calculate the value of R1 and R2 using the given initial C2 value
        Dim R1R2 As Double
        ' Example: F0 = 40, Fp = 20, Q0 = 0.7 and Qp = 0.5 give (2 − 1.4)/(1.4 − 0.5) ≈ 0.667.
        ' When Q0/QP equals wP/w0 the divisor is zero, and the Double result becomes infinite or
        ' NaN.
        R1R2 = (w0 / wP - Q0 / QP) / (Q0 / QP - wP / w0)
        ' Only warns. The assignments below still run with the non-positive ratio.
        If R1R2 <= 0 Then
            MsgBox("Values not valid for Linkwitz Transform")
        End If
        ' The factor 2·Q0·(1 + R1R2) also sets C1 = C2·factor² below, so R1 and C1 move together
        ' for a fixed C2.
        Amp_EQ.LT_R1 = 1 / (2 * PI * w0 * Amp_EQ.LT_C2 * (2 * Q0 * (1 + R1R2)))
        Amp_EQ.LT_R2 = 2 * R1R2 * Amp_EQ.LT_R1

        'Calculate the other capacitor values using R1 and R2
        Amp_EQ.LT_C1 = Amp_EQ.LT_C2 * (2 * Q0 * (1 + R1R2)) ^ 2
        ' C3 scales C1 by (wP/w0)², and R3 (next) scales R1 by the inverse (w0/wP)².
        Amp_EQ.LT_C3 = Amp_EQ.LT_C1 * (wP / w0) ^ 2

        'Calculate the rest of the resistor values using the capacitor values
        Amp_EQ.LT_R3 = Amp_EQ.LT_R1 * (w0 / wP) ^ 2

        'Calculate the gain needed to boost the high frequncy
        Amp_EQ.LT_Gain = 40 * Log10(w0 / wP)
    End Sub

    ''' <summary>
    ''' Computes 1 − N/D, where N/D is an s-over-quadratic term built from R1, R2, R3 and C1. The
    ''' result equals 1 at DC and tends to 1 at high frequency.
    ''' </summary>
    Sub MFBP_calc(ByVal R1, ByVal R2, ByVal R3, ByVal C1)
        Dim L As Integer = 0
        Dim N As ComplexMath.Complex
        Dim D As ComplexMath.Complex

        Dim t1 As ComplexMath.Complex
        Dim t2 As ComplexMath.Complex
        Dim t3 As ComplexMath.Complex

        Do
            s = i * pi2 * ComplexMath.toComplex(Main.Frequency(L), 0)

            t1 = s * ComplexMath.toComplex(-1 * R2 * R3 * C1 / (R1 + R3), 0)
            t2 = ComplexMath.toComplex(2 * R1 * R3 * C1 / (R1 + R3), 0)
            t3 = ComplexMath.toComplex(R1 * R2 * R3 * C1 * C1 / (R1 + R3), 0)

            N = t1
            D = ComplexMath.toComplex(1, 0) + t2 * s + t3 * s * s

            ' Writes into the same Amp_EQ.LT_Response array that LT_calc fills, so whichever of
            ' the two runs last determines its contents.
            Amp_EQ.LT_Response(L) = ((N / D) * ComplexMath.toComplex(-1.0, 0)) + ComplexMath.toComplex(1, 0)

            L += 1
        Loop While L <= 499
    End Sub

    ''' <summary>
    ''' Writes a magnitude curve in dB into Amp(ind, L, amp_row), using the same
    ''' normalized-polynomial scheme as Filter_calc but with up to 14 coefficients. It uses t2 from
    ''' the case table as the order instead of scanning for the last non-zero entry.
    ''' </summary>
    Sub Target(ByVal F, ByVal Amp, ByVal amp_row, ByVal target_type, ByVal FC, ByVal HP_LP_sel, ByVal ind)
        ' Fourteen slots, indices 0 to 13, hold the 14th-order table. Slots a case does not set
        ' stay 0.
        Dim c(13) As Double
        Dim t2 As Integer
        Dim n As ComplexMath.Complex
        Dim num As ComplexMath.Complex
        Dim pi2 As ComplexMath.Complex
        Dim i As ComplexMath.Complex
        Select Case target_type
            Case "First Order Butterworth"
                t2 = 1
                c(0) = 1 : c(1) = 0 : c(2) = 0 : c(3) = 0 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Second Order Butterworth"
                t2 = 2
                c(0) = 1.4142 : c(1) = 1 : c(2) = 0 : c(3) = 0 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "2nd Order Linkwitz-Riley"
                t2 = 2
                c(0) = 2 : c(1) = 1 : c(2) = 0 : c(3) = 0 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Second Order Bessel"
                t2 = 2
                c(0) = 1.7321 : c(1) = 1 : c(2) = 0 : c(3) = 0 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Third Order Butterworth"
                t2 = 3
                c(0) = 2 : c(1) = 2 : c(2) = 1 : c(3) = 0 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Fourth Order Butterworth"
                t2 = 4
                c(0) = 2.6132 : c(1) = 3.4142 : c(2) = 2.6132 : c(3) = 1 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Fourth Order Linkwitz-Riley"
                t2 = 4
                c(0) = 2.8284 : c(1) = 4.0 : c(2) = 2.8284 : c(3) = 1 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Fourth Order Bessel"
                t2 = 4
                c(0) = 3.24 : c(1) = 4.5 : c(2) = 3.24 : c(3) = 1.05 : c(4) = 0 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Fifth Order Butterworth"
                t2 = 5
                c(0) = 3.2361 : c(1) = 5.236 : c(2) = 5.236 : c(3) = 3.2361 : c(4) = 1 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Fifth Order Bessel"
                t2 = 5
                c(0) = 3.9363 : c(1) = 6.8864 : c(2) = 6.7767 : c(3) = 3.8107 : c(4) = 1 : c(5) = 0 : c(6) = 0 : c(7) = 0

            Case "Sixth Order Butterworth"
                t2 = 6
                c(0) = 3.8637 : c(1) = 7.4641 : c(2) = 9.1416 : c(3) = 7.4641 : c(4) = 3.8637 : c(5) = 1 : c(6) = 0 : c(7) = 0

            Case "Sixth Order Bessel"
                t2 = 6
                c(0) = 4.6717 : c(1) = 9.9202 : c(2) = 12.3583 : c(3) = 9.6223 : c(4) = 4.4952 : c(5) = 1 : c(6) = 0 : c(7) = 0

            Case "Sixth Order Linkwitz-Riley"
                t2 = 6
                c(0) = 4.0 : c(1) = 8.0 : c(2) = 10.0 : c(3) = 8.0 : c(4) = 4.0 : c(5) = 1 : c(6) = 0 : c(7) = 0

            Case "Eighth Order Linkwitz-Riley"
                t2 = 8
                c(0) = 5.2263 : c(1) = 13.6569 : c(2) = 23.0698 : c(3) = 27.3137 : c(4) = 23.0698 : c(5) = 13.6569 : c(6) = 5.2263 : c(7) = 1

            Case "10th Order Linkwitz-Riley"
                t2 = 10
                c(0) = 6.4722 : c(1) = 20.9445 : c(2) = 44.3613 : c(3) = 67.778 : c(4) = 77.7782 : c(5) = 67.778 : c(6) = 44.3613 : c(7) = 20.9445 : c(8) = 6.4722 : c(9) = 1

            Case "12th Order Linkwitz-Riley"
                t2 = 12
                c(0) = 7.7274 : c(1) = 29.8564 : c(2) = 75.9613 : c(3) = 141.2819 : c(4) = 201.8734 : c(5) = 226.8511 : c(6) = 201.8734 : c(7) = 141.2819 : c(8) = 75.9613 : c(9) = 29.8564 : c(10) = 7.7274 : c(11) = 1

            Case "14th Order Linkwitz-Riley"
                t2 = 14
                c(0) = 8.9879 : c(1) = 40.3913 : c(2) = 119.9418 : c(3) = 262.2991 : c(4) = 446.0357 : c(5) = 607.3569 : c(6) = 672.1637 : c(7) = 607.3569 : c(8) = 446.0357 : c(9) = 262.2991 : c(10) = 119.9418 : c(11) = 40.3913 : c(12) = 8.9879 : c(13) = 1
            ' An unrecognized type gives num = 1 + 0·n = 1 at every point, so the curve is 0 dB
            ' throughout.
            Case Else
                t2 = 1
                c(0) = 0 : c(1) = 1

        End Select

        pi2 = ComplexMath.toComplex(2 * Math.PI, 0)
        i = ComplexMath.toComplex(0, 1)

        'Initialize variables to begin the loop and calculate gain
        Dim wc As ComplexMath.Complex = ComplexMath.toComplex(2 * Math.PI, 0)
        i = ComplexMath.toComplex(0, 1)
        Dim Fc_rad = ComplexMath.toComplex(FC * 2 * Math.PI, 0)
        Dim s As ComplexMath.Complex

        For L As Integer = 0 To 499 Step 1
            s = i * pi2 * ComplexMath.toComplex(F(L), 0)

            'Normalize Filter to Fc
            If HP_LP_sel = "LP" Then
                ' Any HP_LP_sel value other than "LP" takes the high-pass mapping n = Fc_rad/s.
                n = s / Fc_rad 'Symbolic Frequency
            Else
                n = Fc_rad / s
            End If

            ' Fourth-order Linkwitz-Riley at F = FC: n = j, so num = 1 + 2.8284j − 4 − 2.8284j + 1
            ' = −2.
            num = ComplexMath.toComplex(1, 0) + ComplexMath.toComplex(c(0), 0) * n
            For k As Integer = 1 To t2 - 1 Step 1
                num = num + (ComplexMath.toComplex(c(k), 0) * n ^ (k + 1))
            Next

            ' Negating 20·log10|num| gives the dB magnitude of 1/num. In the example above this is
            ' −20·log10(2) ≈ −6.02 dB.
            Amp(ind, L, amp_row) = -20 * Math.Log10(ComplexMath.Mag(num))
        Next
    End Sub

End Module
