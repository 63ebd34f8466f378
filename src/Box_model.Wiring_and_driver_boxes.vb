' Handles the box-model form's controls for how several drivers are wired together and for the
' parameters of the what-if woofer and its box. Each edit is routed by Selected_Driver to one of
' three records: driver1 for the woofer, driver2 for mid1, or BCD.Cabinet.Woofer and
' BCD.Cabinet.Box for what-if. Handlers store the new data first and then call
' Derived.Calc_derived, followed by Update_Calculated_Values or Box_Type_Tab_Click. TextChanged
' handlers act only while their own box has focus, so code can fill the boxes without the values
' being written back. Unit buttons cycle shared flags that decide how stored values are shown and
' how typed values are read.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three drivers in series: the resistance, cone area and Vas factors are each 3, and the
    ''' driver count nD is 3. The factors are written into the selected record's Config before
    ''' Calc_derived runs.
    ''' </summary>
    Private Sub Config_3_Series_Click(sender As System.Object, e As System.EventArgs) Handles Config_3_Series.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Three_series
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 3
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 3
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 3
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 3
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Three_series
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 3
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 3
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 3
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 3
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Three_series
                BCD.Cabinet.Woofer.Config.ReX = 3
                BCD.Cabinet.Woofer.Config.SdX = 3
                BCD.Cabinet.Woofer.Config.VasX = 3
                BCD.Cabinet.Woofer.Config.nD = 3
        End Select

        ' The picture is swapped after the data, and calling Box_Type_Tab_Click with Nothing
        ' arguments runs the tab handler again as a refresh of the current tab.
        Config_image.Image = My.Resources.D3S
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Four drivers as two series pairs joined in parallel. Each pair doubles Re and the parallel
    ''' join halves it, so ReX is 1, while area, Vas and count all scale by 4.
    ''' </summary>
    Private Sub Config_4_Series_Parallel_Click(sender As System.Object, e As System.EventArgs) Handles Config_4_Series_Parallel.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Four_series_parallel
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 4
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 4
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 4
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Four_series_parallel
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 4
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 4
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 4
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Four_series_parallel
                BCD.Cabinet.Woofer.Config.ReX = 1
                BCD.Cabinet.Woofer.Config.SdX = 4
                BCD.Cabinet.Woofer.Config.VasX = 4
                BCD.Cabinet.Woofer.Config.nD = 4
        End Select

        Config_image.Image = My.Resources.D4S_P
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Two drivers whose cones act as one: SdX 1 keeps the area of a single cone, and Vas is
    ''' halved. Parallel wiring halves Re, so two 8 ohm drivers present 4 ohm.
    ''' </summary>
    Private Sub Config_2_compound_in_Parallel_Click(sender As System.Object, e As System.EventArgs) Handles Config_2_compound_in_Parallel.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Two_compound_parallel
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 0.5
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 0.5
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Two_compound_parallel
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 0.5
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 0.5
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Two_compound_parallel
                BCD.Cabinet.Woofer.Config.ReX = 0.5
                BCD.Cabinet.Woofer.Config.SdX = 1
                BCD.Cabinet.Woofer.Config.VasX = 0.5
                BCD.Cabinet.Woofer.Config.nD = 2
        End Select

        Config_image.Image = My.Resources.C2_P
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The same compound pair with series wiring. Only ReX differs from the parallel case, 2
    ''' instead of 0.5, so two 8 ohm drivers present 16 ohm.
    ''' </summary>
    Private Sub Config_2_compound_in_Series_Click(sender As System.Object, e As System.EventArgs) Handles Config_2_compound_in_Series.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Two_compound_series
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 0.5
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Two_compound_series
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 0.5
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Two_compound_series
                BCD.Cabinet.Woofer.Config.ReX = 2
                BCD.Cabinet.Woofer.Config.SdX = 1
                BCD.Cabinet.Woofer.Config.VasX = 0.5
                BCD.Cabinet.Woofer.Config.nD = 2
        End Select
        Config_image.Image = My.Resources.C2_S
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Steps the box-type tabs through 0, 1, 2 and back to 0. Any other selected index is left
    ''' unchanged.
    ''' </summary>
    Private Sub Enclosure_image_Click(sender As System.Object, e As System.EventArgs) Handles Enclosure_image.Click
        Select Case Box_type_TabControl.SelectedIndex
            Case 0
                Box_type_TabControl.SelectedIndex = 1
            Case 1
                Box_type_TabControl.SelectedIndex = 2
            Case 2
                Box_type_TabControl.SelectedIndex = 0
        End Select
    End Sub

    Private Sub Config_image_Click(sender As System.Object, e As System.EventArgs) Handles Config_image.Click
        ' The current Driver_Config is used as an index into the Configuration menu's drop-down
        ' items, so the enum order has to match the item order. Past the last item it wraps to 0;
        ' with four items, for example, index 3 becomes 0.
        Dim i As Integer = Get_Driver_Config(Selected_Driver)
        i = i + 1
        If i > Configuration_MenuItem.DropDownItems.Count - 1 Then i = 0
        Update_Driver_Config(i)
    End Sub

    ''' <summary>
    ''' The parameter and the result are untyped, so they are late-bound. Config_image_Click passes
    ''' Selected_Driver here, and it is compared as a plain integer: 0 reads driver1, 1 reads
    ''' driver2 and any other value reads the what-if woofer.
    ''' </summary>
    Public Function Get_Driver_Config(ByVal index)
        Select Case index
            Case 0
                Return BCD.Spkr.driver1.TS_Parameters.Driver_Config
            Case 1
                Return BCD.Spkr.driver2.TS_Parameters.Driver_Config
            Case Else
                Return BCD.Cabinet.Woofer.Driver_Config
        End Select

    End Function

    ''' <summary>
    ''' Stores the index as the selected record's Driver_Config. PerformClick on the drop-down item
    ''' at that index then raises that item's Click event, which leaves the factors and the image to
    ''' whatever handler is attached to it. An index outside the item range makes Item throw.
    ''' </summary>
    Public Sub Update_Driver_Config(config_item)
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = config_item
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = config_item
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = config_item
        End Select
        Configuration_MenuItem.DropDownItems.Item(config_item).PerformClick()
    End Sub

    Private Sub DerivedParametersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DerivedParametersToolStripMenuItem.Click
        ' The default instance, the one that Calc_derived (called as Derived.Calc_derived) fills.
        Dim frm As Derived = My.Forms.Derived
        frm.Show()
    End Sub

    Private Sub UserManualBoxModelerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UserManualBoxModelerToolStripMenuItem.Click
        ' Each click creates another browser window rather than reusing an open one.
        Dim frm As Web_browser = New Web_browser
        frm.Show()
        frm.WebBrowser1.Navigate("http://www.speaker-help.example/Software/Online_help/Shared/Woofer_box.htm")
    End Sub

    Private Sub Design1_MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Design1_MenuItem.Click
        ' The design menu items choose row 0, 1 or 2 of the comparison arrays and mark that design
        ' as enabled before Compare captures it.
        Design_Number = 0
        Design_1_enabled = True
        Compare()
    End Sub

    Private Sub Design2_MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Design2_MenuItem.Click
        Design_Number = 1
        Design_2_enabled = True
        Compare()
    End Sub

    Private Sub Design3_MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Design3_MenuItem.Click
        Design_Number = 2
        Design_3_enabled = True
        Compare()
    End Sub

    ''' <summary>
    ''' The first call, while Compare_window_open_flag is False, creates the window and binds its
    ''' update method to the Update_Comparison_window delegate. Later calls go through that same
    ''' delegate. It is invoked at the end in every case, so it must already be bound.
    ''' </summary>
    Sub Compare()

        Dim wind As Compare_Window
        If Compare_window_open_flag = False Then
            wind = New Compare_Window
            Update_Comparison_window = AddressOf wind.Update_Comparison_delegate
            wind.Show()
        End If

        ' Copies the 500 frequency points 0 to 499 into the Design_Number row: total SPL for the
        ' selected driver, cone excursion and amplifier power. The arrays need at least three rows
        ' and 500 columns.
        For f = 0 To 499
            For i = 0 To 2
                SPL_Compare(Design_Number, f) = Total_SPL(Selected_Driver, f)
                Excursion_Compare(Design_Number, f) = Cone_Excursion(f)
                Power_Compare(Design_Number, f) = Amp_Power(f)
            Next i
        Next f

        Update_Comparison_window()
    End Sub

    Sub Update_WooferBox_Charts()
        Update_SPL_chart()
        Update_Excursion_chart()
        Update_Impedance_chart()
        Update_Power_chart()
    End Sub

    Sub Close_PR_data()
        ' Runs the passive-radiator close delegate first, then recomputes the displayed values.
        PR_close_del()
        Update_Calculated_Values()
    End Sub

    Sub Update_Benson_delegated()
        Main_Form_Init()
        PR_Form_Init()
        If PR_Spec_Window_open_flag = True Then
        End If

        ' The forms are initialised before the recalculation; Calc_derived ends with the Benson update.
        Derived.Calc_derived()
        Update_Calculated_Values()
    End Sub

    Sub Update_derived_delegate()
        ' Recomputes, then copies the what-if woofer's fields into its text boxes. Their
        ' TextChanged handlers do nothing unless the box has focus, so this refresh normally does
        ' not feed the values back or start another recalculation.
        Derived.Calc_derived()
        Update_Calculated_Values()
        What_if_Name_TextBox.Text = BCD.Cabinet.Woofer.Name
        What_if_Fs_TextBox.Text = BCD.Cabinet.Woofer.Fs
        What_if_Qts_TextBox.Text = BCD.Cabinet.Woofer.Qts
        What_if_Vas_TextBox.Text = BCD.Cabinet.Woofer.Vas
        What_if_Re_TextBox.Text = BCD.Cabinet.Woofer.Re
        What_if_Sd_TextBox.Text = BCD.Cabinet.Woofer.Sd
        What_if_Xmax_TextBox.Text = BCD.Cabinet.Woofer.Xmax
    End Sub


    Private Sub Name_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Name_TextBox.TextChanged
        ' Only the name is stored; unlike the numeric boxes, no recalculation follows.
        If What_if_Name_TextBox.Focused = True Then
            BCD.Cabinet.Woofer.Name = What_if_Name_TextBox.Text
        End If
    End Sub

    Private Sub Fs_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Fs_TextBox.TextChanged
        If What_if_Fs_TextBox.Focused = True Then
            ' Val reads the leading number and gives 0 for text such as "abc", so every keystroke,
            ' including a half-typed entry, is stored at once. EBP depends on Fs, so the slider is
            ' refreshed before the recalculation. The final Focus keeps typing in this box after
            ' the refresh.
            BCD.Cabinet.Woofer.Fs = Val(What_if_Fs_TextBox.Text)
            EBP_TrackBar_Scroll(Nothing, Nothing)
            Derived.Calc_derived()
            Update_Calculated_Values()
            What_if_Fs_TextBox.Focus()
        End If
    End Sub

    Private Sub Qts_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Qts_TextBox.TextChanged
        If load_flag And What_if_Qts_TextBox.Focused = True Then  'don't allow textbox change events to fire during load
            BCD.Cabinet.Woofer.Qts = Val(What_if_Qts_TextBox.Text)
            ' Splits Qts so that 1/Qts = 1/Qes + 1/Qms still holds. 0.047619 is about 1/21, and
            ' 1/1.05 + 1/21 = 1. For Qts 0.40 this gives Qes 0.42 and Qms about 8.4.
            BCD.Cabinet.Woofer.Qes = 1.05 * BCD.Cabinet.Woofer.Qts
            BCD.Cabinet.Woofer.Qms = BCD.Cabinet.Woofer.Qts / 0.047619

            ' Values at or below 0.1 are still stored above. The box only turns the error colour,
            ' and neither the EBP refresh nor the recalculation runs.
            If BCD.Cabinet.Woofer.Qts > 0.1 Then
                What_if_Qts_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
                EBP_TrackBar_Scroll(Nothing, Nothing)
                If What_if_Qts_TextBox.Focused = True Then 'don't perform calc if TB is not in focus--do not let TB change events fire
                    Derived.Calc_derived()
                    Update_Calculated_Values()
                    What_if_Qts_TextBox.Focus()
                End If
            Else
                What_if_Qts_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
            End If
        End If
    End Sub


    Private Sub Qts_edit_Button_Click(sender As System.Object, e As System.EventArgs) Handles What_if_Qts_edit_Button.Click
        ' Opens the Qts calculator modally. Afterwards Derived.Qts, rounded to two places, goes
        ' into the box. Storing it through the TextChanged handler also needs load_flag to be
        ' True.
        Dim Qts_calc As Qts_calc_Whatif = New PSD_Lite.Qts_calc_Whatif
        Qts_calc.ShowDialog()
        ' Str puts a leading space before a non-negative number. Val still reads it. The box is
        ' focused first so its TextChanged handler stores the new Qts in the what-if woofer.
        What_if_Qts_TextBox.Focus()
        What_if_Qts_TextBox.Text = Str(Math.Round(Derived.Qts, 2))
        Derived.Calc_derived()
    End Sub

    Private Sub Sd_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Sd_TextBox.TextChanged
        If What_if_Sd_TextBox.Focused = True Then
            ' The typed number is read in the unit selected by SD_Units_Flag. That is the same
            ' flag the Sd units button uses to display this box, so the value is taken in the unit
            ' shown on that button.
            Dim sd As Double = Val(What_if_Sd_TextBox.Text)
            BCD.Cabinet.Woofer.Sd = Convert_to_cm2(sd, SD_Units_Flag)
            Derived.Calc_derived()
            Update_Calculated_Values()
            What_if_Sd_TextBox.Focus()
        End If
    End Sub

    Private Sub Vas_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Vas_TextBox.TextChanged
        If What_if_Vas_TextBox.Focused = True Then
            Dim vas As Double = Val(What_if_Vas_TextBox.Text)
            ' Zero, negative or unreadable input colours the box as an error and leaves the stored
            ' Vas unchanged. A positive value is converted from the current Vas unit before it is
            ' stored.
            If vas > 0 Then
                What_if_Vas_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
                BCD.Cabinet.Woofer.Vas = Convert_to_Liters(vas, Vas_Units_Flag)
                Derived.Calc_derived()
                Update_Calculated_Values()
                What_if_Vas_TextBox.Focus()
            Else
                What_if_Vas_TextBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.error_color_HTML)
            End If
        End If
    End Sub

    Private Sub Re_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Re_TextBox.TextChanged
        If What_if_Re_TextBox.Focused = True Then
            ' Re is stored exactly as typed; no wiring factor is applied here.
            BCD.Cabinet.Woofer.Re = Val(What_if_Re_TextBox.Text)
            Derived.Calc_derived()
            Update_Calculated_Values()
            What_if_Re_TextBox.Focus()
        End If
    End Sub

    Private Sub Re_edit_Button_Click(sender As System.Object, e As System.EventArgs) Handles What_if_Re_edit_Button.Click
        ' The default instance, whose Series_res Calc_derived reads back as Rs.
        Dim Dcr_form As DCR_calc = My.Forms.DCR_calc
        ' The what-if woofer is handed to the calculator through Derived.speaker and copied back
        ' after the dialog closes, so whatever the dialog leaves in Derived.speaker replaces the
        ' record.
        Derived.speaker = BCD.Cabinet.Woofer
        Dcr_form.ShowDialog()
        BCD.Cabinet.Woofer = Derived.speaker
        ' Shows the resistance of a single driver by dividing out the wiring factor: Re 12 with
        ' ReX 2 gives 6.
        Dcr_form.Driver_res.Text = Math.Round(BCD.Cabinet.Woofer.Re / BCD.Cabinet.Woofer.Config.ReX, 3)
        Derived.Calc_derived()
        Update_Calculated_Values()
    End Sub


    Private Sub Xmax_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles What_if_Xmax_TextBox.TextChanged
        If What_if_Xmax_TextBox.Focused = True Then
            ' Same pattern as Re: stored as typed, then recomputed, with focus kept in the box.
            BCD.Cabinet.Woofer.Xmax = Val(What_if_Xmax_TextBox.Text)
            Derived.Calc_derived()
            Update_Calculated_Values()
            What_if_Xmax_TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fs/Qes rounded to a whole number is shown unclamped in the text box, but the slider is held
    ''' between 50 and 90. Fs 35 with Qes 0.42 gives 83 in both. Fs 60 with Qes 0.3 shows 200 while
    ''' the slider sits at 90. The arguments are ignored, so it is called directly after Fs or Qts
    ''' changes.
    ''' </summary>
    Sub EBP_TrackBar_Scroll(sender As System.Object, e As System.EventArgs)
        Dim cEBP As Double
        cEBP = Math.Round(BCD.Cabinet.Woofer.Fs / BCD.Cabinet.Woofer.Qes, 0)
        What_if_EBP_TextBox.Text = cEBP.ToString
        If cEBP > 90 Then
            What_if_EBP_TrackBar.Value = 90
        ElseIf cEBP < 50 Then
            What_if_EBP_TrackBar.Value = 50
        Else
            What_if_EBP_TrackBar.Value = CInt(cEBP)
        End If

    End Sub

    Private Sub Vas_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles What_if_Vas_units_Button.Click
        ' Advances the Vas unit flag and shows Vas for all three records in the new unit. The
        ' what-if box does not have focus during the button click, so its TextChanged handler does
        ' not convert the value back into storage.
        Vas_Units_Flag = Next_Liters_conv_flag(Vas_Units_Flag)
        What_if_Vas_units_Button.Text = Liters_conv_text(Vas_Units_Flag)
        What_if_Vas_TextBox.Text = Liters_to_units(BCD.Cabinet.Woofer.Vas, Vas_Units_Flag)
        Woofer_Vas_label.Text = "Vas: " & Liters_to_units(BCD.Spkr.driver1.TS_Parameters.Vas, Vas_Units_Flag)
        Mid1_Vas_label.Text = "Vas: " & Liters_to_units(BCD.Spkr.driver2.TS_Parameters.Vas, Vas_Units_Flag)
    End Sub

    Private Sub Sd_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles What_if_Sd_units_Button.Click
        ' Same as the Vas button, using the Sd flag. The woofer and mid1 labels and the what-if
        ' box all switch together.
        SD_Units_Flag = Next_SD_conv_flag(SD_Units_Flag)
        What_if_Sd_units_Button.Text = SD_conv_text(SD_Units_Flag)
        What_if_Sd_TextBox.Text = SD_to_units(BCD.Cabinet.Woofer.Sd, SD_Units_Flag)
        Woofer_Sd_label.Text = "Sd: " & SD_to_units(BCD.Spkr.driver1.TS_Parameters.Sd, SD_Units_Flag)
        Mid1_Sd_label.Text = "Sd: " & SD_to_units(BCD.Spkr.driver2.TS_Parameters.Sd, SD_Units_Flag)
    End Sub

    Private Sub Sealed_Vol_units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Sealed_Vol_units_Button.Click
        Update_Volume_textboxes()
    End Sub

    ''' <summary>
    ''' Each call advances the shared cabinet volume flag, so all three volume buttons switch the
    ''' same unit, and any extra call moves it one step further. It then redisplays the sealed,
    ''' vented and passive-radiator volumes of the selected record.
    ''' </summary>
    Sub Update_Volume_textboxes()
        Cabinet_vol_Units_Flag = Next_Liters_conv_flag(Cabinet_vol_Units_Flag)
        Sealed_Vol_units_Button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)
        Vented_Vol_units_button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)
        PR_Volume_Units_Button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Sealed_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                PR_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
            Case Selected_Woofer_box.mid1
                Sealed_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
                PR_Vol_TextBox.Text = Liters_to_units(BCD.Spkr.driver2.Enclosure.Volume_PR, Cabinet_vol_Units_Flag)
            Case Selected_Woofer_box.what_if
                Sealed_Vol_TextBox.Text = Liters_to_units(BCD.Cabinet.Box.Volume_sealed, Cabinet_vol_Units_Flag)
                Vented_Vol_TextBox.Text = Liters_to_units(BCD.Cabinet.Box.Volume_vented, Cabinet_vol_Units_Flag)
                PR_Vol_TextBox.Text = Liters_to_units(BCD.Cabinet.Box.Volume_PR, Cabinet_vol_Units_Flag)
        End Select
    End Sub

    Private Sub Vented_Vb_units_button_Click(sender As System.Object, e As System.EventArgs) Handles Vented_Vol_units_button.Click
        Update_Volume_textboxes()
    End Sub

    ''' <summary>
    ''' A single handler serves both vent buttons because diameter and length share one flag. Both
    ''' captions and both boxes are rewritten together in the new unit.
    ''' </summary>
    Private Sub Diam_Vents_Units_Button_Click(sender As System.Object, e As System.EventArgs) Handles Diam_Vents_Units_Button.Click, Len_Vents_Units_Button.Click
        Diam_Len_Vents_Units_Flag = Next_Len_conv_flag(Diam_Len_Vents_Units_Flag)
        Diam_Vents_Units_Button.Text = Len_conv_text(Diam_Len_Vents_Units_Flag)
        Len_Vents_Units_Button.Text = Len_conv_text(Diam_Len_Vents_Units_Flag)
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Diameter_Vents_TextBox.Text = Len_to_units(BCD.Spkr.driver1.Enclosure.Vent.Dv, Diam_Len_Vents_Units_Flag)
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Spkr.driver1.Enclosure.Vent.Lv, Diam_Len_Vents_Units_Flag)
            Case Selected_Woofer_box.mid1
                Diameter_Vents_TextBox.Text = Len_to_units(BCD.Spkr.driver2.Enclosure.Vent.Dv, Diam_Len_Vents_Units_Flag)
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Spkr.driver2.Enclosure.Vent.Lv, Diam_Len_Vents_Units_Flag)
            Case Selected_Woofer_box.what_if
                Diameter_Vents_TextBox.Text = Len_to_units(BCD.Cabinet.Box.Vent.Dv, Diam_Len_Vents_Units_Flag)
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Cabinet.Box.Vent.Lv, Diam_Len_Vents_Units_Flag)
        End Select
    End Sub

    Private Sub PR_Volume_Units_Button_Click(sender As System.Object, e As System.EventArgs) Handles PR_Volume_Units_Button.Click
        Update_Volume_textboxes()
    End Sub

    Private Sub Sealed_Vol_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Sealed_Vol_TextBox.TextChanged
        If Sealed_Vol_TextBox.Focused = True Then

            ' The typed volume is read in the current cabinet unit and stored as the selected
            ' record's sealed volume.
            Dim vol As Double = Val(Sealed_Vol_TextBox.Text)
            Select Case Selected_Driver
                Case Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.Volume_sealed = Convert_to_Liters(vol, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.Volume_sealed = Convert_to_Liters(vol, Cabinet_vol_Units_Flag)
                Case Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.Volume_sealed = Convert_to_Liters(vol, Cabinet_vol_Units_Flag)
            End Select
            Derived.Calc_derived()
            Update_Calculated_Values()
            ' Both buttons are cleared after the recalculation, so neither stays marked once a
            ' volume has been typed by hand.
            Sealed_Calc_Vol_button.Checked = False
            Sealed_Baffle_Vol_button.Checked = False

            Sealed_Vol_TextBox.Focus()
        End If
    End Sub


End Class
