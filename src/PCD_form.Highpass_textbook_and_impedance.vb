Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The high-pass dual of Load_LP_Textbook: series capacitors RC1 and RC2 and shunt inductors
    ''' LR1 and LR2 of the tweeter. Inductances are in mH and capacitances in µF. A series
    ''' capacitor not used by the order is stored as 1000000 µF and shows "Short"; a shunt inductor
    ''' not used is stored with 1000000 mH and 1000000 ohms and shows "Open".
    ''' </summary>
    Sub Load_HP_Textbook(ByVal driver, ByVal Textbook_HP_Freq, ByVal Textbook_HP_type)
        ' As in Load_LP_Textbook, the driver impedance at the crossover frequency scales the parts.
        With BCD.Crossover.Tweeter
            ' get_impedance supplies the impedance the formulas scale by; the tweeter's parts and
            ' the eight HP textboxes are the ones written.
            Fill_HP_Textbook(get_impedance(driver, Textbook_HP_Freq), Textbook_HP_Freq, Textbook_HP_type, .RC1, .LR1, .RC2, .LR2,
                             HP_RC1_C_TextBox, HP_RC1_R_TextBox, HP_LR1_L_TextBox, HP_LR1_R_TextBox,
                             HP_RC2_C_TextBox, HP_RC2_R_TextBox, HP_LR2_L_TextBox, HP_LR2_R_TextBox)
        End With
        ' Without an open window, only the parts and textboxes change and no response is computed.
        If PCD_window_open_flag = True Then
            Update_Passive_Response(driver)
        End If
    End Sub

    ''' <summary>
    ''' The high-pass section of band-pass 1 (RC1, LR1, RC2, LR2 of Mid1), the dual of
    ''' Load_BP1_LP_Textbook and filled in the same way as Load_HP_Textbook.
    ''' </summary>
    Public Sub Load_BP1_HP_Textbook(ByVal driver, ByVal Textbook_BP1_HP_Freq, ByVal Textbook_BP1_HP_type)
        ' impedance returns the same value as get_impedance; the Mid1 parts and the BP1 textboxes
        ' are the ones written.
        With Main.BCD.Crossover.Mid1
            Fill_HP_Textbook(impedance(driver, Textbook_BP1_HP_Freq), Textbook_BP1_HP_Freq, Textbook_BP1_HP_type, .RC1, .LR1, .RC2, .LR2,
                             BP1_RC1_C_TextBox, BP1_RC1_R_TextBox, BP1_LR1_L_TextBox, BP1_LR1_R_TextBox,
                             BP1_RC2_C_TextBox, BP1_RC2_R_TextBox, BP1_LR2_L_TextBox, BP1_LR2_R_TextBox)
        End With
        If (Main.PCD_window_open_flag = True) Then
            Update_Passive_Response(driver)
        End If
    End Sub

    ''' <summary>
    ''' Sets the four high-pass parts from the textbook type and frequency and shows them in their
    ''' boxes; L is the driver impedance the formulas scale by. An unknown type changes nothing.
    ''' </summary>
    Sub Fill_HP_Textbook(ByVal L As Double, ByVal Freq As Object, ByVal type As Object,
                         ByVal RC1 As Filter_Component_spec, ByVal LR1 As Filter_Component_spec,
                         ByVal RC2 As Filter_Component_spec, ByVal LR2 As Filter_Component_spec,
                         ByVal RC1_C_box As TextBox, ByVal RC1_R_box As TextBox, ByVal LR1_L_box As TextBox, ByVal LR1_R_box As TextBox,
                         ByVal RC2_C_box As TextBox, ByVal RC2_R_box As TextBox, ByVal LR2_L_box As TextBox, ByVal LR2_R_box As TextBox)
        ' type is matched against exact strings; any other string leaves every part and box as it
        ' was.
        Select Case type
            Case "First Order Butterworth"
                ' C = 1 / (2 pi f Z) in farads, with 6.28 for 2 pi, times 1000000 for µF: 8 ohms
                ' at 3000 Hz gives 1 / 150720 F, shown as 6.6 µF.
                RC1.C = (1 / (6.28 * Freq * L)) * 1000000
                ' Rounding to one decimal applies only to the text; the stored value keeps full
                ' precision, so the box and the part can differ below 0.1.
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                ' Only RC1 is used at first order; the other parts get the not-used markers, which
                ' Load_XML turns back into Open and Short.
                LR1.L = 1000000
                LR1_L_box.Text = "Open"
                LR1.R = 1000000
                LR1_R_box.Text = "Open"
                RC2.C = 1000000
                RC2_C_box.Text = "Short"
                ' R stays 0 with the marked capacitor, so that pair adds no resistance in series.
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
            Case "Second Order Butterworth"
                ' C = k / (Z f) in farads and L = k Z / f in henries, scaled by 1000000 and 1000:
                ' 8 ohms at 2000 Hz gives 0.1125 / 16000 F, 7.0 µF, and 0.2251 x 8 / 2000 H, 0.9
                ' mH.
                RC1.C = (0.1125 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                ' Multiplying by 1000 turns henries into mH, the unit that Z_inductor divides back
                ' by 1000.
                LR1.L = ((0.2251 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = 1000000
                RC2_C_box.Text = "Short"
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
            ' Same shape as the Butterworth case with other constants; RC2 and LR2 are unused at
            ' every second order.
            Case "2nd Order Linkwitz-Riley"
                RC1.C = (0.0796 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.3183 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = 1000000
                RC2_C_box.Text = "Short"
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
            ' Bessel constants, again with RC1 and LR1 used and RC2 and LR2 marked unused.
            Case "Second Order Bessel"
                RC1.C = (0.0912 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.2756 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = 1000000
                RC2_C_box.Text = "Short"
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
            ' Third order uses RC1, LR1 and RC2: 8 ohms at 3000 Hz gives 0.1061 / 24000 F, 4.4 µF;
            ' 0.1194 x 8 / 3000 H, 0.3 mH; and 0.3183 / 24000 F, 13.3 µF.
            Case "Third Order Butterworth"
                RC1.C = (0.1061 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.1194 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                ' RC2 is a second series capacitor whose constant, 0.3183, is three times RC1's
                ' 0.1061.
                RC2.C = (0.3183 / (L * Freq)) * 1000000
                RC2_C_box.Text = Str(System.Math.Round(RC2.C, 1))
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
            ' Fourth order fills all four parts, each with R set to 0, so no not-used marker
            ' remains.
            Case "Fourth Order Butterworth"
                RC1.C = (0.104 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.1009 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = (0.147 / (L * Freq)) * 1000000
                RC2_C_box.Text = Str(System.Math.Round(RC2.C, 1))
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = ((0.4159 * L / Freq) * 1000)
                LR2_L_box.Text = Str(System.Math.Round(LR2.L, 1))
                LR2.R = 0
                LR2_R_box.Text = "0"
            ' At 8 ohms and 3000 Hz this gives RC1 = 0.0844 / 24000 F, 3.5 µF, and LR2 = 0.4502 x
            ' 8 / 3000 H, 1.2 mH.
            Case "Fourth Order Linkwitz-Riley"
                RC1.C = (0.0844 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.1 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = (0.1688 / (L * Freq)) * 1000000
                RC2_C_box.Text = Str(System.Math.Round(RC2.C, 1))
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = ((0.4502 * L / Freq) * 1000)
                LR2_L_box.Text = Str(System.Math.Round(LR2.L, 1))
                LR2.R = 0
                LR2_R_box.Text = "0"
            Case "Fourth Order Bessel"
                RC1.C = (0.0707 / (L * Freq)) * 1000000
                RC1_C_box.Text = Str(System.Math.Round(RC1.C, 1))
                RC1.R = 0
                RC1_R_box.Text = "0"
                LR1.L = ((0.1084 * L / Freq) * 1000)
                LR1_L_box.Text = Str(System.Math.Round(LR1.L, 1))
                LR1.R = 0
                LR1_R_box.Text = "0"
                RC2.C = (0.1731 / (L * Freq)) * 1000000
                RC2_C_box.Text = Str(System.Math.Round(RC2.C, 1))
                RC2.R = 0
                RC2_R_box.Text = "0"
                LR2.L = ((0.5026 * L / Freq) * 1000)
                LR2_L_box.Text = Str(System.Math.Round(LR2.L, 1))
                LR2.R = 0
                LR2_R_box.Text = "0"
            ' None sets every part to its not-used marker: capacitors at 1000000 µF, and inductors
            ' at 1000000 mH with 1000000 ohms.
            Case "None"
                RC1.C = 1000000
                RC1_C_box.Text = "Short"
                RC1.R = 0
                RC1_R_box.Text = "Short"
                LR1.L = 1000000
                LR1_L_box.Text = "Open"
                LR1.R = 1000000
                LR1_R_box.Text = "Open"
                RC2.C = 1000000
                RC2_C_box.Text = "Short"
                RC2.R = 0
                RC2_R_box.Text = "Short"
                LR2.L = 1000000
                LR2_L_box.Text = "Open"
                LR2.R = 1000000
                LR2_R_box.Text = "Open"
        End Select
    End Sub

    ''' <summary>
    ''' |Z| of a driver at freq, the impedance the textbook formulas scale by. With "Use ZMA" set
    ''' in the Target dialog it is the measured impedance at the nearest sample of the frequency
    ''' grid; otherwise it is the driver's Re.
    ''' </summary>
    Function get_impedance(ByVal driver, ByVal freq) As Double
        Dim index As Integer
        ' With the ZMA choice on, the measured impedance array is used instead of Re.
        If Driver_impedance_useZMA_flag Then
            ' The scan stops at the first grid sample not below freq, or at the last sample: with
            ' samples at 1950 and 2010 Hz, a freq of 2000 picks 2010, and a freq above the grid
            ' picks the last sample.
            index = 0
            Do While index < Samples - 1 AndAlso Main.Frequency(index) < freq
                index += 1
            Loop
            ' Mag takes the magnitude of the complex impedance, so its phase plays no part in the
            ' formulas.
            Return Mag(Main.Arrays.Driver_response.Impedance(driver, index))
        End If
        ' Re is the same at every frequency, so freq is not used on this path.
        Return Driver_of(driver).TS_Parameters.Re
    End Function

    Function impedance(ByVal driver, ByVal freq) As Double
        ' Same result as get_impedance; Load_BP1_HP_Textbook calls it by this name.
        Return get_impedance(driver, freq)
    End Function

End Class
