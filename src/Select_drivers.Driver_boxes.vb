' Event handlers behind a six-tab driver form, copying what the user types or ticks into the
' shared BCD.Spkr.driver1 to driver6 records and the project status. Parameter edits call
' Update_Box_Model, which forwards to Update_Benson_delegate only while
' Woofer_box_window_open_flag is set, while display controls such as the phase-unwrap boxes and
' scale buttons call Driver_plot to redraw. Many handlers test Focused so that only the user's own
' edit acts, and text or checks set from code pass through without side effects. The calculator
' buttons hand parameters to a modal dialog through the shared speaker field and copy them back
' afterwards, CaptureScreen fills memoryImage before PrintDocument1 prints it, and an accepted
' response edit is converted into driver_data for plotting.
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data.SqlServerCe
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing


Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Keeps the six tabs' phase-unwrap boxes in step with BCD.Spkr.Phase_unwrapped. Only the box
    ''' the user is working in has focus, so setting the other five from here raises their
    ''' CheckedChanged events, but each of those fails its own Focused test and returns at once;
    ''' without that guard the handlers would trigger one another and Driver_plot would run several
    ''' times for one click.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab1_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab1.CheckedChanged

        ' Changes made from code, including the ones the five sibling handlers make, stop here and
        ' leave the flag and the plot untouched.
        If Phase_unwrap_CheckBox_tab1.Focused Then
            If Phase_unwrap_CheckBox_tab1.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab2.Checked = True
                Phase_unwrap_CheckBox_tab3.Checked = True
                Phase_unwrap_CheckBox_tab4.Checked = True
                Phase_unwrap_CheckBox_tab5.Checked = True
                Phase_unwrap_CheckBox_tab6.Checked = True
                ' Redraw only after the shared flag and all six boxes agree, so Driver_plot sees
                ' the new phase setting.
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab2.Checked = False
                Phase_unwrap_CheckBox_tab3.Checked = False
                Phase_unwrap_CheckBox_tab4.Checked = False
                Phase_unwrap_CheckBox_tab5.Checked = False
                Phase_unwrap_CheckBox_tab6.Checked = False
                Driver_plot()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 2 version of the synchronised toggle: sets the shared flag, mirrors the other five boxes
    ''' and redraws once, with the same Focused guard against re-entry.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab2_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab2.CheckedChanged

        If Phase_unwrap_CheckBox_tab2.Focused Then
            If Phase_unwrap_CheckBox_tab2.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab1.Checked = True
                Phase_unwrap_CheckBox_tab3.Checked = True
                Phase_unwrap_CheckBox_tab4.Checked = True
                Phase_unwrap_CheckBox_tab5.Checked = True
                Phase_unwrap_CheckBox_tab6.Checked = True
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab1.Checked = False
                Phase_unwrap_CheckBox_tab3.Checked = False
                Phase_unwrap_CheckBox_tab4.Checked = False
                Phase_unwrap_CheckBox_tab5.Checked = False
                Phase_unwrap_CheckBox_tab6.Checked = False
                Driver_plot()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Tab 3 version of the synchronised phase-unwrap toggle; the mirrored boxes are not focused,
    ''' so their handlers do nothing.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab3_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab3.CheckedChanged

        If Phase_unwrap_CheckBox_tab3.Focused Then
            If Phase_unwrap_CheckBox_tab3.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab1.Checked = True
                Phase_unwrap_CheckBox_tab2.Checked = True
                Phase_unwrap_CheckBox_tab4.Checked = True
                Phase_unwrap_CheckBox_tab5.Checked = True
                Phase_unwrap_CheckBox_tab6.Checked = True
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab1.Checked = False
                Phase_unwrap_CheckBox_tab2.Checked = False
                Phase_unwrap_CheckBox_tab4.Checked = False
                Phase_unwrap_CheckBox_tab5.Checked = False
                Phase_unwrap_CheckBox_tab6.Checked = False
                Driver_plot()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 4 version of the synchronised phase-unwrap toggle.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab4_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab4.CheckedChanged


        If Phase_unwrap_CheckBox_tab4.Focused Then
            If Phase_unwrap_CheckBox_tab4.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab1.Checked = True
                Phase_unwrap_CheckBox_tab2.Checked = True
                Phase_unwrap_CheckBox_tab3.Checked = True
                Phase_unwrap_CheckBox_tab5.Checked = True
                Phase_unwrap_CheckBox_tab6.Checked = True
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab1.Checked = False
                Phase_unwrap_CheckBox_tab2.Checked = False
                Phase_unwrap_CheckBox_tab3.Checked = False
                Phase_unwrap_CheckBox_tab5.Checked = False
                Phase_unwrap_CheckBox_tab6.Checked = False
                Driver_plot()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 5 version of the synchronised phase-unwrap toggle.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab5_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab5.CheckedChanged

        If Phase_unwrap_CheckBox_tab5.Focused Then
            If Phase_unwrap_CheckBox_tab5.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab1.Checked = True
                Phase_unwrap_CheckBox_tab2.Checked = True
                Phase_unwrap_CheckBox_tab3.Checked = True
                Phase_unwrap_CheckBox_tab4.Checked = True
                Phase_unwrap_CheckBox_tab6.Checked = True
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab1.Checked = False
                Phase_unwrap_CheckBox_tab2.Checked = False
                Phase_unwrap_CheckBox_tab3.Checked = False
                Phase_unwrap_CheckBox_tab4.Checked = False
                Phase_unwrap_CheckBox_tab6.Checked = False
                Driver_plot()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Tab 6 version of the synchronised phase-unwrap toggle.
    ''' </summary>
    Private Sub Phase_unwrap_CheckBox_Tab6_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phase_unwrap_CheckBox_tab6.CheckedChanged

        If Phase_unwrap_CheckBox_tab6.Focused Then
            If Phase_unwrap_CheckBox_tab6.Checked Then
                BCD.Spkr.Phase_unwrapped = True
                Phase_unwrap_CheckBox_tab1.Checked = True
                Phase_unwrap_CheckBox_tab2.Checked = True
                Phase_unwrap_CheckBox_tab3.Checked = True
                Phase_unwrap_CheckBox_tab4.Checked = True
                Phase_unwrap_CheckBox_tab5.Checked = True
                Driver_plot()
            Else
                BCD.Spkr.Phase_unwrapped = False
                Phase_unwrap_CheckBox_tab1.Checked = False
                Phase_unwrap_CheckBox_tab2.Checked = False
                Phase_unwrap_CheckBox_tab3.Checked = False
                Phase_unwrap_CheckBox_tab4.Checked = False
                Phase_unwrap_CheckBox_tab5.Checked = False
                Driver_plot()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the checkbox into driver1.measured_on_baffle. There is no Focused test, so a check
    ''' set from code updates the flag just as a click does; nothing is redrawn or recalculated
    ''' here.
    ''' </summary>
    Private Sub Meas_includes_baffle_checkbox_tab1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab1.CheckedChanged
        If Meas_includes_baffle_checkbox_tab1.Checked Then
            BCD.Spkr.driver1.measured_on_baffle = True
        Else
            BCD.Spkr.driver1.measured_on_baffle = False
        End If

    End Sub

    ''' <summary>
    ''' Same mapping for tab 2 and driver2; the handlers for tabs 3 to 6 below repeat it for driver3
    ''' to driver6.
    ''' </summary>
    Private Sub Meas_includes_baffle_checkbox_tab2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab2.CheckedChanged
        If Meas_includes_baffle_checkbox_tab2.Checked Then
            BCD.Spkr.driver2.measured_on_baffle = True
        Else
            BCD.Spkr.driver2.measured_on_baffle = False
        End If
    End Sub
    Private Sub Meas_includes_baffle_checkbox_tab3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab3.CheckedChanged
        If Meas_includes_baffle_checkbox_tab3.Checked Then
            BCD.Spkr.driver3.measured_on_baffle = True
        Else
            BCD.Spkr.driver3.measured_on_baffle = False
        End If
    End Sub

    Private Sub Meas_includes_baffle_checkbox_tab4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab4.CheckedChanged
        If Meas_includes_baffle_checkbox_tab4.Checked Then
            BCD.Spkr.driver4.measured_on_baffle = True
        Else
            BCD.Spkr.driver4.measured_on_baffle = False
        End If
    End Sub

    Private Sub Meas_includes_baffle_checkbox_tab5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab5.CheckedChanged
        If Meas_includes_baffle_checkbox_tab5.Checked Then
            BCD.Spkr.driver5.measured_on_baffle = True
        Else
            BCD.Spkr.driver5.measured_on_baffle = False
        End If
    End Sub

    Private Sub Meas_includes_baffle_checkbox_tab6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_baffle_checkbox_tab6.CheckedChanged
        If Meas_includes_baffle_checkbox_tab6.Checked Then
            BCD.Spkr.driver6.measured_on_baffle = True
        Else
            BCD.Spkr.driver6.measured_on_baffle = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into driver1.measured_with_offset for user and programmatic changes
    ''' alike, again without a redraw or a box-model update.
    ''' </summary>
    Private Sub Meas_includes_offset_checkbox_tab1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab1.CheckedChanged
        If Meas_includes_offset_checkbox_tab1.Checked Then
            BCD.Spkr.driver1.measured_with_offset = True
        Else
            BCD.Spkr.driver1.measured_with_offset = False
        End If

    End Sub

    ''' <summary>
    ''' Tab 2 and driver2 version; the handlers that follow repeat it for drivers 3 to 6.
    ''' </summary>
    Private Sub Meas_includes_offset_checkbox_tab2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab2.CheckedChanged
        If Meas_includes_offset_checkbox_tab2.Checked Then
            BCD.Spkr.driver2.measured_with_offset = True
        Else
            BCD.Spkr.driver2.measured_with_offset = False
        End If
    End Sub
    Private Sub Meas_includes_offset_checkbox_tab3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab3.CheckedChanged
        If Meas_includes_offset_checkbox_tab3.Checked Then
            BCD.Spkr.driver3.measured_with_offset = True
        Else
            BCD.Spkr.driver3.measured_with_offset = False
        End If
    End Sub

    Private Sub Meas_includes_offset_checkbox_tab4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab4.CheckedChanged
        If Meas_includes_offset_checkbox_tab4.Checked Then
            BCD.Spkr.driver4.measured_with_offset = True
        Else
            BCD.Spkr.driver4.measured_with_offset = False
        End If
    End Sub

    Private Sub Meas_includes_offset_checkbox_tab5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab5.CheckedChanged
        If Meas_includes_offset_checkbox_tab5.Checked Then
            BCD.Spkr.driver5.measured_with_offset = True
        Else
            BCD.Spkr.driver5.measured_with_offset = False
        End If
    End Sub

    Private Sub Meas_includes_offset_checkbox_tab6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_includes_offset_checkbox_tab6.CheckedChanged
        If Meas_includes_offset_checkbox_tab6.Checked Then
            BCD.Spkr.driver6.measured_with_offset = True
        Else
            BCD.Spkr.driver6.measured_with_offset = False
        End If
    End Sub

    ''' <summary>
    ''' Stores driver1's Fs on every text change, typed or set from code. Val reads only the leading
    ''' number and returns 0 when there is none, so "35Hz" stores 35 and an empty box stores 0.
    ''' </summary>
    Private Sub Fs_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fs_TextBox_tab1.TextChanged


        BCD.Spkr.driver1.TS_Parameters.Fs = Val(Fs_TextBox_tab1.Text)


        ' Only the user's own edit recalculates the box model; the window flag is checked here and
        ' again inside Update_Box_Model.
        If Fs_TextBox_tab1.Focused And Woofer_box_window_open_flag Then
            Update_Box_Model()
            ' Returns focus to the box after the update so typing carries on there and the next
            ' keystroke still passes the Focused test.
            Fs_TextBox_tab1.Focus()
        End If
    End Sub

    Private Sub Qts_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qts_TextBox_tab1.TextChanged

        ' Qts is stored only while the box has focus, so text set from code leaves the stored
        ' Qts as it is.
        If Qts_TextBox_tab1.Focused Then
            BCD.Spkr.driver1.TS_Parameters.Qts = Val(Qts_TextBox_tab1.Text)
            'Qes and Qms is estimated....
            BCD.Spkr.driver1.TS_Parameters.Qes = 1.05 * BCD.Spkr.driver1.TS_Parameters.Qts
            ' Qes is set to 1.05 × Qts and Qms to Qts / 0.047619, about 21 × Qts, a pair that
            ' keeps 1/Qts = 1/Qes + 1/Qms: for Qts 0.40, Qes = 0.42 and Qms ≈ 8.40, and 1/0.42 +
            ' 1/8.40 ≈ 2.38 + 0.12 = 2.50 = 1/0.40. Any Qes or Qms held before is replaced.
            BCD.Spkr.driver1.TS_Parameters.Qms = BCD.Spkr.driver1.TS_Parameters.Qts / 0.047619


            If Qts_TextBox_tab1.Focused Then
                Update_Box_Model()
                Qts_TextBox_tab1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the Qts calculator on driver1's parameters. The dialog works on the shared speaker
    ''' field, so speaker must be loaded before ShowDialog and read back after it; a fresh dialog is
    ''' built for each click and disposed once closed.
    ''' </summary>
    Private Sub Qts_edit_Button_tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qts_edit_Button_tab1.Click

        Dim Qts_calc As New Qts_calc

        speaker = BCD.Spkr.driver1.TS_Parameters

        Qts_calc.ShowDialog()
        Qts_calc.Dispose()

        ' The DialogResult is not read, so whatever the dialog left in speaker becomes driver1's
        ' parameter set.
        BCD.Spkr.driver1.TS_Parameters = speaker

        ' Shows Qts rounded to two decimals; Str puts a leading space before a non-negative
        ' number. Focus is on the button, so the Qts box's handler skips its focused branch and
        ' the stored Qts keeps full precision, with Qes and Qms not derived again.
        Qts_TextBox_tab1.Text = Str(Math.Round(speaker.Qts, 2))

        ' Recalculate with the values from the dialog; this does nothing unless the woofer box
        ' window is open.
        Update_Box_Model()
    End Sub

    ''' <summary>
    ''' Converts the typed area to cm² according to SD_Units_Flag before storing it; text written
    ''' from code is parsed but never stored, so a redisplay in other units leaves the stored cm²
    ''' value alone.
    ''' </summary>
    Private Sub Sd_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sd_TextBox_tab1.TextChanged
        Dim temp As Double

        temp = Val(Sd_TextBox_tab1.Text)

        If Sd_TextBox_tab1.Focused Then

            BCD.Spkr.driver1.TS_Parameters.Sd = Convert_to_cm2(temp, SD_Units_Flag)
            Update_Box_Model()
            Sd_TextBox_tab1.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Same pattern for Vas, converted to liters according to Vas_Units_Flag and stored only on a
    ''' user edit.
    ''' </summary>
    Private Sub Vas_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vas_TextBox_tab1.TextChanged
        Dim temp As Double
        temp = Val(Vas_TextBox_tab1.Text)

        If Vas_TextBox_tab1.Focused Then
            BCD.Spkr.driver1.TS_Parameters.Vas = Convert_to_Liters(temp, Vas_Units_Flag)
            Update_Box_Model()
            Vas_TextBox_tab1.Focus()
        End If




    End Sub

    ''' <summary>
    ''' Stores driver1's Re on every change, typed or programmatic, but only a focused edit
    ''' recalculates the box model.
    ''' </summary>
    Private Sub Re_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Re_TextBox_tab1.TextChanged

        BCD.Spkr.driver1.TS_Parameters.Re = Val(Re_TextBox_tab1.Text)

        If Re_TextBox_tab1.Focused Then
            Update_Box_Model()
            Re_TextBox_tab1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Edits driver1's Re through the DCR calculator. My.Forms returns the default instance, which
    ''' is not disposed here, so the same form and its field values persist between clicks and are
    ''' shared with the tab 2 button.
    ''' </summary>
    Private Sub Re_edit_Button_tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Re_edit_Button_tab1.Click
        Dim Re_calc As DCR_calc = My.Forms.DCR_calc ' the one whose Series_res Derived.Calc_derived reads back as Rs


        speaker = BCD.Spkr.driver1.TS_Parameters
        Re_calc.ShowDialog()
        ' Takes back the parameters the dialog left in speaker; the result of ShowDialog is not
        ' checked.
        BCD.Spkr.driver1.TS_Parameters = speaker


        ' Writes Re divided by speaker.Config.ReX, rounded to three decimals, into the
        ' calculator's Driver_res box on the default instance after the dialog has closed: Re 7.2
        ' with ReX 1.2 gives 6. If ReX is 0 the Double division yields infinity or NaN rather than
        ' an exception.
        Re_calc.Driver_res.Text = Math.Round((speaker.Re / speaker.Config.ReX), 3)

        Update_Box_Model()

    End Sub

    ''' <summary>
    ''' Xmax is stored on every change, typed or set from code; only a focused edit recalculates.
    ''' </summary>
    Private Sub Xmax_TextBox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xmax_TextBox_tab1.TextChanged
        BCD.Spkr.driver1.TS_Parameters.Xmax = Val(Xmax_TextBox_tab1.Text)

        If Xmax_TextBox_tab1.Focused Then
            Update_Box_Model()
            Xmax_TextBox_tab1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike tab 1, tab 2 stores Fs only while the box has focus, so Fs text filled in from code
    ''' leaves driver2's stored Fs unchanged.
    ''' </summary>
    Private Sub Fs_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fs_TextBox_tab2.TextChanged

        If Fs_TextBox_tab2.Focused Then

            BCD.Spkr.driver2.TS_Parameters.Fs = Val(Fs_TextBox_tab2.Text)

            If Fs_TextBox_tab2.Focused And Woofer_box_window_open_flag Then
                Update_Box_Model()
                Fs_TextBox_tab2.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same Qts handling as tab 1, for driver2: store on a user edit, derive Qes = 1.05 × Qts and
    ''' Qms = Qts / 0.047619, recalculate, then put focus back in the box.
    ''' </summary>
    Private Sub Qts_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qts_TextBox_tab2.TextChanged

        If Qts_TextBox_tab2.Focused Then
            BCD.Spkr.driver2.TS_Parameters.Qts = Val(Qts_TextBox_tab2.Text)
            BCD.Spkr.driver2.TS_Parameters.Qes = 1.05 * BCD.Spkr.driver2.TS_Parameters.Qts
            BCD.Spkr.driver2.TS_Parameters.Qms = BCD.Spkr.driver2.TS_Parameters.Qts / 0.047619

            Update_Box_Model()
            Qts_TextBox_tab2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' driver2 version of the Qts calculator round trip through the shared speaker field, ending
    ''' with a two-decimal display and a box-model update.
    ''' </summary>
    Private Sub Qts_edit_Button_tab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qts_edit_Button_tab2.Click
        Dim Qts_calc As New Qts_calc
        speaker = BCD.Spkr.driver2.TS_Parameters

        Qts_calc.ShowDialog()
        Qts_calc.Dispose()

        BCD.Spkr.driver2.TS_Parameters = speaker

        Qts_TextBox_tab2.Text = Str(Math.Round(speaker.Qts, 2))

        Update_Box_Model()
    End Sub

    ''' <summary>
    ''' driver2 version of the Sd edit: parsed on every change, converted to cm² and stored only
    ''' when typed.
    ''' </summary>
    Private Sub Sd_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sd_TextBox_tab2.TextChanged
        Dim temp As Double
        temp = Val(Sd_TextBox_tab2.Text)


        If Sd_TextBox_tab2.Focused Then
            BCD.Spkr.driver2.TS_Parameters.Sd = Convert_to_cm2(temp, SD_Units_Flag)
            Update_Box_Model()
            Sd_TextBox_tab2.Focus()
        End If

    End Sub

    ''' <summary>
    ''' driver2 version of the Vas edit: converted to liters and stored only when typed.
    ''' </summary>
    Private Sub Vas_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vas_TextBox_tab2.TextChanged
        Dim temp As Double

        temp = Val(Vas_TextBox_tab2.Text)

        If Vas_TextBox_tab2.Focused Then
            BCD.Spkr.driver2.TS_Parameters.Vas = Convert_to_Liters(temp, Vas_Units_Flag)
            Update_Box_Model()
            Vas_TextBox_tab2.Focus()
        End If


    End Sub

    ''' <summary>
    ''' driver2's Re is stored on every change; only a focused edit recalculates.
    ''' </summary>
    Private Sub Re_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Re_TextBox_tab2.TextChanged

        BCD.Spkr.driver2.TS_Parameters.Re = Val(Re_TextBox_tab2.Text)

        If Re_TextBox_tab2.Focused Then
            Update_Box_Model()
            Re_TextBox_tab2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' driver2 version of the DCR calculator round trip, using the same default DCR_calc instance
    ''' as the tab 1 button.
    ''' </summary>
    Private Sub Re_edit_Button_tab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Re_edit_Button_tab2.Click
        Dim Re_calc As DCR_calc = My.Forms.DCR_calc ' the one whose Series_res Derived.Calc_derived reads back as Rs
        speaker = BCD.Spkr.driver2.TS_Parameters

        Re_calc.ShowDialog()

        BCD.Spkr.driver2.TS_Parameters = speaker

        Re_calc.Driver_res.Text = Math.Round((speaker.Re / speaker.Config.ReX), 3)

        Update_Box_Model()
    End Sub

    ''' <summary>
    ''' driver2's Xmax is stored on every change; only a focused edit recalculates.
    ''' </summary>
    Private Sub Xmax_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xmax_TextBox_tab2.TextChanged
        BCD.Spkr.driver2.TS_Parameters.Xmax = Val(Xmax_TextBox_tab2.Text)

        If Xmax_TextBox_tab2.Focused Then
            Update_Box_Model()
            Xmax_TextBox_tab2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Single entry point for box-model refreshes from this form. Update_Benson_delegate is invoked
    ''' only while Woofer_box_window_open_flag is set, so edits made with that window closed just
    ''' change the stored parameters and callers may call this at any time.
    ''' </summary>
    Sub Update_Box_Model()

        If Woofer_box_window_open_flag Then
            Update_Benson_delegate.Invoke()
        End If
    End Sub


    '* SCALE FREQUENCY CONTROLS

    Private Sub Driver1_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver1_ScaleButton2.Click

        ' Despite the handler names, these run on Click. Each click checks its own button and
        ' clears the other two of the driver's group so exactly one of the three stays checked,
        ' then redraws so Driver_plot can read the new choice.
        Driver1_ScaleButton2.Checked = True
        Driver1_ScaleButton1.Checked = False
        Driver1_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver1_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver1_ScaleButton1.Click

        Driver1_ScaleButton2.Checked = False
        Driver1_ScaleButton1.Checked = True
        Driver1_ScaleButton0.Checked = False
        Driver_plot()

    End Sub

    Private Sub Driver1_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver1_ScaleButton0.Click

        Driver1_ScaleButton2.Checked = False
        Driver1_ScaleButton1.Checked = False
        Driver1_ScaleButton0.Checked = True
        Driver_plot()
    End Sub


    ''' <summary>
    ''' Driver 2's group of three scale buttons, kept mutually exclusive the same way and redrawn on
    ''' each click.
    ''' </summary>
    Private Sub Driver2_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver2_ScaleButton2.Click
        Driver2_ScaleButton2.Checked = True
        Driver2_ScaleButton1.Checked = False
        Driver2_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver2_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver2_ScaleButton1.Click
        Driver2_ScaleButton2.Checked = False
        Driver2_ScaleButton1.Checked = True
        Driver2_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver2_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver2_ScaleButton0.Click
        Driver2_ScaleButton2.Checked = False
        Driver2_ScaleButton1.Checked = False
        Driver2_ScaleButton0.Checked = True
        Driver_plot()
    End Sub

    ''' <summary>
    ''' Driver 3's scale button group, exclusive selection and redraw.
    ''' </summary>
    Private Sub Driver3_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver3_ScaleButton2.Click
        Driver3_ScaleButton2.Checked = True
        Driver3_ScaleButton1.Checked = False
        Driver3_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver3_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver3_ScaleButton1.Click
        Driver3_ScaleButton2.Checked = False
        Driver3_ScaleButton1.Checked = True
        Driver3_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver3_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver3_ScaleButton0.Click
        Driver3_ScaleButton2.Checked = False
        Driver3_ScaleButton1.Checked = False
        Driver3_ScaleButton0.Checked = True
        Driver_plot()
    End Sub

    ''' <summary>
    ''' Driver 4's scale button group, exclusive selection and redraw.
    ''' </summary>
    Private Sub Driver4_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver4_ScaleButton2.Click
        Driver4_ScaleButton2.Checked = True
        Driver4_ScaleButton1.Checked = False
        Driver4_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver4_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver4_ScaleButton1.Click
        Driver4_ScaleButton2.Checked = False
        Driver4_ScaleButton1.Checked = True
        Driver4_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver4_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver4_ScaleButton0.Click
        Driver4_ScaleButton2.Checked = False
        Driver4_ScaleButton1.Checked = False
        Driver4_ScaleButton0.Checked = True
        Driver_plot()
    End Sub
    ''' <summary>
    ''' Driver 5's scale button group, exclusive selection and redraw.
    ''' </summary>
    Private Sub Driver5_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver5_ScaleButton2.Click
        Driver5_ScaleButton2.Checked = True
        Driver5_ScaleButton1.Checked = False
        Driver5_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver5_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver5_ScaleButton1.Click
        Driver5_ScaleButton2.Checked = False
        Driver5_ScaleButton1.Checked = True
        Driver5_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver5_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver5_ScaleButton0.Click
        Driver5_ScaleButton2.Checked = False
        Driver5_ScaleButton1.Checked = False
        Driver5_ScaleButton0.Checked = True
        Driver_plot()
    End Sub
    ''' <summary>
    ''' Driver 6's scale button group, exclusive selection and redraw.
    ''' </summary>
    Private Sub Driver6_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver6_ScaleButton2.Click
        Driver6_ScaleButton2.Checked = True
        Driver6_ScaleButton1.Checked = False
        Driver6_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver6_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver6_ScaleButton1.Click
        Driver6_ScaleButton2.Checked = False
        Driver6_ScaleButton1.Checked = True
        Driver6_ScaleButton0.Checked = False
        Driver_plot()
    End Sub

    Private Sub Driver6_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver6_ScaleButton0.Click
        Driver6_ScaleButton2.Checked = False
        Driver6_ScaleButton1.Checked = False
        Driver6_ScaleButton0.Checked = True
        Driver_plot()
    End Sub

    '* END OF SCALE CONTROLS


    Private Sub Print_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_MenuItem.Click
        ' The capture has to come first, because the PrintPage handler draws memoryImage, which
        ' CaptureScreen fills; Print starts the job straight away without a printer dialog.
        CaptureScreen()
        PrintDocument1.Print()

    End Sub


    ''' <summary>
    ''' Draws the captured bitmap at the page origin; HasMorePages keeps its default of False, so a
    ''' single page is printed.
    ''' </summary>
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Copies the screen rectangle at the form's location and size into memoryImage, so anything
    ''' lying over the form on screen is captured as well. The previous bitmap is disposed before
    ''' the field is replaced, and both Graphics objects are released once the copy is done.
    ''' </summary>
    Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As System.Drawing.Size = Me.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' The bitmap takes the form's size and the resolution of the form's own Graphics.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' Saves driver 1's chart as a JPEG. The DialogResult is ignored; cancelling leaves FileName
    ''' empty, which the test below treats as nothing to save.
    ''' </summary>
    Private Sub WooferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WooferToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog()
        Dim filename As String

        sfd.Filter = "JPG image |*.jpg"
        sfd.ShowDialog()
        filename = sfd.FileName

        If filename <> "" Then
            Driver1_Chart.SaveImage(filename, ChartImageFormat.Jpeg)
        End If

    End Sub

    ''' <summary>
    ''' Saves Driver2_Chart as a JPEG in the same way; an empty file name skips the save.
    ''' </summary>
    Private Sub MidrangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MidrangeToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog()
        Dim filename As String

        sfd.Filter = "JPG image |*.jpg"
        sfd.ShowDialog()
        filename = sfd.FileName

        If filename <> "" Then
            Driver2_Chart.SaveImage(filename, ChartImageFormat.Jpeg)
        End If

    End Sub
    ''' <summary>
    ''' Saves Driver3_Chart as a JPEG in the same way; an empty file name skips the save.
    ''' </summary>
    Private Sub TweeterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TweeterToolStripMenuItem.Click
        Dim sfd As New SaveFileDialog()
        Dim filename As String

        sfd.Filter = "JPG image |*.jpg"
        sfd.ShowDialog()
        filename = sfd.FileName

        If filename <> "" Then
            Driver3_Chart.SaveImage(filename, ChartImageFormat.Jpeg)
        End If

    End Sub

    ''' <summary>
    ''' Copies the name into driver1 and marks the drivers step completed directly, the same
    ''' assignment Update_Driver_status makes; any change, even clearing the box, counts.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab1.TextChanged
        BCD.Spkr.driver1.driver_name = Driver_name_TextBox_tab1.Text
        BCD.Project.Status.Stat_drivers.type_of_drivers = Project_status.status_type.completed

    End Sub


    ''' <summary>
    ''' Stores driver1's manufacturer on every change; the model, name and manufacturer handlers
    ''' that follow do the same for their own driver and field.
    ''' </summary>
    Private Sub Driver_mfg_TextBox_tab1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab1.TextChanged
        BCD.Spkr.driver1.Manufacturer = Driver_mfg_TextBox_tab1.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab1.TextChanged
        BCD.Spkr.driver1.Model = Driver_model_TextBox_tab1.Text
        Update_Driver_status()

    End Sub

    ''' <summary>
    ''' driver2 name, stored on every change and marking the drivers step completed.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab2.TextChanged
        BCD.Spkr.driver2.driver_name = Driver_name_TextBox_tab2.Text
        Update_Driver_status()

    End Sub


    Private Sub Driver_mfg_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab2.TextChanged
        BCD.Spkr.driver2.Manufacturer = Driver_mfg_TextBox_tab2.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab2.TextChanged
        BCD.Spkr.driver2.Model = Driver_model_TextBox_tab2.Text
        Update_Driver_status()

    End Sub
    ''' <summary>
    ''' driver3 name, stored on every change and marking the drivers step completed.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab3.TextChanged
        BCD.Spkr.driver3.driver_name = Driver_name_TextBox_tab3.Text
        Update_Driver_status()

    End Sub


    Private Sub Driver_mfg_TextBox_tab3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab3.TextChanged
        BCD.Spkr.driver3.Manufacturer = Driver_mfg_TextBox_tab3.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab3.TextChanged
        BCD.Spkr.driver3.Model = Driver_model_TextBox_tab3.Text
        Update_Driver_status()

    End Sub
    ''' <summary>
    ''' driver4 name, stored on every change and marking the drivers step completed.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab4.TextChanged
        BCD.Spkr.driver4.driver_name = Driver_name_TextBox_tab4.Text
        Update_Driver_status()

    End Sub


    Private Sub Driver_mfg_TextBox_tab4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab4.TextChanged
        BCD.Spkr.driver4.Manufacturer = Driver_mfg_TextBox_tab4.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab4.TextChanged
        BCD.Spkr.driver4.Model = Driver_model_TextBox_tab4.Text
        Update_Driver_status()

    End Sub
    ''' <summary>
    ''' driver5 name, stored on every change and marking the drivers step completed.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab5.TextChanged
        BCD.Spkr.driver5.driver_name = Driver_name_TextBox_tab5.Text
        Update_Driver_status()

    End Sub


    Private Sub Driver_mfg_TextBox_tab5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab5.TextChanged
        BCD.Spkr.driver5.Manufacturer = Driver_mfg_TextBox_tab5.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab5.TextChanged
        BCD.Spkr.driver5.Model = Driver_model_TextBox_tab5.Text
        Update_Driver_status()
    End Sub
    ''' <summary>
    ''' driver6 name, stored on every change and marking the drivers step completed.
    ''' </summary>
    Private Sub Driver_name_TextBox_tab6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_name_TextBox_tab6.TextChanged
        BCD.Spkr.driver6.driver_name = Driver_name_TextBox_tab6.Text
        Update_Driver_status()

    End Sub


    Private Sub Driver_mfg_TextBox_tab6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_mfg_TextBox_tab6.TextChanged
        BCD.Spkr.driver6.Manufacturer = Driver_mfg_TextBox_tab6.Text
        Update_Driver_status()

    End Sub

    Private Sub Driver_model_TextBox_tab6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_model_TextBox_tab6.TextChanged
        BCD.Spkr.driver6.Model = Driver_model_TextBox_tab6.Text
        Update_Driver_status()
    End Sub

    ''' <summary>
    ''' Marks the project's drivers step completed after any name, manufacturer or model change; it
    ''' never sets any other status, so emptying every box does not undo it.
    ''' </summary>
    Sub Update_Driver_status()

        BCD.Project.Status.Stat_drivers.type_of_drivers = Project_status.status_type.completed

    End Sub

    ''' <summary>
    ''' Sets the shared Who_Called_the_Database to Driver1 before opening the driver database
    ''' browser, so the value is in place for the whole modal session; the browser is disposed once
    ''' it closes.
    ''' </summary>
    Private Sub Browse_Button_tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse_Button_tab1.Click

        Dim Driver As New Driver_dataview

        Who_Called_the_Database = Caller_enum.Driver1

        Driver.ShowDialog()
        Driver.Dispose()
    End Sub

    ''' <summary>
    ''' Same database browse for driver 2, with Who_Called_the_Database set to Driver2 first.
    ''' </summary>
    Private Sub Browse_Button_tab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse_Button_tab2.Click

        Dim Driver As New Driver_dataview

        Who_Called_the_Database = Caller_enum.Driver2

        Driver.ShowDialog()
        Driver.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the response editor modally unless Response_Editor_window_open_flag already reports it
    ''' open. If Accept_RE_changes is set once it closes, each of the 500 points of driver_index's
    ''' complex SPL without offset is turned into a magnitude in slot 0 and a phase in slot 1 of
    ''' driver_data and the chart is redrawn; otherwise driver_data is left as it was.
    ''' </summary>
    Private Sub ResponseEditor_MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResponseEditor_MenuItem.Click

        Dim response As New Response_Editor
        Dim i As Integer

        If Response_Editor_window_open_flag = False Then


            response.ShowDialog()

            If Accept_RE_changes Then

                For i = 0 To 499

                    Dim polar As ComplexMath.Complex = Arrays.Driver_response.SPL_complex_no_offset(driver_index, i)
                    ' Magnitude in dB is 20·log10|z|: |z| = 2 gives about 6.02 dB, |z| = 1 gives 0
                    ' dB, and |z| = 0 gives negative infinity.
                    Dim Mag As Double = 20 * Log10(ComplexMath.Mag(polar))
                    ' Atan2 gives the full-circle angle in (−π, π], converted here to degrees: Re
                    ' 0, Im 1 gives 90; Re −1, Im 0 gives 180; Re 0, Im −1 gives −90.
                    Dim PA As Double = (180 / PI) * Math.Atan2(polar.Im, polar.Re)
                    driver_data(driver_index, 0, i) = Mag
                    driver_data(driver_index, 1, i) = PA
                Next i

                ' Redraw only after all 500 points have been replaced, so the chart never shows a
                ' mix of old and new data.
                Driver_plot()

            End If

        End If




    End Sub

    Private Sub ImpedanceEditor_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpedanceEditor_MenuItem.Click

    End Sub
End Class
