Imports PSD_Lite.ComplexMath

''' <summary>
''' The Design Crossover window (PCD_form) and its Target dialog, reached as the program reaches
''' them: Main's configuration buttons load the textbook filters, the Design Crossover button opens
''' the window.
''' </summary>
Public Class CrossoverWindowTests

    Private ReadOnly main_form As PSD_Lite.Main = Global.PSD_Lite.My.MyProject.Forms.Main

    ''' <summary>
    ''' Picks a configuration the way the user does (after all drivers get an 8 ohm Re) and opens
    ''' the window with Main's button.
    ''' </summary>
    Private Function Open_window(ByVal three_way As Boolean) As PCD_form
        main_form.Show()
        For Each driver In {BCD.Spkr.driver1, BCD.Spkr.driver2, BCD.Spkr.driver3}
            driver.TS_Parameters.Re = 8
        Next
        PCD_window_open_flag = False
        main_form.Config_single_driver_Button.Checked = True
        If three_way Then main_form.Config_3_way_Button.Checked = True Else main_form.Config_2_way_Button.Checked = True
        BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.Second_order
        BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.None
        BCD.Crossover.Schematic.Woofer.Parallel1 = Schematic_config.Parallel_enum.None
        BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.None
        BCD.Crossover.Schematic.Tweeter.Parallel1 = Schematic_config.Parallel_enum.None
        BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.None
        BCD.Crossover.Schematic.Mid1.Parallel1 = Schematic_config.Parallel_enum.None
        main_form.Crossover_design_button.PerformClick()
        ' The window the button opened is the one Main bound its delegates to.
        Dim window = CType(main_form.Recalc_Crossover.Target, PCD_form)
        Application.DoEvents()
        Return window
    End Function

    Private Shared Function Index_of(ByVal f As Double) As Integer
        Dim i As Integer = 0
        Do While Frequency(i) < f
            i += 1
        Loop
        Return i
    End Function

    Private Shared Sub Close(ByVal window As PCD_form)
        window.Close()
        window.Dispose()
    End Sub

    <Fact>
    Public Sub Start_loads_the_textbook_filters_of_every_driver()
        For Each driver In {BCD.Spkr.driver1, BCD.Spkr.driver2, BCD.Spkr.driver3}
            driver.TS_Parameters.Re = 3.4
        Next
        main_form.Config_single_driver_Button.Checked = True
        main_form.Config_3_way_Button.Checked = True
        ' Re 3.4 (the default) at 300 Hz and 3000 Hz, second order Butterworth.
        Assert.Equal(0.2251 * 3.4 / 300 * 1000, BCD.Crossover.Woofer.LR1.L, 6)
        Assert.Equal(0.1125 / (3.4 * 300) * 1000000, BCD.Crossover.Mid1.RC1.C, 6)
        Assert.Equal(0.2251 * 3.4 / 300 * 1000, BCD.Crossover.Mid1.LR1.L, 6)
        Assert.Equal(0.1125 / (3.4 * 3000) * 1000000, BCD.Crossover.Tweeter.RC1.C, 6)
        ' The second section of a second order high-pass is a short (series C) and an open (L).
        Assert.Equal(1000000, BCD.Crossover.Tweeter.RC2.C)
        Assert.Equal(1000000, BCD.Crossover.Tweeter.LR2.R)
    End Sub

    <Fact>
    Public Sub Two_way_window_computes_the_textbook_crossover()
        Dim window = Open_window(False)
        Try
            Dim i As Integer = Index_of(2000)
            ' A 90 dB flat driver on 8 ohms: each filter is near -3 dB at 2 kHz, the tweeter
            ' (same polarity) cancels the woofer there, and the charts hold the same values.
            Assert.InRange(PCD_form.Crossover_magnitude(0, i), 86.2, 87.8)
            Assert.InRange(PCD_form.Crossover_magnitude(2, i), 86.2, 87.8)
            Assert.True(PCD_form.Crossover_magnitude(3, i) < 80)
            Assert.Equal(PCD_form.Crossover_magnitude(3, i), window.Crossover_Chart.Series(3).Points(i).YValues(0), 6)
            Assert.Equal(0, window.Crossover_Chart.Series(1).Points.Count)
            ' Twelve dB per octave above: woofer about -24 dB two octaves up.
            Assert.InRange(PCD_form.Crossover_magnitude(0, Index_of(8000)), 64, 68)
            ' Impedance of the woofer network at low frequency is the 8 ohm load.
            Assert.Equal(8, Mag(PCD_form.Crossover_impedance(0, 0)), 1)
            ' Inverting the tweeter turns the cancellation into a +3 dB sum.
            window.Show()
            window.Crossover_Tab_Control.SelectedTab = window.Tweeter
            window.Tweeter_polarity_minus_Button.Checked = True
            Assert.False(BCD.Spkr.driver3.normal_polarity)
            Assert.InRange(PCD_form.Crossover_magnitude(3, i), 92, 94)
            ' A typed tweeter offset moves the sum, with the woofer box window open as well.
            main_form.Design_Woofer_Box_Button.PerformClick()
            window.Activate()
            Dim summed = PCD_form.Crossover_magnitude(3, i)
            Type(window.HP_offset_textbox, "2")
            Assert.NotEqual(summed, PCD_form.Crossover_magnitude(3, i))
        Finally
            Global.PSD_Lite.My.MyProject.Forms.Box_model.Close()
            Close(window)
        End Try
    End Sub

    <Fact>
    Public Sub Three_way_window_shows_three_drivers_and_follows_topology()
        Dim window = Open_window(True)
        Try
            Assert.Equal(3, window.Crossover_Tab_Control.TabPages.Count)
            Assert.Equal(Samples, window.Crossover_Chart.Series(1).Points.Count)
            ' Band-pass 300 to 3000 Hz: mid near full level at 1 kHz, down at both ends.
            Assert.InRange(PCD_form.Crossover_magnitude(1, Index_of(950)), 88, 91)
            Assert.True(PCD_form.Crossover_magnitude(1, Index_of(50)) < 60)
            Dim before As Double = PCD_form.Crossover_magnitude(0, Index_of(1200))
            window.Woofer_Filter_Order_Combobox.SelectedIndex = 1
            Assert.Equal(Schematic_config.Filter_enum.First_order, CType(BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order, Schematic_config.Filter_enum))
            ' First order rolls off 6 dB per octave instead of 12.
            Assert.True(PCD_form.Crossover_magnitude(0, Index_of(1200)) > before + 5)
            window.Woofer_Filter_Order_Combobox.SelectedIndex = 0
            Assert.InRange(PCD_form.Crossover_magnitude(0, Index_of(5000)), 89.9, 90.1)
            ' A typed mid offset moves the sum, with the woofer box window open as well.
            main_form.Design_Woofer_Box_Button.PerformClick()
            window.Show()
            window.Activate()
            window.Crossover_Tab_Control.SelectedTab = window.Midrange
            Dim summed = PCD_form.Crossover_magnitude(3, Index_of(950))
            Type(window.BP1_offset_textbox, "5")
            Assert.NotEqual(summed, PCD_form.Crossover_magnitude(3, Index_of(950)))
        Finally
            Global.PSD_Lite.My.MyProject.Forms.Box_model.Close()
            Close(window)
        End Try
    End Sub

    <Fact>
    Public Sub Part_boxes_take_typing_the_wheel_and_reject_text()
        Dim window = Open_window(False)
        Try
            window.Show()
            Dim box = window.LP_LR1_L_TextBox
            box.Focus()
            Application.DoEvents()
            box.Text = "1.5"
            Assert.Equal(1.5, BCD.Crossover.Woofer.LR1.L)
            Dim at_1k As Double = PCD_form.Crossover_magnitude(0, Index_of(3000))
            box.Text = "abc"
            Assert.Equal(1.5, BCD.Crossover.Woofer.LR1.L)
            Assert.Equal(Color.Yellow, box.BackColor)
            window.Textbox_validate(box, BCD.Crossover.Woofer.LR1, "L")
            Assert.Equal(1.5, Val(box.Text))
            ' One notch up: the next E12 value.
            window.Textbox_Mousewheel(box, BCD.Crossover.Woofer.LR1, "L", New MouseEventArgs(System.Windows.Forms.MouseButtons.None, 0, 0, 0, 120))
            Assert.Equal(1.8, BCD.Crossover.Woofer.LR1.L)
            Assert.True(PCD_form.Crossover_magnitude(0, Index_of(3000)) < at_1k)
            ' Text written by code (a textbook load) is not stored back.
            window.LP_RC2_R_TextBox.Text = "5"
            Assert.NotEqual(5.0, BCD.Crossover.Woofer.RC2.R)
        Finally
            Close(window)
        End Try
    End Sub

    <Fact>
    Public Sub DF_percent_sets_the_filter_capacitors_R_while_ESR_is_on()
        Dim window = Open_window(True)
        Try
            ' The first DF typed turns ESR on; a second one, with ESR on, scales R with it. R is the
            ' DF of the capacitor's reactance at the woofer's 300 Hz.
            window.CapacitorESRNPEToolStripMenuItem.ShowDropDown()
            Type(window.DF_percent_textbox.TextBox, "5")
            Dim R_at_5 As Double = BCD.Crossover.Woofer.RC1.R
            Assert.Equal(0.05 / (2 * Math.PI * 300 * BCD.Crossover.Woofer.RC1.C / 1000000.0), R_at_5, 6)
            Type(window.DF_percent_textbox.TextBox, "10")
            Assert.True(window.NPE_Enable_checkbox.Checked)
            Assert.Equal(2 * R_at_5, BCD.Crossover.Woofer.RC1.R, 6)
            ' The sum already holds the tweeter's new R, though its tab is not in view.
            Dim sum = PCD_form.Crossover_magnitude(3, Index_of(13500))
            window.Update_Passive_Response(2)
            Assert.Equal(sum, PCD_form.Crossover_magnitude(3, Index_of(13500)), 6)
        Finally
            window.NPE_Enable_checkbox.Checked = False
            Close(window)
            ' Mono's form disposal leaves the shown menu's text box to the finalizer, which fails.
            window.DF_percent_textbox.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub A_loaded_CSP_keeps_its_textbook_frequencies_when_the_layout_changes()
        Dim window = Open_window(False)
        Dim csp = Path.Combine(Path.GetTempPath(), "crossover_" & Guid.NewGuid().ToString("N") & ".csp")
        Try
            ' A file that fails the check loads nothing, and a layout change then takes its defaults.
            File.WriteAllText(csp, "no crossover")
            On_dialog(Function(f) f.GetType().Name = "MessageBoxForm", Sub(f) f.Close())
            Answer_file_dialog(csp)
            window.LoadCSPFileToolStripMenuItem.PerformClick()
            main_form.Config_3_way_Button.Checked = True
            Assert.Equal(300.0, BCD.Crossover.Woofer.Init_LP.Textbook_freq)
            main_form.Config_2_way_Button.Checked = True
            ' The 140 lines parse_CSP reads: the woofer's textbook frequency, then mid1's HP and LP.
            Dim lines = Enumerable.Repeat("0", 140).ToArray()
            lines(35) = "1500" : lines(53) = "400" : lines(54) = "4000"
            lines(78) = "True"                                              ' the tweeter inverted
            File.WriteAllLines(csp, lines)
            Answer_file_dialog(csp)
            window.LoadCSPFileToolStripMenuItem.PerformClick()
            main_form.Config_3_way_Button.Checked = True
            Assert.Equal(0.2251 * 8 / 1500 * 1000, BCD.Crossover.Woofer.LR1.L, 6)
            Assert.False(BCD.Spkr.driver3.normal_polarity)
        Finally
            loaded_from_CSP_file = False
            Close(window)
            File.Delete(csp)
        End Try
    End Sub

    <Fact>
    Public Sub Next_value_steps_through_the_tables_and_stops_at_their_ends()
        Assert.Equal(2500.0, PCD_form.Get_next_value(120, "F", 2000))
        Assert.Equal(1600.0, PCD_form.Get_next_value(-120, "F", 2000))
        Assert.Equal(2000.0, PCD_form.Get_next_value(120, "F", 1900))
        Assert.Equal(20000.0, PCD_form.Get_next_value(120, "F", 20000))
        Assert.Equal(0.1, PCD_form.Get_next_value(120, "offset", 0), 6)
        Assert.Equal(0.27, PCD_form.Get_next_value(-120, "L_DCR", 0.33), 6)
    End Sub

    <Fact>
    Public Sub Fourth_order_Linkwitz_Riley_target_never_rises_above_the_passband()
        ' A second order Butterworth squared: flat, then down 6 dB at the crossover, with no bump.
        Using dialog As New Target
            dialog.al("Fourth Order Linkwitz-Riley", 2000, "LP", 0, 0)
        End Using
        Assert.InRange(Enumerable.Range(0, Samples).Max(Function(n) PCD_form.Target_magnitude(0, n)), -0.01, 0.01)
    End Sub

    <Fact>
    Public Sub Target_dialog_opens_with_the_ZMA_choice_in_use()
        Dim window = Open_window(False)
        Try
            ' Tick (then untick) the box, and open the dialog again: it shows the choice in use.
            For Each tick In {True, False}
                Dim shown As Boolean = Not tick
                On_dialog(Function(f) TypeOf f Is Target, Sub(f) CType(f, Target).Use_ZMA_CheckBox.Checked = tick)
                window.Targets_menu_item.PerformClick()
                On_dialog(Function(f) TypeOf f Is Target, Sub(f) shown = CType(f, Target).Use_ZMA_CheckBox.Checked)
                window.Targets_menu_item.PerformClick()
                Assert.Equal(tick, PCD_form.Driver_impedance_useZMA_flag)
                Assert.Equal(tick, shown)
            Next
        Finally
            PCD_form.Driver_impedance_useZMA_flag = False
            Close(window)
        End Try
    End Sub

    <Fact>
    Public Sub Textbook_from_the_target_dialog_reloads_the_shown_window()
        Dim window = Open_window(False)
        Try
            ' The Target dialog's Update_Textbook runs on the window Main bound.
            BCD.Crossover.Tweeter.Init_HP.Textbook_type = "Third Order Butterworth"
            BCD.Crossover.Tweeter.Init_HP.Textbook_freq = 2500
            PCD_form.driver_number = Main.driver_enum.Driver3
            Update_Textbook.Invoke()
            Assert.Equal(0.1061 / (8 * 2500) * 1000000, BCD.Crossover.Tweeter.RC1.C, 6)
            Assert.Equal(0.1194 * 8 / 2500 * 1000, BCD.Crossover.Tweeter.LR1.L, 6)
            Assert.Equal(0.3183 / (8 * 2500) * 1000000, BCD.Crossover.Tweeter.RC2.C, 6)
            Assert.Equal(Str(Math.Round(BCD.Crossover.Tweeter.RC2.C, 1)), window.HP_RC2_C_TextBox.Text)
            ' Use ZMA: the measured |Z| at the frequency instead of Re.
            For n As Integer = 0 To Samples - 1
                Arrays.Driver_response.Impedance(2, n) = toComplex(6, 0)
            Next
            PCD_form.Driver_impedance_useZMA_flag = True
            Update_Textbook.Invoke()
            PCD_form.Driver_impedance_useZMA_flag = False
            Assert.Equal(0.1061 / (6 * 2500) * 1000000, BCD.Crossover.Tweeter.RC1.C, 6)
        Finally
            Close(window)
        End Try
    End Sub

End Class
