' Keeps the shared Main.BCD amplifier and active-filter settings and this form's controls in step.
' XML_Load writes stored values into the controls, and each control's change handler parses its
' text back into Main.BCD. Handlers recalculate and redraw only when their own control has focus,
' so loading values does not start filter or EQ calculations. Amp_calc estimates woofer power from
' the 4 and 8 ohm ratings and the driver's Re. The five EQ bands share one pattern: validate,
' store, convert dB to linear, derive bandwidth, then call EQ_calc and Update_EQ. Form-level
' variables such as F_Value, Q_Value, LPF, EQ_Gain, BW and EQ_number are shared scratch state
' across the handlers.
Imports System.Math
Partial Public Class Amp_main
    Inherits System.Windows.Forms.Form

#Region "Startup Code"

    ''' <summary>
    ''' load the XML data into the appropriate boxes
    ''' </summary>
    ''' <remarks></remarks>
    Sub XML_Load()
        ' Str puts a leading space before non-negative numbers, and Val ignores it when the text
        ' is parsed back. Setting the text fires R1_TextChanged, which stores the same value again
        ' but does not replot because the box has no focus.
        R1_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.Rumble.R1))
        R2_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.Rumble.R2))
        C1_Textbox.Text = Str(Main.BCD.Amp.Active_Filters.Rumble.C1)
        C2_Textbox.Text = Str(Main.BCD.Amp.Active_Filters.Rumble.C2)

        ' The combo box handlers act only when their box has focus, so setting SelectedItem here
        ' changes only what is shown.
        FilterComboBox_LPF.SelectedItem = Main.BCD.Amp.Active_Filters.LPF.filtertype
        FilterComboBox_HPF.SelectedItem = Main.BCD.Amp.Active_Filters.HPF.filtertype

        ' The Fc handlers store a frequency only if it lies between 20 and 20000 inclusive, so a
        ' stored value outside that range still appears here but is not written back.
        Fc_text_LPF.Text = Str((Main.BCD.Amp.Active_Filters.LPF.freq))
        Fc_text_HPF.Text = Str((Main.BCD.Amp.Active_Filters.HPF.freq))

        ' Emptying the Q boxes first makes each band's check fail until its Q box is filled
        ' last, so the band is stored once with the new gain, frequency and Q together.
        QText1.Text = ""
        QText2.Text = ""
        QText3.Text = ""
        QText4.Text = ""
        QText5.Text = ""

        ' Writing a gain fires that band's EQ handler, which exits at validation because its Q box
        ' is still empty and Val("") is 0.
        GainText1.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F1.gain))
        GainText2.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F2.gain))
        GainText3.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F3.gain))
        GainText4.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F4.gain))
        GainText5.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F5.gain))

        FreqText1.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F1.freq))
        FreqText2.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F2.freq))
        FreqText3.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F3.freq))
        FreqText4.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F4.freq))
        FreqText5.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F5.freq))

        ' Once Q is set, all three boxes of the band hold valid values, so the handler stores
        ' gain, frequency and Q and moves the trackbar. No box is focused, so EQ_calc is not run.
        QText1.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F1.Q))
        QText2.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F2.Q))
        QText3.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F3.Q))
        QText4.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F4.Q))
        QText5.Text = Str((Main.BCD.Amp.Active_Filters.EQ.F5.Q))

        LT_C2_TextBox.Text = Str((Main.BCD.Amp.Active_Filters.LT.C2))
        F0_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.LT.F0))
        Fp_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.LT.Fp))
        Q0_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.LT.Q0))
        Qp_Textbox.Text = Str((Main.BCD.Amp.Active_Filters.LT.Qp))
        LT_C2_TextBox.Text = Str((Main.BCD.Amp.Active_Filters.LT.C2))

        ' CheckedChanged fires only when the value actually changes, so Update_Active_Filters runs
        ' here only for flags that differ from what the boxes already show.
        Rumble_CheckBox.Checked = Main.BCD.Amp.Active_Filters.Rumble.Enabled
        LT_CheckBox.Checked = Main.BCD.Amp.Active_Filters.LT.Enabled
        LP_CheckBox.Checked = Main.BCD.Amp.Active_Filters.LPF.Enabled
        HP_CheckBox.Checked = Main.BCD.Amp.Active_Filters.HPF.Enabled
        EQ_CheckBox.Checked = Main.BCD.Amp.Active_Filters.EQ.Enabled

        ' Setting the rating boxes fires their TextChanged handlers, which call Amp_calc even
        ' without focus, so the effective power display is refreshed.
        Amp_name_TextBox.Text = Main.BCD.Amp.Woofer_amp.Type
        Rated4_TextBox.Text = Main.BCD.Amp.Woofer_amp.Watts_4ohm
        Rated8_TextBox.Text = Main.BCD.Amp.Woofer_amp.Watts_8ohm
    End Sub

    ''' <summary>
    ''' Set the starting options for different menu options
    ''' </summary>
    ''' <remarks></remarks>
    Sub Scale_init()

        ' Button 1 is left as the only checked scale option.
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False

    End Sub

#End Region

#Region "Routine Operations"

    ''' <summary>
    ''' Calculate the amplifier powering the woofer
    ''' </summary>
    ''' <remarks></remarks>
    Sub Amp_calc()

        ' At Re of 8 ohms or more the 8 ohm rating is used as is. Below that, power is a straight
        ' line through the 4 and 8 ohm ratings. Example: 4 ohm 100 W, 8 ohm 60 W, Re 6 gives
        ' (60-100)*(6-4)/4+100 = 80 W. Re 2 gives 120 W, because the line continues past 4 ohm.
        If Main.BCD.Spkr.driver1.TS_Parameters.Re >= 8 Then
            Main.BCD.Amp.Woofer_amp.Watts = Main.BCD.Amp.Woofer_amp.Watts_8ohm
        Else
            Main.BCD.Amp.Woofer_amp.Watts = ((Main.BCD.Amp.Woofer_amp.Watts_8ohm - Main.BCD.Amp.Woofer_amp.Watts_4ohm) * (Main.BCD.Spkr.driver1.TS_Parameters.Re - 4) / 4) + Main.BCD.Amp.Woofer_amp.Watts_4ohm
        End If

        ' The displayed power is rounded to whole watts. The stored Watts value keeps its
        ' fraction.
        Eff_Power_TextBox.Text = Str(Math.Round((Main.BCD.Amp.Woofer_amp.Watts), 0))

        ' A result of zero or less, for example from empty or non-numeric rating boxes that Val
        ' reads as 0, marks both rating boxes with the error colour. The woofer box window is
        ' refreshed only for a positive result and only when it is open.
        If Main.BCD.Amp.Woofer_amp.Watts > 0 Then
            Rated4_TextBox.BackColor = Main.BCD.Project.Color_options.textbox_color_back
            Rated8_TextBox.BackColor = Main.BCD.Project.Color_options.textbox_color_back
            If Woofer_box_window_open_flag Then
                Update_Benson_delegate.Invoke()
            End If
        Else
            Rated4_TextBox.BackColor = Main.BCD.Project.Color_options.error_color
            Rated8_TextBox.BackColor = Main.BCD.Project.Color_options.error_color
        End If
    End Sub

#End Region

#Region "Amp Inputs"
    ''' <summary>
    ''' The assignments to the rating boxes already trigger Amp_calc through their TextChanged
    ''' handlers. The final call also covers the case where the text did not change.
    ''' </summary>
    Private Sub Amplifier_Load(sender As Object, e As System.EventArgs)
        Amp_name_TextBox.Text = Main.BCD.Amp.Woofer_amp.Type
        Rated4_TextBox.Text = Main.BCD.Amp.Woofer_amp.Watts_4ohm
        Rated8_TextBox.Text = Main.BCD.Amp.Woofer_amp.Watts_8ohm
        Re_TextBox.Text = Main.BCD.Spkr.driver1.TS_Parameters.Re

        Amp_calc()
    End Sub

    Private Sub Amp_name_TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Amp_name_TextBox.TextChanged
        ' The Focused test keeps programmatic loads from writing back. Only typing by the user
        ' changes the stored amplifier name.
        If Amp_name_TextBox.Focused Then Main.BCD.Amp.Woofer_amp.Type = Amp_name_TextBox.Text
    End Sub

    Private Sub Rated4_TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Rated4_TextBox.TextChanged
        ' Val turns non-numeric text into 0, which Amp_calc then marks with the error colour.
        ' Amp_calc runs on every text change, whether or not the box has focus.
        If Rated4_TextBox.Focused Then Main.BCD.Amp.Woofer_amp.Watts_4ohm = Val(Rated4_TextBox.Text)
        Amp_calc()
    End Sub

    Private Sub Rated8_TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles Rated8_TextBox.TextChanged
        If Rated8_TextBox.Focused Then Main.BCD.Amp.Woofer_amp.Watts_8ohm = Val(Rated8_TextBox.Text)
        Amp_calc()
    End Sub

#End Region

#Region "Filter Setup"

    Private Sub FilterComboBox_LPF_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' LPF is a form-level flag handed to Filter_calc. It is set True here and False in the HPF
        ' handlers, so it must be assigned before Filter_calc runs. The new type is stored before
        ' filter_setup and Filter_calc are called.
        If FilterComboBox_LPF.Focused Then
            LPF = True
            Main.BCD.Amp.Active_Filters.LPF.filtertype = FilterComboBox_LPF.SelectedItem
            filter_setup()
            Filter_calc(Frequency, Main.BCD.Amp.Active_Filters.LPF.freq, Coefs, LPF)
            HPF_LPF_Plot()
        End If
    End Sub

    Private Sub FilterComboBox_HPF_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' This mirrors the low-pass handler, with LPF False and the high-pass type and frequency.
        If FilterComboBox_HPF.Focused Then
            LPF = False
            Main.BCD.Amp.Active_Filters.HPF.filtertype = FilterComboBox_HPF.SelectedItem
            filter_setup()
            Filter_calc(Frequency, Main.BCD.Amp.Active_Filters.HPF.freq, Coefs, LPF)
            HPF_LPF_Plot()
        End If
    End Sub

    Private Sub Fc_text_LPF_TextChanged(sender As System.Object, e As System.EventArgs)
        ' Text outside 20 to 20000 Hz, including non-numeric text that Val reads as 0, is ignored
        ' and the stored frequency stays the same. For example, "15" is ignored and "20000" is
        ' accepted. In-range text is stored even without focus, but the filter is recalculated
        ' only for user edits.
        If Val(Fc_text_LPF.Text) >= 20 And Val(Fc_text_LPF.Text) <= 20000 Then
            Main.BCD.Amp.Active_Filters.LPF.freq = Val(Fc_text_LPF.Text)
            If Fc_text_LPF.Focused Then
                LPF = True
                filter_setup()
                Filter_calc(Frequency, Main.BCD.Amp.Active_Filters.LPF.freq, Coefs, LPF)
                HPF_LPF_Plot()
            End If
        End If
    End Sub


    Private Sub Fc_text_LPF_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

        ' VB names are case-insensitive, so F_Value and F_value are one variable. The step starts
        ' from the stored frequency, not from the box text. Writing the result into the box passes
        ' it through the TextChanged range check and store.
        F_Value = Main.BCD.Amp.Active_Filters.LPF.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        Fc_text_LPF.Text = Str((F_Value))
    End Sub

    Private Sub Fc_text_HPF_TextChanged(sender As System.Object, e As System.EventArgs)
        ' This uses the same 20 to 20000 Hz acceptance and focus rule as the low-pass box.
        If Val(Fc_text_HPF.Text) >= 20 And Val(Fc_text_HPF.Text) <= 20000 Then
            Main.BCD.Amp.Active_Filters.HPF.freq = Val(Fc_text_HPF.Text)
            If Fc_text_HPF.Focused Then
                LPF = False
                filter_setup()
                Filter_calc(Frequency, Main.BCD.Amp.Active_Filters.HPF.freq, Coefs, LPF)
                HPF_LPF_Plot()
            End If
        End If
    End Sub

    Private Sub Fc_text_HPF_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

        ' This is the same wheel stepping as the low-pass box, starting from the stored high-pass
        ' frequency.
        F_Value = Main.BCD.Amp.Active_Filters.HPF.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        Fc_text_HPF.Text = Str((F_Value))
    End Sub

#End Region

#Region "EQ setup"
    ' EQ boxes
    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        ' The trackbar has focus while the user scrolls, so the GainText1 change that follows
        ' passes EQ1's focus test and recalculates band 1.
        GainText1.Text = TrackBar1.Value
    End Sub

    Sub EQ1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText1.TextChanged, FreqText1.TextChanged, QText1.TextChanged
        ' If any of the three fields is invalid, the handler returns before anything is stored, so
        ' the band keeps its last valid gain, frequency and Q.
        If Not validateinputs(Val(FreqText1.Text), Val(QText1.Text), Val(GainText1.Text)) Then
            Exit Sub
        End If
        ' Val returns a Double, which becomes an Integer when assigned to the trackbar. Fractional
        ' gains are rounded to the nearest whole value, with halves going to the even number, so
        ' 2.5 becomes 2. The stored gain keeps the fraction.
        TrackBar1.Value = Val(GainText1.Text)
        Main.BCD.Amp.Active_Filters.EQ.F1.gain = Val(GainText1.Text)
        ' For example, 6 dB becomes a linear factor of about 1.995.
        EQ_Gain = gain_adjust(Val(GainText1.Text))

        Main.BCD.Amp.Active_Filters.EQ.F1.freq = Val(FreqText1.Text)
        Main.BCD.Amp.Active_Filters.EQ.F1.Q = Val(QText1.Text)
        ' EQ_number is the zero-based band index, 0 to 4 for bands 1 to 5. BW_calc reads Q from
        ' the store, which was just set from QText1.
        If TrackBar1.Focused Or GainText1.Focused Or FreqText1.Focused Or QText1.Focused Then
            EQ_number = 0
            BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F1.Q, Val(FreqText1.Text), EQ_Gain)
            EQ_calc(EQ_number, Val(FreqText1.Text), BW, EQ_Gain)
            Update_EQ()
        End If
    End Sub

    Private Sub FreqText1_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles FreqText1.MouseWheel
        ' Stepping starts from the stored band frequency. The new text then goes through EQ1's
        ' validation.
        F_Value = Main.BCD.Amp.Active_Filters.EQ.F1.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        FreqText1.Text = Str((F_Value))

    End Sub

    Private Sub QText1_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles QText1.MouseWheel
        ' This steps Q from the stored value with the "Q" kind. Q_Value and Q_value are the same
        ' variable.
        Q_Value = Main.BCD.Amp.Active_Filters.EQ.F1.Q
        Q_value = get_next_value(e.Delta, "Q", Q_Value)
        QText1.Text = Str((Q_Value))
    End Sub

    ' EQ boxes
    Private Sub TrackBar2_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar2.Scroll
        GainText2.Text = TrackBar2.Value
    End Sub

    Sub EQ2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText2.TextChanged, FreqText2.TextChanged, QText2.TextChanged
        ' This repeats EQ1 for band 2 with index 1. Its gain is checked against TrackBar1's limits
        ' inside validateinputs.
        If Not validateinputs(Val(FreqText2.Text), Val(QText2.Text), Val(GainText2.Text)) Then
            Exit Sub
        End If
        TrackBar2.Value = Val(GainText2.Text)
        Main.BCD.Amp.Active_Filters.EQ.F2.gain = Val(GainText2.Text)
        EQ_Gain = gain_adjust(Val(GainText2.Text))

        Main.BCD.Amp.Active_Filters.EQ.F2.freq = Val(FreqText2.Text)
        Main.BCD.Amp.Active_Filters.EQ.F2.Q = Val(QText2.Text)
        If TrackBar2.Focused Or GainText2.Focused Or FreqText2.Focused Or QText2.Focused Then
            EQ_number = 1
            BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F2.Q, Val(FreqText2.Text), EQ_Gain)
            EQ_calc(EQ_number, Val(FreqText2.Text), BW, EQ_Gain)
            Update_EQ()
        End If
    End Sub

    Private Sub FreqText2_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles FreqText2.MouseWheel
        F_Value = Main.BCD.Amp.Active_Filters.EQ.F2.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        FreqText2.Text = Str((F_Value))
    End Sub


    Private Sub QText2_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles QText2.MouseWheel
        Q_Value = Main.BCD.Amp.Active_Filters.EQ.F2.Q
        Q_value = get_next_value(e.Delta, "Q", Q_Value)
        QText2.Text = Str((Q_Value))
    End Sub

    ' EQ boxes
    Private Sub TrackBar3_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar3.Scroll
        GainText3.Text = TrackBar3.Value
    End Sub

    Sub EQ3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText3.TextChanged, FreqText3.TextChanged, QText3.TextChanged
        ' This repeats EQ1 for band 3 with index 2.
        If Not validateinputs(Val(FreqText3.Text), Val(QText3.Text), Val(GainText3.Text)) Then
            Exit Sub
        End If
        TrackBar3.Value = Val(GainText3.Text)
        Main.BCD.Amp.Active_Filters.EQ.F3.gain = Val(GainText3.Text)
        EQ_Gain = gain_adjust(Val(GainText3.Text))

        Main.BCD.Amp.Active_Filters.EQ.F3.freq = Val(FreqText3.Text)
        Main.BCD.Amp.Active_Filters.EQ.F3.Q = Val(QText3.Text)
        If TrackBar3.Focused Or GainText3.Focused Or FreqText3.Focused Or QText3.Focused Then
            EQ_number = 2
            BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F3.Q, Val(FreqText3.Text), EQ_Gain)
            EQ_calc(EQ_number, Val(FreqText3.Text), BW, EQ_Gain)
            Update_EQ()
        End If
    End Sub


    Private Sub FreqText3_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles FreqText3.MouseWheel
        F_Value = Main.BCD.Amp.Active_Filters.EQ.F3.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        FreqText3.Text = Str((F_Value))
    End Sub

    Private Sub QText3_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles QText3.MouseWheel
        Q_Value = Main.BCD.Amp.Active_Filters.EQ.F3.Q
        Q_value = get_next_value(e.Delta, "Q", Q_Value)
        QText3.Text = Str((Q_Value))
    End Sub


    ' EQ boxes
    Private Sub TrackBar4_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar4.Scroll
        GainText4.Text = TrackBar4.Value
    End Sub

    Sub EQ4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText4.TextChanged, FreqText4.TextChanged, QText4.TextChanged
        ' This repeats EQ1 for band 4 with index 3.
        If Not validateinputs(Val(FreqText4.Text), Val(QText4.Text), Val(GainText4.Text)) Then
            Exit Sub
        End If
        TrackBar4.Value = Val(GainText4.Text)
        Main.BCD.Amp.Active_Filters.EQ.F4.gain = Val(GainText4.Text)
        EQ_Gain = gain_adjust(Val(GainText4.Text))

        Main.BCD.Amp.Active_Filters.EQ.F4.freq = Val(FreqText4.Text)
        Main.BCD.Amp.Active_Filters.EQ.F4.Q = Val(QText4.Text)
        If TrackBar4.Focused Or GainText4.Focused Or FreqText4.Focused Or QText4.Focused Then
            EQ_number = 3
            BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F4.Q, Val(FreqText4.Text), EQ_Gain)
            EQ_calc(EQ_number, Val(FreqText4.Text), BW, EQ_Gain)
            Update_EQ()
        End If
    End Sub

    Private Sub FreqText4_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles FreqText4.MouseWheel
        F_Value = Main.BCD.Amp.Active_Filters.EQ.F4.freq
        F_value = get_next_value(e.Delta, "F", F_Value)

        FreqText4.Text = Str((F_Value))
    End Sub

    Private Sub QText4_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles QText4.MouseWheel
        Q_Value = Main.BCD.Amp.Active_Filters.EQ.F4.Q
        Q_value = get_next_value(e.Delta, "Q", Q_Value)

        QText4.Text = Str((Q_Value))
    End Sub


    ' EQ boxes
    Private Sub TrackBar5_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar5.Scroll
        GainText5.Text = TrackBar5.Value
    End Sub

    Sub EQ5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainText5.TextChanged, FreqText5.TextChanged, QText5.TextChanged
        ' This repeats EQ1 for band 5 with index 4.
        If Not validateinputs(Val(FreqText5.Text), Val(QText5.Text), Val(GainText5.Text)) Then
            Exit Sub
        End If
        TrackBar5.Value = Val(GainText5.Text)
        Main.BCD.Amp.Active_Filters.EQ.F5.gain = Val(GainText5.Text)
        EQ_Gain = gain_adjust(Val(GainText5.Text))

        Main.BCD.Amp.Active_Filters.EQ.F5.freq = Val(FreqText5.Text)
        Main.BCD.Amp.Active_Filters.EQ.F5.Q = Val(QText5.Text)
        If TrackBar5.Focused Or GainText5.Focused Or FreqText5.Focused Or QText5.Focused Then
            EQ_number = 4
            BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F5.Q, Val(FreqText5.Text), EQ_Gain)
            EQ_calc(EQ_number, Val(FreqText5.Text), BW, EQ_Gain)
            Update_EQ()
        End If

    End Sub

    Private Sub FreqText5_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles FreqText5.MouseWheel
        F_Value = Main.BCD.Amp.Active_Filters.EQ.F5.freq
        F_value = get_next_value(e.Delta, "F", F_Value)
        FreqText5.Text = Str((F_Value))
    End Sub

    Private Sub QText5_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles QText5.MouseWheel
        Q_Value = Main.BCD.Amp.Active_Filters.EQ.F5.Q
        Q_value = get_next_value(e.Delta, "Q", Q_Value)

        QText5.Text = Str((Q_Value))
    End Sub

#Region "Input validation"
    ''' <summary>
    ''' The parameters are untyped, so the comparisons are late-bound on the Doubles from Val. All
    ''' three checks run, and any one failure returns False. Bounds are inclusive: frequency must
    ''' lie in Amp_Min_Freq to Amp_Max_Freq, Q must be above 0, and gain must lie in TrackBar1's
    ''' range for every band.
    ''' </summary>
    Function validateinputs(ByVal Fc, ByVal Q, ByVal G) As Boolean
        validateinputs = True

        If Fc > Amp_Max_Freq Or Fc < Amp_Min_Freq Then validateinputs = False
        If Q <= 0 Then validateinputs = False
        If G > TrackBar1.Maximum Or G < TrackBar1.Minimum Then validateinputs = False
    End Function

    Function gain_adjust(ByVal gain)
        ' This converts decibels to an amplitude ratio: 20 dB gives 10, 0 dB gives 1 and -6 dB
        ' gives about 0.501.
        Return 10 ^ ((gain) / 20)
    End Function

    ''' <summary>
    ''' Dividing log10 by 0.301 (about log10 of 2) gives octaves, which are then scaled by
    ''' 1/sqrt(gain). Example: Q = 1.4142, so Q² = 2. The inner sum is 5/4 + sqrt((5/2)²/4 - 1) =
    ''' 1.25 + 0.75 = 2. log10(2)/0.301 is about 1 octave at 0 dB (gain 1), and about 0.5 octave at
    ''' gain 4.
    ''' </summary>
    Function BW_calc(ByVal Q, ByVal freq, ByVal gain)
        ' for bw 1/3 octave = .301
        ' Equation for Bandwidth from
        ' Basic Electronics, Bernard Grob. 5th edition, p911
        ' http://www.rane.com/note133.html#q
        '  Q = 1 / ( 2 * sinh( (ln(2) / 2 ) * Bw ))
        ' Where Bw is equal to the bandwidth in Octaves
        ' if we use 1/3 octaves as the SPL meter, all the filters will have a BW of .301 octaves.
        ' Q = 1 / ( 2 * sinh( (ln(2) / 2 ) * .301 ))
        Return (1 / Sqrt(gain)) * Log10(((2 * Q ^ 2 + 1) / (2 * Q ^ 2)) + Sqrt(((2 * Q ^ 2 + 1) / Q ^ 2) ^ 2 / 4 - 1)) / 0.301
    End Function
#End Region

#End Region

#Region "Active Filters"
    ''' <summary>
    ''' These checkbox handlers have no focus test, so any change, including one made by XML_Load,
    ''' stores the flag and calls Update_Active_Filters.
    ''' </summary>
    Private Sub Rumble_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rumble_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.Rumble.Enabled = Rumble_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub LT_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LT_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.LT.Enabled = LT_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub LP_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LP_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.LPF.Enabled = LP_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub HP_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HP_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.HPF.Enabled = HP_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub EQ_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles EQ_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.EQ.Enabled = EQ_CheckBox.Checked
        Update_Active_Filters()
    End Sub

#Region "Rumble Filters"
    Private Sub R1_TextChanged(sender As System.Object, e As System.EventArgs) Handles R1_Textbox.TextChanged
        ' Only values strictly between 9 and 10,000,000 are stored, so 9 is ignored and 10 is
        ' accepted. Out-of-range or non-numeric text leaves R1 unchanged. Recalculation and
        ' plotting happen only for user edits.
        If Val(R1_Textbox.Text) > 9 And Val(R1_Textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.Rumble.R1 = Val(R1_Textbox.Text)
            If R1_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub

    Private Sub R1_Mousewheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles R1_Textbox.MouseWheel
        ' This steps R1 from its stored value with the "R" kind. The TextChanged handler then
        ' applies the range check.
        R1_Value = Main.BCD.Amp.Active_Filters.Rumble.R1
        R1_value = get_next_value(e.Delta, "R", R1_Value)
        R1_Textbox.Text = Str((R1_Value))
    End Sub

    Private Sub R2_TextChanged(sender As System.Object, e As System.EventArgs) Handles R2_Textbox.TextChanged
        ' R2 uses the same exclusive 9 to 10,000,000 range and the same focus rule as R1.
        If Val(R2_Textbox.Text) > 9 And Val(R2_Textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.Rumble.R2 = Val(R2_Textbox.Text)
            If R2_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub
#End Region

#End Region

End Class
