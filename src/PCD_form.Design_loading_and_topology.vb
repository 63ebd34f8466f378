Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the Target dialog: the target type being drawn and which targets are shown.
    ''' Target_LP_enabled is in PCD_form.3.vb.
    ''' </summary>
    Public Shared Target_type As String
    ''' <summary>
    ''' Target_SPL_plot reads these flags: a target whose flag is False has its chart series cleared
    ''' rather than drawn.
    ''' </summary>
    Public Shared Target_HP_enabled, Target_BP1_LP_enabled, Target_BP1_HP_enabled As Boolean
    ''' <summary>
    ''' Target curves in dB, one row per Target_enum value, filled by Target.al.
    ''' </summary>
    Public Shared Target_magnitude(3, Samples - 1) As Double

    ''' <summary>
    ''' Copies the design (BCD) into the window: every part textbox, the topology combos, the
    ''' polarity buttons and the capacitor DF option. Text written here is not focused, so the
    ''' textbox handlers store nothing back.
    ''' </summary>
    Sub Load_XML()
        ' Declared as Object because it holds the woofer, Mid1 or tweeter network in turn, and its
        ' fields are read by reflection below.
        Dim network As Object
        ' Only controls placed directly on each tab page are visited; a textbox inside another
        ' container on the page is not reached by this loop.
        For Each page As TabPage In New TabPage() {Woofer, Midrange, Tweeter}
            For Each item As Control In page.Controls
                ' The suffix test ignores case and the offset test does not, so only names like
                ' HP_RC1_C_TextBox are decoded and the offset boxes are left alone.
                If TypeOf item Is TextBox AndAlso item.Name.ToUpper.EndsWith("_TEXTBOX") AndAlso Not item.Name.Contains("offset") Then
                    ' Removes the eight characters of the suffix and splits the rest:
                    ' HP_RC1_C_TextBox gives HP, RC1 and C, which name the network, the part and
                    ' the field of the part.
                    Dim words() As String = item.Name.Substring(0, item.Name.Length - 8).Split("_"c)
                    ' LP selects the woofer and BP1 selects Mid1; every other prefix, HP included,
                    ' falls to the tweeter.
                    Select Case words(0)
                        Case "LP"
                            network = BCD.Crossover.Woofer
                        Case "BP1"
                            network = BCD.Crossover.Mid1
                        Case Else
                            network = BCD.Crossover.Tweeter
                    End Select
                    ' The part is looked up by its exact field name on the network, so a textbox
                    ' name must match a public field of that network letter for letter.
                    Dim part As Object = network.GetType().GetField(words(1)).GetValue(network)
                    ' The remaining words are joined again so that field names holding underscores
                    ' survive: LP_S0_C_ESR_TextBox gives part S0 and field C_ESR.
                    Dim kind As String = String.Join("_", words, 2, words.Length - 2)
                    ' CDbl converts whatever numeric type the field holds; the value is only read,
                    ' so the design itself is not changed here.
                    Dim value As Double = CDbl(part.GetType().GetField(kind).GetValue(part))
                    ' 1000000 is the marker the textbook loaders store for a part that is not
                    ' used; a capacitance field shows Short, and any other field (inductance or
                    ' resistance) shows Open.
                    If value >= 1000000 Then
                        item.Text = If(kind = "C", "Short", "Open")
                    Else
                        ' Str gives a leading space for positive values and always uses a period
                        ' as the decimal point, so 4.567 shows as 4.57 with a leading space.
                        item.Text = Str(Math.Round(value, 2))
                    End If
                End If
            Next
        Next

        ' Each assignment that changes a combo's index fires its SelectedIndexChanged handler
        ' below, which writes the same value back into the schematic and recomputes that driver's
        ' response; the item order of each combo must follow its enum, and an enum value beyond
        ' the item count makes the assignment throw.
        Woofer_Filter_Order_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order)
        Woofer_Series0_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Woofer.Series0)
        Woofer_Series_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Woofer.Series1)
        Woofer_Parallel_Filter1_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Woofer.Parallel1)
        Woofer_Parallel_Filter2_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Woofer.Parallel2)
        ' Mid1 has both a high-pass and a low-pass order, the two band-pass halves that
        ' Network_elements chains in that order.
        Mid1_HPF_Filter_Order_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order)
        Mid1_LPF_Filter_Order_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order)
        Mid1_Series0_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.Series0)
        Mid1_Series_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.Series1)
        Mid1_Parallel_Filter1_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.Parallel1)
        Mid1_Parallel_Filter2_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Mid1.Parallel2)
        Tweeter_Filter_Order_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order)
        Tweeter_Series0_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Tweeter.Series0)
        Tweeter_Series_Filter_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Tweeter.Series1)
        Tweeter_Parallel_Filter1_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Tweeter.Parallel1)
        Tweeter_Parallel_Filter2_Combobox.SelectedIndex = CInt(BCD.Crossover.Schematic.Tweeter.Parallel2)

        ' Each plus button gets the driver's normal_polarity and its minus button the opposite, so
        ' one of each pair is checked; once the window is created, the checked button's handler
        ' writes the same polarity back and recomputes.
        Mid1_polarity_plus_Button.Checked = BCD.Spkr.driver2.normal_polarity
        Mid1_polarity_minus_Button.Checked = Not BCD.Spkr.driver2.normal_polarity
        Tweeter_polarity_plus_Button.Checked = BCD.Spkr.driver3.normal_polarity
        Tweeter_polarity_minus_Button.Checked = Not BCD.Spkr.driver3.normal_polarity

        ' The DF option is taken from the woofer's RC1 capacitor and shown as a percent: a DF of
        ' 0.01 shows as 1.
        NPE_DF = BCD.Crossover.Woofer.RC1.C_DF
        DF_percent_textbox.Text = Str(NPE_DF * 100)

        ' Invalidate only queues a repaint, so the schematics redraw with the new topology on the
        ' next paint.
        Woofer_schematic.Invalidate()
        Mid1_schematic.Invalidate()
        Tweeter_schematic.Invalidate()
    End Sub

    ''' <summary>
    ''' A CSP file must hold every line parse_CSP reads (140), with numbers from the fourth line
    ''' (the driver names come before it); otherwise nothing of it is loaded.
    ''' </summary>
    Sub CSP_error_check(ByVal reader, ByRef error_found)
        ' The reader is read to its end, so parse_CSP needs a reader opened afresh after this
        ' check.
        Dim line As String
        Dim count As Integer = 0
        ' error_found is ByRef and read by the caller; it is reset first so that an earlier True
        ' does not carry over.
        error_found = False
        line = reader.ReadLine()
        Do While line IsNot Nothing
            count += 1
            ' Only the sixth line is tested; IsNumeric fails on a name or an empty line, so a file
            ' with text there is refused.
            If count = 6 And Not IsNumeric(line) Then error_found = True
            line = reader.ReadLine()
        Loop
        ' Any file shorter than 140 lines, an empty one included, is refused; lines beyond the
        ' 140th are accepted.
        If count < 140 Then error_found = True
        If error_found Then
            ' The message is shown once, after the whole file has been counted.
            MsgBox("This is not a crossover (CSP) file that can be loaded.", MsgBoxStyle.Exclamation)
        End If
    End Sub

#Region "Delegate targets bound by Main"
    ''' <summary>
    ''' Recalc_Crossover: another window changed a driver, box, baffle or EQ response.
    ''' </summary>
    Public Sub Update_response_using_delegate()
        ' Each active driver is recomputed in turn; each call also rebuilds the sum row from all
        ' active drivers, so after the last call the sum reflects every change.
        For driver As Integer = 0 To 2
            If Driver_of(driver).active Then Update_Passive_Response(driver)
        Next
    End Sub

    ''' <summary>
    ''' Update_Crossover_SPL: the baffle window computed a new baffle response.
    ''' </summary>
    Public Sub PCD_SPL_calc_delegate()
        ' The baffle response enters each driver's output in Update_Passive_Response, so a full
        ' recompute is all this needs.
        Update_response_using_delegate()
    End Sub

    ''' <summary>
    ''' Update_Target_SPL: the Target dialog changed a target curve or turned one off.
    ''' </summary>
    Public Sub PCD_Target_calc_delegate()
        ' Runs over every Target_enum value from LP to HP, so each target series is redrawn or
        ' cleared according to its own enabled flag.
        For target As Integer = Target_enum.LP To Target_enum.HP
            Target_SPL_plot(target)
        Next
    End Sub

    ''' <summary>
    ''' Update_Textbook: the Target dialog changed a textbook type or frequency (or the ZMA
    ''' choice); the textbook filter of the driver shown is loaded into this window.
    ''' </summary>
    Public Sub Load_Textbook_delegate()
        ' Only the driver of the tab shown is reloaded; Mid1 needs both halves of its band-pass,
        ' and each loader recomputes the response only while the window is open.
        Select Case driver_number
            Case Main.driver_enum.Driver1
                Load_LP_Textbook(Main.driver_enum.Driver1, BCD.Crossover.Woofer.Init_LP.Textbook_freq, BCD.Crossover.Woofer.Init_LP.Textbook_type)
            Case Main.driver_enum.Driver2
                Load_BP1_LP_Textbook(Main.driver_enum.Driver2, BCD.Crossover.Mid1.Init_LP.Textbook_freq, BCD.Crossover.Mid1.Init_LP.Textbook_type)
                Load_BP1_HP_Textbook(Main.driver_enum.Driver2, BCD.Crossover.Mid1.Init_HP.Textbook_freq, BCD.Crossover.Mid1.Init_HP.Textbook_type)
            Case Main.driver_enum.Driver3
                Load_HP_Textbook(Main.driver_enum.Driver3, BCD.Crossover.Tweeter.Init_HP.Textbook_freq, BCD.Crossover.Tweeter.Init_HP.Textbook_type)
        End Select
    End Sub
#End Region

#Region "Topology, polarity, tabs, phase tracking"
    ''' <summary>
    ''' A topology combo changed: redraw that driver's schematic and its response.
    ''' </summary>
    Sub Topology_changed(ByVal driver As Integer, ByVal schematic As PictureBox)
        ' The repaint is only queued here and runs after the recompute, once the handler returns
        ' to the message loop.
        schematic.Invalidate()
        Update_Passive_Response(driver)
    End Sub

    Private Sub Woofer_Filter_Order_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Filter_Order_Combobox.SelectedIndexChanged
        ' Every topology handler follows this pattern: the combo index is cast to its
        ' Schematic_config enum and stored in the design, which Network_elements reads on the next
        ' recompute.
        BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = CType(Woofer_Filter_Order_Combobox.SelectedIndex, Schematic_config.Filter_enum)
        Topology_changed(Main.driver_enum.Driver1, Woofer_schematic)
    End Sub

    Private Sub Woofer_Series0_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Series0_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Woofer.Series0 = CType(Woofer_Series0_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver1, Woofer_schematic)
    End Sub

    Private Sub Woofer_Series_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Series_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Woofer.Series1 = CType(Woofer_Series_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver1, Woofer_schematic)
    End Sub

    Private Sub Woofer_Parallel_Filter1_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Parallel_Filter1_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Woofer.Parallel1 = CType(Woofer_Parallel_Filter1_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver1, Woofer_schematic)
    End Sub

    Private Sub Woofer_Parallel_Filter2_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Woofer_Parallel_Filter2_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Woofer.Parallel2 = CType(Woofer_Parallel_Filter2_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver1, Woofer_schematic)
    End Sub

    Private Sub Mid1_HPF_Filter_Order_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_HPF_Filter_Order_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = CType(Mid1_HPF_Filter_Order_Combobox.SelectedIndex, Schematic_config.Filter_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Mid1_LPF_Filter_Order_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_LPF_Filter_Order_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = CType(Mid1_LPF_Filter_Order_Combobox.SelectedIndex, Schematic_config.Filter_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Mid1_Series0_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_Series0_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.Series0 = CType(Mid1_Series0_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Mid1_Series_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_Series_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.Series1 = CType(Mid1_Series_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Mid1_Parallel_Filter1_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_Parallel_Filter1_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.Parallel1 = CType(Mid1_Parallel_Filter1_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Mid1_Parallel_Filter2_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_Parallel_Filter2_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Mid1.Parallel2 = CType(Mid1_Parallel_Filter2_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver2, Mid1_schematic)
    End Sub

    Private Sub Tweeter_Filter_Order_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_Filter_Order_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = CType(Tweeter_Filter_Order_Combobox.SelectedIndex, Schematic_config.Filter_enum)
        Topology_changed(Main.driver_enum.Driver3, Tweeter_schematic)
    End Sub

    Private Sub Tweeter_Series0_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_Series0_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Tweeter.Series0 = CType(Tweeter_Series0_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver3, Tweeter_schematic)
    End Sub

    Private Sub Tweeter_Series_Filter_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_Series_Filter_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Tweeter.Series1 = CType(Tweeter_Series_Filter_Combobox.SelectedIndex, Schematic_config.Series_enum)
        Topology_changed(Main.driver_enum.Driver3, Tweeter_schematic)
    End Sub

    Private Sub Tweeter_Parallel_Filter1_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_Parallel_Filter1_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Tweeter.Parallel1 = CType(Tweeter_Parallel_Filter1_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver3, Tweeter_schematic)
    End Sub

    Private Sub Tweeter_Parallel_Filter2_Combobox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_Parallel_Filter2_Combobox.SelectedIndexChanged
        BCD.Crossover.Schematic.Tweeter.Parallel2 = CType(Tweeter_Parallel_Filter2_Combobox.SelectedIndex, Schematic_config.Parallel_enum)
        Topology_changed(Main.driver_enum.Driver3, Tweeter_schematic)
    End Sub

    ' Only a button on a built window (Created) changes the polarity, so Checked set by the designer
    ' leaves the design as it is; under Mono a clicked button often has no focus to test for.
    Private Sub Mid1_polarity_plus_Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_polarity_plus_Button.CheckedChanged
        ' Unchecking the plus button also raises this event but fails the Checked test, so a
        ' change of polarity recomputes only once, from the newly checked button.
        If Mid1_polarity_plus_Button.Checked And Mid1_polarity_plus_Button.Created Then
            BCD.Spkr.driver2.normal_polarity = True
            Update_Passive_Response(Main.driver_enum.Driver2)
        End If
    End Sub

    Private Sub Mid1_polarity_minus_Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mid1_polarity_minus_Button.CheckedChanged
        If Mid1_polarity_minus_Button.Checked And Mid1_polarity_minus_Button.Created Then
            BCD.Spkr.driver2.normal_polarity = False
            Update_Passive_Response(Main.driver_enum.Driver2)
        End If
    End Sub

    Private Sub Tweeter_polarity_plus_Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_polarity_plus_Button.CheckedChanged
        If Tweeter_polarity_plus_Button.Checked And Tweeter_polarity_plus_Button.Created Then
            BCD.Spkr.driver3.normal_polarity = True
            Update_Passive_Response(Main.driver_enum.Driver3)
        End If
    End Sub

    Private Sub Tweeter_polarity_minus_Button_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tweeter_polarity_minus_Button.CheckedChanged
        If Tweeter_polarity_minus_Button.Checked And Tweeter_polarity_minus_Button.Created Then
            BCD.Spkr.driver3.normal_polarity = False
            Update_Passive_Response(Main.driver_enum.Driver3)
        End If
    End Sub

    ''' <summary>
    ''' driver_number follows the tab shown (0 woofer, 1 Mid1, 2 tweeter, whatever the tab's
    ''' position), for the textbox helpers, the Target dialog and the schematic labels.
    ''' </summary>
    Private Sub Crossover_Tab_Control_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Crossover_Tab_Control.SelectedIndexChanged
        ' The tab pages are compared by reference; a tab that is none of the three leaves
        ' driver_number as it was.
        If Crossover_Tab_Control.SelectedTab Is Woofer Then
            driver_number = Main.driver_enum.Driver1
        ElseIf Crossover_Tab_Control.SelectedTab Is Midrange Then
            driver_number = Main.driver_enum.Driver2
        ElseIf Crossover_Tab_Control.SelectedTab Is Tweeter Then
            driver_number = Main.driver_enum.Driver3
        End If
    End Sub

    Private Sub Phase_Tracking_Checkbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Phase_Tracking_Checkbox.CheckedChanged
        ' This only redraws: the data in Crossover_phase is unchanged, and PCD_SPL_plot adds or
        ' clears the phase difference series according to the checkbox.
        PCD_SPL_plot(driver_number)
    End Sub
#End Region

End Class
