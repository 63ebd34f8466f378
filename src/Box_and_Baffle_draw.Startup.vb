' Sets up the baffle drawing form when it loads, keeps its chart tab sized as the window grows,
' and clears Main's open flag when it closes. Loading runs in a fixed order: units, tabs and XML
' data, polygon points, local variables and text boxes, then drawing and bounding-box
' segmentation, charts, driver points, and the four calculation routines. Volume and offset are
' then computed for driver 1 and for each active driver 2 and 3. The shared driver_number is set
' before each of these runs. The form and chart sizes captured at load are the base that resizing
' scales from.
Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    Public WithEvents Woofer_Driver_Vol_textbox As System.Windows.Forms.TextBox

    Private Sub Box_and_Baffle_draw_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Color_Chooser.Color_set(Me)
        ' Add Response to Crossover shows the setting kept from an earlier opening.
        Baffle_enable_checkbox.Checked = Main.Baffle_response_enabled
        ' Mono gives every TextBox a built-in edit menu that takes the right click before the
        ' port volume box's ContextMenuStrip (port presets); on Windows this is already Nothing.
        Woofer_Port_vol_textbox.ContextMenu = Nothing

        ' These are captured before any resize is handled. The resize handler returns early while
        ' Original_chart_width is still zero, and uses these sizes as both the minimum form size
        ' and the base for scaling.
        Original_form_height = Me.Height
        Original_form_width = Me.Width

        Original_chart_height = Amp_Phase_Tab.Height
        Original_chart_width = Amp_Phase_Tab.Width
        Original_chart_X = Amp_Phase_Tab.Left
        Original_chart_Y = Amp_Phase_Tab.Top

        Update_offset = AddressOf Update_driver_offset_textbox
        Update_driver_vol = AddressOf Update_driver_volume_textbox


        Units_init()
        Tab_init()
        Load_XML()
        Add_point_to_front_polygon()
        Add_point_to_inner_front_polygon()
        Add_point_to_side_polygon()
        Add_point_to_inner_side_polygon()


        Initialize_local_variables()
        Load_textboxes()


        Draw_boxes()


        Bounding_boxes.Segment_front_bounding_boxes()
        Bounding_boxes.Segment_side_bounding_boxes()
        ' Midrange segmentation and drawing happen only when driver 2 is active and Is_midrange
        ' reports it as a midrange.
        If Main.BCD.Spkr.driver2.active Then
            If Is_midrange(Main.driver_enum.Driver2) Then
                Bounding_boxes.Mid_Segment_Front_bounding_boxes()
                Bounding_boxes.Mid_Segment_Side_bounding_boxes()
                Draw_mid_boxes()
            End If
        End If
        update_labels()

        SPL_Chart_init()
        Phase_Chart_init()

        get_driver_points()

        ' Calls the mouse-up handler with Nothing arguments to run its logic once without a click,
        ' then repaints the picture box.
        PictureBox1_mouseup(Nothing, Nothing)
        PictureBox1.Refresh()

        Driver_point_source_CheckBox.Checked = False  ' uncheck box before placing driver


        Driver_select_tab.SelectedIndex = 0
        ' initialize the tools
        Calc_thread1_DoWork(Nothing, Nothing)
        Calc_thread2_DoWork(Nothing, Nothing)
        Calc_thread3_DoWork(Nothing, Nothing)
        Calc_thread4_DoWork(Nothing, Nothing)

        ' driver_number selects the driver (0, 1, 2 for drivers 1 to 3) for the calls that follow.
        ' It is put back to 0 once the active drivers are done.
        driver_number = 0
        Driver_displacement.Calc_driver_volume()
        Calculate_volume(driver_number)
        Driver_displacement.Calc_AC_offset()
        ' The flush-mount box shows the value stored for this driver in Main.BCD.
        Driver_displacement.Flushmount1_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver1.flushmount
        Update_driver_offset_textbox()

        If Main.BCD.Spkr.driver2.active Then
            driver_number = 1
            Driver_displacement.Calc_driver_volume()
            Calculate_volume(driver_number)
            Driver_displacement.Calc_AC_offset()
            Driver_displacement.Flushmount2_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver2.flushmount
            Update_driver_offset_textbox()
        End If

        If Main.BCD.Spkr.driver3.active Then
            driver_number = 2
            Driver_displacement.Calc_driver_volume()
            Calculate_volume(driver_number)
            Driver_displacement.Calc_AC_offset()
            Driver_displacement.Flushmount3_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver3.flushmount
            Update_driver_offset_textbox()
        End If
        driver_number = 0

        ' Once everything is loaded, the volume, height and offset boxes get the standard control
        ' background.
        Woofer_Volume_TextBox.BackColor = SystemColors.Control
        Driver1_height_textbox.BackColor = SystemColors.Control
        Driver1_offset_textbox.BackColor = SystemColors.Control

        Mid_Volume_TextBox.BackColor = SystemColors.Control
        Driver2_height_textbox.BackColor = SystemColors.Control
        Driver2_offset_textbox.BackColor = SystemColors.Control

        Driver3_height_textbox.BackColor = SystemColors.Control
        Driver3_offset_textbox.BackColor = SystemColors.Control
    End Sub

    Private Sub Box_and_Baffle_draw_resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' this is the hook into the form resize routine
        ' this routine will resize tabs and buttons within the form ( main form )

        If Original_chart_width = 0 Then Return

        ' The form may not shrink below its load size. A smaller height or width is set back to
        ' the original, and nothing is rescaled while the form is minimized.
        If Me.Height >= Original_form_height Then
            If Me.Width >= Original_form_width Then
                If Me.WindowState <> FormWindowState.Minimized Then
                    ' --------------------------------------------------------------
                    '  resize chart
                    ' --------------------------------------------------------------
                    Dim X_width As Integer = Original_chart_width
                    Dim Y_width As Integer = Original_chart_height

                    Dim X_space As Integer = Original_form_width - X_width
                    Dim Y_space As Integer = Original_form_height - Y_width

                    Dim Form_scale_for_x_direction As Double = Me.Width / Original_form_width
                    Dim Form_scale_for_y_direction As Double = Me.Height / Original_form_height

                    ' The result works out to the chart width being Me.Width minus X_space.
                    ' Example: a form 1000 wide with a 600 wide chart gives X_space 400. At width
                    ' 1200 the scale is 1.2, so (1.2*600 + 0.2*400)/600 = 800/600, and the chart
                    ' becomes 800 wide. The gap around the chart stays 400.
                    Dim Form_size_as_percent_of_original_x_direction As Double = (Form_scale_for_x_direction * Original_chart_width + (Form_scale_for_x_direction - 1) * X_space) / Original_chart_width
                    Dim Form_size_as_percent_of_original_y_direction As Double = (Form_scale_for_y_direction * Original_chart_height + (Form_scale_for_y_direction - 1) * Y_space) / Original_chart_height

                    Amp_Phase_Tab.Width = CInt(Original_chart_width * Form_size_as_percent_of_original_x_direction)
                    Amp_Phase_Tab.Height = CInt(Original_chart_height * Form_size_as_percent_of_original_y_direction)
                    '*******************************************
                End If
            Else : Me.Width = Original_form_width
            End If
        Else : Me.Height = Original_form_height
        End If

    End Sub

    Private Sub Box_and_Baffle_draw_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        ' Clears Main's flag so Main no longer treats this window as open.
        Main.Baffle_window_open_flag = False
    End Sub
End Class
