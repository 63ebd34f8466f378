' Models a driver in a sealed, vented or passive-radiator enclosure and fills per-frequency
' response arrays. Benson_init derives radiator or vent quantities from Derived.enclosure into
' shared fields. Benson_Coef_calc turns those into standardized polynomial coefficients and a
' second, normalized set. Benson_SPL_calc evaluates both sets at 500 frequencies, filling
' Box_model and Main.Arrays with SPL, excursion, vent velocity, impedance, phase and amplifier
' loading. The three must run in that order, because each reads shared fields the one before it
' writes. The load handler only shows the shared values, and Button1 reruns the first two stages
' and refreshes the display.
Imports System.Math

Public Class Benson

    Public Shared One As Complex = toComplex(1, 0)
    Public Const P0 As Double = 0.00002
    ''' <summary>
    ''' Shared state written by Benson_init and Benson_Coef_calc and read by Benson_SPL_calc and the
    ''' load handler; being Shared, the values outlive any one form instance and reflect whichever
    ''' call last ran.
    ''' </summary>
    Public Shared Fsp, Mmp, Qmp, Sd, Sdp, Sv, Xpmax, Cmp, Rmp, Vasp, Mdt, Vbpa, apa, deltapa, Map, Catp, Fbtp, hpa, myp, Gammapa, _
        qpa, qalpa, qlppa, Qaspa, Qlspa, Qpspa, Qbspa, Qbsa, a0pa, a1pa, a2pa, a3pa, a4pa, a5pa, b0pa, b1pa, b2pa, d0pa, d1pa, _
        d2pa, d3pa, e0pa, e1pa, g3pa, g2pa, g1pa, h3pa, h2pa, h1pa, h0pa, _
        a0paz, a1paz, a2paz, a3paz, a4paz, a5paz As Double
    ''' <summary>
    ''' Normalized coefficients set in the second half of Benson_Coef_calc; B and BM hold the same
    ''' fifth-order denominator, except that BM uses Derived.Qms where B uses Derived.Qts.
    ''' </summary>
    Public Shared h, B5, BM5, B4, BM4, B3, BM3, B2, BM2, B1, BM1, B0, BM0, alpha, beta, a_ab, b_ab, _
        Qli, Qai, Qpi, Q_al, Q_lp, Q_ap, Q_lap As Double

    ''' <summary>
    ''' Applies the colour scheme and writes each shared parameter into its text box; Str on a CSng
    ''' shows single precision with a leading space for non-negative values. It only displays, so
    ''' the boxes are current only after Benson_init and Benson_Coef_calc have run.
    ''' </summary>
    Private Sub Benson_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Color_Chooser.Color_set(Me)
        Fsp_TextBox.Text = Str(CSng(Fsp))
        Mmp_TextBox.Text = Str(CSng(Mmp))
        Qmp_TextBox.Text = Str(CSng(Qmp))
        Sdp_TextBox.Text = Str(CSng(Sdp))
        Xpmax_TextBox.Text = Str(CSng(Xpmax))
        Cmp_TextBox.Text = Str(CSng(Cmp))
        Rmp_TextBox.Text = Str(CSng(Rmp))
        Vasp_TextBox.Text = Str(CSng(Vasp))
        Vbpa_TextBox.Text = Str(CSng(Vbpa))
        apa_TextBox.Text = Str(CSng(apa))
        deltapa_TextBox.Text = Str(CSng(deltapa))
        Map_TextBox.Text = Str(CSng(Map))
        Catp_TextBox.Text = Str(CSng(Catp))
        Fbtp_TextBox.Text = Str(CSng(Fbtp))
        hpa_TextBox.Text = Str(CSng(hpa))
        myp_TextBox.Text = Str(CSng(myp))
        Gammapa_TextBox.Text = Str(CSng(Gammapa))
        qpa_TextBox.Text = Str(CSng(qpa))
        qalpa_TextBox.Text = Str(CSng(qalpa))
        qlppa_TextBox.Text = Str(CSng(qlppa))
        Qaspa_TextBox.Text = Str(CSng(Qaspa))
        Qlspa_TextBox.Text = Str(CSng(Qlspa))
        Qpspa_TextBox.Text = Str(CSng(Qpspa))
        Qbspa_TextBox.Text = Str(CSng(Qbspa))
        Qbsa_TextBox.Text = Str(CSng(Qbsa))
        a0pa_TextBox.Text = Str(CSng(a0pa))
        a1pa_TextBox.Text = Str(CSng(a1pa))
        a2pa_TextBox.Text = Str(CSng(a2pa))
        a3pa_TextBox.Text = Str(CSng(a3pa))
        a4pa_TextBox.Text = Str(CSng(a4pa))
        a5pa_TextBox.Text = Str(CSng(a5pa))
        b0pa_TextBox.Text = Str(CSng(b0pa))
        b1pa_TextBox.Text = Str(CSng(b1pa))
        b2pa_TextBox.Text = Str(CSng(b2pa))
        d0pa_TextBox.Text = Str(CSng(d0pa))
        d1pa_TextBox.Text = Str(CSng(d1pa))
        d2pa_TextBox.Text = Str(CSng(d2pa))
        d3pa_TextBox.Text = Str(CSng(d3pa))
        e0pa_TextBox.Text = Str(CSng(e0pa))
        e1pa_TextBox.Text = Str(CSng(e1pa))
        g3pa_TextBox.Text = Str(CSng(g3pa))
        g2pa_TextBox.Text = Str(CSng(g2pa))
        g1pa_TextBox.Text = Str(CSng(g1pa))
        h3pa_TextBox.Text = Str(CSng(h3pa))
        h2pa_TextBox.Text = Str(CSng(h2pa))
        h1pa_TextBox.Text = Str(CSng(h1pa))
        h0pa_TextBox.Text = Str(CSng(h0pa))
        a0paz_TextBox.Text = Str(CSng(a0paz))
        a1paz_TextBox.Text = Str(CSng(a1paz))
        a2paz_TextBox.Text = Str(CSng(a2paz))
        a3paz_TextBox.Text = Str(CSng(a3paz))
        a4paz_TextBox.Text = Str(CSng(a4paz))
        a5paz_TextBox.Text = Str(CSng(a5paz))

    End Sub
    ''' <summary>
    ''' Derives radiator or vent parameters from Derived.enclosure, with Box_Type choosing the
    ''' branch: "sealed" is modeled as a near-massless, very lossy radiator, while "vented" takes Qp
    ''' and Target_Fb directly.
    ''' </summary>
    Sub Benson_init()

        '**************************************************************************
        '                       All standardized parameters calculated here
        '**************************************************************************

        Dim Fs As Double = Derived.enclosure.PR.Fs
        'low frequency impedance state variables
        '************************************************************************************************************
        '                           NOTE - There can be LF impedances for the vent AND the port
        '                           so beware of which ones you are using for the calculations
        If Derived.enclosure.Box_Type = "vented" Then
            ' A vent has no suspension, so its resonance is set near zero; with Fsp = 0.001 the
            ' Cmp formula below yields a very large compliance, that is, almost no stiffness.
            Fsp = 0.001
        Else
            ' Added mass lowers the radiator resonance by the square root of the mass ratio, e.g.
            ' Fs = 30, Mms = 50 and Mass_added = 150 give 30 × sqrt(50/200) = 15.
            Fsp = Fs * Sqrt(Derived.enclosure.PR.Mms / (Derived.enclosure.PR.Mms + Derived.enclosure.PR.Mass_added)) ' - PR resonance in a ported or semiported box !!!
        End If
        ' Total moving mass of all Np radiators including added mass, scaled by 0.001; e.g. Np =
        ' 2, Mms = 50 and Mass_added = 150 give 0.4.
        Mmp = Derived.enclosure.PR.Np * (Derived.enclosure.PR.Mms + Derived.enclosure.PR.Mass_added) * 0.001
        If Derived.enclosure.Box_Type = "sealed" Then
            '!!! Key to sealed box analysis - you model non-existent P as infinitely light, leakage flow high
            Qmp = 0.0000001
        ElseIf Derived.enclosure.Box_Type = "vented" Then
            Qmp = Derived.enclosure.Qp
        Else
            ' Q rises by the same mass ratio that lowered Fsp, so the example above doubles Qms.
            Qmp = Derived.enclosure.PR.Qms * Sqrt((Derived.enclosure.PR.Mms + Derived.enclosure.PR.Mass_added) / Derived.enclosure.PR.Mms)
        End If
        Sd = Derived.Sd
        ' Dv is in inches, so 0.0254/2 gives the radius in metres, e.g. Dv = 4 gives radius 0.0508
        ' and an area of about 0.00811 per vent, multiplied by Nv vents.
        Sv = ((Derived.enclosure.Vent.Dv * 0.0254 / 2) ^ 2) * PI * Derived.enclosure.Vent.Nv
        If Derived.enclosure.Box_Type = "PR" Then
            ' Only a PR box uses the radiator cone area (scaled by 0.0001, times Np); sealed and
            ' vented boxes both take the vent area Sv, which later divides Dp in the excursion and
            ' velocity ratios.
            Sdp = Derived.enclosure.PR.Sd * 0.0001 * Derived.enclosure.PR.Np
        Else
            Sdp = Sv
        End If
        Xpmax = Derived.enclosure.PR.Xmax * 0.001
        ' Cmp comes from resonance and Rmp from Q, so the sealed case's Qmp of 1e-7 makes Rmp very
        ' large.
        Cmp = 1 / ((2 * PI * Fsp) ^ 2 * Mmp)
        Rmp = 2 * PI * Fsp * Mmp / Qmp

        'low frequency Pressure state variables
        Vasp = 140449.5 * Cmp * Sdp ^ 2 * 1000
        ' The stuffing factor shrinks toward 1 as Qa grows, e.g. Qa = 10 gives 1 + 0.9/7.94 ≈
        ' 1.113, and it enlarges the effective volume Vbpa.
        Gammapa = 1 + 0.9 / Derived.enclosure.Qa ^ 0.9  ' stuffing

        Vbpa = Derived.Vb * Gammapa * 0.001
        ' Driver and radiator volume ratios against the stuffed, scaled box volume; the myp
        ' computed below works out to exactly 1/deltapa.
        apa = Derived.Vas / Vbpa
        deltapa = Vasp / 1000 / Vbpa
        ' Map is the radiator mass referred to its area; together with Catp it fixes the computed
        ' tuning Fbtp below.
        Map = Mmp / Sdp ^ 2
        'set to match closed enclosure air stiffness
        Catp = 1 / (1 / (Vbpa / 1.18 / 345 ^ 2) + 1 / (Cmp * Sdp ^ 2))
        ' set to match natural resonance of vent structure enclosure and vent. 
        If Derived.enclosure.Box_Type = "vented" Then
            Fbtp = Derived.enclosure.Target_Fb
        Else
            ' Non-vented boxes get their tuning from mass and combined compliance, f =
            ' 1/(2π·sqrt(M·C)); in a sealed box this is the tuning of the fictitious near-massless
            ' radiator.
            Fbtp = 1 / (2 * PI * Sqrt(Map * Catp))
        End If
        ' Tuning ratio against the driver resonance Derived.Fs, e.g. Fbtp = 24 and Fs = 30 give
        ' hpa = 0.8; it scales the Q ratios and most coefficients in Benson_Coef_calc.
        hpa = Fbtp / Derived.Fs
        myp = Vbpa / (140449.5 * Cmp * Sdp ^ 2)

    End Sub

    ''' <summary>
    ''' Builds two coefficient sets from Benson_init's shared values, so Benson_init must run first:
    ''' standardized a/b/d/e/g/h polynomials in the frequency ratio, and the normalized B/BM
    ''' denominator with its alpha, beta and h terms.
    ''' </summary>
    Sub Benson_Coef_calc()

        Dim Ql, Qa As Double
        'standardized leakage time constants
        If Derived.enclosure.Qa < 1 Then
            ' A Qa below 1 is taken as 1000000, which makes every 1/Qa term negligible; Ql gets
            ' the same treatment below, and Qai and Qli later use these values too.
            Qa = 1000000
        Else
            Qa = Derived.enclosure.Qa
        End If
        ' Box Qs are scaled by the tuning ratio in opposite directions: with Qa = 100, Ql = 7 and
        ' hpa = 0.8, Qaspa = 80 and Qlspa = 8.75.
        Qaspa = Qa * hpa
        If Derived.enclosure.Ql < 1 Then
            Ql = 1000000
        Else
            Ql = Derived.enclosure.Ql
        End If
        Qlspa = Ql / hpa
        If Derived.enclosure.Box_Type = "vented" Then
            Qpspa = Qmp
        Else
            ' Non-vented boxes derive the radiator Q from Rmp and the box compliance; in the
            ' sealed case the very large Rmp drives Qpspa toward zero, so 1/Qpspa dominates the
            ' sums below.
            Qpspa = 1 / (2 * PI * Derived.Fs * Vbpa / 1.18 / 345 ^ 2 * Rmp / Sdp ^ 2)
        End If
        ' Parallel combination of the loss Qs, so the result is below the smallest of them; Qbsa
        ' leaves out the radiator term.
        Qbspa = 1 / (1 / Qaspa + 1 / Qlspa + 1 / Qpspa)
        Qbsa = 1 / (1 / Qaspa + 1 / Qlspa)

        qpa = 1 / Qaspa + 1 / Qpspa + 1 / (Qaspa * Qlspa * Qpspa)
        qalpa = 1 + 1 / (Qaspa * Qlspa)
        qlppa = 1 + 1 / (Qlspa * Qpspa)

        Dim Qts As Double = Derived.Qts
        ' Qtsz takes Derived.Qms; the z coefficients and the BM terms differ from their partners
        ' only by using it in place of Qts.
        Dim Qtsz As Double = Derived.Qms

        ' Fifth-order denominator, used in Benson_SPL_calc as real part a5 − a3·f² + a1·f⁴ and
        ' imaginary part a4·f − a2·f³ + a0·f⁵, where f is frequency over Derived.Fs.
        a0pa = qalpa * (1 + (myp))
        a1pa = (1 + myp) * (1 / Qlspa + apa / Qaspa + qalpa / Qts) + (hpa ^ 2) * qpa
        a2pa = (1 + myp) * (apa + qalpa + 1 / (Qts * Qlspa)) + myp * (hpa ^ 2) * qalpa + (hpa ^ 2) * (qlppa + apa / (Qaspa * Qpspa) + qpa / Qts)
        a3pa = myp * (1 / Qlspa + (hpa ^ 2) * (apa / Qaspa + qalpa / Qts + 1 / Qlspa)) + (hpa ^ 2) * (apa / Qpspa + qlppa / Qts + qpa) + 1 / Qlspa
        a4pa = myp * (hpa ^ 2) * (apa + 1 / (Qts * Qlspa) + qalpa) + (hpa ^ 2) * qlppa
        a5pa = myp * (hpa ^ 2) / Qlspa
        ' Calculate Synthoa polynomials for transfer impedance
        b0pa = 1 + myp
        ' Numerator pieces used in Benson_SPL_calc as b1·f⁴ for the real part and b0·f⁵ − b2·f³
        ' for the imaginary part.
        b1pa = hpa ^ 2 / Qpspa
        b2pa = myp * (hpa ^ 2)
        'velocity standardized coefficients
        d0pa = (1 + myp) * qalpa
        ' Cone-side polynomial, combined in Benson_SPL_calc as d3 − d1·f² (real) and d2·f − d0·f³
        ' (imaginary); the e pair below forms the vent side as e0·f² and e1·f.
        d1pa = (1 + apa) / Qlspa + hpa ^ 2 * qpa
        d2pa = (myp * qalpa + qlppa) * (hpa ^ 2)
        d3pa = myp * (hpa ^ 2) / Qlspa
        'u/us standardized coefficients
        e0pa = (hpa ^ 2) / Qaspa
        e1pa = hpa ^ 2
        'Vb standardized coefficients
        g3pa = Qlspa / hpa ^ 2
        g2pa = Qlspa / Qpspa / (1 + myp)
        g1pa = Qlspa * myp / (1 + myp)
        'Xp/Us
        h3pa = (1 / (hpa ^ 2)) * (1 / Qaspa + Qlspa)
        h2pa = 1 / (hpa ^ 2) + Qlspa / Qaspa / (1 + myp) + 1 / (Qpspa * Qaspa * (1 + myp)) + Qlspa / Qpspa / (1 + myp)
        h1pa = Qlspa / (1 + myp) + 1 / (Qpspa * (1 + myp)) + myp / (1 + myp) * (1 / Qaspa + Qlspa)
        h0pa = myp / (1 + myp)

        'standardized Z and P coeficients which use Qms instead of Qts

        a0paz = qalpa * (1 + (myp))
        ' Same formulas as a1pa to a4pa with Qtsz in place of Qts; a0paz and a5paz contain no Q
        ' term, so they equal a0pa and a5pa.
        a1paz = (1 + myp) * (1 / Qlspa + apa / Qaspa + qalpa / Qtsz) + (hpa ^ 2) * qpa
        a2paz = (1 + myp) * (apa + qalpa + 1 / (Qtsz * Qlspa)) + myp * (hpa ^ 2) * qalpa + (hpa ^ 2) * (qlppa + apa / (Qaspa * Qpspa) + qpa / Qtsz)
        a3paz = myp * (1 / Qlspa + (hpa ^ 2) * (apa / Qaspa + qalpa / Qtsz + 1 / Qlspa)) + (hpa ^ 2) * (apa / Qpspa + qlppa / Qtsz + qpa) + 1 / Qlspa
        a4paz = myp * (hpa ^ 2) * (apa + 1 / (Qtsz * Qlspa) + qalpa) + (hpa ^ 2) * qlppa
        a5paz = myp * (hpa ^ 2) / Qlspa

        '**************************************************************************
        '                       normalized Benson coefficients calculated here
        '**************************************************************************

        alpha = Derived.Vas / Derived.Vb * 1000
        '***************************************************************************************************************
        '                                           This is slippery code and easy to get wrong                    
        '***************************************************************************************************************

        If Derived.enclosure.Box_Type = "PR" Then
            ' For PR boxes h equals hpa, and for vented boxes Fbtp already equals Target_Fb, so h
            ' again equals hpa; only sealed boxes differ, using Target_Fb rather than the computed
            ' Fbtp.
            h = Fbtp / Derived.Fs
        Else
            h = Derived.enclosure.Target_Fb / Derived.Fs
        End If

        ' alpha and beta compare the driver Vas (scaled by 1000) with the box volume and the
        ' radiator Vas; a_ab and b_ab split them into fractions that sum to 1, e.g. alpha = 3 and
        ' beta = 1 give 0.75 and 0.25.
        beta = Derived.Vas * 1000 / Derived.enclosure.PR.Vas
        a_ab = alpha / (alpha + beta)
        b_ab = beta / (alpha + beta)

        ' The reciprocals use the adjusted Ql and Qa, while a sealed box's Qmp of 1e-7 makes Qpi
        ' 1e7, which enlarges Q_lp, Q_ap and Q_lap accordingly.
        Qli = 1 / Ql
        Qai = 1 / Qa
        Qpi = 1 / Qmp
        Q_al = Qli * Qai
        Q_lp = Qli * Qpi
        Q_ap = Qai * Qpi
        Q_lap = Qli * Qai * Qpi

        '******* Denominator cooefficients*******
        B5 = 1 + Q_al
        BM5 = B5
        ' Each B term sums loss and tuning products; B uses Qts and BM repeats the same terms with
        ' Qtsz, while B5 and B0 carry no Q factor and are shared.
        B4 = h * Qpi + 1 / Qts + a_ab * h * Qai + (h * (Q_lap)) + h * Qli + Q_al / Qts + alpha / (h * Qa)
        BM4 = h * Qpi + 1 / Qtsz + a_ab * h * Qai + (h * (Q_lap)) + h * Qli + Q_al / Qtsz + alpha / (h * Qa)
        B3 = b_ab * (h ^ 2) + h * Qpi / Qts + 1 + a_ab * h ^ 2 + a_ab * h * Qai / Qts + b_ab * h ^ 2 * Q_al + (h ^ 2 * Q_lp) + (h * Q_lap / Qts) + h * Qli / Qts + Q_al + alpha * Q_ap + alpha
        BM3 = b_ab * (h ^ 2) + h * Qpi / Qtsz + 1 + a_ab * h ^ 2 + a_ab * h * Qai / Qtsz + b_ab * h ^ 2 * Q_al + (h ^ 2 * Q_lp) + (h * Q_lap / Qtsz) + h * Qli / Qtsz + Q_al + alpha * Q_ap + alpha

        B2 = b_ab * h ^ 2 / Qts + h * Qpi + a_ab * h ^ 2 / Qts + a_ab * h * Qai + b_ab * h ^ 3 * Qli + b_ab * h ^ 2 * Q_al / Qts + h ^ 2 * Q_lp / Qts + (h * Q_lap) + h * Qli + alpha * b_ab * h * Qai + alpha * h * Qpi
        BM2 = b_ab * h ^ 2 / Qtsz + h * Qpi + a_ab * h ^ 2 / Qtsz + a_ab * h * Qai + b_ab * h ^ 3 * Qli + b_ab * h ^ 2 * Q_al / Qtsz + h ^ 2 * Q_lp / Qtsz + (h * Q_lap) + h * Qli + alpha * b_ab * h * Qai + alpha * h * Qpi
        B1 = b_ab * (h ^ 2) + a_ab * h ^ 2 + b_ab * h ^ 3 * Qli / Qts + b_ab * (h ^ 2) * Q_al + h ^ 2 * Q_lp + alpha * b_ab * h ^ 2
        BM1 = b_ab * (h ^ 2) + a_ab * h ^ 2 + b_ab * h ^ 3 * Qli / Qtsz + b_ab * (h ^ 2) * Q_al + h ^ 2 * Q_lp + alpha * b_ab * h ^ 2
        B0 = b_ab * (h ^ 3) * Qli
        BM0 = B0

    End Sub

    ''' <summary>
    ''' Evaluates the model at the 500 entries of Main.Frequency and needs both coefficient stages
    ''' to be current. Each index j writes one point of every Box_model array and updates the peaks
    ''' and the minimum impedance; F10 and F3 are then read from the finished SPL curve.
    ''' </summary>
    Sub Benson_SPL_calc()
        Dim F, Normalized_f, Normalized_f2, Normalized_f3, Normalized_f4, Normalized_f5, D, Numerator_factor, SPL_factor, w, _
            En_rms, Dp, Vas, Re, Rs, Qes, Le As Double
        Dim gain_Eg_Eb_Denom, System_Z As Complex

        Dim Root2 As Double = Sqrt(2)
        Re = Derived.Re
        Dp = Derived.Sd
        Vas = Derived.Vas
        Rs = Derived.Rs
        Qes = Derived.Qes
        Le = Derived.Le
        ' Cone-drive scale Cms·BL·Sd over total resistance, shared by the cone and vent SPL lines.
        Numerator_factor = Derived.Cms * Derived.BL * Dp / (Re + Rs)
        SPL_factor = 370707.93312359555

        Dim Vrms_Drv, AV, reference_db, Amp_Into_Imp_Drv_volts, reference_W, S_summer, port_velocity_coefficent As Double
        Dim Z_total_mot, Z_cms, Lv_Z_cancel, Ebp_Eg_Numer, Vasp_Vrms, port_velocity_numer, port_velocity_denom As Complex
        Dim Cmp_Denomin_Vb, Cmp_BL_Parameter, Qpspa_BL_Parameter As Double

        Dim Cmp_Numer_Vb As Double = (Derived.BL ^ 2) * Derived.Cms
        If Derived.enclosure.Box_Type = "sealed" Then
            Cmp_Denomin_Vb = 1
        Else
            Cmp_Denomin_Vb = 1 + 1 / Sqrt(Derived.enclosure.Qa)
        End If
        Dim Cmp_Damp_Vb As Double = (Derived.BL ^ 2 / Derived.Rms / Cmp_Denomin_Vb)
        Dim Default_Cmp As Double

        Dim Cms_Vb As Double = (Derived.Mms / Derived.BL ^ 2)
        Cmp_BL_Parameter = 10 * Qli
        Qpspa_BL_Parameter = (Derived.BL ^ 2) * (Derived.Vb / 1000) / (140449.5 * Dp ^ 2)
        ' Lv is in inches, so dividing by 39.37 gives metres; Sv comes from Benson_init, which
        ' therefore must have run.
        Default_Cmp = (1.18 * Derived.enclosure.Vent.Lv / 39.37 * Dp ^ 2) / (Derived.BL ^ 2 * Sv)

        ' Largest EQ magnitude over all 500 points, scanned from index 0 and then converted to dB.
        Box_model.Max_Gain = Mag(Main.Arrays.Amp_EQ_response.EQ(0)) 'find the max eq gain that s the gain used by the Benson multiplier
        Dim F10_Found, F3_Found As Boolean
        For i As Integer = 1 To 499
            If Mag(Main.Arrays.Amp_EQ_response.EQ(i)) > Box_model.Max_Gain Then Box_model.Max_Gain = Mag(Main.Arrays.Amp_EQ_response.EQ(i))
        Next
        Box_model.Max_Gain = 20 * Log10(Box_model.Max_Gain)

        ' Amplifier power in dB minus the peak EQ gain, e.g. 100 W gives 20 dB, and less 6 dB of
        ' peak gain leaves 14 dB, so Max_output = SPL1W + 14.
        Vrms_Drv = 10 * Log10(Main.BCD.Amp.Woofer_amp.Watts) - Box_model.Max_Gain
        Derived.Max_output = Derived.SPL1W + Vrms_Drv

        ' Back to a power ratio, so 14 dB gives AV ≈ 25.1; reference_db is then
        ' sqrt(AV·(Re+Rs))·√2, e.g. Re + Rs = 8 gives sqrt(201) × 1.414 ≈ 20.0.
        AV = 10 ^ (Vrms_Drv / 10)

        reference_db = Sqrt(AV * (Re + Rs)) * Sqrt(2)
        reference_W = (AV * Re) ^ 0.5
        ' Driver moving mass recovered from Fs and Cms; the vent velocity scaling reads it.
        Mdt = 1 / ((2 * PI * Derived.Fs) ^ 2 * Derived.Cms)
        ' Sd is the diaphragm area of the driver
        ' F is the frequency at which SPL's will be evaluated
        ' Dv is the diameter of the PR, Vent or port in inches
        ' Lv is the length of the PR, Vent or port in inches

        'Get cone SPL
        F3_Found = False
        F10_Found = False
        ' Peaks start at 0 and Min_Imp at 1e8, so any positive peak or any impedance below 1e8
        ' replaces them.
        Box_model.Peak_PR_excursion = 0
        Box_model.Peak_Cone_excursion = 0
        Box_model.Peak_velocity = 0
        Box_model.Min_Imp = 100000000
        For j As Integer = 0 To 499
            F = Main.Frequency(j)
            w = F * 2 * PI
            Normalized_f = Main.Frequency(j) / Derived.Fs
            Normalized_f2 = (Normalized_f ^ 2)
            Normalized_f3 = (Normalized_f * Normalized_f2)
            Normalized_f4 = (Normalized_f * Normalized_f3)
            Normalized_f5 = (Normalized_f * Normalized_f4)
            ' Magnitude of the a-polynomial denominator at this frequency; the same complex form
            ' divides the b numerator in Modeled_Response, and D is reused for the cone and vent
            ' ratios.
            D = Sqrt((a5pa - (a3pa * Normalized_f2) + (a1pa * Normalized_f4)) ^ 2 + ((a4pa * Normalized_f) - (a2pa * Normalized_f3) + (a0pa * Normalized_f5)) ^ 2)
            ' The drive at this point is the reference voltage shaped by the EQ, and En_rms is its
            ' magnitude.
            Vasp_Vrms = toComplex(reference_db, 0) * Main.Arrays.Amp_EQ_response.EQ(j)
            En_rms = Mag(Vasp_Vrms)
            S_summer = ((En_rms / Root2) ^ 2) / (Re + Rs)
            Main.Arrays.Woofer.Modeled_Response(Box_model.Selected_Driver, j) = toComplex(b1pa * Normalized_f4, b0pa * Normalized_f5 - b2pa * Normalized_f3) / toComplex(a5pa - a3pa * Normalized_f2 + a1pa * Normalized_f4, (a4pa * Normalized_f - a2pa * Normalized_f3 + a0pa * Normalized_f5))
            ' SPL in dB is the response magnitude times the EQ, offset by Max_output.
            Box_model.Total_SPL(Box_model.Selected_Driver, j) = 20 * Log10(Mag(Main.Arrays.Woofer.Modeled_Response(Box_model.Selected_Driver, j) * Main.Arrays.Amp_EQ_response.EQ(j))) + Derived.Max_output
            '----new method for vent cone ratio, more accurate and able to handle PRs.
            Box_model.Cone_SPL(j) = 20 * Log10(Numerator_factor / D * Sqrt((d3pa - (d1pa * Normalized_f2)) ^ 2 + ((d2pa * Normalized_f - d0pa * Normalized_f3)) ^ 2) * (En_rms / 1.41421) * Main.Frequency(j) ^ 2 * SPL_factor)
            ' Cone and vent SPL share Numerator_factor/D, the drive voltage over 1.41421 and the
            ' f² scaling; they differ only in using the d or the e polynomial.
            Box_model.Vent_SPL(j) = 20 * Log10(Numerator_factor / D * Sqrt((e0pa * Normalized_f2) ^ 2 + ((e1pa * Normalized_f)) ^ 2) * (En_rms / 1.41421) * Main.Frequency(j) ^ 2 * SPL_factor)

            ' Excursion is multiplied by 1000, the reverse of the 0.001 applied to Xmax in
            ' Benson_init, and the d polynomial gives the cone share.
            Box_model.Cone_Excursion(j) = Derived.Cms * Derived.BL / (Re + Rs) / D * Sqrt((d3pa - d1pa * Normalized_f2) ^ 2 + ((d2pa * Normalized_f - d0pa * Normalized_f3)) ^ 2) * En_rms * 1000
            If Box_model.Cone_Excursion(j) > Box_model.Peak_Cone_excursion Then
                Box_model.Peak_Cone_excursion = Box_model.Cone_Excursion(j)
            End If
            ' Radiator or vent excursion uses the e polynomial and the area ratio Dp/Sdp, so
            ' doubling Sdp halves it.
            Box_model.PR_Excursion(j) = Dp / Sdp * Derived.Cms * Derived.BL / (Re + Rs) / D * Sqrt((e0pa * Normalized_f2) ^ 2 + ((e1pa * Normalized_f)) ^ 2) * En_rms * 1000
            If Box_model.PR_Excursion(j) > Box_model.Peak_PR_excursion Then
                Box_model.Peak_PR_excursion = Box_model.PR_Excursion(j)
            End If
            'this is NOT the cone velocity of the PR, it is the velocity in the port. 
            'Essentially a 'excursion' coefficient or 'port velocity ratio

            port_velocity_numer = toComplex(a_ab * h * Qai * Normalized_f4, -a_ab * h ^ 2 * Normalized_f3)
            ' Port velocity uses the normalized B denominator with the a_ab and h terms instead of
            ' the a/e polynomials; Normalized_f² divides the drive term, so each Main.Frequency
            ' entry must be nonzero.
            port_velocity_denom = toComplex(B4 * Normalized_f4 - B2 * Normalized_f2 + B0, B5 * Normalized_f5 + B1 * Normalized_f - B3 * Normalized_f3)
            port_velocity_coefficent = Dp / Sdp * Mag((toComplex(((1000 * En_rms * Derived.BL)) / (Re * Mdt * ((2 * PI * Derived.Fs) ^ 2) * Normalized_f ^ 2), 0) * (port_velocity_numer / port_velocity_denom)))
            ' Multiplying by w turns the coefficient into a velocity, and /1000 removes the 1000
            ' applied inside it.
            Box_model.Vent_Velocity(j) = port_velocity_coefficent * w / 1000
            If Box_model.Vent_Velocity(j) > Box_model.Peak_velocity Then
                Box_model.Peak_velocity = Box_model.Vent_Velocity(j)
            End If

            'calculate sys impedance
            ' Epg(f) / Eg(f)
            gain_Eg_Eb_Denom = toComplex((h * Qpi + a_ab * h * Qai + (h * (Q_lap)) + h * Qli) * Normalized_f4 - h ^ 3 * (b_ab * (Qli)) * Normalized_f2, (1 + Q_al) * Normalized_f5 - h ^ 2 * ((b_ab + a_ab + b_ab * Q_al + Q_lp)) * Normalized_f3)

            ' Inductive term growing as (6·w·Le/1000)^0.56, plus Re, plus the motional term
            ' −jRe/(Qes·f) scaled by the ratio over the BM denominator, so impedance uses the
            ' Qms-based coefficients.
            Box_model.System_Impedance(j) = Mag(toComplex(0, ((w * 6 * Le / 1000) ^ 0.56)) + toComplex(Re, 0) _
                + toComplex(0, -Re / (Qes * Normalized_f)) * (gain_Eg_Eb_Denom / toComplex(BM4 * (Normalized_f4) - BM2 * (Normalized_f2) + BM0, BM5 * Normalized_f5 + BM1 * Normalized_f - BM3 * Normalized_f3)))
            ' The phase uses its own System_Z, whose terms match those of the magnitude above, so
            ' edits to one must be carried to the other.
            System_Z = toComplex(0, ((w * 6 * Le / 1000) ^ 0.56)) + toComplex(Re, 0) _
                + toComplex(0, -Re / (Qes * Normalized_f)) * (gain_Eg_Eb_Denom / toComplex(BM4 * (Normalized_f4) - BM2 * (Normalized_f2) + BM0, BM5 * Normalized_f5 + BM1 * Normalized_f - BM3 * Normalized_f3))
            ' Atan2 keeps the correct quadrant, and the result is in degrees from −180 to 180.
            Box_model.System_Phase(j) = 180 / PI * Atan2(System_Z.Im, System_Z.Re)
            If Box_model.System_Impedance(j) < Box_model.Min_Imp Then
                Box_model.Min_Imp = Box_model.System_Impedance(j)
            End If
            ' The peak drive voltage over 1.414 gives rms, which is squared and divided by Re +
            ' Rs.
            Box_model.Amp_Power(j) = (Mag(Main.Arrays.Amp_EQ_response.EQ(j) * toComplex(reference_db, 0)) / 1.414) ^ 2 / (Re + Rs)

            'calc amp-into impedance loading

            Z_cms = toComplex(1 / Cmp_Damp_Vb, (w * Cms_Vb) - (1 / (w * Cmp_Numer_Vb)))

            ' Lv_Z_cancel is the reciprocal of a vent term built from Qli, the box volume and
            ' Default_Cmp; Z_total_mot is the reciprocal of its sum with Z_cms.
            Lv_Z_cancel = (toComplex(1, 0) / toComplex(Cmp_BL_Parameter, (w * Qpspa_BL_Parameter) - (1 / (w * Default_Cmp))))
            Z_total_mot = toComplex(1, 0) / (Z_cms + Lv_Z_cancel)

            Ebp_Eg_Numer = toComplex(Re, w * Le / 1000) + (Z_total_mot)
            Amp_Into_Imp_Drv_volts = reference_W * Mag(Main.Arrays.Amp_EQ_response.EQ(j))
            ' Squared drive voltage over |Re + jwLe/1000 + Z_total_mot|; reference_W uses Re
            ' alone, unlike reference_db.
            Box_model.Amp_Into_Impedance(j) = ((Amp_Into_Imp_Drv_volts) ^ 2) / Mag(Ebp_Eg_Numer)

        Next

        ' The reference is the SPL at the last index, and the scan keeps the first index at or
        ' above 10 dB and 3 dB below it, e.g. 90 dB at index 499 makes F10 the first frequency
        ' reaching 80 dB. For a finite value, index 499 meets both tests, so both get set.
        Box_model.F0 = Box_model.Total_SPL(Box_model.Selected_Driver, 499)
        For i As Integer = 0 To 499
            F = Main.Frequency(i)


            If F10_Found = False Then 'set F10 if not found yet
                If Box_model.Total_SPL(Box_model.Selected_Driver, i) >= (Box_model.F0 - 10) Then
                    Box_model.F10 = F
                    F10_Found = True
                End If
            End If

            If F3_Found = False Then 'set F3 if not found yet
                If Box_model.Total_SPL(Box_model.Selected_Driver, i) >= (Box_model.F0 - 3) Then
                    Box_model.F3 = F
                    F3_Found = True
                End If
            End If

            If (F10_Found = True) And (F3_Found = True) Then
                Exit For 'terminate loop early
            End If
        Next
        'update splice freq estimate - for better data use of the low pass filter
        Box_model.Update_Splice_estimate()

        ' Runs after every array is filled, so the splice estimate and the open response window
        ' see the new curves.
        If Main.Sys_Response_window_open_flag = True Then
            Main.System_Del.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the first two stages and refreshes the text boxes by calling the load handler
    ''' directly; Benson_SPL_calc is not run here, so the Box_model arrays keep their earlier
    ''' values.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Benson_init()
        Benson_Coef_calc()
        Benson_Load(Nothing, Nothing)
    End Sub

End Class
