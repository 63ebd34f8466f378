' Sets up the baffle drawing form from the loaded project data in BCD and then handles mouse
' editing of the drawing. Load_XML copies the cabinet and driver2 enclosure outlines into Box.
' Tab_init builds the driver tabs and File menu items to match the speaker configuration.
' Units_init picks the unit flags that Load_textboxes and Initialize_local_variables pass to the
' unit conversion calls, so it should run before them for values and button captions to match. The
' MouseMove handler uses the selected driver, its geometry and the box flags to hit-test with no
' button down, to move or resize with the left button held, and then writes the change back and
' redraws.
Option Explicit On
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math


Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both charts from scratch with 500 points each, reading Frequency with Total_SPL and
    ''' Total_Phase at indexes 0 to 499, so all three arrays must hold at least 500 entries. It also
    ''' resets the drawing scale, the measurement point and the working copy of the selected driver.
    ''' </summary>
    Sub Initialize_local_variables()
        Dim index As Integer

        'Select Chart 1
        SPL_Chart.Select()

        'Initialize Chart 1
        'Clear the existing data points
        SPL_Chart.Series(0).Points.Clear()
        ' Clearing first and adding exactly 500 points keeps repeated calls from stacking old
        ' points under the new ones.
        For index = 0 To 499
            SPL_Chart.Series(0).Points.AddXY(Frequency(index), Total_SPL(index))
        Next index

        'Select Chart 2
        Phase_Chart.Select()

        'Initialize Chart 2
        'Clear the existing data points
        Phase_Chart.Series(0).Points.Clear()
        For index = 0 To 499
            Phase_Chart.Series(0).Points.AddXY(Frequency(index), Total_Phase(index))
        Next index

        ' Splits the 500 points into four index ranges. With start1 125 and start2 250, start3 is
        ' 375, which gives 0 to 124, 125 to 249, 250 to 374 and 375 to 499.
        start0 = 0
        start1 = 125
        start2 = 250
        start3 = start1 + start2
        end0 = start1 - 1
        end1 = start2 - 1
        end2 = start3 - 1
        end3 = 499

        'Initalize drawing scale factors and track bar value
        Drawing_scale_trackbar.Value = 5
        ' Set to the same value as the track bar so the scale and the slider agree until the user
        ' moves it.
        Drawing_scale = 5

        'Initialize the measurement point distance and the driver distance variables
        measurement_distance = BCD.Cabinet.Baffle.Measurement_distance / 12
        ' The box shows the stored distance converted by Len_to_units, while measurement_distance
        ' above keeps the stored value divided by 12, so 36 stored gives 3.
        Meas_dist_TextBox.Text = Len_to_units(BCD.Cabinet.Baffle.Measurement_distance, Meas_Pt_Distance_Units_Flag)

        'Initialize show interior flag
        Show_interior_flag = False

        'Intialize the dash pattern for the dash line pen
        bluePen.DashStyle = Drawing2D.DashStyle.Dash

        'Select the first driver and load its position and size
        driver_number = 0
        ' Driver index 0 goes with Driver1's data; the mouse handler moves and resizes these
        ' working copies and passes driver_number to Is_woofer, Is_midrange and Is_tweeter.
        driver_center = BCD.Cabinet.Baffle.Driver1.center
        driver_height = BCD.Cabinet.Baffle.Driver1.height
        driver_width = BCD.Cabinet.Baffle.Driver1.width

    End Sub

    ''' <summary>
    ''' Copies four outlines into Box: the cabinet front and side views, and the front and side
    ''' views of driver2's enclosure. Each count is copied before its corners, and the loop runs
    ''' count minus one times plus one, so a count of zero copies no corners. Box's corner arrays
    ''' must have room for every corner.
    ''' </summary>
    Sub Load_XML()
        Dim corner_index As Integer

        'Read the Front_view.number_of_corners value from the XML file
        Box.front_view.number_of_corners = BCD.Cabinet.Box.Front_Dimensions.number_of_corners
        'Read the front view corner coordinates from the XML file
        For corner_index = 0 To Box.front_view.number_of_corners - 1
            Box.front_view.corner(corner_index) = BCD.Cabinet.Box.Front_Dimensions.corners(corner_index)
        Next corner_index

        'Read the Side_view.number_of_corners value from the XML file
        Box.side_view.number_of_corners = BCD.Cabinet.Box.Side_Dimensions.number_of_corners
        'Read the side view corner coordinates from the XML file
        For corner_index = 0 To Box.side_view.number_of_corners - 1
            Box.side_view.corner(corner_index) = BCD.Cabinet.Box.Side_Dimensions.corners(corner_index)
        Next corner_index

        'Read the mid_front_view.number_of_corners value from the XML file
        Box.mid_front_view.number_of_corners = BCD.Spkr.driver2.Enclosure.Front_Dimensions.number_of_corners
        'Read the mid_front_view corner coordinates from the XML file
        For corner_index = 0 To Box.mid_front_view.number_of_corners - 1
            ' The mid outlines come from driver2's enclosure and not from the cabinet.
            ' check_for_mid_frontview and move_mid_front_segments work on them.
            Box.mid_front_view.corner(corner_index) = BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(corner_index)
        Next corner_index

        'Read the mid_side_view.number_of_corners value from the XML file
        Box.mid_side_view.number_of_corners = BCD.Spkr.driver2.Enclosure.Side_Dimensions.number_of_corners
        'Read the mid_side_view corner coordinates from the XML file
        For corner_index = 0 To Box.mid_side_view.number_of_corners - 1
            Box.mid_side_view.corner(corner_index) = BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(corner_index)
        Next corner_index


    End Sub

    ''' <summary>
    ''' Removes all three driver tabs, then adds them back for each configuration group. tab_index
    ''' follows the position of the last page added so its caption can be set to that driver's name.
    ''' A configuration in none of the groups leaves no tabs and leaves the File menu items as they
    ''' were.
    ''' </summary>
    Sub Tab_init()

        'Clear all tabs and rebuild them
        Driver_select_tab.TabPages.Remove(Woofer)
        ' Removing every page first lets this routine run again without adding duplicate tabs.
        Driver_select_tab.TabPages.Remove(Midrange)
        Driver_select_tab.TabPages.Remove(Tweeter)

        ' Since the pages were just removed, the first tab added in any group sits at position 0.
        Dim tab_index As Integer = 0

        'add needed tabs
        If BCD.Spkr.Configuration = Sys_config_type.Sys_other Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_sub Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_2_full Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_2_full_sub Then

            ' Single-driver group: only the Woofer tab with driver1's name. Only File menu item 0
            ' is visible.
            Driver_select_tab.TabPages.Add(Woofer)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver1.driver_name

            FileToolStripMenuItem.DropDownItems(0).Visible = True
            FileToolStripMenuItem.DropDownItems(1).Visible = False
            FileToolStripMenuItem.DropDownItems(2).Visible = False
        End If

        'add needed tabs
        If BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_2_way_2 Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_2_way_2_sub Then

            ' A 2-way is driver1 and driver3 (driver2 is the inactive slot), so the Tweeter tab
            ' shows driver3's name here as in the 3-way-and-up group.
            Driver_select_tab.TabPages.Add(Woofer)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver1.driver_name

            ' Woofer sits at 0, so the Tweeter page added next goes to position 1. Menu items 0
            ' and 2 are shown and item 1 is hidden.
            tab_index += 1
            Driver_select_tab.TabPages.Add(Tweeter)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver3.driver_name

            FileToolStripMenuItem.DropDownItems(0).Visible = True
            FileToolStripMenuItem.DropDownItems(1).Visible = False
            FileToolStripMenuItem.DropDownItems(2).Visible = True
        End If

        'add needed tabs
        If BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2 Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2_sub Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_4_way Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_4_way_2 Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_4_full Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_5_way Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_5_1 Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_6_way Or _
           BCD.Spkr.Configuration = Sys_config_type.Sys_7_1 Then

            ' Three-way-and-up group: Woofer at 0, Midrange at 1 and Tweeter at 2, captioned with
            ' driver1, driver2 and driver3 names, and all three File menu items shown.
            Driver_select_tab.TabPages.Add(Woofer)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver1.driver_name

            tab_index += 1
            Driver_select_tab.TabPages.Add(Midrange)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver2.driver_name

            tab_index += 1
            Driver_select_tab.TabPages.Add(Tweeter)
            Driver_select_tab.TabPages(tab_index).Text = BCD.Spkr.driver3.driver_name

            FileToolStripMenuItem.DropDownItems(0).Visible = True
            FileToolStripMenuItem.DropDownItems(1).Visible = True
            FileToolStripMenuItem.DropDownItems(2).Visible = True
        End If

        'Select the first tab
        Driver_select_tab.SelectedIndex = 0
        ' Resetting driver_number keeps it in step with the first tab just selected, so the mouse
        ' handler treats the woofer as the selected driver.
        driver_number = 0

        'Flag that the tabs have been initialized
        tab_init_complete = True

    End Sub

    ''' <summary>
    ''' Fills the enclosure, measurement and roundover text boxes from BCD. Each value and its units
    ''' button caption use the same flag, so the number and its label stay consistent.
    ''' </summary>
    Sub Load_textboxes()
        Woofer_Wall_Thickness_textbox.Text = Len_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)
        Wall_thickness_Woofer_units_Button.Text = Len_conv_text(Wall_thickness_Units_Flag)
        Mid_Wall_Thickness_textbox.Text = Len_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)
        Wall_thickness_Mid_units_Button.Text = Len_conv_text(Wall_thickness_Units_Flag)

        'Update the woofer driver volume textbox
        Woofer_Driver_Vol_textbox.Text = Liters_to_units(BCD.Spkr.driver1.Driver_Volume, Internal_vol_Units_Flag)
        Internal_volume_Woofer_units_Button.Text = Liters_conv_text(Internal_vol_Units_Flag)

        'Update the midrange driver volume textbox
        Mid_Driver_Vol_textbox.Text = Liters_to_units(BCD.Spkr.driver2.Driver_Volume, Internal_vol_Units_Flag)
        Internal_volume_Mid_units_Button.Text = Liters_conv_text(Internal_vol_Units_Flag)

        ' Math.Round rounds halves to even by default, so 12.5 shows as 12 and 13.5 as 14. Str
        ' puts a leading space before a non-negative number.
        Woofer_Bracing_textbox.Text = Str(Math.Round(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage))
        Mid_Bracing_textbox.Text = Str(Math.Round(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Bracing_percentage))
        Woofer_Port_vol_textbox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)
        Mid_Port_vol_textbox.Text = Liters_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)

        Meas_dist_TextBox.Text = Len_to_units(BCD.Cabinet.Baffle.Measurement_distance, Meas_Pt_Distance_Units_Flag)
        Meas_height_TextBox.Text = Len_to_units(BCD.Cabinet.Baffle.Measurement_height, Meas_Pt_Distance_Units_Flag)
        Measurement_point_units_button.Text = Len_conv_text(Meas_Pt_Distance_Units_Flag)
        Driver_Height_Woofer_units_Button.Text = Len_conv_text(Height_z_Offset_Units_Flag)
        Driver_Height_Mid_units_Button.Text = Len_conv_text(Height_z_Offset_Units_Flag)
        Driver_Height_Tweeter_units_Button.Text = Len_conv_text(Height_z_Offset_Units_Flag)

        ' Runs after the height button captions are set, using the same Height_z_Offset_Units_Flag
        ' state.
        Driver_Heights_and_Offsets()

        ' Both reflection choices start at "None", and the 3D position button and label stay
        ' disabled.
        DistanceToWall_combobox.SelectedItem = "None"
        Floor_Reflection_combobox.SelectedItem = "None"
        Edit3D_position_button.Enabled = False
        Label_3D_position.Enabled = False

        'Load the radius
        Roundover_radius_TextBox.Text = Len_to_units(BCD.Cabinet.Baffle.Roundover_radius, Roundover_Units_Flag)
        Roundover_units_button.Text = Len_conv_text(Roundover_Units_Flag)

        'Roundover flag
        Roundover_CheckBox.Checked = BCD.Cabinet.Baffle.Roundover

    End Sub

    ''' <summary>
    ''' Applies the project chart options to the SPL chart: 3D view, area and background colors and
    ''' gradients, palette, line widths, minor grids and axis colors.
    ''' </summary>
    Sub SPL_Chart_init()

        SPL_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        SPL_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        SPL_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        SPL_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        SPL_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        SPL_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        SPL_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        SPL_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        SPL_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        SPL_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        SPL_Chart.Palette = BCD.Project.Chart_options.Line_palette
        ' Gives every series the base line thickness first.
        For i = 0 To SPL_Chart.Series.Count - 1

            SPL_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next i

        'Minor Grid On/Off
        SPL_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        SPL_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid

        SPL_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        SPL_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)

        SPL_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        SPL_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        ' Must come after the loop, which would otherwise overwrite it. With Line_thickness 2, the
        ' other series draw at 2 and series 0 draws at 3.
        SPL_Chart.Series(0).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1

    End Sub

    ''' <summary>
    ''' Applies the same options to the phase chart in the same order as SPL_Chart_init, so changes
    ''' to one should be made to the other to keep the two charts alike.
    ''' </summary>
    Sub Phase_Chart_init()

        Phase_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Phase_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Phase_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Phase_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        Phase_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Phase_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Phase_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Phase_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Phase_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Phase_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Phase_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For i = 0 To Phase_Chart.Series.Count - 1

            Phase_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next i

        'Minor Grid On/Off
        Phase_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Phase_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid

        Phase_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Phase_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)

        Phase_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Phase_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        Phase_Chart.Series(0).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1

    End Sub

    ''' <summary>
    ''' Maps the project default to the six unit flags. "D" and "E" set the same flags: "I" for all
    ''' lengths and "F" for volume. "M" sets "C" for wall thickness and roundover, "M" for heights,
    ''' measurement point and cabinet dimensions, and "L" for volume. Any other value leaves the
    ''' flags unchanged.
    ''' </summary>
    Sub Units_init()

        'Check the default units to set the initial units flags
        Select Case BCD.Project.Units_default
            Case "D"
                'Set the default units to Decimal Feet
                Wall_thickness_Units_Flag = "I"
                Internal_vol_Units_Flag = "F"
                Height_z_Offset_Units_Flag = "I"
                Meas_Pt_Distance_Units_Flag = "I"
                Cabinet_Dimensions_Units_Flag = "I"
                Roundover_Units_Flag = "I"

            Case "E"
                'Set the default units to Inches
                Wall_thickness_Units_Flag = "I"
                Internal_vol_Units_Flag = "F"
                Height_z_Offset_Units_Flag = "I"
                Meas_Pt_Distance_Units_Flag = "I"
                Cabinet_Dimensions_Units_Flag = "I"
                Roundover_Units_Flag = "I"

            Case "M"
                'Set the default units to Meters
                Wall_thickness_Units_Flag = "C"
                Internal_vol_Units_Flag = "L"
                Height_z_Offset_Units_Flag = "M"
                Meas_Pt_Distance_Units_Flag = "M"
                Cabinet_Dimensions_Units_Flag = "M"
                Roundover_Units_Flag = "C"
        End Select


    End Sub

    ''' <summary>
    ''' Handles each mouse move over the front view. With no button down it hit-tests the selected
    ''' driver's shapes. With the left button down it drags a driver, its edge, corners or segments.
    ''' </summary>
    Private Sub PictureBox1_mouseover(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        x = e.X
        y = e.Y

        ' Runs before the position is compared with the previous one.
        keep_box_on_canvas()

        ' no_mouse_change lets the resize branch below skip work when a move event reports the
        ' same point.
        If x = last_x And y = last_y Then
            no_mouse_change = True
        Else
            no_mouse_change = False
        End If

        last_x = x
        last_y = y


        'Check mouse button
        If e.Button = Windows.Forms.MouseButtons.None Then
            'No mouse button down
            'Clear all box flags
            box_flag_clear()
            'Determine which (if any) of the drivers is the selected one
            If Is_woofer(driver_number) Then
                ' For the woofer, driver hits are checked first, then cabinet corners. Sides are
                ' tested only when no corner was found, so a corner wins where both are close.
                check_for_drivers()
                check_for_corners_frontview()
                If Corner_found_flag = False Then
                    check_for_sides_frontview()
                End If
            End If

            ' For the midrange, drivers are checked and then the driver2 enclosure outline. For
            ' the tweeter, only drivers are checked.
            If Is_midrange(driver_number) Then
                check_for_drivers()
                check_for_mid_frontview()
            End If

            If Is_tweeter(driver_number) Then
                check_for_drivers()
            End If

            PictureBox1.Refresh()

        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then

            If driver_selected Then

                If driver_perim_selected = False Then

                    ' Moves the center only if the driver's full height stays between the inside
                    ' limits. With driver_height 40 and y 100 it would span 80 to 120.
                    If y - driver_height / 2 >= inside_min_y() And y + driver_height / 2 <= inside_max_y() Then

                        ' The offsets are taken before the center is overwritten so the midrange
                        ' box can be shifted by the same amount as its driver.
                        delta_x = x - driver_center.X
                        delta_y = y - driver_center.Y
                        driver_center.X = x
                        driver_center.Y = y

                        If Is_midrange(driver_number) Then
                            Move_mid_box_with_driver(delta_x, delta_y)
                        ElseIf driver_number = 2 Then
                        End If

                        ' Writes the new position back, recomputes the side view and then redraws,
                        ' so the side view uses the updated center.
                        Driver_XML_update()
                        Calc_driver_sideview()
                        PictureBox1.Refresh()


                    End If


                Else

                    ' Resizes from the driver edge only when the pointer actually moved.
                    If no_mouse_change = False Then
                        Label_driver.Show()

                        driver_resize()

                        update_labels()
                        Calc_driver_sideview()

                        PictureBox1.Refresh()
                    End If

                End If
                ' The second picture box is redrawn after any move or resize of a selected driver.
                PictureBox2.Refresh()
            End If

            ' Corner and segment dragging runs for the woofer or midrange whether or not a driver
            ' was moved above. Then get_driver_points refreshes the driver points for any
            ' left-button drag.
            If Is_woofer(driver_number) Then
                move_front_corners()
                move_front_segments()
                update_labels()

            ElseIf Is_midrange(driver_number) Then
                move_mid_front_segments()
                update_labels()
            End If

            get_driver_points()


        End If

    End Sub

End Class
