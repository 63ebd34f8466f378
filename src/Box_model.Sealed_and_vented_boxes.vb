' Handles the sealed, vented and passive-radiator inputs of the Box_model form. Each edit is
' written into one of three enclosure records chosen by Selected_Driver: driver1's, driver2's, or
' the what-if Cabinet.Box. The value is converted from the display unit, then Derived.Calc_derived
' and usually Update_Calculated_Values run. Handlers act only while their own control has focus,
' so text set from code elsewhere does not feed back. The "calc" and "baffle" buttons focus the
' matching text box before setting its text, so that box's TextChanged handler stores the value
' and recalculates. Update_Fb_from_Lv_flag chooses whether vent length or tuning frequency is the
' editable input, and Referral_flag passes one-shot state between the calc-Fb button and the Fb
' text box.
Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    Private Sub Sealed_Vol_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Sealed_Vol_TextBox.MouseWheel
        Select Case Cabinet_vol_Units_Flag

            Case "L"
                ' If the step returns 12.345, this gives " 12.3"; under F it would be " 12.35".
                Me.Sealed_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Sealed_Vol_TextBox.Text)), 1))
            Case "F"
                Me.Sealed_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Sealed_Vol_TextBox.Text)), 2))
            Case "M"
                Me.Sealed_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Sealed_Vol_TextBox.Text)), 3))
            Case "I"
                Me.Sealed_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Sealed_Vol_TextBox.Text)), 0))
        End Select
    End Sub

    Private Sub Qb_edit_Button_Click(sender As System.Object, e As System.EventArgs) Handles Qb_edit_Button.Click
        ' ShowDialog blocks until the edit form closes, so the recalculation below always sees the
        ' edited values.
        Dim Form2 = New Qb_edit
        Form2.ShowDialog()
        Derived.Calc_derived()
        Update_Calculated_Values()
    End Sub

    Private Sub Sealed_Calc_Vol_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Sealed_Calc_Vol_button.CheckedChanged
        ' The Focused test keeps this handler from running when Checked is changed from code,
        ' including the reassignment at the end of this block.
        If Me.Sealed_Calc_Vol_button.Focused Then
            ' Calc_derived runs first so that Calc_Sealed_vol reflects the current driver data
            ' before it is copied.
            Derived.Calc_derived()
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_sealed = Calc_Sealed_vol
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_sealed = Calc_Sealed_vol
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Volume_sealed = Calc_Sealed_vol
            End Select
            ' Focus moves to the text box before its text is set, so the text change is handled as
            ' if the box were being edited.
            Me.Sealed_Vol_TextBox.Focus()
            Me.Sealed_Vol_TextBox.Text = Liters_to_units(Calc_Sealed_vol, Cabinet_vol_Units_Flag)
            ' The button is checked again after the text assignment, so it stays selected whatever
            ' the text change did.
            Me.Sealed_Calc_Vol_button.Checked = True
        End If
    End Sub

    Private Sub Sealed_Baffle_Vol_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Sealed_Baffle_Vol_button.CheckedChanged
        If Me.Sealed_Baffle_Vol_button.Focused Then
            Me.Sealed_Vol_TextBox.Focus()
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    ' The sealed volume becomes the net volume taken from the enclosure's
                    ' dimensions.
                    Main.BCD.Spkr.driver1.Enclosure.Volume_sealed = Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
                    Me.Sealed_Vol_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver1.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)

                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_sealed = Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume
                    Me.Sealed_Vol_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver2.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)

                Case Selected_Woofer_box.what_if
                    ' The what-if box takes driver1's net volume, not a net volume of its own.
                    Main.BCD.Cabinet.Box.Volume_sealed = Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
                    Me.Sealed_Vol_TextBox.Text = Liters_to_units(Main.BCD.Cabinet.Box.Volume_sealed, Cabinet_vol_Units_Flag)

            End Select
            Me.Sealed_Baffle_Vol_button.Checked = True
        End If
    End Sub

    Private Sub Vented_Vol_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Vol_TextBox.TextChanged
        ' Stores the typed volume only while the user is editing this box, or while a button
        ' handler has just focused it. Val yields 0 for empty or non-numeric text, so 0 is stored
        ' in that case.
        If Me.Vented_Vol_TextBox.Focused Then
            Dim s As Double = Val(Me.Vented_Vol_TextBox.Text)
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_vented = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_vented = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Volume_vented = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            ' A typed value is neither the calculated nor the baffle volume, so both choices are
            ' cleared. These buttons are not focused here, so their own handlers do nothing.
            Vented_Calc_Vol_button.Checked = False
            Vented_Baffle_Vol_button.Checked = False
            Me.Vented_Vol_TextBox.Focus()
        End If
    End Sub

    Private Sub Vented_Calc_Vol_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Calc_Vol_button.CheckedChanged
        ' Unlike the sealed handler, Calc_derived is not run before Calc_Vented_vol is read, so
        ' the value comes from the last recalculation.
        If Me.Vented_Calc_Vol_button.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_vented = Calc_Vented_vol
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_vented = Calc_Vented_vol
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Volume_vented = Calc_Vented_vol
            End Select
            ' Setting the text while this box has focus runs Vented_Vol_TextBox_TextChanged. That
            ' handler converts the text back to liters, recalculates, and unchecks this button.
            Me.Vented_Vol_TextBox.Focus()
            Me.Vented_Vol_TextBox.Text = Liters_to_units(Calc_Vented_vol, Cabinet_vol_Units_Flag)
            ' Re-checks the button after the TextChanged handler above unchecked it.
            Me.Vented_Calc_Vol_button.Checked = True
        End If
    End Sub

    Private Sub Vented_Baffle_Vol_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Baffle_Vol_button.CheckedChanged
        If Me.Vented_Baffle_Vol_button.Focused Then
            Me.Vented_Vol_TextBox.Focus()
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_vented = Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
                    Me.Vented_Vol_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver1.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_vented = Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume
                    Me.Vented_Vol_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver2.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.what_if
                    ' As in the sealed case, the what-if box copies driver1's net volume.
                    Main.BCD.Cabinet.Box.Volume_vented = Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
                    Me.Vented_Vol_TextBox.Text = Liters_to_units(Main.BCD.Cabinet.Box.Volume_vented, Cabinet_vol_Units_Flag)
            End Select
            Vented_Baffle_Vol_button.Checked = True
        End If
    End Sub

    Private Sub Vented_Vol_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Vented_Vol_TextBox.MouseWheel
        ' Same rounding rule as the sealed box: L 1 decimal, F 2, M 3, I 0. The new text is stored
        ' only if the box has focus when TextChanged fires.
        Select Case Cabinet_vol_Units_Flag
            Case "L"
                Me.Vented_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Vented_Vol_TextBox.Text)), 1))
            Case "F"
                Me.Vented_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Vented_Vol_TextBox.Text)), 2))
            Case "M"
                Me.Vented_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Vented_Vol_TextBox.Text)), 3))
            Case "I"
                Me.Vented_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.Vented_Vol_TextBox.Text)), 0))
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both the passive-radiator and the vented edit buttons.
    ''' </summary>
    Private Sub Qb_edit_button_vented_Click(sender As System.Object, e As System.EventArgs) Handles Qb_edit_button_PR.Click, Qb_edit_button_vented.Click
        Dim Form2 = New Qb_edit
        Form2.ShowDialog()
        Derived.Calc_derived()
        Update_Calculated_Values()
    End Sub

    Private Sub Vented_Fb_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Fb_TextBox.TextChanged
        ' Val turns non-numeric text into 0, which is stored as the target Fb.
        If Me.Vented_Fb_TextBox.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Target_Fb = Val(Me.Vented_Fb_TextBox.Text)
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Target_Fb = Val(Me.Vented_Fb_TextBox.Text)
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Target_Fb = Val(Me.Vented_Fb_TextBox.Text)
            End Select

            ' While vent length drives Fb, the value is stored but not recalculated here. The
            ' length handler then owns the recalculation.
            If Not Update_Fb_from_Lv_flag Then
                Derived.Calc_derived()
                Update_Calculated_Values()
                ' Referral_flag is set only by the calc-Fb button just before it writes this box.
                ' In that case the button stays checked and the flag is consumed, so a later
                ' manual edit unchecks the button.
                If Not Referral_flag Then
                    Me.Vented_Calc_Fb_button.Checked = False
                Else
                    Referral_flag = False
                End If

                Me.Vented_Fb_TextBox.Focus()
            End If
        End If
    End Sub

    Private Sub Vented_Fb_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Vented_Fb_TextBox.MouseWheel
        ' The wheel is ignored while Fb is read-only, that is, while it is computed from vent
        ' length.
        If Update_Fb_from_Lv_flag = False Then
            Me.Vented_Fb_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "F", Val(Me.Vented_Fb_TextBox.Text)), 1))
        End If
    End Sub

    Private Sub Vented_Calc_Fb_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Calc_Fb_button.CheckedChanged
        If Me.Vented_Calc_Fb_button.Focused Then
            ' Only checking the button acts here. Unchecking it by hand changes no mode or value.
            If Me.Vented_Calc_Fb_button.Focused And Vented_Calc_Fb_button.Checked Then
                ' Switches to Fb-driven mode: vent length becomes read-only with the control
                ' background, and Fb becomes editable.
                Me.Vented_Calc_Len_button.Checked = False
                Update_Fb_from_Lv_flag = False
                Me.Calc_Vent_Len_TextBox.ReadOnly = True
                Me.Calc_Vent_Len_TextBox.BackColor = SystemColors.Control
                Me.Vented_Fb_TextBox.ReadOnly = False
                Me.Vented_Fb_TextBox.BackColor = SystemColors.Window
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        Main.BCD.Spkr.driver1.Enclosure.Target_Fb = Calc_Vented_Fb
                    Case Selected_Woofer_box.mid1
                        Main.BCD.Spkr.driver2.Enclosure.Target_Fb = Calc_Vented_Fb
                    Case Selected_Woofer_box.what_if
                        Main.BCD.Cabinet.Box.Target_Fb = Calc_Vented_Fb
                End Select
                ' Tells Vented_Fb_TextBox_TextChanged to keep this button checked. Because
                ' Update_Fb_from_Lv_flag was cleared above, that handler then recalculates.
                Referral_flag = True
                Me.Vented_Fb_TextBox.Focus()
                ' Rounded to 1 decimal for display; the stored target keeps full precision until
                ' the text handler rewrites it from the rounded text.
                Me.Vented_Fb_TextBox.Text = Str(Math.Round(Calc_Vented_Fb, 1))

            End If
        End If
    End Sub

    Private Sub Qty_Vents_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Qty_Vents_TextBox.TextChanged
        If Me.Qty_Vents_TextBox.Focused Then
            ' Only a positive count is stored. Zero, a negative number, or non-numeric text gets
            ' the error background and leaves Nv as it was.
            If Val(Me.Qty_Vents_TextBox.Text) > 0 Then
                Select Case Selected_Driver
                    Case Selected_Woofer_box.woofer
                        ' Val keeps fractions, so 2.5 is stored as typed unless Nv's type rounds
                        ' it.
                        Main.BCD.Spkr.driver1.Enclosure.Vent.Nv = Val(Me.Qty_Vents_TextBox.Text)
                    Case Selected_Woofer_box.mid1
                        Main.BCD.Spkr.driver2.Enclosure.Vent.Nv = Val(Me.Qty_Vents_TextBox.Text)
                    Case Selected_Woofer_box.what_if
                        Main.BCD.Cabinet.Box.Vent.Nv = Val(Me.Qty_Vents_TextBox.Text)
                End Select
                Derived.Calc_derived()
                Update_Calculated_Values()
                Me.Qty_Vents_TextBox.Focus()
                ' The normal background is restored after a valid count, clearing any earlier
                ' error color.
                Me.Qty_Vents_TextBox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.textbox_color_back_HTML)
            Else
                Me.Qty_Vents_TextBox.BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Color_options.error_color_HTML)
            End If
        End If
    End Sub

    Private Sub Qty_Vents_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Qty_Vents_TextBox.MouseWheel
        ' The step kind is "Q" and the result is rounded to 1 decimal, whatever unit is shown.
        Me.Qty_Vents_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "Q", Val(Me.Qty_Vents_TextBox.Text)), 1))
    End Sub

    Private Sub Diameter_Vents_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Diameter_Vents_TextBox.TextChanged
        If Me.Diameter_Vents_TextBox.Focused Then
            ' The diameter is kept in inches internally. Convert_to_inches turns the display value
            ' into inches according to the vent unit flag.
            Dim s As Double = Val(Me.Diameter_Vents_TextBox.Text)
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Vent.Dv = Convert_to_inches(s, Diam_Len_Vents_Units_Flag)
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Vent.Dv = Convert_to_inches(s, Diam_Len_Vents_Units_Flag)
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Vent.Dv = Convert_to_inches(s, Diam_Len_Vents_Units_Flag)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            ' A typed diameter is no longer the calculated minimum, so that choice is cleared.
            Me.Vented_Calc_Diam_button.Checked = False
            Me.Diameter_Vents_TextBox.Focus()
        End If
    End Sub

    Private Sub Diameter_Vents_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Diameter_Vents_TextBox.MouseWheel
        Select Case Diam_Len_Vents_Units_Flag
            Case "C"
                Me.Diameter_Vents_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "F", Val(Me.Diameter_Vents_TextBox.Text)), 2))
            Case "M"
                Me.Diameter_Vents_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "F", Val(Me.Diameter_Vents_TextBox.Text)), 3))
            Case "I"
                Me.Diameter_Vents_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "F", Val(Me.Diameter_Vents_TextBox.Text)), 1))
        End Select
    End Sub

    Private Sub Vented_Calc_Diam_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Calc_Diam_button.CheckedChanged
        If Me.Vented_Calc_Diam_button.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    ' P_diam_min is stored in inches and converted to display units below by
                    ' Len_to_units.
                    Main.BCD.Spkr.driver1.Enclosure.Vent.Dv = P_diam_min
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Vent.Dv = P_diam_min
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Vent.Dv = P_diam_min
            End Select
            Me.Diameter_Vents_TextBox.Focus()
            Me.Diameter_Vents_TextBox.Text = Len_to_units(P_diam_min, Diam_Len_Vents_Units_Flag)
            Me.Vented_Calc_Diam_button.Checked = True
        End If
    End Sub

    Private Sub Calc_Vent_Len_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Calc_Vent_Len_TextBox.TextChanged
        If Me.Calc_Vent_Len_TextBox.Focused Then
            Dim s, f As Double
            ' The length is converted to inches before any use, so both branches below work in
            ' inches.
            s = Convert_to_inches(Val(Me.Calc_Vent_Len_TextBox.Text), Diam_Len_Vents_Units_Flag)

            If Update_Fb_from_Lv_flag Then
                ' L vent is changing, so update Fb, instead
                Derived.Update_Fb_from_Lv(s, f)
                ' Fb is shown to 2 decimals here, while the calc-Fb button shows 1.
                Me.Vented_Fb_TextBox.Text = Str(Math.Round(f, 2))
            End If
            ' Updates L for both L and Fb calculations.
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Vent.Lv = s
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Vent.Lv = s
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Vent.Lv = s
            End Select
            Derived.Calc_derived()
            ' A manual length edit means Fb is no longer the calculated value.
            Vented_Calc_Fb_button.Checked = False
            Me.Calc_Vent_Len_TextBox.Focus()
        End If
    End Sub

    Private Sub Calc_Vent_Len_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Calc_Vent_Len_TextBox.MouseWheel
        ' The wheel changes the length only in length-driven mode, the only mode in which the box
        ' is editable.
        If Update_Fb_from_Lv_flag Then
            Me.Calc_Vent_Len_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "L", Val(Me.Calc_Vent_Len_TextBox.Text)), 1))
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Vented_Calc_Len_button.CheckedChanged
        If Me.Vented_Calc_Len_button.Focused Then
            ' Checking makes vent length the input and Fb read-only. Unchecking restores the
            ' Fb-driven layout. The flag must be set before any later length edit, which reads it.
            If Vented_Calc_Len_button.Checked Then
                Update_Fb_from_Lv_flag = True
                Me.Calc_Vent_Len_TextBox.ReadOnly = False
                Me.Calc_Vent_Len_TextBox.BackColor = SystemColors.Window
                ' Unchecked from code while this button has focus, so the calc-Fb handler's
                ' Focused test skips it.
                Me.Vented_Calc_Fb_button.Checked = False
                Update_Fb_from_Lv_flag = True
                Me.Vented_Fb_TextBox.ReadOnly = True
                Me.Vented_Fb_TextBox.BackColor = SystemColors.Control
            Else
                Update_Fb_from_Lv_flag = False
                Me.Calc_Vent_Len_TextBox.ReadOnly = True
                Me.Calc_Vent_Len_TextBox.BackColor = SystemColors.Control
                Me.Vented_Fb_TextBox.ReadOnly = False
                Me.Vented_Fb_TextBox.BackColor = SystemColors.Window
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the vented volume box, but writes Volume_PR.
    ''' </summary>
    Private Sub PR_Vol_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles PR_Vol_TextBox.TextChanged
        If Me.PR_Vol_TextBox.Focused Then
            Dim s As Double = Val(Me.PR_Vol_TextBox.Text)
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_PR = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_PR = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Volume_PR = Convert_to_Liters(s, Cabinet_vol_Units_Flag)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            ' A typed volume clears both the calculated and baffle choices.
            Me.PR_Calc_Vol_button.Checked = False
            Me.PR_Baffle_Vol_button.Checked = False
            Me.PR_Vol_TextBox.Focus()
        End If
    End Sub

    Private Sub PR_Vol_TextBox_mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PR_Vol_TextBox.MouseWheel
        ' Always rounds to 1 decimal, without the per-unit rounding of the other volume boxes.
        Me.PR_Vol_TextBox.Text = Str(System.Math.Round(Get_next_calculated_value(e.Delta, "V", Val(Me.PR_Vol_TextBox.Text)), 1))
    End Sub

    Private Sub PR_Calc_Vol_button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles PR_Calc_Vol_button.CheckedChanged
        If Me.PR_Calc_Vol_button.Focused Then
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    Main.BCD.Spkr.driver1.Enclosure.Volume_PR = Calc_PR_Vol
                Case Selected_Woofer_box.mid1
                    Main.BCD.Spkr.driver2.Enclosure.Volume_PR = Calc_PR_Vol
                Case Selected_Woofer_box.what_if
                    Main.BCD.Cabinet.Box.Volume_PR = Calc_PR_Vol
            End Select
            ' Focus first, so the text assignment runs PR_Vol_TextBox_TextChanged. That handler
            ' stores the value, recalculates, and unchecks this button, which is then checked
            ' again.
            Me.PR_Vol_TextBox.Focus()
            Me.PR_Vol_TextBox.Text = Liters_to_units(Calc_PR_Vol, Cabinet_vol_Units_Flag)
            Me.PR_Calc_Vol_button.Checked = True
        End If
    End Sub

End Class
