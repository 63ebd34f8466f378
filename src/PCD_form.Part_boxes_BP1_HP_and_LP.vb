Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ' Handlers of part textboxes the designer declares and no file handled, in the pattern of
    ' PCD_form.4.vb: each passes its box, the part it edits and the field key to one helper.

    Private Sub BP1_LR1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_L_TextBox.TextChanged
        ' Main.BCD.Crossover.Mid1.LR1 is read again on every event, so after the project object is
        ' replaced the edit lands in the part the current project holds. The key "L" has to name a
        ' public field of that part's type, because Textbox_Changed finds the field by reflection
        ' from this string.
        Textbox_Changed(BP1_LR1_L_TextBox, Main.BCD.Crossover.Mid1.LR1, "L")
    End Sub

    ''' <summary>
    ''' A wheel notch over the LR1 inductance box. Textbox_Mousewheel only tests the sign of
    ''' e.Delta: any positive delta steps one table entry up, and zero or a negative delta steps one
    ''' entry down.
    ''' </summary>
    Private Sub BP1_LR1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR1_L_TextBox.MouseWheel
        ' "L" selects inductor_values in Get_next_value. With a table holding 4.7 and 5.6, a
        ' stored 5.0 goes to 5.6 on an upward notch and to 4.7 on a downward one. A value already
        ' at the top or bottom entry comes back unchanged, so the box stops there.
        Textbox_Mousewheel(BP1_LR1_L_TextBox, Main.BCD.Crossover.Mid1.LR1, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving the box checks its text. This path also accepts "Open" and "Short", which
    ''' Textbox_Changed would turn yellow if typed.
    ''' </summary>
    Private Sub BP1_LR1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_L_TextBox.MouseLeave
        ' Text that is not a number, "Open" or "Short" is replaced by the stored L rounded to two
        ' decimals. For example, a stored 1.234 shows as " 1.23", with the leading space Str gives
        ' positive numbers. If the box still has focus, that new text passes through
        ' Textbox_Changed, which stores the rounded value and recomputes the response.
        Textbox_validate(BP1_LR1_L_TextBox, Main.BCD.Crossover.Mid1.LR1, "L")
    End Sub

    ''' <summary>
    ''' Hovering makes this inductance the current part. The box takes focus and its text is
    ''' selected, so the next typed digits replace the whole value.
    ''' </summary>
    Private Sub BP1_LR1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_L_TextBox.MouseHover
        ' The kind and the Component_enum member must describe the same box as the three handlers
        ' above, or Selected_* names a different part from the one being edited. The selected
        ' value comes from Val of the text, so "Open" or "Short" is kept as 0.
        Textbox_Mousehover(BP1_LR1_L_TextBox, "L", Component_enum.BP1_LR1_L)
    End Sub

    ''' <summary>
    ''' The R box edits the same LR1 object as the L box above; only the field key decides which
    ''' member is written.
    ''' </summary>
    Private Sub BP1_LR1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_R_TextBox.TextChanged
        ' Typing "10" stores 1 and then 10, recomputing the response after each keystroke.
        ' Clearing the box first makes it yellow, because empty text is not numeric. The stored
        ' value stays as it was until a number is typed.
        Textbox_Changed(BP1_LR1_R_TextBox, Main.BCD.Crossover.Mid1.LR1, "R")
    End Sub

    ''' <summary>
    ''' The wheel handler works from the stored field, not from the text, so a yellow box holding
    ''' bad text is simply overwritten by the next table value.
    ''' </summary>
    Private Sub BP1_LR1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR1_R_TextBox.MouseWheel
        ' "R" selects resistor_values. The helper writes the text before the field. When the box
        ' has focus, TextChanged therefore stores Val of that text first, and then the exact table
        ' value is stored. Both end up equal, and the response is recomputed by each step.
        Textbox_Mousewheel(BP1_LR1_R_TextBox, Main.BCD.Crossover.Mid1.LR1, "R", e)
    End Sub

    ''' <summary>
    ''' validated_flag is one flag shared by every part box, so it reflects whichever box was
    ''' checked last.
    ''' </summary>
    Private Sub BP1_LR1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_R_TextBox.MouseLeave
        ' Same check as for the L box, applied to the R field of LR1.
        Textbox_validate(BP1_LR1_R_TextBox, Main.BCD.Crossover.Mid1.LR1, "R")
    End Sub

    ''' <summary>
    ''' Selecting the LR1 resistance here routes later wheel and keyboard input to this box through
    ''' its focus.
    ''' </summary>
    Private Sub BP1_LR1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_LR1_R_TextBox.MouseHover
        ' "R" with BP1_LR1_R keeps Selected_component_type in line with the key the R handlers
        ' pass.
        Textbox_Mousehover(BP1_LR1_R_TextBox, "R", Component_enum.BP1_LR1_R)
    End Sub

    ''' <summary>
    ''' LR2 of Mid1 follows the same four-handler pattern as LR1: change, wheel, leave and hover.
    ''' </summary>
    Private Sub BP1_LR2_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_L_TextBox.TextChanged
        ' An edit only counts while the box has focus. Text written by code during loads leaves
        ' Mid1.LR2.L as it was.
        Textbox_Changed(BP1_LR2_L_TextBox, Main.BCD.Crossover.Mid1.LR2, "L")
    End Sub

    ''' <summary>
    ''' Both wheel directions land on entries of the same inductor table as every other "L" box.
    ''' </summary>
    Private Sub BP1_LR2_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR2_L_TextBox.MouseWheel
        ' After the step the box takes the textbox background colour again, clearing a yellow left
        ' by earlier bad input.
        Textbox_Mousewheel(BP1_LR2_L_TextBox, Main.BCD.Crossover.Mid1.LR2, "L", e)
    End Sub

    Private Sub BP1_LR2_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_L_TextBox.MouseLeave
        ' A number passes unchanged here. Only non-numeric text is rolled back to the stored LR2
        ' inductance.
        Textbox_validate(BP1_LR2_L_TextBox, Main.BCD.Crossover.Mid1.LR2, "L")
    End Sub

    Private Sub BP1_LR2_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_L_TextBox.MouseHover
        ' BP1_LR2_L must be the enum member of this box so that the selection and the edited part
        ' agree.
        Textbox_Mousehover(BP1_LR2_L_TextBox, "L", Component_enum.BP1_LR2_L)
    End Sub

    Private Sub BP1_LR2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_R_TextBox.TextChanged
        ' Writes Mid1.LR2.R; the L handlers above write a different field of the same object.
        Textbox_Changed(BP1_LR2_R_TextBox, Main.BCD.Crossover.Mid1.LR2, "R")
    End Sub

    Private Sub BP1_LR2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR2_R_TextBox.MouseWheel
        ' With "R" the wheel steps through resistor_values, whatever the value was typed as.
        Textbox_Mousewheel(BP1_LR2_R_TextBox, Main.BCD.Crossover.Mid1.LR2, "R", e)
    End Sub

    Private Sub BP1_LR2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_R_TextBox.MouseLeave
        ' The rounding to two decimals only affects what is shown, unless the reset text is taken
        ' back in through a focused TextChanged.
        Textbox_validate(BP1_LR2_R_TextBox, Main.BCD.Crossover.Mid1.LR2, "R")
    End Sub

    Private Sub BP1_LR2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_LR2_R_TextBox.MouseHover
        ' Selecting this box also records its current text through Val; for example, " 8.2" is
        ' kept as 8.2.
        Textbox_Mousehover(BP1_LR2_R_TextBox, "R", Component_enum.BP1_LR2_R)
    End Sub

    ''' <summary>
    ''' LR3 is the third part of Mid1 served by this pattern.
    ''' </summary>
    Private Sub BP1_LR3_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR3_L_TextBox.TextChanged
        ' A numeric entry stores the value and recomputes the response for driver_number, the
        ' form's current driver.
        Textbox_Changed(BP1_LR3_L_TextBox, Main.BCD.Crossover.Mid1.LR3, "L")
    End Sub

    Private Sub BP1_LR3_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR3_L_TextBox.MouseWheel
        ' The table lookup compares with a small margin, value*1.000001+0.000001 upward. A stored
        ' value equal to a table entry up to rounding therefore moves to the next entry instead of
        ' returning itself.
        Textbox_Mousewheel(BP1_LR3_L_TextBox, Main.BCD.Crossover.Mid1.LR3, "L", e)
    End Sub

    Private Sub BP1_LR3_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_LR3_L_TextBox.MouseLeave
        ' Leaving the LR3 inductance box restores the stored value when the text cannot be used.
        Textbox_validate(BP1_LR3_L_TextBox, Main.BCD.Crossover.Mid1.LR3, "L")
    End Sub

    Private Sub BP1_LR3_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_LR3_L_TextBox.MouseHover
        ' Hovering gives this box focus even while another part box holds bad text; that box keeps
        ' its yellow text until the pointer leaves it.
        Textbox_Mousehover(BP1_LR3_L_TextBox, "L", Component_enum.BP1_LR3_L)
    End Sub

    ''' <summary>
    ''' Only typing and the wheel are handled for the LR3 resistance in this file.
    ''' </summary>
    Private Sub BP1_LR3_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_LR3_R_TextBox.TextChanged
        ' Writes Mid1.LR3.R when the box has focus and the text is numeric.
        Textbox_Changed(BP1_LR3_R_TextBox, Main.BCD.Crossover.Mid1.LR3, "R")
    End Sub

    Private Sub BP1_LR3_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_LR3_R_TextBox.MouseWheel
        ' The wheel step sets both the text and the field, so this box is kept in line with the
        ' stored value.
        Textbox_Mousewheel(BP1_LR3_R_TextBox, Main.BCD.Crossover.Mid1.LR3, "R", e)
    End Sub

    ''' <summary>
    ''' RC1 of Mid1 is a part with C and R fields; the C box uses the key "C".
    ''' </summary>
    Private Sub BP1_RC1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_C_TextBox.TextChanged
        ' "C" must match the field name exactly, because reflection looks it up by the string. A
        ' misspelt key finds no field.
        Textbox_Changed(BP1_RC1_C_TextBox, Main.BCD.Crossover.Mid1.RC1, "C")
    End Sub

    Private Sub BP1_RC1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_RC1_C_TextBox.MouseWheel
        ' "C" selects capacitor_values; a value between two entries snaps to the neighbouring
        ' entry in the direction of the wheel.
        Textbox_Mousewheel(BP1_RC1_C_TextBox, Main.BCD.Crossover.Mid1.RC1, "C", e)
    End Sub

    Private Sub BP1_RC1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_C_TextBox.MouseLeave
        ' A non-numeric capacitance is reset from the stored C of RC1, rounded to two decimals.
        Textbox_validate(BP1_RC1_C_TextBox, Main.BCD.Crossover.Mid1.RC1, "C")
    End Sub

    Private Sub BP1_RC1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_C_TextBox.MouseHover
        ' The hover records "C" as the kind, so later selection-based code sees a capacitor.
        Textbox_Mousehover(BP1_RC1_C_TextBox, "C", Component_enum.BP1_RC1_C)
    End Sub

    Private Sub BP1_RC1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_R_TextBox.TextChanged
        ' The R field of RC1 is written here; the C box above writes a different field of the same
        ' part.
        Textbox_Changed(BP1_RC1_R_TextBox, Main.BCD.Crossover.Mid1.RC1, "R")
    End Sub

    Private Sub BP1_RC1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_RC1_R_TextBox.MouseWheel
        ' Resistor table steps for the RC1 resistance.
        Textbox_Mousewheel(BP1_RC1_R_TextBox, Main.BCD.Crossover.Mid1.RC1, "R", e)
    End Sub

    Private Sub BP1_RC1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_R_TextBox.MouseLeave
        ' Leaving accepts "Open" and "Short" here too, though these strings never reach the field
        ' through Textbox_Changed.
        Textbox_validate(BP1_RC1_R_TextBox, Main.BCD.Crossover.Mid1.RC1, "R")
    End Sub

    Private Sub BP1_RC1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_RC1_R_TextBox.MouseHover
        ' Hover selection for the RC1 resistance.
        Textbox_Mousehover(BP1_RC1_R_TextBox, "R", Component_enum.BP1_RC1_R)
    End Sub

    ''' <summary>
    ''' RC2 repeats the RC1 wiring for the second such part of Mid1.
    ''' </summary>
    Private Sub BP1_RC2_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_C_TextBox.TextChanged
        Textbox_Changed(BP1_RC2_C_TextBox, Main.BCD.Crossover.Mid1.RC2, "C")
    End Sub

    Private Sub BP1_RC2_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_RC2_C_TextBox.MouseWheel
        ' Capacitor table steps for RC2.
        Textbox_Mousewheel(BP1_RC2_C_TextBox, Main.BCD.Crossover.Mid1.RC2, "C", e)
    End Sub

    Private Sub BP1_RC2_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_C_TextBox.MouseLeave
        ' Bad text is rolled back to the stored RC2 capacitance.
        Textbox_validate(BP1_RC2_C_TextBox, Main.BCD.Crossover.Mid1.RC2, "C")
    End Sub

    Private Sub BP1_RC2_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_C_TextBox.MouseHover
        ' BP1_RC2_C must match this box for the selection to point at RC2.
        Textbox_Mousehover(BP1_RC2_C_TextBox, "C", Component_enum.BP1_RC2_C)
    End Sub

    Private Sub BP1_RC2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_R_TextBox.TextChanged
        ' Numeric input stores Mid1.RC2.R and recomputes the response.
        Textbox_Changed(BP1_RC2_R_TextBox, Main.BCD.Crossover.Mid1.RC2, "R")
    End Sub

    Private Sub BP1_RC2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles BP1_RC2_R_TextBox.MouseWheel
        ' Resistor table steps for the RC2 resistance.
        Textbox_Mousewheel(BP1_RC2_R_TextBox, Main.BCD.Crossover.Mid1.RC2, "R", e)
    End Sub

    Private Sub BP1_RC2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_R_TextBox.MouseLeave
        ' Leaving restores the stored RC2 resistance when the text cannot be used.
        Textbox_validate(BP1_RC2_R_TextBox, Main.BCD.Crossover.Mid1.RC2, "R")
    End Sub

    Private Sub BP1_RC2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles BP1_RC2_R_TextBox.MouseHover
        ' Hover selection for the RC2 resistance.
        Textbox_Mousehover(BP1_RC2_R_TextBox, "R", Component_enum.BP1_RC2_R)
    End Sub

    ''' <summary>
    ''' From here the high-pass side edits Tweeter parts. P1 carries C, L, L_DCR and R fields, each
    ''' with its own box.
    ''' </summary>
    Private Sub HP_P1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P1_C_TextBox.TextChanged
        ' The capacitance of Tweeter.P1 is set by typing.
        Textbox_Changed(HP_P1_C_TextBox, Main.BCD.Crossover.Tweeter.P1, "C")
    End Sub

    Private Sub HP_P1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P1_C_TextBox.MouseWheel
        ' Capacitor table steps for P1.
        Textbox_Mousewheel(HP_P1_C_TextBox, Main.BCD.Crossover.Tweeter.P1, "C", e)
    End Sub

    Private Sub HP_P1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P1_C_TextBox.MouseLeave
        Textbox_validate(HP_P1_C_TextBox, Main.BCD.Crossover.Tweeter.P1, "C")
    End Sub

    Private Sub HP_P1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P1_C_TextBox.MouseHover
        Textbox_Mousehover(HP_P1_C_TextBox, "C", Component_enum.HP_P1_C)
    End Sub

    ''' <summary>
    ''' L_DCR is the loss field of P1's inductor. Like "C_ESR", it steps through DCR_values in
    ''' Get_next_value.
    ''' </summary>
    Private Sub HP_P1_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P1_L_DCR_TextBox.TextChanged
        ' Numeric text is stored in P1.L_DCR; anything else makes the box yellow and leaves it
        ' alone.
        Textbox_Changed(HP_P1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P1, "L_DCR")
    End Sub

    Private Sub HP_P1_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P1_L_DCR_TextBox.MouseWheel
        ' "L_DCR" and "C_ESR" share one table, so inductor and capacitor losses move by the same
        ' steps.
        Textbox_Mousewheel(HP_P1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P1, "L_DCR", e)
    End Sub

    Private Sub HP_P1_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P1_L_DCR_TextBox.MouseLeave
        ' The stored DCR is shown again, rounded to two decimals, when the text is not usable.
        Textbox_validate(HP_P1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P1, "L_DCR")
    End Sub

    Private Sub HP_P1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P1_L_TextBox.TextChanged
        ' The same P1 object is passed for its L, R, C and L_DCR boxes. Only the key separates
        ' them.
        Textbox_Changed(HP_P1_L_TextBox, Main.BCD.Crossover.Tweeter.P1, "L")
    End Sub

    Private Sub HP_P1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P1_L_TextBox.MouseWheel
        ' Inductor table steps for P1.
        Textbox_Mousewheel(HP_P1_L_TextBox, Main.BCD.Crossover.Tweeter.P1, "L", e)
    End Sub

    Private Sub HP_P1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P1_L_TextBox.MouseLeave
        Textbox_validate(HP_P1_L_TextBox, Main.BCD.Crossover.Tweeter.P1, "L")
    End Sub

    Private Sub HP_P1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P1_L_TextBox.MouseHover
        ' Hover selection for P1's inductance.
        Textbox_Mousehover(HP_P1_L_TextBox, "L", Component_enum.HP_P1_L)
    End Sub

    Private Sub HP_P1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P1_R_TextBox.TextChanged
        ' The R field of Tweeter.P1.
        Textbox_Changed(HP_P1_R_TextBox, Main.BCD.Crossover.Tweeter.P1, "R")
    End Sub

    Private Sub HP_P1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P1_R_TextBox.MouseWheel
        ' Resistor table steps for P1.
        Textbox_Mousewheel(HP_P1_R_TextBox, Main.BCD.Crossover.Tweeter.P1, "R", e)
    End Sub

    Private Sub HP_P1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P1_R_TextBox.MouseLeave
        Textbox_validate(HP_P1_R_TextBox, Main.BCD.Crossover.Tweeter.P1, "R")
    End Sub

    Private Sub HP_P1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P1_R_TextBox.MouseHover
        ' Hover selection for P1's resistance.
        Textbox_Mousehover(HP_P1_R_TextBox, "R", Component_enum.HP_P1_R)
    End Sub

    ''' <summary>
    ''' P2 repeats the P1 set of C, L_DCR, L and R boxes for the second Tweeter part of this kind.
    ''' </summary>
    Private Sub HP_P2_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P2_C_TextBox.TextChanged
        Textbox_Changed(HP_P2_C_TextBox, Main.BCD.Crossover.Tweeter.P2, "C")
    End Sub

    Private Sub HP_P2_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P2_C_TextBox.MouseWheel
        ' Capacitor table steps for P2.
        Textbox_Mousewheel(HP_P2_C_TextBox, Main.BCD.Crossover.Tweeter.P2, "C", e)
    End Sub

    Private Sub HP_P2_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P2_C_TextBox.MouseLeave
        Textbox_validate(HP_P2_C_TextBox, Main.BCD.Crossover.Tweeter.P2, "C")
    End Sub

    Private Sub HP_P2_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P2_C_TextBox.MouseHover
        Textbox_Mousehover(HP_P2_C_TextBox, "C", Component_enum.HP_P2_C)
    End Sub

    ''' <summary>
    ''' Loss of P2's inductor, keyed "L_DCR".
    ''' </summary>
    Private Sub HP_P2_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P2_L_DCR_TextBox.TextChanged
        Textbox_Changed(HP_P2_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P2, "L_DCR")
    End Sub

    Private Sub HP_P2_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P2_L_DCR_TextBox.MouseWheel
        ' Steps through DCR_values for P2's inductor loss.
        Textbox_Mousewheel(HP_P2_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P2, "L_DCR", e)
    End Sub

    Private Sub HP_P2_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P2_L_DCR_TextBox.MouseLeave
        Textbox_validate(HP_P2_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.P2, "L_DCR")
    End Sub

    Private Sub HP_P2_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P2_L_TextBox.TextChanged
        ' The inductance of Tweeter.P2 is set by typing.
        Textbox_Changed(HP_P2_L_TextBox, Main.BCD.Crossover.Tweeter.P2, "L")
    End Sub

    Private Sub HP_P2_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P2_L_TextBox.MouseWheel
        Textbox_Mousewheel(HP_P2_L_TextBox, Main.BCD.Crossover.Tweeter.P2, "L", e)
    End Sub

    Private Sub HP_P2_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P2_L_TextBox.MouseLeave
        ' Leaving the P2 inductance box restores the stored value when needed.
        Textbox_validate(HP_P2_L_TextBox, Main.BCD.Crossover.Tweeter.P2, "L")
    End Sub

    Private Sub HP_P2_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P2_L_TextBox.MouseHover
        Textbox_Mousehover(HP_P2_L_TextBox, "L", Component_enum.HP_P2_L)
    End Sub

    Private Sub HP_P2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_P2_R_TextBox.TextChanged
        ' The resistance of Tweeter.P2.
        Textbox_Changed(HP_P2_R_TextBox, Main.BCD.Crossover.Tweeter.P2, "R")
    End Sub

    Private Sub HP_P2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_P2_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_P2_R_TextBox, Main.BCD.Crossover.Tweeter.P2, "R", e)
    End Sub

    Private Sub HP_P2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_P2_R_TextBox.MouseLeave
        ' Leaving the P2 resistance box restores the stored value when needed.
        Textbox_validate(HP_P2_R_TextBox, Main.BCD.Crossover.Tweeter.P2, "R")
    End Sub

    Private Sub HP_P2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_P2_R_TextBox.MouseHover
        Textbox_Mousehover(HP_P2_R_TextBox, "R", Component_enum.HP_P2_R)
    End Sub

    ''' <summary>
    ''' S0 of the Tweeter also has a capacitor loss, keyed "C_ESR", besides C, L_DCR, L and R.
    ''' </summary>
    Private Sub HP_S0_C_ESR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S0_C_ESR_TextBox.TextChanged
        ' C_ESR is stored through the same reflection path, so the part's type must have a public
        ' field of that exact name.
        Textbox_Changed(HP_S0_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S0, "C_ESR")
    End Sub

    Private Sub HP_S0_C_ESR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S0_C_ESR_TextBox.MouseWheel
        ' "C_ESR" falls into the same case as "L_DCR" and steps through DCR_values.
        Textbox_Mousewheel(HP_S0_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S0, "C_ESR", e)
    End Sub

    Private Sub HP_S0_C_ESR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S0_C_ESR_TextBox.MouseLeave
        ' A non-numeric ESR is reset from the stored S0.C_ESR.
        Textbox_validate(HP_S0_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S0, "C_ESR")
    End Sub

    Private Sub HP_S0_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S0_C_TextBox.TextChanged
        ' The capacitance of Tweeter.S0.
        Textbox_Changed(HP_S0_C_TextBox, Main.BCD.Crossover.Tweeter.S0, "C")
    End Sub

    Private Sub HP_S0_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S0_C_TextBox.MouseWheel
        ' Capacitor table steps for S0.
        Textbox_Mousewheel(HP_S0_C_TextBox, Main.BCD.Crossover.Tweeter.S0, "C", e)
    End Sub

    Private Sub HP_S0_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S0_C_TextBox.MouseLeave
        Textbox_validate(HP_S0_C_TextBox, Main.BCD.Crossover.Tweeter.S0, "C")
    End Sub

    Private Sub HP_S0_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S0_C_TextBox.MouseHover
        Textbox_Mousehover(HP_S0_C_TextBox, "C", Component_enum.HP_S0_C)
    End Sub

    Private Sub HP_S0_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S0_L_DCR_TextBox.TextChanged
        ' Loss of S0's inductor.
        Textbox_Changed(HP_S0_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S0, "L_DCR")
    End Sub

    Private Sub HP_S0_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S0_L_DCR_TextBox.MouseWheel
        ' DCR table steps for S0's inductor loss.
        Textbox_Mousewheel(HP_S0_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S0, "L_DCR", e)
    End Sub

    Private Sub HP_S0_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S0_L_DCR_TextBox.MouseLeave
        Textbox_validate(HP_S0_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S0, "L_DCR")
    End Sub

    Private Sub HP_S0_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S0_L_TextBox.TextChanged
        ' The inductance of Tweeter.S0.
        Textbox_Changed(HP_S0_L_TextBox, Main.BCD.Crossover.Tweeter.S0, "L")
    End Sub

    Private Sub HP_S0_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S0_L_TextBox.MouseWheel
        ' Inductor table steps for S0.
        Textbox_Mousewheel(HP_S0_L_TextBox, Main.BCD.Crossover.Tweeter.S0, "L", e)
    End Sub

    Private Sub HP_S0_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S0_L_TextBox.MouseLeave
        Textbox_validate(HP_S0_L_TextBox, Main.BCD.Crossover.Tweeter.S0, "L")
    End Sub

    Private Sub HP_S0_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S0_L_TextBox.MouseHover
        ' Hover selection for S0's inductance.
        Textbox_Mousehover(HP_S0_L_TextBox, "L", Component_enum.HP_S0_L)
    End Sub

    Private Sub HP_S0_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S0_R_TextBox.TextChanged
        ' The resistance of Tweeter.S0.
        Textbox_Changed(HP_S0_R_TextBox, Main.BCD.Crossover.Tweeter.S0, "R")
    End Sub

    Private Sub HP_S0_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S0_R_TextBox.MouseWheel
        ' Resistor table steps for S0.
        Textbox_Mousewheel(HP_S0_R_TextBox, Main.BCD.Crossover.Tweeter.S0, "R", e)
    End Sub

    Private Sub HP_S0_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S0_R_TextBox.MouseLeave
        Textbox_validate(HP_S0_R_TextBox, Main.BCD.Crossover.Tweeter.S0, "R")
    End Sub

    Private Sub HP_S0_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S0_R_TextBox.MouseHover
        ' Hover selection for S0's resistance.
        Textbox_Mousehover(HP_S0_R_TextBox, "R", Component_enum.HP_S0_R)
    End Sub

    ''' <summary>
    ''' S1 of the Tweeter carries a C_ESR field as well.
    ''' </summary>
    Private Sub HP_S1_C_ESR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S1_C_ESR_TextBox.TextChanged
        ' Numeric input stores S1.C_ESR and recomputes the response.
        Textbox_Changed(HP_S1_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S1, "C_ESR")
    End Sub

    Private Sub HP_S1_C_ESR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S1_C_ESR_TextBox.MouseWheel
        ' DCR table steps for S1's capacitor loss.
        Textbox_Mousewheel(HP_S1_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S1, "C_ESR", e)
    End Sub

    Private Sub HP_S1_C_ESR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S1_C_ESR_TextBox.MouseLeave
        Textbox_validate(HP_S1_C_ESR_TextBox, Main.BCD.Crossover.Tweeter.S1, "C_ESR")
    End Sub

    Private Sub HP_S1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S1_C_TextBox.TextChanged
        ' The capacitance of Tweeter.S1.
        Textbox_Changed(HP_S1_C_TextBox, Main.BCD.Crossover.Tweeter.S1, "C")
    End Sub

    Private Sub HP_S1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S1_C_TextBox.MouseWheel
        ' Capacitor table steps for S1.
        Textbox_Mousewheel(HP_S1_C_TextBox, Main.BCD.Crossover.Tweeter.S1, "C", e)
    End Sub

    Private Sub HP_S1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S1_C_TextBox.MouseLeave
        Textbox_validate(HP_S1_C_TextBox, Main.BCD.Crossover.Tweeter.S1, "C")
    End Sub

    Private Sub HP_S1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S1_C_TextBox.MouseHover
        ' Hover selection for S1's capacitance.
        Textbox_Mousehover(HP_S1_C_TextBox, "C", Component_enum.HP_S1_C)
    End Sub

    ''' <summary>
    ''' For S1's inductor loss box this file handles only the leave check.
    ''' </summary>
    Private Sub HP_S1_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S1_L_DCR_TextBox.MouseLeave
        ' On leave, unusable text is replaced by the stored S1.L_DCR, rounded to two decimals.
        Textbox_validate(HP_S1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S1, "L_DCR")
    End Sub

    ''' <summary>
    ''' The low-pass side edits Woofer parts: LR1, LR2, RC1, RC2 and S1.
    ''' </summary>
    Private Sub LP_LR1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_LR1_L_TextBox.TextChanged
        ' The inductance of Woofer.LR1.
        Textbox_Changed(LP_LR1_L_TextBox, Main.BCD.Crossover.Woofer.LR1, "L")
    End Sub

    Private Sub LP_LR1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_LR1_L_TextBox.MouseWheel
        ' Inductor table steps for Woofer.LR1.
        Textbox_Mousewheel(LP_LR1_L_TextBox, Main.BCD.Crossover.Woofer.LR1, "L", e)
    End Sub

    Private Sub LP_LR1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_LR1_L_TextBox.MouseLeave
        Textbox_validate(LP_LR1_L_TextBox, Main.BCD.Crossover.Woofer.LR1, "L")
    End Sub

    Private Sub LP_LR1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_LR1_L_TextBox.MouseHover
        ' Hover selection for the Woofer LR1 inductance.
        Textbox_Mousehover(LP_LR1_L_TextBox, "L", Component_enum.LP_LR1_L)
    End Sub

    Private Sub LP_LR1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_LR1_R_TextBox.TextChanged
        ' The resistance of Woofer.LR1.
        Textbox_Changed(LP_LR1_R_TextBox, Main.BCD.Crossover.Woofer.LR1, "R")
    End Sub

    Private Sub LP_LR1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_LR1_R_TextBox.MouseWheel
        ' Resistor table steps for Woofer.LR1.
        Textbox_Mousewheel(LP_LR1_R_TextBox, Main.BCD.Crossover.Woofer.LR1, "R", e)
    End Sub

    Private Sub LP_LR1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_LR1_R_TextBox.MouseLeave
        Textbox_validate(LP_LR1_R_TextBox, Main.BCD.Crossover.Woofer.LR1, "R")
    End Sub

    Private Sub LP_LR1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_LR1_R_TextBox.MouseHover
        Textbox_Mousehover(LP_LR1_R_TextBox, "R", Component_enum.LP_LR1_R)
    End Sub

    Private Sub LP_LR2_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_LR2_L_TextBox.TextChanged
        ' The inductance of Woofer.LR2.
        Textbox_Changed(LP_LR2_L_TextBox, Main.BCD.Crossover.Woofer.LR2, "L")
    End Sub

    Private Sub LP_LR2_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_LR2_L_TextBox.MouseWheel
        ' Inductor table steps for Woofer.LR2.
        Textbox_Mousewheel(LP_LR2_L_TextBox, Main.BCD.Crossover.Woofer.LR2, "L", e)
    End Sub

    Private Sub LP_LR2_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_LR2_L_TextBox.MouseLeave
        Textbox_validate(LP_LR2_L_TextBox, Main.BCD.Crossover.Woofer.LR2, "L")
    End Sub

    Private Sub LP_LR2_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_LR2_L_TextBox.MouseHover
        Textbox_Mousehover(LP_LR2_L_TextBox, "L", Component_enum.LP_LR2_L)
    End Sub

    Private Sub LP_LR2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_LR2_R_TextBox.TextChanged
        ' The resistance of Woofer.LR2.
        Textbox_Changed(LP_LR2_R_TextBox, Main.BCD.Crossover.Woofer.LR2, "R")
    End Sub

    Private Sub LP_LR2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_LR2_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_LR2_R_TextBox, Main.BCD.Crossover.Woofer.LR2, "R", e)
    End Sub

    Private Sub LP_LR2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_LR2_R_TextBox.MouseLeave
        Textbox_validate(LP_LR2_R_TextBox, Main.BCD.Crossover.Woofer.LR2, "R")
    End Sub

    Private Sub LP_LR2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_LR2_R_TextBox.MouseHover
        ' Hover selection for the Woofer LR2 resistance.
        Textbox_Mousehover(LP_LR2_R_TextBox, "R", Component_enum.LP_LR2_R)
    End Sub

    Private Sub LP_RC1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_RC1_C_TextBox.TextChanged
        ' The capacitance of Woofer.RC1.
        Textbox_Changed(LP_RC1_C_TextBox, Main.BCD.Crossover.Woofer.RC1, "C")
    End Sub

    Private Sub LP_RC1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_RC1_C_TextBox.MouseWheel
        ' Capacitor table steps for Woofer.RC1.
        Textbox_Mousewheel(LP_RC1_C_TextBox, Main.BCD.Crossover.Woofer.RC1, "C", e)
    End Sub

    Private Sub LP_RC1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_RC1_C_TextBox.MouseLeave
        Textbox_validate(LP_RC1_C_TextBox, Main.BCD.Crossover.Woofer.RC1, "C")
    End Sub

    Private Sub LP_RC1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_RC1_C_TextBox.MouseHover
        Textbox_Mousehover(LP_RC1_C_TextBox, "C", Component_enum.LP_RC1_C)
    End Sub

    Private Sub LP_RC1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_RC1_R_TextBox.TextChanged
        ' The resistance of Woofer.RC1.
        Textbox_Changed(LP_RC1_R_TextBox, Main.BCD.Crossover.Woofer.RC1, "R")
    End Sub

    Private Sub LP_RC1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_RC1_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_RC1_R_TextBox, Main.BCD.Crossover.Woofer.RC1, "R", e)
    End Sub

    Private Sub LP_RC1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_RC1_R_TextBox.MouseLeave
        Textbox_validate(LP_RC1_R_TextBox, Main.BCD.Crossover.Woofer.RC1, "R")
    End Sub

    Private Sub LP_RC1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_RC1_R_TextBox.MouseHover
        Textbox_Mousehover(LP_RC1_R_TextBox, "R", Component_enum.LP_RC1_R)
    End Sub

    Private Sub LP_RC2_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_RC2_C_TextBox.TextChanged
        ' The capacitance of Woofer.RC2.
        Textbox_Changed(LP_RC2_C_TextBox, Main.BCD.Crossover.Woofer.RC2, "C")
    End Sub

    Private Sub LP_RC2_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_RC2_C_TextBox.MouseWheel
        ' Capacitor table steps for Woofer.RC2.
        Textbox_Mousewheel(LP_RC2_C_TextBox, Main.BCD.Crossover.Woofer.RC2, "C", e)
    End Sub

    Private Sub LP_RC2_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_RC2_C_TextBox.MouseLeave
        Textbox_validate(LP_RC2_C_TextBox, Main.BCD.Crossover.Woofer.RC2, "C")
    End Sub

    Private Sub LP_RC2_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_RC2_C_TextBox.MouseHover
        Textbox_Mousehover(LP_RC2_C_TextBox, "C", Component_enum.LP_RC2_C)
    End Sub

    Private Sub LP_RC2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_RC2_R_TextBox.TextChanged
        ' The resistance of Woofer.RC2.
        Textbox_Changed(LP_RC2_R_TextBox, Main.BCD.Crossover.Woofer.RC2, "R")
    End Sub

    Private Sub LP_RC2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_RC2_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_RC2_R_TextBox, Main.BCD.Crossover.Woofer.RC2, "R", e)
    End Sub

    Private Sub LP_RC2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_RC2_R_TextBox.MouseLeave
        Textbox_validate(LP_RC2_R_TextBox, Main.BCD.Crossover.Woofer.RC2, "R")
    End Sub

    Private Sub LP_RC2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_RC2_R_TextBox.MouseHover
        Textbox_Mousehover(LP_RC2_R_TextBox, "R", Component_enum.LP_RC2_R)
    End Sub

    ''' <summary>
    ''' Woofer.S1 has C, L_DCR, L and R boxes. Its C box is handled here for typing and the wheel.
    ''' </summary>
    Private Sub LP_S1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S1_C_TextBox.TextChanged
        ' The capacitance of Woofer.S1, taken only while the box has focus.
        Textbox_Changed(LP_S1_C_TextBox, Main.BCD.Crossover.Woofer.S1, "C")
    End Sub

    Private Sub LP_S1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S1_C_TextBox.MouseWheel
        ' Capacitor table steps for Woofer.S1.
        Textbox_Mousewheel(LP_S1_C_TextBox, Main.BCD.Crossover.Woofer.S1, "C", e)
    End Sub

    Private Sub LP_S1_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S1_L_DCR_TextBox.TextChanged
        ' Loss of Woofer.S1's inductor.
        Textbox_Changed(LP_S1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S1, "L_DCR")
    End Sub

    Private Sub LP_S1_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S1_L_DCR_TextBox.MouseWheel
        ' DCR table steps for the Woofer S1 inductor loss.
        Textbox_Mousewheel(LP_S1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S1, "L_DCR", e)
    End Sub

    Private Sub LP_S1_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S1_L_DCR_TextBox.MouseLeave
        ' On leave, unusable text is replaced by the stored S1.L_DCR.
        Textbox_validate(LP_S1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S1, "L_DCR")
    End Sub

    Private Sub LP_S1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S1_L_TextBox.TextChanged
        ' The inductance of Woofer.S1.
        Textbox_Changed(LP_S1_L_TextBox, Main.BCD.Crossover.Woofer.S1, "L")
    End Sub

    Private Sub LP_S1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S1_L_TextBox.MouseWheel
        ' Inductor table steps for Woofer.S1.
        Textbox_Mousewheel(LP_S1_L_TextBox, Main.BCD.Crossover.Woofer.S1, "L", e)
    End Sub

    Private Sub LP_S1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S1_L_TextBox.MouseLeave
        Textbox_validate(LP_S1_L_TextBox, Main.BCD.Crossover.Woofer.S1, "L")
    End Sub

    Private Sub LP_S1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S1_L_TextBox.MouseHover
        ' Hover selection for the Woofer S1 inductance.
        Textbox_Mousehover(LP_S1_L_TextBox, "L", Component_enum.LP_S1_L)
    End Sub

    Private Sub LP_S1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S1_R_TextBox.TextChanged
        ' The resistance of Woofer.S1.
        Textbox_Changed(LP_S1_R_TextBox, Main.BCD.Crossover.Woofer.S1, "R")
    End Sub

    Private Sub LP_S1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S1_R_TextBox.MouseWheel
        ' Resistor table steps for Woofer.S1.
        Textbox_Mousewheel(LP_S1_R_TextBox, Main.BCD.Crossover.Woofer.S1, "R", e)
    End Sub

    Private Sub LP_S1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S1_R_TextBox.MouseLeave
        ' On leave, unusable text is replaced by the stored Woofer.S1 resistance.
        Textbox_validate(LP_S1_R_TextBox, Main.BCD.Crossover.Woofer.S1, "R")
    End Sub

    Private Sub LP_S1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S1_R_TextBox.MouseHover
        ' LP_S1_R must be the enum member of this box, so that wheel and keyboard input after the
        ' hover reach the same part the R handlers above edit.
        Textbox_Mousehover(LP_S1_R_TextBox, "R", Component_enum.LP_S1_R)
    End Sub

End Class
