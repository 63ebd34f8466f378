' Handles the response editor's numeric entry boxes, SPL offset buttons, delay trackbar, chart
' scale buttons and accept/cancel buttons. All of them work on a 500-point local frequency
' response held in the form's fields. Amplitude and phase edits go into FRD_Ampl_local or
' FRD_Phase_local, while offset and delay edits go into the complex FRD_data_local. Each edit sets
' a changed flag and calls Update_Chart to redraw. Delay is applied as a frequency-proportional
' phase rotation exp(j·w·d/13560), either once from the stored offset or step by step from the
' trackbar. Accept writes the local complex data back to the driver's no-offset store and then
' recomputes the offset response and its phase, while Cancel rebuilds the local arrays from that
' store and zeroes every delay and offset value.
Imports System.Math

Imports ComplexMath
Imports ComplexArrayMath

Partial Public Class Response_Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Smoothing choices, with integer values 0 to 2 in declared order.
    ''' </summary>
    Enum Smooth_type
        None = 0
        Average = 1
        Hann3 = 2
    End Enum
    ''' <summary>
    ''' Interpolation choices, with integer values 0 to 2 in declared order.
    ''' </summary>
    Enum interp_type
        None = 0
        Linear = 1
        Cubic = 2
    End Enum
    ''' <summary>
    ''' Selectable cepstrum stages, numbered 0 to 5 in declared order because no values are given.
    ''' </summary>
    Enum Cepstrum_Plot
        Resample
        Log
        IFFT
        Fold
        FFT
        Exp
    End Enum


#Region "Frequencies and Datapoints"
    ''' <summary>
    ''' Writes the fourth visible point's amplitude (Window_start + 3) from the box. The Focused
    ''' guard means text set by Display_Data_Table while the box lacks focus is shown but never
    ''' written back. Val returns 0 for non-numeric text, so zero, negative and unreadable entries
    ''' all turn the box yellow and leave the data unchanged.
    ''' </summary>
    Private Sub A4_TextBox_TextChanged(sender As Object, e As EventArgs) Handles A4_TextBox.TextChanged
        If A4_TextBox.Focused Then
            If Val(A4_TextBox.Text) > 0 Then
                A4_TextBox.BackColor = Color.White
                FRD_Ampl_local(Window_start + 3) = Val(A4_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                ' Puts focus back on the box after the redraw so further typing still passes the
                ' Focused guard.
                A4_TextBox.Focus()
            Else
                A4_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps the amplitude by 0.1 per wheel notch. Stepping down only happens while the value is
    ''' above 0.1, so for example 0.15 goes to 0.05 and then stays. The new text raises TextChanged,
    ''' which writes it through only if the box has focus.
    ''' </summary>
    Private Sub A4_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles A4_TextBox.MouseWheel
        If e.Delta > 0 Then
            A4_TextBox.Text = Str(Val(A4_TextBox.Text) + 0.1)
        Else
            If Val(A4_TextBox.Text) > 0.1 Then
                A4_TextBox.Text = Str(Val(A4_TextBox.Text) - 0.1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as the fourth-point handler, but for the fifth visible point (Window_start + 4).
    ''' </summary>
    Private Sub A5_TextBox_TextChanged(sender As Object, e As EventArgs) Handles A5_TextBox.TextChanged
        If A5_TextBox.Focused Then
            If Val(A5_TextBox.Text) > 0 Then
                A5_TextBox.BackColor = Color.White
                FRD_Ampl_local(Window_start + 4) = Val(A5_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                A5_TextBox.Focus()
            Else
                A5_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wheel stepping for the fifth amplitude box, with the same 0.1 step and the same lower limit
    ''' as the fourth box.
    ''' </summary>
    Private Sub A5_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles A5_TextBox.MouseWheel
        If e.Delta > 0 Then
            A5_TextBox.Text = Str(Val(A5_TextBox.Text) + 0.1)
        Else
            If Val(A5_TextBox.Text) > 0.1 Then
                A5_TextBox.Text = Str(Val(A5_TextBox.Text) - 0.1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the first visible point's wrapped phase (column 0) in degrees. Unlike the amplitude
    ''' boxes, IsNumeric is the test here, so zero and negative phases are accepted.
    ''' </summary>
    Private Sub P1_TextBox_TextChanged(sender As Object, e As EventArgs) Handles P1_TextBox.TextChanged
        If P1_TextBox.Focused Then
            If IsNumeric(P1_TextBox.Text) Then
                P1_TextBox.BackColor = Color.White
                FRD_Phase_local(Window_start, 0) = Val(P1_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                P1_TextBox.Focus()
            Else
                P1_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Steps the phase by 1 degree per notch. Stepping down only happens while the value is above
    ''' 1, so a box at 1 or below, including any negative phase, is not lowered by the wheel.
    ''' </summary>
    Private Sub P1_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles P1_TextBox.MouseWheel
        If e.Delta > 0 Then
            P1_TextBox.Text = Str(Val(P1_TextBox.Text) + 1)
        Else
            If Val(P1_TextBox.Text) > 1 Then
                P1_TextBox.Text = Str(Val(P1_TextBox.Text) - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Phase entry for the second visible point (Window_start + 1), with the same rules as the
    ''' first.
    ''' </summary>
    Private Sub P2_TextBox_TextChanged(sender As Object, e As EventArgs) Handles P2_TextBox.TextChanged
        If P2_TextBox.Focused Then
            If IsNumeric(P2_TextBox.Text) Then
                P2_TextBox.BackColor = Color.White
                FRD_Phase_local(Window_start + 1, 0) = Val(P2_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                P2_TextBox.Focus()
            Else
                P2_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wheel stepping for the second phase box: 1 degree per notch, and down only while the value
    ''' is above 1.
    ''' </summary>
    Private Sub P2_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles P2_TextBox.MouseWheel
        If e.Delta > 0 Then
            P2_TextBox.Text = Str(Val(P2_TextBox.Text) + 1)
        Else
            If Val(P2_TextBox.Text) > 1 Then
                P2_TextBox.Text = Str(Val(P2_TextBox.Text) - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Phase entry for the third visible point (Window_start + 2).
    ''' </summary>
    Private Sub P3_TextBox_TextChanged(sender As Object, e As EventArgs) Handles P3_TextBox.TextChanged
        If P3_TextBox.Focused Then
            If IsNumeric(P3_TextBox.Text) Then
                P3_TextBox.BackColor = Color.White
                FRD_Phase_local(Window_start + 2, 0) = Val(P3_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                P3_TextBox.Focus()
            Else
                P3_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wheel stepping for the third phase box, with the same rules as the other phase boxes.
    ''' </summary>
    Private Sub P3_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles P3_TextBox.MouseWheel
        If e.Delta > 0 Then
            P3_TextBox.Text = Str(Val(P3_TextBox.Text) + 1)
        Else
            If Val(P3_TextBox.Text) > 1 Then
                P3_TextBox.Text = Str(Val(P3_TextBox.Text) - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Phase entry for the fourth visible point (Window_start + 3).
    ''' </summary>
    Private Sub P4_TextBox_TextChanged(sender As Object, e As EventArgs) Handles P4_TextBox.TextChanged
        If P4_TextBox.Focused Then
            If IsNumeric(P4_TextBox.Text) Then
                P4_TextBox.BackColor = Color.White
                FRD_Phase_local(Window_start + 3, 0) = Val(P4_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                P4_TextBox.Focus()
            Else
                P4_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wheel stepping for the fourth phase box.
    ''' </summary>
    Private Sub P4_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles P4_TextBox.MouseWheel
        If e.Delta > 0 Then
            P4_TextBox.Text = Str(Val(P4_TextBox.Text) + 1)
        Else
            If Val(P4_TextBox.Text) > 1 Then
                P4_TextBox.Text = Str(Val(P4_TextBox.Text) - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Phase entry for the fifth visible point (Window_start + 4).
    ''' </summary>
    Private Sub P5_TextBox_TextChanged(sender As Object, e As EventArgs) Handles P5_TextBox.TextChanged
        If P5_TextBox.Focused Then
            If IsNumeric(P5_TextBox.Text) Then
                P5_TextBox.BackColor = Color.White
                FRD_Phase_local(Window_start + 4, 0) = Val(P5_TextBox.Text)
                FRD_local_vector_changed_flag = True
                Update_Chart()
                P5_TextBox.Focus()
            Else
                P5_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' Wheel stepping for the fifth phase box.
    ''' </summary>
    Private Sub P5_MousewheelChanged(sender As Object, e As MouseEventArgs) Handles P5_TextBox.MouseWheel
        If e.Delta > 0 Then
            P5_TextBox.Text = Str(Val(P5_TextBox.Text) + 1)
        Else
            If Val(P5_TextBox.Text) > 1 Then
                P5_TextBox.Text = Str(Val(P5_TextBox.Text) - 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the 5×3 table of frequency, amplitude and wrapped phase for the five points starting
    ''' at index start. The caller must keep start + 4 within the 500-point arrays.
    ''' </summary>
    Public Sub Display_Data_Table(start As Object)
        Dim Frequency_table(4) As Double
        Dim SPL_table(4) As Double
        Dim phase_table(4) As Double

        For i = 0 To 4
            ' Frequencies up to 1000 keep one decimal and higher ones are whole numbers, so 456.78
            ' shows as 456.8 and 1234.56 shows as 1235.
            If Main.Frequency(start + i) <= 1000 Then
                Frequency_table(i) = Math.Round(Main.Frequency(start + i), 1)
            Else
                Frequency_table(i) = Math.Round(Main.Frequency(start + i))
            End If
            SPL_table(i) = Math.Round(FRD_Ampl_local(start + i), 1)
            ' The table shows column 0, the wrapped phase, not the unwrapped column 1.
            phase_table(i) = Math.Round(FRD_Phase_local(start + i, 0), 1)
        Next
        F1_TextBox.Text = Str(Frequency_table(0))
        F2_TextBox.Text = Str(Frequency_table(1))
        F3_TextBox.Text = Str(Frequency_table(2))
        F4_TextBox.Text = Str(Frequency_table(3))
        F5_TextBox.Text = Str(Frequency_table(4))

        A1_TextBox.Text = Str(SPL_table(0))
        A2_TextBox.Text = Str(SPL_table(1))
        A3_TextBox.Text = Str(SPL_table(2))
        A4_TextBox.Text = Str(SPL_table(3))
        A5_TextBox.Text = Str(SPL_table(4))

        P1_TextBox.Text = Str(phase_table(0))
        P2_TextBox.Text = Str(phase_table(1))
        P3_TextBox.Text = Str(phase_table(2))
        P4_TextBox.Text = Str(phase_table(3))
        P5_TextBox.Text = Str(phase_table(4))

    End Sub
#End Region 'Frequencies

#Region "SPL_Offset"

    ''' <summary>
    ''' Each offset button acts only when it has focus, which a user click gives it. Fast buttons
    ''' step by 5 and slow buttons step by 1.
    ''' </summary>
    Private Sub Offset_Fast_up_Button_Click(sender As Object, e As EventArgs) Handles Offset_Fast_up_Button.Click
        If Offset_Fast_up_Button.Focused Then
            Adjust_SPL(5)
        End If
    End Sub
    Private Sub Offset_Slow_up_Button_Click(sender As Object, e As EventArgs) Handles Offset_Slow_up_Button.Click
        If Offset_Slow_up_Button.Focused Then
            Adjust_SPL(1)
        End If
    End Sub
    Private Sub Offset_Slow_down_Button_Click(sender As Object, e As EventArgs) Handles Offset_Slow_down_Button.Click
        If Offset_Slow_down_Button.Focused Then
            Adjust_SPL(-1)
        End If
    End Sub
    Private Sub Offset_Fast_down_Button_Click(sender As Object, e As EventArgs) Handles Offset_Fast_down_Button.Click
        If Offset_Fast_down_Button.Focused Then
            Adjust_SPL(-5)
        End If
    End Sub
    ''' <summary>
    ''' Adds offset to every one of the 500 amplitude points and to the running SPL_offset total, so
    ''' +5 followed by -1 leaves the display at 4. The data table is refreshed so the visible boxes
    ''' show the shifted values.
    ''' </summary>
    Public Sub Adjust_SPL(offset As Object)
        SPL_offset += offset
        SPL_offset_textbox.Text = Str(SPL_offset)
        For i = 0 To 499   'add offset to original data
            FRD_Ampl_local(i) += offset
        Next
        FRD_local_vector_changed_flag = True
        Update_Chart()
        Display_Data_Table(Window_start)
    End Sub

#End Region 'Offset

#Region "Offset_applied_CHeckbox"
    ''' <summary>
    ''' Swaps the local complex response between the driver's with-offset and no-offset versions,
    ''' and records the choice in that driver's min_phase flag. A driver_index outside 0 to 2 still
    ''' swaps the data but sets no flag.
    ''' </summary>
    Private Sub Offset_applied_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Offset_applied_CheckBox.CheckedChanged
        If Offset_applied_CheckBox.Focused Then
            If Offset_applied_CheckBox.Checked Then  'offset is applied
                Select Case Select_drivers.driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.min_phase = True
                    Case 1
                        Main.BCD.Spkr.driver2.min_phase = True
                    Case 2
                        Main.BCD.Spkr.driver3.min_phase = True
                End Select
                For i = 0 To 499
                    FRD_data_local(i) = Main.Arrays.Driver_response.With_offset(Select_drivers.driver_index, i)
                Next
                FRD_local_complex_changed_flag = True
                ' With the offset applied, the running delay total starts from the offset value
                ' shown in Offset_Text.
                Total_added_delay_textbox.Text = Str(Math.Round(Val(Offset_Text.Text), 2))
                Total_delay = Val(Offset_Text.Text)
            Else                                        'Offset is removed
                Select Case Select_drivers.driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.min_phase = False
                    Case 1
                        Main.BCD.Spkr.driver2.min_phase = False
                    Case 2
                        Main.BCD.Spkr.driver3.min_phase = False
                End Select
                For i = 0 To 499
                    FRD_data_local(i) = Main.Arrays.Driver_response.SPL_complex_no_offset(Select_drivers.driver_index, i)
                Next
                FRD_local_complex_changed_flag = True
                Total_delay = 0.0
                Total_added_delay_textbox.Text = Str(0)
            End If
            ' Zeroing the trackbar bookkeeping here means the next Scroll event measures its step
            ' from 0. Setting Delay_TrackBar.Value in code does not raise Scroll, so no extra
            ' rotation is applied.
            Added_Delay = 0.0
            Previous_delay = 0.0

            Delay_TrackBar.Value = 0
            Update_Chart()

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the with-offset response as no-offset × exp(j·(w·offset/13560 + polarity)), so
    ''' polarity is added in radians. A polarity of π multiplies every point by -1. Both the
    ''' with-offset and the with-AC-offset arrays receive the same result.
    ''' </summary>
    Sub Offset_and_Polarity(driver_index As Object, offset As Object, polarity As Object)
        Dim offset_component As Complex
        Dim w As Double
        For i = 0 To 499
            w = Main.Frequency(i) * 2 * Math.PI
            offset_component = (ComplexMath.Exp(toComplex(0, (((w * offset) / 13560) + polarity))))
            Main.Arrays.Driver_response.With_offset(driver_index, i) = _
              Main.Arrays.Driver_response.SPL_complex_no_offset(driver_index, i) * offset_component
            Main.Arrays.Driver_response.With_AC_offset(driver_index, i) = Main.Arrays.Driver_response.With_offset(driver_index, i)
        Next i
    End Sub
    ''' <summary>
    ''' Takes the offset for the selected driver from Phase.Min_Phase, stores it as that driver's
    ''' measurement_distance and shows it to one decimal. It then rebuilds the with-offset response
    ''' from the no-offset data and stores its wrapped phase and unwrapped phase in driver_data rows
    ''' 3 and 4.
    ''' </summary>
    Sub calc_min_delay()
        Dim Ph As Complex
        Dim w As Double
        Dim phase_values(499) As Double

        offset_in_inches = Phase.Min_Phase(Select_drivers.driver_index)
        Select Case Select_drivers.driver_index
            Case 0
                Main.BCD.Spkr.driver1.measurement_distance = offset_in_inches
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver1.measurement_distance, 1))
            Case 1
                Main.BCD.Spkr.driver2.measurement_distance = offset_in_inches
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver2.measurement_distance, 1))
            Case 2
                Main.BCD.Spkr.driver3.measurement_distance = offset_in_inches
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver3.measurement_distance, 1))
        End Select

        For i = 0 To 499   'add offset to original data
            w = Main.Frequency(i) * 2 * Math.PI
            ' offset_in_inches and calc_offset are form fields shared with the delay trackbar, not
            ' locals. Worked example: at 1000 Hz w is 6283.19, so an offset of 2 rotates the phase
            ' by 6283.19·2/13560 ≈ 0.927 rad ≈ 53.1°.
            calc_offset = (ComplexMath.Exp(toComplex(0, ((w * offset_in_inches) / 13560))))
            Main.Arrays.Driver_response.With_offset(Select_drivers.driver_index, i) = _
                    Main.Arrays.Driver_response.SPL_complex_no_offset(Select_drivers.driver_index, i) * calc_offset
            Main.Arrays.Driver_response.With_AC_offset(Select_drivers.driver_index, i) = Main.Arrays.Driver_response.With_offset(Select_drivers.driver_index, i)
        Next i
        'now that the response with offset is calculated, we'll prepare the phase response for phase unwrapping
        For i = 0 To 499
            Ph = Main.Arrays.Driver_response.With_offset(Select_drivers.driver_index, i)
            ' Atan2 gives the angle in the range -π to π, so this row holds phase wrapped to
            ' ±180°.
            Main.driver_data(Select_drivers.driver_index, 3, i) = (180 / Pi) * (Math.Atan2(Ph.Im, Ph.Re)) 'response phase degrees
            phase_values(i) = Main.driver_data(Select_drivers.driver_index, 3, i)
        Next i
        ' Only the unwrapped copy in row 4 changes. Row 3 keeps the wrapped values.
        phase_values = Phase.Phase_unwrap(phase_values)
        For i = 0 To 499
            Main.driver_data(Select_drivers.driver_index, 4, i) = phase_values(i)
        Next i
    End Sub

#End Region 'Offset_applied
#Region "Phase_unwrap"
    ''' <summary>
    ''' Derives the unwrapped phase column (1) from the wrapped column (0) of the local response. It
    ''' must be run again after column 0 changes for column 1 to stay in step.
    ''' </summary>
    Public Sub Unwrap_FRD()
        Dim phase_values(499) As Double
        For i = 0 To 499
            phase_values(i) = FRD_Phase_local(i, 0)
        Next
        phase_values = Phase.Phase_unwrap(phase_values)
        For i = 0 To 499
            FRD_Phase_local(i, 1) = phase_values(i)
        Next
    End Sub
#End Region 'Unwrap

#Region "Delay_TrackBar"
    ''' <summary>
    ''' Each trackbar tick is half a unit of delay. Only the change since the last scroll is
    ''' applied, because FRD_data_local already holds the earlier rotations. Moving from 0 to 3
    ''' ticks adds 1.5, and then moving back to 1 tick adds -1.0, so Total_delay changes by +1.5 and
    ''' then -1.0.
    ''' </summary>
    Private Sub Delay_TrackBar_Scroll(sender As Object, e As EventArgs) Handles Delay_TrackBar.Scroll
        Trackbar_Delay = Delay_TrackBar.Value / 2
        Added_Delay = Trackbar_Delay - Previous_delay
        Previous_delay = Trackbar_Delay
        Total_delay += Added_Delay
        Total_added_delay_textbox.Text = Str(Math.Round(Total_delay, 2))
        offset_in_inches = Added_Delay
        For i = 0 To 499   'add offset to original data
            calc_offset = (ComplexMath.Exp(toComplex(0, ((Main.Frequency(i) * 2 * Math.PI * (offset_in_inches) / 13560)))))
            ' Rotations multiply together, so the net phase shift equals that of the summed delay.
            FRD_data_local(i) = FRD_data_local(i) * calc_offset
        Next i
        FRD_local_complex_changed_flag = True
        Update_Chart()
    End Sub
#End Region 'Delay

#Region "Range_controls"
    ''' <summary>
    ''' The five scale buttons are made mutually exclusive by hand on Click, so exactly one is
    ''' checked before the chart is redrawn with that range.
    ''' </summary>
    Private Sub Driver1_ScaleButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RE_ScaleButton2.Click
        RE_ScaleButton2.Checked = True
        RE_ScaleButton1.Checked = False
        RE_ScaleButton0.Checked = False
        RE_ScaleButton_Lo.Checked = False
        RE_ScaleButton_Very_Lo.Checked = False
        Update_Chart()
    End Sub
    Private Sub RE_ScaleButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RE_ScaleButton1.Click
        RE_ScaleButton2.Checked = False
        RE_ScaleButton1.Checked = True
        RE_ScaleButton0.Checked = False
        RE_ScaleButton_Lo.Checked = False
        RE_ScaleButton_Very_Lo.Checked = False
        Update_Chart()
    End Sub
    Private Sub RE_ScaleButton0_CheckedChanged(sender As Object, e As EventArgs) Handles RE_ScaleButton0.Click
        RE_ScaleButton2.Checked = False
        RE_ScaleButton1.Checked = False
        RE_ScaleButton0.Checked = True
        RE_ScaleButton_Lo.Checked = False
        RE_ScaleButton_Very_Lo.Checked = False
        Update_Chart()
    End Sub
    Private Sub RE_ScaleButton_Lo_CheckedChanged(sender As Object, e As EventArgs) Handles RE_ScaleButton_Lo.Click
        RE_ScaleButton2.Checked = False
        RE_ScaleButton1.Checked = False
        RE_ScaleButton0.Checked = False
        RE_ScaleButton_Lo.Checked = True
        RE_ScaleButton_Very_Lo.Checked = False
        Update_Chart()
    End Sub
    Private Sub RE_ScaleButton_Very_Lo_CheckedChanged(sender As Object, e As EventArgs) Handles RE_ScaleButton_Very_Lo.Click
        RE_ScaleButton2.Checked = False
        RE_ScaleButton1.Checked = False
        RE_ScaleButton0.Checked = False
        RE_ScaleButton_Lo.Checked = False
        RE_ScaleButton_Very_Lo.Checked = True
        Update_Chart()
    End Sub
#End Region 'Range_scaling

#Region "Cepstrum_dialogue_box"
    ''' <summary>
    ''' Opens the cepstrum settings dialog modally, so the editor waits until it closes.
    ''' </summary>
    Private Sub CepstrumRangeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CepstrumRangeToolStripMenuItem.Click

        Dim Cepstrum_dialogue_box As New Cepstrum_dialogue()
        Cepstrum_dialogue_box.ShowDialog()
    End Sub
#End Region

#Region "Buttons_Cancel_Accept_changes"
    ''' <summary>
    ''' Throws away all local edits by rebuilding the amplitude in dB (20·log10|H|) and the wrapped
    ''' and unwrapped phase from the stored no-offset data. A zero-magnitude point gives an
    ''' amplitude of negative infinity.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        For i = 0 To 499
            FRD_data_local(i) = Main.Arrays.Driver_response.SPL_complex_no_offset(Select_drivers.driver_index, i)
            FRD_Ampl_local(i) = 20 * Math.Log10(ComplexMath.Mag(FRD_data_local(i)))
            FRD_Phase_local(i, 0) = (180 / Math.PI) * Math.Atan2(FRD_data_local(i).Im, FRD_data_local(i).Re)
        Next
        Unwrap_FRD()
        Select_drivers.Accept_RE_changes = False
        ' The checkbox handler is focus-guarded, so unchecking it here only changes the box and
        ' does not reload data a second time.
        Offset_applied_CheckBox.Checked = False
        Total_delay = 0.0
        Total_added_delay_textbox.Text = Str(0)
        Added_Delay = 0.0
        Previous_delay = 0.0

        Delay_TrackBar.Value = 0
        Update_Chart()
        ' SPL_offset is cleared after the redraw, and only the offset text box shows the change at
        ' this point.
        Response_Editor.SPL_offset = 0
        SPL_offset_textbox.Text = Str(Response_Editor.SPL_offset)
    End Sub
    ''' <summary>
    ''' The local complex data must be stored before calc_min_delay runs, because calc_min_delay
    ''' reads SPL_complex_no_offset to rebuild the offset response and the driver_data phase rows.
    ''' </summary>
    Private Sub Accept_Changes_Button_Click(sender As Object, e As EventArgs) Handles Accept_Changes_Button.Click
        For i = 0 To 499
            Main.Arrays.Driver_response.SPL_complex_no_offset(Select_drivers.driver_index, i) = FRD_data_local(i)
        Next
        calc_min_delay()
        Select_drivers.Accept_RE_changes = True
    End Sub
#End Region

#Region "Unwrap_checkbox"
    ''' <summary>
    ''' Sets the flag that tells Update_Chart whether to plot the wrapped or the unwrapped phase
    ''' column. This handler has no focus guard, so setting the checkbox in code also redraws the
    ''' chart.
    ''' </summary>
    Private Sub Unwrap_phase_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles Unwrap_phase_checkbox.CheckedChanged
        If Unwrap_phase_checkbox.Checked Then
            Response_Editor.Phase_unwrapped = True
        Else
            Response_Editor.Phase_unwrapped = False
        End If
        Update_Chart()
    End Sub
#End Region

#Region "Manual"
    ''' <summary>
    ''' Opens the online help page in a separate, non-modal browser window.
    ''' </summary>
    Private Sub UserManualResponseEditorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserManualResponseEditorToolStripMenuItem.Click
        Dim Web_browser1 As New Web_browser
        Web_browser1.Show()
        Web_browser1.WebBrowser1.Navigate("http://www.vendor.example/Software/Online_help/Shared/Response_editor.htm")
    End Sub
#End Region

End Class
