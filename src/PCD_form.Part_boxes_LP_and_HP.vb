' Routes mouse and text events from the crossover component textboxes to four shared routines:
' Textbox_Changed, Textbox_Mousewheel, Textbox_validate and Textbox_Mousehover. The low pass boxes
' are tied to the Woofer sections S1, S0, P1 and P2 of Main.BCD.Crossover, and the high pass boxes
' to the Tweeter sections RC1, LR1, RC2, LR2 and S1. For change, wheel and leave events, each
' handler passes its own textbox, the section object and a string key such as "C", "L", "R",
' "C_ESR" or "L_DCR". Hover handlers pass the key and a Component_enum member instead of the
' section. WinForms binds each handler through its Handles clause, and all shared state lives in
' Main.BCD.Crossover.
Partial Public Class PCD_form
    Inherits Form

#Region "Textboxes"

#Region "Low Pass Components"

#Region "Series 1"

#Region "'C' textbox"
    ''' <summary>
    ''' Leaving this box hands it to Textbox_validate with Woofer.S1 and key "C". This box has only
    ''' leave and hover handlers here, so typing in it or turning the wheel over it reaches neither
    ''' Textbox_Changed nor Textbox_Mousewheel from this code.
    ''' </summary>
    Private Sub LP_S1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S1_C_TextBox.MouseLeave
        ' Main.BCD.Crossover.Woofer.S1 is evaluated each time the event fires. If that section
        ' object is replaced later, the call still gets the current one, not one captured when the
        ' form was built.
        Textbox_validate(LP_S1_C_TextBox, Main.BCD.Crossover.Woofer.S1, "C")
    End Sub

    ''' <summary>
    ''' Hover sends no section object, only the key and Component_enum.LP_S1_C, whose name follows
    ''' the same band_section_value pattern as the textbox. When adding a box, keep the enum member,
    ''' the key and the textbox name in step.
    ''' </summary>
    Private Sub LP_S1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S1_C_TextBox.MouseHover
        Textbox_Mousehover(LP_S1_C_TextBox, "C", Component_enum.LP_S1_C)
    End Sub
#End Region ' 'C' textbox

#Region "'C_ESR' textbox"
    ''' <summary>
    ''' TextChanged fires on every keystroke and also when code assigns Text. Any write to this
    ''' box's Text therefore runs Textbox_Changed again with Woofer.S1 and "C_ESR".
    ''' </summary>
    Private Sub LP_S1_C_ESR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S1_C_ESR_TextBox.TextChanged
        Textbox_Changed(LP_S1_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S1, "C_ESR")
    End Sub

    ''' <summary>
    ''' The MouseEventArgs is passed on because it carries Delta. One detent turned away from the
    ''' user gives +120 and one toward the user gives -120, so the direction and size of the turn
    ''' reach Textbox_Mousewheel.
    ''' </summary>
    Private Sub LP_S1_C_ESR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S1_C_ESR_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S1_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S1, "C_ESR", e)
    End Sub

    ''' <summary>
    ''' This validation is driven by the pointer leaving the box, not by focus loss, so it runs even
    ''' if the box never had keyboard focus. The key "C_ESR" must match the one used by the change
    ''' and wheel handlers so all three act on the same entry.
    ''' </summary>
    Private Sub LP_S1_C_ESR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S1_C_ESR_TextBox.MouseLeave
        Textbox_validate(LP_S1_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S1, "C_ESR")
    End Sub
#End Region ' 'C_ESR' textbox

#End Region ' Series 1

#Region "Series 0"

#Region "'R' textbox"
    ''' <summary>
    ''' The Series 0 boxes target Woofer.S0. Each of the four handlers for a box passes the same
    ''' section and key, here "R", and only the routine called differs.
    ''' </summary>
    Private Sub LP_S0_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S0_R_TextBox.TextChanged
        Textbox_Changed(LP_S0_R_TextBox, Main.BCD.Crossover.Woofer.S0, "R")
    End Sub

    ''' <summary>
    ''' The wheel over S0's R box forwards e with Woofer.S0 and "R". A notch count comes from Delta,
    ''' for example three notches toward the user give -360.
    ''' </summary>
    Private Sub LP_S0_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S0_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S0_R_TextBox, Main.BCD.Crossover.Woofer.S0, "R", e)
    End Sub

    ''' <summary>
    ''' Textbox_validate gets the same S0 object and "R" key as the change handler above, so a value
    ''' typed here is checked against the same entry it was written to.
    ''' </summary>
    Private Sub LP_S0_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S0_R_TextBox.MouseLeave
        Textbox_validate(LP_S0_R_TextBox, Main.BCD.Crossover.Woofer.S0, "R")
    End Sub

    ''' <summary>
    ''' Hovering the S0 R box sends "R" with Component_enum.LP_S0_R. This is the enum member that
    ''' separates it from the other R boxes, since the key "R" alone is shared by many boxes.
    ''' </summary>
    Private Sub LP_S0_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S0_R_TextBox.MouseHover
        Textbox_Mousehover(LP_S0_R_TextBox, "R", Component_enum.LP_S0_R)
    End Sub
#End Region ' 'R' textbox

#Region "'L' textbox"
    ''' <summary>
    ''' The same S0 object is passed with a different key, "L". The key is what tells the routines
    ''' which of the section's entries each box belongs to.
    ''' </summary>
    Private Sub LP_S0_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S0_L_TextBox.TextChanged
        Textbox_Changed(LP_S0_L_TextBox, Main.BCD.Crossover.Woofer.S0, "L")
    End Sub

    ''' <summary>
    ''' Wheel events on S0's L box reach Textbox_Mousewheel with the "L" key and the raw event args.
    ''' </summary>
    Private Sub LP_S0_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S0_L_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S0_L_TextBox, Main.BCD.Crossover.Woofer.S0, "L", e)
    End Sub

    ''' <summary>
    ''' On leaving, S0's L box is validated under the "L" key.
    ''' </summary>
    Private Sub LP_S0_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S0_L_TextBox.MouseLeave
        Textbox_validate(LP_S0_L_TextBox, Main.BCD.Crossover.Woofer.S0, "L")
    End Sub

    ''' <summary>
    ''' The hover for S0's L box uses Component_enum.LP_S0_L, paired with the key "L".
    ''' </summary>
    Private Sub LP_S0_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S0_L_TextBox.MouseHover
        Textbox_Mousehover(LP_S0_L_TextBox, "L", Component_enum.LP_S0_L)
    End Sub
#End Region ' 'L' textbox

#Region "'L_DCR' textbox"
    ''' <summary>
    ''' The L_DCR boxes have change, wheel and leave handlers but no hover handler. No
    ''' Component_enum member is used for them anywhere in this class.
    ''' </summary>
    Private Sub LP_S0_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S0_L_DCR_TextBox.TextChanged
        Textbox_Changed(LP_S0_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S0, "L_DCR")
    End Sub

    ''' <summary>
    ''' The wheel on S0's L_DCR box passes "L_DCR" so it acts on that entry and not on "L", even
    ''' though both use Woofer.S0.
    ''' </summary>
    Private Sub LP_S0_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S0_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S0_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S0, "L_DCR", e)
    End Sub

    ''' <summary>
    ''' Leaving S0's L_DCR box validates it under the same "L_DCR" key used for changes and wheel
    ''' turns.
    ''' </summary>
    Private Sub LP_S0_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S0_L_DCR_TextBox.MouseLeave
        Textbox_validate(LP_S0_L_DCR_TextBox, Main.BCD.Crossover.Woofer.S0, "L_DCR")
    End Sub
#End Region ' 'L_DCR' textbox

#Region "'C' textbox"
    ''' <summary>
    ''' S0's C box uses the full set of four handlers, unlike the S1 C box, which has no change or
    ''' wheel handler.
    ''' </summary>
    Private Sub LP_S0_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S0_C_TextBox.TextChanged
        Textbox_Changed(LP_S0_C_TextBox, Main.BCD.Crossover.Woofer.S0, "C")
    End Sub

    ''' <summary>
    ''' Wheel turns over S0's C box are forwarded with "C" and e.
    ''' </summary>
    Private Sub LP_S0_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S0_C_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S0_C_TextBox, Main.BCD.Crossover.Woofer.S0, "C", e)
    End Sub

    ''' <summary>
    ''' Leaving S0's C box runs Textbox_validate on the "C" entry of Woofer.S0.
    ''' </summary>
    Private Sub LP_S0_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S0_C_TextBox.MouseLeave
        Textbox_validate(LP_S0_C_TextBox, Main.BCD.Crossover.Woofer.S0, "C")
    End Sub

    ''' <summary>
    ''' Hovering S0's C box sends "C" with Component_enum.LP_S0_C.
    ''' </summary>
    Private Sub LP_S0_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_S0_C_TextBox.MouseHover
        Textbox_Mousehover(LP_S0_C_TextBox, "C", Component_enum.LP_S0_C)
    End Sub

#End Region ' 'C' textbox

#Region "'C_ESR' textbox"

    ''' <summary>
    ''' As with S1's C_ESR box, S0's C_ESR box gets change, wheel and leave handlers, but no hover.
    ''' </summary>
    Private Sub LP_S0_C_ESR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_S0_C_ESR_TextBox.TextChanged
        Textbox_Changed(LP_S0_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S0, "C_ESR")
    End Sub

    ''' <summary>
    ''' The wheel on S0's C_ESR box is forwarded under "C_ESR" with the event args.
    ''' </summary>
    Private Sub LP_S0_C_ESR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_S0_C_ESR_TextBox.MouseWheel
        Textbox_Mousewheel(LP_S0_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S0, "C_ESR", e)
    End Sub

    ''' <summary>
    ''' Leaving S0's C_ESR box validates the "C_ESR" entry of Woofer.S0.
    ''' </summary>
    Private Sub LP_S0_C_ESR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_S0_C_ESR_TextBox.MouseLeave
        Textbox_validate(LP_S0_C_ESR_TextBox, Main.BCD.Crossover.Woofer.S0, "C_ESR")
    End Sub

#End Region ' 'C_ESR' textbox

#End Region ' Series 0

#Region "Parallel 1"

#Region "'C' textbox"
    ''' <summary>
    ''' The Parallel 1 boxes switch the target to Woofer.P1. A handler copied from an S0 box must
    ''' have its section changed as well as its textbox, or edits land in the wrong section.
    ''' </summary>
    Private Sub LP_P1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P1_C_TextBox.TextChanged
        Textbox_Changed(LP_P1_C_TextBox, Main.BCD.Crossover.Woofer.P1, "C")
    End Sub

    ''' <summary>
    ''' The wheel on P1's C box passes Woofer.P1, "C" and e.
    ''' </summary>
    Private Sub LP_P1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P1_C_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P1_C_TextBox, Main.BCD.Crossover.Woofer.P1, "C", e)
    End Sub

    ''' <summary>
    ''' Leaving P1's C box validates "C" on Woofer.P1.
    ''' </summary>
    Private Sub LP_P1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P1_C_TextBox.MouseLeave
        Textbox_validate(LP_P1_C_TextBox, Main.BCD.Crossover.Woofer.P1, "C")
    End Sub

    ''' <summary>
    ''' Hovering P1's C box sends "C" with Component_enum.LP_P1_C. For example, this is the member
    ''' that separates it from LP_S0_C, which shares the key "C".
    ''' </summary>
    Private Sub LP_P1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P1_C_TextBox.MouseHover
        Textbox_Mousehover(LP_P1_C_TextBox, "C", Component_enum.LP_P1_C)
    End Sub
#End Region ' 'C' textbox

#Region "'L' textbox"
    ''' <summary>
    ''' P1's L box writes to the "L" entry of Woofer.P1 on every text change.
    ''' </summary>
    Private Sub LP_P1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P1_L_TextBox.TextChanged
        Textbox_Changed(LP_P1_L_TextBox, Main.BCD.Crossover.Woofer.P1, "L")
    End Sub

    ''' <summary>
    ''' Wheel turns over P1's L box are forwarded with the "L" key.
    ''' </summary>
    Private Sub LP_P1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P1_L_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P1_L_TextBox, Main.BCD.Crossover.Woofer.P1, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving P1's L box validates its "L" entry.
    ''' </summary>
    Private Sub LP_P1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P1_L_TextBox.MouseLeave
        Textbox_validate(LP_P1_L_TextBox, Main.BCD.Crossover.Woofer.P1, "L")
    End Sub

    ''' <summary>
    ''' The hover for P1's L box pairs "L" with Component_enum.LP_P1_L.
    ''' </summary>
    Private Sub LP_P1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P1_L_TextBox.MouseHover
        Textbox_Mousehover(LP_P1_L_TextBox, "L", Component_enum.LP_P1_L)
    End Sub

#End Region ' 'L' textbox

#Region "'L_DCR' textbox"
    ''' <summary>
    ''' P1's L_DCR box has no hover handler, matching the other L_DCR boxes.
    ''' </summary>
    Private Sub LP_P1_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P1_L_DCR_TextBox.TextChanged
        Textbox_Changed(LP_P1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P1, "L_DCR")
    End Sub

    ''' <summary>
    ''' The wheel over P1's L_DCR box forwards "L_DCR" and e with Woofer.P1.
    ''' </summary>
    Private Sub LP_P1_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P1_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P1, "L_DCR", e)
    End Sub

    ''' <summary>
    ''' Leaving P1's L_DCR box runs validation on "L_DCR".
    ''' </summary>
    Private Sub LP_P1_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P1_L_DCR_TextBox.MouseLeave
        Textbox_validate(LP_P1_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P1, "L_DCR")
    End Sub
#End Region ' 'L_DCR' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' P1's R box feeds the "R" entry of Woofer.P1.
    ''' </summary>
    Private Sub LP_P1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P1_R_TextBox.TextChanged
        Textbox_Changed(LP_P1_R_TextBox, Main.BCD.Crossover.Woofer.P1, "R")
    End Sub

    ''' <summary>
    ''' Wheel events on P1's R box are passed on with "R".
    ''' </summary>
    Private Sub LP_P1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P1_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P1_R_TextBox, Main.BCD.Crossover.Woofer.P1, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving P1's R box validates "R" on Woofer.P1.
    ''' </summary>
    Private Sub LP_P1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P1_R_TextBox.MouseLeave
        Textbox_validate(LP_P1_R_TextBox, Main.BCD.Crossover.Woofer.P1, "R")
    End Sub

    ''' <summary>
    ''' Hovering P1's R box sends "R" and Component_enum.LP_P1_R.
    ''' </summary>
    Private Sub LP_P1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P1_R_TextBox.MouseHover
        Textbox_Mousehover(LP_P1_R_TextBox, "R", Component_enum.LP_P1_R)
    End Sub


#End Region ' 'R' textbox

#End Region ' Parallel 1

#Region "Parallel 2"

#Region "'C' textbox"
    ''' <summary>
    ''' The Parallel 2 boxes target Woofer.P2 with the same C, L, L_DCR and R layout as Parallel 1.
    ''' </summary>
    Private Sub LP_P2_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P2_C_TextBox.TextChanged
        Textbox_Changed(LP_P2_C_TextBox, Main.BCD.Crossover.Woofer.P2, "C")
    End Sub

    ''' <summary>
    ''' The wheel on P2's C box forwards "C" and e with Woofer.P2.
    ''' </summary>
    Private Sub LP_P2_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P2_C_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P2_C_TextBox, Main.BCD.Crossover.Woofer.P2, "C", e)
    End Sub

    ''' <summary>
    ''' Leaving P2's C box validates its "C" entry.
    ''' </summary>
    Private Sub LP_P2_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P2_C_TextBox.MouseLeave
        Textbox_validate(LP_P2_C_TextBox, Main.BCD.Crossover.Woofer.P2, "C")
    End Sub
    ''' <summary>
    ''' Hovering P2's C box sends "C" with Component_enum.LP_P2_C.
    ''' </summary>
    Private Sub LP_P2_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P2_C_TextBox.MouseHover
        Textbox_Mousehover(LP_P2_C_TextBox, "C", Component_enum.LP_P2_C)
    End Sub
#End Region ' 'C' textbox

#Region "'L' textbox"
    ''' <summary>
    ''' P2's L box updates "L" on Woofer.P2 whenever its text changes.
    ''' </summary>
    Private Sub LP_P2_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P2_L_TextBox.TextChanged
        Textbox_Changed(LP_P2_L_TextBox, Main.BCD.Crossover.Woofer.P2, "L")
    End Sub

    ''' <summary>
    ''' Wheel turns over P2's L box reach Textbox_Mousewheel with the "L" key.
    ''' </summary>
    Private Sub LP_P2_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P2_L_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P2_L_TextBox, Main.BCD.Crossover.Woofer.P2, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving P2's L box validates the "L" entry.
    ''' </summary>
    Private Sub LP_P2_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P2_L_TextBox.MouseLeave
        Textbox_validate(LP_P2_L_TextBox, Main.BCD.Crossover.Woofer.P2, "L")
    End Sub

    ''' <summary>
    ''' Hovering P2's L box pairs "L" with Component_enum.LP_P2_L.
    ''' </summary>
    Private Sub LP_P2_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P2_L_TextBox.MouseHover
        Textbox_Mousehover(LP_P2_L_TextBox, "L", Component_enum.LP_P2_L)
    End Sub
#End Region ' 'L' textbox

#Region "'L_DCR' textbox"
    ''' <summary>
    ''' P2's L_DCR box has change, wheel and leave handlers, with no hover.
    ''' </summary>
    Private Sub LP_P2_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P2_L_DCR_TextBox.TextChanged
        Textbox_Changed(LP_P2_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P2, "L_DCR")
    End Sub

    ''' <summary>
    ''' The wheel over P2's L_DCR box forwards "L_DCR" with Woofer.P2.
    ''' </summary>
    Private Sub LP_P2_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P2_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P2_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P2, "L_DCR", e)
    End Sub

    ''' <summary>
    ''' Leaving P2's L_DCR box validates "L_DCR".
    ''' </summary>
    Private Sub LP_P2_L_DCR_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P2_L_DCR_TextBox.MouseLeave
        Textbox_validate(LP_P2_L_DCR_TextBox, Main.BCD.Crossover.Woofer.P2, "L_DCR")
    End Sub
#End Region ' 'L_DCR' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' P2's R box feeds the "R" entry of Woofer.P2.
    ''' </summary>
    Private Sub LP_P2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles LP_P2_R_TextBox.TextChanged
        Textbox_Changed(LP_P2_R_TextBox, Main.BCD.Crossover.Woofer.P2, "R")
    End Sub

    ''' <summary>
    ''' Wheel events on P2's R box are passed on with "R" and e.
    ''' </summary>
    Private Sub LP_P2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles LP_P2_R_TextBox.MouseWheel
        Textbox_Mousewheel(LP_P2_R_TextBox, Main.BCD.Crossover.Woofer.P2, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving P2's R box validates "R" on Woofer.P2.
    ''' </summary>
    Private Sub LP_P2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LP_P2_R_TextBox.MouseLeave
        Textbox_validate(LP_P2_R_TextBox, Main.BCD.Crossover.Woofer.P2, "R")
    End Sub

    ''' <summary>
    ''' Hovering P2's R box sends "R" and Component_enum.LP_P2_R.
    ''' </summary>
    Private Sub LP_P2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles LP_P2_R_TextBox.MouseHover
        Textbox_Mousehover(LP_P2_R_TextBox, "R", Component_enum.LP_P2_R)
    End Sub
#End Region ' 'R' textbox

#End Region ' Parallel 2

#End Region ' Low Pass components

#Region "High Pass Components"

#Region "Series RC1"

#Region "'C' textbox"
    ''' <summary>
    ''' The high pass boxes target sections of Main.BCD.Crossover.Tweeter rather than Woofer. Each
    ''' handler names its textbox directly and ignores sender, so renaming a box means editing both
    ''' the Handles clause and the call.
    ''' </summary>
    Private Sub HP_RC1_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_RC1_C_TextBox.TextChanged
        Textbox_Changed(HP_RC1_C_TextBox, Main.BCD.Crossover.Tweeter.RC1, "C")
    End Sub

    ''' <summary>
    ''' The wheel over RC1's C box forwards "C" and e with Tweeter.RC1.
    ''' </summary>
    Private Sub HP_RC1_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_RC1_C_TextBox.MouseWheel
        Textbox_Mousewheel(HP_RC1_C_TextBox, Main.BCD.Crossover.Tweeter.RC1, "C", e)
    End Sub

    ''' <summary>
    ''' Leaving RC1's C box validates its "C" entry.
    ''' </summary>
    Private Sub HP_RC1_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_RC1_C_TextBox.MouseLeave
        Textbox_validate(HP_RC1_C_TextBox, Main.BCD.Crossover.Tweeter.RC1, "C")
    End Sub

    ''' <summary>
    ''' Hovering RC1's C box sends "C" with Component_enum.HP_RC1_C.
    ''' </summary>
    Private Sub HP_RC1_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_RC1_C_TextBox.MouseHover
        Textbox_Mousehover(HP_RC1_C_TextBox, "C", Component_enum.HP_RC1_C)
    End Sub
#End Region ' 'C' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' RC1's R box writes to "R" on Tweeter.RC1 on each change.
    ''' </summary>
    Private Sub HP_RC1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_RC1_R_TextBox.TextChanged
        Textbox_Changed(HP_RC1_R_TextBox, Main.BCD.Crossover.Tweeter.RC1, "R")
    End Sub

    ''' <summary>
    ''' Wheel turns over RC1's R box are forwarded with the "R" key.
    ''' </summary>
    Private Sub HP_RC1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_RC1_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_RC1_R_TextBox, Main.BCD.Crossover.Tweeter.RC1, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving RC1's R box validates "R" on Tweeter.RC1.
    ''' </summary>
    Private Sub HP_RC1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_RC1_R_TextBox.MouseLeave
        Textbox_validate(HP_RC1_R_TextBox, Main.BCD.Crossover.Tweeter.RC1, "R")
    End Sub

    ''' <summary>
    ''' Hovering RC1's R box pairs "R" with Component_enum.HP_RC1_R.
    ''' </summary>
    Private Sub HP_RC1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_RC1_R_TextBox.MouseHover
        Textbox_Mousehover(HP_RC1_R_TextBox, "R", Component_enum.HP_RC1_R)
    End Sub
#End Region ' 'R' textbox

#End Region ' RC1 Series

#Region "Parallel LR1"

#Region "'L' textbox"
    ''' <summary>
    ''' The LR1 boxes target Tweeter.LR1 and have only L and R entries, with no L_DCR box.
    ''' </summary>
    Private Sub HP_LR1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_LR1_L_TextBox.TextChanged
        Textbox_Changed(HP_LR1_L_TextBox, Main.BCD.Crossover.Tweeter.LR1, "L")
    End Sub

    ''' <summary>
    ''' The wheel on LR1's L box forwards "L" and e with Tweeter.LR1.
    ''' </summary>
    Private Sub HP_LR1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_LR1_L_TextBox.MouseWheel
        Textbox_Mousewheel(HP_LR1_L_TextBox, Main.BCD.Crossover.Tweeter.LR1, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving LR1's L box validates its "L" entry.
    ''' </summary>
    Private Sub HP_LR1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_LR1_L_TextBox.MouseLeave
        Textbox_validate(HP_LR1_L_TextBox, Main.BCD.Crossover.Tweeter.LR1, "L")
    End Sub
    ''' <summary>
    ''' Hovering LR1's L box sends "L" with Component_enum.HP_LR1_L.
    ''' </summary>
    Private Sub HP_LR1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_LR1_L_TextBox.MouseHover
        Textbox_Mousehover(HP_LR1_L_TextBox, "L", Component_enum.HP_LR1_L)
    End Sub
#End Region ' 'L' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' LR1's R box updates "R" on Tweeter.LR1 on each change.
    ''' </summary>
    Private Sub HP_LR1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_LR1_R_TextBox.TextChanged
        Textbox_Changed(HP_LR1_R_TextBox, Main.BCD.Crossover.Tweeter.LR1, "R")
    End Sub

    ''' <summary>
    ''' Wheel events on LR1's R box are passed on with "R".
    ''' </summary>
    Private Sub HP_LR1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_LR1_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_LR1_R_TextBox, Main.BCD.Crossover.Tweeter.LR1, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving LR1's R box validates "R".
    ''' </summary>
    Private Sub HP_LR1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_LR1_R_TextBox.MouseLeave
        Textbox_validate(HP_LR1_R_TextBox, Main.BCD.Crossover.Tweeter.LR1, "R")
    End Sub
    ''' <summary>
    ''' Hovering LR1's R box sends "R" and Component_enum.HP_LR1_R.
    ''' </summary>
    Private Sub HP_LR1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_LR1_R_TextBox.MouseHover
        Textbox_Mousehover(HP_LR1_R_TextBox, "R", Component_enum.HP_LR1_R)
    End Sub
#End Region ' 'R' textbox

#End Region ' LR1 Parallel

#Region "Series RC2"

#Region "'C' textbox"
    ''' <summary>
    ''' The RC2 boxes mirror RC1 but target Tweeter.RC2.
    ''' </summary>
    Private Sub HP_RC2_C_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_RC2_C_TextBox.TextChanged
        Textbox_Changed(HP_RC2_C_TextBox, Main.BCD.Crossover.Tweeter.RC2, "C")
    End Sub

    ''' <summary>
    ''' The wheel over RC2's C box forwards "C" and e with Tweeter.RC2.
    ''' </summary>
    Private Sub HP_RC2_C_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_RC2_C_TextBox.MouseWheel
        Textbox_Mousewheel(HP_RC2_C_TextBox, Main.BCD.Crossover.Tweeter.RC2, "C", e)
    End Sub

    ''' <summary>
    ''' Leaving RC2's C box validates "C" on Tweeter.RC2.
    ''' </summary>
    Private Sub HP_RC2_C_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_RC2_C_TextBox.MouseLeave
        Textbox_validate(HP_RC2_C_TextBox, Main.BCD.Crossover.Tweeter.RC2, "C")
    End Sub

    ''' <summary>
    ''' Hovering RC2's C box sends "C" with Component_enum.HP_RC2_C.
    ''' </summary>
    Private Sub HP_RC2_C_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_RC2_C_TextBox.MouseHover
        Textbox_Mousehover(HP_RC2_C_TextBox, "C", Component_enum.HP_RC2_C)
    End Sub
#End Region ' 'C' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' RC2's R box feeds "R" on Tweeter.RC2.
    ''' </summary>
    Private Sub HP_RC2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_RC2_R_TextBox.TextChanged
        Textbox_Changed(HP_RC2_R_TextBox, Main.BCD.Crossover.Tweeter.RC2, "R")
    End Sub

    ''' <summary>
    ''' Wheel turns over RC2's R box are forwarded with "R".
    ''' </summary>
    Private Sub HP_RC2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_RC2_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_RC2_R_TextBox, Main.BCD.Crossover.Tweeter.RC2, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving RC2's R box validates its "R" entry.
    ''' </summary>
    Private Sub HP_RC2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_RC2_R_TextBox.MouseLeave
        Textbox_validate(HP_RC2_R_TextBox, Main.BCD.Crossover.Tweeter.RC2, "R")
    End Sub

    ''' <summary>
    ''' For example, hovering HP_RC2_R_TextBox sends "R" with Component_enum.HP_RC2_R.
    ''' </summary>
    Private Sub HP_RC2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_RC2_R_TextBox.MouseHover
        Textbox_Mousehover(HP_RC2_R_TextBox, "R", Component_enum.HP_RC2_R)
    End Sub
#End Region ' 'R' textbox

#End Region ' Series RC2

#Region "Parallel LR2"

#Region "'L' textbox"
    ''' <summary>
    ''' The LR2 boxes mirror LR1 but target Tweeter.LR2.
    ''' </summary>
    Private Sub HP_LR2_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_LR2_L_TextBox.TextChanged
        Textbox_Changed(HP_LR2_L_TextBox, Main.BCD.Crossover.Tweeter.LR2, "L")
    End Sub

    ''' <summary>
    ''' The wheel on LR2's L box forwards "L" and e with Tweeter.LR2.
    ''' </summary>
    Private Sub HP_LR2_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_LR2_L_TextBox.MouseWheel
        Textbox_Mousewheel(HP_LR2_L_TextBox, Main.BCD.Crossover.Tweeter.LR2, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving LR2's L box validates "L".
    ''' </summary>
    Private Sub HP_LR2_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_LR2_L_TextBox.MouseLeave
        Textbox_validate(HP_LR2_L_TextBox, Main.BCD.Crossover.Tweeter.LR2, "L")
    End Sub

    ''' <summary>
    ''' Hovering LR2's L box pairs "L" with Component_enum.HP_LR2_L.
    ''' </summary>
    Private Sub HP_LR2_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_LR2_L_TextBox.MouseHover
        Textbox_Mousehover(HP_LR2_L_TextBox, "L", Component_enum.HP_LR2_L)
    End Sub
#End Region ' 'L' textbox

#Region "'R' textbox"
    ''' <summary>
    ''' LR2's R box updates "R" on Tweeter.LR2.
    ''' </summary>
    Private Sub HP_LR2_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_LR2_R_TextBox.TextChanged
        Textbox_Changed(HP_LR2_R_TextBox, Main.BCD.Crossover.Tweeter.LR2, "R")
    End Sub

    ''' <summary>
    ''' Wheel events on LR2's R box are passed on with "R".
    ''' </summary>
    Private Sub HP_LR2_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_LR2_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_LR2_R_TextBox, Main.BCD.Crossover.Tweeter.LR2, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving LR2's R box validates "R" on Tweeter.LR2.
    ''' </summary>
    Private Sub HP_LR2_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_LR2_R_TextBox.MouseLeave
        Textbox_validate(HP_LR2_R_TextBox, Main.BCD.Crossover.Tweeter.LR2, "R")
    End Sub

    ''' <summary>
    ''' Hovering LR2's R box sends "R" and Component_enum.HP_LR2_R.
    ''' </summary>
    Private Sub HP_LR2_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_LR2_R_TextBox.MouseHover
        Textbox_Mousehover(HP_LR2_R_TextBox, "R", Component_enum.HP_LR2_R)
    End Sub
#End Region ' 'R' textbox

#End Region ' Parallel LR2

#Region "Series S1"

#Region "'R' textbox"
    ''' <summary>
    ''' Tweeter.S1 is a different object from Woofer.S1 despite the shared name. The HP_S1 boxes
    ''' edit only the tweeter section, and their hover members are HP_S1_R and HP_S1_L, not LP_S1.
    ''' </summary>
    Private Sub HP_S1_R_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S1_R_TextBox.TextChanged
        Textbox_Changed(HP_S1_R_TextBox, Main.BCD.Crossover.Tweeter.S1, "R")
    End Sub

    ''' <summary>
    ''' The wheel over the high pass S1 R box forwards "R" and e with Tweeter.S1.
    ''' </summary>
    Private Sub HP_S1_R_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S1_R_TextBox.MouseWheel
        Textbox_Mousewheel(HP_S1_R_TextBox, Main.BCD.Crossover.Tweeter.S1, "R", e)
    End Sub

    ''' <summary>
    ''' Leaving the high pass S1 R box validates "R" on Tweeter.S1.
    ''' </summary>
    Private Sub HP_S1_R_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S1_R_TextBox.MouseLeave
        Textbox_validate(HP_S1_R_TextBox, Main.BCD.Crossover.Tweeter.S1, "R")
    End Sub

    ''' <summary>
    ''' Hovering the high pass S1 R box sends "R" with Component_enum.HP_S1_R.
    ''' </summary>
    Private Sub HP_S1_R_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S1_R_TextBox.MouseHover
        Textbox_Mousehover(HP_S1_R_TextBox, "R", Component_enum.HP_S1_R)
    End Sub
#End Region ' 'R' textbox

#Region "'L' textbox"
    ''' <summary>
    ''' The high pass S1 L box feeds "L" on Tweeter.S1.
    ''' </summary>
    Private Sub HP_S1_L_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S1_L_TextBox.TextChanged
        Textbox_Changed(HP_S1_L_TextBox, Main.BCD.Crossover.Tweeter.S1, "L")
    End Sub

    ''' <summary>
    ''' Wheel turns over the high pass S1 L box are forwarded with "L".
    ''' </summary>
    Private Sub HP_S1_L_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S1_L_TextBox.MouseWheel
        Textbox_Mousewheel(HP_S1_L_TextBox, Main.BCD.Crossover.Tweeter.S1, "L", e)
    End Sub

    ''' <summary>
    ''' Leaving the high pass S1 L box validates its "L" entry.
    ''' </summary>
    Private Sub HP_S1_L_TextBox_MouseLeave(sender As System.Object, e As System.EventArgs) Handles HP_S1_L_TextBox.MouseLeave
        Textbox_validate(HP_S1_L_TextBox, Main.BCD.Crossover.Tweeter.S1, "L")
    End Sub

    ''' <summary>
    ''' Hovering the high pass S1 L box sends "L" with Component_enum.HP_S1_L.
    ''' </summary>
    Private Sub HP_S1_L_TextBox_Mousehover(sender As System.Object, e As System.EventArgs) Handles HP_S1_L_TextBox.MouseHover
        Textbox_Mousehover(HP_S1_L_TextBox, "L", Component_enum.HP_S1_L)
    End Sub
#End Region ' 'L' textbox

#Region "'L_DCR' textbox"
    ''' <summary>
    ''' The high pass S1 L_DCR box has only change and wheel handlers. No leave handler calls
    ''' Textbox_validate for it, and it has no hover.
    ''' </summary>
    Private Sub HP_S1_L_DCR_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles HP_S1_L_DCR_TextBox.TextChanged
        Textbox_Changed(HP_S1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S1, "L_DCR")
    End Sub

    ''' <summary>
    ''' The wheel over this L_DCR box forwards "L_DCR" and e with Tweeter.S1.
    ''' </summary>
    Private Sub HP_S1_L_DCR_TextBox_MouseWheel(sender As Object, e As MouseEventArgs) Handles HP_S1_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(HP_S1_L_DCR_TextBox, Main.BCD.Crossover.Tweeter.S1, "L_DCR", e)
    End Sub
#End Region ' 'L_DCR' textbox

#End Region ' Series S1

#End Region ' High Pass Components

#End Region ' Textboxes


End Class
