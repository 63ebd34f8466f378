' Plots a driver's spliced and measured SPL curves in a picture box and lets the user edit the
' splice frequency and level. They can drag a marker, type into textboxes or step the mouse wheel
' through preset values. The handlers share form-level state: Splice_freq_index (the splice's
' pixel column), Horiz_scalefactor (samples per pixel, set only during paint) and the mouse_over_*
' flags, which hover sets and both drag and paint read. A frequency change calls
' Update_Splice_estimate, which averages the data around the splice and rebuilds the spliced array
' through Splice. Refresh then repaints the box from that array.
Imports System.Drawing.Drawing2D
Imports System.Math


Partial Public Class Box_model
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Redraws Mid1_Splicebox on every Refresh, and rebuilds the spliced array first so the curve
    ''' reflects the current frequency, offset and Spliced flag.
    ''' </summary>
    Private Sub Mid1_Splicebox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Mid1_Splicebox.Paint

        Dim g As Graphics = e.Graphics
        Dim i As Integer
        Dim y1 As Integer
        Dim x1 As Integer

        Splice(Selected_Driver) 'compile the spliced array to enable display of the passband

        ' The range covers both the spliced and the measured curve, so both share one vertical
        ' scale; the minimum starts at 10000 so the first sample replaces it.
        SPL_max = 0
        SPL_min = 10000
        For i = 0 To 499
            If Spliced_SPL(Selected_Driver, i) > SPL_max Then SPL_max = Spliced_SPL(Selected_Driver, i)
            If driver_data(Selected_Driver, measure_type.spl, i) > SPL_max Then SPL_max = driver_data(Selected_Driver, measure_type.spl, i)
            If Spliced_SPL(Selected_Driver, i) < SPL_min Then SPL_min = Spliced_SPL(Selected_Driver, i)
            If driver_data(Selected_Driver, measure_type.spl, i) < SPL_min Then SPL_min = driver_data(Selected_Driver, measure_type.spl, i)
        Next

        ' trap for divide by zero in display linearity
        If SPL_max = SPL_min Then SPL_min = SPL_max / 2
        ' Example: a flat 80 dB curve gives max = min = 80, so min becomes 40. An all-zero curve
        ' still leaves max = min = 0 after halving, so max becomes 1.
        If SPL_max = SPL_min Then SPL_max = SPL_min + 1

        ' Pixels per dB, so the span from SPL_min to SPL_max fills the box height.
        Vert_scalefactor = (Mid1_Splicebox.Height) / (SPL_max - SPL_min)
        ' Samples per pixel: the 500-sample arrays in a 250-pixel-wide box give 2, so column j
        ' reads sample Round(j * 2).
        Horiz_scalefactor = 500 / Mid1_Splicebox.Width

        ' Example: if the splice frequency is sample 200 and the scale factor is 2, the marker
        ' sits at column 100.
        Splice_freq_index = get_splice_index_from_freq(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) / Horiz_scalefactor ' calculate the screen index for the splice freq

        'plot woofer data first
        If BCD.Spkr.driver2.TS_Parameters.Spliced Then ' spliced up to the splice point and raw for the rest of the data
            ' When splicing is on, the spliced curve is drawn only up to the splice column and the
            ' measured curve takes over from there.
            x1 = Math.Round(get_splice_index_from_freq(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) / Horiz_scalefactor)
        Else
            ' Without a splice, the spliced curve runs across the full width and the measured
            ' curve is drawn afterwards from column 0.
            x1 = Mid1_Splicebox.Width - 1
        End If

        'woofer draw first
        P1 = New Point(0, Mid1_Splicebox.Height - (((Spliced_SPL(Selected_Driver, 0)) - SPL_min) * Vert_scalefactor - 20))
        For j As Integer = 1 To x1 ' base the drawing on the point of departure of the measured data and the spliced data

            ' Converts the pixel column back to a sample index; the largest column is Width - 1,
            ' which keeps Round(j * 500 / Width) at or below 500.
            i = Math.Round(j * Horiz_scalefactor)
            ' SPL_max maps to y = 20, and every point is shifted 20 pixels down from a plain
            ' height-minus-value mapping.
            y1 = Mid1_Splicebox.Height - (((Spliced_SPL(Selected_Driver, i)) - SPL_min) * Vert_scalefactor - 20)
            P2 = New Point(j, y1)

            ' The highlight covers only the part left of the marker, matching the region where a
            ' drag changes the level rather than the frequency.
            If mouse_over_Mid1_ampl And j < Splice_freq_index - 2 Then
                pen = Woofer_SPL_highlight_pen
            Else
                pen = Woofer_SPL_normal_pen
            End If
            g.DrawLine(pen, P1, P2)
            P1 = P2
        Next

        If Not BCD.Spkr.driver2.TS_Parameters.Spliced Then x1 = 0  'revert back to start of woofer drawing if no splice is active i.e. un-spliced

        'Now draw the midrange
        i = Math.Round(x1 * Horiz_scalefactor)
        ' The measured curve starts at the column where the spliced curve stopped, so the two join
        ' without a gap at the splice point.
        P1 = New Point(x1, Mid1_Splicebox.Height - (((driver_data(Selected_Driver, measure_type.spl, i)) - SPL_min) * Vert_scalefactor - 20))
        For j As Integer = x1 + 1 To Mid1_Splicebox.Width - 1 'start next sample beyond splice freq on woofer graph and draw out to the frequency corresponding to switch off

            i = Math.Round(j * Horiz_scalefactor)
            y1 = Mid1_Splicebox.Height - (((driver_data(Selected_Driver, measure_type.spl, i)) - SPL_min) * Vert_scalefactor - 20)
            P2 = New Point(j, y1)
            g.DrawLine(Pens.Blue, P1, P2)
            P1 = P2
        Next

        ' draw a square around the splice frequency
        Splice_box_left = Splice_freq_index - 2 'square bracketing the point selected
        Splice_box_right = Splice_freq_index + 2

        ' The marker is 5 pixels wide (index - 2 to index + 2) and full height. This is the same
        ' band the MouseMove handlers test for a drag grab.
        If mouse_over_splice_box Then
            pen = Splice_box_highlight_pen
        Else
            pen = Splice_box_normal_pen
        End If

        g.DrawLine(pen, Splice_box_left, 0, Splice_box_right, 0) 'top bar
        g.DrawLine(pen, Splice_box_left, 0, Splice_box_left, Mid1_Splicebox.Height - 1) 'left bar
        g.DrawLine(pen, Splice_box_left, Mid1_Splicebox.Height - 1, Splice_box_right, Mid1_Splicebox.Height - 1) 'bottom bar
        g.DrawLine(pen, Splice_box_right, 0, Splice_box_right, Mid1_Splicebox.Height - 1) 'right bar
    End Sub

    ''' <summary>
    ''' Hover and drag handler for the woofer box; it writes to driver1, while the Mid1 box writes
    ''' to driver2.
    ''' </summary>
    Private Sub Woofer_Splicewindow_mouseover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Woofer_Splicebox.MouseMove

        ' The flags are updated only while no button is pressed. During a drag they keep the value
        ' from the moment the button went down, so the drag keeps acting on the marker or the
        ' level even if the cursor leaves that band.
        If e.Button = MouseButtons.None Then

            If ((e.X >= Splice_freq_index - 2) And (e.X <= Splice_freq_index + 2)) Then
                mouse_over_splice_box = True
            Else
                mouse_over_splice_box = False
            End If

            ' This test and the marker test cannot both be true, so a drag changes either the
            ' frequency or the level, never both. A cursor right of the marker sets neither flag,
            ' and dragging there does nothing.
            If (e.X < (Splice_freq_index - 2)) Then
                mouse_over_woofer_ampl = True
            Else
                mouse_over_woofer_ampl = False
            End If

            ' Repaints so the highlight pens follow the cursor.
            Woofer_Splicebox.Refresh()

        ElseIf e.Button = MouseButtons.Left Then

            If mouse_over_splice_box Then
                If (e.X < 2) Then Exit Sub ' limit input at the low frequency end.
                ' Keeps the mapped sample index below 500. In a 250-pixel box with scale factor 2,
                ' x = 249 (sample 498) is accepted and x = 250 is ignored.
                If (e.X * Horiz_scalefactor >= 500) Then Exit Sub

                ' The marker follows the cursor column directly, and the frequency is derived from
                ' it rather than the other way round.
                Splice_freq_index = e.X
                BCD.Spkr.driver1.TS_Parameters.Splice_Freq = get_splice_freq_from_index(Splice_freq_index)
                Woofer_splice_freq_textbox.Text = Str(Math.Round(BCD.Spkr.driver1.TS_Parameters.Splice_Freq))
                Update_Splice_estimate()
                Woofer_Splicebox.Refresh()

            End If

            If mouse_over_woofer_ampl Then
                ' The cursor's vertical position sets the added offset, rounded to 0.1 for
                ' display.
                BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added = get_splice_offset_from_index(e.Y)
                Woofer_splice_offset_textbox.Text = Str(Math.Round(BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added, 1))
                Woofer_Splicebox.Refresh()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same hover and drag logic as the woofer box, but it writes driver2's splice parameters and
    ''' the Mid1 textboxes.
    ''' </summary>
    Private Sub Mid1_Splicewindow_mouseover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mid1_Splicebox.MouseMove

        If e.Button = MouseButtons.None Then

            If ((e.X >= Splice_freq_index - 2) And (e.X <= Splice_freq_index + 2)) Then
                mouse_over_splice_box = True
            Else
                mouse_over_splice_box = False
            End If

            If (e.X < (Splice_freq_index - 2)) Then
                mouse_over_Mid1_ampl = True
            Else
                mouse_over_Mid1_ampl = False
            End If

            Mid1_Splicebox.Refresh()

        ElseIf e.Button = MouseButtons.Left Then

            If mouse_over_splice_box Then
                If (e.X < 2) Then Exit Sub ' limit input at the low frequency end.
                If (e.X * Horiz_scalefactor >= 500) Then Exit Sub

                Splice_freq_index = e.X
                BCD.Spkr.driver2.TS_Parameters.Splice_Freq = get_splice_freq_from_index(Splice_freq_index)
                Mid1_splice_freq_textbox.Text = Str(Math.Round(BCD.Spkr.driver2.TS_Parameters.Splice_Freq))
                Update_Splice_estimate()
                Mid1_Splicebox.Refresh()

            End If


            If mouse_over_Mid1_ampl Then
                BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added = get_splice_offset_from_index(e.Y)
                Mid1_splice_offset_textbox.Text = Str(Math.Round(BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added, 1))
                Mid1_Splicebox.Refresh()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles splicing for driver1; the repaint switches the woofer plot between the spliced and
    ''' raw curves.
    ''' </summary>
    Private Sub Woofer_Splice_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Splice_CheckBox.CheckedChanged

        If Woofer_Splice_CheckBox.Checked Then
            BCD.Spkr.driver1.TS_Parameters.Spliced = True
        Else
            BCD.Spkr.driver1.TS_Parameters.Spliced = False
        End If

        Woofer_Splicebox.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles splicing for driver2. Mid1_Splicebox_Paint reads this flag to decide where the
    ''' spliced curve ends and the measured curve starts.
    ''' </summary>
    Private Sub Midrange_Splice_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_Splice_CheckBox.CheckedChanged

        If Mid1_Splice_CheckBox.Checked Then
            BCD.Spkr.driver2.TS_Parameters.Spliced = True
        Else
            BCD.Spkr.driver2.TS_Parameters.Spliced = False
        End If

        Mid1_Splicebox.Refresh()

    End Sub

    Private Sub Woofer_splice_freq_textbox_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Woofer_splice_freq_textbox.TextChanged
        ' Code that sets Text (a drag or a wheel step) leaves the textbox unfocused, so it does
        ' not feed the value back into the parameters or rerun the estimate.
        If Woofer_splice_freq_textbox.Focused Then ' this enables the change to only happen when Woofer_splice_freq_textbox has focus and is in response to the user actually changing the value
            ' An empty box gives Val = 0, which fails this test, so clearing the text restores the
            ' stored frequency at once.
            If (Val(Woofer_splice_freq_textbox.Text) > 0) And (Val(Woofer_splice_freq_textbox.Text) < 10000) Then
                ' Values from 0 to 11 are kept out of the parameters and only turn the box the
                ' error colour until the user types a value of at least 11.
                If Val(Woofer_splice_freq_textbox.Text) >= 11 Then
                    BCD.Spkr.driver1.TS_Parameters.Splice_Freq = Val(Woofer_splice_freq_textbox.Text)
                    Woofer_splice_freq_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
                    Update_Splice_estimate()
                    Woofer_Splicebox.Refresh()
                    Woofer_splice_freq_textbox.Focus()
                Else
                    Woofer_splice_freq_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
                End If
            Else
                ' Setting Text here raises TextChanged again while the box is focused; the
                ' restored value passes the range test and is stored back.
                Woofer_splice_freq_textbox.Text = CStr(Math.Round(BCD.Spkr.driver1.TS_Parameters.Splice_Freq, 1))
                Woofer_splice_freq_textbox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps the woofer splice frequency to the neighbouring preset. Str puts a leading space
    ''' before non-negative numbers.
    ''' </summary>
    Private Sub Woofer_splice_freq_textbox_Mousewheel(sender As Object, e As MouseEventArgs) Handles Woofer_splice_freq_textbox.MouseWheel
        BCD.Spkr.driver1.TS_Parameters.Splice_Freq = Get_next_value(e.Delta, "F", BCD.Spkr.driver1.TS_Parameters.Splice_Freq)
        Woofer_splice_freq_textbox.Text = Str(BCD.Spkr.driver1.TS_Parameters.Splice_Freq)
        ' Recomputes the marker column with the scale factor from the last paint; the stored
        ' frequency changes even though no repaint is requested here.
        Splice_freq_index = get_splice_index_from_freq(BCD.Spkr.driver1.TS_Parameters.Splice_Freq) / Horiz_scalefactor
    End Sub

    Private Sub Woofer_splice_offset_textbox_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Woofer_splice_offset_textbox.TextChanged
        If Woofer_splice_offset_textbox.Focused Then ' this enables the change to only happen when  Woofer_splice_offset_textbox has focus and is in response to the user actually changing the value
            ' Empty text gives Val = 0, which is in range, so clearing the box sets the offset to
            ' 0; 120 or -120 is rejected and the old value is restored.
            If (Val(Woofer_splice_offset_textbox.Text) > -99) And (Val(Woofer_splice_offset_textbox.Text) < 99) Then
                BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added = Val(Woofer_splice_offset_textbox.Text)
                Woofer_Splicebox.Refresh()
                Woofer_splice_offset_textbox.Focus()
            Else
                Woofer_splice_offset_textbox.Text = CStr(Math.Round(BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added, 1))
                Woofer_splice_offset_textbox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps the woofer offset through the offset presets; the frequency is unchanged, so the
    ''' recomputed marker column stays the same.
    ''' </summary>
    Private Sub Woofer_splice_offset_textbox_Mousewheel(sender As Object, e As MouseEventArgs) Handles Woofer_splice_offset_textbox.MouseWheel
        BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added = Get_next_value(e.Delta, "O", BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added)
        Woofer_splice_offset_textbox.Text = Str(BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added)
        Splice_freq_index = get_splice_index_from_freq(BCD.Spkr.driver1.TS_Parameters.Splice_Freq) / Horiz_scalefactor
    End Sub

    ''' <summary>
    ''' Same as the woofer frequency box for driver2, but with no lower limit of 11: any value above
    ''' 0 and below 10000 is stored.
    ''' </summary>
    Private Sub Mid1_splice_freq_textbox_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Mid1_splice_freq_textbox.TextChanged
        If Mid1_splice_freq_textbox.Focused Then
            If (Val(Mid1_splice_freq_textbox.Text) > 0) And (Val(Mid1_splice_freq_textbox.Text) < 10000) Then
                BCD.Spkr.driver2.TS_Parameters.Splice_Freq = Val(Mid1_splice_freq_textbox.Text)
                Update_Splice_estimate()
                Mid1_Splicebox.Refresh()
                Mid1_splice_freq_textbox.Focus()
            Else
                Mid1_splice_freq_textbox.Text = CStr(Math.Round(BCD.Spkr.driver2.TS_Parameters.Splice_Freq, 1))
                Mid1_splice_freq_textbox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps the Mid1 splice frequency through the same presets as the woofer.
    ''' </summary>
    Private Sub Mid1_splice_freq_textbox_Mousewheel(sender As Object, e As MouseEventArgs) Handles Mid1_splice_freq_textbox.MouseWheel
        BCD.Spkr.driver2.TS_Parameters.Splice_Freq = Get_next_value(e.Delta, "F", BCD.Spkr.driver2.TS_Parameters.Splice_Freq)
        Mid1_splice_freq_textbox.Text = Str(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) 'only need driver 2 here because the midrange is passed second
        Splice_freq_index = get_splice_index_from_freq(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) / Horiz_scalefactor
    End Sub

    ''' <summary>
    ''' Same range rule as the woofer offset box (strictly between -99 and 99), applied to driver2.
    ''' </summary>
    Private Sub Mid1_splice_offset_textbox_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Mid1_splice_offset_textbox.TextChanged
        If Mid1_splice_offset_textbox.Focused Then
            If (Val(Mid1_splice_offset_textbox.Text) > -99) And (Val(Mid1_splice_offset_textbox.Text) < 99) Then
                BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added = Val(Mid1_splice_offset_textbox.Text)
                Mid1_Splicebox.Refresh()
                Mid1_splice_offset_textbox.Focus()
            Else
                Mid1_splice_offset_textbox.Text = CStr(Math.Round(BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added, 1))
                Mid1_splice_offset_textbox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps driver2's offset through the offset presets.
    ''' </summary>
    Private Sub Mid1_splice_offset_textbox_Mousewheel(sender As Object, e As MouseEventArgs) Handles Mid1_splice_offset_textbox.MouseWheel
        BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added = Get_next_value(e.Delta, "O", BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added)
        Mid1_splice_offset_textbox.Text = Str(BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added)
        Splice_freq_index = get_splice_index_from_freq(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) / Horiz_scalefactor
    End Sub

    ''' <summary>
    ''' Returns the preset next to current_value in the direction of the wheel, using
    ''' splice_freq_values for "F" and splice_offset_values for "O".
    ''' </summary>
    Function Get_next_value(ByVal mouse_direction, ByVal component_type, ByVal current_value)
        Select Case component_type
            Case "F"
                Get_next_value = splice_freq_values(0)
                ' Upward: the first preset greater than the current value, or the last preset if
                ' none is greater. For an ascending table {100, 200, 300}, 200 gives 300 and 350
                ' gives 300.
                If mouse_direction > 0 Then ' mouse wheel has moved up
                    For i As Integer = 0 To splice_freq_values.Length - 1
                        If (splice_freq_values(i) > current_value Or i = splice_freq_values.Length - 1) Then
                            Get_next_value = splice_freq_values(i)
                            Exit For
                        End If
                    Next
                Else ' mouse wheel has moved down
                    ' Downward: scanning stops at the first preset not below the current value and
                    ' returns the one before it. For {100, 200, 300}, 200 gives 100; 50 gives the
                    ' default first preset, 100.
                    For i As Integer = 0 To splice_freq_values.Length - 1
                        If (current_value > splice_freq_values(i)) Then
                            Get_next_value = splice_freq_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If

            Case "O"
                Get_next_value = splice_offset_values(0)
                If mouse_direction > 0 Then ' mouse wheel has moved up
                    For i As Integer = 0 To splice_offset_values.Length - 1
                        If (splice_offset_values(i) > current_value Or i = splice_offset_values.Length - 1) Then
                            Get_next_value = splice_offset_values(i)
                            Exit For
                        End If
                    Next
                Else ' mouse wheel has moved down
                    For i As Integer = 0 To splice_offset_values.Length - 1
                        If (current_value > splice_offset_values(i)) Then
                            Get_next_value = splice_offset_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If
            ' An unknown type code returns 0.
            Case Else
                Get_next_value = 0
        End Select
    End Function

    ' trigger value estimation here on change of splice frequency
    Sub Update_Splice_estimate()
        ' Compares the measured SPL with Total_SPL around the splice frequency, stores the
        ' difference as the driver's calculated offset and rebuilds the spliced array. Does
        ' nothing while the what_if entry is selected.
        Dim Temp_SPL As Double = 0
        Dim Temp_offset As Double = 0
        Dim Splice_index As Integer

        If Selected_Driver <> Box_model.Selected_Woofer_box.what_if Then

            If Selected_Driver = Box_model.Selected_Woofer_box.woofer Then
                ' The window starts 2 samples below the splice index and covers 4 samples. A
                ' splice at sample 100 averages samples 98 to 101.
                Splice_index = get_splice_index_from_freq(BCD.Spkr.driver1.TS_Parameters.Splice_Freq) - 2.0

                For i As Integer = 0 To 3
                    Temp_SPL = Temp_SPL + driver_data(Selected_Driver, measure_type.spl, Splice_index + i)
                    Temp_offset = Temp_offset + Total_SPL(Selected_Driver, Splice_index + i)
                Next i
                Temp_SPL /= 4
                Temp_offset /= 4
                ' Positive when the measured curve is above Total_SPL at the splice, in the units
                ' of the two arrays.
                Driver1_calculated_offset = Temp_SPL - Temp_offset
                ' Stores the averaged measured level, not the difference.
                BCD.Spkr.driver1.TS_Parameters.Splice_Offset_meas = Temp_SPL
            ElseIf Selected_Driver = Selected_Woofer_box.mid1 Then
                Splice_index = get_splice_index_from_freq(BCD.Spkr.driver2.TS_Parameters.Splice_Freq) - 2.0

                For i As Integer = 0 To 3
                    Temp_SPL = Temp_SPL + driver_data(Selected_Driver, measure_type.spl, Splice_index + i)
                    Temp_offset = Temp_offset + Total_SPL(Selected_Driver, Splice_index + i)
                Next i
                Temp_SPL /= 4
                Temp_offset /= 4
                ' Same averaging as for the woofer, using driver2's splice frequency and storing
                ' into the driver2 results.
                Driver2_calculated_offset = Temp_SPL - Temp_offset

                BCD.Spkr.driver2.TS_Parameters.Splice_Offset_meas = Temp_SPL

            End If

            ' Rebuilds the spliced array after the estimate is stored, then marks it valid for
            ' other code that reads it.
            Splice(Selected_Driver)
            Splice_array_is_valid = True
        End If
    End Sub

End Class
