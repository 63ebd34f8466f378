Imports System.Reflection
Imports PSD_Lite.ComplexMath

''' <summary>
''' The Specify Amp window (Amp_EQ), opened from Main's button as the user opens it. Text is typed
''' into a focused box, as the handlers only take focused edits; modal dialogs and message boxes are
''' worked by a timer that runs inside their message loop.
''' </summary>
Public Class AmpEqTests

    ''' <summary>
    ''' Each test opens the amplifier window through Main's button, drives its controls as a user
    ''' would, and checks the amplifier settings, the combined response in Arrays.Amp_EQ_response.EQ
    ''' and the chart series that plot it. Open_amp resets the amplifier before every test, and each
    ''' test ends in Close_all inside Finally so no window outlives it. Tick, Raise and Wheel
    ''' produce focused clicks, scrolls and wheel turns, while At and dB turn a frequency into a
    ''' sample index and a complex response into decibels. On_message and On_dialog must be set up
    ''' before the click that opens a modal box, because that click blocks until the box is closed.
    ''' </summary>
    Private Shared ReadOnly Forms As Global.PSD_Lite.My.MyProject.MyForms = Global.PSD_Lite.My.MyProject.Forms

    Private Shared Function Open_amp() As Amp_EQ
        BCD.Amp = New Amp_spec                      ' every test starts from the default amplifier
        ' Main is shown first because Button.PerformClick raises Click only when the button can be
        ' selected, which needs a visible form.
        Forms.Main.Show()
        Forms.Main.Specify_Amp_Button.PerformClick()
        Application.DoEvents()
        ' Single throws unless exactly one Amp_EQ window is open, so a leftover window from
        ' another test also fails here.
        Return Application.OpenForms.OfType(Of Amp_EQ)().Single()
    End Function

    Private Shared Sub Tick(ByVal box As CheckBox)
        box.Focus()
        ' Setting Checked to True on a box that is already ticked raises no CheckedChanged, so its
        ' handlers do not run again.
        box.Checked = True
        Application.DoEvents()
    End Sub

    ' Raises a protected event method (OnScroll, OnMouseWheel) as the user's hand would.
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.Focus()
        ' The protected method is looked up by name on the control's own type, so it runs the
        ' control's overrides and the form's handlers just as real input would.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    Private Shared Function Wheel(ByVal delta As Integer) As MouseEventArgs
        ' A delta of 120 is one wheel notch; positive turns up a value, negative turns it down.
        Return New MouseEventArgs(Windows.Forms.MouseButtons.None, 0, 0, 0, delta)
    End Function

    ' Closes the next message box and hands back its text.
    Private Shared Function On_message() As Func(Of String)
        Dim text As String = Nothing
        ' All private string fields of the box are joined with "|", so Assert.Contains finds the
        ' message whichever field holds it.
        On_dialog(Function(f) f.GetType().Name = "MessageBoxForm",
                  Sub(f) text = String.Join("|", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                                 Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
        ' The returned function reads the captured text only when called, after the box has been
        ' worked; it gives Nothing if no box came.
        Return Function() text
    End Function

    Private Shared Function At(ByVal hz As Double) As Integer
        ' Gives the first sample whose frequency is at least hz, so At(150) can land slightly
        ' above 150 Hz; it gives -1 if hz is above the whole table.
        Return Array.FindIndex(Frequency, Function(x) x >= hz)
    End Function

    Private Shared Function dB(ByVal c As Complex) As Double
        ' A magnitude of 1 gives 0 dB; a magnitude of 0 gives negative infinity.
        Return 20 * Math.Log10(Mag(c))
    End Function

    Private Shared Sub Near(ByVal expected As Double, ByVal actual As Double, ByVal tolerance As Double)
        Assert.InRange(actual, expected - tolerance, expected + tolerance)
    End Sub

    <Fact>
    Public Sub Main_opens_the_window_that_the_program_updates()
        Dim amp = Open_amp()
        Try
            Assert.True(amp.Visible And Amp_EQ_window_open_flag)
            ' The chart-redraw delegate on Main must point at this open window, not at another
            ' instance.
            Assert.Same(amp, Forms.Main.Redraw_AmpEQ_chart.Target)
            ' The Shared Original_form_height reads My.Forms.Amp_EQ: a second instance is made, never shown.
            Dim hidden = Forms.m_Amp_EQ
            Assert.NotSame(amp, hidden)
            Assert.False(hidden.Visible Or hidden.IsHandleCreated)
            Assert.Equal(hidden.Height, CInt(Amp_EQ.Original_form_height))

            Assert.Equal({"Rumble", "LT", "HPF", "LPF", "EQ", "Amp Total"}, amp.Amp_Chart.Series.Select(Function(s) s.Name).ToArray())
            Assert.Equal(500, amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.Amp).Points.Count)
            Assert.All(amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.Amp).Points, Sub(p) Assert.Equal(0.0, p.YValues(0), 9))
            ' With every stage off, each sample of the combined response must have magnitude
            ' exactly 1.
            Assert.All(Arrays.Amp_EQ_response.EQ, Sub(c) Assert.Equal(1.0, Mag(c), 9))   ' every stage off
        Finally
            Close_all()
        End Try
        Assert.False(Amp_EQ_window_open_flag)
    End Sub

    <Fact>
    Public Sub Effective_power_at_the_woofer_impedance()
        Dim amp = Open_amp()
        Try
            BCD.Amp.Woofer_amp.Impedance = 6                          ' as Derived sets it from the woofer's Re
            Type(amp.Rated4_TextBox, "200")
            Type(amp.Rated8_TextBox, "400")
            ' The rating is interpolated by impedance: 200 + (6 - 4) / (8 - 4) x (400 - 200) = 300
            ' W. Str puts a leading space before a positive number, hence " 300".
            Assert.Equal(300.0, BCD.Amp.Woofer_amp.Watts, 6)           ' halfway between the 4 and 8 ohm ratings
            Assert.Equal(" 300", amp.Eff_Power_TextBox.Text)
            Assert.Equal("6", amp.Re_TextBox.Text)
            Type(amp.Rated8_TextBox, "100")                           ' the 8 ohm rating below the 4 ohm one
            ' 200 + 0.5 x (100 - 200) = 150 W, so the interpolation also works when the rating
            ' falls.
            Assert.Equal(150.0, BCD.Amp.Woofer_amp.Watts, 6)
            BCD.Amp.Woofer_amp.Impedance = 3.4
            Type(amp.Rated4_TextBox, "250")
            ' Below 4 ohm the 4 ohm rating is used as it stands, and above 8 ohm the 8 ohm rating.
            Assert.Equal(250.0, BCD.Amp.Woofer_amp.Watts, 6)
            BCD.Amp.Woofer_amp.Impedance = 16
            Type(amp.Rated8_TextBox, "500")
            Assert.Equal(500.0, BCD.Amp.Woofer_amp.Watts, 6)
            Type(amp.Amp_name_TextBox, "Plate amp")
            Assert.Equal("Plate amp", BCD.Amp.Woofer_amp.Type)

            Type(amp.Rated8_TextBox, "lots")                          ' no number: no power, error colour
            Assert.Equal(0.0, BCD.Amp.Woofer_amp.Watts)
            Assert.Equal(Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML).ToArgb(), amp.Rated8_TextBox.BackColor.ToArgb())
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Low_and_high_pass_type_cutoff_and_wheel()
        Dim amp = Open_amp()
        Try
            Tick(amp.LP_CheckBox)
            Type(amp.Fc_text_LPF, "150")
            ' The tolerance allows for At picking the first table frequency at or above the cutoff
            ' rather than exactly 150 Hz.
            Near(-3.01, dB(Arrays.Amp_EQ_response.EQ(At(150))), 0.4)    ' second order Butterworth
            Assert.Equal(dB(Arrays.Amp_EQ_response.EQ(At(150))), amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.Amp).Points(At(150)).YValues(0), 9)
            amp.FilterComboBox_LPF.Focus()
            amp.FilterComboBox_LPF.SelectedItem = "Fourth Order Linkwitz-Riley"
            Near(-6.02, dB(Arrays.Amp_EQ_response.EQ(At(150))), 0.4)
            Near(-6.02, amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.LP_Filter).Points(At(150)).YValues(0), 0.4)

            Type(amp.Fc_text_LPF, "5")                                ' below 20 Hz: kept out
            Assert.Equal(150.0, BCD.Amp.Active_Filters.LPF.freq)
            Raise(amp.Fc_text_LPF, "OnMouseWheel", Wheel(120))
            ' A wheel notch on the still-focused box steps the kept 150 Hz up to 180 Hz.
            Assert.Equal(180.0, BCD.Amp.Active_Filters.LPF.freq)      ' next value of the frequency table

            Tick(amp.HP_CheckBox)
            Type(amp.Fc_text_HPF, "40")
            Near(-3.01, dB(HP_Response_at(40)), 0.4)
            ' The low pass at 180 Hz is still ticked, so the combined response must equal the high
            ' pass times the low pass.
            Assert.Equal(dB(HP_Response_at(40) * Amp_EQ.LP_Response(At(40))), dB(Arrays.Amp_EQ_response.EQ(At(40))), 9)
        Finally
            Close_all()
        End Try
    End Sub

    Private Shared Function HP_Response_at(ByVal hz As Double) As Complex
        Return Amp_EQ.HP_Response(At(hz))
    End Function

    <Fact>
    Public Sub EQ_band_slider_frequency_Q_and_wheel()
        Dim amp = Open_amp()
        Try
            Tick(amp.EQ_CheckBox)
            Type(amp.FreqText3, "1000")
            Type(amp.QText3, "2")
            amp.TrackBar3.Value = 6
            ' Setting Value in code does not raise the TrackBar's Scroll event, so OnScroll is
            ' raised by hand to reach the handler.
            Raise(amp.TrackBar3, "OnScroll", EventArgs.Empty)         ' the slider dragged to +6 dB
            Assert.Equal("6", amp.GainText3.Text)
            ' A precision of 0 compares after rounding to whole decibels.
            Assert.Equal(6.0, dB(Arrays.Amp_EQ_response.EQ(At(1000))), 0)
            Assert.Equal(0.0, dB(Arrays.Amp_EQ_response.EQ(At(20))), 1)
            Type(amp.GainText3, "-10")
            Assert.Equal(-10, amp.TrackBar3.Value)
            Assert.Equal(-10.0, amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.EQ_All).Points(At(1000)).YValues(0), 0)

            Type(amp.QText3, "0")
            ' A Q of 0 is refused, and the earlier 2 is kept.
            Assert.Equal(2.0, BCD.Amp.Active_Filters.EQ.F3.Q)
            Raise(amp.QText3, "OnMouseWheel", Wheel(-120))
            Assert.Equal(1.0, BCD.Amp.Active_Filters.EQ.F3.Q)
            Type(amp.GainText3, "30")                                 ' beyond the slider's +-20 dB
            Assert.Equal(-10.0, BCD.Amp.Active_Filters.EQ.F3.gain)
            amp.EQ_CheckBox.Checked = False
            ' Once the band is unticked, the combined response must be flat again at the band's
            ' centre.
            Assert.Equal(0.0, dB(Arrays.Amp_EQ_response.EQ(At(1000))), 6)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Rumble_filter_from_R1_R2_C1_C2()
        Dim amp = Open_amp()
        Try
            Tick(amp.Rumble_CheckBox)
            Type(amp.R1_Textbox, "20000")
            Assert.Equal(21.0, BCD.Amp.Active_Filters.Rumble.freq)    ' 1 / (2 pi sqrt(R1 R2 C1 C2))
            Assert.Equal(0.8, BCD.Amp.Active_Filters.Rumble.Q)
            Assert.True(dB(Arrays.Amp_EQ_response.EQ(At(10))) < -6)
            Assert.Equal(0.0, dB(Arrays.Amp_EQ_response.EQ(At(1000))), 1)
            Assert.Equal(dB(Amp_EQ.Rumble_Response(At(10))), amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.Rumble).Points(At(10)).YValues(0), 9)

            Type(amp.R1_Textbox, "5")                                 ' under 10 ohm: kept out
            Assert.Equal(20000.0, BCD.Amp.Active_Filters.Rumble.R1)
            Raise(amp.C1_Textbox, "OnMouseWheel", Wheel(120))
            ' One notch up moves C1 from 0.22 to 0.33 uF; the frequency scales as 1 / sqrt(C1), so
            ' 21 x sqrt(0.22 / 0.33) is about 17.1, kept as 17.
            Assert.Equal(0.33, BCD.Amp.Active_Filters.Rumble.C1)
            Assert.Equal(17.0, BCD.Amp.Active_Filters.Rumble.freq)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Linkwitz_transform_parts_and_MFBP_boost()
        Dim amp = Open_amp()
        Try
            Tick(amp.LT_CheckBox)                                     ' F0 55, Q0 1.21, Fp 19, Qp 0.5, C2 0.1 uF
            Assert.Equal(9731, Amp_EQ.LT_R1, 0)
            Assert.Equal(4454, Amp_EQ.LT_R2, 0)
            Near(81540, Amp_EQ.LT_R3, 5)
            Assert.Equal(0.884, Amp_EQ.LT_C1 * 1000000.0, 3)
            Near(16.15, dB(Arrays.Amp_EQ_response.EQ(0)), 0.05)             ' 10 Hz: |N| 2960 / |D| 461
            Dim r1 = Amp_EQ.LT_R1
            Type(amp.LT_C2_TextBox, "0.2")
            ' The resistors scale inversely with C2, so doubling C2 halves R1.
            Near(r1 / 2, Amp_EQ.LT_R1, 0.000001)
            Type(amp.Fp_Textbox, "22")
            Near(14.1, dB(Arrays.Amp_EQ_response.EQ(0)), 0.05)              ' |D| 584

            ' The handler must be set up before typing, since the message box blocks the typing
            ' call.
            Dim message = On_message()
            ' F0 / Fp = 20 / 22, about 0.91, is below Q0 / Qp = 1.21 / 0.5 = 2.42.
            Type(amp.F0_Textbox, "20")                                ' F0 / Fp under Q0 / Qp: no parts fit
            Assert.Contains("Values not valid for Linkwitz Transform", message())

            Tick(amp.MFBP_CheckBox)
            ' Ticking the boost unticks the Linkwitz transform, so only one of the two is active.
            Assert.False(amp.LT_CheckBox.Checked Or BCD.Amp.Active_Filters.LT.Enabled)
            Assert.Equal(45.8, BCD.Amp.Active_Filters.MFBP.freq, 1)    ' C 0.47 uF, R1 12k, R2 30k, R3 2150
            ' The gain equals R2 / (2 R1) = 30000 / 24000 = 1.25; 576 doubles R2 to 60000 and so
            ' doubles it to 2.5.
            Assert.Equal(1.25, BCD.Amp.Active_Filters.MFBP.gain, 6)
            Near(20 * Math.Log10(2.25), dB(Arrays.Amp_EQ_response.EQ(At(45.8))), 0.1)   ' 1 + R2 / (2 R1) at the centre
            Assert.Equal("MFBP", amp.Amp_Chart.Series(Amp_EQ.Resp_series_index.Probe).Name)
            Type(amp.R2_MFBP_textbox, "60000")
            Assert.Equal(2.5, BCD.Amp.Active_Filters.MFBP.gain, 6)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Optimizer_writes_the_winning_filters_into_the_design()
        Dim amp = Open_amp()
        Try
            Box_model.F0 = 0                                          ' no box model run yet: refused
            Dim message = On_message()
            amp.OptimizerToolStripMenuItem.PerformClick()
            ' With F0 still 0 the optimizer is refused and the rumble parts keep their defaults.
            Assert.Contains("Please run the box model", message())
            Assert.Equal(0.22, BCD.Amp.Active_Filters.Rumble.C1)

            ' What the box model leaves for it: the level and a sealed box's response at 40 Hz, Q 0.7.
            Box_model.F0 = 90
            For i = 0 To Samples - 1
                Dim s = toComplex(0, Frequency(i) / 40)
                ' Each sample is s squared / (s squared + s / Q + 1), with s = j f / 40 and Q 0.7:
                ' a second-order high pass at 40 Hz.
                Arrays.Woofer.Modeled_Response(Box_model.Selected_Driver, i) = s * s / (s * s + s * toComplex(1 / 0.7, 0) + toComplex(1, 0))
            Next
            ' The Optimizer window is modal, so Run is set to be clicked before the menu item
            ' opens it.
            On_dialog(Function(f) TypeOf f Is Optimizer, Sub(f) CType(f, Optimizer).Run_Button.PerformClick())
            amp.OptimizerToolStripMenuItem.PerformClick()

            Dim found = BCD.Amp.Active_Filters
            Assert.NotEqual({0.22, 0.22, 0.47}, {found.Rumble.C1, found.Rumble.C2, found.MFBP.C})
            Assert.Equal(Str(found.Rumble.C1), amp.C1_Textbox.Text)
            Assert.Equal(Str(found.MFBP.C), amp.MFBP_C1_textbox.Text)
            Assert.True(amp.Rumble_CheckBox.Checked And amp.MFBP_CheckBox.Checked)
            Assert.True(found.MFBP.gain >= 1 And found.MFBP.freq >= 10 And found.MFBP.freq <= 100)
            For i = 0 To Samples - 1
                ' At every sample, the combined magnitude must equal the rumble response times the
                ' LT response.
                Assert.Equal(Mag(Amp_EQ.Rumble_Response(i) * Amp_EQ.LT_Response(i)), Mag(Arrays.Amp_EQ_response.EQ(i)), 9)
            Next
            ' The check covers the first 160 samples.
            For i = 0 To 159                                          ' no more than 3 dB above the level
                Assert.True(dB(Arrays.Woofer.Modeled_Response(0, i) * Arrays.Amp_EQ_response.EQ(i)) <= 3.000001)
            Next
            Assert.True(dB(Arrays.Woofer.Modeled_Response(0, 0) * Arrays.Amp_EQ_response.EQ(0)) < -20)   ' 10 Hz down 20 dB
        Finally
            ' F0 is set back to 0 even on failure, so later tests again see no box model run.
            Box_model.F0 = 0
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Save_chart_as_JPEG_print_page_and_help()
        Dim amp = Open_amp()
        ' A fresh GUID in its "N" form keeps runs from overwriting each other's file.
        Dim jpg = Path.Combine(Path.GetTempPath(), "amp_" & Guid.NewGuid().ToString("N") & ".jpg")
        Try
            ' The reply is set up before the click, since the save dialog is modal and blocks
            ' PerformClick.
            Answer_file_dialog(jpg)
            amp.Save_as_JPEG_MenuItem.PerformClick()
            ' Image.FromFile keeps the file locked until it is disposed, so Using releases it
            ' before File.Delete.
            Using saved As Image = Image.FromFile(jpg)
                Assert.Equal(amp.Amp_Chart.Size, saved.Size)
                Assert.True(saved.RawFormat.Equals(Imaging.ImageFormat.Jpeg))
            End Using

            amp.Location = Point.Empty                                 ' the whole window on the screen it copies
            Dim pages As New Printing.PreviewPrintController
            amp.PrintDocument1.PrintController = pages                 ' the page is kept instead of sent to the printer
            amp.Print_MenuItem.PerformClick()
            ' Exactly one page must be produced.
            Assert.Single(pages.GetPreviewPageInfo())

            amp.UserManualAmpEQToolStripMenuItem.PerformClick()
            Assert.True(Application.OpenForms.OfType(Of Web_browser)().Single().Visible)
        Finally
            Close_all()
            ' The file is deleted after the windows close, so nothing still holds it.
            File.Delete(jpg)
        End Try
    End Sub

End Class
