Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The passive configuration as read from a CSP file (parse_CSP); the layout in use is
    ''' BCD.Crossover.Schematic.
    ''' </summary>
    Public Shared PCD_config As New PCD_filter
    ''' <summary>
    ''' Input impedance of each driver's network (rows 0 to 2) and of all active networks in
    ''' parallel, as the amplifier sees them (row 3).
    ''' </summary>
    Public Shared Crossover_impedance(3, Samples - 1) As ComplexMath.Complex

#Region "Network computation"
    ''' <summary>
    ''' Computes the response of one driver through its passive network, then the sum, and plots
    ''' them. The network runs from the amplifier (no source impedance) through Series 0, the
    ''' filter sections the topology enables (low-pass LR1, RC1, LR2, RC2; high-pass RC1, LR1,
    ''' RC2, LR2; band-pass the high-pass then the low-pass LR3, RC3, LR4, RC4), Series 1,
    ''' Parallel 1 and Parallel 2, into the driver impedance. LR parts are an inductor (mH) with R
    ''' in series; RC parts a capacitor (µF) with R in series. The acoustic output is the driver
    ''' response with offset (and baffle response if it is added, unless measured on it) times the
    ''' voltage transfer, inverted when the driver's polarity is not normal.
    ''' </summary>
    Sub Update_Passive_Response(ByVal driver As Integer)
        Dim w As Double
        Dim Z, H, element, SPL, total As ComplexMath.Complex
        Dim series() As Boolean = Nothing
        Dim parts() As ComplexMath.Complex = Nothing

        For i As Integer = 0 To Samples - 1
            w = 2 * Math.PI * Main.Frequency(i)
            Network_elements(driver, w, series, parts)
            ' From the driver back to the amplifier: a shunt part loads the node, a series part
            ' divides the voltage.
            Z = Main.Arrays.Driver_response.Impedance(driver, i)
            H = toComplex(1, 0)
            For n As Integer = series.Length - 1 To 0 Step -1
                element = parts(n)
                If series(n) Then
                    H = H * Z / (element + Z)
                    Z = element + Z
                Else
                    Z = Z * element / (Z + element)
                End If
            Next
            If Not Polarity_normal(driver) Then H = toComplex(-1, 0) * H
            Main.Arrays.Crossover_response.PCD(driver, i) = H
            Main.Arrays.Crossover_response.PCD_with_BSC(driver, i) = H * Main.Arrays.Baffle.Baffle_Response(driver, i)
            Crossover_impedance(driver, i) = Z

            SPL = Main.Arrays.Driver_response.With_AC_offset_and_splice(driver, i) * H
            If Main.Baffle_response_enabled And Not Driver_of(driver).measured_on_baffle Then SPL = SPL * Main.Arrays.Baffle.Baffle_Response(driver, i)
            Crossover_magnitude(driver, i) = complex_to_vector_mag(SPL)
            Crossover_phase(driver, i) = complex_to_vector_phase(SPL)
        Next

        ' Row 3: the acoustic sum of the active drivers, and their impedances in parallel.
        For i As Integer = 0 To Samples - 1
            total = toComplex(0, 0)
            H = toComplex(0, 0)
            Z = toComplex(0, 0)
            For d As Integer = 0 To 2
                If Driver_of(d).active Then
                    total = total + Vector_to_Complex(Crossover_magnitude(d, i), Crossover_phase(d, i))
                    H = H + Main.Arrays.Crossover_response.PCD(d, i)
                    Z = Z + toComplex(1, 0) / Crossover_impedance(d, i)
                End If
            Next
            Main.Arrays.Crossover_response.PCD(3, i) = H
            Crossover_magnitude(3, i) = complex_to_vector_mag(total)
            Crossover_phase(3, i) = complex_to_vector_phase(total)
            If Mag(Z) > 0 Then Crossover_impedance(3, i) = toComplex(1, 0) / Z
        Next

        PCD_SPL_plot(driver)
        PCD_Impedance_plot(driver)
    End Sub

    ''' <summary>
    ''' The parts of a driver's network in order from the amplifier: series(n) tells a series part
    ''' from a shunt part, parts(n) is its impedance at w (rad/s).
    ''' </summary>
    Sub Network_elements(ByVal driver As Integer, ByVal w As Double, ByRef series() As Boolean, ByRef parts() As ComplexMath.Complex)
        Dim kinds As New List(Of Boolean)
        Dim values As New List(Of ComplexMath.Complex)
        Dim layout As Schematic_config
        Dim S0, S1 As Series_Component_spec
        Dim P1, P2 As Parallel_Component_spec
        Dim order As Integer
        Select Case driver
            Case Main.driver_enum.Driver1
                layout = BCD.Crossover.Schematic.Woofer
                S0 = BCD.Crossover.Woofer.S0 : S1 = BCD.Crossover.Woofer.S1
                P1 = BCD.Crossover.Woofer.P1 : P2 = BCD.Crossover.Woofer.P2
            Case Main.driver_enum.Driver2
                layout = BCD.Crossover.Schematic.Mid1
                S0 = BCD.Crossover.Mid1.S0 : S1 = BCD.Crossover.Mid1.S1
                P1 = BCD.Crossover.Mid1.P1 : P2 = BCD.Crossover.Mid1.P2
            Case Else
                layout = BCD.Crossover.Schematic.Tweeter
                S0 = BCD.Crossover.Tweeter.S0 : S1 = BCD.Crossover.Tweeter.S1
                P1 = BCD.Crossover.Tweeter.P1 : P2 = BCD.Crossover.Tweeter.P2
        End Select

        Add_series_part(kinds, values, CInt(layout.Series0), S0, w, driver)
        ' High-pass sections: the tweeter, and the first half of the band-pass.
        If driver <> Main.driver_enum.Driver1 Then
            order = CInt(layout.HighPass_Filter_Order)
            Dim RC1, LR1, RC2, LR2 As Filter_Component_spec
            If driver = Main.driver_enum.Driver2 Then
                RC1 = BCD.Crossover.Mid1.RC1 : LR1 = BCD.Crossover.Mid1.LR1 : RC2 = BCD.Crossover.Mid1.RC2 : LR2 = BCD.Crossover.Mid1.LR2
            Else
                RC1 = BCD.Crossover.Tweeter.RC1 : LR1 = BCD.Crossover.Tweeter.LR1 : RC2 = BCD.Crossover.Tweeter.RC2 : LR2 = BCD.Crossover.Tweeter.LR2
            End If
            If order >= 1 Then kinds.Add(True) : values.Add(Z_capacitor(RC1.C, RC1.R, 0, w))
            If order >= 2 Then kinds.Add(False) : values.Add(Z_inductor(LR1.L, LR1.R, w))
            If order >= 3 Then kinds.Add(True) : values.Add(Z_capacitor(RC2.C, RC2.R, 0, w))
            If order >= 4 Then kinds.Add(False) : values.Add(Z_inductor(LR2.L, LR2.R, w))
        End If
        ' Low-pass sections: the woofer, and the second half of the band-pass.
        If driver <> Main.driver_enum.Driver3 Then
            order = CInt(layout.LowPass_Filter_Order)
            Dim LRa, RCa, LRb, RCb As Filter_Component_spec
            If driver = Main.driver_enum.Driver2 Then
                LRa = BCD.Crossover.Mid1.LR3 : RCa = BCD.Crossover.Mid1.RC3 : LRb = BCD.Crossover.Mid1.LR4 : RCb = BCD.Crossover.Mid1.RC4
            Else
                LRa = BCD.Crossover.Woofer.LR1 : RCa = BCD.Crossover.Woofer.RC1 : LRb = BCD.Crossover.Woofer.LR2 : RCb = BCD.Crossover.Woofer.RC2
            End If
            If order >= 1 Then kinds.Add(True) : values.Add(Z_inductor(LRa.L, LRa.R, w))
            If order >= 2 Then kinds.Add(False) : values.Add(Z_capacitor(RCa.C, RCa.R, 0, w))
            If order >= 3 Then kinds.Add(True) : values.Add(Z_inductor(LRb.L, LRb.R, w))
            If order >= 4 Then kinds.Add(False) : values.Add(Z_capacitor(RCb.C, RCb.R, 0, w))
        End If
        Add_series_part(kinds, values, CInt(layout.Series1), S1, w, driver)
        Add_parallel_part(kinds, values, CInt(layout.Parallel1), P1, w)
        Add_parallel_part(kinds, values, CInt(layout.Parallel2), P2, w)

        series = kinds.ToArray()
        parts = values.ToArray()
    End Sub

    ''' <summary>
    ''' A series part by Schematic_config.Series_enum: R; R with C in series (R with L on the
    ''' tweeter, whose list names it "Series RL"); R parallel to C; R, L and C in parallel (notch);
    ''' R parallel to L.
    ''' </summary>
    Sub Add_series_part(ByVal kinds As List(Of Boolean), ByVal values As List(Of ComplexMath.Complex), ByVal type As Integer, ByVal part As Series_Component_spec, ByVal w As Double, ByVal driver As Integer)
        Dim R As ComplexMath.Complex = toComplex(part.R, 0)
        Dim ZL As ComplexMath.Complex = Z_inductor(part.L, part.L_DCR, w)
        Dim ZC As ComplexMath.Complex = Z_capacitor(part.C, part.C_ESR, part.C_DF, w)
        Select Case type
            Case Schematic_config.Series_enum.Series_R
                values.Add(R)
            Case Schematic_config.Series_enum.Series_RC
                If driver = Main.driver_enum.Driver3 Then values.Add(R + ZL) Else values.Add(R + ZC)
            Case Schematic_config.Series_enum.Parallel_RC
                values.Add(Z_parallel(R, ZC))
            Case Schematic_config.Series_enum.Parallel_RLC
                values.Add(Z_parallel(Z_parallel(R, ZL), ZC))
            Case Schematic_config.Series_enum.Parallel_RL
                values.Add(Z_parallel(R, ZL))
            Case Else
                Exit Sub
        End Select
        kinds.Add(True)
    End Sub

    ''' <summary>
    ''' A shunt part by Schematic_config.Parallel_enum: R; R and L in series; R and C in series
    ''' (Zobel); R, L and C in series.
    ''' </summary>
    Sub Add_parallel_part(ByVal kinds As List(Of Boolean), ByVal values As List(Of ComplexMath.Complex), ByVal type As Integer, ByVal part As Parallel_Component_spec, ByVal w As Double)
        Dim R As ComplexMath.Complex = toComplex(part.R, 0)
        Select Case type
            Case Schematic_config.Parallel_enum.R
                values.Add(R)
            Case Schematic_config.Parallel_enum.RL
                values.Add(R + Z_inductor(part.L, part.L_DCR, w))
            Case Schematic_config.Parallel_enum.RC
                values.Add(R + Z_capacitor(part.C, part.C_ESR, part.C_DF, w))
            Case Schematic_config.Parallel_enum.RLC
                values.Add(R + Z_inductor(part.L, part.L_DCR, w) + Z_capacitor(part.C, part.C_ESR, part.C_DF, w))
            Case Else
                Exit Sub
        End Select
        kinds.Add(False)
    End Sub

    ''' <summary>
    ''' An inductor of L mH with its DCR in series.
    ''' </summary>
    Function Z_inductor(ByVal L As Double, ByVal DCR As Double, ByVal w As Double) As ComplexMath.Complex
        Return toComplex(DCR + 0.000000001, w * L / 1000)
    End Function

    ''' <summary>
    ''' A capacitor of C µF with its ESR in series; with the capacitor DF option on (NPE_flag) the
    ''' dissipation factor DF adds DF / (wC). A capacitor of 0 µF is an open circuit.
    ''' </summary>
    Function Z_capacitor(ByVal C As Double, ByVal ESR As Double, ByVal DF As Double, ByVal w As Double) As ComplexMath.Complex
        If C <= 0 Then Return toComplex(1.0E+15, 0)
        Dim X As Double = 1 / (w * C / 1000000)
        If NPE_flag Then ESR = ESR + DF * X
        Return toComplex(ESR, -X)
    End Function

    Function Z_parallel(ByVal Z1 As ComplexMath.Complex, ByVal Z2 As ComplexMath.Complex) As ComplexMath.Complex
        If Mag(Z1 + Z2) = 0 Then Return toComplex(0, 0)
        Return Z1 * Z2 / (Z1 + Z2)
    End Function

    ''' <summary>
    ''' The woofer has no polarity buttons and is the reference; Mid1 and the tweeter follow their
    ''' driver's normal_polarity.
    ''' </summary>
    Function Polarity_normal(ByVal driver As Integer) As Boolean
        Select Case driver
            Case Main.driver_enum.Driver2
                Return BCD.Spkr.driver2.normal_polarity
            Case Main.driver_enum.Driver3
                Return BCD.Spkr.driver3.normal_polarity
        End Select
        Return True
    End Function

    ''' <summary>
    ''' The design's driver for a driver_enum value: Driver1, Driver2, else Driver3.
    ''' </summary>
    Function Driver_of(ByVal driver As Integer) As Driver_spec
        Select Case driver
            Case Main.driver_enum.Driver1
                Return BCD.Spkr.driver1
            Case Main.driver_enum.Driver2
                Return BCD.Spkr.driver2
        End Select
        Return BCD.Spkr.driver3
    End Function
#End Region

#Region "Charts"
    ''' <summary>
    ''' Clears every curve of the four charts.
    ''' </summary>
    Sub chart_init()
        For Each chart As Chart In New Chart() {Crossover_Chart, Crossover_Phase_Chart, Impedance_chart, Impedance_Phase_Chart}
            For i As Integer = 0 To chart.Series.Count - 1
                chart.Series(i).Points.Clear()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Applies the project chart options to the Output SPL chart, like the other three *_init
    ''' routines; it is also Main's Redraw_Crossover_chart, so it restyles the other charts too and
    ''' redraws.
    ''' </summary>
    Public Sub Crossover_chart_init()
        Crossover_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Crossover_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Crossover_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Crossover_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        Crossover_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Crossover_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Crossover_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Crossover_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Crossover_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Crossover_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Crossover_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For i As Integer = 0 To Crossover_Chart.Series.Count - 1
            Crossover_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Crossover_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Crossover_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Crossover_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Crossover_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Crossover_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Crossover_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        Crossover_Chart.Series(3).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1

        If PCD_form_loaded_flag Then
            Crossover_Phase_Chart_init()
            Impedance_Chart_init()
            Impedance_Phase_Chart_init()
            PCD_SPL_plot(driver_number)
            PCD_Impedance_plot(driver_number)
        End If
    End Sub

    ''' <summary>
    ''' Draws a target curve (Target_magnitude row target) in its series of the SPL chart (4 + the
    ''' Target_enum value) while that target is enabled, and clears it otherwise.
    ''' </summary>
    Sub Target_SPL_plot(ByVal target)
        Dim enabled As Boolean
        Select Case CInt(target)
            Case Target_enum.LP
                enabled = Target_LP_enabled
            Case Target_enum.Mid1_HP
                enabled = Target_BP1_HP_enabled
            Case Target_enum.Mid1_LP
                enabled = Target_BP1_LP_enabled
            Case Else
                enabled = Target_HP_enabled
        End Select
        Crossover_Chart.Series(4 + CInt(target)).Points.Clear()
        If enabled Then
            For i As Integer = 0 To Samples - 1
                Crossover_Chart.Series(4 + CInt(target)).Points.AddXY(Main.Frequency(i), Target_magnitude(CInt(target), i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Output SPL and Output Phase charts: the active drivers, the sum, the sum with the amplifier
    ''' EQ while that window is open, and with phase tracking the phase difference of neighbouring
    ''' drivers. The SPL scale follows the three scale buttons (25, 50 or 75 dB spans).
    ''' </summary>
    Sub PCD_SPL_plot(ByVal driver)
        Dim drivers As New List(Of Integer)
        For d As Integer = 0 To 3
            Crossover_Chart.Series(d).Points.Clear()
            Crossover_Phase_Chart.Series(d).Points.Clear()
            If d = 3 OrElse Driver_of(d).active Then
                If d < 3 Then drivers.Add(d)
                For i As Integer = 0 To Samples - 1
                    Crossover_Chart.Series(d).Points.AddXY(Main.Frequency(i), Crossover_magnitude(d, i))
                    Crossover_Phase_Chart.Series(d).Points.AddXY(Main.Frequency(i), Crossover_phase(d, i))
                Next
            End If
        Next
        Crossover_Chart.Series(8).Points.Clear()
        If Main.Amp_EQ_window_open_flag Then
            For i As Integer = 0 To Samples - 1
                Crossover_Chart.Series(8).Points.AddXY(Main.Frequency(i), Crossover_magnitude(3, i) + complex_to_vector_mag(Main.Arrays.Amp_EQ_response.EQ(i)))
            Next
        End If

        ' Phase tracking: series 4 is the first driver minus the next, series 5 the next pair.
        Crossover_Phase_Chart.Series(4).Points.Clear()
        Crossover_Phase_Chart.Series(5).Points.Clear()
        If Phase_Tracking_Checkbox.Checked Then
            For pair As Integer = 0 To Math.Min(drivers.Count - 2, 1)
                For i As Integer = 0 To Samples - 1
                    Dim difference As Double = Crossover_phase(drivers(pair), i) - Crossover_phase(drivers(pair + 1), i)
                    If difference > 180 Then difference -= 360
                    If difference < -180 Then difference += 360
                    Crossover_Phase_Chart.Series(4 + pair).Points.AddXY(Main.Frequency(i), difference)
                Next
            Next
        End If
        Crossover_Phase_Chart.ChartAreas(0).AxisY.Maximum = 180
        Crossover_Phase_Chart.ChartAreas(0).AxisY.Minimum = -180

        max_value = 0
        For d As Integer = 0 To 3
            If d = 3 OrElse Driver_of(d).active Then
                For i As Integer = 0 To Samples - 1
                    If Crossover_magnitude(d, i) > max_value Then max_value = Crossover_magnitude(d, i)
                Next
            End If
        Next
        Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
        If Crossover_ScaleButton2.Checked Then
            Crossover_Chart.ChartAreas(0).AxisY.Maximum = max1db
            Crossover_Chart.ChartAreas(0).AxisY.Minimum = min1db
        ElseIf Crossover_ScaleButton0.Checked Then
            Crossover_Chart.ChartAreas(0).AxisY.Maximum = max3db
            Crossover_Chart.ChartAreas(0).AxisY.Minimum = min3db
        Else
            Crossover_Chart.ChartAreas(0).AxisY.Maximum = max2db
            Crossover_Chart.ChartAreas(0).AxisY.Minimum = min2db
        End If
    End Sub

    ''' <summary>
    ''' Impedance and Impedance Phase charts of each active network and of all in parallel; the
    ''' impedance scale follows its three scale buttons (up to the peak, 25 or 10 ohms).
    ''' </summary>
    Sub PCD_Impedance_plot(ByVal driver)
        max_value = 0
        For d As Integer = 0 To 3
            Impedance_chart.Series(d).Points.Clear()
            Impedance_Phase_Chart.Series(d).Points.Clear()
            If d = 3 OrElse Driver_of(d).active Then
                For i As Integer = 0 To Samples - 1
                    Impedance_chart.Series(d).Points.AddXY(Main.Frequency(i), Mag(Crossover_impedance(d, i)))
                    Impedance_Phase_Chart.Series(d).Points.AddXY(Main.Frequency(i), complex_to_vector_phase(Crossover_impedance(d, i)))
                    If Mag(Crossover_impedance(d, i)) > max_value Then max_value = Mag(Crossover_impedance(d, i))
                Next
            End If
        Next
        Find_min_max_Imp(Math.Min(max_value, 1000), max1db, min1db, max2db, min2db, max3db, min3db)
        If Impedance_ScaleButton2.Checked Then
            Impedance_chart.ChartAreas(0).AxisY.Maximum = max1db
            Impedance_chart.ChartAreas(0).AxisY.Minimum = min1db
        ElseIf Impedance_ScaleButton0.Checked Then
            Impedance_chart.ChartAreas(0).AxisY.Maximum = max3db
            Impedance_chart.ChartAreas(0).AxisY.Minimum = min3db
        Else
            Impedance_chart.ChartAreas(0).AxisY.Maximum = max2db
            Impedance_chart.ChartAreas(0).AxisY.Minimum = min2db
        End If
        Impedance_Phase_Chart.ChartAreas(0).AxisY.Maximum = 90
        Impedance_Phase_Chart.ChartAreas(0).AxisY.Minimum = -90
    End Sub
#End Region

End Class
