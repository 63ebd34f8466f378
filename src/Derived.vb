''' <summary>
''' Derives secondary loudspeaker figures from the Thiele-Small inputs of the selected driver and
''' its enclosure, and shows them in the form's text boxes. Calc_derived picks the driver and
''' enclosure, copies scaled inputs into Shared fields, then calls the Update_ methods in an order
''' where each reads fields set by earlier ones: Vasp first, then Cms before Mms, Mms before BL and
''' Rms, and Eff before both SPL figures. Some results are also written back into Box_model and the
''' enclosure, such as vent length, minimum port size, recommended volumes and passive radiator mass
''' to add. It ends by rerunning the Benson calculations and, if the woofer box window is open,
''' refreshing its charts.
''' </summary>
Public Class Derived

    Public Shared speaker As New Woofer_spec
    Public Shared enclosure As New Box_spec

    Public Shared Vb, BL, Cms, Cmp, Cmp_m, Mms, Vasp, Rms, Fsp_m, Fb_m, Vab_m, Qmp_m As Double
    Public Shared Eff As Double
    Public Shared SPL1W, SPL283V As Object

    Public Shared Vc As Double
    Public Shared alignment As Double

    Public Shared Max_filter, Max_output, Voltage_in As Double
    ''' <summary>
    ''' Used by both Update_Lv and Update_Fb_from_Lv, so the two stay exact inverses of each other.
    ''' </summary>
    Private Const Vent_End_correction As Double = 0.732

    Public Shared Fs, Le, Re, Rs, Qes, Qms, Qts, Sd, Vas, Xmax, Wd, Fb As Double

    Private Sub Derived_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Color_Chooser.Color_set(Me)

        ' The PR boxes are filled first; calc_Cmp_and_Vasp, run inside Calc_derived, later
        ' overwrites Cmp_mass_added_TextBox with Cmp_m.
        Update_PR_values()
        Calc_derived()
    End Sub


    Private Sub derived_done_Button_Click(sender As Object, e As EventArgs) Handles derived_done_Button.Click

        ' Clears the open flag and the menu check before closing, so Box_model does not treat the
        ' window as still shown.
        Box_model.Derived_param_chart_active = False
        Box_model.DerivedParametersToolStripMenuItem.Checked = False

        Me.Close()
    End Sub


    Public Sub Calc_derived()

        ' No Case Else: for any other selection, speaker and enclosure keep whatever they last
        ' held.
        Select Case Box_model.Selected_Driver
            Case Box_model.Selected_Woofer_box.woofer
                speaker = BCD.Spkr.driver1.TS_Parameters
                enclosure = BCD.Spkr.driver1.Enclosure
            Case Box_model.Selected_Woofer_box.mid1
                speaker = BCD.Spkr.driver2.TS_Parameters
                enclosure = BCD.Spkr.driver2.Enclosure
            Case Box_model.Selected_Woofer_box.what_if
                speaker = BCD.Cabinet.Woofer
                enclosure = BCD.Cabinet.Box
        End Select

        Fs = speaker.Fs
        Le = speaker.Le
        ' Re, Sd and Vas are scaled by the Config multipliers; Sd goes from cm² to m² and Vas from
        ' litres to m³, e.g. 50 L with VasX 1 gives 0.05.
        Re = speaker.Re * speaker.Config.ReX
        Sd = speaker.Sd / 10000.0 * speaker.Config.SdX
        Vas = speaker.Vas / 1000.0 * speaker.Config.VasX

        Qes = speaker.Qes
        Qms = speaker.Qms
        Qts = speaker.Qts
        Rs = speaker.Rs
        Xmax = speaker.Xmax
        Dim drv_watts As Double = BCD.Amp.Woofer_amp.Watts
        BCD.Amp.Woofer_amp.Impedance = Re
        ' Diameter in mm of a circle of area Sd, e.g. Sd 0.0133 m² gives about 130.1 mm.
        Wd = 2.0 * Math.Sqrt(Sd / Math.PI) * 1000.0


        If enclosure.Box_Type = "sealed" Then
            ' A tiny nonzero Fb rather than zero keeps the division by Fb squared in Update_Lv
            ' finite.
            Fb = 0.000001
        Else
            Fb = enclosure.Target_Fb
        End If
        Update_Vasp(Vas)
        Call DCR_calc.Series_res_TextChanged(Nothing, Nothing)
        Update_Vb()
        Update_Cms(Sd)
        Update_Mms(Fs)
        Update_BL(Fs, Re, Qes)
        Update_Rms(Fs, Qms)
        Update_Efficiency(Fs, Qes)
        Update_Vc(Re, Qes)


        DCR_TextBox.Text = Str(Math.Round(Box_model.DCR, 3))
        Qts_TextBox.Text = Str(Math.Round(Qts, 3))

        Update_SPL1W(Re, Rs)
        Update_SPL283V(Re, Rs)
        Calc_Rec_vol(Fs, Qts)
        Update_alignment(Qts, Vas, Fb, Fs)
        Update_Port_diameter(Xmax, Fb, Wd)
        Update_Max_output(Re)
        Update_Lv(Fb)
        calc_Cmp_and_Vasp()

        Update_added_mass()

        Update_Benson()

    End Sub


    Public Sub Update_Vb()
        Select Case enclosure.Box_Type
            Case "sealed"
                Vb = enclosure.Volume_sealed
            Case "vented"
                Vb = enclosure.Volume_vented
            Case "PR"
                Vb = enclosure.Volume_PR
        End Select


    End Sub

    Public Sub Update_Vasp(ByVal Vas As Object)
        ' Turns the scaled m³ Vas back into litres, so Vasp already includes VasX; Eff, alignment
        ' and Calc_Rec_vol all read it.
        Vasp = Vas * 1000
    End Sub

    Public Sub Update_Cms(ByVal Sd As Object)
        ' Reads the Shared Vas in m³, not a parameter; the box shows Cms multiplied by 1000.
        Cms = Vas / (140449.5 * Sd ^ 2)
        Cms_TextBox.Text = Str(Math.Round(Cms * 1000.0, 3))

    End Sub

    Public Sub Update_Mms(ByVal Fs As Object)
        ' Needs Cms from Update_Cms, since Mms is taken from resonance: 1/((2πFs)²·Cms).
        Mms = 1.0 / ((2.0 * Math.PI * Fs) ^ 2 * Cms)
        Mms_TextBox.Text = Str(Math.Round(Mms, 3))
    End Sub


    Public Sub Update_BL(ByVal Fs As Object, ByVal Re As Object, ByVal Qes As Object)
        ' Needs Mms from Update_Mms, so it must run after it.
        BL = Math.Sqrt((2.0 * Math.PI * Fs * Re * Mms) / Qes)
        BL_TextBox.Text = Str(Math.Round(BL, 3))
    End Sub
    Public Sub Update_Rms(ByVal Fs As Object, ByVal Qms As Object)
        Rms = 1 / (2 * Math.PI * Fs * Cms * Qms)
        Rms_TextBox.Text = Str(Math.Round(Rms, 3))
    End Sub
    Public Sub Update_Efficiency(ByVal Fs As Object, ByVal Qes As Object)
        ' Eff is used as a percentage by Update_SPL1W, e.g. Fs 30, Vasp 50, Qes 0.4 gives about
        ' 0.32.
        Eff = 0.00000009614 * Fs ^ 3 * Vasp / Qes
        Eff_TextBox.Text = Str(Math.Round(Eff, 3))
    End Sub
    Public Sub Update_Vc(ByVal Re As Object, ByVal Qes As Object)
        ' RMS voltage for the amp's rated watts into Re, e.g. 100 W into 6 Ω gives about 24.49 V.
        Vc = (BCD.Amp.Woofer_amp.Watts * Re) ^ 0.5

        AP_TextBox.Text = Str(Math.Round(Vc, 3))
    End Sub

    Public Sub Update_SPL1W(ByVal Re As Object, ByVal Rs As Object)

        ' With Eff 0.32, 10·log10(0.0032) is about -24.9, giving about 87.2 dB before the Rs term,
        ' which lowers it as Rs grows.
        SPL1W = 112.1 + 10.0 * Math.Log10(Eff / 100.0) + 10.0 * Math.Log10(Re / (Re + Rs))
        SPLW_TextBox.Text = Str(Math.Round(SPL1W, 3))

    End Sub

    Public Sub Update_SPL283V(ByVal Re As Object, ByVal Rs As Object)


        ' Adds 10·log10(8/(Re+Rs)): nothing when Re+Rs is 8, about +3.01 dB when it is 4.
        SPL283V = SPL1W + 20.0 * Math.Log10(Math.Sqrt(8 / (Re + Rs)))
        SplV_TextBox.Text = Str(Math.Round(SPL283V, 3))

    End Sub
    Public Sub Update_alignment(ByVal Qts As Object, ByVal Vas As Object, ByVal Fb As Object, ByVal Fs As Object)
        ' Uses Volume_vented whatever the box type.
        alignment = enclosure.Volume_vented / (Vasp * (Qts ^ 2))


        Align_textbox.Text = Str(Math.Round(alignment, 3))
        ' Benson.h and alpha are shown as they stand; Calc_derived reruns Benson only at its end.
        h_textbox.Text = Str(Math.Round(Benson.h, 3))
        alpha_textbox.Text = Str(Math.Round(Benson.alpha, 3))
    End Sub

    Public Sub Update_Port_diameter(ByVal Xmax As Object, ByVal Fb As Object, ByVal Wd As Object)
        ' Fb times Xmax (mm to m) times the cone's circular area from Wd (mm to m), square-rooted
        ' and scaled by 39.37.
        Box_model.P_diam_min = 39.37 * Math.Sqrt(Fb * ((Xmax / 1000) * (Math.PI * ((0.5 * (Wd / 1000)) ^ 2))))
        Port_min_textbox.Text = Str(Math.Round(Box_model.P_diam_min, 3))


    End Sub

    Public Sub Calc_Rec_vol(ByVal Fs As Object, ByVal Qts As Object)
        ' E.g. Vasp 50 and Qts 0.4: 0.4^3.3 is about 0.0486, giving about 48.6 L and a Fb of
        ' 30/0.4·0.39 = 29.25 Hz.
        Dim Vent_vol As Double = (20 * Vasp) * (Qts ^ 3.3)
        Box_model.Calc_Vented_vol = Vent_vol
        Box_model.Calc_Vented_Fb = Fs / Qts * 0.39
        ' For Qts 0.4 the bracket is 3.125 - 1, giving about 23.5 L; near Qts 0.707 the
        ' denominator reaches zero, and above it the volume turns negative.
        Dim Sealed_vol As Double = Vasp / ((1 / Qts / 1.4142271248762552) ^ 2 - 1)
        Box_model.Calc_Sealed_vol = Sealed_vol
        Box_model.Calc_PR_Vol = Box_model.Calc_Vented_vol

    End Sub

    Public Sub Update_Max_output(ByVal Re As Object)

        ' Starts low so the first EQ point in dB replaces it; all 500 points are scanned.
        Max_filter = -100.0

        Dim filterSPL_dB As Double
        For i = 0 To 500 - 1
            filterSPL_dB = 10.0 * Math.Log10(ComplexMath.Mag(Arrays.Amp_EQ_response.EQ(i)))

            If filterSPL_dB > Max_filter Then
                Max_filter = filterSPL_dB
            End If
        Next i


        Box_model.P_eff = BCD.Amp.Woofer_amp.Watts

        For i = 0 To 500 - 1
        Next


        ' E.g. 100 W and Max_Gain 6 gives 20 - 6 = 14 dB, which is added to SPL1W.
        Box_model.P_eff_adj = 10 * Math.Log10(Box_model.P_eff) - Box_model.Max_Gain
        Max_output = SPL1W + Box_model.P_eff_adj
        Max_Out_TextBox.Text = Str(Math.Round(Max_output, 3))

        ' Peak voltage for the adjusted power into Re: 14 dB gives about 25.1 W, which into 6 Ω is
        ' about 12.3 V RMS, or 17.4 V peak.
        Voltage_in = Math.Sqrt(Math.Pow(10, Box_model.P_eff_adj / 10) * Re) * Math.Sqrt(2)


    End Sub

    Public Sub Update_Lv(ByVal Fb As Object)
        Dim new_lv_in As Double
        ' Each vent gets Vb/Nv of the box; the end correction is subtracted, and the result is
        ' multiplied by 39.37 below.
        new_lv_in = ((1.5161 * Math.Pow(enclosure.Vent.Dv, 2)) / ((Fb ^ 2) * (Vb / 1000.0 / enclosure.Vent.Nv))) - (Vent_End_correction * enclosure.Vent.Dv / 39.37)

        enclosure.Vent.Lv = new_lv_in * 39.37
    End Sub

    Public Sub Update_Fb_from_Lv(ByVal new_vent As Object, ByRef new_target As Object)
        Dim new_lv_in As Double
        Dim new_end_cor As Double
        Dim new_h As Double

        new_lv_in = new_vent / 39.37
        new_end_cor = Vent_End_correction * enclosure.Vent.Dv / 39.37

        ' Adds back the end correction that Update_Lv subtracted, then solves that same formula
        ' for Fb.
        new_lv_in = new_lv_in + new_end_cor
        new_h = Vb / 1000.0 / enclosure.Vent.Nv


        enclosure.Target_Fb = Math.Sqrt((1.5161 * (enclosure.Vent.Dv ^ 2)) / (new_lv_in * new_h))

        ' Target_Fb is also handed back through the ByRef argument.
        new_target = enclosure.Target_Fb


    End Sub

    Public Sub calc_Cmp_and_Vasp()
        If enclosure.PR.Cms = 0.0 Then
            ' Derived only when no Cms was entered; stored multiplied by 1000, which is why
            ' Update_added_mass divides it back.
            enclosure.PR.Cms = enclosure.PR.Vas / (140449500.0 * (((enclosure.PR.Sd / 10000.0) * enclosure.PR.Np) ^ 2)) * 1000.0
        End If

        Cmp_calculated_textbox.Text = Str(Math.Round(enclosure.PR.Cms, 5))

        Qmp_m = enclosure.PR.Qms * Math.Sqrt((enclosure.PR.Mms + enclosure.PR.Mass_added) / enclosure.PR.Mms)
        Qmp_withmass_TextBox.Text = Str(Math.Round(Qmp_m, 3))
        ' Raises the PR box volume by a factor falling with Qa.
        Vab_m = enclosure.Volume_PR * (1 + (0.9 / (enclosure.Qa ^ 0.9)))
        Vab_withabsorbtion_TextBox.Text = Str(Math.Round(Vab_m, 3))


        ' Combines PR Vas and Vab_m as product over sum for a single radiator's Sd, without Np or
        ' the 1000 scaling.
        Cmp_m = enclosure.PR.Vas * Vab_m / (enclosure.PR.Vas + Vab_m) / (140449500.0 * ((enclosure.PR.Sd / 10000.0) ^ 2))

        Cmp_mass_added_TextBox.Text = Str(Math.Round(Cmp_m, 5))
    End Sub


    Public Sub Update_added_mass()
        Fsp_m = enclosure.PR.Fs * Math.Sqrt(enclosure.PR.Mms / (enclosure.PR.Mms + enclosure.PR.Mass_added))

        Fsp_withmass_TextBox.Text = Str(Math.Round(Fsp_m, 3))

        Fb_m = Benson.Fbtp

        Fb_withmass_TextBox.Text = Str(Math.Round(Fb_m, 3))

        ' Moving mass needed for Target_Fb with Cmp_m, minus the radiator's present mass from its
        ' Fs and Cms; Cmp_m must come from calc_Cmp_and_Vasp first.
        Box_model.Mass_to_add = ((1 / ((2 * Math.PI * enclosure.Target_Fb) ^ 2 * Cmp_m)) - (1 / ((2 * Math.PI * enclosure.PR.Fs) ^ 2 * enclosure.PR.Cms / 1000.0)))
        ' Scaled by 1000 and shared out evenly over the Np radiators.
        Box_model.Mass_to_add = Box_model.Mass_to_add * 1000.0 / enclosure.PR.Np
    End Sub

    Public Sub Update_PR_values()
        Fsp_textbox.Text = Str(enclosure.PR.Fs)
        Vasp_textbox.Text = Str(enclosure.PR.Vas)
        Mmp_textbox.Text = Str(enclosure.PR.Mms)
        Qmp_textbox.Text = Str(enclosure.PR.Qms)
        Cmp_mass_added_TextBox.Text = Str(enclosure.PR.Cms)
        Rmp_textbox.Text = Str(enclosure.PR.Rms)
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Benson.Benson_init()
        Benson.Benson_Coef_calc()
        Dim Benson_disp As New Benson
        Benson_disp.Show()
        ' SPL is computed after the Benson form is shown.
        Benson.Benson_SPL_calc()
    End Sub

    Public Sub Update_Benson()
        Benson.Benson_init()
        Benson.Benson_Coef_calc()
        Benson.Benson_SPL_calc()

        If Woofer_box_window_open_flag Then
            ' Chart refresh runs only while the woofer box window is flagged open.
            Update_WooferBox_Charts_delegate.Invoke()
        End If

    End Sub

End Class
