Imports System.Reflection
Imports PSD_Lite.Box_model

''' <summary>
''' The Design Woofer Box window (Box_model), opened from Main's button as the user opens it. Text
''' is typed into a focused box, as the handlers only take focused edits; modal dialogs are worked
''' by a timer that runs inside their message loop.
''' </summary>
Public Class BoxModelTests

    Private Shared ReadOnly Forms As Global.PSD_Lite.My.MyProject.MyForms = Global.PSD_Lite.My.MyProject.Forms

    ''' <summary>
    ''' Opens the window through Main's button, as the user would. DoEvents then lets the queued
    ''' load and paint messages run before a test reads any control. The window returned is the
    ''' My.Forms default instance, the same one the other windows update.
    ''' </summary>
    Private Shared Function Open_box() As Box_model
        BCD.Project.Units_default = "D"                 ' volumes in litres, as the tests type them
        Forms.Main.Show()
        Forms.Main.Design_Woofer_Box_Button.PerformClick()
        Application.DoEvents()
        Return Forms.Box_model
    End Function

    ''' <summary>
    ''' Main's flag is checked before the lookup because First throws InvalidOperationException when
    ''' no Compare_Window is open.
    ''' </summary>
    Private Shared Sub Close_all()
        If Main.Compare_window_open_flag Then Application.OpenForms.OfType(Of Compare_Window)().First().Close()
        WindowActions.Close_all()
    End Sub

    ''' <summary>
    ''' Focus comes first because the handlers only act on focused edits. Radio buttons are clicked,
    ''' and any other ButtonBase is cast to CheckBox and ticked, so passing a plain Button throws
    ''' InvalidCastException. Setting Checked to True on a box that is already ticked raises no
    ''' CheckedChanged, which is why tests untick a box before picking it again.
    ''' </summary>
    Private Shared Sub Pick(ByVal button As ButtonBase)
        button.Focus()
        If TypeOf button Is RadioButton Then CType(button, RadioButton).PerformClick() Else CType(button, CheckBox).Checked = True
        Application.DoEvents()
    End Sub

    ' Runs act on the modal dialog of type T once it is shown, then closes it.
    Private Shared Sub On_dialog(Of T As Form)(ByVal act As Action(Of T))
        ' The act must be registered before the click that shows the dialog, because the dialog's
        ' modal loop blocks the test thread until it closes.
        WindowActions.On_dialog(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    ' Runs act where the decimal mark is a comma.
    Private Shared Sub With_comma_decimals(ByVal act As Action)
        ' The caller's culture is restored in Finally even when act throws, so a failed assertion
        ' does not leave later tests parsing with de-DE, where the decimal mark is a comma. Only
        ' the current thread's culture changes.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Private Shared Sub Mouse(ByVal target As Control, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        ' The MethodInfo is taken from Control, and Invoke still dispatches virtually, so any
        ' override on the target runs along with its MouseMove handlers. Button None acts as a
        ' hover and Left as a drag, with a click count of 0.
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New MouseEventArgs(button, 0, x, y, 0)})
    End Sub

    <Fact>
    Public Sub Window_opens_as_the_instance_the_other_windows_update()
        ' Checks the layout right after opening: the tab count, the box type pages in order, the
        ' number of series on each chart, and an F3 label already filled by the first calculation.
        Dim box = Open_box()
        Try
            Assert.True(box.Visible)
            Assert.True(Woofer_box_window_open_flag)
            Assert.Equal(3, box.Woofer_Tab_Control.TabCount)   ' 3-way start: Woofer, Mid1, What-if
            Assert.Equal({"Sealed", "Vented", "PR"}, box.Box_type_TabControl.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
            Assert.Equal({3, 5, 2, 2}, {box.Woofer_SPL_Chart.Series.Count, box.Excursion_Chart.Series.Count, box.Woofer_Impedance_Chart.Series.Count, box.Power_Chart.Series.Count})
            Assert.StartsWith("F3 =", box.F3_Label.Text)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Sealed_volume_typed_calculated_from_baffle_and_empty()
        Dim box = Open_box()
        Try
            box.Box_type_TabControl.SelectedIndex = 0
            Type(box.Sealed_Vol_TextBox, "40")
            Assert.Equal(40.0, BCD.Spkr.driver1.Enclosure.Volume_sealed, 3)
            ' F3 is read back from the shared module field after each typed volume, so every
            ' comparison uses the latest recalculation.
            Dim f3_big = F3
            Type(box.Sealed_Vol_TextBox, "10")
            Assert.True(F3 > f3_big, "a smaller sealed box raises F3")
            ' Str puts a leading space before a positive number, so an F3 of 35 shows as "F3 =
            ' 35", with two spaces.
            Assert.Equal("F3 = " & Str(Math.Round(F3)), box.F3_Label.Text)
            Assert.Equal(Total_SPL(0, 100), box.Woofer_SPL_Chart.Series(0).Points(100).YValues(0), 6)
            Assert.False(box.Woofer_SPL_Chart.Series(2).Enabled)        ' no vent curve on a sealed box

            Pick(box.Sealed_Calc_Vol_button)
            ' Calc_Sealed_vol is compared to zero decimals, so the stored volume need only match
            ' it to the nearest whole litre.
            Assert.Equal(Calc_Sealed_vol, BCD.Spkr.driver1.Enclosure.Volume_sealed, 0)
            ' Net_volume is normally written by the baffle window; setting it here lets the Baffle
            ' button copy a known 22 L.
            BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume = 22
            Pick(box.Sealed_Baffle_Vol_button)
            Assert.Equal(22.0, BCD.Spkr.driver1.Enclosure.Volume_sealed, 3)

            ' Empty text stores a zero volume, and the next line restores 40 before any later step
            ' reads the levels.
            Type(box.Sealed_Vol_TextBox, "")
            Assert.Equal(0.0, BCD.Spkr.driver1.Enclosure.Volume_sealed)
            Type(box.Sealed_Vol_TextBox, "40")                                  ' a zero box gives NaN levels
            ' The what-if box takes the baffle's net volume too, not the woofer's box.
            box.Woofer_Tab_Control.SelectedTab = box.What_if_Box_Tab
            BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume = 30
            ' Unticking first makes the next Pick a real change, so the handler runs again for the
            ' what-if tab and reads the new net volume of 30.
            box.Sealed_Baffle_Vol_button.Checked = False
            Pick(box.Sealed_Baffle_Vol_button)
            Assert.Equal(30.0, BCD.Cabinet.Box.Volume_sealed, 3)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Vented_fb_vents_and_length()
        Dim box = Open_box()
        Try
            box.Box_type_TabControl.SelectedIndex = 1
            Assert.Equal("vented", BCD.Spkr.driver1.Enclosure.Box_Type)
            Type(box.Vented_Fb_TextBox, "35")
            Assert.Equal(35.0, BCD.Spkr.driver1.Enclosure.Target_Fb)
            ' Where the decimal mark is a comma, the calculated Fb keeps its decimal.
            With_comma_decimals(Sub() Pick(box.Vented_Calc_Fb_button))
            Assert.Equal(Math.Round(Calc_Vented_Fb, 1), BCD.Spkr.driver1.Enclosure.Target_Fb, 3)
            Type(box.Qty_Vents_TextBox, "2")
            ' The length at two vents is kept so the narrower diameter below can be compared
            ' against it. For a fixed Fb, a vent with less area needs less length.
            Dim lv_two = BCD.Spkr.driver1.Enclosure.Vent.Lv
            Type(box.Qty_Vents_TextBox, "0")                           ' refused: stays 2, shown in the error colour
            Assert.Equal(2, BCD.Spkr.driver1.Enclosure.Vent.Nv)
            Type(box.Diameter_Vents_TextBox, "2")
            Assert.True(BCD.Spkr.driver1.Enclosure.Vent.Lv < lv_two, "a narrower vent is shorter")
            Assert.True(box.Woofer_SPL_Chart.Series(2).Enabled And box.Excursion_Chart.Series(4).Enabled)
            Assert.StartsWith("Peak Vent Vel =", box.Peak_Vent_Velocity_Label.Text)

            ' In this mode the length box becomes editable and Fb is derived from the typed length
            ' instead.
            Pick(box.Vented_Calc_Len_button)                            ' length drives Fb
            Assert.False(box.Calc_Vent_Len_TextBox.ReadOnly)
            Type(box.Calc_Vent_Len_TextBox, "20")
            Assert.True(BCD.Spkr.driver1.Enclosure.Target_Fb < 35, "a longer vent lowers Fb")
            Dim fb_20_inches = BCD.Spkr.driver1.Enclosure.Target_Fb
            ' Two clicks move the units from inches to metres to centimetres. The value 50.8 cm
            ' equals 20 × 2.54, so Lv is stored as 20 inches and Fb must match the 20 inch result.
            box.Len_Vents_Units_Button.PerformClick()                   ' inches -> m -> cm
            box.Len_Vents_Units_Button.PerformClick()
            Type(box.Calc_Vent_Len_TextBox, "50.8")
            Assert.Equal(20.0, BCD.Spkr.driver1.Enclosure.Vent.Lv, 3)
            Assert.Equal(fb_20_inches, BCD.Spkr.driver1.Enclosure.Target_Fb, 3)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub PR_count_mass_and_spec()
        Dim box = Open_box()
        Try
            box.Box_type_TabControl.SelectedIndex = 2
            Type(box.PR_Qty_TextBox, "2")
            Assert.Equal(2, BCD.Spkr.driver1.Enclosure.PR.Np)
            Type(box.PR_AddedMass_TextBox, "50")
            Assert.Equal(50.0, BCD.Spkr.driver1.Enclosure.PR.Mass_added)
            Pick(box.PR_Calc_Mass_checkbox)
            ' Ticking Calculated replaces the typed 50 g with Mass_to_add rounded to one decimal.
            Assert.Equal(Math.Round(Mass_to_add, 1), BCD.Spkr.driver1.Enclosure.PR.Mass_added, 3)
            Assert.True(box.Excursion_Chart.Series(2).Enabled)
            Assert.Equal("Peak PR Exc = " & Str(Math.Round(Peak_PR_excursion, 1)), box.Peak_PR_Excursion_Label.Text)

            ' The dialog object is captured so the next assertions can check it is the My.Forms
            ' default instance, and DialogResult is read before Close.
            Dim shown As PR_spec = Nothing
            Dim done_result As DialogResult
            On_dialog(Of PR_spec)(Sub(d)
                                      shown = d
                                      Type(d.Fs_TextBox, "20")
                                      d.PR_close_button.PerformClick()
                                      done_result = d.DialogResult
                                      d.Close()
                                  End Sub)
            box.Spec_PR_Button.PerformClick()
            Assert.Same(Forms.PR_spec, shown)                               ' the one PR_dataview updates
            Assert.Equal(20.0, BCD.Spkr.driver1.Enclosure.PR.Fs)
            Assert.NotEqual(DialogResult.None, done_result)                 ' Done ends the dialog

            ' A PR picked from the database without Cms gets it in mm/N, as the mass calculation reads it
            Using view As New PR_dataview
                view.Show()
                view.PR_dataDataSet.Passive_Radiators.Rows.Add("No Cms", "Test maker", "P-12", 19.5, 80.0, 480.0, DBNull.Value, DBNull.Value, 6.0, 120.0, 14.0)
                view.Passive_RadiatorsDataGridView.CurrentCell = view.Passive_RadiatorsDataGridView.Rows(0).Cells(0)
                view.Use_PR_Button.PerformClick()
            End Using
            ' The expected value reads the 19.5 column as Fs in Hz and the 120 column as mass in
            ' grams. So Cms = 1e6 / ((2π·19.5)² · 120) ≈ 1e6 / (15012 · 120) ≈ 0.555 mm/N.
            Assert.Equal(1000000 / ((2 * Math.PI * 19.5) ^ 2 * 120), BCD.Spkr.driver1.Enclosure.PR.Cms, 6)
            Assert.InRange(BCD.Spkr.driver1.Enclosure.PR.Mass_added, 0, 1000)
            ' Ticked after the pick, Calculated mass is the picked radiator's, as a retyped Fb gives it.
            box.PR_Calc_Mass_checkbox.Checked = False
            Pick(box.PR_Calc_Mass_checkbox)
            Dim ticked = BCD.Spkr.driver1.Enclosure.PR.Mass_added
            ' Calc_derived recomputes Mass_to_add from the current design, and the value captured
            ' at the tick must match it.
            Forms.Derived.Calc_derived()
            Assert.Equal(Math.Round(Mass_to_add, 1), ticked, 3)
            ' Where the decimal mark is a comma, the calculated Fb and mass keep their decimals.
            With_comma_decimals(Sub()
                                    ' Inside de-DE, both the Fb button and the mass tick must keep
                                    ' one decimal place.
                                    Pick(box.PR_Calc_Fb_button)
                                    Assert.Equal(Math.Round(Calc_Vented_Fb, 1), BCD.Spkr.driver1.Enclosure.Target_Fb, 3)
                                    box.PR_Calc_Mass_checkbox.Checked = False
                                    Pick(box.PR_Calc_Mass_checkbox)
                                    Assert.Equal(Math.Round(Mass_to_add, 1), BCD.Spkr.driver1.Enclosure.PR.Mass_added, 3)
                                End Sub)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Qb_edit_sets_the_box_losses()
        Dim box = Open_box()
        Try
            box.Box_type_TabControl.SelectedIndex = 0
            On_dialog(Of Qb_edit)(Sub(d)
                                      ' Setting Value from code raises no Scroll event, so
                                      ' OnScroll is invoked through reflection to run the handler
                                      ' as a drag would.
                                      d.Ql_TrackBar.Value = 10
                                      GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.Ql_TrackBar, {EventArgs.Empty})
                                  End Sub)
            box.Qb_edit_Button.PerformClick()
            Assert.Equal(10.0, BCD.Spkr.driver1.Enclosure.Ql)
            ' The losses combine as parallel Q values, Qb = 1/(1/Ql + 1/Qa). If Qa were 100, Qb =
            ' 1/(0.1 + 0.01) ≈ 9.09, which rounds to 9 and is shown by Str as " 9".
            Assert.Equal(Str(Math.Round(1 / (1 / 10 + 1 / BCD.Spkr.driver1.Enclosure.Qa))), box.Sealed_QB_TextBox.Text)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Configuration_menu_sets_each_wiring()
        Dim box = Open_box()
        Try
            ' The ReX factor for each configuration is indexed by the enum value that menu item i
            ' sets. Re is scaled by that factor: for example, the third entry doubles it.
            Dim rex = {1, 0.5, 2, 0.333, 3, 1, 0.5, 2}
            For i = 0 To 7
                ' The image is cleared before each click, so NotNull proves every menu item sets
                ' its own picture.
                box.Config_image.Image = Nothing
                box.Configuration_MenuItem.DropDownItems(i).PerformClick()
                Assert.Equal(CType(i, Driver_config_enum), BCD.Spkr.driver1.TS_Parameters.Driver_Config)
                Assert.Equal(rex(i), BCD.Spkr.driver1.TS_Parameters.Config.ReX)
                Assert.Equal(BCD.Spkr.driver1.TS_Parameters.Re * rex(i), Derived.Re, 6)
                Assert.NotNull(box.Config_image.Image)
            Next
            ' Clicking the picture after the last configuration, index 7, steps back to the first
            ' one.
            GetType(Box_model).GetMethod("Config_image_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {box.Config_image, EventArgs.Empty})
            Assert.Equal(Driver_config_enum.Single_driver, BCD.Spkr.driver1.TS_Parameters.Driver_Config)   ' wraps round
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Woofer_and_mid_tabs_show_the_drivers_and_edit_the_splice()
        Dim box = Open_box()
        Try
            Assert.Equal("Fs: " & Str(BCD.Spkr.driver1.TS_Parameters.Fs), box.Woofer_Fs_label.Text)
            Assert.Equal(BCD.Spkr.driver2.driver_name, box.Mid1_name_label.Text)
            Type(box.Woofer_splice_freq_textbox, "200")
            Assert.Equal(200.0, CDbl(BCD.Spkr.driver1.TS_Parameters.Splice_Freq))
            Type(box.Woofer_splice_freq_textbox, "5")                           ' below 11 Hz: refused
            Assert.Equal(200.0, CDbl(BCD.Spkr.driver1.TS_Parameters.Splice_Freq))

            ' Drag the splice box to the right, then drag left of it to set the offset.
            Dim x = box.Splice_freq_index
            Mouse(box.Woofer_Splicebox, MouseButtons.None, x, 50)
            Mouse(box.Woofer_Splicebox, MouseButtons.Left, x + 40, 50)
            Assert.Equal(Math.Round(Frequency(CInt(Math.Round((x + 40) * Horiz_scalefactor)))), Math.Round(CDbl(BCD.Spkr.driver1.TS_Parameters.Splice_Freq)))
            ' A hover at x = 10, left of the marker, followed by an upward drag changes the added
            ' offset instead. The text box shows that offset rounded to one decimal.
            Mouse(box.Woofer_Splicebox, MouseButtons.None, 10, 50)
            Mouse(box.Woofer_Splicebox, MouseButtons.Left, 10, 30)
            Assert.Equal(Math.Round(CDbl(BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added), 1), Val(box.Woofer_splice_offset_textbox.Text))
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub What_if_values_and_the_Qts_and_DCR_dialogs()
        Dim box = Open_box()
        Try
            box.Woofer_Tab_Control.SelectedTab = box.What_if_Box_Tab
            Assert.Equal(Selected_Woofer_box.what_if, Selected_Driver)
            Type(box.What_if_Fs_TextBox, "30")
            Assert.Equal(30.0, BCD.Cabinet.Woofer.Fs)
            ' The EBP box shows Fs/Qes rounded to a whole number, worked again after Fs is typed.
            Assert.Equal(Math.Round(30 / BCD.Cabinet.Woofer.Qes).ToString, box.What_if_EBP_TextBox.Text)
            Dim vas = BCD.Cabinet.Woofer.Vas
            Type(box.What_if_Vas_TextBox, "")                                   ' refused: Vas stays
            Assert.Equal(vas, BCD.Cabinet.Woofer.Vas)

            On_dialog(Of Qts_calc_Whatif)(Sub(d)
                                              Type(d.Qes, "0.5")
                                              Type(d.Qms, "5")
                                          End Sub)
            box.What_if_Qts_edit_Button.PerformClick()
            ' The total Q of Qes 0.5 and Qms 5 is their product over their sum, 2.5/5.5 ≈ 0.4545,
            ' rounded to three places and then two.
            Assert.Equal(Math.Round(Math.Round(2.5 / 5.5, 3), 2), BCD.Cabinet.Woofer.Qts)

            On_dialog(Of DCR_calc)(Sub(d) Type(d.Series_res, "0.5"))
            box.What_if_Re_edit_Button.PerformClick()
            Forms.Derived.Calc_derived()                                         ' any later recalculation keeps Rs
            Assert.Equal(0.5, BCD.Cabinet.Woofer.Rs)
            ' DCR is the derived Re plus the series resistance Rs of 0.5 Ω typed into the dialog.
            Assert.Equal(Derived.Re + 0.5, DCR, 6)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Derived_window_follows_the_design_and_opens_Benson()
        Dim box = Open_box()
        Try
            box.DerivedParametersToolStripMenuItem.PerformClick()
            Application.DoEvents()
            Dim shown = Forms.Derived
            Assert.True(shown.Visible)
            Dim bl = shown.BL_TextBox.Text
            ' BL is read as text before the switch and compared after it, so the derived window
            ' must refresh while it stays open.
            box.Config_2_Series.PerformClick()                                   ' Re doubles, so BL changes
            Assert.NotEqual(bl, shown.BL_TextBox.Text)
            shown.Button2.PerformClick()
            Application.DoEvents()
            ' Button2 opens the Benson window, whose box must show Fbtp as Str of the
            ' single-precision value.
            Assert.Equal(Str(CSng(Benson.Fbtp)), Application.OpenForms.OfType(Of Benson)().Single().Fbtp_TextBox.Text)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Add_to_compare_fills_the_design_slots()
        Dim box = Open_box()
        Try
            box.Box_type_TabControl.SelectedIndex = 0
            Type(box.Sealed_Vol_TextBox, "40")
            ' Design 1 holds the 40 L box, and design 2 is added after retyping 10 L. Slot index 1
            ' must then hold the current Total_SPL, differ from slot 0, and match the compare
            ' window's second series.
            box.Design1_MenuItem.PerformClick()
            Dim compare = Application.OpenForms.OfType(Of Compare_Window)().Single()
            Type(box.Sealed_Vol_TextBox, "10")
            box.Design2_MenuItem.PerformClick()
            Assert.Equal(Total_SPL(0, 50), SPL_Compare(1, 50))
            Assert.NotEqual(SPL_Compare(0, 50), SPL_Compare(1, 50))
            Assert.Equal(SPL_Compare(1, 50), compare.SPL_Chart.Series(1).Points(50).YValues(0))
            Assert.Equal(Str(Math.Round(F3, 1)), compare.F3_2.Text)
            Assert.False(compare.SPL_Chart.Series(2).Enabled)                      ' design 3 not added
        Finally
            Close_all()
        End Try
    End Sub

End Class
