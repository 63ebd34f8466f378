' Connects the amplifier filter text boxes to the stored filter parameters in
' Main.BCD.Amp.Active_Filters and redraws the frequency responses on Amp_Chart. Typing stores a
' value when it is in range and, if the box has focus, recomputes and replots that stage. The
' mouse wheel steps a value through a table of standard values and writes it back to the box,
' which re-enters the TextChanged path. Each stage keeps a 500-point complex response;
' Update_Active_Filters multiplies the enabled stages into a total, publishes it to Main.Arrays
' and redraws. Amp_Chart series 0 to 5 hold rumble, LT, HPF, LPF, EQ and the total.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Amp_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The step starts from the stored R2, not from the box text, so any partly typed text is
    ''' replaced; Str gives positive numbers a leading space, which Val skips when the text is read
    ''' back.
    ''' </summary>
    Private Sub R2_Mousewheel(sender As Object, e As MouseEventArgs) Handles R2_Textbox.MouseWheel
        R2_value = Main.BCD.Amp.Active_Filters.Rumble.R2
        R2_value = Get_next_value(e.Delta, "R", R2_value) 'update to next value 
        R2_Textbox.Text = Str(R2_value)
    End Sub

    ''' <summary>
    ''' Val reads only the leading number and returns 0 for non-numeric text, so bad input falls
    ''' outside the range and is ignored. The value is stored even without focus, but recalculation
    ''' and plotting run only when the box has focus, so code that fills the boxes does not redraw
    ''' once per box.
    ''' </summary>
    Private Sub C1_TextChanged(sender As Object, e As EventArgs) Handles C1_Textbox.TextChanged
        If Val(C1_Textbox.Text) > 0.00001 And Val(C1_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.Rumble.C1 = Val(C1_Textbox.Text)
            If C1_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Steps C1 through capacitor_values; writing the box text re-enters C1_TextChanged, which
    ''' stores the new value.
    ''' </summary>
    Private Sub C1_Mousewheel(sender As Object, e As MouseEventArgs) Handles C1_Textbox.MouseWheel

        C1_value = Main.BCD.Amp.Active_Filters.Rumble.C1
        C1_value = Get_next_value(e.Delta, "C", C1_value) 'update to next value 
        C1_Textbox.Text = Str(C1_value)
    End Sub

    Private Sub C2_TextChanged(sender As Object, e As EventArgs) Handles C2_Textbox.TextChanged
        If Val(C2_Textbox.Text) > 0.00001 And Val(C2_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.Rumble.C2 = Val(C2_Textbox.Text)
            If C2_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub

    Private Sub C2_Mousewheel(sender As Object, e As MouseEventArgs) Handles C2_Textbox.MouseWheel

        C2_value = Main.BCD.Amp.Active_Filters.Rumble.C2
        C2_value = Get_next_value(e.Delta, "C", C2_value) 'update to next value 
        C2_Textbox.Text = Str(C2_value)
    End Sub

    ''' <summary>
    ''' Accepts F0 only strictly between 1 and 1000, then drives the LT stage with the same
    ''' store-then-recalculate-on-focus pattern as the rumble boxes.
    ''' </summary>
    Private Sub F0_Textbox_TextChanged(sender As Object, e As EventArgs)
        If Val(F0_Textbox.Text) > 1 And Val(F0_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.F0 = Val(F0_Textbox.Text)
            If F0_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the "F" table, so F0 moves between entries of frequency_values.
    ''' </summary>
    Private Sub F0_Mousewheel(sender As Object, e As MouseEventArgs)

        F0_value = Main.BCD.Amp.Active_Filters.LT.F0
        F0_value = Get_next_value(e.Delta, "F", F0_value) 'update to next value 
        F0_Textbox.Text = Str(F0_value)
    End Sub
    ''' <summary>
    ''' Accepts Q0 only strictly between 0.001 and 100.
    ''' </summary>
    Private Sub Q0_Textbox_TextChanged(sender As Object, e As EventArgs)
        If Val(Q0_Textbox.Text) > 0.001 And Val(Q0_Textbox.Text) < 100 Then
            Main.BCD.Amp.Active_Filters.LT.Q0 = Val(Q0_Textbox.Text)
            If Q0_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If

    End Sub

    Private Sub Q0_Mousewheel(sender As Object, e As MouseEventArgs)
        Q0_value = Main.BCD.Amp.Active_Filters.LT.Q0

        Q0_value = Get_next_value(e.Delta, "Q", Q0_value) 'update to next value 
        Q0_Textbox.Text = Str(Q0_value)
    End Sub

    Private Sub Fp_Textbox_TextChanged(sender As Object, e As EventArgs)
        If Val(Fp_Textbox.Text) > 1 And Val(Fp_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.Fp = Val(Fp_Textbox.Text)
            If Fp_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub Fp_Mousewheel(sender As Object, e As MouseEventArgs)
        Fp_value = Main.BCD.Amp.Active_Filters.LT.Fp
        Fp_value = Get_next_value(e.Delta, "F", Fp_value) 'update to next value 
        Fp_Textbox.Text = Str(Fp_value)
    End Sub

    ''' <summary>
    ''' Qp has a wider upper limit than Q0: values up to just under 1000 are stored.
    ''' </summary>
    Private Sub Qp_Textbox_TextChanged(sender As Object, e As EventArgs)
        If Val(Qp_Textbox.Text) > 0.001 And Val(Qp_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.Qp = Val(Qp_Textbox.Text)
            If Qp_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub

    Private Sub Qp_Mousewheel(sender As Object, e As MouseEventArgs)
        Qp_value = Main.BCD.Amp.Active_Filters.LT.Qp
        Qp_value = Get_next_value(e.Delta, "Q", Qp_value) 'update to next value 
        Qp_Textbox.Text = Str(Qp_value)
    End Sub

    ''' <summary>
    ''' The LT capacitor's lower limit is 0.001, higher than the 0.00001 used by the rumble
    ''' capacitors.
    ''' </summary>
    Private Sub LT_C2_TextBox_TextChanged(sender As Object, e As EventArgs)
        If Val(LT_C2_TextBox.Text) > 0.001 And Val(LT_C2_TextBox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.C2 = Val(LT_C2_TextBox.Text)
            If LT_C2_TextBox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub LT_C2_Mousewheel(sender As Object, e As MouseEventArgs)
        LT_C2_value = Main.BCD.Amp.Active_Filters.LT.C2
        LT_C2_value = Get_next_value(e.Delta, "C", LT_C2_value) 'update to next value 
        LT_C2_TextBox.Text = Str(LT_C2_value)
    End Sub

    ''' <summary>
    ''' Steps current_value to a neighbouring entry of the table chosen by component_type, relying
    ''' on each table being in ascending order. A positive wheel delta takes the first entry larger
    ''' than the current value, or the last entry when none is larger. Any other delta takes the
    ''' last entry smaller than the current value, and leaves the value unchanged when none is
    ''' smaller. With a table {1, 2.2, 4.7} and current 2.2, up gives 4.7 and down gives 1; current
    ''' 0.5 going down stays 0.5.
    ''' </summary>
    Function Get_next_value(mouse_direction As Object, component_type As Object, current_value As Object) As Object
        Dim next_value As Object
        next_value = current_value

        Select Case component_type

            Case Is = "R"
                If (mouse_direction > 0) Then
                    For i = 0 To resistor_values.Length - 1
                        If (resistor_values(i) > current_value) Or i = resistor_values.Length - 1 Then
                            next_value = resistor_values(i)
                            Exit For
                        End If
                    Next
                Else
                    ' The scan keeps overwriting next_value while entries stay below current_value
                    ' and stops at the first entry that does not, so the last smaller entry is
                    ' kept.
                    For i = 0 To resistor_values.Length - 1
                        If (current_value > resistor_values(i)) Then
                            next_value = resistor_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If
            Case Is = "C"
                If (mouse_direction > 0) Then
                    For i = 0 To capacitor_values.Length - 1
                        If (capacitor_values(i) > current_value) Or i = capacitor_values.Length - 1 Then
                            next_value = capacitor_values(i)
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To capacitor_values.Length - 1
                        If (current_value > capacitor_values(i)) Then
                            next_value = capacitor_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If

            Case Is = "F"
                If (mouse_direction > 0) Then
                    For i = 0 To frequency_values.Length - 1
                        If (frequency_values(i) > current_value) Or i = frequency_values.Length - 1 Then
                            next_value = frequency_values(i)
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To frequency_values.Length - 1
                        If (current_value > frequency_values(i)) Then
                            next_value = frequency_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If
            Case Is = "Q"
                If (mouse_direction > 0) Then
                    For i = 0 To Q_values.Length - 1
                        If (Q_values(i) > current_value) Or i = Q_values.Length - 1 Then
                            next_value = Q_values(i)
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To Q_values.Length - 1
                        If (current_value > Q_values(i)) Then
                            next_value = Q_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If
        End Select
        ' An unrecognised component_type matches no case and returns current_value unchanged.
        Return next_value
    End Function

    ''' <summary>
    ''' Recomputes the rumble stage from the stored part values, then plots it, rebuilds the
    ''' combined response and repaints PictureBox1. Capacitances are scaled by Tc (1e-6) and
    ''' resistances by Rm (1) before use.
    ''' </summary>
    Public Sub Update_rumble()
        Dim R1, R2, C1, C2, Tc, Rm As Double
        Dim SK() As Double = {1, 1, 1, 1, 1, 1}

        R1 = Main.BCD.Amp.Active_Filters.Rumble.R1
        R2 = Main.BCD.Amp.Active_Filters.Rumble.R2
        C1 = Main.BCD.Amp.Active_Filters.Rumble.C1
        C2 = Main.BCD.Amp.Active_Filters.Rumble.C2
        Rm = 1
        Tc = 0.000001
        ' Q is rounded to one decimal. With C1 = C2 and R1 = R2 the ratios are both 1, giving
        ' sqrt(1) / (1 + 1) = 0.5.
        Q = Math.Round(Math.Sqrt((C2 / C1) * (R2 / R1)) / ((C2 / C1) + 1), 1)
        ' Example: R1 = R2 = 100000 and C1 = C2 = 0.1 give sqrt(0.01 * 1e10) = 10000; times 1e-6
        ' is 0.01, its inverse is 100, and dividing by 2π gives about 15.9, rounded to 16.
        Fc = Math.Round(1 / (Math.Sqrt(C1 * C2 * R1 * R2) * Tc * Rm) / 2 / Math.PI)
        SK_calc(R1 * Rm, R2 * Rm, C1 * Tc, C2 * Tc)
        Rumble_plot()
        Update_Active_Filters()
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' The shared LPF flag selects which filter filter_setup, Filter_calc and HPF_LPF_Plot work on,
    ''' so the HPF pass must run with it False before the LPF pass sets it True. It is left True
    ''' afterwards. The combined response is not rebuilt here.
    ''' </summary>
    Public Sub Update_HPF_LPF()
        LPF = False
        Main.BCD.Amp.Active_Filters.HPF.freq = Val(Fc_text_HPF.Text)
        filter_setup()
        Filter_calc(Main.Frequency, Main.BCD.Amp.Active_Filters.HPF.freq, Coefs, LPF)
        HPF_LPF_Plot()
        LPF = True
        Main.BCD.Amp.Active_Filters.LPF.freq = Val(Fc_text_LPF.Text)
        filter_setup()
        Filter_calc(Main.Frequency, Main.BCD.Amp.Active_Filters.LPF.freq, Coefs, LPF)
        HPF_LPF_Plot()
    End Sub


    ''' <summary>
    ''' Multiplies the five band responses point by point, so a band with magnitude 1 leaves the
    ''' product unchanged, then converts the magnitude to dB.
    ''' </summary>
    Public Sub Update_EQ()
        For i = 0 To 499
            EQ_Combined(i) = EQ_Response(0, i) * EQ_Response(1, i) * EQ_Response(2, i) * EQ_Response(3, i) * EQ_Response(4, i)
            ' 20·log10 of a magnitude: a combined magnitude of 2 gives about 6.02 dB and a
            ' magnitude of 1 gives 0 dB.
            Filter_Mag(i) = 20 * Math.Log10(Mag(EQ_Combined(i)))
        Next
        EQ_plot()
        Update_Active_Filters()
    End Sub
    ''' <summary>
    ''' Builds each of the five EQ bands from its gain and frequency boxes and its stored Q: the
    ''' gain is adjusted first, and the bandwidth is derived from Q, frequency and adjusted gain
    ''' before EQ_calc uses it for band i.
    ''' </summary>
    Public Sub EQ_init()
        For i = 0 To 4
            Select Case i
                Case 0
                    EQ_Gain = gain_adjust(Val(GainText1.Text))
                    BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F1.Q, Val(FreqText1.Text), EQ_Gain)
                    EQ_calc(i, Val(FreqText1.Text), BW, EQ_Gain)
                Case 1
                    EQ_Gain = gain_adjust(Val(GainText2.Text))
                    BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F2.Q, Val(FreqText2.Text), EQ_Gain)
                    EQ_calc(i, Val(FreqText2.Text), BW, EQ_Gain)
                Case 2
                    EQ_Gain = gain_adjust(Val(GainText3.Text))
                    BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F3.Q, Val(FreqText3.Text), EQ_Gain)
                    EQ_calc(i, Val(FreqText3.Text), BW, EQ_Gain)
                Case 3
                    EQ_Gain = gain_adjust(Val(GainText4.Text))
                    BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F4.Q, Val(FreqText4.Text), EQ_Gain)
                    EQ_calc(i, Val(FreqText4.Text), BW, EQ_Gain)
                Case 4
                    EQ_Gain = gain_adjust(Val(GainText5.Text))
                    BW = BW_calc(Main.BCD.Amp.Active_Filters.EQ.F5.Q, Val(FreqText5.Text), EQ_Gain)
                    EQ_calc(i, Val(FreqText5.Text), BW, EQ_Gain)
            End Select
            ' Runs inside the loop, so the combination and plot are redone after every band; bands
            ' not yet recomputed contribute whatever EQ_Response already holds, and only the last
            ' pass reflects all five new bands.
            Update_EQ()
        Next
    End Sub

    ''' <summary>
    ''' Order matters: LT_calc must refresh LT_Response before it is plotted and folded into the
    ''' total.
    ''' </summary>
    Public Sub Update_LT()
        LT_calc()
        LT_plot()
        Update_Active_Filters()
        PictureBox2.Refresh()
    End Sub


    ''' <summary>
    ''' Starts each of the 500 points at complex 1 and multiplies in only the enabled stages, so
    ''' with every stage disabled the total is flat at 0 dB.
    ''' </summary>
    Public Sub Update_Active_Filters()
        For i = 0 To 499
            Active_Filters(i) = toComplex(1, 0)
            If Main.BCD.Amp.Active_Filters.LPF.Enabled Then
                Active_Filters(i) *= LP_Response(i)
            End If
            If Main.BCD.Amp.Active_Filters.HPF.Enabled Then
                Active_Filters(i) *= HP_Response(i)
            End If
            If Main.BCD.Amp.Active_Filters.EQ.Enabled Then
                Active_Filters(i) *= EQ_Combined(i)
            End If
            If Main.BCD.Amp.Active_Filters.Rumble.Enabled Then
                Active_Filters(i) *= Rumble_Response(i)
            End If
            If Main.BCD.Amp.Active_Filters.LT.Enabled Then
                Active_Filters(i) *= LT_Response(i)
            End If
            ' The complex total, not the dB value, is what other windows read through
            ' Main.Arrays.Amp_EQ_response.
            Main.Arrays.Amp_EQ_response.EQ(i) = Active_Filters(i)
            Filter_sum(i) = 20 * Math.Log10(Mag(Active_Filters(i)))
        Next


        ' Filter_sum_chart rebuilds the same product and Filter_sum itself before drawing series
        ' 5.
        Filter_sum_chart()
        ' The crossover recalculation is invoked only while the PCD window is flagged open, so it
        ' sees the new amplifier response straight away.
        If Main.PCD_window_open_flag Then
            Main.Recalc_Crossover.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' Replots series 0 with the rumble magnitude in dB against the 500 points of Main.Frequency.
    ''' </summary>
    Public Sub Rumble_plot()

        Amp_Chart.Series.Item(0).Points.Clear()
        For i = 0 To 499
            Amp_Chart.Series.Item(0).Points.AddXY(Main.Frequency(i), 20 * Math.Log10(Mag(Rumble_Response(i))))
        Next

    End Sub
    ''' <summary>
    ''' Series 3 shows the low-pass response and series 2 the high-pass one, chosen by the shared
    ''' LPF flag.
    ''' </summary>
    Public Sub HPF_LPF_Plot()
        If LPF Then
            Amp_Chart.Series.Item(3).Points.Clear()
            For i = 0 To 499
                Amp_Chart.Series.Item(3).Points.AddXY(Main.Frequency(i), 20 * Math.Log10(Mag(LP_Response(i))))
            Next
        Else
            Amp_Chart.Series.Item(2).Points.Clear()
            For i = 0 To 499
                Amp_Chart.Series.Item(2).Points.AddXY(Main.Frequency(i), 20 * Math.Log10(Mag(HP_Response(i))))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Finds the highest dB level to scale the Y axis, then rebuilds and draws the total response.
    ''' </summary>
    Public Sub Filter_sum_chart()
        ' Starting at 0 means the peak passed on is never below 0 dB, even when every curve lies
        ' below it.
        max_value = 0
        For i = 0 To 499
            If Filter_sum(i) > max_value Then
                max_value = Filter_sum(i)
            End If
        Next
        ' The individual EQ, rumble and LT curves are also searched when enabled, so a stage that
        ' peaks above the total still fits on the axis; the LPF and HPF curves are not searched.
        If Main.BCD.Amp.Active_Filters.EQ.Enabled Then
            For i = 0 To 499
                If 20 * Math.Log10(Mag(EQ_Combined(i))) > max_value Then
                    max_value = 20 * Math.Log10(Mag(EQ_Combined(i)))
                End If
            Next
        End If
        If Main.BCD.Amp.Active_Filters.Rumble.Enabled Then
            For i = 0 To 499
                If 20 * Math.Log10(Mag(Rumble_Response(i))) > max_value Then
                    max_value = 20 * Math.Log10(Mag(Rumble_Response(i)))
                End If
            Next
        End If
        If Main.BCD.Amp.Active_Filters.LT.Enabled Then
            For i = 0 To 499
                If 20 * Math.Log10(Mag(LT_Response(i))) > max_value Then
                    max_value = 20 * Math.Log10(Mag(LT_Response(i)))
                End If
            Next
        End If

        ' Produces three axis ranges from the peak; the scale buttons below choose among them.
        Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)


        For i = 0 To 499
            Active_Filters(i) = toComplex(1, 0)
            If Main.BCD.Amp.Active_Filters.LPF.Enabled Then
                Active_Filters(i) *= LP_Response(i)
            End If

            If Main.BCD.Amp.Active_Filters.HPF.Enabled Then
                Active_Filters(i) *= HP_Response(i)
            End If

            If Main.BCD.Amp.Active_Filters.EQ.Enabled Then
                Active_Filters(i) *= EQ_Combined(i)
            End If

            If Main.BCD.Amp.Active_Filters.Rumble.Enabled Then
                Active_Filters(i) *= Rumble_Response(i)
            End If

            If Main.BCD.Amp.Active_Filters.LT.Enabled Then
                Active_Filters(i) *= LT_Response(i)
            End If
            Main.Arrays.Amp_EQ_response.EQ(i) = Active_Filters(i)
            Filter_sum(i) = 20 * Math.Log10(Mag(Active_Filters(i)))
        Next

        Amp_Chart.Series.Item(5).Points.Clear()
        For i = 0 To 499
            Amp_Chart.Series.Item(5).Points.AddXY(Main.Frequency(i), Filter_sum(i))
        Next
        ' SPL_ScaleButton2 selects the first range, SPL_ScaleButton0 the third, and any other
        ' choice the second.
        If SPL_ScaleButton2.Checked = True Then
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max1db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min1db
        ElseIf SPL_ScaleButton0.Checked = True Then
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max3db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min3db
        Else
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max2db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min2db
        End If

    End Sub

    ''' <summary>
    ''' Replots series 1 from LT_Response, which LT_calc must have filled first.
    ''' </summary>
    Public Sub LT_plot()

        Amp_Chart.Series.Item(1).Points.Clear()
        For i = 0 To 499
            Amp_Chart.Series.Item(1).Points.AddXY(Main.Frequency(i), 20 * Math.Log10(Mag(LT_Response(i))))
        Next

    End Sub


    ''' <summary>
    ''' Plots Filter_Mag, which Update_EQ has already converted to dB, so no conversion is done
    ''' here.
    ''' </summary>
    Public Sub EQ_plot()

        Amp_Chart.Series.Item(4).Points.Clear()
        For i = 0 To 499
            Amp_Chart.Series.Item(4).Points.AddXY(Main.Frequency(i), Filter_Mag(i))
        Next

    End Sub
End Class
