' Routes the text, wheel, leave and hover events of the BP1 text boxes to four shared form
' helpers, so that each box is tied to one object reached through Main.BCD.Crossover.Mid1 and to
' one key string. For each box, the TextChanged, MouseWheel and MouseLeave handlers pass the same
' object and the same key, so Textbox_Changed, Textbox_Mousewheel and Textbox_validate are all
' aimed at one target. The MouseHover handler passes the key and a Component_enum member whose
' name matches the box, but no component object. Nothing is stored here: the object path is read
' again on every event, and Windows Forms decides the order of calls by when it raises each event.
' The boxes keyed L_DCR or C_ESR have no MouseHover handler, so hovering over them runs none of
' these methods.
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseLeave fires each time the pointer exits the box, so Textbox_validate runs for Mid1.LR3
    ''' with key "R" whenever the user moves off it, whether or not the text changed. Of this box's
    ''' events, only MouseLeave and MouseHover are handled in this file.
    ''' </summary>
    Private Sub BP1_LR3_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR3_R_TextBox.MouseLeave
        Textbox_validate(Me.BP1_LR3_R_TextBox, Main.BCD.Crossover.Mid1.LR3, "R")
    End Sub

    ''' <summary>
    ''' Windows Forms raises MouseHover once when the pointer rests over the box, and not again
    ''' until the pointer leaves and comes back. Textbox_Mousehover therefore gets this key and enum
    ''' member at most once per visit.
    ''' </summary>
    Private Sub BP1_LR3_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR3_R_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_LR3_R_TextBox, "R", Component_enum.BP1_LR3_R)
    End Sub
    ''' <summary>
    ''' TextChanged is raised on every keystroke and also when code assigns Text, so Textbox_Changed
    ''' receives each intermediate string, including a partly typed number or an empty box.
    ''' </summary>
    Private Sub BP1_RC3_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_C_TextBox.TextChanged
        ' Mid1.RC3 is evaluated when the event fires, not when the handler is wired. If
        ' Main.BCD.Crossover.Mid1 or its RC3 member is replaced, later events reach the new object
        ' without any rewiring.
        Textbox_Changed(Me.BP1_RC3_C_TextBox, Main.BCD.Crossover.Mid1.RC3, "C")
    End Sub
    ''' <summary>
    ''' The MouseEventArgs is forwarded so Textbox_Mousewheel can read the wheel movement. Its Delta
    ''' is signed, positive when the wheel turns away from the user, and one detent is normally 120.
    ''' </summary>
    Private Sub BP1_RC3_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_RC3_C_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_RC3_C_TextBox, Main.BCD.Crossover.Mid1.RC3, "C", e)
    End Sub
    ''' <summary>
    ''' Passes the same object and key as the TextChanged and MouseWheel handlers above, so
    ''' validation is aimed at the same target those two handlers work on.
    ''' </summary>
    Private Sub BP1_RC3_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_C_TextBox.MouseLeave
        Textbox_validate(Me.BP1_RC3_C_TextBox, Main.BCD.Crossover.Mid1.RC3, "C")
    End Sub
    ''' <summary>
    ''' The hover call takes no component object, only the key and Component_enum.BP1_RC3_C, whose
    ''' name mirrors the box. If the box or the enum member is renamed, this pairing must be updated
    ''' by hand.
    ''' </summary>
    Private Sub BP1_RC3_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_C_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_RC3_C_TextBox, "C", Component_enum.BP1_RC3_C)
    End Sub

    ''' <summary>
    ''' Both RC3 boxes pass the same object, Mid1.RC3, and differ only in the key string: "R" here
    ''' and "C" in the group above.
    ''' </summary>
    Private Sub BP1_RC3_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_RC3_R_TextBox, Main.BCD.Crossover.Mid1.RC3, "R")
    End Sub
    ''' <summary>
    ''' The same MouseEventArgs forwarding as the C box, but with key "R", so wheel input on this
    ''' box reaches Mid1.RC3 under the other key.
    ''' </summary>
    Private Sub BP1_RC3_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_RC3_R_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_RC3_R_TextBox, Main.BCD.Crossover.Mid1.RC3, "R", e)
    End Sub
    ''' <summary>
    ''' Leaving this box validates only against the "R" key, even if the "C" box on the same object
    ''' was edited last.
    ''' </summary>
    Private Sub BP1_RC3_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_R_TextBox.MouseLeave
        Textbox_validate(Me.BP1_RC3_R_TextBox, Main.BCD.Crossover.Mid1.RC3, "R")
    End Sub
    ''' <summary>
    ''' Component_enum.BP1_RC3_R must stay distinct from BP1_RC3_C, because the enum member is the
    ''' only per-box value the hover helper receives besides the control itself.
    ''' </summary>
    Private Sub BP1_RC3_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC3_R_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_RC3_R_TextBox, "R", Component_enum.BP1_RC3_R)
    End Sub

    ''' <summary>
    ''' Mid1.LR4 backs two boxes, keyed "L" and "R". Each of them gets all four handlers, whereas
    ''' the LR3 "R" box above has only leave and hover.
    ''' </summary>
    Private Sub BP1_LR4_L_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_L_TextBox.TextChanged
        Textbox_Changed(Me.BP1_LR4_L_TextBox, Main.BCD.Crossover.Mid1.LR4, "L")
    End Sub
    ''' <summary>
    ''' The wheel handler repeats the object and key of the TextChanged handler directly above.
    ''' Copying a group for a new box requires changing both the object and the key in all four
    ''' handlers together.
    ''' </summary>
    Private Sub BP1_LR4_L_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_LR4_L_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_LR4_L_TextBox, Main.BCD.Crossover.Mid1.LR4, "L", e)
    End Sub
    ''' <summary>
    ''' Textbox_validate gets the same Mid1.LR4 and "L" pair as Textbox_Changed, so both helpers are
    ''' given one target for this box.
    ''' </summary>
    Private Sub BP1_LR4_L_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_L_TextBox.MouseLeave
        Textbox_validate(Me.BP1_LR4_L_TextBox, Main.BCD.Crossover.Mid1.LR4, "L")
    End Sub
    Private Sub BP1_LR4_L_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_L_TextBox.MouseHover
        ' The hover key "L" matches the key used by the other three handlers of this box; only the
        ' enum member replaces the object.
        Textbox_Mousehover(Me.BP1_LR4_L_TextBox, "L", Component_enum.BP1_LR4_L)
    End Sub

    ''' <summary>
    ''' This follows the same four-handler pattern as the "L" box, with key "R" on the shared
    ''' Mid1.LR4 object.
    ''' </summary>
    Private Sub BP1_LR4_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_LR4_R_TextBox, Main.BCD.Crossover.Mid1.LR4, "R")
    End Sub
    Private Sub BP1_LR4_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_LR4_R_TextBox.MouseWheel
        ' Wheel input here is passed under "R", so scrolling over this box and over the "L" box
        ' both reach Mid1.LR4 but with different keys.
        Textbox_Mousewheel(Me.BP1_LR4_R_TextBox, Main.BCD.Crossover.Mid1.LR4, "R", e)
    End Sub
    Private Sub BP1_LR4_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_R_TextBox.MouseLeave
        ' This runs on MouseLeave only, so leaving the form by keyboard focus alone, without the
        ' pointer crossing the box, does not call Textbox_validate for this box.
        Textbox_validate(Me.BP1_LR4_R_TextBox, Main.BCD.Crossover.Mid1.LR4, "R")
    End Sub
    Private Sub BP1_LR4_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_LR4_R_TextBox.MouseHover
        ' Enum member BP1_LR4_R pairs with this box's name. The hover helper has no object
        ' argument, so it works from the key and this enum value.
        Textbox_Mousehover(Me.BP1_LR4_R_TextBox, "R", Component_enum.BP1_LR4_R)
    End Sub

    ''' <summary>
    ''' Mid1.RC4 mirrors the RC3 layout: two boxes, keyed "C" and "R", share one object.
    ''' </summary>
    Private Sub BP1_RC4_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_C_TextBox.TextChanged
        Textbox_Changed(Me.BP1_RC4_C_TextBox, Main.BCD.Crossover.Mid1.RC4, "C")
    End Sub
    Private Sub BP1_RC4_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_RC4_C_TextBox.MouseWheel
        ' The MouseEventArgs is passed unchanged, so the helper sees the same Delta and button
        ' state that Windows Forms raised for this box.
        Textbox_Mousewheel(Me.BP1_RC4_C_TextBox, Main.BCD.Crossover.Mid1.RC4, "C", e)
    End Sub
    Private Sub BP1_RC4_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_C_TextBox.MouseLeave
        ' Leave validation uses Mid1.RC4 and "C", the same pair passed on TextChanged two handlers
        ' above.
        Textbox_validate(Me.BP1_RC4_C_TextBox, Main.BCD.Crossover.Mid1.RC4, "C")
    End Sub
    Private Sub BP1_RC4_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_C_TextBox.MouseHover
        ' Component_enum.BP1_RC4_C identifies this box to Textbox_Mousehover; the key "C" alone
        ' would not tell it apart from the other "C" boxes.
        Textbox_Mousehover(Me.BP1_RC4_C_TextBox, "C", Component_enum.BP1_RC4_C)
    End Sub

    ''' <summary>
    ''' This is the second box on Mid1.RC4; only the key "R" separates it from the "C" box above.
    ''' </summary>
    Private Sub BP1_RC4_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_RC4_R_TextBox, Main.BCD.Crossover.Mid1.RC4, "R")
    End Sub
    Private Sub BP1_RC4_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_RC4_R_TextBox.MouseWheel
        ' Wheel events here are forwarded with Mid1.RC4 and "R", matching this box's TextChanged
        ' handler.
        Textbox_Mousewheel(Me.BP1_RC4_R_TextBox, Main.BCD.Crossover.Mid1.RC4, "R", e)
    End Sub
    Private Sub BP1_RC4_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_R_TextBox.MouseLeave
        ' Validation on leave reaches Mid1.RC4 under key "R", independent of the "C" box's state.
        Textbox_validate(Me.BP1_RC4_R_TextBox, Main.BCD.Crossover.Mid1.RC4, "R")
    End Sub
    Private Sub BP1_RC4_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_RC4_R_TextBox.MouseHover
        ' The enum member BP1_RC4_R follows the same naming as the box, which keeps the hover
        ' pairing checkable by eye.
        Textbox_Mousehover(Me.BP1_RC4_R_TextBox, "R", Component_enum.BP1_RC4_R)
    End Sub

    ''' <summary>
    ''' Mid1.S1 is the object behind five boxes, keyed "R", "L", "L_DCR", "C" and "C_ESR". All five
    ''' pass the same object, so any change to how Mid1.S1 is reached has to be made in every one of
    ''' their handlers.
    ''' </summary>
    Private Sub BP1_S1_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S1_R_TextBox, Main.BCD.Crossover.Mid1.S1, "R")
    End Sub
    Private Sub BP1_S1_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S1_R_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S1_R_TextBox, Main.BCD.Crossover.Mid1.S1, "R", e)
    End Sub
    Private Sub BP1_S1_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_R_TextBox.MouseLeave
        ' Leaving the box validates Mid1.S1 under "R", the same pair used by its change and wheel
        ' handlers.
        Textbox_validate(Me.BP1_S1_R_TextBox, Main.BCD.Crossover.Mid1.S1, "R")
    End Sub
    Private Sub BP1_S1_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_R_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_S1_R_TextBox, "R", Component_enum.BP1_S1_R)
    End Sub

    ''' <summary>
    ''' This is the "L" box on Mid1.S1. It has four handlers, while the "L_DCR" box that follows on
    ''' the same object has three.
    ''' </summary>
    Private Sub BP1_S1_L_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_L_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S1_L_TextBox, Main.BCD.Crossover.Mid1.S1, "L")
    End Sub
    Private Sub BP1_S1_L_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S1_L_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S1_L_TextBox, Main.BCD.Crossover.Mid1.S1, "L", e)
    End Sub
    Private Sub BP1_S1_L_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_L_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S1_L_TextBox, Main.BCD.Crossover.Mid1.S1, "L")
    End Sub
    Private Sub BP1_S1_L_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_L_TextBox.MouseHover
        ' Hover passes key "L" with Component_enum.BP1_S1_L; the "L_DCR" box below has no such
        ' enum pairing here.
        Textbox_Mousehover(Me.BP1_S1_L_TextBox, "L", Component_enum.BP1_S1_L)
    End Sub

    ''' <summary>
    ''' The L_DCR box gets TextChanged, MouseWheel and MouseLeave but no MouseHover handler, so it
    ''' never calls Textbox_Mousehover and no Component_enum member is passed for it.
    ''' </summary>
    Private Sub BP1_S1_L_DCR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_L_DCR_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S1, "L_DCR")
    End Sub
    Private Sub BP1_S1_L_DCR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S1_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S1, "L_DCR", e)
    End Sub
    Private Sub BP1_S1_L_DCR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_L_DCR_TextBox.MouseLeave
        ' The key "L_DCR" must match exactly across these three calls. A different string in one
        ' handler would give validation a different target than editing.
        Textbox_validate(Me.BP1_S1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S1, "L_DCR")
    End Sub

    ''' <summary>
    ''' This is the "C" box on Mid1.S1, with all four handlers, like the "R" and "L" boxes.
    ''' </summary>
    Private Sub BP1_S1_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_C_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S1_C_TextBox, Main.BCD.Crossover.Mid1.S1, "C")
    End Sub
    Private Sub BP1_S1_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S1_C_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S1_C_TextBox, Main.BCD.Crossover.Mid1.S1, "C", e)
    End Sub
    Private Sub BP1_S1_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_C_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S1_C_TextBox, Main.BCD.Crossover.Mid1.S1, "C")
    End Sub
    Private Sub BP1_S1_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_C_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_S1_C_TextBox, "C", Component_enum.BP1_S1_C)
    End Sub

    ''' <summary>
    ''' The control is spelled BP1_S1_C_ESR_Textbox, while the handler names use TextBox. Visual
    ''' Basic identifiers ignore case, so both spellings name the same control.
    ''' </summary>
    Private Sub BP1_S1_C_ESR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_C_ESR_Textbox.TextChanged
        Textbox_Changed(Me.BP1_S1_C_ESR_Textbox, Main.BCD.Crossover.Mid1.S1, "C_ESR")
    End Sub
    Private Sub BP1_S1_C_ESR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S1_C_ESR_Textbox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S1_C_ESR_Textbox, Main.BCD.Crossover.Mid1.S1, "C_ESR", e)
    End Sub
    Private Sub BP1_S1_C_ESR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S1_C_ESR_Textbox.MouseLeave
        ' Like L_DCR, the C_ESR box has change, wheel and leave handlers only, so hovering over it
        ' calls nothing.
        Textbox_validate(Me.BP1_S1_C_ESR_Textbox, Main.BCD.Crossover.Mid1.S1, "C_ESR")
    End Sub

    ''' <summary>
    ''' The S0 group repeats the S1 group box for box with Mid1.S0: the same five keys, and again
    ''' the L_DCR and C_ESR boxes have no hover handler.
    ''' </summary>
    Private Sub BP1_S0_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S0_R_TextBox, Main.BCD.Crossover.Mid1.S0, "R")
    End Sub
    Private Sub BP1_S0_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S0_R_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S0_R_TextBox, Main.BCD.Crossover.Mid1.S0, "R", e)
    End Sub
    Private Sub BP1_S0_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_R_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S0_R_TextBox, Main.BCD.Crossover.Mid1.S0, "R")
    End Sub
    Private Sub BP1_S0_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_R_TextBox.MouseHover
        ' Component_enum.BP1_S0_R differs from BP1_S1_R only in the group letter and digit, so a
        ' slip while copying between groups would pair a box with the wrong enum member.
        Textbox_Mousehover(Me.BP1_S0_R_TextBox, "R", Component_enum.BP1_S0_R)
    End Sub

    Private Sub BP1_S0_L_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_L_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S0_L_TextBox, Main.BCD.Crossover.Mid1.S0, "L")
    End Sub
    Private Sub BP1_S0_L_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S0_L_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S0_L_TextBox, Main.BCD.Crossover.Mid1.S0, "L", e)
    End Sub
    Private Sub BP1_S0_L_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_L_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S0_L_TextBox, Main.BCD.Crossover.Mid1.S0, "L")
    End Sub
    Private Sub BP1_S0_L_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_L_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_S0_L_TextBox, "L", Component_enum.BP1_S0_L)
    End Sub

    ''' <summary>
    ''' The S0 L_DCR box passes Mid1.S0, not Mid1.S1, with the same key as its S1 counterpart; the
    ''' object alone separates the two groups.
    ''' </summary>
    Private Sub BP1_S0_L_DCR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_L_DCR_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S0_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S0, "L_DCR")
    End Sub
    Private Sub BP1_S0_L_DCR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S0_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S0_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S0, "L_DCR", e)
    End Sub
    Private Sub BP1_S0_L_DCR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_L_DCR_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S0_L_DCR_TextBox, Main.BCD.Crossover.Mid1.S0, "L_DCR")
    End Sub

    Private Sub BP1_S0_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_C_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S0_C_TextBox, Main.BCD.Crossover.Mid1.S0, "C")
    End Sub
    Private Sub BP1_S0_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S0_C_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S0_C_TextBox, Main.BCD.Crossover.Mid1.S0, "C", e)
    End Sub
    Private Sub BP1_S0_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_C_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S0_C_TextBox, Main.BCD.Crossover.Mid1.S0, "C")
    End Sub
    Private Sub BP1_S0_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_C_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_S0_C_TextBox, "C", Component_enum.BP1_S0_C)
    End Sub

    ''' <summary>
    ''' This is the last S0 box. C_ESR gets the same three-handler treatment as in S1.
    ''' </summary>
    Private Sub BP1_S0_C_ESR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_C_ESR_TextBox.TextChanged
        Textbox_Changed(Me.BP1_S0_C_ESR_TextBox, Main.BCD.Crossover.Mid1.S0, "C_ESR")
    End Sub
    Private Sub BP1_S0_C_ESR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_S0_C_ESR_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_S0_C_ESR_TextBox, Main.BCD.Crossover.Mid1.S0, "C_ESR", e)
    End Sub
    Private Sub BP1_S0_C_ESR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_S0_C_ESR_TextBox.MouseLeave
        Textbox_validate(Me.BP1_S0_C_ESR_TextBox, Main.BCD.Crossover.Mid1.S0, "C_ESR")
    End Sub

    ''' <summary>
    ''' Mid1.P1 backs four boxes, keyed "C", "L", "L_DCR" and "R". As in the other groups, only the
    ''' L_DCR box lacks a hover handler.
    ''' </summary>
    Private Sub BP1_P1_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_C_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P1_C_TextBox, Main.BCD.Crossover.Mid1.P1, "C")
    End Sub
    Private Sub BP1_P1_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P1_C_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P1_C_TextBox, Main.BCD.Crossover.Mid1.P1, "C", e)
    End Sub
    Private Sub BP1_P1_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_C_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P1_C_TextBox, Main.BCD.Crossover.Mid1.P1, "C")
    End Sub
    Private Sub BP1_P1_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_C_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P1_C_TextBox, "C", Component_enum.BP1_P1_C)
    End Sub

    Private Sub BP1_P1_L_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_L_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P1_L_TextBox, Main.BCD.Crossover.Mid1.P1, "L")
    End Sub
    Private Sub BP1_P1_L_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P1_L_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P1_L_TextBox, Main.BCD.Crossover.Mid1.P1, "L", e)
    End Sub
    Private Sub BP1_P1_L_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_L_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P1_L_TextBox, Main.BCD.Crossover.Mid1.P1, "L")
    End Sub
    Private Sub BP1_P1_L_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_L_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P1_L_TextBox, "L", Component_enum.BP1_P1_L)
    End Sub

    ''' <summary>
    ''' The P1 L_DCR box takes the same three handlers as the S0 and S1 L_DCR boxes, with object
    ''' Mid1.P1.
    ''' </summary>
    Private Sub BP1_P1_L_DCR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_L_DCR_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P1, "L_DCR")
    End Sub
    Private Sub BP1_P1_L_DCR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P1_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P1, "L_DCR", e)
    End Sub
    Private Sub BP1_P1_L_DCR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_L_DCR_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P1_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P1, "L_DCR")
    End Sub

    ''' <summary>
    ''' The "R" box is listed last for P1, after the "L_DCR" box; the event wiring does not depend
    ''' on the order in which handlers are written.
    ''' </summary>
    Private Sub BP1_P1_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P1_R_TextBox, Main.BCD.Crossover.Mid1.P1, "R")
    End Sub
    Private Sub BP1_P1_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P1_R_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P1_R_TextBox, Main.BCD.Crossover.Mid1.P1, "R", e)
    End Sub
    Private Sub BP1_P1_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_R_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P1_R_TextBox, Main.BCD.Crossover.Mid1.P1, "R")
    End Sub
    Private Sub BP1_P1_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P1_R_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P1_R_TextBox, "R", Component_enum.BP1_P1_R)
    End Sub

    ''' <summary>
    ''' Mid1.P2 repeats the P1 layout key for key: "C", "L", "L_DCR" and "R", with hover handlers on
    ''' all but L_DCR.
    ''' </summary>
    Private Sub BP1_P2_C_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_C_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P2_C_TextBox, Main.BCD.Crossover.Mid1.P2, "C")
    End Sub
    Private Sub BP1_P2_C_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P2_C_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P2_C_TextBox, Main.BCD.Crossover.Mid1.P2, "C", e)
    End Sub
    Private Sub BP1_P2_C_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_C_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P2_C_TextBox, Main.BCD.Crossover.Mid1.P2, "C")
    End Sub
    Private Sub BP1_P2_C_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_C_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P2_C_TextBox, "C", Component_enum.BP1_P2_C)
    End Sub

    Private Sub BP1_P2_L_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_L_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P2_L_TextBox, Main.BCD.Crossover.Mid1.P2, "L")
    End Sub
    Private Sub BP1_P2_L_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P2_L_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P2_L_TextBox, Main.BCD.Crossover.Mid1.P2, "L", e)
    End Sub
    Private Sub BP1_P2_L_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_L_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P2_L_TextBox, Main.BCD.Crossover.Mid1.P2, "L")
    End Sub
    Private Sub BP1_P2_L_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_L_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P2_L_TextBox, "L", Component_enum.BP1_P2_L)
    End Sub

    ''' <summary>
    ''' The P2 L_DCR box has change, wheel and leave handlers with object Mid1.P2.
    ''' </summary>
    Private Sub BP1_P2_L_DCR_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_L_DCR_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P2_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P2, "L_DCR")
    End Sub
    Private Sub BP1_P2_L_DCR_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P2_L_DCR_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P2_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P2, "L_DCR", e)
    End Sub
    Private Sub BP1_P2_L_DCR_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_L_DCR_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P2_L_DCR_TextBox, Main.BCD.Crossover.Mid1.P2, "L_DCR")
    End Sub

    ''' <summary>
    ''' This is the final box of this group. Its four handlers pass Mid1.P2 with key "R", and the
    ''' hover handler pairs it with Component_enum.BP1_P2_R.
    ''' </summary>
    Private Sub BP1_P2_R_TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_R_TextBox.TextChanged
        Textbox_Changed(Me.BP1_P2_R_TextBox, Main.BCD.Crossover.Mid1.P2, "R")
    End Sub
    Private Sub BP1_P2_R_TextBox_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_P2_R_TextBox.MouseWheel
        Textbox_Mousewheel(Me.BP1_P2_R_TextBox, Main.BCD.Crossover.Mid1.P2, "R", e)
    End Sub
    Private Sub BP1_P2_R_TextBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_R_TextBox.MouseLeave
        Textbox_validate(Me.BP1_P2_R_TextBox, Main.BCD.Crossover.Mid1.P2, "R")
    End Sub
    ''' <summary>
    ''' Like every other hover handler here, this passes the key and enum member but no object, so
    ''' Textbox_Mousehover cannot reach Mid1.P2 through its arguments.
    ''' </summary>
    Private Sub BP1_P2_R_TextBox_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BP1_P2_R_TextBox.MouseHover
        Textbox_Mousehover(Me.BP1_P2_R_TextBox, "R", Component_enum.BP1_P2_R)
    End Sub

End Class
