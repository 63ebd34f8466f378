''' <summary>
''' Searches standard resistor and capacitor values for two active filters: a second-order
''' high-pass, and a multiple-feedback band-pass added to unity. It looks for the combination whose
''' response, combined with the modeled woofer, gives the largest summed level over a user-chosen
''' frequency window. Each candidate in the selected search mode goes through Range_check, then
''' Calculate_Response, then Calculate_Maximum, which keeps the best passing candidate in
''' BCD.Amp.Active_Filters and in the labels. The component fields are shared working state: the
''' search loops overwrite them for every candidate. Trackbars and text boxes set the window, the
''' peak ceiling and the low-end attenuation limit, and each change redraws the reference traces.
''' </summary>
Public Class Optimizer

    ' User can set min, max frequencies over which the summed level will be maximized
    Public Const Opt_samples = 160.0

    ''' <summary>
    ''' Sum of SPL_total in dB over indices Min_Freq_N to Max_Freq_N for the candidate just
    ''' evaluated, so a candidate that is higher across the window scores higher.
    ''' </summary>
    Dim SPL_level_sum As Double
    ''' <summary>
    ''' Reset to -100000 on each Run_Button click, so the first passing candidate of a search is
    ''' always recorded.
    ''' </summary>
    Dim Max_SPL_level As Double  ' Largest summed level yet observed

    Dim Min_Freq As Double
    Dim Max_Freq As Double
    ''' <summary>
    ''' Indices into the 160-point frequency grid, from get_N_from_F; both ends are inclusive in
    ''' Calculate_Maximum and Update_Freq_Range.
    ''' </summary>
    Dim Min_Freq_N As Integer  ' Minimum frequency in N
    Dim Max_Freq_N As Integer  ' Maximum frequency in N

    ' Working variables for the optimizer
    Dim RumbleR1 As Double
    Dim RumbleR2 As Double
    ''' <summary>
    ''' Capacitors are held here in farads while BCD stores microfarads, so XML_Load divides by 10^6
    ''' and Calculate_Maximum multiplies by 10^6.
    ''' </summary>
    Dim RumbleC1 As Double
    Dim RumbleC2 As Double
    Dim MFBPC1 As Double 'Capacitor, Farads
    Dim MFBPR1 As Double 'Resistor, Ohms
    Dim MFBPR2 As Double 'Resistor, Ohms
    Dim MFBPR3 As Double 'Resistor, Ohms

    Dim capacitor_values() As Double = {0.01, 0.022, 0.033, 0.047, 0.056, 0.068,
                                        0.082, 0.1, 0.22, 0.33, 0.47,
                                        0.68, 0.82, 1.0, 1.2, 1.5}
    ''' <summary>
    ''' Candidate capacitor values in microfarads for every search mode, nine in all.
    ''' </summary>
    Dim Opt_Cap_values() As Double = {0.068, 0.082, 0.1, 0.22, 0.33, 0.47, 0.68, 0.82, 1.0}
    ''' <summary>
    ''' With nine capacitor and six resistor candidates, the full search visits 6^5 × 9^3 =
    ''' 5,668,704 combinations, C1 = C2 visits 6^5 × 9^2 = 629,856, and caps only visits 9^3 = 729.
    ''' </summary>
    Dim number_of_capacitor_values = Opt_Cap_values.Count

    Dim resistor_values() As Double = {1000, 1200, 1500, 1800, 2200, 2700,
                                       3300, 4700, 6800, 8200, 10000, 12000,
                                       15000, 18000, 22000, 27000, 33000, 47000,
                                       56000, 68000, 82000, 100000}
    ''' <summary>
    ''' Only these six resistor values are searched, so the optimizer never tries a resistor below
    ''' 33000 ohms.
    ''' </summary>
    Dim Opt_Res_values() As Double = {33000, 47000, 56000, 68000, 82000, 100000}
    Dim number_of_resistor_values = Opt_Res_values.Count

    ''' <summary>
    ''' Set by Range_check; each flag reports only its own filter's limits.
    ''' </summary>
    Dim Rumble_parameters_OK As Boolean
    Dim MFBP_parameters_OK As Boolean

    ' Variables used for checking the response
    Dim RumbleQ As Double
    ''' <summary>
    ''' Filter parameters computed by Range_check for the current candidate; the frequencies are
    ''' stored with the best candidate.
    ''' </summary>
    Dim RumbleF As Double
    Dim MFBPQ As Double
    Dim MFBPF As Double
    Dim MFBPG As Double
    ''' <summary>
    ''' Set by a second Run_Button click while a search runs; the nested loops poll it right after
    ''' Application.DoEvents.
    ''' </summary>
    Dim Abort_flag As Boolean = False
    ''' <summary>
    ''' The allowed ceiling is F0 + Max_Peak, and the text box handler keeps Max_Peak between 0 and
    ''' 10.
    ''' </summary>
    Dim Max_Peak As Double = 0.0 'SPL level above flat response allowed at bass system
    ''' <summary>
    ''' A candidate must be more than this many dB below F0 at grid index 0 to pass
    ''' Calculate_Maximum.
    ''' </summary>
    Dim Atten_10Hz As Double = 20 'dB attenuation at 10Hz, relative to f0
    Dim SPL_OK As Boolean = False

    ''' <summary>
    ''' These arrays hold 500 points, but the filter responses, SPL_total and Max_SPL_array are
    ''' filled only at indices 0 to 159; higher indices keep their Array_init values and are still
    ''' plotted.
    ''' </summary>
    Dim Rumble_Response(499) As Complex    'Complex response of rumble filter
    Dim MFBP_Response(499) As Complex      'Complex response of MFBP
    Dim Active_Filters(499) As Complex
    ''' <summary>
    ''' Complex driver-plus-box response from the woofer model; the filter responses multiply it
    ''' point by point.
    ''' </summary>
    Dim SPL(499) As Complex
    Dim SPL_total(499) As Double
    Dim Max_SPL_array(499) As Double
    Dim Opt_Freq_array(499) As Double

    ''' <summary>
    ''' Order matters: components are read before the labels are filled, and Array_init must load
    ''' SPL and compute a first response before Update_max_level triggers the full redraw.
    ''' </summary>
    Public Sub Optimizer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Color_Chooser.Color_set(Me)

        ' Set default frequencies in Hz
        Min_Freq = 20.0
        Max_Freq = 40.0

        ' The default 20–40 Hz window is converted to grid indices.
        Min_Freq_N = get_N_from_F(Min_Freq)
        Max_Freq_N = get_N_from_F(Max_Freq)

        ' Set default Max_Peak and 10Hz attenuation
        Max_Peak = 3.0   'dB
        Atten_10Hz = 20.0

        Call XML_Load()
        Call Textbox_Init()
        ' Initialize arrays
        Call Array_init()
        ' Set up plots
        Call Chart_init()  ' Done once at initialization
        Call Amp_chart_init()
        Call Update_max_level()


        ' Per the message, an F0 of zero means the box model has not been run; this check comes
        ' after all initialization, so the form is already drawn when it closes.
        If Box_model.F0 = 0 Then
            MsgBox("Please run the box model before using this tool")
            Me.Close()
        End If

        ' Select optimizer option
        Caps_Only_RadioButton.PerformClick()
    End Sub
    ''' <summary>
    ''' Copies the stored component values into the working fields, converting capacitors from
    ''' microfarads to farads.
    ''' </summary>
    Sub XML_Load()
        RumbleR1 = BCD.Amp.Active_Filters.Rumble.R1
        RumbleR2 = BCD.Amp.Active_Filters.Rumble.R2
        RumbleC1 = BCD.Amp.Active_Filters.Rumble.C1 / 10 ^ 6
        RumbleC2 = BCD.Amp.Active_Filters.Rumble.C2 / 10 ^ 6
        MFBPC1 = BCD.Amp.Active_Filters.MFBP.C / 10 ^ 6 'Capacitor, Farads
        MFBPR1 = BCD.Amp.Active_Filters.MFBP.R1 'Resistor, Ohms
        MFBPR2 = BCD.Amp.Active_Filters.MFBP.R2 'Resistor, Ohms
        MFBPR3 = BCD.Amp.Active_Filters.MFBP.R3 'Resistor, Ohms
    End Sub
    ''' <summary>
    ''' Shows the working values, with capacitors back in microfarads, and syncs the trackbars;
    ''' setting Max_Peak_TextBox.Text fires its TextChanged handler, which redraws the chart.
    ''' </summary>
    Sub Textbox_Init()
        ' Enter initial values of the existing SD100 circuit
        Rumble_R1_label.Text = Str(RumbleR1)
        Rumble_R2_label.Text = Str(RumbleR2)
        Rumble_C1_label.Text = Str(RumbleC1 * 10 ^ 6)
        Rumble_C2_label.Text = Str(RumbleC2 * 10 ^ 6)
        MFBP_C1_label.Text = Str(MFBPC1 * 10 ^ 6)
        MFBP_R1_label.Text = Str(MFBPR1)
        MFBP_R2_label.Text = Str(MFBPR2)
        MFBP_R3_label.Text = Str(MFBPR3)

        Max_Peak_TextBox.Text = Str(Max_Peak)

        Run_Button.BackColor = Color.Green
        Run_Button.ForeColor = Color.White

        ' Grid indices run from 0 to 159, so both trackbars stop at Opt_samples - 1.
        Min_Freq_TrackBar.Maximum = (Opt_samples - 1)
        Max_Freq_TrackBar.Maximum = (Opt_samples - 1)

        Min_Freq_TrackBar.Value = Min_Freq_N
        Max_Freq_TrackBar.Value = Max_Freq_N

        Atten_10Hz_TrackBar.Value = Atten_10Hz
        Atten_10Hz_TextBox.Text = Str(Atten_10Hz)
    End Sub

    ''' <summary>
    ''' Resets the traces to unity and loads the woofer model's complex response, then computes a
    ''' first response with the loaded components.
    ''' </summary>
    Sub Array_init()
        For i = 0 To 499
            Rumble_Response(i) = toComplex(1.0, 0.0)
            MFBP_Response(i) = toComplex(1.0, 0.0)
            SPL_total(i) = 1.0
            Max_SPL_array(i) = 1.0
            Opt_Freq_array(i) = 1.0
            'Define psuedo-SPL response to include both the driver and cabinet
            SPL(i) = Arrays.Woofer.Modeled_Response(Box_model.Selected_Driver, i)

        Next
        ' Calculate and compare response
        Call Calculate_Response()
    End Sub

    ''' <summary>
    ''' Search modes; Run_Button performs no search for Experimental.
    ''' </summary>
    Enum optimizer_option
        All_components
        C1_equals_C2
        Only_Caps
        Experimental
    End Enum
    ''' <summary>
    ''' Set by the radio buttons; Load clicks Caps_Only, so Only_Caps is the starting mode.
    ''' </summary>
    Dim opt_enum As optimizer_option

    ' When "All_components" radio button is selected
    Private Sub All_Components_CheckedChanged(sender As Object, e As EventArgs) Handles All_Components_RadioButton.CheckedChanged
        opt_enum = optimizer_option.All_components
    End Sub

    ' When "C1_C2" radio button is selected
    Private Sub C1_C2_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles C1_C2_RadioButton.CheckedChanged
        opt_enum = optimizer_option.C1_equals_C2
    End Sub

    ' When "Caps_only" radio button is selected
    Private Sub Caps_Only_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Caps_Only_RadioButton.CheckedChanged
        opt_enum = optimizer_option.Only_Caps
    End Sub

    ' When "Experimental" radio button is selected
    Private Sub Experimental_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Experimental_RadioButton.CheckedChanged
        opt_enum = optimizer_option.Experimental
    End Sub

    ' When user wants to restore SD100 default parameters
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Restore_defaults_CheckBox.CheckedChanged

        ' The Focused test lets only a user's click act, so programmatic changes such as the
        ' uncheck at the start of a run do not reload defaults.
        If Restore_defaults_CheckBox.Focused Then  'Workaround for problem that arises with previous version
            If Restore_defaults_CheckBox.Checked Then
                ' Defaults are written into BCD first, then read back into the working fields and
                ' labels.
                Call Load_Defaults()
                Call XML_Load()
                Call Textbox_Init()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Overwrites the stored components with fixed values, capacitors in microfarads. Worked check:
    ''' rumble Q = sqrt(57600/10000)/2 = 1.2 and F ≈ 30.1 Hz; MFBP F ≈ 45.8 Hz, Q ≈ 2.0 and gain
    ''' 30000/(2·12000) = 1.25, all inside the Range_check limits.
    ''' </summary>
    Sub Load_Defaults()
        ' Restore defaults

        ' Enter initial values of the existing SD100 circuit
        BCD.Amp.Active_Filters.Rumble.R1 = 10000  'Resistor, Ohms
        BCD.Amp.Active_Filters.Rumble.R2 = 57600  'Resistor, Ohms
        BCD.Amp.Active_Filters.Rumble.C1 = 0.22   'Capacitor, uF
        BCD.Amp.Active_Filters.Rumble.C2 = 0.22   'Capacitor, uF

        BCD.Amp.Active_Filters.MFBP.R1 = 12000  'Resistor, Ohms
        BCD.Amp.Active_Filters.MFBP.R2 = 30000  'Resistor, Ohms
        BCD.Amp.Active_Filters.MFBP.R3 = 2150   'Resistor, Ohms
        BCD.Amp.Active_Filters.MFBP.C = 0.47    'Capacitor, uF

    End Sub

    ''' <summary>
    ''' Val reads the leading number, so text that does not start with a digit reads as 0 and is
    ''' accepted; values outside 0–10 leave Max_Peak unchanged, but the traces are still redrawn.
    ''' </summary>
    Private Sub Max_Peak_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Max_Peak_TextBox.TextChanged
        ' Read max_peak from text box
        ' Make sure that entry value is between 0 and 10 dB
        If Val(Max_Peak_TextBox.Text) >= 0.0 And Val(Max_Peak_TextBox.Text) <= 10 Then
            Max_Peak = Val(Max_Peak_TextBox.Text)
            ' Setting Value in code does not raise the Scroll event, so this does not loop back
            ' through Max_Peak_trackbar_Scroll.
            Max_Peak_trackbar.Value = Max_Peak

            Call Update_max_level()
        End If

        Call Update_Freq_Range()

    End Sub

    ''' <summary>
    ''' Setting the text box here fires Atten_10Hz_TextBox_TextChanged, which re-reads the same
    ''' value and redraws again.
    ''' </summary>
    Private Sub Atten_10Hz_Scroll(sender As Object, e As EventArgs) Handles Atten_10Hz_TrackBar.Scroll

        Atten_10Hz = Atten_10Hz_TrackBar.Value
        Atten_10Hz_TextBox.Text = Atten_10Hz

        Call Update_Freq_Range()
    End Sub

    ''' <summary>
    ''' Values outside 0–40 are ignored, so the trackbar keeps its previous position.
    ''' </summary>
    Private Sub Atten_10Hz_TextBox_TextChanged(sender As Object, e As EventArgs) Handles Atten_10Hz_TextBox.TextChanged

        ' Read 10Hz attenuation from text box
        ' Make sure that entry value is between 0 and 40 dB
        If Val(Atten_10Hz_TextBox.Text) >= 0.0 And Val(Atten_10Hz_TextBox.Text) <= 40 Then
            Atten_10Hz = Val(Atten_10Hz_TextBox.Text)
            Atten_10Hz_TrackBar.Value = Atten_10Hz
        End If

        Call Update_Freq_Range()

    End Sub

    ''' <summary>
    ''' Setting the text box also fires its TextChanged handler, which re-reads the value and
    ''' updates the ceiling a second time.
    ''' </summary>
    Private Sub Max_Peak_trackbar_Scroll(sender As Object, e As EventArgs) Handles Max_Peak_trackbar.Scroll

        Max_Peak = Max_Peak_trackbar.Value
        Max_Peak_TextBox.Text = Max_Peak

        Call Update_max_level()

    End Sub

    ''' <summary>
    ''' Fills the ceiling trace, series 4, with F0 + Max_Peak at indices 0 to 159, the same limit
    ''' Calculate_Maximum enforces; for example, F0 = 90 and Max_Peak = 3 draw a flat line at 93.
    ''' </summary>
    Sub Update_max_level()
        For N = 0 To 159

            ' add max_peak to SPL in each graph position
            Max_SPL_array(N) = Max_Peak + Box_model.F0

        Next
        Call Update_Freq_Range()
    End Sub
    ''' <summary>
    ''' Keeps Min below Max: dragging Min onto or past Max pushes Max to Min + 1, but at the top
    ''' index 159 there is no room, so Min_Freq_N stays unchanged while the trackbar shows 159.
    ''' </summary>
    Private Sub Min_Freq_Scroll(sender As Object, e As EventArgs) Handles Min_Freq_TrackBar.Scroll

        If Min_Freq_TrackBar.Focused Then 'Workaround for problem that arises with previous version
            If Min_Freq_TrackBar.Value < Max_Freq_TrackBar.Value Then
                Min_Freq_N = Min_Freq_TrackBar.Value
            ElseIf Min_Freq_TrackBar.Value < Opt_samples - 1 Then
                Min_Freq_N = Min_Freq_TrackBar.Value
                Max_Freq_TrackBar.Value = Min_Freq_N + 1
                Max_Freq_N = Max_Freq_TrackBar.Value
            End If

            Call Update_Freq_Range()
        End If

    End Sub

    ''' <summary>
    ''' Dragging Max onto or below Min pulls Min to Max - 1; at index 0 nothing changes.
    ''' </summary>
    Private Sub Max_Freq_Scroll(sender As Object, e As EventArgs) Handles Max_Freq_TrackBar.Scroll

        If Max_Freq_TrackBar.Focused Then  'Workaround for problem that arises with previous version
            If Max_Freq_TrackBar.Value > Min_Freq_TrackBar.Value Then
                Max_Freq_N = Max_Freq_TrackBar.Value
            ElseIf Max_Freq_TrackBar.Value > 0 Then
                Max_Freq_N = Max_Freq_TrackBar.Value
                Min_Freq_TrackBar.Value = Max_Freq_N - 1
                Min_Freq_N = Min_Freq_TrackBar.Value
            End If

            Call Update_Freq_Range()
        End If

    End Sub
    ''' <summary>
    ''' Draws the target mask, series 5: F0 - Atten_10Hz below the window, F0 inside it, 0 above.
    ''' For example, a window of 10–30 with F0 = 90 and Atten_10Hz = 20 gives 70 at indices 0–9, 90
    ''' at 10–30 and 0 from 31 to 499.
    ''' </summary>
    Sub Update_Freq_Range()

        For i = 0 To 499

            If i < Min_Freq_N Then
                Opt_Freq_array(i) = Box_model.F0 - Atten_10Hz
            ElseIf i >= Min_Freq_N And i <= Max_Freq_N Then
                Opt_Freq_array(i) = Box_model.F0
            ElseIf i > Max_Freq_N Then
                Opt_Freq_array(i) = 0.0
            End If

        Next

        Call Update_Plot()

    End Sub

    ''' <summary>
    ''' One button both starts and aborts. Green means idle, so a click starts a search and turns
    ''' the button red; a click while it is red only sets Abort_flag, which the running loop sees
    ''' after its next Application.DoEvents.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Run_Button.Click
        ' Reset on every click, so a new search does not compete with the best result of an
        ' earlier one.
        Max_SPL_level = -100000.0  'Initialize the max level 
        If Run_Button.BackColor = Color.Green Then
            Run_Button.BackColor = Color.Red
            ' Repaints now, since the search holds the UI thread except at DoEvents calls.
            Run_Button.Update()
            Abort_flag = False

            ' Unchecked in code; the Focused test in its handler keeps this from reloading
            ' defaults.
            Restore_defaults_CheckBox.Checked = False


            Select Case opt_enum
                Case optimizer_option.All_components
                    Call Optimize_All()
                Case optimizer_option.C1_equals_C2
                    Call Optimize_C1_equals_C2()
                Case optimizer_option.Only_Caps
                    ' The caps-only search fixes the resistors at the defaults: they are written
                    ' into BCD and loaded before the loop varies only the three capacitors.
                    Call Load_Defaults()
                    Call XML_Load()
                    Call Optimize_Only_Caps()
                Case optimizer_option.Experimental
            End Select

            Run_Button.BackColor = Color.Green
        Else
            Abort_flag = True
        End If

    End Sub

    ''' <summary>
    ''' Exhaustive search of all eight components over the short value lists; abort is polled once
    ''' per MFBPR1 value, which is every 6·6·9 = 324 candidates.
    ''' </summary>
    Sub Optimize_All()
        For m1 As Integer = 0 To number_of_resistor_values - 1
            RumbleR1 = Opt_Res_values(m1)
            For m2 As Integer = 0 To number_of_resistor_values - 1
                RumbleR2 = Opt_Res_values(m2)
                For M3 As Integer = 0 To number_of_capacitor_values - 1
                    RumbleC1 = Opt_Cap_values(M3) / 10 ^ 6
                    For M4 As Integer = 0 To number_of_capacitor_values - 1
                        RumbleC2 = Opt_Cap_values(M4) / 10 ^ 6
                        For M5 As Integer = 0 To number_of_resistor_values - 1
                            MFBPR1 = Opt_Res_values(M5)
                            Application.DoEvents()
                            If Abort_flag Then Exit Sub
                            For M6 As Integer = 0 To number_of_resistor_values - 1
                                MFBPR2 = Opt_Res_values(M6)
                                For M7 As Integer = 0 To number_of_resistor_values - 1
                                    MFBPR3 = Opt_Res_values(M7)
                                    For M8 As Integer = 0 To number_of_capacitor_values - 1
                                        MFBPC1 = Opt_Cap_values(M8) / 10 ^ 6
                                        If Range_check() Then
                                            Call Calculate_Response()
                                            Call Calculate_Maximum()
                                        End If
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same as Optimize_All but with C2 tied to C1; abort is again polled every 324 candidates.
    ''' </summary>
    Sub Optimize_C1_equals_C2()

        For m1 As Integer = 0 To number_of_resistor_values - 1
            RumbleR1 = Opt_Res_values(m1)
            For m2 As Integer = 0 To number_of_resistor_values - 1
                RumbleR2 = Opt_Res_values(m2)
                For m3 As Integer = 0 To number_of_capacitor_values - 1
                    RumbleC1 = Opt_Cap_values(m3) / 10 ^ 6
                    RumbleC2 = RumbleC1
                    For m4 As Integer = 0 To number_of_resistor_values - 1
                        MFBPR1 = Opt_Res_values(m4)
                        Application.DoEvents()
                        If Abort_flag Then Exit Sub
                        For m5 As Integer = 0 To number_of_resistor_values - 1
                            MFBPR2 = Opt_Res_values(m5)
                            For m6 As Integer = 0 To number_of_resistor_values - 1
                                MFBPR3 = Opt_Res_values(m6)
                                For m7 As Integer = 0 To number_of_capacitor_values - 1
                                    MFBPC1 = Opt_Cap_values(m7) / 10 ^ 6
                                    If Range_check() Then
                                        Call Calculate_Response()
                                        Call Calculate_Maximum()
                                    End If
                                Next
                            Next
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Varies only rumble C1, C2 and MFBP C over the nine values, 729 candidates; it makes no
    ''' DoEvents call, so Abort_flag is not checked during this loop.
    ''' </summary>
    Sub Optimize_Only_Caps()

        For m1 As Integer = 0 To number_of_capacitor_values - 1
            RumbleC1 = Opt_Cap_values(m1) / 10 ^ 6
            For m2 As Integer = 0 To number_of_capacitor_values - 1
                RumbleC2 = Opt_Cap_values(m2) / 10 ^ 6
                For m3 As Integer = 0 To number_of_capacitor_values - 1
                    MFBPC1 = Opt_Cap_values(m3) / 10 ^ 6
                    If Range_check() Then
                        Call Calculate_Response()
                        Call Calculate_Maximum()
                    End If
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Computes each filter's Q and frequency, plus the MFBP gain, from the working fields, keeps
    ''' them in fields used later, and returns True only if every limit holds; all bounds are
    ''' inclusive.
    ''' </summary>
    Function Range_check() As Boolean
        ' Calculates rumble and MFBP filter parameters
        ' returns true if all parameters are within range
        Dim range_flag As Boolean = False
        Rumble_parameters_OK = True
        MFBP_parameters_OK = True

        ' Rumble filter Q
        RumbleQ = Math.Sqrt((RumbleC2 / RumbleC1) * (RumbleR2 / RumbleR1)) / ((RumbleC2 / RumbleC1) + 1)

        ' Rumble filter F
        RumbleF = (1 / Math.Sqrt(RumbleC1 * RumbleC2 * RumbleR1 * RumbleR2)) / 2 / Math.PI

        ' Make sure that Q is between 0.1 and 10
        If RumbleQ < .1 Or RumbleQ > 10 Then
            Rumble_parameters_OK = False
        End If
        ' Make sure that F is between 5 and 100 Hz
        If RumbleF < 5 Or RumbleF > 100 Then
            Rumble_parameters_OK = False
        End If

        ' MFBP PARAMETERS
        ' MFBP F
        MFBPF = (1 / (2 * Math.PI * MFBPC1)) * Math.Sqrt((MFBPR1 + MFBPR3) / (MFBPR1 * MFBPR2 * MFBPR3))

        ' MFBP Q
        MFBPQ = MFBPF * Math.PI * MFBPR2 * MFBPC1

        'MFBP Gain
        MFBPG = MFBPR2 / (2 * MFBPR1)

        If MFBPQ < .1 Or MFBPQ > 10 Then
            MFBP_parameters_OK = False
        End If
        If MFBPF < 10 Or MFBPF > 100 Then
            MFBP_parameters_OK = False
        End If
        ' MFBPG is the band-pass peak gain; Calculate_Response adds the band-pass to unity, so the
        ' boost at MFBPF is 1 + MFBPG, which for the defaults is 2.25, about 7 dB.
        If MFBPG < 1 Or MFBPG > 10 Then
            MFBP_parameters_OK = False
        End If

        ' Both checks are always evaluated, so each flag reflects its own filter even when the
        ' other one fails.
        If Rumble_parameters_OK And MFBP_parameters_OK Then
            range_flag = True
        End If

        Return range_flag

    End Function

    ''' <summary>
    ''' Builds s = j2πf at grid indices 0–159 and evaluates both filter transfer functions, then the
    ''' combined level in dB.
    ''' </summary>
    Sub Calculate_Response()

        'Sets up neccesary constants
        Dim T1 As Complex = toComplex(2 * Math.PI, 0)
        Dim i As Complex = toComplex(0, 1)
        Dim s As Complex
        Dim s2 As Complex
        Dim s3 As Complex
        Dim denom As Complex
        Dim nom As Complex

        For F = 0 To 159

            'Calculates Rumble Filter Frequency Response
            s = (i * T1) * toComplex(Frequency(F), 0)
            s2 = s ^ 2
            nom = s ^ 2
            ' The constant term equals (2π·RumbleF)², so this high-pass tends to 1 well above
            ' RumbleF and falls as s² well below it.
            denom = s ^ 2 + (s * toComplex((1.0 / (RumbleR2 * RumbleC1) + 1.0 / (RumbleR2 * RumbleC2)), 0)) _
            + toComplex((1.0 / (RumbleR1 * RumbleR2 * RumbleC1 * RumbleC2)), 0)
            Rumble_Response(F) = nom / denom

        Next

        'Calculates MFBP Filter
        For F = 0 To 159
            'Program a 2nd-order MFBP filter
            s = (i * T1) * toComplex(Frequency(F), 0)
            ' Inverting multiple-feedback band-pass with peak gain R2/(2·R1) at MFBPF; the -1
            ' below cancels the inversion and the +1 adds the direct signal, giving about unity
            ' far from MFBPF and 1 + MFBPG at it.
            nom = s * toComplex(-1.0 * MFBPR2 * MFBPR3 * MFBPC1 / (MFBPR1 + MFBPR3), 0.0)
            s2 = toComplex(2.0 * MFBPR1 * MFBPR3 * MFBPC1 / (MFBPR1 + MFBPR3), 0.0)
            s2 = s2 * s
            s3 = toComplex(MFBPR1 * MFBPR2 * MFBPR3 * MFBPC1 * MFBPC1 / (MFBPR1 + MFBPR3), 0.0)
            denom = toComplex(1.0, 0) + s2 + s3 * s ^ 2
            MFBP_Response(F) = ((nom / denom) * toComplex(-1.0, 0)) + toComplex(1, 0)

        Next

        'Calculates the Total SPL
        For F = 0 To 159
            ' The dB level is offset by F0, so a flat unity product sits exactly at F0, the
            ' reference used by the ceiling and the mask.
            SPL_total(F) = (20.0 * Math.Log10(ComplexMath.Mag(SPL(F) * Rumble_Response(F) * MFBP_Response(F)))) + Box_model.F0
        Next
    End Sub

    ''' <summary>
    ''' Rejects a candidate that is not far enough below F0 at index 0 or that exceeds F0 + Max_Peak
    ''' anywhere in 0–159, then scores a passing candidate by its dB sum over the window.
    ''' </summary>
    Sub Calculate_Maximum()

        ' Check to make sure that we've crossed the Atten_10Hz threshold
        If Box_model.F0 - SPL_total(0) > Atten_10Hz Then
            SPL_OK = True
        Else
            SPL_OK = False
            Exit Sub
        End If

        ' Check maximum SPL at any point
        For i = 0 To 159
            If SPL_total(i) - Max_Peak > Box_model.F0 Then
                SPL_OK = False
                Exit For
            End If
        Next

        ' Add up SPL levels between desired frequency points
        SPL_level_sum = 0.0
        ' Both window ends are included in the sum.
        For i = Min_Freq_N To Max_Freq_N
            SPL_level_sum += SPL_total(i)
        Next

        ' Compare max value with max levels for the tested components
        If SPL_level_sum > Max_SPL_level And SPL_OK Then
            Max_SPL_level = SPL_level_sum
            ' If test (based on total SPL) has larger SPL (flatter response), then record variable values
            BCD.Amp.Active_Filters.Rumble.R1 = RumbleR1
            Rumble_R1_label.Text = Str(RumbleR1)
            Rumble_R1_label.Update()
            BCD.Amp.Active_Filters.Rumble.R2 = RumbleR2
            Rumble_R2_label.Text = Str(RumbleR2)
            Rumble_R2_label.Update()
            BCD.Amp.Active_Filters.Rumble.C1 = RumbleC1 * 10 ^ 6
            Rumble_C1_label.Text = Str(RumbleC1 * 10 ^ 6)
            Rumble_C1_label.Update()
            BCD.Amp.Active_Filters.Rumble.C2 = RumbleC2 * 10 ^ 6
            Rumble_C2_label.Text = Str(RumbleC2 * 10 ^ 6)
            Rumble_C2_label.Update()

            BCD.Amp.Active_Filters.MFBP.C = MFBPC1 * 10 ^ 6
            MFBP_C1_label.Text = Str(MFBPC1 * 10 ^ 6)
            MFBP_C1_label.Update()
            BCD.Amp.Active_Filters.MFBP.R1 = MFBPR1
            MFBP_R1_label.Text = Str(MFBPR1)
            MFBP_R1_label.Update()
            BCD.Amp.Active_Filters.MFBP.R2 = MFBPR2
            MFBP_R2_label.Text = Str(MFBPR2)
            MFBP_R2_label.Update()
            BCD.Amp.Active_Filters.MFBP.R3 = MFBPR3
            MFBP_R3_label.Text = Str(MFBPR3)
            MFBP_R3_label.Update()


            ' These frequencies come from the Range_check that just accepted this same candidate.
            BCD.Amp.Active_Filters.Rumble.freq = RumbleF
            BCD.Amp.Active_Filters.MFBP.freq = MFBPF

            ' Redraws from the response arrays, which at this moment hold this candidate.
            Call Update_Plot()

        End If

    End Sub

    ''' <summary>
    ''' Maps hertz to a grid index on a log scale starting at 10 Hz: 10 Hz gives N = 0, and each
    ''' freq_step_size in log10 adds one; Math.Round rounds halves to even.
    ''' </summary>
    Function get_N_from_F(freq) As Integer
        Dim _N As Integer

        'calculate N from F
        _N = Math.Round(Math.Log10(freq / 10) / freq_step_size)
        Return _N
    End Function

    ''' <summary>
    ''' Preloads 500 points in series 0–3; Update_Plot clears and rebuilds all six series each time
    ''' it runs.
    ''' </summary>
    Sub Chart_init()
        For i = 0 To 499
            Amp_Chart.Series(0).Points.AddXY(Frequency(i), 0)
            Amp_Chart.Series(1).Points.AddXY(Frequency(i), 0)
            Amp_Chart.Series(2).Points.AddXY(Frequency(i), 0)
            Amp_Chart.Series(3).Points.AddXY(Frequency(i), 0)
        Next
    End Sub

    ''' <summary>
    ''' Filter magnitudes and the woofer response are plotted in dB relative to unity, while
    ''' SPL_total, the ceiling and the mask are absolute levels around F0.
    ''' </summary>
    Sub Update_Plot()
        ' Clear old series data in preparation for new run
        Amp_Chart.Series(0).Points.Clear()
        Amp_Chart.Series(1).Points.Clear()
        Amp_Chart.Series(2).Points.Clear()
        Amp_Chart.Series(3).Points.Clear()
        Amp_Chart.Series(4).Points.Clear()
        Amp_Chart.Series(5).Points.Clear()
        For i = 0 To 499

            Amp_Chart.Series(0).Points.AddXY(Frequency(i), 20 * Math.Log10(ComplexMath.Mag(Rumble_Response(i))))
            Amp_Chart.Series(1).Points.AddXY(Frequency(i), 20 * Math.Log10(ComplexMath.Mag(MFBP_Response(i))))
            Amp_Chart.Series(2).Points.AddXY(Frequency(i), 20 * Math.Log10(ComplexMath.Mag(SPL(i))))
            Amp_Chart.Series(3).Points.AddXY(Frequency(i), SPL_total(i))
            Amp_Chart.Series(4).Points.AddXY(Frequency(i), Max_SPL_array(i))
            Amp_Chart.Series(5).Points.AddXY(Frequency(i), Opt_Freq_array(i))

        Next
        Amp_Chart.Update()
    End Sub

    ''' <summary>
    ''' Applies the saved chart appearance from BCD.Project.Chart_options, passing each HTML color
    ''' string through Color_Chooser.get_color_from_XML.
    ''' </summary>
    Sub Amp_chart_init()

        ' General appearance (read from saved options)
        Amp_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Amp_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Amp_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Amp_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        Amp_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Amp_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Amp_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Amp_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Amp_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Amp_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Amp_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For i = 0 To Amp_Chart.Series.Count - 1
            Amp_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        ' Grid/Axis
        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Amp_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Amp_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        'Handle special case for frequency range chart
        Amp_Chart.Series(5).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1
    End Sub

End Class
