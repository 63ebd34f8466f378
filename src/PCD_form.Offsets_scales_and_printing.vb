' Manages the form's per-driver acoustic offsets, the NPE resistor option and its DF percentage,
' the chart scale buttons, printing, image and FRD export, help and target menus, and CSP file
' loading. An offset typed into a driver's box shifts the phase of that driver's complex response
' at each of 500 frequencies and stores the result in With_AC_offset. The result then reaches the
' splice array, either copied directly or through Main.Update_Benson_delegate for the woofer and
' midrange when the woofer box window is open. The passive response is then recalculated. The DF
' box writes one fraction into the crossover elements and drives the NPE checkbox, whose handler
' derives the RC resistances from it.
Imports PSD_Lite.ComplexMath

Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    '__________________________________________________________________________________________________________________
    Private Sub LP_offset_textbox_TextChanged(sender As Object, e As EventArgs) Handles LP_offset_textbox.TextChanged
        ' exp_term's starting value is overwritten on the first loop pass, so it only serves as an
        ' initialised placeholder.
        Dim exp_term As Complex = toComplex(0, 1)
        Dim i As Integer

        ' TextChanged also fires when code sets Text, for example from Update_Offset_textboxes or
        ' the mouse-wheel handler. This guard limits recomputation to the case where the box has
        ' focus.
        If LP_offset_textbox.Focused Then

            ' Val reads the leading number and ignores trailing text, so "12abc" gives 12 and
            ' empty or non-numeric text gives 0. offset_in_inches is not a local, so the value
            ' stays visible to other code after this handler.
            offset_in_inches = Val(LP_offset_textbox.Text)
            Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt = offset_in_inches

            For i = 0 To 499

                ' The phase angle is frequency × 2π × offset / 13560. For example, 1000 Hz with a
                ' 1 inch offset gives about 0.463 rad, roughly 26.5 degrees, and the angle grows
                ' linearly with frequency.
                exp_term = ComplexMath.Exp(toComplex(0, Main.Frequency(i) * 2 * Math.PI * offset_in_inches / 13560.0#))
                ' exp_term has magnitude 1, so the product keeps the unshifted magnitude and only
                ' rotates its phase. Re-entering 0 therefore restores SPL_complex_no_offset
                ' exactly.
                Main.Arrays.Driver_response.With_AC_offset(driver_number, i) = Main.Arrays.Driver_response.SPL_complex_no_offset(driver_number, i) * exp_term

            Next

            ' When the woofer box window is open, the splice array is filled by that window's
            ' update through the delegate. Otherwise the offset response is copied across
            ' unchanged, so the splice array is never left stale.
            If Main.Woofer_box_window_open_flag Then
                Main.Update_Benson_delegate.Invoke()
            Else
                For i = 0 To 499

                    Main.Arrays.Driver_response.With_AC_offset_and_splice(CInt(driver_number), i) = _
                           Main.Arrays.Driver_response.With_AC_offset(CInt(driver_number), i)

                Next
            End If

            ' This runs after the splice array has been filled, so the passive response is
            ' computed from the new offset.
            Update_Passive_Response(Main.driver_enum.Driver1)
            LP_offset_textbox.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Each wheel step stores a new offset taken from Get_next_value, based on the wheel delta and
    ''' the current Driver1 offset. Writing Text then raises TextChanged, which recomputes the
    ''' response only when the box has focus.
    ''' </summary>
    Private Sub LP_offset_textbox_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LP_offset_textbox.MouseWheel

        Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt = CDbl(Get_next_value(e.Delta, "offset", Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt))
        LP_offset_textbox.Text = Str(Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt)
    End Sub
    '__________________________________________________________________________________________________________________

    Private Sub BP1_offset_textbox_TextChanged(sender As Object, e As EventArgs) Handles BP1_offset_textbox.TextChanged
        Dim exp_term As Complex = toComplex(0, 1)

        Dim i As Integer

        ' Same steps as the Driver1 handler, except that the entered offset is stored on Driver2
        ' and Driver2's passive response is updated.
        If BP1_offset_textbox.Focused Then

            offset_in_inches = Val(BP1_offset_textbox.Text)
            Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt = offset_in_inches

            For i = 0 To 499

                exp_term = ComplexMath.Exp(toComplex(0, Main.Frequency(i) * 2 * Math.PI * offset_in_inches / 13560.0#))
                Main.Arrays.Driver_response.With_AC_offset(driver_number, i) = Main.Arrays.Driver_response.SPL_complex_no_offset(driver_number, i) * exp_term

            Next

            If Main.Woofer_box_window_open_flag Then
                Main.Update_Benson_delegate.Invoke()
            Else
                For i = 0 To 499

                    Main.Arrays.Driver_response.With_AC_offset_and_splice(CInt(driver_number), i) = _
                           Main.Arrays.Driver_response.With_AC_offset(CInt(driver_number), i)

                Next
            End If
            Update_Passive_Response(Main.driver_enum.Driver2)
            BP1_offset_textbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the Driver1 wheel handler for Driver2; the response refresh relies on
    ''' BP1_offset_textbox's TextChanged guard.
    ''' </summary>
    Private Sub BP_offset_textbox_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BP1_offset_textbox.MouseWheel

        Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt = CDbl(Get_next_value(e.Delta, "offset", Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt))
        BP1_offset_textbox.Text = Str(Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt)
    End Sub
    '__________________________________________________________________________________________________________________
    Private Sub HP_offset_textbox_TextChanged(sender As Object, e As EventArgs) Handles HP_offset_textbox.TextChanged
        Dim exp_term As Complex = toComplex(0, 1)

        Dim i As Integer

        ' Same phase shift as the other drivers, but the splice copy below runs unconditionally.
        If HP_offset_textbox.Focused Then

            offset_in_inches = Val(HP_offset_textbox.Text)
            Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt = offset_in_inches

            For i = 0 To 499

                exp_term = ComplexMath.Exp(toComplex(0, Main.Frequency(i) * 2 * Math.PI * offset_in_inches / 13560.0#))
                Main.Arrays.Driver_response.With_AC_offset(driver_number, i) = Main.Arrays.Driver_response.SPL_complex_no_offset(driver_number, i) * exp_term

            Next

            ' The woofer box window splices only the woofer and the midrange, so the tweeter's
            ' offset response is always copied into the splice array.
            For i = 0 To 499

                Main.Arrays.Driver_response.With_AC_offset_and_splice(CInt(driver_number), i) = _
                 Main.Arrays.Driver_response.With_AC_offset(CInt(driver_number), i)

            Next
            Update_Passive_Response(Main.driver_enum.Driver3)
            HP_offset_textbox.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the Driver1 wheel handler for Driver3's offset and HP_offset_textbox.
    ''' </summary>
    Private Sub HP_offset_textbox_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HP_offset_textbox.MouseWheel

        Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt = CDbl(Get_next_value(e.Delta, "offset", Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt))
        HP_offset_textbox.Text = Str(Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt)
    End Sub
    '__________________________________________________________________________________________________________________

    Public Sub Update_Offset_textboxes()

        ' Values are shown rounded to two decimals, and Str puts a leading space before
        ' non-negative numbers. Setting Text here leads to a recomputation only for a box that
        ' currently has focus.
        LP_offset_textbox.Text = Str(Math.Round(Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt, 2))
        BP1_offset_textbox.Text = Str(Math.Round(Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt, 2))
        HP_offset_textbox.Text = Str(Math.Round(Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt, 2))

    End Sub
    '__________________________________________________________________________________________________________________
    '__________________________________________________________________________________________________________________

    Public Shared NPE_DF As Double
    ''' <summary>
    ''' NPE_flag mirrors the checkbox state. NPE_DF above holds the DF box entry divided by 100.
    ''' Both are Shared, so every PCD_form instance sees the same values.
    ''' </summary>
    Public Shared NPE_flag As Boolean

    ''' <summary>
    ''' Ticking derives each RC resistance as NPE_DF / (2π × Textbook_freq × C / 1,000,000), which
    ''' is NPE_DF times the capacitor's reactance at that section's textbook frequency. Unticking
    ''' sets all eight resistances to zero.
    ''' </summary>
    Private Sub NPE_Enable_checkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NPE_Enable_checkbox.CheckedChanged

        If NPE_Enable_checkbox.Checked = True Then
            NPE_flag = True

            ' Worked case: NPE_DF = 0.05, Textbook_freq = 1000 and C = 10 give 0.05 / (2π × 1000 ×
            ' 0.00001) = 0.05 / 0.0628, about 0.80. A zero frequency or capacitance makes the
            ' Double division produce infinity.
            Main.BCD.Crossover.Tweeter.RC1.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Tweeter.Init_HP.Textbook_freq * (Main.BCD.Crossover.Tweeter.RC1.C / (1000.0# * 1000.0#)))
            Main.BCD.Crossover.Tweeter.RC2.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Tweeter.Init_HP.Textbook_freq * (Main.BCD.Crossover.Tweeter.RC2.C / (1000.0# * 1000.0#)))

            ' The woofer's networks use its low-pass frequency. Mid1 uses its high-pass frequency
            ' for RC1 and RC2 and its low-pass frequency for RC3 and RC4.
            Main.BCD.Crossover.Woofer.RC1.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Woofer.Init_LP.Textbook_freq * (Main.BCD.Crossover.Woofer.RC1.C / (1000.0# * 1000.0#)))
            Main.BCD.Crossover.Woofer.RC2.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Woofer.Init_LP.Textbook_freq * (Main.BCD.Crossover.Woofer.RC2.C / (1000.0# * 1000.0#)))

            Main.BCD.Crossover.Mid1.RC1.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Mid1.Init_HP.Textbook_freq * (Main.BCD.Crossover.Mid1.RC1.C / (1000.0# * 1000.0#)))
            Main.BCD.Crossover.Mid1.RC2.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Mid1.Init_HP.Textbook_freq * (Main.BCD.Crossover.Mid1.RC2.C / (1000.0# * 1000.0#)))

            Main.BCD.Crossover.Mid1.RC3.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Mid1.Init_LP.Textbook_freq * (Main.BCD.Crossover.Mid1.RC3.C / (1000.0# * 1000.0#)))
            Main.BCD.Crossover.Mid1.RC4.R = NPE_DF / (2 * Math.PI * Main.BCD.Crossover.Mid1.Init_LP.Textbook_freq * (Main.BCD.Crossover.Mid1.RC4.C / (1000.0# * 1000.0#)))

        Else
            ' The textboxes below are filled from the stored values, so after this branch they all
            ' read 0.
            NPE_flag = False

            Main.BCD.Crossover.Tweeter.RC1.R = 0
            Main.BCD.Crossover.Tweeter.RC2.R = 0

            Main.BCD.Crossover.Woofer.RC1.R = 0
            Main.BCD.Crossover.Woofer.RC2.R = 0

            Main.BCD.Crossover.Mid1.RC1.R = 0
            Main.BCD.Crossover.Mid1.RC2.R = 0

            Main.BCD.Crossover.Mid1.RC3.R = 0
            Main.BCD.Crossover.Mid1.RC4.R = 0

            BP1_RC1_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC1.R, 1))
            BP1_RC2_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC2.R, 1))

            BP1_RC3_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.R, 1))
            BP1_RC4_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC4.R, 1))
        End If
        ' These refreshes sit after the If, so the boxes show the new resistances, rounded to one
        ' decimal, whether the option was turned on or off.
        LP_RC1_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Woofer.RC1.R, 1))
        LP_RC2_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Woofer.RC2.R, 1))

        HP_RC1_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Tweeter.RC1.R, 1))
        HP_RC2_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Tweeter.RC2.R, 1))

        BP1_RC1_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC1.R, 1))
        BP1_RC2_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC2.R, 1))
        BP1_RC3_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC3.R, 1))
        BP1_RC4_R_TextBox.Text = Str(Math.Round(Main.BCD.Crossover.Mid1.RC4.R, 1))
        ' Every active driver's resistances changed, so each one's response is recalculated.
        Update_response_using_delegate()
        NPE_Enable_checkbox.Select()

    End Sub
    '__________________________________________________________________________________________________________________
    Private Sub Tweeter_DF_TextBox_mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Acts only on user typing into a focused box. Any change to the DF entry ends with the NPE
    ''' option ticked and its resistances recomputed from the new value.
    ''' </summary>
    Private Sub DF_percent_textbox_textchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DF_percent_textbox.TextChanged

        If DF_percent_textbox.Focused Then
            ' The entry is a percentage, so "5" becomes 0.05. The same fraction is written to
            ' NPE_DF and to the C_DF of each RC, S0, S1, P1 and P2 element of the tweeter, woofer
            ' and Mid1 sections.
            NPE_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Tweeter.RC1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Tweeter.RC2.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Tweeter.S0.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Tweeter.S1.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Tweeter.P1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Tweeter.P2.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Woofer.RC1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Woofer.RC2.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Woofer.S0.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Woofer.S1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Woofer.P1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Woofer.P2.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Mid1.RC1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Mid1.RC2.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Mid1.RC3.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Mid1.RC4.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Mid1.S0.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Mid1.S1.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            Main.BCD.Crossover.Mid1.P1.C_DF = Val(DF_percent_textbox.Text) / 100.0#
            Main.BCD.Crossover.Mid1.P2.C_DF = Val(DF_percent_textbox.Text) / 100.0#

            ' Only the currently selected driver is refreshed here. The checkbox handler below
            ' recalculates every driver once the resistances are rederived.
            Update_Passive_Response(driver_number)
            ' NPE_DF is set before this line so that CheckedChanged, where the RC resistances are
            ' derived, sees the new value. Setting Checked raises CheckedChanged only if the box
            ' was unchecked, so the handler is called as well for a box already ticked.
            NPE_Enable_checkbox.Checked = True
            NPE_Enable_checkbox_CheckedChanged(NPE_Enable_checkbox, EventArgs.Empty)
            DF_percent_textbox.Focus()
        End If

    End Sub
    '__________________________________________________________________________________________________________________
    '__________________________________________________________________________________________________________________

    Private Sub Crossover_ScaleButton2_CheckedChanged(sender As Object, e As EventArgs) Handles Crossover_ScaleButton2.Click
        ' These handlers run on Click and act as a group of three: the clicked button is checked,
        ' the other two are cleared, and only then is the SPL plot redrawn.
        Crossover_ScaleButton2.Checked = True
        Crossover_ScaleButton1.Checked = False
        Crossover_ScaleButton0.Checked = False
        PCD_SPL_plot(driver_number)
    End Sub

    ''' <summary>
    ''' Same exclusive selection as above, with ScaleButton1 as the selected scale.
    ''' </summary>
    Private Sub Crossover_ScaleButton1_CheckedChanged(sender As Object, e As EventArgs) Handles Crossover_ScaleButton1.Click
        Crossover_ScaleButton2.Checked = False
        Crossover_ScaleButton1.Checked = True
        Crossover_ScaleButton0.Checked = False
        PCD_SPL_plot(driver_number)
    End Sub

    ''' <summary>
    ''' Same exclusive selection as above, with ScaleButton0 as the selected scale.
    ''' </summary>
    Private Sub Crossover_ScaleButton0_CheckedChanged(sender As Object, e As EventArgs) Handles Crossover_ScaleButton0.Click
        Crossover_ScaleButton2.Checked = False
        Crossover_ScaleButton1.Checked = False
        Crossover_ScaleButton0.Checked = True
        PCD_SPL_plot(driver_number)
    End Sub

    ''' <summary>
    ''' Same exclusive three-button selection as the crossover scale buttons, followed by a redraw
    ''' of the impedance plot.
    ''' </summary>
    Private Sub Impedance_ScaleButton2_CheckedChanged(sender As Object, e As EventArgs) Handles Impedance_ScaleButton2.Click
        Impedance_ScaleButton2.Checked = True
        Impedance_ScaleButton1.Checked = False
        Impedance_ScaleButton0.Checked = False
        PCD_Impedance_plot(driver_number)
    End Sub

    ''' <summary>
    ''' Impedance counterpart selecting ScaleButton1.
    ''' </summary>
    Private Sub Impedance_ScaleButton1_CheckedChanged(sender As Object, e As EventArgs) Handles Impedance_ScaleButton1.Click
        Impedance_ScaleButton2.Checked = False
        Impedance_ScaleButton1.Checked = True
        Impedance_ScaleButton0.Checked = False
        PCD_Impedance_plot(driver_number)
    End Sub

    ''' <summary>
    ''' Impedance counterpart selecting ScaleButton0.
    ''' </summary>
    Private Sub Impedance_ScaleButton0_CheckedChanged(sender As Object, e As EventArgs) Handles Impedance_ScaleButton0.Click
        Impedance_ScaleButton2.Checked = False
        Impedance_ScaleButton1.Checked = False
        Impedance_ScaleButton0.Checked = True
        PCD_Impedance_plot(driver_number)
    End Sub


    ''' <summary>
    ''' CaptureScreen must run before Print, because the PrintPage handler only draws the bitmap
    ''' that CaptureScreen stores in memoryImage.
    ''' </summary>
    Private Sub PrintPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageToolStripMenuItem.Click
        '  Fill Bitmap with contents of screen
        CaptureScreen()
        '   Print bitmap contents
        PrintDocument1.Print()

    End Sub

    ''' <summary>
    ''' memoryImage has to be set before printing starts, since DrawImage throws when given Nothing.
    ''' </summary>
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '   Draw Bitmap contents at coordinate 0,0 
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Copies the screen rectangle at the form's position and size, so anything lying over the form
    ''' on screen is captured too.
    ''' </summary>
    Public Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' Each capture replaces the previous bitmap, so the old one is disposed first to release
        ' its GDI resources.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' The bitmap takes its resolution from the form's Graphics. That Graphics is disposed
        ' right after, since it is no longer needed.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        myGraphics.Dispose()
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' Location is in screen coordinates for a top-level form, and the copy lands at the
        ' bitmap's origin.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. Cancelling leaves FileName empty, and the empty-name test
    ''' then skips the save.
    ''' </summary>
    Private Sub AmplitudeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmplitudeToolStripMenuItem.Click
        Dim filename As String
        Dim savedialog As New SaveFileDialog
        savedialog.Filter = "JPG image |*.jpg"
        savedialog.ShowDialog()
        filename = savedialog.FileName
        If filename <> "" Then
            Crossover_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)
        End If

    End Sub

    ''' <summary>
    ''' Same save flow as the amplitude export, applied to the crossover phase chart.
    ''' </summary>
    Private Sub PhaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhaseToolStripMenuItem.Click
        Dim filename As String
        Dim savedialog As New SaveFileDialog
        savedialog.Filter = "JPG image |*.jpg"
        savedialog.ShowDialog()
        filename = savedialog.FileName
        If filename <> "" Then
            Crossover_Phase_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)
        End If

    End Sub
    ''' <summary>
    ''' Same save flow, writing the impedance chart as a JPEG.
    ''' </summary>
    Private Sub ImpedanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpedanceToolStripMenuItem.Click
        Dim filename As String
        Dim savedialog As New SaveFileDialog
        savedialog.Filter = "JPG image |*.jpg"
        savedialog.ShowDialog()
        filename = savedialog.FileName
        If filename <> "" Then
            Impedance_chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)
        End If
    End Sub
    ''' <summary>
    ''' Same save flow, writing the impedance phase chart as a JPEG.
    ''' </summary>
    Private Sub ImpedancePhaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpedancePhaseToolStripMenuItem.Click
        Dim filename As String
        Dim savedialog As New SaveFileDialog
        savedialog.Filter = "JPG image |*.jpg"
        savedialog.ShowDialog()
        filename = savedialog.FileName
        If filename <> "" Then
            Impedance_Phase_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)
        End If
    End Sub

    ''' <summary>
    ''' Rows 0 to 3 per sample; the FRD export reads row 3. Both arrays are Shared, so every
    ''' PCD_form instance shares them.
    ''' </summary>
    Public Shared Crossover_magnitude(3, Samples - 1) As Double
    Public Shared Crossover_phase(3, Samples - 1) As Double

    ''' <summary>
    ''' Writes one line per sample containing frequency, magnitude and phase. The loop reads indices
    ''' 0 to 499, so Samples and Main.Frequency must both cover at least 500 entries.
    ''' </summary>
    Private Sub SaveSPLAsFRDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveSPLAsFRDToolStripMenuItem.Click
        ' Displays a SaveFileDialog so the user can save
        ' the summed response as an FRD file.
        Dim saveFileDialog1 As New SaveFileDialog()

        Dim myStream As IO.Stream = Nothing

        saveFileDialog1.InitialDirectory = "My.Computer.FileSystem.SpecialDirectories.MyDocuments"
        saveFileDialog1.Filter = "frd files (*.frd)|*.frd|All files (*.*)|*.*"
        If (saveFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim filename As String
            Dim frd_line As String
            filename = saveFileDialog1.FileName

            Dim sw As New IO.StreamWriter(filename)
            Dim i As Integer
            For i = 0 To 499
                ' Each value is rounded to two decimals, and fields are joined with two spaces
                ' plus Str's leading sign space. For example, 1000, 85.123 and -12.346 become "
                ' 1000   85.12  -12.35".
                frd_line = Str(Math.Round(Main.Frequency(i), 2))
                frd_line = frd_line & "  "
                frd_line = frd_line & Str(Math.Round(Crossover_magnitude(3, i), 2))
                frd_line = frd_line & "  "
                frd_line = frd_line & Str(Math.Round(Crossover_phase(3, i), 2))

                sw.WriteLine(frd_line)
            Next
            sw.Close()

        End If

    End Sub
    ''' <summary>
    ''' Accepts values from 1 to 20000 inclusive and returns them as Double. Anything else,
    ''' including empty or non-numeric text, returns Integer 0: for example, "500" returns 500 and
    ''' "25000" returns 0.
    ''' </summary>
    Public Function Validate_FC(ByVal textbox_data As Object) As Object

        If Val(textbox_data) >= 1.0# And Val(textbox_data) <= 20000.0# Then
            Return Val(textbox_data)
        Else
            Return CInt(0)
        End If

    End Function
    ''' <summary>
    ''' Opens a new browser form each time and navigates it to the crossover help page.
    ''' </summary>
    Private Sub UserManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserManualToolStripMenuItem.Click
        Dim web_form As New Web_browser
        web_form.Show()
        web_form.WebBrowser1.Navigate("http://help.example/Software/Online_help/Shared/Crossover.htm")

    End Sub

    ''' <summary>
    ''' Opens a new browser form each time and navigates it to the crossover equations help page.
    ''' </summary>
    Private Sub EquationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EquationsToolStripMenuItem.Click
        Dim web_form As New Web_browser
        web_form.Show()
        web_form.WebBrowser1.Navigate("http://help.example/Software/Online_help/Shared/Crossover_equations.htm")

    End Sub
    Private Sub Targets_menu_item_Click(sender As Object, e As EventArgs) Handles Targets_menu_item.Click
        ' Uses the Target form's default instance, so repeated opens reuse the same form. It is
        ' placed 100 pixels to the right of this form and shown modally.
        Dim target_form As Target = Target
        target_form.Location = New Point(Me.Location.X + 100, Me.Location.Y)
        target_form.ShowDialog()

    End Sub
    '************************************************************************************************************
    '
    '       Load_csp_file
    '
    '**************************************************************************************************************
    Private Sub LoadCSPFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadCSPFileToolStripMenuItem.Click

        ' Reads the chosen file twice: first to check it for errors, then to parse it. Nothing
        ' changes unless the check passes.
        Dim openFileDialog1 As New OpenFileDialog()

        Dim myStream As IO.Stream = Nothing

        Dim error_found As Boolean = False

        openFileDialog1.InitialDirectory = "My.Computer.FileSystem.SpecialDirectories.MyDocuments"
        openFileDialog1.Filter = "csp files (*.csp)|*.csp|All files (*.*)|*.*"

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim filename As String
            filename = openFileDialog1.FileName
            Dim objReader As New IO.StreamReader(filename)

            ' The first reader is consumed by the check, so a new reader is opened below to parse
            ' the file from the start.
            CSP_error_check(objReader, error_found)
            objReader.Close()

            If (Not error_found) Then
                ' The flag is set before parsing, so the code that runs after it can tell the
                ' current configuration came from a CSP file.
                loaded_from_CSP_file = True

                Dim objReader1 As New IO.StreamReader(filename)
                parse_CSP(objReader1)
                objReader1.Close()
                ' The configuration update, tab initialisation and response recalculation follow
                ' Load_XML, so they run on the freshly loaded data.
                Load_XML()

                Main.Update_Config_delegate.Invoke()
                Tab_init()

                Update_response_using_delegate()

            End If

        End If

    End Sub

End Class
