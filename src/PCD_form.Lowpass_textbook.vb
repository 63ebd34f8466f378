' Fills the woofer low-pass section of the shared BCD crossover model with component values from
' textbook filter formulas, then mirrors each value into the matching LP_ text box.
' Load_LP_Textbook first gets a load value for the driver at the chosen frequency. Its Select Case
' then writes all eight fields of the LR1, RC1, LR2 and RC2 stages, so no value from an earlier
' topology is left behind. It ends by asking Update_Passive_Response to redraw, but only while
' PCD_window_open_flag is set.
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameters are untyped, so they are Object and the arithmetic below is late bound.
    ''' Textbook_LP_type must equal one of the Case strings exactly; any other text matches no
    ''' branch, leaves the woofer values unchanged, and still reaches the update at the end.
    ''' </summary>
    Sub Load_LP_Textbook(ByVal driver, ByVal Textbook_LP_Freq, ByVal Textbook_LP_type)
        Dim L As Double

        ' The value returned by get_impedance is used as the load resistance R in every formula
        ' below, despite the variable's name. If it or the frequency is zero, the Double divisions
        ' give Infinity instead of raising an error.
        L = get_impedance(driver, Textbook_LP_Freq)

        ' Each branch multiplies inductances by 1000 and capacitances by 1,000,000. With R in ohms
        ' and f in hertz, this gives millihenries and microfarads. Every displayed value is
        ' rounded to one decimal with Math.Round, and Str adds a leading space to positive
        ' numbers.
        Select Case Textbook_LP_type
            Case "First Order Butterworth"
                ' First order uses only the series inductor, L = R/(2πf) with 6.28 standing in for
                ' 2π. For example, R = 8 and f = 1000 give 8/6280*1000 = 1.274, which is shown as
                ' " 1.3".
                BCD.Crossover.Woofer.LR1.L = ((L / (6.28 * Textbook_LP_Freq)) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))

                ' The stages this order does not use get fixed values. The resistances and LR2.L
                ' become 0. Both capacitors become 1e-7, although their boxes show "0". RC2.R
                ' becomes 1e6, and its box shows "Open".
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC1.C = 0.0000001
                LP_RC1_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.LR2.L = 0
                LP_LR2_L_TextBox.Text = "0"
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = 0.0000001
                LP_RC2_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.R = 1000000
                LP_RC2_R_TextBox.Text = "Open"
            Case "Second Order Butterworth"
                ' Second-order coefficients are R/f multipliers for the inductor and 1/(R·f)
                ' multipliers for the capacitor. For example, 0.2251 is about √2/(2π). With R = 8
                ' and f = 1000, this gives 1.8008 mH and 0.1125/8000*1e6 = 14.06 µF, shown as "
                ' 1.8" and " 14.1".
                BCD.Crossover.Woofer.LR1.L = ((0.2251 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.RC1.C = (0.1125 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = 0
                LP_LR2_L_TextBox.Text = "0"
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = 0.0000001
                LP_RC2_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.R = 1000000
                LP_RC2_R_TextBox.Text = "Open"
            Case "2nd Order Linkwitz-Riley"
                ' Linkwitz-Riley uses larger coefficients than Butterworth for the same R and f.
                ' Here 0.3183 is about 1/π, giving 2.546 mH at 8 Ω and 1000 Hz.
                BCD.Crossover.Woofer.LR1.L = ((0.3183 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.RC1.C = (0.0796 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = 0
                LP_LR2_L_TextBox.Text = "0"
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = 0.0000001
                LP_RC2_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.R = 1000000
                LP_RC2_R_TextBox.Text = "Open"
            Case "Second Order Bessel"
                ' The Bessel coefficients fall between the Butterworth and Linkwitz-Riley ones for
                ' the inductor, and below both for the capacitor.
                BCD.Crossover.Woofer.LR1.L = ((0.2756 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.RC1.C = (0.0912 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = 0
                LP_LR2_L_TextBox.Text = "0"
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = 0.0000001
                LP_RC2_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.R = 1000000
                LP_RC2_R_TextBox.Text = "Open"
            Case "Third Order Butterworth"
                BCD.Crossover.Woofer.LR1.L = ((0.2387 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.RC1.C = (0.2122 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                ' Third order is the first branch to use LR2. Its value is 0.0796·R/f, so it
                ' follows RC1 in the chain. RC2 keeps the same unused values as in the lower
                ' orders.
                BCD.Crossover.Woofer.LR2.L = ((0.0796 * L / Textbook_LP_Freq) * 1000)
                LP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR2.L, 1))
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = 0.0000001
                LP_RC2_C_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.R = 1000000
                LP_RC2_R_TextBox.Text = "Open"
            Case "Fourth Order Butterworth"
                ' Fourth-order branches set all four stages. Both capacitors get computed values,
                ' and RC2.R is 0 here rather than the 1e6 used by the lower orders.
                BCD.Crossover.Woofer.LR1.L = ((0.2437 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC1.C = (0.2509 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = ((0.1723 * L / Textbook_LP_Freq) * 1000)
                LP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR2.L, 1))
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                ' With R = 8 and f = 1000, RC2.C = 0.0609/8000*1e6 = 7.61 µF, shown as " 7.6".
                BCD.Crossover.Woofer.RC2.C = (0.0609 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC2.C, 1))
                BCD.Crossover.Woofer.RC2.R = 0
                LP_RC2_R_TextBox.Text = "0"
            Case "Fourth Order Linkwitz-Riley"
                ' The Linkwitz-Riley fourth-order inductors keep an exact 2:1 ratio, 0.3 versus
                ' 0.15.
                BCD.Crossover.Woofer.LR1.L = ((0.3 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC1.C = (0.2533 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = ((0.15 * L / Textbook_LP_Freq) * 1000)
                LP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR2.L, 1))
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = (0.0563 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC2.C, 1))
                BCD.Crossover.Woofer.RC2.R = 0
                LP_RC2_R_TextBox.Text = "0"
            Case "Fourth Order Bessel"
                ' Fourth-order Bessel has the largest first inductor coefficient of any branch,
                ' 0.3583.
                BCD.Crossover.Woofer.LR1.L = ((0.3583 * L / Textbook_LP_Freq) * 1000)
                LP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR1.L, 1))
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC1.C = (0.2336 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC1.C, 1))
                BCD.Crossover.Woofer.RC1.R = 0
                LP_RC1_R_TextBox.Text = "0"

                BCD.Crossover.Woofer.LR2.L = ((0.1463 * L / Textbook_LP_Freq) * 1000)
                LP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.LR2.L, 1))
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "0"
                BCD.Crossover.Woofer.RC2.C = (0.0504 / (L * Textbook_LP_Freq)) * 1000000
                LP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Woofer.RC2.C, 1))
                BCD.Crossover.Woofer.RC2.R = 0
                LP_RC2_R_TextBox.Text = "0"
            Case "None"
                ' "None" sets near-zero inductances and zero resistances, labelled "Short". It
                ' also sets tiny capacitances with large resistances, labelled "Open". These
                ' values let the model match the labels shown in the boxes.
                BCD.Crossover.Woofer.LR1.L = 0.00000001
                LP_LR1_L_TextBox.Text = "Short"
                BCD.Crossover.Woofer.LR1.R = 0
                LP_LR1_R_TextBox.Text = "Short"

                BCD.Crossover.Woofer.RC1.C = 0.00000001
                LP_RC1_C_TextBox.Text = "Open"
                ' The two RC resistances differ, 1e7 here and 1e8 for RC2. Both text boxes still
                ' read "Open".
                BCD.Crossover.Woofer.RC1.R = 10000000
                LP_RC1_R_TextBox.Text = "Open"

                BCD.Crossover.Woofer.LR2.L = 0.00000001
                LP_LR2_L_TextBox.Text = "Short"
                BCD.Crossover.Woofer.LR2.R = 0
                LP_LR2_R_TextBox.Text = "Short"

                BCD.Crossover.Woofer.RC2.C = 0.00000001
                LP_RC2_C_TextBox.Text = "Open"
                BCD.Crossover.Woofer.RC2.R = 100000000
                LP_RC2_R_TextBox.Text = "Open"

        End Select
        ' When the flag is false, only the BCD fields and text boxes change. The response is not
        ' recomputed until Update_Passive_Response is called elsewhere.
        If PCD_window_open_flag = True Then
            Update_Passive_Response(driver)
        End If
    End Sub


End Class
