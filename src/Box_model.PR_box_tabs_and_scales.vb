' Handles the passive-radiator, box-type, driver-tab and chart-scale controls of the Box_model
' form, plus an export of the spliced response. Each edit handler acts only while its own control
' has focus, writes the parsed value into the enclosure chosen by Selected_Driver (driver1,
' driver2 or the what_if cabinet box), then calls Derived.Calc_derived and
' Update_Calculated_Values so derived results follow. Each calculate control and its textbox share
' Referral_flag: the control sets the flag, focuses the textbox and writes its text, so the
' textbox handler stores the value but leaves the control checked. Switching driver tabs reselects
' the box type for the new target and reloads every enclosure textbox from it.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO


Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the PR volume from the enclosure's net volume when the user clicks this button. Focus
    ''' moves to PR_Vol_TextBox before its text is written, the same pattern the calculate controls
    ''' below use for their focus-gated textboxes.
    ''' </summary>
    Private Sub PR_Baffle_Vol_button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Baffle_Vol_button.CheckedChanged
        If Me.PR_Baffle_Vol_button.Focused Then
            Me.PR_Vol_TextBox.Focus()
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.Volume_PR = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
                    PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.Volume_PR = BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume
                    PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.Volume_PR = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume 'what_if is a copy of waveguide_1
                    PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Cabinet.Box.Volume_PR, Cabinet_vol_Units_Flag)
            End Select
            ' Re-asserts the checked state after focus has moved to the volume box.
            Me.PR_Baffle_Vol_button.Checked = True
        End If
    End Sub
    Private Sub PR_QB_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_QB_TextBox.TextChanged
    End Sub
    ''' <summary>
    ''' Val reads only the leading number, so "45.5 Hz" stores 45.5 and non-numeric text stores 0.
    ''' Target_Fb is one field per enclosure, and the vented and PR Fb boxes both display it.
    ''' </summary>
    Private Sub PR_Fb_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Fb_TextBox.TextChanged
        If Me.PR_Fb_TextBox.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.Target_Fb = Val(PR_Fb_TextBox.Text)
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.Target_Fb = Val(PR_Fb_TextBox.Text)
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.Target_Fb = Val(PR_Fb_TextBox.Text)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            ' A typed edit unchecks the calculate button because the value is no longer the
            ' calculated one. When the text came from PR_Calc_Fb_button, the flag is set instead,
            ' so the button stays checked and the flag is cleared for the next edit.
            If Not (Referral_flag) Then
                PR_Calc_Fb_button.Checked = False
            Else
                Referral_flag = False
            End If
            ' Restores focus to this box after the recalculation so later keystrokes keep passing
            ' the Focused check above.
            Me.PR_Fb_TextBox.Focus()
        End If
    End Sub
    Private Sub PR_Fb_TextBox_mousewheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PR_Fb_TextBox.MouseWheel
        ' Steps by 5 percent and rounds to one decimal: 40 becomes 42 on a wheel-up and 38 on a
        ' wheel-down. The new text reaches the model through the TextChanged handler above, which
        ' only acts if this box is focused.
        PR_Fb_TextBox.Text = Str(Math.Round(Get_next_calculated_value(e.Delta, "F", Val(PR_Fb_TextBox.Text)), 1))
    End Sub
    Private Sub PR_Calc_Fb_button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Calc_Fb_button.CheckedChanged
        ' Reacts only when the user turns the button on. Unchecking it, or a programmatic change
        ' while it lacks focus, leaves the target unchanged.
        If Me.PR_Calc_Fb_button.Focused And Me.PR_Calc_Fb_button.Checked = True Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    ' This unrounded value is soon overwritten: writing the textbox below runs its
                    ' handler, which stores Val of the rounded text, so 37.46 ends up stored as
                    ' 37.5.
                    BCD.Spkr.driver1.Enclosure.Target_Fb = Calc_Vented_Fb
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.Target_Fb = Calc_Vented_Fb
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.Target_Fb = Calc_Vented_Fb
            End Select
            ' The flag must be set before focus and text change. Otherwise the textbox handler
            ' would treat the write as a manual edit and uncheck this button.
            Referral_flag = True
            Me.PR_Fb_TextBox.Focus()
            PR_Fb_TextBox.Text = Str(Math.Round(Calc_Vented_Fb, 1))
        End If

    End Sub
    ''' <summary>
    ''' Accepts only quantities above zero. Zero, negative or non-numeric text leaves the model
    ''' unchanged and paints the box in the project's error colour until a valid value is typed,
    ''' which restores the normal background.
    ''' </summary>
    Private Sub PR_Qty_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Qty_TextBox.TextChanged
        If Me.PR_Qty_TextBox.Focused Then
            If Val(PR_Qty_TextBox.Text) > 0 Then
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        BCD.Spkr.driver1.Enclosure.PR.Np = Val(PR_Qty_TextBox.Text)
                    Case Selected_Woofer_box.mid1
                        BCD.Spkr.driver2.Enclosure.PR.Np = Val(PR_Qty_TextBox.Text)
                    Case Selected_Woofer_box.what_if
                        BCD.Cabinet.Box.PR.Np = Val(PR_Qty_TextBox.Text)
                End Select
                Derived.Calc_derived()
                Update_Calculated_Values()
                Me.PR_Qty_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
                Me.PR_Qty_TextBox.Focus()
            Else
                Me.PR_Qty_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
            End If
        End If
    End Sub
    Private Sub PR_Qty_PR_TextBox_mousewheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PR_Qty_TextBox.MouseWheel
        ' Integer steps between 1 and 4 with no rounding: 2 goes to 3, 4 stays 4 on a wheel-up,
        ' and 0 left by invalid input goes to 1.
        PR_Qty_TextBox.Text = Str(Get_next_calculated_value(e.Delta, "Q", Val(PR_Qty_TextBox.Text)))
    End Sub
    ''' <summary>
    ''' Pairs with PR_Calc_Mass_checkbox through the same Referral_flag protocol as the Fb box. A
    ''' typed mass unchecks the checkbox, and a mass written by the checkbox keeps it checked.
    ''' </summary>
    Private Sub PR_AddedMass_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_AddedMass_TextBox.TextChanged
        If Me.PR_AddedMass_TextBox.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Mass_added = Val(PR_AddedMass_TextBox.Text)
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Mass_added = Val(PR_AddedMass_TextBox.Text)
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Mass_added = Val(PR_AddedMass_TextBox.Text)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            If Not (Referral_flag) Then
                PR_Calc_Mass_checkbox.Checked = False
            Else
                Referral_flag = False
            End If
            Me.PR_AddedMass_TextBox.Focus()
        End If
    End Sub
    Private Sub PR_AddedMass_TextBox_mousewheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PR_AddedMass_TextBox.MouseWheel
        ' Uses the same 5 percent "F" step as frequency, so 10 becomes 10.5 or 9.5. A mass of
        ' exactly 0 stays 0 under both directions, because the step is multiplicative.
        PR_AddedMass_TextBox.Text = Str(Math.Round(Get_next_calculated_value(e.Delta, "F", Val(PR_AddedMass_TextBox.Text)), 1))
    End Sub
    Private Sub PR_Calc_Mass_checkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Calc_Mass_checkbox.CheckedChanged
        ' As with the Fb button, only a user-focused change to checked writes Mass_to_add. The
        ' textbox handler then stores it again, rounded to one decimal.
        If Me.PR_Calc_Mass_checkbox.Focused And Me.PR_Calc_Mass_checkbox.Checked = True Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Mass_added = Mass_to_add
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Mass_added = Mass_to_add
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Mass_added = Mass_to_add
            End Select
            Referral_flag = True
            Me.PR_AddedMass_TextBox.Focus()
            PR_AddedMass_TextBox.Text = Str(Math.Round(Mass_to_add, 1))
        End If
    End Sub
    ''' <summary>
    ''' Returns the next wheel value for a field kind. Only the sign of mouse_direction matters, so
    ''' one event is one step whatever the size of e.Delta. "V" and "F" scale by 1.05 or 0.95, "Q"
    ''' moves by 1 and "L" moves by 0.5. The bounds only gate whether a step is taken, so a step can
    ''' overshoot them: 39.8 with "L" goes up to 40.3, and 99999 with "V" goes to about 104999.
    ''' </summary>
    Public Function Get_next_calculated_value(ByVal mouse_direction As Object, ByVal component_type As Object, ByVal current_value As Object) As Object
        ' Any component_type other than "V", "F", "Q" or "L" returns 0.
        Get_next_calculated_value = 0
        Select Case component_type
            Case "V", "F" 'either 
                If mouse_direction > 0 And current_value < 100000 Then
                    'means we are going in the up direction
                    Get_next_calculated_value = current_value * 1.05
                ElseIf mouse_direction < 0 And current_value > 0.00001 Then
                    'means we are going in the  down direction
                    Get_next_calculated_value = current_value * 0.95
                Else
                    Get_next_calculated_value = current_value
                End If
            Case "Q"
                If mouse_direction > 0 And current_value < 4 Then
                    'means we are going in the up direction
                    Get_next_calculated_value = current_value + 1
                ElseIf mouse_direction < 0 And current_value > 1 Then
                    'means we are going in the  down direction
                    Get_next_calculated_value = current_value - 1
                Else
                    Get_next_calculated_value = current_value
                End If
            Case "L" 'length
                If mouse_direction > 0 And current_value < 40 Then
                    'means we are going in the up direction
                    Get_next_calculated_value = current_value + 0.5
                ElseIf mouse_direction < 0 And current_value > 0.5 Then
                    'means we are going in the  down direction
                    Get_next_calculated_value = current_value - 0.5
                Else
                    Get_next_calculated_value = current_value
                End If
        End Select
    End Function

    ''' <summary>
    ''' Writes 500 lines, for k from 0 to 499, each holding frequency, magnitude in dB and phase in
    ''' degrees, separated by two spaces. Str always uses a period as decimal separator and adds a
    ''' leading space to non-negative numbers.
    ''' </summary>
    Private Sub Save_Spliced_Data_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Spliced_Data_MenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim myStream As Stream = Nothing

        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "frd files (*.frd)|*.frd|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim filename As String = SaveFileDialog1.FileName
            Dim data As String
            Dim dB, degrees As Double
            Dim Response_spliced As Complex
            ' This StreamWriter constructor replaces any existing file of that name rather than
            ' appending to it.
            Dim writer As New System.IO.StreamWriter(filename)
            For k = 0 To 499
                Response_spliced = Arrays.Driver_response.With_AC_offset_and_splice(Selected_Driver, k)
                ' The magnitude becomes decibels as 20·log10|H|, so a magnitude of 0.5 gives -6.02
                ' dB.
                dB = 20 * Math.Log10(Mag(Response_spliced))
                ' Atan2 gives the phase in the range -180 to 180 degrees. A response of 0+1i gives
                ' 90.
                degrees = (180 / PI) * Math.Atan2(Response_spliced.Im, Response_spliced.Re)
                data = Str(Math.Round(Frequency(k), 2))
                data = data & "  "
                data = data & Str(Math.Round(dB, 2))
                data = data & "  "
                data = data & Str(Math.Round(degrees, 2))
                writer.WriteLine(data)
            Next
            writer.Close()

        End If
    End Sub
#Region "   Passive radiators   "
    ''' <summary>
    ''' PR_form is shown modally, so the values are refreshed only after it closes and any
    ''' passive-radiator spec changes are in place.
    ''' </summary>
    Private Sub Spec_PR_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spec_PR_Button.Click
        PR_form.ShowDialog()
        Update_Calculated_Values()
    End Sub
    ''' <summary>
    ''' Maps tab index 0, 1 and 2 to "sealed", "vented" and "PR". Each case sets the picture, stores
    ''' the type string in the selected enclosure, recalculates and repaints Woofer_Splicebox.
    ''' Woofer_Tab_Click also calls this handler directly so a newly selected driver gets the
    ''' visible tab's type. Any other index, such as -1, changes nothing.
    ''' </summary>
    Private Sub Box_Type_Tab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Box_type_TabControl.SelectedIndexChanged
        '--------------update the box type in BCD; we already pulled the graphic for the current selected box 
        Select Case Box_type_TabControl.SelectedIndex
            Case 0 'sealed
                Me.Enclosure_image.Image = My.Resources.sealed
                ' Assigning the tab that is already selected leaves SelectedIndex unchanged, so
                ' this does not raise the event again.
                Box_type_TabControl.SelectedTab = Sealed
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        BCD.Spkr.driver1.Enclosure.Box_Type = "sealed"
                    Case Selected_Woofer_box.mid1
                        BCD.Spkr.driver2.Enclosure.Box_Type = "sealed"
                    Case Selected_Woofer_box.what_if
                        BCD.Cabinet.Box.Box_Type = "sealed"
                End Select
                Derived.Calc_derived()
                Update_Calculated_Values()
                Woofer_Splicebox.Refresh()
            Case 1 'vented
                Enclosure_image.Image = My.Resources.vented
                Box_type_TabControl.SelectedTab = Vented
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        BCD.Spkr.driver1.Enclosure.Box_Type = "vented"
                    Case Selected_Woofer_box.mid1
                        BCD.Spkr.driver2.Enclosure.Box_Type = "vented"
                    Case Selected_Woofer_box.what_if
                        BCD.Cabinet.Box.Box_Type = "vented"
                End Select
                Derived.Calc_derived()
                Update_Calculated_Values()
                Woofer_Splicebox.Refresh()
            Case 2 'PR
                Enclosure_image.Image = My.Resources.PR_box
                Box_type_TabControl.SelectedTab = PR
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        BCD.Spkr.driver1.Enclosure.Box_Type = "PR"
                    Case Selected_Woofer_box.mid1
                        BCD.Spkr.driver2.Enclosure.Box_Type = "PR"
                    Case Selected_Woofer_box.what_if
                        BCD.Cabinet.Box.Box_Type = "PR"
                End Select
                Derived.Calc_derived()
                Update_Calculated_Values()
                Woofer_Splicebox.Refresh()
        End Select
    End Sub
    ''' <summary>
    ''' The middle tab's meaning depends on the tab count. With three tabs, index 1 is mid1. With
    ''' two, index 1 is what_if, for example when only woofer and what_if tabs exist.
    ''' </summary>
    Private Sub Woofer_Tab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Woofer_Tab_Control.SelectedIndexChanged
        Select Case Woofer_Tab_Control.SelectedIndex
            Case 0
                Selected_Driver = Box_model.Selected_Woofer_box.woofer
            Case 1
                If Woofer_Tab_Control.TabCount = 3 Then
                    Selected_Driver = Box_model.Selected_Woofer_box.mid1
                Else
                    Selected_Driver = Box_model.Selected_Woofer_box.what_if
                End If
            Case 2
                Selected_Driver = Box_model.Selected_Woofer_box.what_if
        End Select

        Update_Driver_Config(Get_Driver_Config(Selected_Driver))
        ' Runs the box-type logic for the new target before its textboxes are reloaded, so the
        ' stored Box_Type and derived values match the visible tab.
        Box_Type_Tab_Click(Nothing, Nothing)
        '-------- update all textbox values because they change when you change drivers

        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Sealed_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                Vented_Fb_TextBox.Text = Str(BCD.Spkr.driver1.Enclosure.Target_Fb)
                Qty_Vents_TextBox.Text = Str(BCD.Spkr.driver1.Enclosure.Vent.Nv)
                Diameter_Vents_TextBox.Text = Units.Len_to_units(BCD.Spkr.driver1.Enclosure.Vent.Dv, Diam_Len_Vents_Units_Flag)

                PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
                ' Shows the same Target_Fb as Vented_Fb_TextBox above, since both tabs edit one
                ' field.
                PR_Fb_TextBox.Text = Str(BCD.Spkr.driver1.Enclosure.Target_Fb)
                PR_Qty_TextBox.Text = Str(BCD.Spkr.driver1.Enclosure.PR.Np)
                PR_AddedMass_TextBox.Text = Str(BCD.Spkr.driver1.Enclosure.PR.Mass_added)

            Case Selected_Woofer_box.mid1
                Sealed_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                Vented_Fb_TextBox.Text = Str(BCD.Spkr.driver2.Enclosure.Target_Fb)
                Qty_Vents_TextBox.Text = Str(BCD.Spkr.driver2.Enclosure.Vent.Nv)
                Diameter_Vents_TextBox.Text = Units.Len_to_units(BCD.Spkr.driver2.Enclosure.Vent.Dv, Diam_Len_Vents_Units_Flag)

                PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
                PR_Fb_TextBox.Text = Str(BCD.Spkr.driver2.Enclosure.Target_Fb)
                PR_Qty_TextBox.Text = Str(BCD.Spkr.driver2.Enclosure.PR.Np)
                PR_AddedMass_TextBox.Text = Str(BCD.Spkr.driver2.Enclosure.PR.Mass_added)
            Case Selected_Woofer_box.what_if
                Sealed_Vol_TextBox.Text = Units.Liters_to_units(BCD.Cabinet.Box.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Units.Liters_to_units(BCD.Cabinet.Box.Volume_vented, Cabinet_vol_Units_Flag)
                Vented_Fb_TextBox.Text = Str(BCD.Cabinet.Box.Target_Fb)
                Qty_Vents_TextBox.Text = Str(BCD.Cabinet.Box.Vent.Nv)
                Diameter_Vents_TextBox.Text = Units.Len_to_units(BCD.Cabinet.Box.Vent.Dv, Diam_Len_Vents_Units_Flag)

                PR_Vol_TextBox.Text = Units.Liters_to_units(BCD.Cabinet.Box.Volume_PR, Cabinet_vol_Units_Flag)
                PR_Fb_TextBox.Text = Str(BCD.Cabinet.Box.Target_Fb)
                PR_Qty_TextBox.Text = Str(BCD.Cabinet.Box.PR.Np)
                PR_AddedMass_TextBox.Text = Str(BCD.Cabinet.Box.PR.Mass_added)
        End Select
        Qb_edit.Update_Qb()
    End Sub
    ''' <summary>
    ''' Runs on Click rather than CheckedChanged and sets all three checks itself, so exactly one
    ''' SPL scale button stays checked before the chart is redrawn.
    ''' </summary>
    Private Sub SPL_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton2.Click
        SPL_ScaleButton2.Checked = True
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = False
        Update_SPL_chart()
    End Sub
    Private Sub SPL_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton1.Click
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False
        Update_SPL_chart()
    End Sub
    Private Sub SPL_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton0.Click
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = True
        Update_SPL_chart()
    End Sub
    ''' <summary>
    ''' Mirrors the SPL scale buttons: the clicked impedance button becomes the only checked one,
    ''' then the impedance chart is redrawn.
    ''' </summary>
    Private Sub Impedance_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Impedance_ScaleButton2.Click
        Impedance_ScaleButton2.Checked = True
        Impedance_ScaleButton1.Checked = False
        Impedance_ScaleButton0.Checked = False
        Update_Impedance_chart()
    End Sub
    Private Sub Impedance_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Impedance_ScaleButton1.Click
        Impedance_ScaleButton2.Checked = False
        Impedance_ScaleButton1.Checked = True
        Impedance_ScaleButton0.Checked = False
        Update_Impedance_chart()
    End Sub
    Private Sub Impedance_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Impedance_ScaleButton0.Click
        Impedance_ScaleButton2.Checked = False
        Impedance_ScaleButton1.Checked = False
        Impedance_ScaleButton0.Checked = True
        Update_Impedance_chart()
    End Sub

#End Region
End Class
