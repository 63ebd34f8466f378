' Handles the per-driver controls of the box and baffle form: bracing and port volume entries, the
' dipole switch, the driver displacement dialogs, the unit buttons and the driver tab. User edits
' are written into the shared BCD speaker and cabinet model, with volumes stored in liters, and
' are then followed by Calculate_volume, the offset updaters or Update_PCD so dependent values and
' displays catch up. The text and checkbox handlers act only when their control has focus, so code
' that fills the fields does not feed back into the model. Get_next_value steps a number along one
' of the preset value tables in the direction given by the sign of mouse_direction. The Is_
' functions map a driver slot to its role under the current system configuration.
Imports PSD_Lite.Main
Imports System.Math



Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    'is the speaker system a dipole

    Private Sub Mid_Bracing_textbox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Mid_Bracing_textbox.TextChanged

        If Mid_Bracing_textbox.Focused = True Then ' this is to keep this even handler from activating when updating the fields with code instead of with user input

            ' Val reads the leading number and gives 0 for empty or non-numeric text, so such
            ' input passes this test and stores 0. Only values above 50 are marked as errors, and
            ' those leave the stored percentage unchanged.
            If Val(Mid_Bracing_textbox.Text) <= 50 Then
                ' The value is written to driver2, the second driver slot, whatever driver_number
                ' currently holds.
                BCD.Spkr.driver2.Enclosure.Misc_dimensions.Bracing_percentage = Val(Mid_Bracing_textbox.Text)

                Mid_Bracing_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)

            Else
                Mid_Bracing_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
            End If

            ' This runs after both branches, so the volume is recalculated even when the entry was
            ' rejected and the old percentage kept.
            Calculate_volume(driver_number)
        End If

    End Sub

    Private Sub Mid_Port_vol_textbox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Mid_Port_vol_textbox.TextChanged

        If Mid_Port_vol_textbox.Focused = True Then 'this is to keep this even handler from activating when updating the fields with code instead of with user input

            ' The 50 limit is checked on the number as typed, in the selected display unit, before
            ' it is converted to liters for storage.
            If Val(Mid_Port_vol_textbox.Text) <= 50 Then
                BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume = Units.Convert_to_Liters(Val(Mid_Port_vol_textbox.Text), Internal_vol_Units_Flag)

                Mid_Port_vol_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)

            Else
                Mid_Port_vol_textbox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)

            End If

            ' This is reached for rejected entries too, and then recalculates with the previous
            ' port volume.
            Calculate_volume(driver_number)
        End If

    End Sub

    Private Sub Woofer_Dipole_CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Dipole_CheckBox.CheckedChanged

        If Dipole_CheckBox.Focused Then ' this is to keep this even handler from activating when updating the fields with code instead of with user input

            ' Dipole_flag simply mirrors the check box state.
            If Dipole_CheckBox.Checked = True Then
                Dipole_flag = True
            Else
                Dipole_flag = False
            End If
            ' This calls the first picture's mouse-up handler with no sender or event data, so
            ' that handler's work runs again with the new flag.
            PictureBox1_mouseup(Nothing, Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Parameters and result are untyped Objects. Each table must be in ascending order for the
    ''' searches to work. With a table of 0.5, 0.75, 1.0 and a current value of 0.8, stepping up
    ''' gives 1.0 and stepping down gives 0.75. From 1.0 upward the result stays 1.0, because the
    ''' last entry is taken when none is larger.
    ''' </summary>
    Public Function Get_next_value(ByVal mouse_direction, ByVal component_type, ByVal current_value)

        Dim next_value

        Select Case component_type
            Case "T"
                ' This default is what comes back when stepping down finds no smaller entry. A
                ' current value below the first entry therefore moves up to that entry.
                next_value = Thickness_values(0)
                ' A positive direction takes the first entry greater than the current value, or
                ' the last entry if none is greater. Any other direction, zero included, steps
                ' down.
                If mouse_direction > 0 Then
                    For i = 0 To Thickness_values.Length - 1
                        If Thickness_values(i) > current_value Or i = Thickness_values.Length - 1 Then
                            next_value = Thickness_values(i)
                            Exit For
                        End If
                    Next
                Else
                    ' Each entry still smaller than the current value replaces the result, and the
                    ' loop stops at the first entry that is not smaller. This leaves the largest
                    ' entry below the current value.
                    For i = 0 To Thickness_values.Length - 1
                        If current_value > Thickness_values(i) Then
                            next_value = Thickness_values(i)
                        Else
                            Exit For
                        End If
                    Next

                End If
            Case "V" 'cu ft
                next_value = Driver_Vol_values_cuft(0)
                If mouse_direction > 0 Then
                    For i = 0 To Driver_Vol_values_cuft.Length - 1
                        If Driver_Vol_values_cuft(i) > current_value Or i = Driver_Vol_values_cuft.Length - 1 Then
                            next_value = Driver_Vol_values_cuft(i)
                            Exit For
                        End If
                    Next
                Else
                    ' When stepping down, zero stays at zero in the volume cases, whereas the T, B
                    ' and H cases would return the first table entry.
                    If current_value = 0 Then
                        next_value = 0
                    Else
                        For i = 0 To Driver_Vol_values_cuft.Length - 1
                            If current_value > Driver_Vol_values_cuft(i) Then
                                next_value = Driver_Vol_values_cuft(i)
                            Else
                                Exit For
                            End If
                        Next
                    End If

                End If

            Case "V" 'Cu ft
                current_value = Math.Round(current_value, 5)
                next_value = Driver_Vol_values_cuft(0)
                If mouse_direction > 0 Then
                    For i = 0 To Driver_Vol_values_cuft.Length - 1
                        If Driver_Vol_values_cuft(i) > current_value Or i = Driver_Vol_values_cuft.Length - 1 Then
                            next_value = Driver_Vol_values_cuft(i)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        next_value = 0
                    Else
                        For i = 0 To Driver_Vol_values_cuft.Length - 1
                            If current_value > Driver_Vol_values_cuft(i) Then
                                next_value = Driver_Vol_values_cuft(i)
                            Else
                                Exit For
                            End If
                        Next
                    End If

                End If

            Case "VL" 'Liters
                ' Values that come from unit conversion can land a hair above or below a table
                ' entry. Rounding to 5 places makes a value like 0.7500001 compare equal to 0.75,
                ' so a step down moves to the entry below it instead of redisplaying 0.75.
                current_value = Math.Round(current_value, 5)
                next_value = Driver_Vol_values_Liters(0)
                If mouse_direction > 0 Then
                    For i = 0 To Driver_Vol_values_Liters.Length - 1
                        If Driver_Vol_values_Liters(i) > current_value Or i = Driver_Vol_values_Liters.Length - 1 Then
                            next_value = Driver_Vol_values_Liters(i)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        next_value = 0
                    Else
                        For i = 0 To Driver_Vol_values_Liters.Length - 1
                            If current_value > Driver_Vol_values_Liters(i) Then
                                next_value = Driver_Vol_values_Liters(i)
                            Else
                                Exit For
                            End If
                        Next
                    End If

                End If

            Case "VI"
                ' The inch table is compared at 2 decimal places rather than 5.
                current_value = Math.Round(current_value, 2)
                next_value = (Driver_Vol_values_Inches(0))
                If mouse_direction > 0 Then
                    For i = 0 To Driver_Vol_values_Inches.Length - 1
                        If Driver_Vol_values_Inches(i) > current_value Or i = Driver_Vol_values_Inches.Length - 1 Then
                            next_value = Driver_Vol_values_Inches(i)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        next_value = 0
                    Else
                        For i = 0 To Driver_Vol_values_Inches.Length - 1
                            If current_value > Driver_Vol_values_Inches(i) Then
                                next_value = Driver_Vol_values_Inches(i)
                            Else
                                Exit For
                            End If
                        Next
                    End If

                End If

            Case "B"
                next_value = Bracing_values(0)
                If mouse_direction > 0 Then
                    For i = 0 To Bracing_values.Length - 1
                        If Bracing_values(i) > current_value Or i = Bracing_values.Length - 1 Then
                            next_value = Bracing_values(i)
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To Bracing_values.Length - 1
                        If current_value > Bracing_values(i) Then
                            next_value = Bracing_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If

            Case "H"
                next_value = Measurement_Height_values(0)
                If mouse_direction > 0 Then
                    For i = 0 To Measurement_Height_values.Length - 1
                        If Measurement_Height_values(i) > current_value Or i = Measurement_Height_values.Length - 1 Then
                            next_value = Measurement_Height_values(i)
                            Exit For
                        End If
                    Next
                Else
                    For i = 0 To Measurement_Height_values.Length - 1
                        If current_value > Measurement_Height_values(i) Then
                            next_value = Measurement_Height_values(i)
                        Else
                            Exit For
                        End If
                    Next
                End If

            ' An unknown component code returns 0.
            Case Else
                next_value = 0

        End Select

        Return next_value

    End Function

    Private Sub Edit_woofer_disp_Click(sender As System.Object, e As System.EventArgs) Handles Edit_woofer_disp_button.Click, Woofer_AC_center_button.Click, AC_center_button.Click

        ' ShowDialog blocks until the dialog closes, so the updates below see any values the
        ' dialog left in the model.
        Dim Edit_woofer_disp As New Driver_displacement
        Edit_woofer_disp.ShowDialog()

        ' Heights and offsets are recomputed first, then shown, then passed on to the crossover
        ' window through Update_PCD.
        Driver_Heights_and_Offsets()
        Update_driver_offset_textbox()
        Update_PCD()

    End Sub

    Private Sub Edit_mid1_disp_Click(sender As System.Object, e As System.EventArgs) Handles Edit_mid1_disp_button.Click, Mid1_AC_center_button.Click

        Dim Edit_mid1_disp As New Driver_displacement

        Edit_mid1_disp.ShowDialog()

        Driver_Heights_and_Offsets()
        Update_driver_offset_textbox()
        Update_PCD()

    End Sub

    Private Sub Edit_Tweeter_disp_Click(sender As System.Object, e As System.EventArgs) Handles Edit_Tweeter_disp_button.Click, Tweeter_AC_center_button.Click

        Dim Edit_tweeter_disp As New Driver_displacement

        Edit_tweeter_disp.ShowDialog()

        Driver_Heights_and_Offsets()
        ' Unlike the woofer and mid handlers, this one also refreshes the driver volume box, which
        ' runs Calculate_volume again.
        Update_driver_volume_textbox()
        Update_driver_offset_textbox()
        Update_PCD()

    End Sub

    ''' <summary>
    ''' Recalculates the volume, then shows the displacement volume of the driver selected by
    ''' driver_number. Any other number leaves every box unchanged.
    ''' </summary>
    Public Sub Update_driver_volume_textbox()

        Calculate_volume(driver_number)
        Select Case driver_number
            Case 0
                ' Driver_Volume is held in liters and shown in the unit chosen by
                ' Internal_vol_Units_Flag.
                Woofer_Driver_Vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Driver_Volume, Internal_vol_Units_Flag)
            Case 1
                Mid_Driver_Vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Driver_Volume, Internal_vol_Units_Flag)
            Case 2
                Tweeter_Driver_Vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver3.Driver_Volume, Internal_vol_Units_Flag)
        End Select


    End Sub

    ''' <summary>
    ''' This writes the baffle model as well as the text boxes: each driver's
    ''' relative_z_offset_to_meas_pt is recomputed here from the current offsets.
    ''' </summary>
    Public Sub Update_driver_offset_textbox()


        Woofer_acoustic_center_textbox.Text = Units.Len_to_units(BCD.Spkr.driver1.acoustic_center, Cabinet_Dimensions_Units_Flag)
        ' Offset is height offset plus acoustic center plus flush-mount offset. For example 10 +
        ' 0.5 + 0.25 gives 10.75, shown in the Height_z_Offset unit.
        BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt = Woofer_rel_Z_offset + BCD.Spkr.driver1.acoustic_center + BCD.Cabinet.Baffle.Driver1.flushmount_offset
        Driver1_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)

        Mid1_acoustic_center_textbox.Text = Units.Len_to_units(BCD.Spkr.driver2.acoustic_center, Cabinet_Dimensions_Units_Flag)
        BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt = Mid1_rel_Z_offset + BCD.Spkr.driver2.acoustic_center + BCD.Cabinet.Baffle.Driver2.flushmount_offset
        Driver2_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)

        ' The tweeter's acoustic center is shown rounded to 2 places, without going through
        ' Len_to_units, so it ignores the cabinet dimensions unit.
        Tweeter_acoustic_center_textbox.Text = Val(Math.Round(BCD.Spkr.driver3.acoustic_center, 2))
        ' The tweeter's offset is its height offset alone, with no acoustic center or flush-mount
        ' term.
        BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt = Tweeter_rel_Z_offset
        Driver3_offset_textbox.Text = Units.Len_to_units(BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt, Height_z_Offset_Units_Flag)

    End Sub

    Private Sub Woofer_Calced_Port_button_Click(sender As System.Object, e As System.EventArgs) Handles Woofer_Calced_Port_button.Click

        ' This is the vent cylinder volume Nv × Lv × π·Dv²/4 in cubic inches, divided by 1728 to
        ' give cubic feet and by 0.035315 to give liters. For one vent with Dv 2 and Lv 6: 18.85
        ' in³, 0.010908 ft³, about 0.309 L.
        BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume = BCD.Spkr.driver1.Enclosure.Vent.Nv * BCD.Spkr.driver1.Enclosure.Vent.Lv * BCD.Spkr.driver1.Enclosure.Vent.Dv ^ 2 / 4 * PI / 12 / 12 / 12 / 0.035315
        Woofer_Port_vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)
        Calculate_volume(driver_number)

    End Sub

    Private Sub Mid1_Calced_Port_button_Click(sender As System.Object, e As System.EventArgs) Handles Mid1_Calced_Port_button.Click

        ' This is the same cylinder formula as the woofer button, applied to the second driver's
        ' vent.
        BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume = BCD.Spkr.driver2.Enclosure.Vent.Nv * BCD.Spkr.driver2.Enclosure.Vent.Lv * BCD.Spkr.driver2.Enclosure.Vent.Dv ^ 2 / 4 * PI / 12 / 12 / 12 / 0.035315
        Mid_Port_vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)
        Calculate_volume(driver_number)

    End Sub


    ''' <summary>
    ''' Crossover updates happen only while the PCD window is open, and only for a selected driver
    ''' not measured on the baffle. Crossover offsets are updated before the crossover is
    ''' recalculated.
    ''' </summary>
    Public Sub Update_PCD()
        If PCD_window_open_flag = True Then

            Select Case driver_number
                Case 0
                    If BCD.Spkr.driver1.measured_on_baffle = False Then
                        Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
                Case 1
                    If BCD.Spkr.driver2.measured_on_baffle = False Then
                        Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
                Case 2
                    If BCD.Spkr.driver3.measured_on_baffle = False Then
                        Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
            End Select

        End If
    End Sub

    Public Sub Driver_select_tab_Click(sender As Object, e As EventArgs) Handles Driver_select_tab.SelectedIndexChanged
        ' The workers read driver_number and the driver's points as they go, so a run still going
        ' is finished before they change.
        Wait_for_response()
        ' The tab index maps straight to driver_number, except that a 2-way's second tab is the
        ' Tweeter page, driver3. Any other index leaves driver_number unchanged.
        Select Case Driver_select_tab.SelectedIndex
            Case 0
                driver_number = 0
            Case 1
                If Driver_select_tab.SelectedTab Is Tweeter Then driver_number = 2 Else driver_number = 1
            Case 2
                driver_number = 2
        End Select

        ' These tests run in order and the last match wins. Driver 2 is a midrange in 3-way and
        ' larger configurations; driver 3 is the tweeter in 2-way and 3-way ones. If no test
        ' matches, driver_type keeps its previous value. Driver 3 in a 4-way is one such case.
        If Is_woofer(driver_number) Then driver_type = driver_type_enum.woofer
        If Is_midrange(driver_number) Then driver_type = driver_type_enum.midrange
        If Is_tweeter(driver_number) Then driver_type = driver_type_enum.tweeter


        ' Before the tabs are set up, only driver_number and driver_type change. Afterwards, the
        ' selected baffle driver's center, height and width are copied into the working fields
        ' that the geometry steps below use.
        If tab_init_complete Then
            Select Case driver_number
                Case 0
                    driver_center = BCD.Cabinet.Baffle.Driver1.center
                    driver_height = BCD.Cabinet.Baffle.Driver1.height
                    driver_width = BCD.Cabinet.Baffle.Driver1.width

                Case 1
                    driver_center = BCD.Cabinet.Baffle.Driver2.center
                    driver_height = BCD.Cabinet.Baffle.Driver2.height
                    driver_width = BCD.Cabinet.Baffle.Driver2.width

                Case 2
                    driver_center = BCD.Cabinet.Baffle.Driver3.center
                    driver_height = BCD.Cabinet.Baffle.Driver3.height
                    driver_width = BCD.Cabinet.Baffle.Driver3.width

            End Select
            If Driver_select_tab.Focused Then ' this is to keep this even handler from activating when updating the fields with code instead of with user input

                ' These steps run in this order, and both pictures are refreshed only after all of
                ' them finish. The driver keeps its size and place. update_labels shows the selected
                ' driver's box, but the response workers read the whole cabinet's depth, as on every
                ' other path, so it is set again before they start and not changed while they run.
                get_angles_to_corners()
                find_slice_coordinates()
                get_edge_points()
                get_driver_points()
                update_labels()
                Max_Height_Width_Depth(Box.front_view, Box.side_view)
                calculate_response()

                PictureBox1.Refresh()
                PictureBox2.Refresh()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Driver1 counts as the woofer in every configuration, since no configuration is checked. The
    ''' Boolean is returned as an untyped Object.
    ''' </summary>
    Public Function Is_woofer(ByVal drive_num)
        Dim response As Boolean = False
        If drive_num = driver_enum.Driver1 Then
            response = True
        Else
        End If
        Return response
    End Function
    ''' <summary>
    ''' Driver2 is a midrange only in the 3-, 4-, 5- and 6-way configurations listed. Every other
    ''' slot or configuration gives False.
    ''' </summary>
    Public Function Is_midrange(ByVal drive_num)
        Dim response As Boolean = False
        If drive_num = driver_enum.Driver2 Then
            If BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2 Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2_sub Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_4_way Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_4_way_2 Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_5_way Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_6_way Then
                response = True
            Else
                'driver 2 is in a two way system
            End If
        Else
        End If
        Return response
    End Function
    Public Function Is_tweeter(ByVal drive_num)
        Dim response As Boolean = False
        ' In 2-way configurations driver 3 is the tweeter (driver 2 is the inactive slot), so
        ' this returns at once.
        If drive_num = driver_enum.Driver3 Then
            If BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_2_way_2 Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_2_way_2_sub Then
                response = True
                Return response
            End If
        End If

        ' This second test covers the 3-way configurations. Driver3 in a 4-, 5- or 6-way system
        ' falls through and returns False.
        If drive_num = driver_enum.Driver3 Then
            If BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2 Or
               BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2_sub Then
                response = True
            Else
            End If
        Else
            'driver 3 is not being checked in this case
        End If
        Return response
    End Function

    ''' <summary>
    ''' Both wall thickness unit buttons share one flag, so a click on either advances it and
    ''' relabels both. Only the displayed text is converted; the stored thicknesses keep their
    ''' values.
    ''' </summary>
    Private Sub Wall_thickness_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Wall_thickness_Woofer_units_Button.Click, Wall_thickness_Mid_units_Button.Click

        Wall_thickness_Units_Flag = Units.Next_Len_conv_flag(Wall_thickness_Units_Flag)

        Wall_thickness_Woofer_units_Button.Text = Units.Len_conv_text(Wall_thickness_Units_Flag)
        Wall_thickness_Mid_units_Button.Text = Units.Len_conv_text(Wall_thickness_Units_Flag)

        Woofer_Wall_Thickness_textbox.Text = Units.Len_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)
        Mid_Wall_Thickness_textbox.Text = Units.Len_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)

    End Sub

    ''' <summary>
    ''' Advances the cabinet dimensions unit, then refreshes the displays that use it.
    ''' Update_driver_offset_textbox rewrites the woofer and mid acoustic centers in the new unit,
    ''' and update_labels rewrites the labels.
    ''' </summary>
    Private Sub Cabinet_dimension_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cabinet_dimension_units_Button.Click

        Cabinet_Dimensions_Units_Flag = Units.Next_Len_conv_flag(Cabinet_Dimensions_Units_Flag)

        Wall_thickness_Woofer_units_Button.Text = Units.Len_conv_text(Wall_thickness_Units_Flag)

        ' The label text starts with a space.
        Cabinet_dimension_units_Button.Text = " " + Units.Len_conv_text(Cabinet_Dimensions_Units_Flag)

        Update_driver_offset_textbox()
        update_labels()
    End Sub

    ''' <summary>
    ''' One flag serves both volume unit buttons. The six volume boxes are redisplayed from the
    ''' liter values in the model, and those stored values are not changed.
    ''' </summary>
    Private Sub Internal_volume_Woofer_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Internal_volume_Woofer_units_Button.Click, Internal_volume_Mid_units_Button.Click

        Internal_vol_Units_Flag = Units.Next_Liters_conv_flag(Internal_vol_Units_Flag)
        Internal_volume_Woofer_units_Button.Text = Units.Liters_conv_text(Internal_vol_Units_Flag)
        Internal_volume_Mid_units_Button.Text = Units.Liters_conv_text(Internal_vol_Units_Flag)

        Woofer_Volume_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, Internal_vol_Units_Flag)
        Mid_Volume_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume, Internal_vol_Units_Flag)
        Woofer_Driver_Vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Driver_Volume, Internal_vol_Units_Flag)
        Mid_Driver_Vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Driver_Volume, Internal_vol_Units_Flag)
        Woofer_Port_vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)
        Mid_Port_vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)

    End Sub

End Class
