Imports System.Reflection
Imports PSD_Lite.ComplexMath
''' <summary>
''' Specify Drivers (Select_drivers) and the windows it opens, run from the program's start on FRD
''' and ZMA files written here: a woofer (2nd order 40 Hz high-pass, 3 kHz low-pass, 88 dB) with a
''' malformed line and an empty phase field, and a tweeter.
''' </summary>
Public Class SelectDriversTests

    ''' <summary>
    ''' Temporary folder shared by every test. The FRD and ZMA files written there are reused from
    ''' one run to the next.
    ''' </summary>
    Shared ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "psd_sel_tests")

    ''' <summary>Woofer response in the program's phase convention (a lead is positive).</summary>
    Shared Function Woofer(f As Double) As Complex
        ' The s-term coefficient 1/0.7 gives each second-order section a Q of 0.7, and one is the
        ' constant term of both denominators.
        Dim one = toComplex(1, 0), q = toComplex(1 / 0.7, 0)
        ' s is normalised to the 40 Hz high-pass corner and s2 to the 3 kHz low-pass corner. Both
        ' are purely imaginary, so the phase follows the lead-positive convention.
        Dim s = toComplex(0, f / 40), s2 = toComplex(0, f / 3000)
        ' High-pass s²/(s²+s/Q+1) times low-pass 1/(s2²+s2/Q+1). At 40 Hz, s = j and s² = -1, so
        ' the high-pass part is -1/(j/0.7) = j0.7. That is about -3.1 dB with a lead of about 90°.
        Return s * s / (s * s + q * s + one) * (one / (s2 * s2 + q * s2 + one))
    End Function

    Shared Sub Write_files()
        ' Once per run: the program keeps the streams of opened files open.
        If IO.File.Exists(IO.Path.Combine(Dir, "tweeter.zma")) Then Exit Sub
        IO.Directory.CreateDirectory(Dir)
        Dim frd As New Text.StringBuilder("* Woofer, Freq(Hz) SPL(dB) Phase(deg)" & vbLf)
        Dim zma As New Text.StringBuilder("' Tweeter impedance" & vbLf)
        For i = 0 To 300
            ' Frequencies are log-spaced from 10 Hz (i = 0) to 10 × 2000 = 20 kHz (i = 300). Point
            ' 150 is about 447 Hz and point 200 about 1587 Hz.
            Dim f = 10 * 10 ^ (i * Math.Log10(2000) / 300), h = Woofer(f)
            ' The invariant culture keeps the decimal point the same on any locale. The level is
            ' 88 dB plus the response in dB, and the phase is in degrees.
            Dim line = String.Format(Globalization.CultureInfo.InvariantCulture, "{0:F2}" & vbTab & "{1:F3}" & vbTab & "{2:F2}", f, 88 + 20 * Math.Log10(Mag(h)), complex_to_vector_phase(h))
            ' Point 150 becomes a malformed line whose level field is not a number.
            If i = 150 Then line = String.Format(Globalization.CultureInfo.InvariantCulture, "{0:F2}  xx  -4.95", f)
            ' Point 200 is cut just after its last tab, which leaves the phase field empty.
            If i = 200 Then line = line.Substring(0, line.LastIndexOf(vbTab) + 1)
            frd.Append(line & vbLf)
            Dim s = toComplex(0, f / 800)
            ' The impedance is 5.2 Ω plus a resonance at 800 Hz with Q 3. At 800 Hz, s = j and the
            ' denominator is j/3, so |z| = 5.2 + 5.78 × 3 ≈ 22.5 Ω. Near 10 Hz the added term is
            ' only about j0.07 Ω, so |z| ≈ 5.2 Ω.
            Dim z = toComplex(5.2, 0) + toComplex(5.2 / 0.9, 0) * s / (s * s + s / toComplex(3, 0) + toComplex(1, 0))
            ' The ZMA lines are space-separated, unlike the tab-separated FRD lines.
            zma.Append(String.Format(Globalization.CultureInfo.InvariantCulture, "{0:F2} {1:F3} {2:F2}", f, Mag(z), complex_to_vector_phase(z)) & vbLf)
        Next
        IO.File.WriteAllText(IO.Path.Combine(Dir, "woofer.frd"), frd.ToString())
        ' Written after the woofer file, which is what the existence check at the top relies on.
        IO.File.WriteAllText(IO.Path.Combine(Dir, "tweeter.zma"), zma.ToString())
    End Sub

    ''' <summary>
    ''' Returns the first visible open form of type T, or Nothing when none is shown.
    ''' </summary>
    Shared Function Find(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T AndAlso f.Visible Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ''' <summary>Runs act on the next shown modal dialog whose type name contains key.</summary>
    Shared Sub Answer(key As String, act As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread, so its ticks still arrive while a modal
        ' dialog runs its own message loop. That is why it must be started before the click that
        ' opens the dialog.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' The key is matched against the full type name, so any part of
                                   ' the name selects the form.
                                   If f.GetType().FullName.Contains(key) AndAlso f.Visible Then
                                       ' Stopped before act runs, because act may open further
                                       ' dialogs whose message loops would otherwise let this
                                       ' timer call act again.
                                       t.Stop()
                                       act(f)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers Mono's file dialog: the file name box gets the name, then Open/Save.</summary>
    Shared Sub Answer_file(name As String)
        ' Puts the name inside the test folder and hands the full path to the shared file-dialog
        ' answerer.
        Answer_file_dialog(IO.Path.Combine(Dir, name))
    End Sub

    ''' <summary>Starts the program, opens Specify Drivers with Main's button and runs steps.</summary>
    Shared Sub From_start(steps As Action(Of Select_drivers))
        Write_files()
        Dim failure As Exception = Nothing
        ' The button can only be clicked once Application.Run is pumping messages, so the steps
        ' start from a timer tick 500 ms later.
        Dim starter As New Timer With {.Interval = 500}
        AddHandler starter.Tick, Sub()
                                     starter.Stop()
                                     Try
                                         Global.PSD_Lite.My.MyProject.Forms.Main.Specify_Drivers_Button.PerformClick()
                                         Dim window = Find(Of Select_drivers)()
                                         steps(window)
                                         window.Close()
                                     Catch ex As Exception
                                         ' An exception thrown inside a tick would escape into the
                                         ' message loop, so it is kept and rethrown after Run
                                         ' returns.
                                         failure = ex
                                     End Try
                                     ' Main is closed on both success and failure, so Run can
                                     ' return and any failure can be reported.
                                     Global.PSD_Lite.My.MyProject.Forms.Main.Close()
                                 End Sub
        starter.Start()
        ' Setting the default instance to Nothing makes My.Forms create a fresh Main for each
        ' test.
        Global.PSD_Lite.My.MyProject.Forms.Main = Nothing
        ' Clears the program's shared flag, so an earlier test cannot carry its state into this
        ' one.
        Sel_Drivers_window_open_flag = False
        ' Blocks until the program ends; all the steps run inside this call.
        Global.PSD_Lite.My.MyProject.Application.Run(New String() {})
        If failure IsNot Nothing Then Throw New Exception("in the program", failure)
    End Sub

    Shared Sub Select_tab(sd As Select_drivers, index As Integer)
        ' Focus first, because the program's handlers act only on edits to a focused control.
        sd.Select_Drivers_Tab_Control.Focus()
        sd.Select_Drivers_Tab_Control.SelectedIndex = index
    End Sub

    <Fact>
    Public Sub Open_FRD_fills_the_driver_and_its_chart_and_double_click_reloads()
        From_start(Sub(sd)
                       ' Registered before the click, so the answer waits for the modal file
                       ' dialog the menu item opens.
                       Answer_file("woofer.frd")
                       sd.OpenFRDTXTToolStripMenuItem.PerformClick()
                       Assert.Equal(IO.Path.Combine(Dir, "woofer.frd"), BCD.Spkr.driver1.FRD_file)
                       ' 45.7 Hz (point 100) lies in the pass band just above 40 Hz.
                       Assert.InRange(driver_data(0, 0, 100), 85.5, 86.5)
                       ' At 45.7 Hz the high-pass phase is about 180° - 100.6° ≈ 79°, and the 3
                       ' kHz low-pass takes away about 1°.
                       Assert.InRange(driver_data(0, 1, 100), 75, 80)
                       ' The chart holds the program's 500-point grid, not the 301 lines of the
                       ' file.
                       Assert.Equal(500, sd.Driver1_Chart.Series(0).Points.Count)
                       Assert.Equal(driver_data(0, 0, 100), sd.Driver1_Chart.Series(0).Points(100).YValues(0))
                       ' Zeroing the level makes the reload by double-click observable.
                       driver_data(0, 0, 100) = 0
                       ' OnDoubleClick is protected, so reflection raises the text box's
                       ' DoubleClick as the user's double-click would.
                       GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sd.Meas_File_textbox_tab1, {EventArgs.Empty})
                       Assert.InRange(driver_data(0, 0, 100), 85.5, 86.5)
                   End Sub)
    End Sub

    <Fact>
    Public Sub View_shows_the_impedance_of_the_selected_driver()
        From_start(Sub(sd)
                       ' Index 2 is the third driver, which matches impedance_data's first index
                       ' and the tab-3 button.
                       Select_tab(sd, 2)
                       Answer_file("tweeter.zma")
                       sd.File_Open_ZMA_Menuitem.PerformClick()
                       Assert.InRange(impedance_data(2, 0, 0), 5.19, 5.21)
                       sd.View_Imp_button_tab3.PerformClick()
                       Dim view = Find(Of ZMA_view)()
                       ' The viewer opens on the tab of the driver whose button was pressed.
                       Assert.Equal(2, view.ZMA_TabControl.SelectedIndex)
                       ' Magnitude (second index 0) and phase (second index 1) appear unchanged as
                       ' series 0 and 1.
                       Assert.Equal(impedance_data(2, 0, 250), view.ZMA3_Chart.Series(0).Points(250).YValues(0))
                       Assert.Equal(impedance_data(2, 1, 250), view.ZMA3_Chart.Series(1).Points(250).YValues(0))
                       view.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Sd_unit_button_steps_from_cm2_and_typed_values_are_stored_in_cm2()
        From_start(Sub(sd)
                       Select_tab(sd, 0)
                       BCD.Spkr.driver1.TS_Parameters.Sd = 100
                       sd.Sd_units_Button_tab1.PerformClick()
                       Assert.Equal("In^2", sd.Sd_units_Button_tab1.Text)
                       ' 100 cm² / 6.452 ≈ 15.5 in².
                       Assert.Equal(15.5, Val(sd.Sd_TextBox_tab1.Text))
                       sd.Sd_TextBox_tab1.Focus()
                       sd.Sd_TextBox_tab1.Text = "20"
                       ' The typed 20 in² is stored as 20 × 6.452 = 129.04 cm² and compared to six
                       ' decimals.
                       Assert.Equal(20 * 6.452, BCD.Spkr.driver1.TS_Parameters.Sd, 6)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Qts_and_DCR_dialogs_write_back_into_the_driver()
        From_start(Sub(sd)
                       Select_tab(sd, 0)
                       BCD.Spkr.driver1.TS_Parameters.Re = 5.8
                       BCD.Spkr.driver1.TS_Parameters.Rs = 0
                       Answer("Qts_calc", Sub(f)
                                              Dim q = CType(f, Qts_calc)
                                              q.Qes.Text = "0.5" : q.Qms.Text = "5"
                                              q.Button1.PerformClick()
                                          End Sub)
                       ' Qts = Qes·Qms/(Qes+Qms) = 2.5/5.5 ≈ 0.4545, stored rounded as 0.455.
                       sd.Qts_edit_Button_tab1.PerformClick()
                       Assert.Equal(0.455, BCD.Spkr.driver1.TS_Parameters.Qts)
                       Assert.Equal(5.0, BCD.Spkr.driver1.TS_Parameters.Qms)
                       Dim shown As String = Nothing, total As String = Nothing
                       Answer("DCR_calc", Sub(f)
                                              Dim d = CType(f, DCR_calc)
                                              shown = d.Driver_res.Text
                                              d.Series_res.Text = "0.4"
                                              total = d.Total_DCR.Text
                                              d.Button1.PerformClick()
                                          End Sub)
                       sd.Re_edit_Button_tab1.PerformClick()
                       ' The dialog shows the driver's Re, and its total adds the typed series
                       ' resistance: 5.8 + 0.4 = 6.2.
                       Assert.Equal(5.8, Val(shown))
                       Assert.Equal(6.2, Val(total))
                       Assert.Equal(0.4, BCD.Spkr.driver1.TS_Parameters.Rs)
                       ' The woofer box's recalculation reads Rs back from the same dialog
                       Global.PSD_Lite.My.MyProject.Forms.Derived.Calc_derived()
                       Assert.Equal(0.4, BCD.Spkr.driver1.TS_Parameters.Rs)
                       ' Tab 2 keeps what the calculator stored, whichever box was typed last.
                       Select_tab(sd, 1)
                       Answer("Qts_calc", Sub(f)
                                              Dim q = CType(f, Qts_calc)
                                              ' Qes is emptied and retyped after Qms, so both
                                              ' values must survive the edit order.
                                              q.Qes.Text = "" : q.Qms.Text = "6" : q.Qes.Text = "0.5"
                                              q.Button1.PerformClick()
                                          End Sub)
                       sd.Qts_edit_Button_tab2.PerformClick()
                       Assert.Equal(0.5, BCD.Spkr.driver2.TS_Parameters.Qes)
                       Assert.Equal(6.0, BCD.Spkr.driver2.TS_Parameters.Qms)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Open_from_URL_loads_a_downloaded_ZMA()
        From_start(Sub(sd)
                       Select_tab(sd, 1)
                       ' Zeroing the first point shows whether the load really happened.
                       impedance_data(1, 0, 0) = 0
                       Answer("Open_from_Web", Sub(f)
                                                   Dim w = CType(f, Open_from_Web)
                                                   ' A file URI of the local ZMA lets the download path
                                                   ' run without a network.
                                                   w.ZMA_URL_TextBox.Text = New Uri(IO.Path.Combine(Dir, "tweeter.zma")).AbsoluteUri
                                                   w.ZMA_URL_button.PerformClick()
                                               End Sub)
                       sd.Open_from_URL_menuitem.PerformClick()
                       Assert.InRange(impedance_data(1, 0, 0), 5.19, 5.21)
                       ' An empty address shows the error and leaves the dialog open.
                       Answer("Open_from_Web", Sub(f)
                                                   ' Registered inside the handler, so it waits for the
                                                   ' message box raised by the empty address.
                                                   Answer("MessageBox", Sub(m) m.Close())
                                                   CType(f, Open_from_Web).ZMA_URL_TextBox.Text = ""
                                                   CType(f, Open_from_Web).ZMA_URL_button.PerformClick()
                                                   ' The dialog stays open after the error, so it is
                                                   ' closed here to end the modal call.
                                                   f.Close()
                                               End Sub)
                       sd.Open_from_URL_menuitem.PerformClick()
                       ' Closed without Get, the dialog loads nothing
                       Answer("Open_from_Web", Sub(f) f.Close())
                       sd.Open_from_URL_menuitem.PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub FourierTransform_inverse_undoes_forward_and_forward_is_the_DFT()
        Dim editor As New Response_Editor
        ' Uses the program's own transform size, so the round trip covers the length it really
        ' uses.
        Dim n = Main.Min_Phase_FFT_size
        Dim x(n - 1), y(n - 1), z(n - 1) As Complex
        ' A fixed seed makes the random test signal the same on every run.
        Dim r As New Random(5)
        For i = 0 To n - 1 : x(i) = toComplex(r.NextDouble(), r.NextDouble() - 0.5) : Next
        editor.FourierTransform(n, x, y, True)
        editor.FourierTransform(n, y, z, False)
        ' Every 997th sample is checked. The 1e-9 tolerance shows that the inverse applies the 1/n
        ' scaling.
        For i = 0 To n - 1 Step 997
            Assert.True(Mag(z(i) - x(i)) < 0.000000001)
        Next
        Dim bin3 = toComplex(0, 0)
        ' A direct 16-point DFT of bin 3 with a negative exponent and no scaling.
        For m = 0 To 15 : bin3 += x(m) * ComplexMath.Exp(toComplex(0, -2 * Math.PI * 3 * m / 16)) : Next
        editor.FourierTransform(16, x, y, True)
        ' A match fixes the forward sign as e^(-2πikm/N), with the forward transform left
        ' unscaled.
        Assert.True(Mag(y(3) - bin3) < 0.000000001)
    End Sub

    <Fact>
    Public Sub Response_Editor_extracts_minimum_phase_saves_it_and_accepts_it()
        From_start(Sub(sd)
                       Answer_file("woofer.frd")
                       sd.OpenFRDTXTToolStripMenuItem.PerformClick()
                       Dim was As Boolean = Response_Editor.Plot_Exp
                       Answer("Response_Editor", Sub(f)
                                                     Dim re = CType(f, Response_Editor)
                                                     Answer("Cepstrum_dialogue", Sub(c)
                                                                                     ' The checkbox is flipped from its current value, so
                                                                                     ' the result can be checked whatever state earlier
                                                                                     ' runs left.
                                                                                     CType(c, Cepstrum_dialogue).Plot_Exp_CheckBox.Checked = Not was
                                                                                     CType(c, Cepstrum_dialogue).OK_Button.PerformClick()
                                                                                 End Sub)
                                                     re.CepstrumRangeToolStripMenuItem.PerformClick()
                                                     re.Extract_Phase_Button.PerformClick()
                                                     ' Deleted first, so the lines read back below can
                                                     ' only come from this run's save.
                                                     IO.File.Delete(IO.Path.Combine(Dir, "woofer_min.frd"))
                                                     Answer_file("woofer_min.frd")
                                                     re.SaveAsNewDriverToolStripMenuItem.PerformClick()
                                                     re.Accept_Changes_Button.PerformClick()
                                                     re.Done_Button.PerformClick()
                                                 End Sub)
                       sd.ResponseEditor_MenuItem.PerformClick()
                       ' Plot_Exp is shared, so the dialog's choice outlives the editor window.
                       Assert.Equal(Not was, Response_Editor.Plot_Exp)
                       Assert.True(Select_drivers.Accept_RE_changes)
                       ' The phase now follows from the level alone: within 20 % of the woofer's
                       ' own (minimum) phase from 25 Hz to 2 kHz, level kept within 1 dB.
                       For Each i In {50, 100, 200, 300, 350}
                           Dim exact = complex_to_vector_phase(Woofer(Frequency(i)))
                           ' The tolerance is 20 % of the exact phase plus 3°. For an exact 78°
                           ' that means 59.4° to 96.6°.
                           Assert.InRange(driver_data(0, 1, i), exact - Math.Abs(exact) * 0.2 - 3, exact + Math.Abs(exact) * 0.2 + 3)
                           ' The level may drop at most 1 dB below the exact response and may rise
                           ' at most 0.5 dB above the 88 dB pass band.
                           Assert.InRange(driver_data(0, 0, i), 88 + 20 * Math.Log10(Mag(Woofer(Frequency(i)))) - 1, 88.5)
                       Next
                       Dim saved = IO.File.ReadAllLines(IO.Path.Combine(Dir, "woofer_min.frd"))
                       ' The saved file has exactly one line per grid point, with no header line.
                       Assert.Equal(500, saved.Length)
                       ' The third space-separated field is the phase. Both values are compared to
                       ' one decimal.
                       Assert.Equal(Math.Round(driver_data(0, 1, 300), 2), Val(saved(300).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(2)), 1)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Response_Editor_cancel_keeps_the_driver()
        From_start(Sub(sd)
                       Answer_file("woofer.frd")
                       sd.OpenFRDTXTToolStripMenuItem.PerformClick()
                       Dim before = driver_data(0, 0, 300), shifted As Double
                       Answer("Response_Editor", Sub(f)
                                                     Dim re = CType(f, Response_Editor)
                                                     re.Offset_Fast_up_Button.Focus()
                                                     ' The focused fast-up button raises the editor's
                                                     ' working level by 5 dB.
                                                     re.Offset_Fast_up_Button.PerformClick()
                                                     ' FRD_Ampl_local is the editor's working copy, read
                                                     ' before cancelling.
                                                     shifted = Response_Editor.FRD_Ampl_local(300)
                                                     re.Cancel_Button.Focus()
                                                     re.Cancel_Button.PerformClick()
                                                     re.Done_Button.PerformClick()
                                                 End Sub)
                       sd.ResponseEditor_MenuItem.PerformClick()
                       Assert.Equal(before + 5, shifted, 6)
                       Assert.False(Select_drivers.Accept_RE_changes)
                       ' After Cancel and Done the driver's level is exactly what it was before
                       ' editing.
                       Assert.Equal(before, driver_data(0, 0, 300))
                   End Sub)
    End Sub

End Class
