' Manages the filter controls on the amplifier EQ form: the HPF, EQ, LT and MFBP checkboxes, the
' text boxes and mouse-wheel stepping for the rumble, LT and MFBP component values, and the
' routines that recompute each filter's response. A text change is range-checked and stored in
' Main.BCD.Amp.Active_Filters. It triggers an Update_* routine only when that box has focus. Each
' Update_* routine ends in Update_Active_Filters, which multiplies the enabled responses over 500
' points into one curve and notifies any open main-form windows. Mouse-wheel handlers step through
' value tables with Get_next_value and write the result back as text, which fires the matching
' TextChanged handler. LT and MFBP are kept mutually exclusive and share the LT_Response array and
' PictureBox2.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    Private Sub HP_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HP_CheckBox.CheckedChanged
        ' Only the flag changes here; the HP response is not recomputed, and Update_Active_Filters
        ' rebuilds the product with or without it.
        Main.BCD.Amp.Active_Filters.HPF.Enabled = HP_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub EQ_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EQ_CheckBox.CheckedChanged
        Main.BCD.Amp.Active_Filters.EQ.Enabled = EQ_CheckBox.Checked
        Update_Active_Filters()
    End Sub

    Private Sub LT_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT_CheckBox.CheckedChanged
        ' Unchecking MFBP_CheckBox here fires MFBP_CheckedChanged's Else branch, which disables
        ' MFBP and rebuilds the product before LT is enabled below.
        If LT_CheckBox.Checked Then
            MFBP_CheckBox.Checked = False
            F0_Textbox.Show()
            Q0_Textbox.Show()
            Fp_Textbox.Show()
            Qp_Textbox.Show()
            LabelF0.Show()
            LabelQ0.Show()
            LabelFp.Show()
            LabelQp.Show()

            R1_MFBP_textbox.Hide()
            R2_MFBP_textbox.Hide()
            R3_MFBP_textbox.Hide()
            MFBP_C1_textbox.Hide()
            LT_C2_TextBox.Show()
            PictureBox2.Image = My.Resources.LT
            PictureBox2.Height = 182
            ' Setting Text fires LT_C2_TextBox_TextChanged, but the box is not focused, so it only
            ' stores the value back without recomputing; Str$ adds a leading space for positives,
            ' which Val ignores.
            LT_C2_TextBox.Text = Str$(Main.BCD.Amp.Active_Filters.LT.C2)

            ' The flags are set explicitly rather than left to the cascaded handler, so LT is on
            ' and MFBP off before Update_LT builds the product.
            Main.BCD.Amp.Active_Filters.LT.Enabled = True
            Main.BCD.Amp.Active_Filters.MFBP.Enabled = False
            PictureBox2.Refresh()
            Update_LT()
        Else
            Main.BCD.Amp.Active_Filters.LT.Enabled = False
            Update_Active_Filters()
        End If

    End Sub

    Private Sub MFBP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MFBP_CheckBox.CheckedChanged
        If MFBP_CheckBox.Checked Then
            ' Mirrors the LT handler: unchecking LT fires its Else branch, which disables LT and
            ' rebuilds the product before MFBP is enabled.
            LT_CheckBox.Checked = False

            F0_Textbox.Hide()
            Q0_Textbox.Hide()
            Fp_Textbox.Hide()
            Qp_Textbox.Hide()
            LabelF0.Hide()
            LabelQ0.Hide()
            LabelFp.Hide()
            LabelQp.Hide()

            R1_MFBP_textbox.Show()
            R2_MFBP_textbox.Show()
            R3_MFBP_textbox.Show()
            MFBP_C1_textbox.Show()
            LT_C2_TextBox.Hide()
            PictureBox2.Image = My.Resources.MFBP
            PictureBox2.Height = 202

            ' These assignments fire the MFBP TextChanged handlers; none of the boxes has focus,
            ' so each just writes the same in-range value back to the model.
            MFBP_C1_textbox.Text = Str$(Main.BCD.Amp.Active_Filters.MFBP.C)
            R1_MFBP_textbox.Text = Str$(Main.BCD.Amp.Active_Filters.MFBP.R1)
            R2_MFBP_textbox.Text = Str$(Main.BCD.Amp.Active_Filters.MFBP.R2)
            R3_MFBP_textbox.Text = Str$(Main.BCD.Amp.Active_Filters.MFBP.R3)
            Main.BCD.Amp.Active_Filters.MFBP.Enabled = True
            Main.BCD.Amp.Active_Filters.LT.Enabled = False

            PictureBox2.Refresh()
            ' Update_MFBP computes freq, Q and gain, fills the shared response through MFBP_calc,
            ' and redraws through LT_plot.
            Update_MFBP()
        Else
            Main.BCD.Amp.Active_Filters.MFBP.Enabled = False
            Update_Active_Filters()
        End If
    End Sub

    ' ====================================================================
    '                      RUMBLE FILTER
    ' ====================================================================

    Private Sub R1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1_Textbox.TextChanged
        ' Resistances are in ohms and must lie strictly between 9 and 10,000,000; non-numeric text
        ' gives Val 0 and is ignored, so the last accepted value stays in the model.
        If Val(R1_Textbox.Text) > 9 And Val(R1_Textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.Rumble.R1 = Val(R1_Textbox.Text)
            ' Programmatic text updates, such as those from the checkbox handlers, store the value
            ' without triggering a recalculation; only a focused box recomputes and replots.
            If R1_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub
    Private Sub R1_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles R1_Textbox.MouseWheel
        ' Stepping starts from the stored value rather than the box text, so a rejected entry in
        ' the box does not affect where the wheel moves from.
        R1_value = Main.BCD.Amp.Active_Filters.Rumble.R1
        R1_value = Get_next_value(e.Delta, "R", R1_value)
        ' Writing the text fires R1_TextChanged, which stores the new value and recomputes if the
        ' box has focus.
        R1_Textbox.Text = Str$(R1_value)
    End Sub

    Private Sub R2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R2_Textbox.TextChanged
        If Val(R2_Textbox.Text) > 9 And Val(R2_Textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.Rumble.R2 = Val(R2_Textbox.Text)
            If R2_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub
    Private Sub R2_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles R2_Textbox.MouseWheel
        R2_value = Main.BCD.Amp.Active_Filters.Rumble.R2
        R2_value = Get_next_value(e.Delta, "R", R2_value)
        Me.R2_Textbox.Text = Str$(R2_value)
    End Sub

    Private Sub C1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1_Textbox.TextChanged
        ' Capacitances are entered in microfarads (Update_rumble divides by 1,000,000), so the
        ' accepted range is 0.00001 to 1000 µF, exclusive.
        If Val(C1_Textbox.Text) > 0.00001 And Val(C1_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.Rumble.C1 = Val(C1_Textbox.Text)
            If C1_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub
    Private Sub C1_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1_Textbox.MouseWheel
        C1_value = Main.BCD.Amp.Active_Filters.Rumble.C1
        C1_value = Get_next_value(e.Delta, "C", C1_value)
        C1_Textbox.Text = Str$(C1_value)
    End Sub

    Private Sub C2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2_Textbox.TextChanged
        If Val(C2_Textbox.Text) > 0.00001 And Val(C2_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.Rumble.C2 = Val(C2_Textbox.Text)
            If C2_Textbox.Focused Then
                Update_rumble()
                Rumble_plot()
            End If
        End If
    End Sub
    Private Sub C2_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C2_Textbox.MouseWheel
        C2_value = Main.BCD.Amp.Active_Filters.Rumble.C2
        C2_value = Get_next_value(e.Delta, "C", C2_value)
        C2_Textbox.Text = Str$(C2_value)
    End Sub

    ' ====================================================================
    '                         LT FILTER
    ' ====================================================================

    Private Sub F0_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F0_Textbox.TextChanged
        ' Frequencies must lie strictly between 1 and 1000.
        If Val(F0_Textbox.Text) > 1 And Val(F0_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.F0 = Val(F0_Textbox.Text)
            If F0_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub F0_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles F0_Textbox.MouseWheel
        F0_value = Main.BCD.Amp.Active_Filters.LT.F0
        F0_value = Get_next_value(e.Delta, "F", F0_value)
        F0_Textbox.Text = Str$(F0_value)
    End Sub

    Private Sub Q0_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q0_Textbox.TextChanged
        ' Q0 is limited to below 100, while Qp further down accepts values up to 1000.
        If Val(Q0_Textbox.Text) > 0.001 And Val(Q0_Textbox.Text) < 100 Then
            Main.BCD.Amp.Active_Filters.LT.Q0 = Val(Q0_Textbox.Text)
            If Q0_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub Q0_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Q0_Textbox.MouseWheel
        Q0_value = Main.BCD.Amp.Active_Filters.LT.Q0
        Q0_value = Get_next_value(e.Delta, "Q", Q0_value)
        Q0_Textbox.Text = Str$(Q0_value)
    End Sub

    Private Sub Fp_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fp_Textbox.TextChanged
        If Val(Fp_Textbox.Text) > 1 And Val(Fp_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.Fp = Val(Fp_Textbox.Text)
            If Fp_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub Fp_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fp_Textbox.MouseWheel
        Fp_value = Main.BCD.Amp.Active_Filters.LT.Fp
        Fp_value = Get_next_value(e.Delta, "F", Fp_value)
        Fp_Textbox.Text = Str$(Fp_value)
    End Sub

    Private Sub Qp_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qp_Textbox.TextChanged
        If Val(Qp_Textbox.Text) > 0.001 And Val(Qp_Textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.Qp = Val(Qp_Textbox.Text)
            If Qp_Textbox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub Qp_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Qp_Textbox.MouseWheel
        Qp_value = Main.BCD.Amp.Active_Filters.LT.Qp
        Qp_value = Get_next_value(e.Delta, "Q", Qp_value)
        Qp_Textbox.Text = Str$(Qp_value)
    End Sub

    Private Sub LT_C2_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT_C2_TextBox.TextChanged
        ' LT C2 accepts 0.001 to 1000, exclusive, a narrower lower bound than the rumble
        ' capacitors.
        If Val(LT_C2_TextBox.Text) > 0.001 And Val(LT_C2_TextBox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.LT.C2 = Val(LT_C2_TextBox.Text)
            If LT_C2_TextBox.Focused Then
                Update_LT()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub LT_C2_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LT_C2_TextBox.MouseWheel
        LT_C2_value = Main.BCD.Amp.Active_Filters.LT.C2
        LT_C2_value = Get_next_value(e.Delta, "C", LT_C2_value)
        LT_C2_TextBox.Text = Str$(LT_C2_value)
    End Sub

    ' ====================================================================
    '                         MFBP FILTER
    ' ====================================================================

    Private Sub MFBP_C1_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MFBP_C1_textbox.TextChanged
        If Val(MFBP_C1_textbox.Text) > 0.001 And Val(MFBP_C1_textbox.Text) < 1000 Then
            Main.BCD.Amp.Active_Filters.MFBP.C = Val(MFBP_C1_textbox.Text)
            If MFBP_C1_textbox.Focused Then
                Update_MFBP()
                ' MFBP draws into the same chart as LT, so the LT plot routine is used to redraw
                ' it.
                LT_plot()
            End If
        End If
    End Sub
    Private Sub MFBP_C1_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MFBP_C1_textbox.MouseWheel
        MFBP_C1_value = Main.BCD.Amp.Active_Filters.MFBP.C
        MFBP_C1_value = Get_next_value(e.Delta, "C", MFBP_C1_value)
        MFBP_C1_textbox.Text = Str$(MFBP_C1_value)
    End Sub

    Private Sub R1_MFBP_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1_MFBP_textbox.TextChanged
        If Val(R1_MFBP_textbox.Text) > 9 And Val(R1_MFBP_textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.MFBP.R1 = Val(R1_MFBP_textbox.Text)
            If R1_MFBP_textbox.Focused Then
                Update_MFBP()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub R1_MFBP_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles R1_MFBP_textbox.MouseWheel
        R1_MFBP_value = Main.BCD.Amp.Active_Filters.MFBP.R1
        R1_MFBP_value = Get_next_value(e.Delta, "R", R1_MFBP_value)
        R1_MFBP_textbox.Text = Str$(R1_MFBP_value)
    End Sub

    Private Sub R2_MFBP_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R2_MFBP_textbox.TextChanged
        If Val(R2_MFBP_textbox.Text) > 9 And Val(R2_MFBP_textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.MFBP.R2 = Val(R2_MFBP_textbox.Text)
            If R2_MFBP_textbox.Focused Then
                Update_MFBP()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub R2_MFBP_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles R2_MFBP_textbox.MouseWheel
        R2_MFBP_value = Main.BCD.Amp.Active_Filters.MFBP.R2
        R2_MFBP_value = Get_next_value(e.Delta, "R", R2_MFBP_value)
        R2_MFBP_textbox.Text = Str$(R2_MFBP_value)
    End Sub

    Private Sub R3_MFBP_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R3_MFBP_textbox.TextChanged
        If Val(R3_MFBP_textbox.Text) > 9 And Val(R3_MFBP_textbox.Text) < 10000000 Then
            Main.BCD.Amp.Active_Filters.MFBP.R3 = Val(R3_MFBP_textbox.Text)
            If R3_MFBP_textbox.Focused Then
                Update_MFBP()
                LT_plot()
            End If
        End If
    End Sub
    Private Sub R3_MFBP_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles R3_MFBP_textbox.MouseWheel
        R3_MFBP_value = Main.BCD.Amp.Active_Filters.MFBP.R3
        R3_MFBP_value = Get_next_value(e.Delta, "R", R3_MFBP_value)
        R3_MFBP_textbox.Text = Str$(R3_MFBP_value)
    End Sub

    Public Sub OptimizerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptimizerToolStripMenuItem.Click
        ' The rumble and MFBP flags are set on and LT off before the optimizer opens; this leaves
        ' LT and MFBP mutually exclusive.
        Main.BCD.Amp.Active_Filters.Rumble.Enabled = True
        Main.BCD.Amp.Active_Filters.MFBP.Enabled = True
        Main.BCD.Amp.Active_Filters.LT.Enabled = False
        Dim opt As New Optimizer
        ' ShowDialog blocks until the Optimizer form closes. The settings are then reloaded
        ' through XML_Load, and the rumble and MFBP responses are recomputed and replotted in that
        ' order.
        opt.ShowDialog()
        XML_Load()
        Update_rumble()
        Rumble_plot()
        Update_MFBP()
        LT_plot()
    End Sub

    ''' <summary>
    ''' The parameters are untyped, so they are Object and compared late-bound. A mouse_direction of
    ''' zero is treated as downward, and an unrecognised component_type returns current_value
    ''' unchanged.
    ''' </summary>
    Public Function Get_next_value(ByVal mouse_direction, ByVal component_type, ByVal current_value)
        ' This finds the next capacitor, resistor, frequency or Q value above or below the current value
        Get_next_value = current_value
        Select Case component_type
            Case "R"
                If mouse_direction > 0 Then
                    For i = 0 To resistor_values.Length - 1
                        ' Upward search returns the first table entry strictly greater than
                        ' current_value, or the last entry if none is greater. With a table of 10,
                        ' 22, 47: 22 gives 47, 30 gives 47, and 47 or above gives 47.
                        If resistor_values(i) > current_value Or i = resistor_values.Length - 1 Then
                            Get_next_value = resistor_values(i)
                            Exit For
                        End If
                    Next i
                Else
                    For i = 0 To resistor_values.Length - 1
                        ' Downward search keeps the last entry still below current_value and stops
                        ' at the first that is not; this relies on the table being ascending. With
                        ' 10, 22, 47: 22 gives 10, 30 gives 22, and anything at or below 10 is
                        ' returned unchanged.
                        If current_value > resistor_values(i) Then
                            Get_next_value = resistor_values(i)
                        Else
                            Exit For
                        End If
                    Next i
                End If
            Case "C"
                If mouse_direction > 0 Then
                    For i = 0 To capacitor_values.Length - 1
                        If capacitor_values(i) > current_value Or i = capacitor_values.Length - 1 Then
                            Get_next_value = capacitor_values(i)
                            Exit For
                        End If
                    Next i
                Else
                    For i = 0 To capacitor_values.Length - 1
                        If current_value > capacitor_values(i) Then
                            Get_next_value = capacitor_values(i)
                        Else
                            Exit For
                        End If
                    Next i
                End If
            Case "F"
                If mouse_direction > 0 Then
                    For i = 0 To frequency_values.Length - 1
                        If frequency_values(i) > current_value Or i = frequency_values.Length - 1 Then
                            Get_next_value = frequency_values(i)
                            Exit For
                        End If
                    Next i
                Else
                    For i = 0 To frequency_values.Length - 1
                        If current_value > frequency_values(i) Then
                            Get_next_value = frequency_values(i)
                        Else
                            Exit For
                        End If
                    Next i
                End If
            Case "Q"
                If mouse_direction > 0 Then
                    For i = 0 To Q_values.Length - 1
                        If Q_values(i) > current_value Or i = Q_values.Length - 1 Then
                            Get_next_value = Q_values(i)
                            Exit For
                        End If
                    Next i
                Else
                    For i = 0 To Q_values.Length - 1
                        If current_value > Q_values(i) Then
                            Get_next_value = Q_values(i)
                        Else
                            Exit For
                        End If
                    Next i
                End If
        End Select

    End Function

    ''' <summary>
    ''' Converts the rumble capacitors from µF to farads and derives the rumble Q and corner
    ''' frequency. It then has SK_calc build the response from the raw component values, plots it,
    ''' and rebuilds the combined curve.
    ''' </summary>
    Sub Update_rumble()
        Dim R1 As Double
        Dim R2 As Double
        Dim C1 As Double
        Dim C2 As Double
        Dim R2_adjust As Double = 1
        Dim C2_adjust As Double = 1
        Dim User_Gain(5) As Double : For i = 0 To 5 : User_Gain(i) = 1 : Next i

        R1 = Main.BCD.Amp.Active_Filters.Rumble.R1
        R2 = Main.BCD.Amp.Active_Filters.Rumble.R2
        C1 = Main.BCD.Amp.Active_Filters.Rumble.C1 / 1000000
        C2 = Main.BCD.Amp.Active_Filters.Rumble.C2 / 1000000
        R2_adjust = 1
        ' Both adjust factors stay at 1, so they leave every component value and the frequency
        ' unchanged.
        C2_adjust = 1

        Dim math_digits_fraction As Integer
        math_digits_fraction = 1

        ' Q is rounded to one decimal for storage and display. With R1 = R2 = 10k and C1 = C2 =
        ' 0.1 µF, both ratios are 1, so Q = sqrt(1) / (1 + 1) = 0.5.
        Q = Math.Round(Math.Sqrt((C2 / C1) * (R2 / R1)) / ((C2 / C1) + 1), math_digits_fraction)
        ' Fc = 1 / (2π·sqrt(R1·R2·C1·C2)), rounded to whole hertz. For the values above, sqrt(1e-7
        ' · 1e-7 · 1e4 · 1e4) = 1e-3, giving 1000 / 2π ≈ 159 Hz.
        Fc = Math.Round(1 / (Math.Sqrt(C1 * C2 * R1 * R2) * C2_adjust * R2_adjust) / 2 / Math.PI, 0)

        Main.BCD.Amp.Active_Filters.Rumble.freq = Fc
        Main.BCD.Amp.Active_Filters.Rumble.Q = Q

        ' SK_calc receives the unrounded SI values, not the rounded Q and Fc, and runs before the
        ' plot and the product so that both use the response it computes.
        SK_calc(R1 * R2_adjust, R2 * R2_adjust, C1 * C2_adjust, C2 * C2_adjust)
        Rumble_plot()

        Update_Active_Filters()
        PictureBox1.Refresh()

    End Sub

    ''' <summary>
    ''' LPF is a shared flag read by the calls after it, so it is set before each
    ''' filter_setup/Filter_calc pair. The HPF pass, including its plot, completes before the LPF
    ''' pass reuses Coefs. Unlike the other Update_* routines, this one does not rebuild the
    ''' combined product.
    ''' </summary>
    Sub Update_HPF_LPF()
        LPF = False
        ' Val returns 0 for non-numeric text, so an unparsable cutoff is stored as 0 Hz.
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

    Sub Update_EQ()
        For i = 0 To 499
            ' The five band responses are multiplied as complex values at each of the 500 points;
            ' Filter_Mag holds the magnitude in dB (20·log10), so a band at unity contributes 0
            ' dB.
            EQ_Combined(i) = EQ_Response(0, i) * EQ_Response(1, i) * EQ_Response(2, i) * EQ_Response(3, i) * EQ_Response(4, i)
            Filter_Mag(i) = 20 * Math.Log10(Mag(EQ_Combined(i)))
        Next
        EQ_plot()
        Update_Active_Filters()
    End Sub

    ''' <summary>
    ''' For each of the five bands, the gain and frequency come from that band's text boxes and the
    ''' Q from the stored EQ settings. gain_adjust, BW_calc and EQ_calc then fill row i of
    ''' EQ_Response.
    ''' </summary>
    Sub EQ_init()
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
            ' Update_EQ sits inside the loop, so the combined EQ, its plot and the full filter
            ' product are recomputed after each band. Bands not yet reached still use their
            ' earlier rows.
            Update_EQ()
        Next
    End Sub

    Sub Update_LT()
        LT_calc()
        LT_plot()

        Update_Active_Filters()
        PictureBox2.Refresh()

    End Sub

    Sub Update_MFBP()
        Dim C1, R1, R2, R3 As Double

        C1 = Main.BCD.Amp.Active_Filters.MFBP.C / 1000000
        R1 = Main.BCD.Amp.Active_Filters.MFBP.R1
        R2 = Main.BCD.Amp.Active_Filters.MFBP.R2
        R3 = Main.BCD.Amp.Active_Filters.MFBP.R3

        Main.BCD.Amp.Active_Filters.MFBP.freq = (1 / (2 * Math.PI * C1)) * Math.Sqrt((R1 + R3) / (R1 * R2 * R3))
        Main.BCD.Amp.Active_Filters.MFBP.Q = Main.BCD.Amp.Active_Filters.MFBP.freq * Math.PI * R2 * C1
        Main.BCD.Amp.Active_Filters.MFBP.gain = R2 / (2 * R1)

        MFBP_calc(R1, R2, R3, C1)
        LT_plot()

        Update_Active_Filters()
        PictureBox2.Refresh()

    End Sub

    Sub Update_Active_Filters()
        ' Multiplies all filters together and creates amplitude response curve

        For i = 0 To 499
            ' Each point starts at complex 1, so with every filter disabled the combined curve is
            ' flat at 0 dB.
            Active_Filters(i) = toComplex(1.0, 0)

            If Main.BCD.Amp.Active_Filters.LPF.Enabled Then Active_Filters(i) *= LP_Response(i)
            If Main.BCD.Amp.Active_Filters.HPF.Enabled Then Active_Filters(i) *= HP_Response(i)
            If Main.BCD.Amp.Active_Filters.EQ.Enabled Then Active_Filters(i) *= EQ_Combined(i)
            If Main.BCD.Amp.Active_Filters.Rumble.Enabled Then Active_Filters(i) *= Rumble_Response(i)
            ' MFBP also multiplies by LT_Response, the array its path shares with LT. The handlers
            ' in this file never leave both enabled, so the array is applied only once.
            If Main.BCD.Amp.Active_Filters.LT.Enabled Then Active_Filters(i) *= LT_Response(i)
            If Main.BCD.Amp.Active_Filters.MFBP.Enabled Then Active_Filters(i) *= LT_Response(i)

            ' The complex product is also written to the main form's shared response array, which
            ' the main-form windows refreshed below are given through Main.
            Main.Arrays.Amp_EQ_response.EQ(i) = Active_Filters(i)

            Filter_sum(i) = 20 * Math.Log10(Mag(Active_Filters(i)))

        Next
        ' The complex product is also converted to dB here, and Filter_sum_chart draws those 500
        ' values.
        Filter_sum_chart()

        ' Update the plots on the main form
        If Main.BCD.Project.Program_name = Program_type.PSD_Lite Then
            ' Recalculate Crossover point chart
            If Main.PCD_window_open_flag Then Main.Recalc_Crossover.Invoke()
            ' Main-form windows are refreshed only when their open flags are set; which windows
            ' depend on the program type, PSD_Lite here and ASD or PSD below.
            If Main.Woofer_box_window_open_flag Then Main.Update_Derived_using_delegate()
        End If
        If Main.BCD.Project.Program_name = Program_type.ASD Or Main.BCD.Project.Program_name = Program_type.PSD Then
            If Main.Sys_Response_window_open_flag Then Main.System_Del.Invoke()
        End If

    End Sub

    ''' <summary>
    ''' Redraws only the rumble response, in dB against Main.Frequency, replacing the previous
    ''' points in series 0 of Amp_Chart.
    ''' </summary>
    Sub Rumble_plot()
        Amp_Chart.Series(0).Points.Clear()
        For i = 0 To 499
            Amp_Chart.Series(0).Points.AddXY(Main.Frequency(i), 20 * Math.Log10(Mag(Rumble_Response(i))))
        Next
    End Sub

End Class
