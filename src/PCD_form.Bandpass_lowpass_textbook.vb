' Fills in the low-pass parts of the Mid1 band-pass section from a named textbook filter
' alignment. Each value goes both into the shared Main.BCD.Crossover.Mid1 model and into the
' matching BP1 text box. The driver's impedance at the chosen frequency is looked up once, and
' each alignment scales its fixed coefficients by that impedance and frequency. Parts an alignment
' does not use are set to short or open values and labelled that way. After every field is
' written, the passive response is recomputed, but only while the PCD window is open.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    Public Sub Load_BP1_LP_Textbook(ByVal driver, ByVal Textbook_BP1_LP_Freq, ByVal Textbook_BP1_LP_type)

        Dim Zo As Double
        ' Zo is taken at the crossover frequency itself, so every part below is sized against the
        ' driver's impedance at that one frequency.
        Zo = impedance(driver, Textbook_BP1_LP_Freq)

        ' The parameters are untyped, so the type name is compared as a string at run time. A name
        ' that matches no Case leaves every Mid1 value and text box unchanged, but the response
        ' update at the end still runs.
        Select Case Textbook_BP1_LP_type

            Case "First Order Butterworth"
                ' Inductors follow coefficient × Zo / f, scaled by 1000. The first-order
                ' coefficient is 1/(2π) with 2π taken as 6.28. With Zo = 8 and f = 1000 this gives
                ' 8 / 6280 × 1000 ≈ 1.274, shown as " 1.3" because Str puts a leading space before
                ' non-negative numbers.
                Main.BCD.Crossover.Mid1.LR3.L = Zo / (6.28 * Textbook_BP1_LP_Freq) * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                ' The unused capacitors get 0.1 / 1000000 while the form shows 0, and both series
                ' resistors are 0, so LR3's inductor is the only computed part in first order.
                Main.BCD.Crossover.Mid1.RC3.C = 0.1 / 1000000
                BP1_RC3_C_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0
                BP1_LR4_L_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.1 / 1000000
                BP1_RC4_C_TextBox.Text = "0"
                ' RC4.R is set to 1000000 and labelled Open. Every alignment of third order or
                ' lower does the same, so the fourth part is never used below fourth order.
                Main.BCD.Crossover.Mid1.RC4.R = 1000000
                BP1_RC4_R_TextBox.Text = "Open"
            ' Capacitors follow coefficient / (Zo × f), scaled by 1000000. For Zo = 8 and f =
            ' 1000: L3 = 0.2251 × 8 / 1000 × 1000 ≈ 1.80, and C3 = 0.1125 / 8000 × 1000000 ≈
            ' 14.06, shown as 14.1.
            Case "Second Order Butterworth"
                Main.BCD.Crossover.Mid1.LR3.L = 0.2251 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.1125 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0
                BP1_LR4_L_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.1 / 1000000
                BP1_RC4_C_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.R = 1000000
                BP1_RC4_R_TextBox.Text = "Open"

            ' The layout matches the second-order Butterworth case, and only the coefficients
            ' change. At the same Zo and frequency this gives a larger inductor and a smaller
            ' capacitor.
            Case "2nd Order Linkwitz-Riley"
                Main.BCD.Crossover.Mid1.LR3.L = 0.3183 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.0796 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0
                BP1_LR4_L_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.1 / 1000000
                BP1_RC4_C_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.R = 1000000
                BP1_RC4_R_TextBox.Text = "Open"
            Case "Second Order Bessel"
                Main.BCD.Crossover.Mid1.LR3.L = 0.2756 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.0912 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0
                BP1_LR4_L_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.1 / 1000000
                BP1_RC4_C_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.R = 1000000
                BP1_RC4_R_TextBox.Text = "Open"
            ' Third order adds LR4 as a second computed inductor while RC4 stays open, so LR3, RC3
            ' and LR4 carry computed values.
            Case "Third Order Butterworth"
                Main.BCD.Crossover.Mid1.LR3.L = 0.2387 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.2122 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0.0796 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR4_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR4.L, 1))
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.1 / 1000000
                BP1_RC4_C_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.R = 1000000
                BP1_RC4_R_TextBox.Text = "Open"


            ' Fourth-order alignments compute all four parts. RC4.R drops to 0 instead of the open
            ' value, and its capacitor is shown as computed.
            Case "Fourth Order Butterworth"
                Main.BCD.Crossover.Mid1.LR3.L = 0.2437 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.2509 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0.1723 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR4_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR4.L, 1))
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.0609 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC4_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC4.C, 1))
                Main.BCD.Crossover.Mid1.RC4.R = 0
                BP1_RC4_R_TextBox.Text = "0"

            ' For Zo = 8 and f = 1000: L3 = 2.4, C3 ≈ 31.66, L4 = 1.2 and C4 ≈ 7.04. Here LR4 is
            ' exactly half of LR3.
            Case "Fourth Order Linkwitz-Riley"
                Main.BCD.Crossover.Mid1.LR3.L = 0.3 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.2533 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0.15 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR4_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR4.L, 1))
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.0563 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC4_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC4.C, 1))
                Main.BCD.Crossover.Mid1.RC4.R = 0
                BP1_RC4_R_TextBox.Text = "0"
            Case "Fourth Order Bessel"
                Main.BCD.Crossover.Mid1.LR3.L = 0.3583 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR3_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR3.L, 1))
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC3.C = 0.2336 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC3_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.C, 1))
                Main.BCD.Crossover.Mid1.RC3.R = 0
                BP1_RC3_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.LR4.L = 0.1463 * Zo / Textbook_BP1_LP_Freq * 1000
                BP1_LR4_L_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.LR4.L, 1))
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "0"
                Main.BCD.Crossover.Mid1.RC4.C = 0.0504 / (Zo * Textbook_BP1_LP_Freq) * 1000000
                BP1_RC4_C_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC4.C, 1))
                Main.BCD.Crossover.Mid1.RC4.R = 0
                BP1_RC4_R_TextBox.Text = "0"
            ' With no filter, both inductors get 0.00000001 with zero resistance and are shown as
            ' Short. Both capacitors get 0.00000001 with 10000000 of resistance and are shown as
            ' Open. Zo is still computed but not used in this case.
            Case "None"
                Main.BCD.Crossover.Mid1.LR3.L = 0.00000001
                BP1_LR3_L_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.LR3.R = 0
                BP1_LR3_R_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC3.C = 0.00000001
                BP1_RC3_C_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.RC3.R = 10000000
                BP1_RC3_R_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.LR4.L = 0.00000001
                BP1_LR4_L_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.LR4.R = 0
                BP1_LR4_R_TextBox.Text = "Short"
                Main.BCD.Crossover.Mid1.RC4.C = 0.00000001
                BP1_RC4_C_TextBox.Text = "Open"
                Main.BCD.Crossover.Mid1.RC4.R = 10000000
                BP1_RC4_R_TextBox.Text = "Open"
        End Select
        ' Recalculating after the Select means the response reads the full new set of Mid1 values.
        ' When the window is closed, the model and text boxes are still updated, but no response
        ' update runs.
        If (Main.PCD_window_open_flag = True) Then
            Update_Passive_Response(driver)
        End If
    End Sub
End Class
