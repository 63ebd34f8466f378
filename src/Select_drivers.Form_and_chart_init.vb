' Fills the Select_drivers form from shared project state: driver fields come from BCD.Spkr and
' chart styling comes from BCD.Project.Chart_options, and nothing is written back to either.
' Form_init copies six drivers' text and checkbox values into tabs one to six. Scale_init resets
' each driver's three scale buttons to the middle one. The chart routines restyle the first three
' driver charts with identical steps. None of these routines calls another, so a caller has to run
' each one after the shared objects it reads are filled, and rerunning any of them overwrites what
' the user changed on the affected controls.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Select_drivers
    Inherits Form

#Region " General form routines "

    '............................................................. Form_init

    Public Sub Form_init()

        ' Tab one mirrors driver1, and each later block repeats the same mapping for the next
        ' driver and tab, so adding a field means editing every block in step.
        Me.Driver_name_TextBox_tab1.Text = BCD.Spkr.driver1.driver_name
        Me.Driver_mfg_TextBox_tab1.Text = BCD.Spkr.driver1.Manufacturer
        Me.Driver_model_TextBox_tab1.Text = BCD.Spkr.driver1.Model
        Me.Meas_File_textbox_tab1.Text = BCD.Spkr.driver1.FRD_file
        Me.Imp_File_textbox_tab1.Text = BCD.Spkr.driver1.ZMA_file
        ' Str always uses a period as the decimal separator, whatever the current culture, and
        ' puts a leading blank before non-negative values, so an Fs of 35 shows as a blank
        ' followed by 35; text read back from these boxes carries that blank.
        Me.Fs_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Fs)
        Me.Qts_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Qts)
        Me.Sd_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Sd)
        Me.Vas_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Vas)
        Me.Re_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Re)
        Me.Xmax_TextBox_tab1.Text = Str(BCD.Spkr.driver1.TS_Parameters.Xmax)
        ' Checked takes the stored booleans directly, so when the value differs from the current
        ' state any CheckedChanged handler on these boxes runs, just as it would for a user click.
        Me.Meas_includes_baffle_checkbox_tab1.Checked = BCD.Spkr.driver1.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab1.Checked = BCD.Spkr.driver1.measured_with_offset

        ' Driver2 gets the same full set as driver1, including the six TS_Parameters boxes, each
        ' formatted through Str in the same way.
        Me.Driver_name_TextBox_tab2.Text = BCD.Spkr.driver2.driver_name
        Me.Driver_mfg_TextBox_tab2.Text = BCD.Spkr.driver2.Manufacturer
        Me.Driver_model_TextBox_tab2.Text = BCD.Spkr.driver2.Model
        Me.Meas_File_textbox_tab2.Text = BCD.Spkr.driver2.FRD_file
        Me.Imp_File_textbox_tab2.Text = BCD.Spkr.driver2.ZMA_file
        Me.Fs_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Fs)
        Me.Qts_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Qts)
        Me.Sd_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Sd)
        Me.Vas_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Vas)
        Me.Re_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Re)
        Me.Xmax_TextBox_tab2.Text = Str(BCD.Spkr.driver2.TS_Parameters.Xmax)
        Me.Meas_includes_baffle_checkbox_tab2.Checked = BCD.Spkr.driver2.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab2.Checked = BCD.Spkr.driver2.measured_with_offset

        ' From driver3 onward only the name, manufacturer, model, file and checkbox fields are
        ' copied; this routine places no TS_Parameters values on tabs three to six.
        Me.Driver_name_TextBox_tab3.Text = BCD.Spkr.driver3.driver_name
        Me.Driver_mfg_TextBox_tab3.Text = BCD.Spkr.driver3.Manufacturer
        Me.Driver_model_TextBox_tab3.Text = BCD.Spkr.driver3.Model
        Me.Meas_File_textbox_tab3.Text = BCD.Spkr.driver3.FRD_file
        Me.Imp_File_textbox_tab3.Text = BCD.Spkr.driver3.ZMA_file
        Me.Meas_includes_baffle_checkbox_tab3.Checked = BCD.Spkr.driver3.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab3.Checked = BCD.Spkr.driver3.measured_with_offset

        Me.Driver_name_TextBox_tab4.Text = BCD.Spkr.driver4.driver_name
        Me.Driver_mfg_TextBox_tab4.Text = BCD.Spkr.driver4.Manufacturer
        Me.Driver_model_TextBox_tab4.Text = BCD.Spkr.driver4.Model
        Me.Meas_File_textbox_tab4.Text = BCD.Spkr.driver4.FRD_file
        Me.Imp_File_textbox_tab4.Text = BCD.Spkr.driver4.ZMA_file
        Me.Meas_includes_baffle_checkbox_tab4.Checked = BCD.Spkr.driver4.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab4.Checked = BCD.Spkr.driver4.measured_with_offset

        Me.Driver_name_TextBox_tab5.Text = BCD.Spkr.driver5.driver_name
        Me.Driver_mfg_TextBox_tab5.Text = BCD.Spkr.driver5.Manufacturer
        Me.Driver_model_TextBox_tab5.Text = BCD.Spkr.driver5.Model
        Me.Meas_File_textbox_tab5.Text = BCD.Spkr.driver5.FRD_file
        Me.Imp_File_textbox_tab5.Text = BCD.Spkr.driver5.ZMA_file
        Me.Meas_includes_baffle_checkbox_tab5.Checked = BCD.Spkr.driver5.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab5.Checked = BCD.Spkr.driver5.measured_with_offset

        Me.Driver_name_TextBox_tab6.Text = BCD.Spkr.driver6.driver_name
        Me.Driver_mfg_TextBox_tab6.Text = BCD.Spkr.driver6.Manufacturer
        Me.Driver_model_TextBox_tab6.Text = BCD.Spkr.driver6.Model
        Me.Meas_File_textbox_tab6.Text = BCD.Spkr.driver6.FRD_file
        Me.Imp_File_textbox_tab6.Text = BCD.Spkr.driver6.ZMA_file
        Me.Meas_includes_baffle_checkbox_tab6.Checked = BCD.Spkr.driver6.measured_on_baffle
        Me.Meas_includes_offset_checkbox_tab6.Checked = BCD.Spkr.driver6.measured_with_offset


    End Sub

    '............................................................. Scale_init

    Public Sub Scale_init()

        ' Each driver's group is forced to button 1, with buttons 2 and 0 cleared explicitly, so
        ' exactly one button per driver ends up checked whether or not the controls clear each
        ' other on their own.
        Me.Driver1_ScaleButton2.Checked = False
        Me.Driver1_ScaleButton1.Checked = True
        Me.Driver1_ScaleButton0.Checked = False

        Me.Driver2_ScaleButton2.Checked = False
        Me.Driver2_ScaleButton1.Checked = True
        Me.Driver2_ScaleButton0.Checked = False

        Me.Driver3_ScaleButton2.Checked = False
        Me.Driver3_ScaleButton1.Checked = True
        Me.Driver3_ScaleButton0.Checked = False

        Me.Driver4_ScaleButton2.Checked = False
        Me.Driver4_ScaleButton1.Checked = True
        Me.Driver4_ScaleButton0.Checked = False

        Me.Driver5_ScaleButton2.Checked = False
        Me.Driver5_ScaleButton1.Checked = True
        Me.Driver5_ScaleButton0.Checked = False

        ' Driver 6 is the last group reset here, matching the six tabs that Form_init fills;
        ' another driver would need its own three lines here and its own block in Form_init.
        Me.Driver6_ScaleButton2.Checked = False
        Me.Driver6_ScaleButton1.Checked = True
        Me.Driver6_ScaleButton0.Checked = False

    End Sub

#End Region




#Region " Chart routines "

    '.............................................................. Driver1_Chart_chart_init

    Public Sub Driver1_Chart_chart_init()

        ' Only ChartAreas(0) is styled, so the chart must already hold at least one area, and any
        ' further areas keep their designer settings.
        Me.Driver1_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        ' CInt rounds to the nearest integer, with ties going to the even value, so a stored
        ' inclination of 30.5 becomes 30 and 31.5 becomes 32.
        Me.Driver1_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        ' Rotation and PointDepth go through the same CInt rounding, and all three 3D settings
        ' only show in the drawing while Enable3D above is True.
        Me.Driver1_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Me.Driver1_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
        ' These area colours paint the plotting region, while the chart-level colours set a few
        ' lines below paint the surrounding control surface, so the two pairs can differ.
        Me.Driver1_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Me.Driver1_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        ' CType turns the stored integer into a GradientStyle member without checking that it
        ' names one, so the project value has to follow the enumeration's numbering.
        Me.Driver1_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, GradientStyle)
        Me.Driver1_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Me.Driver1_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        ' The chart-level gradient blends BackColor into BackSecondaryColor using
        ' Back_gradient_style, independently of the area gradient chosen from Chart_gradient_style
        ' above.
        Me.Driver1_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, GradientStyle)
        ' Palette uses the same integer-to-enum cast and picks the colour set for series that have
        ' no explicit colour of their own.
        Me.Driver1_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, ChartColorPalette)
        ' Line thickness goes onto each series present when this runs; an empty collection skips
        ' the loop, and series added later keep their own BorderWidth.
        For i = 0 To Me.Driver1_Chart.Series.Count - 1 Step 1
            Me.Driver1_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        ' Minor grids are switched on or off here, but their line colours below are set either
        ' way, so a grid enabled later already has the project colour.
        Me.Driver1_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Me.Driver1_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Me.Driver1_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Me.Driver1_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Me.Driver1_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Me.Driver1_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

    End Sub

    '.............................................................. Driver2_Chart_chart_init

    Public Sub Driver2_Chart_chart_init()

        ' Driver2_Chart receives exactly the driver1 sequence, so a change to one chart routine
        ' has to be copied into the other two to keep the charts alike.
        Me.Driver2_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Me.Driver2_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        Me.Driver2_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Me.Driver2_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
        Me.Driver2_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Me.Driver2_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Me.Driver2_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, GradientStyle)
        Me.Driver2_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Me.Driver2_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Me.Driver2_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, GradientStyle)
        Me.Driver2_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, ChartColorPalette)
        For i = 0 To Me.Driver2_Chart.Series.Count - 1 Step 1
            Me.Driver2_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        ' Grid flags and axis colours are applied after the series loop, but none of these steps
        ' depends on another, so their order here does not affect the result.
        Me.Driver2_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Me.Driver2_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Me.Driver2_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Me.Driver2_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Me.Driver2_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Me.Driver2_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

    End Sub

    '.............................................................. Driver3_Chart_chart_init

    Public Sub Driver3_Chart_chart_init()

        ' Driver3_Chart is the last chart styled in this file; these routines leave any charts for
        ' drivers four to six untouched.
        Me.Driver3_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Me.Driver3_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        Me.Driver3_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Me.Driver3_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
        Me.Driver3_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Me.Driver3_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Me.Driver3_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, GradientStyle)
        Me.Driver3_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Me.Driver3_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Me.Driver3_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, GradientStyle)
        Me.Driver3_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, ChartColorPalette)
        For i = 0 To Me.Driver3_Chart.Series.Count - 1 Step 1
            Me.Driver3_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Me.Driver3_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Me.Driver3_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Me.Driver3_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Me.Driver3_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Me.Driver3_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Me.Driver3_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

    End Sub

#End Region

End Class
