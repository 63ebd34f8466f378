' Computes and plots one driver's on-axis response on the drawn baffle, and lets the user edit the
' front-view outline. For each frequency, 40 edge points are summed as complex phasors. Each sum
' has a direct term, a diffracted or rear-wave term, and optional floor and wall reflections. The
' frequency range is split across four BackgroundWorkers; each one writes Total_SPL, Total_Phase
' and Arrays.Baffle.Baffle_Response for its own index range. The last worker to finish plots into
' the series for driver_number. Right-clicks on the outline open context menus that insert or
' remove a front-view corner.
Imports PSD_Lite.Main
Imports PSD_Lite.ComplexMath
Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One flag, Height_z_Offset_Units_Flag, is shared by all three drivers' height and offset
    ''' fields, so clicking any of the three buttons advances it once and redraws all three captions
    ''' and all six text boxes. The stored lengths are not changed here, only their displayed text.
    ''' </summary>
    Private Sub Driver_Height_Woofer_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Driver_Height_Woofer_units_Button.Click, _
                                                                                                                Driver_Height_Mid_units_Button.Click, _
                                                                                                                    Driver_Height_Tweeter_units_Button.Click

        Height_z_Offset_Units_Flag = Units.Next_Len_conv_flag(Height_z_Offset_Units_Flag)
        Driver_Height_Woofer_units_Button.Text = Units.Len_conv_text(Height_z_Offset_Units_Flag)
        Driver_Height_Mid_units_Button.Text = Units.Len_conv_text(Height_z_Offset_Units_Flag)
        Driver_Height_Tweeter_units_Button.Text = Units.Len_conv_text(Height_z_Offset_Units_Flag)

        ' Heights come from the form's driverN_height fields. Offsets come from each baffle
        ' driver's relative_z_offset_to_meas_pt, converted with the same flag.
        Driver1_height_textbox.Text = Units.Len_to_units(driver1_height, Height_z_Offset_Units_Flag)
        Driver2_height_textbox.Text = Units.Len_to_units(driver2_height, Height_z_Offset_Units_Flag)
        Driver3_height_textbox.Text = Units.Len_to_units(driver3_height, Height_z_Offset_Units_Flag)

        Driver1_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)
        Driver2_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)
        Driver3_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)

    End Sub
    ''' <summary>
    ''' Cycles the roundover length unit and re-renders the stored radius in it; the radius value
    ''' itself is left as stored.
    ''' </summary>
    Private Sub Roundover_units_button_Click(sender As System.Object, e As System.EventArgs) Handles Roundover_units_button.Click

        Roundover_Units_Flag = Units.Next_Len_conv_flag(Roundover_Units_Flag)
        Roundover_units_button.Text = Units.Len_conv_text(Roundover_Units_Flag)
        Roundover_radius_TextBox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Roundover_radius, Roundover_Units_Flag)

    End Sub
    ''' <summary>
    ''' Distance and height of the measurement point share one unit flag, so both boxes are redrawn
    ''' together.
    ''' </summary>
    Private Sub Measurement_point_units_button_Click(sender As System.Object, e As System.EventArgs) Handles Measurement_point_units_button.Click

        Meas_Pt_Distance_Units_Flag = Units.Next_Len_conv_flag(Meas_Pt_Distance_Units_Flag)
        Measurement_point_units_button.Text = Units.Len_conv_text(Meas_Pt_Distance_Units_Flag)
        Meas_dist_TextBox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Measurement_distance, Meas_Pt_Distance_Units_Flag)
        Meas_height_TextBox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Measurement_height, Meas_Pt_Distance_Units_Flag)

    End Sub

    ''' <summary>
    ''' Worker for frequency indices start0..end0. The other three workers run the same loop on
    ''' their own ranges, so the four together cover the sweep. Each index yields a magnitude in dB,
    ''' a phase in degrees and a complex response stored per driver_number.
    ''' </summary>
    Private Sub Calc_thread1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Calc_thread1.DoWork

        Dim cos_weight_total As Double
        Dim sin_weight_total As Double
        Dim x, y As Integer
        Dim READ_coeff_exp As Complex
        Dim omega As Double

        For n = start0 To end0

            cos_weight_total = 0
            sin_weight_total = 0
            ' Point-source mode sums radials from the driver centre only. Otherwise every stored
            ' driver point is summed and the phasors are averaged, which models a driver of finite
            ' size.
            If driver_point_source_flag = True Then
                x = driver_center.X
                y = driver_center.Y
                calculate_and_sum_radials(n, x, y)
                cos_weight_total = Total_radial_cos(n)
                sin_weight_total = Total_radial_sin(n)
            Else
                ' The loop runs 0 to driver_point_count inclusive, so driver_points_x and
                ' driver_points_y need driver_point_count + 1 entries.
                For m = 0 To driver_point_count
                    x = CInt(driver_points_x(m))
                    y = CInt(driver_points_y(m))
                    ' calculate_and_sum_radials leaves its result in Total_radial_cos(n) and
                    ' Total_radial_sin(n). It must be read before the next call for the same n
                    ' overwrites it.
                    calculate_and_sum_radials(n, x, y)
                    cos_weight_total = cos_weight_total + Total_radial_cos(n)
                    sin_weight_total = sin_weight_total + Total_radial_sin(n)
                Next
                ' Divides by the point count plus one because of the inclusive loop; for
                ' driver_point_count = 9, ten phasors are averaged.
                cos_weight_total = cos_weight_total / (driver_point_count + 1)
                sin_weight_total = sin_weight_total / (driver_point_count + 1)
            End If
            ' Magnitude of the averaged phasor. A unit phasor gives 0 dB and a magnitude of 0.5
            ' gives about -6.02 dB. A zero magnitude makes Math.Log10 return negative infinity.
            Total_SPL(n) = Math.Sqrt(cos_weight_total ^ 2 + sin_weight_total ^ 2)
            Total_SPL(n) = 20 * Math.Log10(Total_SPL(n))

            ' The complex response is stored before the delay factor is applied. It is then
            ' multiplied in place, so the sequence of these assignments matters.
            Arrays.Baffle.Baffle_Response(driver_number, n) = toComplex(cos_weight_total, sin_weight_total)
            omega = Frequency(n) * 2 * Math.PI
            ' exp(-i·ω·t), where t = measurement_distance / speed_of_sound_feet_per_second is the
            ' direct-path travel time. The direct term in each radial sum is exp(+i·ω·t), so this
            ' factor brings it back to phase zero. The remaining phase comes from the diffracted
            ' and reflected paths relative to the direct path.
            READ_coeff_exp = ComplexMath.Exp(toComplex(0, -omega * measurement_distance / speed_of_sound_feet_per_second))
            Arrays.Baffle.Baffle_Response(driver_number, n) = Arrays.Baffle.Baffle_Response(driver_number, n) * READ_coeff_exp
            ' Atan2 of the delay-corrected response gives the phase in degrees, between -180 and
            ' 180.
            Total_Phase(n) = 180 / Math.PI * Math.Atan2(Arrays.Baffle.Baffle_Response(driver_number, n).Im, Arrays.Baffle.Baffle_Response(driver_number, n).Re)

        Next

    End Sub
    ''' <summary>
    ''' Same computation as the first worker, over frequency indices start1..end1.
    ''' </summary>
    Private Sub Calc_thread2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Calc_thread2.DoWork

        Dim cos_weight_total As Double
        Dim sin_weight_total As Double
        Dim x, y As Integer
        Dim READ_coeff_exp As Complex
        Dim omega As Double

        For n = start1 To end1

            cos_weight_total = 0
            sin_weight_total = 0
            If driver_point_source_flag = True Then
                x = driver_center.X
                y = driver_center.Y
                calculate_and_sum_radials(n, x, y)
                cos_weight_total = Total_radial_cos(n)
                sin_weight_total = Total_radial_sin(n)
            Else
                For m = 0 To driver_point_count
                    x = CInt(driver_points_x(m))
                    y = CInt(driver_points_y(m))
                    calculate_and_sum_radials(n, x, y)
                    cos_weight_total = cos_weight_total + Total_radial_cos(n)
                    sin_weight_total = sin_weight_total + Total_radial_sin(n)
                Next
                cos_weight_total = cos_weight_total / (driver_point_count + 1)
                sin_weight_total = sin_weight_total / (driver_point_count + 1)
            End If
            Total_SPL(n) = Math.Sqrt(cos_weight_total ^ 2 + sin_weight_total ^ 2)
            Total_SPL(n) = 20 * Math.Log10(Total_SPL(n))

            Arrays.Baffle.Baffle_Response(driver_number, n) = toComplex(cos_weight_total, sin_weight_total)
            omega = Frequency(n) * 2 * Math.PI
            READ_coeff_exp = ComplexMath.Exp(toComplex(0, -omega * measurement_distance / speed_of_sound_feet_per_second))
            Arrays.Baffle.Baffle_Response(driver_number, n) = Arrays.Baffle.Baffle_Response(driver_number, n) * READ_coeff_exp
            Total_Phase(n) = 180 / Math.PI * Math.Atan2(Arrays.Baffle.Baffle_Response(driver_number, n).Im, Arrays.Baffle.Baffle_Response(driver_number, n).Re)

        Next

    End Sub
    ''' <summary>
    ''' Same computation as the first worker, over frequency indices start2..end2.
    ''' </summary>
    Private Sub Calc_thread3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Calc_thread3.DoWork

        Dim cos_weight_total As Double
        Dim sin_weight_total As Double
        Dim x, y As Integer
        Dim READ_coeff_exp As Complex
        Dim omega As Double

        For n = start2 To end2

            cos_weight_total = 0
            sin_weight_total = 0
            If driver_point_source_flag = True Then
                x = driver_center.X
                y = driver_center.Y
                calculate_and_sum_radials(n, x, y)
                cos_weight_total = Total_radial_cos(n)
                sin_weight_total = Total_radial_sin(n)
            Else
                For m = 0 To driver_point_count
                    x = CInt(driver_points_x(m))
                    y = CInt(driver_points_y(m))
                    calculate_and_sum_radials(n, x, y)
                    cos_weight_total = cos_weight_total + Total_radial_cos(n)
                    sin_weight_total = sin_weight_total + Total_radial_sin(n)
                Next
                cos_weight_total = cos_weight_total / (driver_point_count + 1)
                sin_weight_total = sin_weight_total / (driver_point_count + 1)
            End If
            Total_SPL(n) = Math.Sqrt(cos_weight_total ^ 2 + sin_weight_total ^ 2)
            Total_SPL(n) = 20 * Math.Log10(Total_SPL(n))

            Arrays.Baffle.Baffle_Response(driver_number, n) = toComplex(cos_weight_total, sin_weight_total)
            omega = Frequency(n) * 2 * Math.PI
            READ_coeff_exp = ComplexMath.Exp(toComplex(0, -omega * measurement_distance / speed_of_sound_feet_per_second))
            Arrays.Baffle.Baffle_Response(driver_number, n) = Arrays.Baffle.Baffle_Response(driver_number, n) * READ_coeff_exp
            Total_Phase(n) = 180 / Math.PI * Math.Atan2(Arrays.Baffle.Baffle_Response(driver_number, n).Im, Arrays.Baffle.Baffle_Response(driver_number, n).Re)

        Next

    End Sub
    ''' <summary>
    ''' Same computation as the first worker, over frequency indices start3..end3.
    ''' </summary>
    Private Sub Calc_thread4_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Calc_thread4.DoWork

        Dim cos_weight_total As Double
        Dim sin_weight_total As Double
        Dim x, y As Integer
        Dim READ_coeff_exp As Complex
        Dim omega As Double

        For n = start3 To end3

            cos_weight_total = 0
            sin_weight_total = 0
            If driver_point_source_flag = True Then
                x = driver_center.X
                y = driver_center.Y
                calculate_and_sum_radials(n, x, y)
                cos_weight_total = Total_radial_cos(n)
                sin_weight_total = Total_radial_sin(n)
            Else
                For m = 0 To driver_point_count
                    x = CInt(driver_points_x(m))
                    y = CInt(driver_points_y(m))
                    calculate_and_sum_radials(n, x, y)
                    cos_weight_total = cos_weight_total + Total_radial_cos(n)
                    sin_weight_total = sin_weight_total + Total_radial_sin(n)
                Next
                cos_weight_total = cos_weight_total / (driver_point_count + 1)
                sin_weight_total = sin_weight_total / (driver_point_count + 1)
            End If
            Total_SPL(n) = Math.Sqrt(cos_weight_total ^ 2 + sin_weight_total ^ 2)
            Total_SPL(n) = 20 * Math.Log10(Total_SPL(n))

            ' Phase of the uncorrected sum; it is replaced below by the phase after the delay
            ' factor, so this worker stores the same final value as the other three.
            Total_Phase(n) = 180 / Math.PI * Math.Atan2(sin_weight_total, cos_weight_total)

            Arrays.Baffle.Baffle_Response(driver_number, n) = toComplex(cos_weight_total, sin_weight_total)
            omega = Frequency(n) * 2 * Math.PI
            READ_coeff_exp = ComplexMath.Exp(toComplex(0, -omega * measurement_distance / speed_of_sound_feet_per_second))
            Arrays.Baffle.Baffle_Response(driver_number, n) = Arrays.Baffle.Baffle_Response(driver_number, n) * READ_coeff_exp
            Total_Phase(n) = 180 / Math.PI * Math.Atan2(Arrays.Baffle.Baffle_Response(driver_number, n).Im, Arrays.Baffle.Baffle_Response(driver_number, n).Re)

        Next

    End Sub
    ''' <summary>
    ''' Completion handlers for the four workers share one pattern. Each sets its own flag, and only
    ''' the handler that sees all four flags True plots and updates the crossover. These flags must
    ''' be False when a run starts, or an earlier True would let the first finisher plot before the
    ''' other ranges are filled.
    ''' </summary>
    Private Sub Calc_thread1_done(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Calc_thread1.RunWorkerCompleted

        Thread1_done_flag = True
        ' And, not AndAlso, is used, so all four flags are evaluated. The result is the same since
        ' the operands are plain Booleans.
        If Thread1_done_flag = True And Thread2_done_flag = True And Thread3_done_flag = True And Thread4_done_flag = True Then
            Calculations_in_progress = False
            Plot_SPL()
            ' The crossover window is refreshed only for the driver just computed, and only if
            ' that driver is not marked as measured on the baffle. driver_number 0, 1 and 2 map to
            ' driver1, driver2 and driver3.
            If PCD_window_open_flag = True Then
                If driver_number = 0 And BCD.Spkr.driver1.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 1 And BCD.Spkr.driver2.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 2 And BCD.Spkr.driver3.measured_on_baffle = False Then Update_Crossover_SPL()
            End If
        End If

    End Sub
    Private Sub Calc_thread2_done(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Calc_thread2.RunWorkerCompleted

        Thread2_done_flag = True
        If Thread1_done_flag = True And Thread2_done_flag = True And Thread3_done_flag = True And Thread4_done_flag = True Then
            Calculations_in_progress = False
            Plot_SPL()
            If PCD_window_open_flag = True Then
                If driver_number = 0 And BCD.Spkr.driver1.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 1 And BCD.Spkr.driver2.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 2 And BCD.Spkr.driver3.measured_on_baffle = False Then Update_Crossover_SPL()
            End If
        End If

    End Sub
    Private Sub Calc_thread3_done(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Calc_thread3.RunWorkerCompleted

        Thread3_done_flag = True
        If Thread1_done_flag = True And Thread2_done_flag = True And Thread3_done_flag = True And Thread4_done_flag = True Then
            Calculations_in_progress = False
            Plot_SPL()
            If PCD_window_open_flag = True Then
                If driver_number = 0 And BCD.Spkr.driver1.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 1 And BCD.Spkr.driver2.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 2 And BCD.Spkr.driver3.measured_on_baffle = False Then Update_Crossover_SPL()
            End If
        End If

    End Sub
    Private Sub Calc_thread4_done(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Calc_thread4.RunWorkerCompleted

        Thread4_done_flag = True
        If Thread1_done_flag = True And Thread2_done_flag = True And Thread3_done_flag = True And Thread4_done_flag = True Then
            Calculations_in_progress = False
            Plot_SPL()
            If PCD_window_open_flag = True Then
                If driver_number = 0 And BCD.Spkr.driver1.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 1 And BCD.Spkr.driver2.measured_on_baffle = False Then Update_Crossover_SPL()
                If driver_number = 2 And BCD.Spkr.driver3.measured_on_baffle = False Then Update_Crossover_SPL()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sums 40 edge-point contributions for frequency index n and a source at pixel position
    ''' (driverpointx, driverpointy). The two averaged components go into Total_radial_cos(n) and
    ''' Total_radial_sin(n). Each worker calls this only for its own n, so workers write different
    ''' slots.
    ''' </summary>
    Sub calculate_and_sum_radials(n, driverpointx, driverpointy)

        Dim cos_weight As Double = 0
        Dim sin_weight As Double = 0
        Dim cos_weight_rolled, sin_weight_rolled As Double
        Dim cos_weight_meas_pt, sin_weight_meas_pt As Double
        Dim cos_weight_drv_rvs As Double
        Dim sin_weight_drv_rvs As Double
        Dim cos_weight_floor As Double
        Dim sin_weight_floor As Double
        Dim cos_weight_wall As Double
        Dim sin_weight_wall As Double
        Dim r_factor As Double
        Dim r_corr_driver_reverse_in As Double
        Dim r_corr_floor_wall As Double
        Dim r_floor_in As Double
        Dim omega As Double
        Dim box_depth_pixels, distance_to_floor_pixels As Double
        Dim path_length_in, path_length_px As Double

        ' ω in radians per second from the frequency in hertz.
        omega = 2 * Math.PI * Frequency(n)
        ' This holds a travel time in seconds (feet divided by feet per second), used as the
        ' direct-path delay.
        Dim distance_to_meas_pt_ft As Double = measurement_distance / speed_of_sound_feet_per_second
        Dim distance_to_meas_pt_in As Double
        Dim distance_to_roundover_in As Double
        ' Scales box_depth by inches_per_pixel and Drawing_scale, the same factors that turn pixel
        ' path lengths into inches, and the result is added to inch distances below.
        box_depth_pixels = box_depth * inches_per_pixel * Drawing_scale

        ' edge_point must hold at least 40 points.
        For m = 0 To 39
            ' Straight-line pixel distance from the source point to edge point m, converted to
            ' inches and then to a travel time.
            path_length_px = Math.Sqrt((driverpointx - edge_point(m).X) ^ 2 + _
                                       (driverpointy - edge_point(m).Y) ^ 2)
            path_length_in = path_length_px * inches_per_pixel * Drawing_scale
            distance_to_meas_pt_in = path_length_in / speed_of_sound_inches_per_second

            ' Direct-path phasor. It is the same for every edge point, so its 40 copies average
            ' back to a single unit phasor.
            cos_weight_meas_pt = Math.Cos(omega * distance_to_meas_pt_ft)
            sin_weight_meas_pt = Math.Sin(omega * distance_to_meas_pt_ft)

            ' Without a roundover, the diffracted wave arrives after the direct delay plus the
            ' source-to-edge delay.
            If BCD.Cabinet.Baffle.Roundover = False Then
                cos_weight_rolled = Math.Cos(omega * (distance_to_meas_pt_ft + distance_to_meas_pt_in))
                sin_weight_rolled = Math.Sin(omega * (distance_to_meas_pt_ft + distance_to_meas_pt_in))
            Else
                path_length_px = path_length_px - BCD.Cabinet.Baffle.Roundover_radius
                cos_weight_rolled = 0
                sin_weight_rolled = 0
                ' With a roundover, the edge is modelled as four sources pulled back along the
                ' path by R, 0.75R, 0.5R and 0.25R, with R used as inches here. For a 10 in path
                ' and R = 1, the distances are 9, 9.25, 9.5 and 9.75 in. Each is weighted by
                ' roundover_weight(r).
                For r As Integer = 0 To 3
                    distance_to_roundover_in = (path_length_in + BCD.Cabinet.Baffle.Roundover_radius * (r / 4 - 1)) _
                                                    / speed_of_sound_inches_per_second
                    cos_weight_rolled = cos_weight_rolled + roundover_weight(r) * Math.Cos(omega * (distance_to_meas_pt_ft + distance_to_roundover_in))
                    sin_weight_rolled = sin_weight_rolled + roundover_weight(r) * Math.Sin(omega * (distance_to_meas_pt_ft + distance_to_roundover_in))
                Next
            End If

            If Dipole_flag = False Then
                ' Amplitude factor D²/(D² + p²), with D the measurement distance in inches and p
                ' the edge path. For 3 ft (36 in) and p = 12 in, it is 1296 / 1440 = 0.9.
                r_factor = (measurement_distance * 12) ^ 2 / ((measurement_distance * 12) ^ 2 + path_length_in ^ 2)
                ' The edge contribution is subtracted at half strength. This adds an inverted
                ' diffracted wave to the direct wave for every edge point.
                cos_weight = cos_weight + cos_weight_meas_pt - r_factor * cos_weight_rolled / 2
                sin_weight = sin_weight + sin_weight_meas_pt - r_factor * sin_weight_rolled / 2
            Else
                ' In dipole mode, the rear wave travels back past the cabinet depth d and then out
                ' to the edge: sqrt(p² + d²) + d. For p = 8 and d = 6 this is 10 + 6 = 16 in.
                r_corr_driver_reverse_in = Math.Sqrt(path_length_in ^ 2 + box_depth_pixels ^ 2) + box_depth_pixels
                ' Amplitude D / (D + extra path); with D = 36 in and a 16 in rear path, about
                ' 0.692. The rear phasor is subtracted at this strength.
                r_factor = measurement_distance * 12 / (measurement_distance * 12 + r_corr_driver_reverse_in)
                cos_weight_drv_rvs = Math.Cos(omega * (r_corr_driver_reverse_in / speed_of_sound_inches_per_second + distance_to_meas_pt_ft))
                sin_weight_drv_rvs = Math.Sin(omega * (r_corr_driver_reverse_in / speed_of_sound_inches_per_second + distance_to_meas_pt_ft))
                cos_weight = cos_weight + cos_weight_meas_pt - r_factor * cos_weight_drv_rvs
                sin_weight = sin_weight + sin_weight_meas_pt - r_factor * sin_weight_drv_rvs
            End If

            If Floor_Bounce_flag = True Then
                ' Converts the floor distance in inches to pixels, so the source can be mirrored
                ' below the floor in drawing coordinates.
                distance_to_floor_pixels = distance_to_floor_in_inches / inches_per_pixel / Drawing_scale
                path_length_px = Math.Sqrt((driverpointx - edge_point(m).X) ^ 2 + _
                                           (driverpointy - edge_point(m).Y + distance_to_floor_pixels) ^ 2)
                r_floor_in = path_length_px * inches_per_pixel * Drawing_scale
                ' Reflected path as two legs, each from the mirrored point to half the measurement
                ' distance. For a 72 in measurement and r_floor = 27 in, it is 2·sqrt(729 + 1296)
                ' = 90 in.
                r_corr_floor_wall = 2 * Math.Sqrt(r_floor_in ^ 2 + (measurement_distance / 2 * 12) ^ 2)
                ' Inverse-square attenuation relative to the direct distance; the 72 and 90 in
                ' example gives (72/90)² = 0.64. The floor phasor is added with only its own path
                ' delay.
                r_factor = (measurement_distance * 12 / r_corr_floor_wall) ^ 2
                cos_weight_floor = Math.Cos(omega * (r_corr_floor_wall / speed_of_sound_inches_per_second))
                sin_weight_floor = Math.Sin(omega * (r_corr_floor_wall / speed_of_sound_inches_per_second))
                cos_weight = cos_weight + r_factor * cos_weight_floor
                sin_weight = sin_weight + r_factor * sin_weight_floor
            End If

            If Wall_Bounce_flag = True Then
                ' Wall path is the edge path, twice the cabinet depth and twice the distance to
                ' the wall. For p = 4, d = 6 and a 10 in wall distance, it is 36 in.
                r_corr_floor_wall = path_length_in + 2 * box_depth_pixels + 2 * distance_to_wall_in_inches
                ' Squared ratio of direct to total distance; with D = 36 and a 36 in extra path,
                ' (36/72)² = 0.25.
                r_factor = (measurement_distance * 12 / (measurement_distance * 12 + r_corr_floor_wall)) ^ 2
                cos_weight_wall = Math.Cos(omega * (r_corr_floor_wall / speed_of_sound_inches_per_second))
                sin_weight_wall = Math.Sin(omega * (r_corr_floor_wall / speed_of_sound_inches_per_second))
                cos_weight = cos_weight + r_factor * cos_weight_wall
                sin_weight = sin_weight + r_factor * sin_weight_wall
            End If

        Next
        ' Averages over the 40 edge points. In point-source mode with no roundover, dipole or
        ' reflections, this leaves the unit direct phasor minus the averaged half-strength edge
        ' terms.
        Total_radial_cos(n) = cos_weight / 40
        Total_radial_sin(n) = sin_weight / 40

    End Sub
    ''' <summary>
    ''' Redraws the SPL and phase curves for the current driver from the shared result arrays. Each
    ''' call replaces only that driver's series.
    ''' </summary>
    Sub Plot_SPL()

        If Sys_Response_window_open_flag = True Then System_Del()

        ' Series index equals driver_number: 0 woofer, 1 mid, 2 tweeter. Any other value plots
        ' nothing.
        Select Case driver_number
            Case 0 ' Woofer
                SPL_Chart.Select()
                SPL_Chart.Series(0).Points.Clear()
                Phase_Chart.Series(0).Points.Clear()
                ' Plots indices 0 through 499, so Frequency, Total_SPL and Total_Phase need at
                ' least 500 entries filled by the workers.
                For n = 0 To 499
                    SPL_Chart.Series(0).Points.AddXY(Frequency(n), Total_SPL(n)) ' Graph the calculated SPL
                    Phase_Chart.Series(0).Points.AddXY(Frequency(n), Total_Phase(n)) ' Graph the calculated Phase
                Next
            Case 1 ' Mid
                SPL_Chart.Series(1).Points.Clear()
                Phase_Chart.Series(1).Points.Clear()
                For n = 0 To 499
                    SPL_Chart.Series(1).Points.AddXY(Frequency(n), Total_SPL(n)) ' Graph the calculated SPL
                    Phase_Chart.Series(1).Points.AddXY(Frequency(n), Total_Phase(n)) ' Graph the calculated Phase
                Next
            Case 2 ' Tweeter
                SPL_Chart.Series(2).Points.Clear()
                Phase_Chart.Series(2).Points.Clear()
                For n = 0 To 499
                    SPL_Chart.Series(2).Points.AddXY(Frequency(n), Total_SPL(n)) ' Graph the calculated SPL
                    Phase_Chart.Series(2).Points.AddXY(Frequency(n), Total_Phase(n)) ' Graph the calculated Phase
                Next
        End Select

    End Sub
    ''' <summary>
    ''' Right-click only. A flagged segment opens the insert menu; otherwise a flagged corner opens
    ''' the delete menu; otherwise nothing happens. Segment flags are checked first, so a click
    ''' flagged as both inserts.
    ''' </summary>
    Private Sub PictureBox1_right_mouseclick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        Dim i As Integer

        If e.Button = Windows.Forms.MouseButtons.Right Then
            update_labels()

            Right_click_point.X = e.X
            Right_click_point.Y = e.Y
            Active_segment = -1
            ' Scans 0 to number_of_corners inclusive. If several flags are set, the highest index
            ' wins.
            For i = 0 To Box.front_view.number_of_corners
                If Box.front_view.seg_box_flag(i) = True Then Active_segment = i
            Next
            ' Determin if a line segment flag has been set - this is how I know if a point can be placed
            If Active_segment <> -1 Then
            ' The horizontal position is shifted by PictureBox1.Left to place the menu over the
            ' picture box on the form.
            Context_Insert_front.Show(Me, e.X + PictureBox1.Left, e.Y)
            Else
                Active_corner = -1
                For i = 0 To Box.front_view.number_of_corners
                    If Box.front_view.corner_box_flag(i) = True Then Active_corner = i
                Next
                ' Determine if a corner is clicked on - this is how I know if a point should be deleted
                If Active_corner <> -1 Then
                    Context_delete_front.Show(Me, e.X + PictureBox1.Left, e.Y)
                Else ' Then Do nothing

            End If
            End If
        Else
        End If
        ' Left mouse click is handled in another sub
    End Sub

    ''' <summary>
    ''' Moves the insert menu to the stored click point. It inserts only when the first menu item is
    ''' selected, using the segment found at the time of the right-click.
    ''' </summary>
    Private Sub Context_Insert_front_Opening(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Context_Insert_front.Click

        Context_Insert_front.Left = Right_click_point.X
        Context_Insert_front.Top = Right_click_point.Y
        ' Right_click_point and Active_segment were saved by the right-click handler; clicking the
        ' menu does not recompute them.
        If Context_Insert_front.Items(0).Selected = True Then Insert_Point_at_front_segment(Right_click_point, Active_segment)

    End Sub
    ''' <summary>
    ''' Deletes the corner saved by the right-click handler, again only when the first menu item is
    ''' selected.
    ''' </summary>
    Private Sub Context_delete_front_Opening(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Context_delete_front.Click

        If Context_delete_front.Items(0).Selected = True Then Delete_Point_at_front_segment(Active_corner)

    End Sub
    ''' <summary>
    ''' Inserts P_seg after corner seg_number by shifting later corners up one slot. It then copies
    ''' the outline into P and rebuilds the polygon.
    ''' </summary>
    Sub Insert_Point_at_front_segment(ByVal P_seg, ByVal seg_number)

        ' Keeps the count at 19 or fewer after the increment. The corner array and P are copied
        ' over 20 slots, 0 to 19.
        If BCD.Cabinet.Box.Front_Dimensions.number_of_corners < 19 Then
            BCD.Cabinet.Box.Front_Dimensions.number_of_corners += 1
            Box.front_view.number_of_corners = BCD.Cabinet.Box.Front_Dimensions.number_of_corners
            ' Adding point to polygon
            For n = Box.front_view.number_of_corners - 1 To seg_number + 1 Step -1
                ' Shifts from the end downward so no corner is overwritten before it moves. With
                ' five corners and seg_number 2, slots 5 and 4 take the old corners 4 and 3, and
                ' the new point goes into slot 3.
                Box.front_view.corner(n) = Box.front_view.corner(n - 1)
            Next
            Box.front_view.corner(seg_number + 1) = P_seg
            For i = 0 To 19
                P(i) = Box.front_view.corner(i)
            Next
            Add_point_to_front_polygon()
        End If

    End Sub
    ''' <summary>
    ''' Removes a corner by shifting later corners down, then redraws as a finished drag would. At
    ''' least four corners are always kept.
    ''' </summary>
    Sub Delete_Point_at_front_segment(ByVal corner_number)

        If BCD.Cabinet.Box.Front_Dimensions.number_of_corners > 4 Then
            BCD.Cabinet.Box.Front_Dimensions.number_of_corners -= 1
            Box.front_view.number_of_corners = BCD.Cabinet.Box.Front_Dimensions.number_of_corners
            ' Subtracting point from polygon
            For n = corner_number To Box.front_view.number_of_corners - 1
                ' Shifts upward from the removed slot. With six corners reduced to five and
                ' corner_number 2, slots 2, 3 and 4 take the old corners 3, 4 and 5.
                Box.front_view.corner(n) = Box.front_view.corner(n + 1)
            Next
            ' All 20 slots are copied into P, including the one past the new count.
            For i = 0 To 19
                P(i) = Box.front_view.corner(i)
            Next
            ' As a drag ends: both outlines, labels, volume and response, then repaint.
            Draw_boxes() : update_labels() : PictureBox1_mouseup(Nothing, Nothing)
            PictureBox1.Refresh() : PictureBox2.Refresh()
        End If

    End Sub

End Class
