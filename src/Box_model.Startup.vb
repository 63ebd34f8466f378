' Fills the box-design form from the shared BCD data when it loads, then leaves it in a known
' state with the woofer selected. The Load handler fixes the call order: it sets the unit flags
' first, because the later fill routines format volumes, areas and lengths through those flags. It
' then fills the labels, the passive radiator dialog and the enclosure tabs, seeds the chart
' series and working arrays, and forces the selected driver to a single-driver configuration.
' Selected_Driver is shared state across these routines and decides which BCD parameter set
' (driver1, driver2 or Cabinet) each one reads or writes. The driver-configuration click handlers
' write count and multiplier values into that set and then recompute derived values.
Imports PSD_Lite.Box_model
Imports System.Math

Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the setup routines in a set order. array_init must run before the chart init calls so
    ''' every series already holds 500 points. Units_init must run before Main_Form_Init and
    ''' Tab_Form_Init because both format values through the unit flags it sets. PR_Form_Init
    ''' follows Main_Form_Init, which exits with Selected_Driver set to the woofer, so the dialog
    ''' shows driver1's radiator. Config_Driver_1_Click resets the woofer to a single driver each
    ''' time the form loads, before Update_Calculated_Values reads the results.
    ''' </summary>
    Sub Woofer_box_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets color template in main form
        Color_Chooser.Color_set(Me)

        'Init tool tips for what if panel efficiency bandwidth product
        Dim tip2 As New ToolTip
        ' Two tips share one ToolTip instance, which holds a separate text for each control it is
        ' given.
        tip2.SetToolTip(Me.What_if_EBP_TextBox, "Efficiency Bandwidth Product = Fs/Qe")
        tip2.SetToolTip(Me.What_if_EBP_TrackBar, "'Rule of Thumb' guidance only")

        'Format the tabs
        Box_Type_Tab_Click(Nothing, Nothing)

        'Init stuff
        array_init()
        Units_init()
        Main_Form_Init()
        PR_Form_Init()
        Tab_Form_Init()
        Scale_init()
        SPL_chart_init()
        Excursion_chart_init()
        Impedance_chart_init()
        Power_Chart_init()
        ' Called directly with Nothing arguments, so this handler and Box_Type_Tab_Click must not
        ' read sender or e.
        Config_Driver_1_Click(Nothing, Nothing)
        Update_Calculated_Values()

        Update_Splice_estimate()
        Color_Read_Only()

        ' Invoking PR_close_del after this point runs PR_spec.Close_me.
        PR_close_del = AddressOf PR_spec.Close_me 'Associates this close program to the update delegate
    End Sub

    Sub Woofer_Box_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Clears the open flag so any code testing Woofer_box_window_open_flag sees this form as
    ''' closed.
    ''' </summary>
    Sub Woofer_Box_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        Woofer_box_window_open_flag = False
    End Sub

    ''' <summary>
    ''' Copies driver1 and driver2 parameters into the woofer and mid label sets, and Cabinet.Woofer
    ''' into the what-if boxes. Vas and Sd go through the unit converters, so Units_init must
    ''' already have run. VB's Str uses a period decimal separator whatever the culture and adds a
    ''' leading space to non-negative numbers, so 35.5 becomes " 35.5".
    ''' </summary>
    Sub Main_Form_Init()
        'Initialize ALL labels and such on the box size form
        Woofer_name_label.Text = BCD.Spkr.driver1.driver_name ' Pass in woofer name from BCD
        Woofer_Fs_label.Text = "Fs: " & Str(BCD.Spkr.driver1.TS_Parameters.Fs)
        Woofer_Qts_label.Text = "Qts: " & Str(BCD.Spkr.driver1.TS_Parameters.Qts)
        Woofer_Vas_label.Text = "Vas: " & Liters_to_units(BCD.Spkr.driver1.TS_Parameters.Vas, Vas_Units_Flag)
        Woofer_Re_label.Text = "Re: " & Str(BCD.Spkr.driver1.TS_Parameters.Re)
        Woofer_Sd_label.Text = "Sd: " & SD_to_units(BCD.Spkr.driver1.TS_Parameters.Sd, SD_Units_Flag)
        Woofer_Xmax_label.Text = "Xmax: " & Str(BCD.Spkr.driver1.TS_Parameters.Xmax)
        Woofer_Splice_CheckBox.Checked = BCD.Spkr.driver1.TS_Parameters.Spliced
        Woofer_splice_freq_textbox.Text = Str(BCD.Spkr.driver1.TS_Parameters.Splice_Freq)
        Woofer_splice_offset_textbox.Text = Str(BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added)

        Mid1_name_label.Text = BCD.Spkr.driver2.driver_name ' Pass in mid name from BCD
        Mid1_Fs_label.Text = "Fs: " & Str(BCD.Spkr.driver2.TS_Parameters.Fs)
        Mid1_Qts_label.Text = "Qts: " & Str(BCD.Spkr.driver2.TS_Parameters.Qts)
        Mid1_Vas_label.Text = "Vas: " & Liters_to_units(BCD.Spkr.driver2.TS_Parameters.Vas, Vas_Units_Flag)
        Mid1_Re_label.Text = "Re: " & Str(BCD.Spkr.driver2.TS_Parameters.Re)
        Mid1_Sd_label.Text = "Sd: " & SD_to_units(BCD.Spkr.driver2.TS_Parameters.Sd, SD_Units_Flag)
        Mid1_Xmax_label.Text = "Xmax: " & Str(BCD.Spkr.driver2.TS_Parameters.Xmax)
        Mid1_Splice_CheckBox.Checked = BCD.Spkr.driver2.TS_Parameters.Spliced
        Mid1_splice_freq_textbox.Text = Str(BCD.Spkr.driver2.TS_Parameters.Splice_Freq)
        Mid1_splice_offset_textbox.Text = Str(BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added)

        'Initialize the 'What if' limited parameters
        What_if_Name_TextBox.Text = BCD.Cabinet.Woofer.Name
        ' These boxes take BCD.Cabinet.Woofer values directly rather than through Str or the unit
        ' converters used for the labels above.
        What_if_Fs_TextBox.Text = BCD.Cabinet.Woofer.Fs
        What_if_Qts_TextBox.Text = BCD.Cabinet.Woofer.Qts
        What_if_Vas_TextBox.Text = BCD.Cabinet.Woofer.Vas
        What_if_Re_TextBox.Text = BCD.Cabinet.Woofer.Re
        What_if_Sd_TextBox.Text = BCD.Cabinet.Woofer.Sd
        What_if_Xmax_TextBox.Text = BCD.Cabinet.Woofer.Xmax

        ' The scroll handler is invoked directly with Nothing arguments, so it must not rely on
        ' sender or e.
        EBP_TrackBar_Scroll(Nothing, Nothing)

        ' Set only after every box above has its starting value, so it stays unchanged while this
        ' method fills those boxes.
        load_flag = True 'Now we have loaded in the initial values

        ' Selected_Driver is set before each splice and Refresh. Refresh repaints only a box on the
        ' shown tab, so the splice is made here as well. The woofer goes last so the method exits
        ' with the woofer selected.
        Selected_Driver = Selected_Woofer_box.mid1
        Splice(Selected_Driver)
        Mid1_Splicebox.Refresh()

        Selected_Driver = Selected_Woofer_box.woofer
        Splice(Selected_Driver)
        Woofer_Splicebox.Refresh()

        If BCD.Project.Program_name = Program_type.PSD_Lite Then 'set in PSD_Lite main, sets parameters for Vba vs PSD Lite versions
            'Do_nothing here!!
        End If

    End Sub

    ''' <summary>
    ''' Chooses the radiator source from Selected_Driver: woofer reads driver1.Enclosure, mid1 reads
    ''' driver2.Enclosure and what_if reads Cabinet.Box. If Selected_Driver matches none of these,
    ''' the freshly created Box_spec is used. Volume and area pass through the PR unit flags; the
    ''' rest are written with Str.
    ''' </summary>
    Sub PR_Form_Init()
        Dim Radiator As New Box_spec
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Radiator = BCD.Spkr.driver1.Enclosure
            Case Selected_Woofer_box.mid1
                Radiator = BCD.Spkr.driver2.Enclosure
            Case Selected_Woofer_box.what_if
                Radiator = BCD.Cabinet.Box
        End Select

        'Init PR Dialog
        PR_form.Name_TextBox.Text = Radiator.PR.Name
        PR_form.Fs_TextBox.Text = Str(Radiator.PR.Fs)
        PR_form.PR_Vas_TextBox.Text = Liters_to_units(Radiator.PR.Vas, PR_vol_Units_Flag)
        PR_form.Rms_TextBox.Text = Str(Radiator.PR.Rms)
        PR_form.PR_Sd_TextBox.Text = SD_to_units(Radiator.PR.Sd, PR_SD_Units_Flag)
        PR_form.Mms_TextBox.Text = Str(Radiator.PR.Mms)
        PR_form.Cms_TextBox.Text = Str(Radiator.PR.Cms)
        PR_form.Qms_TextBox.Text = Str(Radiator.PR.Qms)
        PR_form.Mms_TextBox.Text = Str(Radiator.PR.Mms)
        PR_form.Xmax_TextBox.Text = Str(Radiator.PR.Xmax)
    End Sub

    ''' <summary>
    ''' Rebuilds the tab set before reading the woofer enclosure. Mid1 and what-if are removed and
    ''' then added back in that order, which leaves the tab order as woofer, then mid1 if present,
    ''' then what-if. Mid1 comes back only for the configurations listed, so any other configuration
    ''' shows only woofer and what-if.
    ''' </summary>
    Sub Tab_Form_Init()
        'Init cabinet volume box -- populate based upon which driver was selected
        Woofer_Tab_Control.TabPages.Remove(What_if_Box_Tab) 'First remove what is currently there
        Woofer_Tab_Control.TabPages.Remove(Mid1_Box_Tab)

        If BCD.Spkr.Configuration = Sys_config_type.Sys_2_full_sub Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_2_way_2_sub Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2 Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_3_way_2_sub Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_4_full Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_4_way Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_4_way_2 Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_5_1 Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_6_way Or _
            BCD.Spkr.Configuration = Sys_config_type.Sys_7_1 Then
            Woofer_Tab_Control.TabPages.Add(Mid1_Box_Tab)
        End If

        Woofer_Tab_Control.TabPages.Add(What_if_Box_Tab)
        ' The first tab and Selected_Driver are set together so the visible tab and the selected
        ' parameter set agree. With the woofer just selected, only the first branch below is taken
        ' here.
        Woofer_Tab_Control.SelectedIndex = 0
        Selected_Driver = Selected_Woofer_box.woofer

        Dim Enclosure As New Box_spec
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Enclosure = BCD.Spkr.driver1.Enclosure
            Case Selected_Woofer_box.mid1
                Enclosure = BCD.Spkr.driver2.Enclosure
            Case Selected_Woofer_box.what_if
                Enclosure = BCD.Cabinet.Box
        End Select

        'Init sealed enclosure
        Sealed_Vol_TextBox.Text = Liters_to_units(Enclosure.Volume_sealed, Cabinet_vol_Units_Flag)
        ' Called after the sealed volume box is filled, so Update_Qb works from the new volume
        ' text.
        Qb_edit.Update_Qb()

        'Init vented enclosure
        Vented_Vol_TextBox.Text = Liters_to_units(Enclosure.Volume_vented, Cabinet_vol_Units_Flag)
        Vented_Fb_TextBox.Text = Str(Enclosure.Target_Fb)
        Qty_Vents_TextBox.Text = Str(Enclosure.Vent.Nv)
        Diameter_Vents_TextBox.Text = Len_to_units(Enclosure.Vent.Dv, Diam_Len_Vents_Units_Flag)

        'Init PR enclosure
        PR_Vol_TextBox.Text = Str(Enclosure.Volume_PR)
        PR_Fb_TextBox.Text = Str(Enclosure.Target_Fb)
        PR_Qty_TextBox.Text = Str(Enclosure.PR.Np)
        PR_AddedMass_TextBox.Text = Str(Enclosure.PR.Mass_added) 'Actually goes to PR form now

    End Sub

    ''' <summary>
    ''' Picks the vent length from the parameter set named by Selected_Driver. Math.Round on a
    ''' Double rounds halves to the even neighbour, so a Qb of 2.5 shows as " 2" and 3.5 as " 4".
    ''' </summary>
    Sub Update_Calculated_Values()
        'Load vent length in main display
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Spkr.driver1.Enclosure.Vent.Lv, Diam_Len_Vents_Units_Flag)
            Case Selected_Woofer_box.mid1
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Spkr.driver2.Enclosure.Vent.Lv, Diam_Len_Vents_Units_Flag)
            Case Selected_Woofer_box.what_if
                Calc_Vent_Len_TextBox.Text = Len_to_units(BCD.Cabinet.Box.Vent.Lv, Diam_Len_Vents_Units_Flag)
        End Select

        'Read in the sealed box Qb value
        Sealed_QB_TextBox.Text = Str(Round(Sealed_QB)) 'No fractional values please -- they just confuse me!
        'Read in the vent box Qb value
        Vented_QB_TextBox.Text = Str(Round(Vented_QB)) 'No fractional values please -- they just confuse me!
        'Read in the passive radiator box Qb value
        PR_QB_TextBox.Text = Str(Round(Vented_QB)) 'No fractional values please -- they just confuse me!
    End Sub

    ''' <summary>
    ''' Appends 500 points to each series, using Frequency(0) to Frequency(499) as X and 0 as Y.
    ''' This covers three SPL series, five excursion, two impedance and two power series. Frequency
    ''' must hold at least 500 entries and each chart must already define that many series. AddXY
    ''' appends, so a second call would leave 1000 points per series. The SPL working arrays start
    ''' at 90. The compare arrays start at 90 for SPL, 5 for excursion and 100 for power.
    ''' </summary>
    Sub array_init()
        Dim i As Integer
        Dim j As Integer

        'Zero the SPL charts
        For i = 0 To 2
            For j = 0 To 499
                Woofer_SPL_Chart.Series(i).Points.AddXY(Frequency(j), 0)
                Spliced_SPL(i, j) = 90
                Total_SPL(i, j) = 90
            Next
        Next

        'Zero the excursion chart
        For i = 0 To 4
            For j = 0 To 499
                Excursion_Chart.Series(i).Points.AddXY(Frequency(j), 0)
            Next
        Next

        'Zero the impedance chart
        For i = 0 To 1
            For j = 0 To 499
                Woofer_Impedance_Chart.Series(i).Points.AddXY(Frequency(j), 0)
            Next
        Next

        'Zero the power chart
        For i = 0 To 1
            For j = 0 To 499
                Power_Chart.Series(i).Points.AddXY(Frequency(j), 0)
            Next
        Next

        'Initialize compare arrays to known 'safe' range
        For i = 0 To 2
            For j = 0 To 499
                SPL_Compare(i, j) = 90
                Excursion_Compare(i, j) = 5
                Power_Compare(i, j) = 100
            Next
        Next
    End Sub

    ''' <summary>
    ''' Leaves one option checked per group: the middle SPL scale and scale 2 for impedance.
    ''' </summary>
    Sub Scale_init()
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False

        Impedance_ScaleButton2.Checked = True
        Impedance_ScaleButton1.Checked = False
        Impedance_ScaleButton0.Checked = False
    End Sub

    ''' <summary>
    ''' Greys the four boxes that only show computed results: the three Qb values and the vent
    ''' length.
    ''' </summary>
    Sub Color_Read_Only()
        Sealed_QB_TextBox.BackColor = SystemColors.Control 'Grey out backgound
        PR_QB_TextBox.BackColor = SystemColors.Control 'Grey out backgound
        Vented_QB_TextBox.BackColor = SystemColors.Control 'Grey out backgound
        Calc_Vent_Len_TextBox.BackColor = SystemColors.Control 'Grey out backgound
    End Sub

    ''' <summary>
    ''' Maps the project default to unit flags. "D" and "M" match except for vent length, which is
    ''' "I" under "D" and "M" under "M". "E" switches volumes to "F" and Sd to "I". Every case sets
    ''' PR mass to grams. Any other value leaves all flags as they were. The button captions are
    ''' then rebuilt from whatever flags are in force.
    ''' </summary>
    Sub Units_init()
        Dim prog As String = BCD.Project.Units_default

        Select Case prog
            Case "D"
                Vas_Units_Flag = "L"
                Cabinet_vol_Units_Flag = "L"
                SD_Units_Flag = "C"
                PR_SD_Units_Flag = "C"

                Diam_Len_Vents_Units_Flag = "I"

                'Set mms to grams, force the db change
                PR_Mms_Units_Flag = "G"

            Case "E"
                Vas_Units_Flag = "F"
                Cabinet_vol_Units_Flag = "F"
                SD_Units_Flag = "I"
                PR_SD_Units_Flag = "I"
                Diam_Len_Vents_Units_Flag = "I"

                'Set mms to grams always, force the db to change
                PR_Mms_Units_Flag = "G"

            Case "M"
                Vas_Units_Flag = "L"
                Cabinet_vol_Units_Flag = "L"
                SD_Units_Flag = "C"
                PR_SD_Units_Flag = "C"

                Diam_Len_Vents_Units_Flag = "M"

                'Set mms to grams always, force the db to change
                PR_Mms_Units_Flag = "G"
        End Select

        Sealed_Vol_units_Button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)
        Vented_Vol_units_button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)
        PR_Volume_Units_Button.Text = Liters_conv_text(Cabinet_vol_Units_Flag)

        Diam_Vents_Units_Button.Text = Len_conv_text(Diam_Len_Vents_Units_Flag)
        Len_Vents_Units_Button.Text = Len_conv_text(Diam_Len_Vents_Units_Flag)

        What_if_Vas_units_Button.Text = Liters_conv_text(Vas_Units_Flag)
        What_if_Sd_units_Button.Text = SD_conv_text(SD_Units_Flag)
    End Sub

#Region " Set Driver Configuration "
    ''' <summary>
    ''' Each configuration handler writes to the parameter set named by Selected_Driver and leaves
    ''' the other two unchanged. It then updates the image and tab layout and recomputes derived
    ''' values, so Calc_derived sees the new multipliers.
    ''' </summary>
    Private Sub Config_Driver_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_Driver_1.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Single_driver
                ' With one driver, every multiplier and the driver count are 1, so the parameters
                ' are used as entered.
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 1
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 1
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Single_driver
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 1
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 1
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Single_driver
                BCD.Cabinet.Woofer.Config.ReX = 1
                BCD.Cabinet.Woofer.Config.SdX = 1
                BCD.Cabinet.Woofer.Config.VasX = 1
                BCD.Cabinet.Woofer.Config.nD = 1
        End Select
        Config_image.Image = My.Resources.D1
        Box_Type_Tab_Click(Nothing, Nothing)
        Derived.Calc_derived()
    End Sub

    Private Sub Config_2_Parallel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_2_Parallel.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Two_parallel
                ' ReX follows the combined value of identical resistances: two in parallel give
                ' 0.5, so two 8 ohm units act as 4 ohm. SdX and VasX equal nD, here 2.
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 0.5
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Two_parallel
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 0.5
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Two_parallel
                BCD.Cabinet.Woofer.Config.ReX = 0.5
                BCD.Cabinet.Woofer.Config.SdX = 2
                BCD.Cabinet.Woofer.Config.VasX = 2
                BCD.Cabinet.Woofer.Config.nD = 2
        End Select
        Config_image.Image = My.Resources.D2P
        Box_Type_Tab_Click(Nothing, Nothing)
        Derived.Calc_derived()
    End Sub

    Private Sub Config_2_Series_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_2_Series.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Two_series
                ' In series, ReX doubles, so two 8 ohm units act as 16 ohm. SdX and VasX still
                ' double, as in the parallel case, because both depend only on the driver count.
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 2
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Two_series
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 2
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 2
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Two_series
                BCD.Cabinet.Woofer.Config.ReX = 2
                BCD.Cabinet.Woofer.Config.SdX = 2
                BCD.Cabinet.Woofer.Config.VasX = 2
                BCD.Cabinet.Woofer.Config.nD = 2
        End Select
        Config_image.Image = My.Resources.D2S
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)
    End Sub

    Private Sub Config_3_Parallel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_3_Parallel.Click
        Select Case Selected_Driver
            Case Selected_Woofer_box.woofer
                BCD.Spkr.driver1.TS_Parameters.Driver_Config = Driver_config_enum.Three_parallel
                ' Three in parallel give a factor of one third, stored as 0.333, so three 6 ohm
                ' units give about 1.998 ohm. SdX, VasX and nD are 3.
                BCD.Spkr.driver1.TS_Parameters.Config.ReX = 0.333
                BCD.Spkr.driver1.TS_Parameters.Config.SdX = 3
                BCD.Spkr.driver1.TS_Parameters.Config.VasX = 3
                BCD.Spkr.driver1.TS_Parameters.Config.nD = 3
            Case Selected_Woofer_box.mid1
                BCD.Spkr.driver2.TS_Parameters.Driver_Config = Driver_config_enum.Three_parallel
                BCD.Spkr.driver2.TS_Parameters.Config.ReX = 0.333
                BCD.Spkr.driver2.TS_Parameters.Config.SdX = 3
                BCD.Spkr.driver2.TS_Parameters.Config.VasX = 3
                BCD.Spkr.driver2.TS_Parameters.Config.nD = 3
            Case Selected_Woofer_box.what_if
                BCD.Cabinet.Woofer.Driver_Config = Driver_config_enum.Three_parallel
                BCD.Cabinet.Woofer.Config.ReX = 0.333
                BCD.Cabinet.Woofer.Config.SdX = 3
                BCD.Cabinet.Woofer.Config.VasX = 3
                BCD.Cabinet.Woofer.Config.nD = 3
        End Select
        Config_image.Image = My.Resources.D3P
        Derived.Calc_derived()
        Box_Type_Tab_Click(Nothing, Nothing)
    End Sub
#End Region

End Class
