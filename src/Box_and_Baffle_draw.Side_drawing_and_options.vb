' Paints the cabinet's side view and the driver outlines onto a paint event's Graphics, choosing
' pen and fill from the selection fields, and handles the option controls that write into the
' Main.BCD cabinet and speaker model. Most text-box and check-box handlers act only while their
' own control has focus, so text or state set from code updates the display without recalculating.
' They convert the input with Units, store it, then trigger a recalculation through
' PictureBox1_mouseup(Nothing, Nothing), Calculate_volume or Update_PCD. Handlers that change
' geometry call Draw_boxes or Draw_mid_boxes before Refresh, so the forced repaint comes after
' that call.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    '*****************************
    'Draw the Drivers 
    '*****************************
    Sub draw_driver(ByVal driver_box, ByVal selected, ByVal e)    'driver_box is a ellipse
        '==============================================================================
        If selected Then    'set the color
            ' The parameters have no type, so they are Object and every call on e is late-bound; e
            ' must expose Graphics. A selected driver's outline shows the edit mode: red over
            ' whitesmoke when driver_selected is set without driver_perim_selected, gold over
            ' white when the perimeter is chosen, and thick black over white when driver_selected
            ' is False. An unselected driver gets an outline only, with no fill.
            If driver_selected Then
                If Not driver_perim_selected Then
                    e.Graphics.DrawEllipse(redPen, driver_box)
                    e.Graphics.fillEllipse(Brushes.WhiteSmoke, driver_box)
                Else 'perim is selected
                    e.Graphics.DrawEllipse(goldPen, driver_box)
                    e.Graphics.fillEllipse(Brushes.White, driver_box)
                End If
            Else
                e.Graphics.DrawEllipse(thickblackPen, driver_box)
                e.Graphics.fillEllipse(Brushes.White, driver_box)
            End If
        Else    'unselected
            e.Graphics.DrawEllipse(outlinePen, driver_box)
        End If
    End Sub

    '======================================================================================
    Sub Draw_Side_PolygonPoint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' This reads the form-level driver_number, which Draw_driver_sides shadows with a local.
        ' Selection 0 gives a thick outline and a fill from Poly_fill_color, or light yellow while
        ' golden_flag_side is set. Any other selection gives a thin outline and always
        ' Poly_fill_color.
        If driver_number = 0 Then
            e.Graphics.DrawPolygon(thickblackPen, Side_PolyPoints)
            If golden_flag_side Then
                e.Graphics.FillPolygon(Brushes.LightYellow, Side_PolyPoints)
            Else 'draw color
                e.Graphics.FillPolygon(Poly_fill_color, Side_PolyPoints)
            End If
        Else
            e.Graphics.DrawPolygon(outlinePen, Side_PolyPoints)
            e.Graphics.FillPolygon(Poly_fill_color, Side_PolyPoints)
        End If

    End Sub

    '======================================================================================
    Sub Draw_Side_mid_box(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' The mid box is filled only when driver_number is 1. Otherwise it gets an outline only,
        ' so whatever was painted under it stays visible, and the order in which these Draw_ subs
        ' are called decides what ends up on top.
        If driver_number = 1 Then
            e.Graphics.DrawPolygon(thickblackPen, Side_Mid_PolyPoints)
            e.Graphics.FillPolygon(Brushes.LightGray, Side_Mid_PolyPoints)
        Else
            e.Graphics.DrawPolygon(outlinePen, Side_Mid_PolyPoints)
        End If
    End Sub

    '======================================================================================
    Sub Draw_driver_sides(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' This local hides the form field of the same name, so the loop leaves untouched the
        ' selection that the other Draw_ subs read.
        Dim driver_number As Integer

        ' Loop index 0 to 2 maps to driver1 to driver3 and to driver_side_outline(0) to (2), so
        ' that array needs at least three rectangles. An inactive driver leaves its slot
        ' unpainted.
        For driver_number = 0 To 2
            'Check for active drivers
            Select Case driver_number
                Case 0 'Tweeter
                    If Main.BCD.Spkr.driver1.active Then    ' <---- if drivers are not active no point in drawing them
                        e.Graphics.fillRectangle(Brushes.Purple, driver_side_outline(0))
                    End If
                Case 1 'Mid-driver
                    If Main.BCD.Spkr.driver2.active Then
                        e.Graphics.fillRectangle(Brushes.Purple, driver_side_outline(1))
                    End If
                Case 2 'woofer
                    If Main.BCD.Spkr.driver3.active Then
                        e.Graphics.fillRectangle(Brushes.Purple, driver_side_outline(2))
                    End If
            End Select
        Next

    End Sub

    '======================================================================================
    Sub Draw_Side_Inner_Poly(ByVal e As System.Windows.Forms.PaintEventArgs)

        e.Graphics.DrawPolygon(mediumblackPen, Side_Inner_PolyPoints)
        ' The inner polygon takes its colour from golden_flag_front, while the outer side polygon
        ' reads golden_flag_side.
        If golden_flag_front Then
            e.Graphics.FillPolygon(Brushes.LightYellow, Side_Inner_PolyPoints)
        Else
            e.Graphics.FillPolygon(Brushes.White, Side_Inner_PolyPoints)
        End If
    End Sub

    '======================================================================================
    Private Sub Roundover_CheckBoxChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roundover_CheckBox.CheckedChanged
        ' CheckedChanged also fires when code sets Checked, so the focus test limits writes to the
        ' model and the recalculation to the user's own click.
        If Roundover_CheckBox.Focused Then
            If Roundover_CheckBox.Checked Then
                Main.BCD.Cabinet.Baffle.Roundover = True
            Else
                Main.BCD.Cabinet.Baffle.Roundover = False

            End If
            ' The recalculation normally run on mouse release is called with both arguments
            ' Nothing, so that handler must not touch sender or e.
            PictureBox1_mouseup(Nothing, Nothing)
        End If
    End Sub

    Private Sub Roundover_radius_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roundover_radius_TextBox.TextChanged
        If Roundover_radius_TextBox.Focused Then
            ' Val reads only the leading number, so empty or non-numeric text stores 0. The radius
            ' is stored as typed, with no Units conversion and no range check.
            Main.BCD.Cabinet.Baffle.Roundover_radius = Val(Roundover_radius_TextBox.Text)
            PictureBox1_mouseup(Nothing, Nothing)
        End If
        ' Focus is requested even when the box was not focused, so text set from code, such as by
        ' the wheel handler, pulls focus here.
        Roundover_radius_TextBox.Focus()
    End Sub

    Private Sub Roundover_radius_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Roundover_radius_TextBox.MouseWheel
        ' Get_next_value steps the current radius by the wheel delta using kind "T". Setting Text
        ' then raises TextChanged, which recalculates only if this box has focus.
        Main.BCD.Cabinet.Baffle.Roundover_radius = Get_next_value(e.Delta, "T", Main.BCD.Cabinet.Baffle.Roundover_radius)
        Roundover_radius_TextBox.Text = Units.Len_to_units(Main.BCD.Cabinet.Baffle.Roundover_radius, Wall_thickness_Units_Flag)
        Roundover_radius_TextBox.Focus()
    End Sub

    Private Sub Driver_point_source_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Driver_point_source_CheckBox.CheckedChanged
        If Driver_point_source_CheckBox.Focused Then
            If Driver_point_source_CheckBox.Checked Then
                driver_point_source_flag = True
            Else
                driver_point_source_flag = False
            End If
            ' A drag made while the box was ticked left no face points, so they are taken again.
            get_driver_points()
            PictureBox1_mouseup(Nothing, Nothing)

            ' The point-source flag and the new driver points change the drawing, so the shapes
            ' are redrawn and the picture repainted after the recalculation.
            Draw_boxes()
            PictureBox1.Refresh()
        End If
    End Sub

    Private Sub Drawing_scale_trackbar_scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drawing_scale_trackbar.Scroll
        ' While the thumb is dragged, only the labels, shapes and both pictures are updated. The
        ' recalculation waits for the MouseUp handler below.
        Drawing_scale = Drawing_scale_trackbar.Value
        update_labels()
        Draw_boxes()
        PictureBox1.Refresh()
        PictureBox2.Refresh()
    End Sub

    Private Sub Drawing_scale_trackbar_mouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drawing_scale_trackbar.MouseUp
        PictureBox1_mouseup(Nothing, Nothing)
    End Sub

    Private Sub Meas_dist_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Meas_dist_TextBox.TextChanged
        If Meas_dist_TextBox.Focused Then
            ' The distance is stored in inches and mirrored in feet in measurement_distance; for
            ' example, 36 inches gives 3.0.
            Main.BCD.Cabinet.Baffle.Measurement_distance = Units.Convert_to_inches(Val(Meas_dist_TextBox.Text), Meas_Pt_Distance_Units_Flag)
            measurement_distance = Main.BCD.Cabinet.Baffle.Measurement_distance / 12
            PictureBox1_mouseup(Nothing, Nothing)
            ' The plot at the run's end selects the chart, so the box takes the focus back after it.
            Wait_for_response()
            Meas_dist_TextBox.Focus()
        End If
    End Sub

    Private Sub Meas_height_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Meas_height_TextBox.TextChanged
        If Meas_height_TextBox.Focused Then
            ' Height takes a different path from distance: offsets are recomputed first, so
            ' Update_PCD runs on the new heights, and PictureBox1_mouseup is not called.
            Main.BCD.Cabinet.Baffle.Measurement_height = Units.Convert_to_inches(Val(Meas_height_TextBox.Text), Meas_Pt_Distance_Units_Flag)
            Driver_Heights_and_Offsets()
            Update_PCD()
            Meas_height_TextBox.Focus()
        End If
    End Sub

    Private Sub Meas_height_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Meas_height_TextBox.MouseWheel
        Main.BCD.Cabinet.Baffle.Measurement_height = Get_next_value(e.Delta, "H", Main.BCD.Cabinet.Baffle.Measurement_height)
        ' Str adds a leading space for non-negative numbers. The height is shown in inches without
        ' Units conversion, while typed text is converted from Meas_Pt_Distance_Units_Flag.
        Meas_height_TextBox.Text = Str(Main.BCD.Cabinet.Baffle.Measurement_height)
        Meas_height_TextBox.Focus()
    End Sub

    Private Sub Show_interior_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Show_interior_CheckBox.CheckedChanged

        ' There is no focus test here, so setting Checked from code also redraws both pictures.
        If Show_interior_CheckBox.Checked Then
            Show_interior_flag = True
        Else
            Show_interior_flag = False
        End If
        Draw_boxes()
        PictureBox1.Refresh()
        PictureBox2.Refresh()
    End Sub

    Private Sub Edge_point_checkbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edge_point_checkbox.CheckedChanged
        If Edge_point_checkbox.Checked Then
            edge_point_flag = True
        Else
            edge_point_flag = False
        End If
        Draw_boxes()
        PictureBox1.Refresh()
    End Sub

    Private Sub Baffle_enable_checkbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Baffle_enable_checkbox.CheckedChanged
        If Baffle_enable_checkbox.Checked Then
            Main.Baffle_response_enabled = True
        Else
            Main.Baffle_response_enabled = False
        End If
        ' The crossover SPL is recomputed only while its window is open. Otherwise the flag is
        ' just stored for later.
        If Main.PCD_window_open_flag Then Main.Update_Crossover_SPL()

    End Sub

    Private Sub Floor_Reflection_combobox_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles Floor_Reflection_combobox.SelectedIndexChanged
        ' SelectedItem is an Object compared with strings through late binding. "3 ft" gives 36
        ' inches. An entry not listed still sets the flag but keeps the previous distance.
        If Floor_Reflection_combobox.SelectedItem <> "None" Then
            Floor_Bounce_flag = True
            Select Case Floor_Reflection_combobox.SelectedItem
                Case "1 ft"
                    distance_to_floor_in_inches = 12.0
                Case "2 ft"
                    distance_to_floor_in_inches = 24.0
                Case "3 ft"
                    distance_to_floor_in_inches = 36.0
                Case "4 ft"
                    distance_to_floor_in_inches = 48.0
            End Select
        Else
            Floor_Bounce_flag = False
        End If
        ' Flag and distance are set even for the designer's selection. Only a selection after
        ' the window's set-up triggers the recalculation.
        If tab_init_complete Then
            PictureBox1_mouseup(Nothing, Nothing)
        End If
    End Sub

    Private Sub DistanceToWall_combobox_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles DistanceToWall_combobox.SelectedIndexChanged
        ' The wall list differs from the floor list: it offers 1, 2, 4 and 8 ft, and "8 ft" gives
        ' 96 inches.
        If DistanceToWall_combobox.SelectedItem <> "None" Then
            Wall_Bounce_flag = True
            Select Case DistanceToWall_combobox.SelectedItem
                Case "1 ft"
                    distance_to_wall_in_inches = 12.0
                Case "2 ft"
                    distance_to_wall_in_inches = 24.0
                Case "4 ft"
                    distance_to_wall_in_inches = 48.0
                Case "8 ft"
                    distance_to_wall_in_inches = 12.0 * 8.0
            End Select
        Else
            Wall_Bounce_flag = False
        End If
        If tab_init_complete Then
            PictureBox1_mouseup(Nothing, Nothing)
        End If
    End Sub

    '*****************************
    'Get values from all cabinets
    '*****************************
    Private Sub Woofer_Wall_Thickness_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Wall_Thickness_textbox.TextChanged
        If Woofer_Wall_Thickness_textbox.Focused Then
            ' Only a positive number is stored. Zero, negative or non-numeric text turns the box
            ' the error colour and keeps the old thickness, yet the redraw and volume steps below
            ' still run.
            If Val(Woofer_Wall_Thickness_textbox.Text) > 0 Then
                temp = Val(Woofer_Wall_Thickness_textbox.Text)
                Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness = Units.Convert_to_inches(temp, Wall_thickness_Units_Flag)
                Woofer_Wall_Thickness_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Woofer_Wall_Thickness_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.error_color_HTML)
            End If

            Draw_boxes()

            ' Calculate_volume gets the form's current driver_number, not a fixed index for this
            ' box.
            Calculate_volume(driver_number)

            PictureBox1.Refresh()
            PictureBox2.Refresh()

            ' A flush-mounted driver has offset 0. Otherwise the offset is the negative wall
            ' thickness, so a 0.75 inch wall gives -0.75. It is set before the offset text box and
            ' Update_PCD are refreshed, so both see the new value.
            If Main.BCD.Cabinet.Baffle.Driver1.flushmount Then
                Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = 0.0
            Else
                Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = -Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness
            End If
            Update_driver_offset_textbox()
            Update_PCD()
            Woofer_Wall_Thickness_textbox.Focus()
        End If
    End Sub

    Private Sub Woofer_Wall_Thickness_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Woofer_Wall_Thickness_textbox.MouseWheel
        ' Unlike the mid wheel handler, this one does not redraw; it only steps the model value
        ' and rewrites the text.
        Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness = Get_next_value(e.Delta, "T", Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness)
        Woofer_Wall_Thickness_textbox.Text = Units.Len_to_units(Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)
    End Sub

    Private Sub Woofer_Driver_Vol_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Driver_Vol_textbox.TextChanged
        If Woofer_Driver_Vol_textbox.Focused Then
            ' The typed number, in display units, must be at most half of Box_volume. With
            ' Box_volume 40, 20 is accepted and 20.5 turns the box light yellow and keeps the old
            ' volume.
            If Val(Woofer_Driver_Vol_textbox.Text) <= (Box_volume / 2.0) Then
                Main.BCD.Spkr.driver1.Driver_Volume = Units.Convert_to_Liters(Val(Woofer_Driver_Vol_textbox.Text), Internal_vol_Units_Flag)
                Woofer_Driver_Vol_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Woofer_Driver_Vol_textbox.BackColor = Color.LightYellow
            End If
            Calculate_volume(driver_number)
        End If
    End Sub

    Private Sub Woofer_Driver_Vol_textbox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Woofer_Driver_Vol_textbox.MouseWheel
        ' The step is taken in the display unit and then converted back to liters. 0.035315 turns
        ' liters into cubic feet and 61.024 into cubic inches, so 10 L steps from 0.35315 ft³. An
        ' unknown flag changes nothing, but the text is still rewritten.
        Select Case Internal_vol_Units_Flag
            Case "L"
                Main.BCD.Spkr.driver1.Driver_Volume = Get_next_value(e.Delta, "VL", Main.BCD.Spkr.driver1.Driver_Volume)
            Case "F"
                Main.BCD.Spkr.driver1.Driver_Volume = Units.Convert_to_Liters(Get_next_value(e.Delta, "V", Main.BCD.Spkr.driver1.Driver_Volume * 0.035315), Internal_vol_Units_Flag)
            Case "I"
                Main.BCD.Spkr.driver1.Driver_Volume = Units.Convert_to_Liters(Get_next_value(e.Delta, "VI", Main.BCD.Spkr.driver1.Driver_Volume * 61.024), Internal_vol_Units_Flag)
        End Select
        Woofer_Driver_Vol_textbox.Text = Units.Liters_to_units(Main.BCD.Spkr.driver1.Driver_Volume, Internal_vol_Units_Flag)
    End Sub

    Private Sub Woofer_Bracing_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Bracing_textbox.TextChanged
        If Woofer_Bracing_textbox.Focused Then
            ' Up to 50 percent is accepted and stored as typed. There is no lower bound, so a
            ' negative value is stored.
            If Val(Woofer_Bracing_textbox.Text) <= 50.0 Then
                Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage = Val(Woofer_Bracing_textbox.Text)
                Woofer_Bracing_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Woofer_Bracing_textbox.BackColor = Color.LightYellow
            End If
            Calculate_volume(driver_number)
        End If
    End Sub

    Private Sub Woofer_Bracing_textbox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Woofer_Bracing_textbox.MouseWheel
        Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage = Get_next_value(e.Delta, "B", Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage)
        Woofer_Bracing_textbox.Text = Str(Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage)

    End Sub

    Private Sub Woofer_Port_vol_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Port_vol_textbox.TextChanged
        If Woofer_Port_vol_textbox.Focused Then
            ' Port volume follows the same half-of-Box_volume limit but signals a rejected value
            ' with the project's error colour instead of fixed light yellow.
            If Val(Woofer_Port_vol_textbox.Text) <= (Box_volume / 2.0) Then
                Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume = Units.Convert_to_Liters(Val(Woofer_Port_vol_textbox.Text), Internal_vol_Units_Flag)
                Woofer_Port_vol_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Woofer_Port_vol_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.error_color_HTML)
            End If
            Calculate_volume(driver_number)
        End If
    End Sub

    Private Sub Mid_Wall_Thickness_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid_Wall_Thickness_textbox.TextChanged
        ' This mirrors the woofer handler for driver2, but it redraws with Draw_mid_boxes and does
        ' not refresh the driver offset text box.
        If Mid_Wall_Thickness_textbox.Focused Then
            If Val(Mid_Wall_Thickness_textbox.Text) > 0 Then
                temp = Val(Mid_Wall_Thickness_textbox.Text)
                Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness = Units.Convert_to_inches(temp, Wall_thickness_Units_Flag)
                Mid_Wall_Thickness_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Mid_Wall_Thickness_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.error_color_HTML)
            End If
            Draw_mid_boxes()
            Calculate_volume(driver_number)
            PictureBox1.Refresh()
            PictureBox2.Refresh()

            If Main.BCD.Cabinet.Baffle.Driver2.flushmount Then
                Main.BCD.Cabinet.Baffle.Driver2.flushmount_offset = 0.0
            Else
                Main.BCD.Cabinet.Baffle.Driver2.flushmount_offset = -Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness
            End If
            Update_PCD()
            Mid_Wall_Thickness_textbox.Focus()
        End If
    End Sub

    Private Sub Mid_Wall_Thickness_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mid_Wall_Thickness_textbox.MouseWheel
        Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness = Get_next_value(e.Delta, "T", Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness)
        Mid_Wall_Thickness_textbox.Text = Units.Len_to_units(Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness, Wall_thickness_Units_Flag)
        ' Unlike the woofer wheel handler, this one redraws and repaints at once.
        Draw_mid_boxes()

        PictureBox1.Refresh()
        PictureBox2.Refresh()
    End Sub

    Private Sub Mid_Driver_Vol_textbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid_Driver_Vol_textbox.TextChanged
        If Mid_Driver_Vol_textbox.Focused Then
            ' The mid driver's volume is limited against half of Mid_inner_volume rather than
            ' Box_volume.
            If Val(Mid_Driver_Vol_textbox.Text) <= (Mid_inner_volume / 2.0) Then
                Main.BCD.Spkr.driver2.Driver_Volume = Units.Convert_to_Liters(Val(Mid_Driver_Vol_textbox.Text), Internal_vol_Units_Flag)
                Mid_Driver_Vol_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Mid_Driver_Vol_textbox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.error_color_HTML)
            End If
            Calculate_volume(driver_number)
        End If
    End Sub

End Class
