' Keeps the amplifier and active-filter settings in BCD.Amp in step with this form's text boxes,
' combo boxes, check boxes and track bars, and recomputes responses when the user edits them.
' XML_Load and Amplifier_Load push stored values into the controls. The change handlers write
' values back into BCD, and most of them check Focused so that only user edits start a
' recalculation, not assignments made by code. LPF/HPF edits go through Filter_math.filter_setup
' and Filter_calc using the shared fields Frequency, Coefs and LPF, then HPF_LPF_Plot and
' Update_Active_Filters. EQ edits go through validateinputs, gain_adjust, BW_calc and
' Filter_math.EQ_calc, then Update_EQ.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    Public Sub XML_Load()
        ' Copies the stored settings into the controls. Str and Val both use a period as the
        ' decimal point whatever the culture, so values survive the round trip from the box back
        ' into BCD. Each assignment raises that control's change handler. Because the controls are
        ' not focused at this point, those handlers store the values but skip the recalculation.
        R1_Textbox.Text = Str(BCD.Amp.Active_Filters.Rumble.R1)
        R2_Textbox.Text = Str(BCD.Amp.Active_Filters.Rumble.R2)
        C1_Textbox.Text = Str(BCD.Amp.Active_Filters.Rumble.C1)
        C2_Textbox.Text = Str(BCD.Amp.Active_Filters.Rumble.C2)

        'LPF
        FilterComboBox_LPF.SelectedItem = BCD.Amp.Active_Filters.LPF.filtertype
        FilterComboBox_HPF.SelectedItem = BCD.Amp.Active_Filters.HPF.filtertype
        Fc_text_LPF.Text = Str(BCD.Amp.Active_Filters.LPF.freq)
        Fc_text_HPF.Text = Str(BCD.Amp.Active_Filters.HPF.freq)

        'EQ
        GainText1.Text = Str(BCD.Amp.Active_Filters.EQ.F1.gain)
        GainText2.Text = Str(BCD.Amp.Active_Filters.EQ.F2.gain)
        GainText3.Text = Str(BCD.Amp.Active_Filters.EQ.F3.gain)
        GainText4.Text = Str(BCD.Amp.Active_Filters.EQ.F4.gain)
        GainText5.Text = Str(BCD.Amp.Active_Filters.EQ.F5.gain)

        FreqText1.Text = Str(BCD.Amp.Active_Filters.EQ.F1.freq)
        FreqText2.Text = Str(BCD.Amp.Active_Filters.EQ.F2.freq)
        FreqText3.Text = Str(BCD.Amp.Active_Filters.EQ.F3.freq)
        FreqText4.Text = Str(BCD.Amp.Active_Filters.EQ.F4.freq)
        FreqText5.Text = Str(BCD.Amp.Active_Filters.EQ.F5.freq)

        QText1.Text = Str(BCD.Amp.Active_Filters.EQ.F1.Q)
        QText2.Text = Str(BCD.Amp.Active_Filters.EQ.F2.Q)
        QText3.Text = Str(BCD.Amp.Active_Filters.EQ.F3.Q)
        QText4.Text = Str(BCD.Amp.Active_Filters.EQ.F4.Q)
        QText5.Text = Str(BCD.Amp.Active_Filters.EQ.F5.Q)

        'Linkware filter
        LT_C2_TextBox.Text = Str(BCD.Amp.Active_Filters.LT.C2)
        F0_Textbox.Text = Str(BCD.Amp.Active_Filters.LT.F0)
        Fp_Textbox.Text = Str(BCD.Amp.Active_Filters.LT.Fp)
        Q0_Textbox.Text = Str(BCD.Amp.Active_Filters.LT.Q0)
        Qp_Textbox.Text = Str(BCD.Amp.Active_Filters.LT.Qp)
        LT_C2_TextBox.Text = Str(BCD.Amp.Active_Filters.LT.C2)

        'MFBP filter, also shown when its check box is already ticked (the optimizer's result)
        MFBP_C1_textbox.Text = Str(BCD.Amp.Active_Filters.MFBP.C)
        R1_MFBP_textbox.Text = Str(BCD.Amp.Active_Filters.MFBP.R1)
        R2_MFBP_textbox.Text = Str(BCD.Amp.Active_Filters.MFBP.R2)
        R3_MFBP_textbox.Text = Str(BCD.Amp.Active_Filters.MFBP.R3)

        'filters
        Rumble_CheckBox.Checked = BCD.Amp.Active_Filters.Rumble.Enabled
        LT_CheckBox.Checked = BCD.Amp.Active_Filters.LT.Enabled
        LP_CheckBox.Checked = BCD.Amp.Active_Filters.LPF.Enabled
        MFBP_CheckBox.Checked = BCD.Amp.Active_Filters.MFBP.Enabled
        HP_CheckBox.Checked = BCD.Amp.Active_Filters.HPF.Enabled
        EQ_CheckBox.Checked = BCD.Amp.Active_Filters.EQ.Enabled

        'Amp
        Amp_name_TextBox.Text = BCD.Amp.Woofer_amp.Type
        Rated4_TextBox.Text = BCD.Amp.Woofer_amp.Watts_4ohm
        Rated8_TextBox.Text = BCD.Amp.Woofer_amp.Watts_8ohm
    End Sub

    Public Sub Scale_init()
        ' Selects SPL_ScaleButton1 as the starting scale and clears the other two scale buttons.
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False
    End Sub

    Sub Textbox_init()
        ' Hides the four MFBP component boxes. XML_Load still fills their text, so the values are
        ' ready if the boxes are shown later.
        R1_MFBP_textbox.Hide()
        R2_MFBP_textbox.Hide()
        R3_MFBP_textbox.Hide()
        MFBP_C1_textbox.Hide()
    End Sub

#Region "Aplifier effective voltage and nominal impedance"
    Public Sub Amp_calc()

        'Amp effective voltage
        If (BCD.Amp.Woofer_amp.Impedance >= 8) = True Then
            BCD.Amp.Woofer_amp.Watts = BCD.Amp.Woofer_amp.Watts_8ohm
        ElseIf (BCD.Amp.Woofer_amp.Impedance <= 4) = True Then
            BCD.Amp.Woofer_amp.Watts = BCD.Amp.Woofer_amp.Watts_4ohm
        ElseIf BCD.Amp.Woofer_amp.Watts_8ohm > BCD.Amp.Woofer_amp.Watts_4ohm = True Then
            BCD.Amp.Woofer_amp.Watts = ((BCD.Amp.Woofer_amp.Watts_8ohm - BCD.Amp.Woofer_amp.Watts_4ohm) * (BCD.Amp.Woofer_amp.Impedance - 4) / 4) + BCD.Amp.Woofer_amp.Watts_4ohm
        Else
            BCD.Amp.Woofer_amp.Watts = ((-BCD.Amp.Woofer_amp.Watts_8ohm + BCD.Amp.Woofer_amp.Watts_4ohm) * (8 - BCD.Amp.Woofer_amp.Impedance) / 4) + BCD.Amp.Woofer_amp.Watts_8ohm
        End If

        ' Str puts a leading space before non-negative numbers, so the box shows " 55" rather than
        ' "55".
        Eff_Power_TextBox.Text = Str(Math.Round(BCD.Amp.Woofer_amp.Watts, 0))

        'Amp number
        Re_TextBox.Text = BCD.Amp.Woofer_amp.Impedance

        'Amp color
        If BCD.Amp.Woofer_amp.Watts > 0 Then
            Rated4_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
            Rated8_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
            If Woofer_box_window_open_flag = True Then Update_Derived_delegate.Invoke()
        Else
            Rated4_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
            Rated8_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
        End If
    End Sub
#End Region

    Private Sub Amplifier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These assignments happen before the form has focus anywhere, so the TextChanged handlers
        ' do not copy them back. Amp_calc then fills the effective power and sets the colours once
        ' when the form opens.
        Amp_name_TextBox.Text = BCD.Amp.Woofer_amp.Type
        Rated4_TextBox.Text = BCD.Amp.Woofer_amp.Watts_4ohm
        Rated8_TextBox.Text = BCD.Amp.Woofer_amp.Watts_8ohm
        Re_TextBox.Text = BCD.Amp.Woofer_amp.Impedance
        Amp_calc()
    End Sub

    Private Sub Amp_name_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Amp_name_TextBox.TextChanged
        ' The Focused check keeps code-driven text assignments, as in Amplifier_Load and XML_Load,
        ' from writing the same value back into BCD.
        If Amp_name_TextBox.Focused = True Then BCD.Amp.Woofer_amp.Type = Amp_name_TextBox.Text
    End Sub

    Private Sub Rated4_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rated4_TextBox.TextChanged
        If Rated4_TextBox.Focused = True Then
            ' Val reads only the leading number, so "120W" gives 120 and empty or non-numeric text
            ' gives 0. A result of 0 leads Amp_calc to show the error colour.
            BCD.Amp.Woofer_amp.Watts_4ohm = Val(Rated4_TextBox.Text)
            Amp_calc()
        End If
    End Sub

    Private Sub Rated8_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rated8_TextBox.TextChanged
        If Rated8_TextBox.Focused = True Then
            BCD.Amp.Woofer_amp.Watts_8ohm = Val(Rated8_TextBox.Text)
            Amp_calc()
        End If
    End Sub

#Region "Active filters"

    Private Sub FilterComboBox_LPF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterComboBox_LPF.SelectedIndexChanged
        If FilterComboBox_LPF.Focused = True Then
            ' LPF is a shared field that tells Filter_calc which response to build. Every handler
            ' sets it before calling, because the HPF handlers set it the other way. filter_setup
            ' has to run before Filter_calc.
            LPF = True
            BCD.Amp.Active_Filters.LPF.filtertype = FilterComboBox_LPF.SelectedItem
            Filter_math.filter_setup()
            Filter_math.Filter_calc(Frequency, BCD.Amp.Active_Filters.LPF.freq, Coefs, LPF)
            HPF_LPF_Plot()
            Update_Active_Filters()
        End If
    End Sub

    Private Sub FilterComboBox_HPF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterComboBox_HPF.SelectedIndexChanged
        If FilterComboBox_HPF.Focused = True Then
            LPF = False
            BCD.Amp.Active_Filters.HPF.filtertype = FilterComboBox_HPF.SelectedItem
            Filter_math.filter_setup()
            Filter_math.Filter_calc(Frequency, BCD.Amp.Active_Filters.HPF.freq, Coefs, LPF)
            HPF_LPF_Plot()
            Update_Active_Filters()
        End If
    End Sub

    'Cut off frequency for LP filter
    Private Sub Fc_text_LPF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fc_text_LPF.TextChanged
        ' Only 20 to 20000 Hz is accepted. Outside that range nothing is stored, so BCD keeps the
        ' last valid frequency while the box shows the rejected text. A valid value is stored even
        ' when the box is not focused, but recalculation needs focus.
        If Val(Fc_text_LPF.Text) >= 20 And Val(Fc_text_LPF.Text) <= 20000 Then
            BCD.Amp.Active_Filters.LPF.freq = Val(Fc_text_LPF.Text)
            If Fc_text_LPF.Focused = True Then
                LPF = True
                Filter_math.filter_setup()
                Filter_math.Filter_calc(Frequency, BCD.Amp.Active_Filters.LPF.freq, Coefs, LPF)
                HPF_LPF_Plot()
                Update_Active_Filters()
            End If
        End If
    End Sub

    Private Sub Fc_text_LPF_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fc_text_LPF.MouseWheel
        ' The step starts from the stored frequency, not the box text, so an out-of-range entry
        ' does not carry over. Setting Text raises Fc_text_LPF_TextChanged, which applies the
        ' range check and stores the value.
        F_value = BCD.Amp.Active_Filters.LPF.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        Fc_text_LPF.Text = Str(F_value)
    End Sub

    'Cut off frequency for HP filter
    Private Sub Fc_text_HPF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fc_text_HPF.TextChanged
        ' Same rule as the LPF box: 20 to 20000 Hz is stored, anything else is ignored, and
        ' recalculation needs focus.
        If Val(Fc_text_HPF.Text) >= 20 And Val(Fc_text_HPF.Text) <= 20000 Then
            BCD.Amp.Active_Filters.HPF.freq = Val(Fc_text_HPF.Text)
            If Fc_text_HPF.Focused = True Then
                LPF = False
                Filter_math.filter_setup()
                Filter_math.Filter_calc(Frequency, BCD.Amp.Active_Filters.HPF.freq, Coefs, LPF)
                HPF_LPF_Plot()
                Update_Active_Filters()
            End If
        End If
    End Sub

    Private Sub Fc_text_HPF_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fc_text_HPF.MouseWheel
        ' Steps from the stored HPF frequency. The new text then goes through
        ' Fc_text_HPF_TextChanged for the range check.
        F_value = BCD.Amp.Active_Filters.HPF.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        Fc_text_HPF.Text = Str(F_value)
    End Sub

#End Region

#Region "Equalizer"

    '***********************EQ1*************************
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Setting the text runs EQ1, which validates the value and stores it as the band-1 gain.
        GainText1.Text = TrackBar1.Value
    End Sub

    Sub EQ1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText1.TextChanged, FreqText1.TextChanged, QText1.TextChanged
        ' Validation comes before the TrackBar assignment because setting TrackBar.Value outside
        ' Minimum..Maximum throws. Invalid input leaves BCD and the bar unchanged.
        If validateinputs(Val(FreqText1.Text), Val(QText1.Text), Val(GainText1.Text)) = False Then Exit Sub
        ' TrackBar.Value is an Integer, so a fractional gain is rounded for the bar while BCD
        ' keeps the exact value.
        TrackBar1.Value = Val(GainText1.Text)
        BCD.Amp.Active_Filters.EQ.F1.gain = Val(GainText1.Text)
        ' EQ_Gain is the linear form of the dB gain, used by both BW_calc and EQ_calc.
        EQ_Gain = gain_adjust(Val(GainText1.Text))
        'freq and q
        BCD.Amp.Active_Filters.EQ.F1.freq = Val(FreqText1.Text)
        BCD.Amp.Active_Filters.EQ.F1.Q = Val(QText1.Text)

        ' Gain, frequency and Q are stored whatever control has focus. The response is recomputed
        ' only when one of this band's own four controls has focus, so loading values in code does
        ' not trigger it.
        If TrackBar1.Focused = True Or GainText1.Focused = True Or FreqText1.Focused = True Or QText1.Focused = True Then
            ' EQ_number is the zero-based band index passed to EQ_calc: band 1 is 0 and band 5 is
            ' 4.
            EQ_number = 0
            BW = BW_calc(BCD.Amp.Active_Filters.EQ.F1.Q, Val(FreqText1.Text), EQ_Gain)
            Filter_math.EQ_calc(EQ_number, Val(FreqText1.Text), BW, EQ_Gain)
            Update_EQ()
        End If

    End Sub

    Private Sub FreqText1_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FreqText1.MouseWheel
        ' Starts from the stored frequency. Setting Text then runs EQ1, which validates and stores
        ' the new value.
        F_value = BCD.Amp.Active_Filters.EQ.F1.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        FreqText1.Text = Str(F_value)
    End Sub

    Private Sub QText1_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QText1.MouseWheel
        ' The "Q" mode of Get_next_value steps the Q value. The result goes back through EQ1 for
        ' validation.
        Q_value = BCD.Amp.Active_Filters.EQ.F1.Q
        Q_value = Get_next_value(e.Delta, "Q", Q_value)
        QText1.Text = Str(Q_value)
    End Sub

    '***********************EQ2*************************
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        GainText2.Text = TrackBar2.Value
    End Sub

    Sub EQ2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText2.TextChanged, FreqText2.TextChanged, QText2.TextChanged
        ' Same flow as EQ1, for band 2 with index 1.
        If validateinputs(Val(FreqText2.Text), Val(QText2.Text), Val(GainText2.Text)) = False Then Exit Sub
        TrackBar2.Value = Val(GainText2.Text)
        BCD.Amp.Active_Filters.EQ.F2.gain = Val(GainText2.Text)
        EQ_Gain = gain_adjust(Val(GainText2.Text))
        'freq and q
        BCD.Amp.Active_Filters.EQ.F2.freq = Val(FreqText2.Text)
        BCD.Amp.Active_Filters.EQ.F2.Q = Val(QText2.Text)
        If TrackBar2.Focused = True Or GainText2.Focused = True Or FreqText2.Focused = True Or QText2.Focused = True Then
            EQ_number = 1
            BW = BW_calc(BCD.Amp.Active_Filters.EQ.F2.Q, Val(FreqText2.Text), EQ_Gain)
            Filter_math.EQ_calc(EQ_number, Val(FreqText2.Text), BW, EQ_Gain)
            Update_EQ()
        End If

    End Sub

    Private Sub FreqText2_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FreqText2.MouseWheel
        F_value = BCD.Amp.Active_Filters.EQ.F2.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        FreqText2.Text = Str(F_value)
    End Sub

    Private Sub QText2_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QText2.MouseWheel
        Q_value = BCD.Amp.Active_Filters.EQ.F2.Q
        Q_value = Get_next_value(e.Delta, "Q", Q_value)
        QText2.Text = Str(Q_value)
    End Sub

    '***********************EQ3*************************
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        GainText3.Text = TrackBar3.Value
    End Sub

    Sub EQ3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText3.TextChanged, FreqText3.TextChanged, QText3.TextChanged
        ' Same flow as EQ1, for band 3 with index 2.
        If validateinputs(Val(FreqText3.Text), Val(QText3.Text), Val(GainText3.Text)) = False Then Exit Sub
        TrackBar3.Value = Val(GainText3.Text)
        BCD.Amp.Active_Filters.EQ.F3.gain = Val(GainText3.Text)
        EQ_Gain = gain_adjust(Val(GainText3.Text))
        'freq and q
        BCD.Amp.Active_Filters.EQ.F3.freq = Val(FreqText3.Text)
        BCD.Amp.Active_Filters.EQ.F3.Q = Val(QText3.Text)
        If TrackBar3.Focused = True Or GainText3.Focused = True Or FreqText3.Focused = True Or QText3.Focused = True Then
            EQ_number = 2
            BW = BW_calc(BCD.Amp.Active_Filters.EQ.F3.Q, Val(FreqText3.Text), EQ_Gain)
            Filter_math.EQ_calc(EQ_number, Val(FreqText3.Text), BW, EQ_Gain)
            Update_EQ()
        End If

    End Sub

    Private Sub FreqText3_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FreqText3.MouseWheel
        F_value = BCD.Amp.Active_Filters.EQ.F3.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        FreqText3.Text = Str(F_value)
    End Sub

    Private Sub QText3_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QText3.MouseWheel
        Q_value = BCD.Amp.Active_Filters.EQ.F3.Q
        Q_value = Get_next_value(e.Delta, "Q", Q_value)
        QText3.Text = Str(Q_value)
    End Sub

    '***********************EQ4*************************
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        GainText4.Text = TrackBar4.Value
    End Sub

    Sub EQ4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText4.TextChanged, FreqText4.TextChanged, QText4.TextChanged
        ' Same flow as EQ1, for band 4 with index 3.
        If validateinputs(Val(FreqText4.Text), Val(QText4.Text), Val(GainText4.Text)) = False Then Exit Sub
        TrackBar4.Value = Val(GainText4.Text)
        BCD.Amp.Active_Filters.EQ.F4.gain = Val(GainText4.Text)
        EQ_Gain = gain_adjust(Val(GainText4.Text))
        'freq and q
        BCD.Amp.Active_Filters.EQ.F4.freq = Val(FreqText4.Text)
        BCD.Amp.Active_Filters.EQ.F4.Q = Val(QText4.Text)
        If TrackBar4.Focused = True Or GainText4.Focused = True Or FreqText4.Focused = True Or QText4.Focused = True Then
            EQ_number = 3
            BW = BW_calc(BCD.Amp.Active_Filters.EQ.F4.Q, Val(FreqText4.Text), EQ_Gain)
            Filter_math.EQ_calc(EQ_number, Val(FreqText4.Text), BW, EQ_Gain)
            Update_EQ()
        End If


    End Sub

    Private Sub FreqText4_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FreqText4.MouseWheel
        F_value = BCD.Amp.Active_Filters.EQ.F4.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        FreqText4.Text = Str(F_value)
    End Sub

    Private Sub QText4_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QText4.MouseWheel
        Q_value = BCD.Amp.Active_Filters.EQ.F4.Q
        Q_value = Get_next_value(e.Delta, "Q", Q_value)
        QText4.Text = Str(Q_value)
    End Sub

    '***********************EQ5*************************
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        GainText5.Text = TrackBar5.Value
    End Sub

    Sub EQ5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText5.TextChanged, FreqText5.TextChanged, QText5.TextChanged
        ' Same flow as EQ1, for band 5 with index 4.
        If validateinputs(Val(FreqText5.Text), Val(QText5.Text), Val(GainText5.Text)) = False Then Exit Sub
        TrackBar5.Value = Val(GainText5.Text)
        BCD.Amp.Active_Filters.EQ.F5.gain = Val(GainText5.Text)
        EQ_Gain = gain_adjust(Val(GainText5.Text))
        'freq and q
        BCD.Amp.Active_Filters.EQ.F5.freq = Val(FreqText5.Text)
        BCD.Amp.Active_Filters.EQ.F5.Q = Val(QText5.Text)
        If TrackBar5.Focused = True Or GainText5.Focused = True Or FreqText5.Focused = True Or QText5.Focused = True Then
            EQ_number = 4
            BW = BW_calc(BCD.Amp.Active_Filters.EQ.F5.Q, Val(FreqText5.Text), EQ_Gain)
            Filter_math.EQ_calc(EQ_number, Val(FreqText5.Text), BW, EQ_Gain)
            Update_EQ()
        End If


    End Sub

    Private Sub FreqText5_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FreqText5.MouseWheel
        F_value = BCD.Amp.Active_Filters.EQ.F5.freq
        F_value = Get_next_value(e.Delta, "F", F_value)
        FreqText5.Text = Str(F_value)
    End Sub

    Private Sub QText5_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles QText5.MouseWheel
        Q_value = BCD.Amp.Active_Filters.EQ.F5.Q
        Q_value = Get_next_value(e.Delta, "Q", Q_value)
        QText5.Text = Str(Q_value)
    End Sub

    '***********************Limits for EQ
    Function validateinputs(ByVal Fc, ByVal Q, ByVal G) As Boolean
        ' Every check runs, and any single failure makes the result False. Frequency must lie
        ' within Amp_Min_Freq..Amp_Max_Freq and Q must be positive. Gain is checked against
        ' TrackBar1's range for every band, including bands 2 to 5.
        validateinputs = True
        If Fc > Amp_Max_Freq Or Fc < Amp_Min_Freq Then validateinputs = False
        If Q <= 0 Then validateinputs = False
        If G > TrackBar1.Maximum Or G < TrackBar1.Minimum Then validateinputs = False
    End Function

    '***********************Calculate EQ Gain
    Function gain_adjust(ByVal gain)
        ' Converts decibels to a linear amplitude ratio: 0 dB gives 1, +6 dB gives about 1.995 and
        ' -6 dB gives about 0.501.
        Return 10 ^ (gain / 20)
    End Function

    '***********************Calculate BW from Q
    Function BW_calc(ByVal Q, ByVal freq, ByVal gain)
        ' Turns Q into a bandwidth in octaves, since dividing log10 by 0.301 approximates log2.
        ' The result is then divided by the square root of the linear gain. Example: Q = 1 gives
        ' 1.5 + sqrt(1.25) = 2.618, and log10 of that is 0.418, so 0.418/0.301 is about 1.39
        ' octaves at 0 dB. At +6 dB the division by sqrt(1.995) = 1.41 gives about 0.98 octaves.
        Return 1 / (Math.Sqrt(gain)) * Math.Log10((2 * Q ^ 2 + 1) / (2 * Q ^ 2) + Math.Sqrt(((2 * Q ^ 2 + 1) / (Q ^ 2)) ^ 2 / 4 - 1)) / 0.301
    End Function
#End Region

#Region "Linkwitz"
    Private Sub Rumble_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rumble_CheckBox.CheckedChanged
        ' This handler has no focus check, so setting Checked from XML_Load also runs
        ' Update_Active_Filters.
        BCD.Amp.Active_Filters.Rumble.Enabled = Rumble_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub LP_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LP_CheckBox.CheckedChanged
        ' Like the rumble box, this runs on any change of Checked, whether the user or code caused
        ' it.
        BCD.Amp.Active_Filters.LPF.Enabled = LP_CheckBox.Checked
        Update_Active_Filters()
    End Sub

#End Region

End Class
