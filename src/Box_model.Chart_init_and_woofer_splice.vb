' Applies the project's shared chart display options to the excursion, impedance and power charts,
' and paints the woofer splice preview box. Each chart init routine copies the same 3D,
' background, gradient, palette, line-width, minor-grid and axis-colour settings from
' BCD.Project.Chart_options. The impedance and power routines then widen series 0 by one extra
' pixel. The paint handler runs Splice for the selected driver and scales the 500-point spliced
' and raw SPL arrays to fit the box. It draws the spliced curve up to the splice column, draws the
' raw curve in blue after it, and outlines a narrow marker at the splice frequency, choosing pens
' from mouse-over flags set elsewhere.
Imports PSD_Lite.Main

Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves every series at the base Line_thickness, unlike the impedance and power routines,
    ''' which thicken series 0 afterwards.
    ''' </summary>
    Sub Excursion_chart_init()

        Excursion_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Excursion_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt((BCD.Project.Chart_options.Inclination))
        Excursion_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt((BCD.Project.Chart_options.Rotation))
        Excursion_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt((BCD.Project.Chart_options.PointDepth))
        Excursion_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Excursion_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        ' The stored option is cast straight to the chart enum, so it must hold a value that
        ' GradientStyle defines.
        Excursion_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, DataVisualization.Charting.GradientStyle)
        Excursion_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Excursion_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Excursion_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, DataVisualization.Charting.GradientStyle)
        Excursion_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, DataVisualization.Charting.ChartColorPalette)
        ' Only series present at call time are covered; a series added later keeps its default
        ' border width.
        For N = 0 To Excursion_Chart.Series.Count - 1
            Excursion_Chart.Series(N).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Excursion_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Excursion_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Excursion_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Excursion_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Excursion_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Excursion_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

    End Sub

    Sub Impedance_chart_init()


        Woofer_Impedance_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Woofer_Impedance_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        Woofer_Impedance_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Woofer_Impedance_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
        Woofer_Impedance_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Woofer_Impedance_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Woofer_Impedance_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, DataVisualization.Charting.GradientStyle)
        Woofer_Impedance_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Woofer_Impedance_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Woofer_Impedance_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, DataVisualization.Charting.GradientStyle)
        Woofer_Impedance_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, DataVisualization.Charting.ChartColorPalette)
        For N = 0 To Woofer_Impedance_Chart.Series.Count - 1
            Woofer_Impedance_Chart.Series(N).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Woofer_Impedance_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Woofer_Impedance_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Woofer_Impedance_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Woofer_Impedance_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Woofer_Impedance_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Woofer_Impedance_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        ' Overrides the width set in the loop so series 0 stands out: Line_thickness 2 gives
        ' series 0 width 3 and the others width 2.
        Woofer_Impedance_Chart.Series(0).BorderWidth = CInt((BCD.Project.Chart_options.Line_thickness + 1))

    End Sub

    Sub Power_Chart_init()


        Power_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Power_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        Power_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Power_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
        Power_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Power_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Power_Chart.ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, DataVisualization.Charting.GradientStyle)
        Power_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Power_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Power_Chart.BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, DataVisualization.Charting.GradientStyle)
        Power_Chart.Palette = CType(BCD.Project.Chart_options.Line_palette, DataVisualization.Charting.ChartColorPalette)
        For N = 0 To Power_Chart.Series.Count - 1
            Power_Chart.Series(N).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Power_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Power_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Power_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Power_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Power_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Power_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        ' Same emphasis as on the impedance chart: series 0 is drawn one pixel thicker than the
        ' rest.
        Power_Chart.Series(0).BorderWidth = CInt((BCD.Project.Chart_options.Line_thickness + 1))

    End Sub

    Private Sub Woofer_Splicebox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Woofer_Splicebox.Paint

        Dim G As Graphics = e.Graphics
        ' Splice is called before Spliced_SPL is read, so the range scan and both curves see
        ' whatever it stores for the selected driver.
        Splice(CObj(Selected_Driver))


        ' The range spans both the spliced and the raw curve over all 500 points, so both share
        ' one vertical scale; the starting minimum of 10000 only works for data below that value.
        SPL_max = 0 : SPL_min = 10000
        For M = 0 To 499
            If Spliced_SPL(CInt(Selected_Driver), M) > SPL_max Then SPL_max = Spliced_SPL(CInt(Selected_Driver), M)
            If driver_data(CInt(Selected_Driver), 0, M) > SPL_max Then SPL_max = driver_data(CInt(Selected_Driver), 0, M)
            If Spliced_SPL(CInt(Selected_Driver), M) < SPL_min Then SPL_min = Spliced_SPL(CInt(Selected_Driver), M)
            If driver_data(CInt(Selected_Driver), 0, M) < SPL_min Then SPL_min = driver_data(CInt(Selected_Driver), 0, M)
        Next

        ' Guards against a zero range before dividing: a flat 80 dB trace gives SPL_min 40; a flat
        ' 0 trace leaves both at 0, so the next line sets SPL_max to 1.
        If SPL_max = SPL_min Then SPL_min = SPL_max / 2
        If SPL_max = SPL_min Then SPL_max = SPL_min + 1

        ' Pixels per dB, for example a height of 200 and a 40 dB range give 5.
        Vert_scalefactor = Woofer_Splicebox.Height() / (SPL_max - SPL_min)
        ' Data points per pixel column: a width of 250 gives 2, so pixel N samples index
        ' Round(2N).
        Horiz_scalefactor = 500 / Woofer_Splicebox.Width()
        ' Converts the splice frequency's data index into a pixel column, for example index 100 at
        ' 2 points per pixel gives column 50; it sets the highlight cutoff and the marker
        ' position.
        Splice_freq_index = CInt(get_splice_index_from_freq(BCD.Spkr.driver1.TS_Parameters.Splice_Freq) / Horiz_scalefactor)

        Dim x, y, Splice_index As Integer
        ' Without a splice, the spliced curve is drawn across the whole width.
        If BCD.Spkr.driver1.TS_Parameters.Spliced Then
            Splice_index = CInt(Math.Round(get_splice_index_from_freq(BCD.Spkr.driver1.TS_Parameters.Splice_Freq) / Horiz_scalefactor))
        Else
            Splice_index = Woofer_Splicebox.Width - 1
        End If

        ' Maps a value v to y = Height - (v - SPL_min) * Vert_scalefactor + 20, so SPL_max lands
        ' at y = 20. For example, with height 200, a 60 to 100 dB range and 90 dB, y = 200 - 150 +
        ' 20 = 70.
        P1 = New Point(0, CInt(Woofer_Splicebox.Height() - ((Spliced_SPL(CInt(Selected_Driver), 0) - SPL_min) * Vert_scalefactor - 20)))
        For N = 1 To Splice_index
            x = CInt(Math.Round(N * Horiz_scalefactor)) : y = CInt(Woofer_Splicebox.Height() - ((Spliced_SPL(CInt(Selected_Driver), x) - SPL_min) * Vert_scalefactor - 20))
            P2 = New Point(N, y)
            ' The highlight stops at the left edge of the splice marker, two pixels before the
            ' splice column.
            If mouse_over_woofer_ampl = True And N < (Splice_freq_index - 2) Then
                pen = Woofer_SPL_highlight_pen
            Else
                pen = Woofer_SPL_normal_pen
            End If
            ' Reassigning P1 chains each segment onto the last, forming one continuous polyline.
            G.DrawLine(pen, P1, P2) : P1 = P2
        Next

        ' When spliced, the blue raw curve starts at the splice column where the spliced curve
        ' ended. When not spliced, it runs the full width on top of the spliced curve.
        If Not BCD.Spkr.driver1.TS_Parameters.Spliced Then Splice_index = 0
        x = CInt(Math.Round(Splice_index * Horiz_scalefactor))
        ' The starting point is taken from driver_data at the same column, so the first blue
        ' segment begins on the raw curve rather than the spliced one.
        P1 = New Point(Splice_index, CInt(Woofer_Splicebox.Height() - ((driver_data(CInt(Selected_Driver), 0, x) - SPL_min) * Vert_scalefactor - 20)))
        For N = Splice_index + 1 To Woofer_Splicebox.Width() - 1
            x = CInt(Math.Round(N * Horiz_scalefactor)) : y = CInt(Woofer_Splicebox.Height() - ((driver_data(CInt(Selected_Driver), 0, x) - SPL_min) * Vert_scalefactor - 20))
            P2 = New Point(N, y)
            G.DrawLine(Pens.Blue, P1, P2) : P1 = P2
        Next


        ' The marker is four pixels wide, centred on the splice column. Its edges are kept in
        ' fields rather than locals, so they stay set after painting.
        Splice_box_left = Splice_freq_index - 2 : Splice_box_right = Splice_freq_index + 2

        ' The marker pen depends on a mouse-over flag this handler only reads.
        If mouse_over_splice_box Then
            pen = Splice_box_highlight_pen
        Else
            pen = Splice_box_normal_pen
        End If

        ' The four lines outline the marker from the top row to Height - 1, the last visible row,
        ' so the bottom edge stays inside the box.
        G.DrawLine(pen, CInt(Splice_box_left), 0, CInt(Splice_box_right), 0)
        G.DrawLine(pen, CInt(Splice_box_left), 0, CInt(Splice_box_left), CInt(Woofer_Splicebox.Height() - 1))
        G.DrawLine(pen, CInt(Splice_box_left), CInt(Woofer_Splicebox.Height - 1), CInt(Splice_box_right), CInt(Woofer_Splicebox.Height - 1))
        G.DrawLine(pen, CInt(Splice_box_right), 0, CInt(Splice_box_right), CInt(Woofer_Splicebox.Height() - 1))
    End Sub

End Class
