Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The high-pass dual of Load_LP_Textbook: series capacitors RC1 and RC2 and shunt inductors
    ''' LR1 and LR2 of the tweeter. Inductances are in mH and capacitances in µF. A series
    ''' capacitor not used by the order is stored as 1000000 µF and shows "Short"; a shunt inductor
    ''' not used is stored with 1000000 mH and 1000000 ohms and shows "Open".
    ''' </summary>
    Sub Load_HP_Textbook(ByVal driver, ByVal Textbook_HP_Freq, ByVal Textbook_HP_type)
        ' As in Load_LP_Textbook, L holds the driver impedance at the crossover frequency.
        Dim L As Double

        L = get_impedance(driver, Textbook_HP_Freq)

        Select Case Textbook_HP_type
            Case "First Order Butterworth"
                BCD.Crossover.Tweeter.RC1.C = (1 / (6.28 * Textbook_HP_Freq * L)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = 1000000
                HP_LR1_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR1.R = 1000000
                HP_LR1_R_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.RC2.C = 1000000
                HP_RC2_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
            Case "Second Order Butterworth"
                BCD.Crossover.Tweeter.RC1.C = (0.1125 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.2251 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = 1000000
                HP_RC2_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
            Case "2nd Order Linkwitz-Riley"
                BCD.Crossover.Tweeter.RC1.C = (0.0796 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.3183 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = 1000000
                HP_RC2_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
            Case "Second Order Bessel"
                BCD.Crossover.Tweeter.RC1.C = (0.0912 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.2756 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = 1000000
                HP_RC2_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
            Case "Third Order Butterworth"
                BCD.Crossover.Tweeter.RC1.C = (0.1061 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.1194 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = (0.3183 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC2.C, 1))
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
            Case "Fourth Order Butterworth"
                BCD.Crossover.Tweeter.RC1.C = (0.104 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.1009 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = (0.147 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC2.C, 1))
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = ((0.4159 * L / Textbook_HP_Freq) * 1000)
                HP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR2.L, 1))
                BCD.Crossover.Tweeter.LR2.R = 0
                HP_LR2_R_TextBox.Text = "0"
            Case "Fourth Order Linkwitz-Riley"
                BCD.Crossover.Tweeter.RC1.C = (0.0844 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.1 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = (0.1688 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC2.C, 1))
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = ((0.4502 * L / Textbook_HP_Freq) * 1000)
                HP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR2.L, 1))
                BCD.Crossover.Tweeter.LR2.R = 0
                HP_LR2_R_TextBox.Text = "0"
            Case "Fourth Order Bessel"
                BCD.Crossover.Tweeter.RC1.C = (0.0707 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC1_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC1.C, 1))
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR1.L = ((0.1084 * L / Textbook_HP_Freq) * 1000)
                HP_LR1_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR1.L, 1))
                BCD.Crossover.Tweeter.LR1.R = 0
                HP_LR1_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.RC2.C = (0.1731 / (L * Textbook_HP_Freq)) * 1000000
                HP_RC2_C_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.RC2.C, 1))
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "0"
                BCD.Crossover.Tweeter.LR2.L = ((0.5026 * L / Textbook_HP_Freq) * 1000)
                HP_LR2_L_TextBox.Text = Str(System.Math.Round(BCD.Crossover.Tweeter.LR2.L, 1))
                BCD.Crossover.Tweeter.LR2.R = 0
                HP_LR2_R_TextBox.Text = "0"
            Case "None"
                BCD.Crossover.Tweeter.RC1.C = 1000000
                HP_RC1_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC1.R = 0
                HP_RC1_R_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.LR1.L = 1000000
                HP_LR1_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR1.R = 1000000
                HP_LR1_R_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.RC2.C = 1000000
                HP_RC2_C_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.RC2.R = 0
                HP_RC2_R_TextBox.Text = "Short"
                BCD.Crossover.Tweeter.LR2.L = 1000000
                HP_LR2_L_TextBox.Text = "Open"
                BCD.Crossover.Tweeter.LR2.R = 1000000
                HP_LR2_R_TextBox.Text = "Open"
        End Select
        If PCD_window_open_flag = True Then
            Update_Passive_Response(driver)
        End If
    End Sub

    ''' <summary>
    ''' The high-pass section of band-pass 1 (RC1, LR1, RC2, LR2 of Mid1), the dual of
    ''' Load_BP1_LP_Textbook and filled in the same way as Load_HP_Textbook.
    ''' </summary>
    Public Sub Load_BP1_HP_Textbook(ByVal driver, ByVal Textbook_BP1_HP_Freq, ByVal Textbook_BP1_HP_type)

        Dim Zo As Double
        Zo = impedance(driver, Textbook_BP1_HP_Freq)

        Select Case Textbook_BP1_HP_type
            Case "First Order Butterworth"
                Main.BCD.Crossover.Mid1.RC1.C = (1 / (6.28 * Textbook_BP1_HP_Freq * Zo)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = 1000000
                BP1_LR1_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR1.R = 1000000
                BP1_LR1_R_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.RC2.C = 1000000
                BP1_RC2_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
            Case "Second Order Butterworth"
                Main.BCD.Crossover.Mid1.RC1.C = (0.1125 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.2251 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = 1000000
                BP1_RC2_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
            Case "2nd Order Linkwitz-Riley"
                Main.BCD.Crossover.Mid1.RC1.C = (0.0796 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.3183 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = 1000000
                BP1_RC2_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
            Case "Second Order Bessel"
                Main.BCD.Crossover.Mid1.RC1.C = (0.0912 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.2756 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = 1000000
                BP1_RC2_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
            Case "Third Order Butterworth"
                Main.BCD.Crossover.Mid1.RC1.C = (0.1061 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.1194 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = (0.3183 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC2_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC2.C, 1))
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
            Case "Fourth Order Butterworth"
                Main.BCD.Crossover.Mid1.RC1.C = (0.104 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.1009 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = (0.147 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC2_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC2.C, 1))
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = ((0.4159 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR2_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR2.L, 1))
                Main.BCD.Crossover.Mid1.LR2.R = 0
                BP1_LR2_R_TextBox.Text = "0"
            Case "Fourth Order Linkwitz-Riley"
                Main.BCD.Crossover.Mid1.RC1.C = (0.0844 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.1 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = (0.1688 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC2_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC2.C, 1))
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = ((0.4502 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR2_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR2.L, 1))
                Main.BCD.Crossover.Mid1.LR2.R = 0
                BP1_LR2_R_TextBox.Text = "0"
            Case "Fourth Order Bessel"
                Main.BCD.Crossover.Mid1.RC1.C = (0.0707 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC1_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC1.C, 1))
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR1.L = ((0.1084 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR1_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR1.L, 1))
                Main.BCD.Crossover.Mid1.LR1.R = 0
                BP1_LR1_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC2.C = (0.1731 / (Zo * Textbook_BP1_HP_Freq)) * 1000000
                BP1_RC2_C_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.RC2.C, 1))
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR2.L = ((0.5026 * Zo / Textbook_BP1_HP_Freq) * 1000)
                BP1_LR2_L_TextBox.Text = Str(System.Math.Round(Main.BCD.Crossover.Mid1.LR2.L, 1))
                Main.BCD.Crossover.Mid1.LR2.R = 0
                BP1_LR2_R_TextBox.Text = "0"
            Case "None"
                Main.BCD.Crossover.Mid1.RC1.C = 1000000
                BP1_RC1_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC1.R = 0
                BP1_RC1_R_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.LR1.L = 1000000
                BP1_LR1_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR1.R = 1000000
                BP1_LR1_R_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.RC2.C = 1000000
                BP1_RC2_C_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC2.R = 0
                BP1_RC2_R_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.LR2.L = 1000000
                BP1_LR2_L_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR2.R = 1000000
                BP1_LR2_R_TextBox.Text = "Open"
        End Select
        If (Main.PCD_window_open_flag = True) Then
            Update_Passive_Response(driver)
        End If
    End Sub

    ''' <summary>
    ''' |Z| of a driver at freq, the impedance the textbook formulas scale by. With "Use ZMA" set
    ''' in the Target dialog it is the measured impedance at the nearest sample of the frequency
    ''' grid; otherwise it is the driver's Re.
    ''' </summary>
    Function get_impedance(ByVal driver, ByVal freq) As Double
        Dim index As Integer
        If Driver_impedance_useZMA_flag Then
            index = 0
            Do While index < Samples - 1 AndAlso Main.Frequency(index) < freq
                index += 1
            Loop
            Return Mag(Main.Arrays.Driver_response.Impedance(driver, index))
        End If
        Return Driver_of(driver).TS_Parameters.Re
    End Function

    Function impedance(ByVal driver, ByVal freq) As Double
        Return get_impedance(driver, freq)
    End Function

End Class
