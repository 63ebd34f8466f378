' Plots one driver's response on the driver-selection form and handles tab changes and the
' impedance-view buttons. Driver_plot reads the shared driver_index to pick one of six charts. It
' finds the largest plane-0 value in driver_data and hands it to
' Scale_button_calc.Find_min_max_SPL, which supplies three candidate Y-axis ranges. It then
' redraws series 0 from plane 0 and series 1 from the phase plane selected by the global
' Phase_unwrapped flag and that driver's min_phase flag. The tab handler must set driver_index
' before calling Driver_plot, because Driver_plot takes no argument and relies on that field
' alone.
Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws only the chart belonging to driver_index, and the six Case blocks differ only in
    ''' which chart, scale buttons and driver flag they use. Any driver_index outside 0 to 5 matches
    ''' no Case, so nothing is cleared or drawn. The shared fields max_value and max1db through
    ''' min3db are overwritten on every call.
    ''' </summary>
    Public Sub Driver_plot()
        Dim index As Integer
        Select Case driver_index
            Case 0
                ' The search starts from 0, not from the first sample, so max_value never goes
                ' below 0. For example, plane-0 values of -3, 5 and 2 give 5, but values of -3 and
                ' -1 leave it at 0.
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                ' Runs before the chart is touched, so that the limit fields read by the axis
                ' block below reflect this driver's data and not the previously plotted one.
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                Driver1_Chart.Select()
                ' Both series are emptied first because AddXY appends, and without this every
                ' redraw would stack a second copy of the curve onto the old one.
                Driver1_Chart.Series(0).Points.Clear()
                Driver1_Chart.Series(1).Points.Clear()
                ' Each index pairs Frequency(index) with the same index in driver_data, so both
                ' must hold at least number_of_points entries or the loop fails partway through
                ' the redraw.
                For index = 0 To number_of_points - 1
                    Driver1_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))

                    'Non-Min Non-Unwrapped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver1.min_phase = False Then
                        ' The two flags choose the phase plane. With neither set it uses plane 1.
                        ' Unwrapped alone uses plane 2, and min_phase alone uses plane 3. The
                        ' final Else is reached only when both flags are True and uses plane 4.
                        Driver1_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver1.min_phase = False Then
                        Driver1_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver1.min_phase = True Then
                        Driver1_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver1_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index
                ' ScaleButton2 selects the max1db/min1db pair and ScaleButton0 selects the
                ' max3db/min3db pair. Any other state, including no button checked, falls through
                ' to max2db/min2db, which makes that pair the default range.
                If Driver1_ScaleButton2.Checked = True Then
                    Driver1_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver1_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver1_ScaleButton0.Checked = True Then
                    Driver1_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver1_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver1_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver1_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
            ' Same steps as Case 0, drawn on Driver2_Chart and keyed to driver2.min_phase and the
            ' Driver2 scale buttons.
            Case 1
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                ' Select moves focus to the chart being redrawn, as in every other Case.
                Driver2_Chart.Select()
                Driver2_Chart.Series(0).Points.Clear()
                Driver2_Chart.Series(1).Points.Clear()
                For index = 0 To number_of_points - 1
                    Driver2_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))
                    'Non-Min Non-Unwrapped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver2.min_phase = False Then
                        Driver2_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver2.min_phase = False Then
                        Driver2_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver2.min_phase = True Then
                        Driver2_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver2_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index
                If Driver2_ScaleButton2.Checked = True Then
                    Driver2_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver2_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver2_ScaleButton0.Checked = True Then
                    Driver2_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver2_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver2_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver2_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
            ' Same steps for Driver3_Chart and driver3.min_phase. In the 2-way configuration, the
            ' tab handler also routes its second tab here.
            Case 2
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                Driver3_Chart.Select()
                Driver3_Chart.Series(0).Points.Clear()
                Driver3_Chart.Series(1).Points.Clear()
                For index = 0 To number_of_points - 1
                    Driver3_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))
                    'Non-Min Non-Unwraped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver3.min_phase = False Then
                        Driver3_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver3.min_phase = False Then
                        Driver3_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver3.min_phase = True Then
                        Driver3_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver3_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index
                If Driver3_ScaleButton2.Checked = True Then
                    Driver3_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver3_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver3_ScaleButton0.Checked = True Then
                    Driver3_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver3_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver3_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver3_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
            ' Same steps for Driver4_Chart, driver4.min_phase and the Driver4 scale buttons.
            Case 3
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                Driver4_Chart.Select()
                Driver4_Chart.Series(0).Points.Clear()
                Driver4_Chart.Series(1).Points.Clear()
                For index = 0 To number_of_points - 1
                    Driver4_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))
                    'Non-Min Non-Unwraped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver4.min_phase = False Then
                        Driver4_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver4.min_phase = False Then
                        Driver4_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver4.min_phase = True Then
                        Driver4_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver4_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index

                If Driver4_ScaleButton2.Checked = True Then
                    Driver4_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver4_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver4_ScaleButton0.Checked = True Then
                    Driver4_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver4_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver4_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver4_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
            ' Same steps for Driver5_Chart, driver5.min_phase and the Driver5 scale buttons.
            Case 4
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                Driver5_Chart.Select()
                Driver5_Chart.Series(0).Points.Clear()
                Driver5_Chart.Series(1).Points.Clear()
                For index = 0 To number_of_points - 1
                    Driver5_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))
                    'Non-Min Non-Unwraped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver5.min_phase = False Then
                        Driver5_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver5.min_phase = False Then
                        Driver5_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver5.min_phase = True Then
                        Driver5_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver5_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index

                If Driver5_ScaleButton2.Checked = True Then
                    Driver5_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver5_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver5_ScaleButton0.Checked = True Then
                    Driver5_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver5_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver5_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver5_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
            ' Same steps for Driver6_Chart, driver6.min_phase and the Driver6 scale buttons, the
            ' highest index Driver_plot handles.
            Case 5
                max_value = 0
                For index = 0 To number_of_points - 1
                    If driver_data(driver_index, 0, index) > max_value Then
                        max_value = driver_data(driver_index, 0, index)
                    End If
                Next index
                Call Scale_button_calc.Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)
                Driver6_Chart.Select()
                Driver6_Chart.Series(0).Points.Clear()
                Driver6_Chart.Series(1).Points.Clear()
                For index = 0 To number_of_points - 1
                    Driver6_Chart.Series(0).Points.AddXY(Frequency(index), driver_data(driver_index, 0, index))
                    'Non-Min Non-Unwraped
                    If BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver6.min_phase = False Then
                        Driver6_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 1, index))
                        'Non-Min Unwrapped
                    ElseIf BCD.Spkr.Phase_unwrapped = True And BCD.Spkr.driver6.min_phase = False Then
                        Driver6_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 2, index))
                        'Min phase
                    ElseIf BCD.Spkr.Phase_unwrapped = False And BCD.Spkr.driver6.min_phase = True Then
                        Driver6_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 3, index))
                        'All else
                    Else
                        Driver6_Chart.Series(1).Points.AddXY(Frequency(index), driver_data(driver_index, 4, index))
                    End If
                Next index

                If Driver6_ScaleButton2.Checked = True Then
                    Driver6_Chart.ChartAreas(0).AxisY.Maximum = max1db
                    Driver6_Chart.ChartAreas(0).AxisY.Minimum = min1db
                ElseIf Driver6_ScaleButton0.Checked = True Then
                    Driver6_Chart.ChartAreas(0).AxisY.Maximum = max3db
                    Driver6_Chart.ChartAreas(0).AxisY.Minimum = min3db
                Else
                    Driver6_Chart.ChartAreas(0).AxisY.Maximum = max2db
                    Driver6_Chart.ChartAreas(0).AxisY.Minimum = min2db
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on SelectedIndexChanged, so both clicks and keyboard tab changes
    ''' reach it. It copies the tab position into the shared driver_index that Driver_plot reads.
    ''' </summary>
    Private Sub Select_Drivers_Tab_Control_Click(sender As Object, e As EventArgs) Handles Select_Drivers_Tab_Control.SelectedIndexChanged
        driver_index = Me.Select_Drivers_Tab_Control.SelectedIndex
        ' In the 2-way configuration the tab at position 1 is mapped to driver index 2. That tab
        ' therefore reads data slot 2 and draws through the Case 2 branch on Driver3_Chart, not
        ' through Case 1.
        If driver_index = 1 And BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Then driver_index = 2
        ' Redraws only when the tab control itself holds focus. A selection change made while
        ' focus is elsewhere still updates driver_index but leaves the chart as it was.
        If Me.Select_Drivers_Tab_Control.Focused = True Then
            Driver_plot()
        End If
        ' Focus always moves to the phase-unwrap checkbox afterwards, so the tab control loses
        ' focus. A later selection change made without the tab control regaining focus will not
        ' trigger a redraw.
        Me.Phase_unwrap_CheckBox_tab1.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all six View_Imp buttons and ignores which one was pressed. Each click
    ''' creates and shows a new non-modal ZMA_view, so repeated clicks open several independent
    ''' windows.
    ''' </summary>
    Private Sub View_Imp_any_tab1(sender As Object, e As EventArgs) Handles View_Imp_button_tab1.Click, View_Imp_button_tab2.Click, View_Imp_button_tab3.Click, View_Imp_button_tab5.Click, View_Imp_button_tab6.Click, View_Imp_button_tab4.Click
        Dim view_imp_form As New ZMA_view
        view_imp_form.Show()
    End Sub

    ''' <summary>
    ''' Closes this form and does nothing to driver_index, driver_data or the chart contents before
    ''' doing so.
    ''' </summary>
    Private Sub Select_driver_done_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

End Class
