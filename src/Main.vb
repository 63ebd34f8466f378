''' <summary>
''' Main window of the program, holding the shared design object BCD, the shared frequency grid and
''' response arrays, and the delegates through which other windows are redrawn or recalculated. On
''' load it copies the woofer parameters, selects the 3-way configuration and runs Array_init,
''' Baffle_Defaults and Init_PCD_defaults, which reset the arrays, baffle geometry and crossover
''' targets for whatever BCD.Spkr.Configuration holds. Each design-window button opens its window
''' only while that window's open flag is False, stores the new window's methods in the matching
''' delegate fields and sets the flag. Later code calls those delegates only after testing the flag
''' or checking for Nothing. Designs are saved and loaded as XML by serializing BCD, and loading
''' passes the new configuration through XML_Load before BCD is replaced.
''' </summary>
Public Class Main
    ''' <summary>
    ''' The single design object every method here reads and writes; LoadDesign replaces this
    ''' reference with the deserialized object, so code must read BCD afresh rather than keep a copy
    ''' of the reference.
    ''' </summary>
    Public Shared BCD As New Project_XML
    ''' <summary>
    ''' Frequency, driver_data, impedance_data, SystemAmp, SystemPhase and freq_step_size are all
    ''' sized or derived from this count, so changing it changes all of them together.
    ''' </summary>
    Public Const Samples As Integer = 500 'should match fourth element of FRD data arrays
    Public Shared Frequency As Double() = New Double(Samples - 1) {}
    Public Shared sample_rate As Double = 44100
    ''' <summary>
    ''' freq_low and freq_high bound the log-spaced grid built in Array_init; Baffle_Defaults also
    ''' uses freq_low as a 10-unit margin around the midrange enclosure outline.
    ''' </summary>
    Public Const freq_low As Double = 10
    Public Const freq_high As Double = 20000
    Public Shared freq_step_size As Double 'calculated in Array_init
    ''' <summary>
    ''' Indexes the first dimension of the per-driver arrays; only Driver1 to Driver3 (0 to 2) fall
    ''' inside those arrays, because they are sized by maxdrivers, which is 3.
    ''' </summary>
    Public Enum driver_enum
        Driver1 = 0
        Driver2 = 1
        Driver3 = 2
        Driver4 = 3
        Driver5 = 4
        Driver6 = 5
    End Enum

    ''' <summary>
    ''' Indexes the second dimension of SystemAmp and SystemPhase, which have system_series_count +
    ''' 1 = 5 columns, one for each value 0 to 4.
    ''' </summary>
    Public Enum Sys_series_enum
        Summed = 0
        Driver = 1
        Cabinet = 2
        Baffle = 3
        EQ = 4
    End Enum
    ''' <summary>
    ''' Names the middle index of driver_data, whose size 5 matches these five values 0 to 4.
    ''' </summary>
    Public Enum driver_FRDdata
        Ampl = 0
        Phase = 1
        Phase_unwrap = 2
        Min_phase = 3
        Min_phase_unwrap = 4
    End Enum
    ''' <summary>
    ''' Value type of Who_Called_the_Database; What_if is -1, so it can never be used directly as a
    ''' driver array index.
    ''' </summary>
    Public Enum Caller_enum
        What_if = -1
        Driver1 = 0
        Driver2 = 1
    End Enum

    ''' <summary>
    ''' Array_init loops over drivers 0 to maxdrivers - 1, so every per-driver array is filled for
    ''' exactly three drivers.
    ''' </summary>
    Public Const maxdrivers As Integer = 3  'maximum number of input driver FRDs/audio files the program is prepared to work with
    Public Const maxchannels As Integer = 8 'maximum number of output channels the program is prepared to work with
    ''' <summary>
    ''' The configuration handlers set BCD.Spkr.number_of_drivers, not this shared field.
    ''' </summary>
    Public Shared number_of_drivers As Integer = 3
    ''' <summary>
    ''' Array_init sets entries 0 and 1 of the middle index to 90 and entries 2 to 4 to 0 for every
    ''' driver and sample.
    ''' </summary>
    Public Shared driver_data As Double(,,) = New Double(maxdrivers - 1, 4, Samples - 1) {} '(driver #, ampl/phase/delay, frequency #) Complex response
    ''' <summary>
    ''' Array_init sets entry 0 to 8 and entries 1 and 2 to 0, and leaves entries 3 and 4 at their
    ''' default of 0.
    ''' </summary>
    Public Shared impedance_data As Double(,,) = New Double(maxdrivers - 1, 4, Samples - 1) {} '(driver #, R/Xl/Xc, frequency #) Complex impedance
    Public Shared Arrays As New Shared_Arrays
    Public Const system_series_count As Integer = 4 'number of data series (each complex) to sum for system response. (0=Summed speaker response)
    ''' <summary>
    ''' Indexed (sample, series); Array_init zeroes every column, including column
    ''' system_series_count.
    ''' </summary>
    Public Shared SystemAmp As Double(,) = New Double(Samples - 1, system_series_count) {} 'the 0 (zero) trace contains the final SPL
    Public Shared SystemPhase As Double(,) = New Double(Samples - 1, system_series_count) {} 'the 0 (zero) trace contains the final phase
    Public Shared USB_enabled As Boolean = True 'This flag enables the use of the USB interface and should be initialized True if USB interface is present
    Public Shared supress_biquad_calc As Boolean = False
    Public Shared PCD_window_open_flag As Boolean = False
    Public Shared Woofer_box_window_open_flag As Boolean = False
    Public Shared Sys_Response_window_open_flag As Boolean = False
    Public Shared Sel_Drivers_window_open_flag As Boolean = False
    Public Shared Baffle_window_open_flag As Boolean = False
    Public Shared Amp_EQ_window_open_flag As Boolean = False
    Public Shared Compare_window_open_flag As Boolean = False
    Public Shared Spliced_flag As Boolean = False
    Public Shared Baffle_response_enabled As Boolean = False
    Public Shared loaded_from_CSP_file As Boolean = False
    Public Shared Splice_array_is_valid As Boolean = False
    Public Shared Tweeter_offset As Double = 0
    Public Shared Mid_offset As Double = 0
    Public Shared Tweeter_phase_sel As Boolean = True
    Public Shared Mid_phase_sel As Boolean = True
    Public Shared Sys_Phase_sel As Boolean = False
    Public Shared Tweeter_vol As Integer = 0
    Public Shared Woofer_vol As Integer = 0
    Public Shared Mid_vol As Integer = 0
    Public Shared Bass_level As Integer = 0
    Public Shared Treble_level As Integer = 0
    Public Shared Channel_Config As String = "3-way Stereo"
    ''' <summary>
    ''' Parameterless callback type; the fields below hold methods of other windows so this form can
    ''' ask them to redraw or recalculate without holding a reference to them.
    ''' </summary>
    Public Delegate Sub Update_Delegate()
    Public Shared System_Del As Update_Delegate
    ''' <summary>
    ''' The instance delegates from here down are reached through this Main instance, while the
    ''' Shared ones can be called without it; each stays Nothing until the window that fills it is
    ''' opened.
    ''' </summary>
    Public Redraw_System_Amp_chart As Update_Delegate
    Public Redraw_System_Phase_chart As Update_Delegate
    Public Redraw_Crossover_chart As Update_Delegate
    Public Recalc_Crossover As Update_Delegate
    Public Redraw_AmpEQ_chart As Update_Delegate
    Public Redraw_Driver1_chart As Update_Delegate
    Public Redraw_Driver2_chart As Update_Delegate
    Public Redraw_Driver3_chart As Update_Delegate
    Public Redraw_Baffle_chart As Update_Delegate
    Public Redraw_Woofer_SPL_chart As Update_Delegate
    Public Redraw_Woofer_Excursion_chart As Update_Delegate
    Public Update_Baffle_Calc_delegate As Update_Delegate
    ''' <summary>
    ''' Filled only by Design_Woofer_Box_Button_Click, so it is called through
    ''' Update_Derived_using_delegate, which first checks that the box model window is open.
    ''' </summary>
    Public Shared Update_Derived_delegate As Update_Delegate
    Public Shared Update_Benson_delegate As Update_Delegate
    Public Shared Update_WooferBox_Charts_delegate As Update_Delegate
    ''' <summary>
    ''' Set at the end of Main_Load to Update_Config_using_delegate, so other windows can make the
    ''' configuration buttons follow BCD.
    ''' </summary>
    Public Shared Update_Config_delegate As Update_Delegate
    Public Shared driver_type As driver_type_enum
    Public Shared Update_Target_SPL As Update_Delegate
    Public Shared Update_Crossover_SPL As Update_Delegate
    Public Shared Update_Crossover_Offsets As Update_Delegate
    Public Shared Update_Textbook As Update_Delegate
    Public Shared Update_TS_textboxes As Update_Delegate
    Public Shared Update_Comparison_window As Update_Delegate
    Public Shared driver_flag As Boolean
    Public Shared Who_Called_the_Database As Main.Caller_enum
    Public Shared DSP_flag As Boolean
    Public Shared Cabinet_response_flag As Boolean
    Public Shared Baffle_response_flag As Boolean
    Public Shared Room_response_flag As Boolean

    Public Load_drivers_simultaneously As Boolean = False
    Public Disable_system_response As Boolean = False

    'These will be defaulted to the same as the first channel enabled for an amp channel, but any channel can be set by the design software and eventually sent to the PSD with one of the drivers muted.
    Private Const Max_amps As Integer = 8
    Private Const Max_channels As Integer = 6
    Public Shared Channel_selected As Integer
    Public Shared number_of_amps As Integer = 8 'max_amps
    Public Shared number_of_unique_channels = 5
    ''' <summary>
    ''' Integer codes 0 to 4 held as shared fields rather than as an enum.
    ''' </summary>
    Public Shared raw_driver As Integer = 0
    Public Shared BQ_amp As Integer = 1
    Public Shared BQ_and_driver_amp As Integer = 2
    Public Shared Target_response As Integer = 3
    Public Shared BQ_and_driver_phase As Integer = 4
    ''' <summary>
    ''' 262144 is 2^18.
    ''' </summary>
    Public Shared Min_Phase_FFT_size As Integer = 262144
    ''' <summary>
    ''' 20 * log10(31622.7766) = 90, so this is the linear magnitude 10^4.5 of a 90 dB level with
    ''' zero imaginary part; Array_init uses it as the flat starting driver response.
    ''' </summary>
    Public Shared db90 As Complex = toComplex(31622.776601683792, 0) '90 dB
    ''' <summary>
    ''' 13560 in/s times 0.0254 m/in is about 344 m/s.
    ''' </summary>
    Public Const speedofsound As Double = 13560 '(in/sec)
    ''' <summary>
    ''' The value is 180/pi, the number of degrees in one radian, so dividing an angle in degrees by
    ''' it gives radians.
    ''' </summary>
    Public Const angletoradians As Double = 57.29577951308231745

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Order matters here: Woofer_params_init first copies the cabinet woofer's name into driver1,
    ''' and the next lines overwrite all three driver names. Update_Config_delegate is assigned
    ''' last, so it is still Nothing while the configuration handler runs.
    ''' </summary>
    Public Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BCD.Project.Program_name = Program_type.PSD_Lite
        Color_Chooser.Color_set(Me)
        Dim savestr As String = ""
        Woofer_params_init()
        BCD.Spkr.driver1.driver_name = "Woofer"
        BCD.Spkr.driver2.driver_name = "Midrange"
        BCD.Spkr.driver3.driver_name = "Tweeter"
        Me.Config_3_way_Button.Checked = True
        ' Called directly as well, so the array, baffle and crossover defaults are set even if the
        ' button was already checked and setting Checked raised no CheckedChanged event.
        Config_3_way_Button_CheckedChanged(Nothing, Nothing)
        Update_Config_delegate = AddressOf Update_Config_using_delegate
    End Sub
    Public Sub Array_init()
        ' log10(20000 / 10) / 500 = log10(2000) / 500, which is about 0.0066021 decades per
        ' sample.
        freq_step_size = Math.Log10(freq_high / freq_low) / Samples
        Dim driver As Integer, index As Integer, channel As Integer

        For freq = 0 To Samples - 1
            ' The power base is freq_low, which is 10, so each step multiplies by
            ' 10^freq_step_size. Index 0 gives 10 Hz, index 250 gives 10 * 10^1.6505, about 447
            ' Hz, and index 499 gives about 19698 Hz. Dividing by Samples rather than Samples - 1
            ' means the last point stops short of 20000.
            Frequency(freq) = freq_low * Math.Pow(freq_low, freq * freq_step_size) 'log(f_0) = log(freq_low) + ((log(freq_high) - log(freq_low))/Samples) * (index/number_of_samples) 
        Next
        ' Every driver 0 to 2 starts flat: 90 dB response with and without offsets, unity
        ' crossover, baffle and box response, and a purely resistive 8 impedance.
        For index = 0 To Samples - 1
            For driver = 0 To maxdrivers - 1
                Arrays.Driver_response.With_offset(driver, index) = db90
                Arrays.Driver_response.SPL_complex_no_offset(driver, index) = db90
                ' The AC-offset and splice arrays start equal to the With_offset value that was
                ' set just above.
                Arrays.Driver_response.With_AC_offset(driver, index) = Arrays.Driver_response.With_offset(driver, index)
                Arrays.Driver_response.With_AC_offset_and_splice(driver, index) = Arrays.Driver_response.With_offset(driver, index)
                Arrays.Crossover_response.PCD(driver, index) = toComplex(1, 0.0)
                Arrays.Driver_response.Impedance(driver, index) = toComplex(8, 0)
                driver_data(driver, 0, index) = 90.0
                driver_data(driver, 1, index) = 90.0
                driver_data(driver, 2, index) = 0.0
                driver_data(driver, 3, index) = 0.0
                driver_data(driver, 4, index) = 0.0

                impedance_data(driver, 0, index) = 8
                impedance_data(driver, 1, index) = 0
                impedance_data(driver, 2, index) = 0
                Arrays.Baffle.Baffle_Response(driver, index) = toComplex(1, 0.0)
                Arrays.Woofer.Modeled_Response(driver, index) = toComplex(1, 0.0)

            Next
        Next
        For index = 0 To Samples - 1
            For channel = 0 To system_series_count
                SystemPhase(index, channel) = 0
                SystemAmp(index, channel) = 0
            Next
        Next
        ' EQ is a single curve indexed by sample only, not one per driver, and starts at unity
        ' gain.
        For index = 0 To Samples - 1
            Arrays.Woofer.Modeled_Response(driver_enum.Driver1, index) = toComplex(1, 0.0)
            Arrays.Amp_EQ_response.EQ(index) = toComplex(1, 0.0)
        Next index


    End Sub
    ''' <summary>
    ''' Point(0,0) is the upper-left corner and Y grows downward, so the tweeter (Y 80) sits above
    ''' the midrange (Y 140), which sits above the woofer (Y 230). All three are centred on X 125,
    ''' the midpoint of the front panel's top edge from 50 to 200.
    ''' </summary>
    Public Sub Baffle_Defaults()
        BCD.Cabinet.Box.Front_Dimensions.number_of_corners = 4
        ' The front outline is a trapezoid, 150 wide at the top (50 to 200) and 210 wide at the
        ' bottom (20 to 230), with a height of 250.
        BCD.Cabinet.Box.Front_Dimensions.corners(0) = New Point(50, 50)
        BCD.Cabinet.Box.Front_Dimensions.corners(1) = New Point(200, 50)
        BCD.Cabinet.Box.Front_Dimensions.corners(2) = New Point(230, 300)
        BCD.Cabinet.Box.Front_Dimensions.corners(3) = New Point(20, 300)

        BCD.Cabinet.Box.Side_Dimensions.number_of_corners = 4
        ' The side outline is a 150 by 250 rectangle.
        BCD.Cabinet.Box.Side_Dimensions.corners(0) = New Point(50, 50)
        BCD.Cabinet.Box.Side_Dimensions.corners(1) = New Point(200, 50)
        BCD.Cabinet.Box.Side_Dimensions.corners(2) = New Point(200, 300)
        BCD.Cabinet.Box.Side_Dimensions.corners(3) = New Point(50, 300)

        BCD.Cabinet.Box.Front_Dimensions.number_of_corners = 4
        BCD.Cabinet.Box.Side_Dimensions.number_of_corners = 4

        BCD.Cabinet.Baffle.Driver1.center = New Point(125, 230) '(2.5, 4.625) Convert to inches
        BCD.Cabinet.Baffle.Driver1.height = 100
        BCD.Cabinet.Baffle.Driver1.width = 100

        BCD.Cabinet.Baffle.Driver2.center = New Point(125, 140) '(2.5, 3) Convert to inches (Point(0,0) is upper left front panel corner)
        BCD.Cabinet.Baffle.Driver2.height = 50
        BCD.Cabinet.Baffle.Driver2.width = 50

        BCD.Cabinet.Baffle.Driver3.center = New Point(125, 80) '(6.25, 1.6) Convert to inches
        BCD.Cabinet.Baffle.Driver3.height = 15
        BCD.Cabinet.Baffle.Driver3.width = 15
        BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness = 0.75 'default, BCD.Controls_checked in driver_box_dim form
        BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness = 0.75

        'Hardwired for now 
        BCD.Cabinet.Box.Front_Dimensions.number_of_corners = 4
        BCD.Cabinet.Box.Side_Dimensions.number_of_corners = 4

        BCD.Spkr.driver2.Enclosure.Front_Dimensions.number_of_corners = 4
        ' The midrange enclosure front outline is a square around the midrange centre, extended by
        ' half its height plus freq_low. With centre (125, 140) and height 50, X runs 125 - 25 -
        ' 10 = 90 to 160 and Y runs 105 to 175. The X extent also uses height, which is equal to
        ' width here.
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(0).X = BCD.Cabinet.Baffle.Driver2.center.X - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(0).Y = BCD.Cabinet.Baffle.Driver2.center.Y - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(1).X = BCD.Cabinet.Baffle.Driver2.center.X + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(1).Y = BCD.Cabinet.Baffle.Driver2.center.Y - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(2).X = BCD.Cabinet.Baffle.Driver2.center.X + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(2).Y = BCD.Cabinet.Baffle.Driver2.center.Y + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(3).X = BCD.Cabinet.Baffle.Driver2.center.X - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(3).Y = BCD.Cabinet.Baffle.Driver2.center.Y + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low

        BCD.Spkr.driver2.Enclosure.Side_Dimensions.number_of_corners = 4
        ' The side outline starts at the cabinet side's left edge (X 50) and runs 70 units back to
        ' X 120, over the same Y range of 105 to 175 as the front outline.
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(0).X = (BCD.Cabinet.Box.Side_Dimensions.corners(0).X)
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(0).Y = BCD.Cabinet.Baffle.Driver2.center.Y - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(1).X = BCD.Cabinet.Box.Side_Dimensions.corners(0).X + 70
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(1).Y = BCD.Cabinet.Baffle.Driver2.center.Y - (BCD.Cabinet.Baffle.Driver2.height / 2) - freq_low
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(2).Y = BCD.Cabinet.Baffle.Driver2.center.Y + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(2).X = BCD.Cabinet.Box.Side_Dimensions.corners(0).X + 70
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(3).X = BCD.Cabinet.Box.Side_Dimensions.corners(0).X
        BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(3).Y = BCD.Cabinet.Baffle.Driver2.center.Y + (BCD.Cabinet.Baffle.Driver2.height / 2) + freq_low

        BCD.Cabinet.Baffle.Measurement_distance = 48 '4 feet default
        BCD.Cabinet.Baffle.Measurement_height = 12 '1 foot default

        BCD.Cabinet.Baffle.Driver1.frame_radius = 4 'radiation area for inf baffle calc should be approx radius of the cone for calculation start at around 100 Hz
        BCD.Cabinet.Baffle.Driver1.depth = 7 'depth of driver frame into the cabinet, measured below C(upper left corner)
        BCD.Cabinet.Baffle.Driver1.magnet_thickness = 1 'thickness of the ring magnet
        BCD.Cabinet.Baffle.Driver1.magnet_diameter = 4 'diameter of the ring magnet
        BCD.Cabinet.Baffle.Driver1.driver_shape = Driver_Shape_enum.Cone
        BCD.Cabinet.Baffle.Driver1.flushmount = True
        BCD.Spkr.driver1.Enclosure.Misc_dimensions.Baffle_thickness = 0.75 'BCD.Controls_checked in driver_and_baffle_dimensions form as the user first enters dimensions

        BCD.Cabinet.Baffle.Driver2.frame_radius = 2.5 'radiation area for inf baffle calc should be approx radius of the cone for calculation start at around 100 Hz
        BCD.Cabinet.Baffle.Driver2.depth = 4 'depth of driver frame below C(upper left corner)
        BCD.Cabinet.Baffle.Driver2.magnet_thickness = 0.8 'thickness of the ring magnet
        BCD.Cabinet.Baffle.Driver2.magnet_diameter = 3 'diameter of the ring magnet
        BCD.Cabinet.Baffle.Driver2.driver_shape = Driver_Shape_enum.Cone
        BCD.Cabinet.Baffle.Driver2.flushmount = True
        BCD.Spkr.driver2.Enclosure.Misc_dimensions.Baffle_thickness = 0.75 'BCD.Controls_checked in driver_and_baffle_dimensions form as the user first enters dimensions

        BCD.Cabinet.Baffle.Driver3.frame_radius = 0 'radiation area for inf baffle calc should be approx radius of the cone for calculation start at around 100 Hz
        BCD.Cabinet.Baffle.Driver3.depth = 0.75 'depth of driver frame below C(upper left corner)
        BCD.Cabinet.Baffle.Driver3.magnet_thickness = 0.75 'thickness of the ring magnet
        BCD.Cabinet.Baffle.Driver3.magnet_diameter = 3 'diameter of the ring magnet
        BCD.Cabinet.Baffle.Driver3.driver_shape = Driver_Shape_enum.Dome
        BCD.Cabinet.Baffle.Driver3.flushmount = True
        BCD.Spkr.driver3.Enclosure.Misc_dimensions.Baffle_thickness = 0.75 'BCD.Controls_checked in driver_and_baffle_dimensions form as the user first enters dimensions

        BCD.Cabinet.Baffle.Driver1.faceplate_thickness = 0.25

    End Sub
    ''' <summary>
    ''' Chooses crossover starting targets from BCD.Spkr.Configuration and pushes each textbook
    ''' frequency and type into PCD_form through its Load_*_Textbook methods. A configuration value
    ''' outside the three cases does nothing. The configuration must be set before this runs, which
    ''' the configuration handlers do.
    ''' </summary>
    Public Sub Init_PCD_defaults()
        Select Case BCD.Spkr.Configuration
            ' Unlike the 2-way and 3-way cases, this one always overwrites the woofer targets,
            ' whatever loaded_from_CSP_file says.
            Case Sys_config_type.Sys_other
                BCD.Crossover.Woofer.Init_LP.Target_freq = 1000
                BCD.Crossover.Woofer.Init_LP.Target_type = "None"
                BCD.Crossover.Woofer.Init_LP.Textbook_freq = 1000
                BCD.Crossover.Woofer.Init_LP.Textbook_type = "Second Order Butterworth"
                PCD_form.Load_LP_Textbook(driver_enum.Driver1, BCD.Crossover.Woofer.Init_LP.Textbook_freq, BCD.Crossover.Woofer.Init_LP.Textbook_type)
            Case Sys_config_type.Sys_2_way
                ' When loaded_from_CSP_file is True, the existing Init values are kept, but the
                ' textbook loads below still run using them.
                If Not loaded_from_CSP_file Then
                    BCD.Crossover.Woofer.Init_LP.Target_freq = 2000
                    BCD.Crossover.Woofer.Init_LP.Target_type = "None"
                    BCD.Crossover.Woofer.Init_LP.Textbook_freq = 2000
                    BCD.Crossover.Woofer.Init_LP.Textbook_type = "Second Order Butterworth"

                    BCD.Crossover.Tweeter.Init_HP.Target_freq = 2000
                    BCD.Crossover.Tweeter.Init_HP.Target_type = "None"
                    BCD.Crossover.Tweeter.Init_HP.Textbook_freq = 2000
                    BCD.Crossover.Tweeter.Init_HP.Textbook_type = "Second Order Butterworth"
                End If
                PCD_form.Load_LP_Textbook(driver_enum.Driver1, BCD.Crossover.Woofer.Init_LP.Textbook_freq, BCD.Crossover.Woofer.Init_LP.Textbook_type)
                PCD_form.Load_HP_Textbook(driver_enum.Driver3, BCD.Crossover.Tweeter.Init_HP.Textbook_freq, BCD.Crossover.Tweeter.Init_HP.Textbook_type)

            Case Sys_config_type.Sys_3_way
                If Not loaded_from_CSP_file Then
                    ' The woofer low-pass and midrange high-pass meet at 300 Hz, and the midrange
                    ' low-pass and tweeter high-pass meet at 3000 Hz, giving the midrange a 300 to
                    ' 3000 Hz band.
                    BCD.Crossover.Woofer.Init_LP.Target_freq = 300
                    BCD.Crossover.Woofer.Init_LP.Target_type = "None"
                    BCD.Crossover.Woofer.Init_LP.Textbook_freq = 300
                    BCD.Crossover.Woofer.Init_LP.Textbook_type = "Second Order Butterworth"

                    BCD.Crossover.Mid1.Init_LP.Target_freq = 3000
                    BCD.Crossover.Mid1.Init_LP.Target_type = "None"
                    BCD.Crossover.Mid1.Init_LP.Textbook_freq = 3000
                    BCD.Crossover.Mid1.Init_LP.Textbook_type = "Second Order Butterworth"

                    BCD.Crossover.Mid1.Init_HP.Target_freq = 300
                    BCD.Crossover.Mid1.Init_HP.Target_type = "None"
                    BCD.Crossover.Mid1.Init_HP.Textbook_freq = 300
                    BCD.Crossover.Mid1.Init_HP.Textbook_type = "Second Order Butterworth"

                    ' In this default the midrange is set to reversed polarity and the tweeter to
                    ' normal polarity.
                    BCD.Spkr.driver2.normal_polarity = False

                    BCD.Crossover.Tweeter.Init_HP.Target_freq = 3000
                    BCD.Crossover.Tweeter.Init_HP.Target_type = "None"
                    BCD.Crossover.Tweeter.Init_HP.Textbook_freq = 3000
                    BCD.Crossover.Tweeter.Init_HP.Textbook_type = "Second Order Butterworth"
                    BCD.Spkr.driver3.normal_polarity = True
                End If

                ' The midrange band is loaded as two textbook halves, the BP1 low-pass and the BP1
                ' high-pass, on Driver2.
                PCD_form.Load_LP_Textbook(driver_enum.Driver1, BCD.Crossover.Woofer.Init_LP.Textbook_freq, BCD.Crossover.Woofer.Init_LP.Textbook_type)
                PCD_form.Load_BP1_LP_Textbook(driver_enum.Driver2, BCD.Crossover.Mid1.Init_LP.Textbook_freq, BCD.Crossover.Mid1.Init_LP.Textbook_type)
                PCD_form.Load_BP1_HP_Textbook(driver_enum.Driver2, BCD.Crossover.Mid1.Init_HP.Textbook_freq, BCD.Crossover.Mid1.Init_HP.Textbook_type)
                PCD_form.Load_HP_Textbook(driver_enum.Driver3, BCD.Crossover.Tweeter.Init_HP.Textbook_freq, BCD.Crossover.Tweeter.Init_HP.Textbook_type)

        End Select
    End Sub
    ''' <summary>
    ''' Checking a configuration button that was not already checked raises its CheckedChanged
    ''' handler. That handler reruns Array_init, Baffle_Defaults and Init_PCD_defaults on BCD.
    ''' </summary>
    Public Sub XML_Load()
        ' Sys_other maps to the single-driver button; any other value leaves the buttons as they
        ' are and triggers no handler.
        Select Case BCD.Spkr.Configuration
            Case Sys_config_type.Sys_other
                Config_single_driver_Button.Checked = True
            Case Sys_config_type.Sys_2_way
                Config_2_way_Button.Checked = True
            Case Sys_config_type.Sys_3_way
                Config_3_way_Button.Checked = True
        End Select
        ' Uses the same "E" and "M" codes that the unit menu handlers store; any other value
        ' leaves both menu checks unchanged.
        Select Case BCD.Project.Units_default
            Case "E"
                Metric_units_MenuItem.Checked = False
                English_units_MenuItem.Checked = True
            Case "M"
                Metric_units_MenuItem.Checked = True
                English_units_MenuItem.Checked = False
        End Select
    End Sub
    ''' <summary>
    ''' Copies the woofer's name and parameters field by field from BCD.Cabinet.Woofer into
    ''' BCD.Spkr.driver1, so driver1 reflects whatever the cabinet woofer holds at the time of the
    ''' call.
    ''' </summary>
    Public Sub Woofer_params_init()
        BCD.Spkr.driver1.driver_name = BCD.Cabinet.Woofer.Name
        BCD.Spkr.driver1.TS_Parameters.Fs = BCD.Cabinet.Woofer.Fs
        BCD.Spkr.driver1.TS_Parameters.Qts = BCD.Cabinet.Woofer.Qts
        BCD.Spkr.driver1.TS_Parameters.Sd = BCD.Cabinet.Woofer.Sd
        BCD.Spkr.driver1.TS_Parameters.Vas = BCD.Cabinet.Woofer.Vas
        BCD.Spkr.driver1.TS_Parameters.Re = BCD.Cabinet.Woofer.Re
        BCD.Spkr.driver1.TS_Parameters.Le = BCD.Cabinet.Woofer.Le
        BCD.Spkr.driver1.TS_Parameters.Xmax = BCD.Cabinet.Woofer.Xmax
    End Sub

    ''' <summary>
    ''' Opens the driver selection window only while its flag is False, and points the three driver
    ''' redraw delegates at the new window so ChartDefaults can redraw it.
    ''' </summary>
    Private Sub Specify_Drivers_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Specify_Drivers_Button.Click
        If Not Sel_Drivers_window_open_flag Then
            Dim Sel_Driver_Form As New Select_drivers
            Redraw_Driver1_chart = AddressOf Sel_Driver_Form.Driver1_Chart_chart_init
            Redraw_Driver2_chart = AddressOf Sel_Driver_Form.Driver2_Chart_chart_init
            Redraw_Driver3_chart = AddressOf Sel_Driver_Form.Driver3_Chart_chart_init

            Sel_Drivers_window_open_flag = True
            Sel_Driver_Form.Show()
        End If
    End Sub
    ''' <summary>
    ''' Registers the new crossover window's redraw, recalculation, SPL, target, textbook and offset
    ''' methods before showing it, so the delegates are ready as soon as the window appears.
    ''' </summary>
    Private Sub Crossover_design_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Crossover_design_button.Click
        If Not PCD_window_open_flag Then

            Dim PCD_form1 As New PCD_form


            Redraw_Crossover_chart = AddressOf PCD_form1.Crossover_chart_init
            Recalc_Crossover = AddressOf PCD_form1.Update_response_using_delegate
            Update_Crossover_SPL = AddressOf PCD_form1.PCD_SPL_calc_delegate
            Update_Target_SPL = AddressOf PCD_form1.PCD_Target_calc_delegate
            Update_Textbook = AddressOf PCD_form1.Load_Textbook_delegate
            Update_Crossover_Offsets = AddressOf PCD_form1.Update_Offset_textboxes

            PCD_window_open_flag = True
            PCD_form1.Show()

        End If
    End Sub

    ''' <summary>
    ''' Same open-once pattern for the amplifier and EQ window; only its chart redraw is registered.
    ''' </summary>
    Private Sub Specify_Amp_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Specify_Amp_Button.Click
        If Not Amp_EQ_window_open_flag Then

            Dim AmpEq_form1 As New Amp_EQ


            Redraw_AmpEQ_chart = AddressOf AmpEq_form1.Amp_EQ_chart_init

            Amp_EQ_window_open_flag = True
            AmpEq_form1.Show()

        End If
    End Sub
    Private Sub Design_Baffle_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Design_Baffle_Button.Click
        If Not Baffle_window_open_flag Then

            Dim Baffle_form1 As New Box_and_Baffle_draw
            ' Delegate.Combine builds a multicast delegate, so one call to Redraw_Baffle_chart
            ' runs SPL_Chart_init and then Phase_Chart_init.
            Redraw_Baffle_chart = [Delegate].Combine(New Update_Delegate(AddressOf Baffle_form1.SPL_Chart_init), New Update_Delegate(AddressOf Baffle_form1.Phase_Chart_init))


            Baffle_window_open_flag = True
            Baffle_form1.Show()

        End If
    End Sub
    Private Sub Design_Woofer_Box_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Design_Woofer_Box_Button.Click
        If Not Woofer_box_window_open_flag Then

            ' The default instance: Derived, Benson, PR_spec and PR_dataview reach this window as Box_model.
            Dim BenLine_form1 As Box_model = My.Forms.Box_model

            ' One redraw delegate and three Shared update delegates are filled here, and they are
            ' the only assignments to them in this class.
            Redraw_Woofer_SPL_chart = AddressOf BenLine_form1.SPL_chart_init
            Update_Benson_delegate = AddressOf BenLine_form1.Update_Benson_delegated
            Update_Derived_delegate = AddressOf BenLine_form1.Update_derived_delegate
            Update_WooferBox_Charts_delegate = AddressOf BenLine_form1.Update_WooferBox_Charts

            Woofer_box_window_open_flag = True
            BenLine_form1.Show()

        End If
    End Sub
    ''' <summary>
    ''' Handles only 2-way and 3-way, so a single-driver configuration leaves the buttons alone.
    ''' Setting Checked raises CheckedChanged only when the value changes, and that event reruns all
    ''' three default routines.
    ''' </summary>
    Public Sub Update_Config_using_delegate()
        If BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Then
            Config_2_way_Button.Checked = True
        ElseIf BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Then
            Config_3_way_Button.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Update_Benson_delegate is Nothing until the box model window has been opened, so the flag
    ''' check keeps this from calling an empty delegate.
    ''' </summary>
    Public Sub Update_Benson_using_delegate()
        If Woofer_box_window_open_flag Then 'need to check here whether the box model form is open
            Update_Benson_delegate()
        End If
    End Sub
    Public Sub Update_Derived_using_delegate()
        If Woofer_box_window_open_flag Then 'need to check here whether the box model form is open
            Update_Derived_delegate()
        End If
    End Sub

    ''' <summary>
    ''' Serializes the whole BCD object to the chosen file; the StreamWriter constructor replaces an
    ''' existing file of that name rather than appending.
    ''' </summary>
    Private Sub SaveDesignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDesignToolStripMenuItem.Click
        Dim mySaveFileDialog As New SaveFileDialog()
        Dim myStream As System.IO.Stream = Nothing
        mySaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        mySaveFileDialog.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"

        If mySaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim myfilename As String
            myfilename = mySaveFileDialog.FileName

            Dim serializer As _
              New System.Xml.Serialization.XmlSerializer(GetType(Project_XML))
            Dim writer As IO.StreamWriter = New IO.StreamWriter(myfilename)
            serializer.Serialize(writer, BCD)
            writer.Close()

        End If


    End Sub

    ''' <summary>
    ''' Deserializes into a separate object first, so a file that fails to load leaves the current
    ''' design untouched.
    ''' </summary>
    Private Sub LoadDesignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadDesignToolStripMenuItem.Click
        Dim myLoadFileDialog As New OpenFileDialog()
        Dim myStream As System.IO.Stream = Nothing
        myLoadFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        myLoadFileDialog.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"

        If myLoadFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim myfilename As String
            myfilename = myLoadFileDialog.FileName

            Dim serializer As _
              New System.Xml.Serialization.XmlSerializer(GetType(Project_XML))
            Dim reader As IO.StreamReader = New IO.StreamReader(myfilename)
            Dim loaded As Project_XML
            Try
                ' XmlSerializer reports malformed or mismatched documents as
                ' InvalidOperationException; its message is shown and the method returns, while
                ' Finally still closes the reader.
                loaded = CType(serializer.Deserialize(reader), Project_XML)
            Catch ex As InvalidOperationException
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                reader.Close()
            End Try
            ' The configuration handlers that XML_Load can trigger reset the arrays, the baffle and
            ' the crossover to defaults, so they run on the design being replaced. The second
            ' XML_Load sets the loaded design's units.
            BCD.Spkr.Configuration = loaded.Spkr.Configuration
            XML_Load()
            ' The second XML_Load finds the matching configuration button already checked, so no
            ' handler runs and the loaded values are not reset to defaults.
            BCD = loaded
            XML_Load()
            ' Colours are reapplied once BCD refers to the loaded design.
            Color_Chooser.Color_set(Me)
        End If

    End Sub

    Private Sub ProjectInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectInformationToolStripMenuItem.Click
        Dim Project_inf_form1 As New Project_data
        Project_inf_form1.ShowDialog()
    End Sub

    Private Sub Help_About_Menuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help_About_Menuitem.Click
        Dim AboutBox_PSD_Lite1 As New AboutBox_PSD_Lite()
        AboutBox_PSD_Lite1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the online help page in a new browser window.
    ''' </summary>
    Private Sub User_Manual_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_Manual_Main.Click
        Dim Web_browser1 As New Web_browser()
        Web_browser1.Show()
        Web_browser1.WebBrowser1.Navigate("http://www.speakerhelp.example/Software/Online_help/PSD_Lite/Main_Lite.htm")
    End Sub

    Private Sub PSDObjectModelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSDObjectModelToolStripMenuItem.Click
        Dim Web_browser1 As New Web_browser()
        Web_browser1.Show()
        Web_browser1.WebBrowser1.Navigate("http://www.speakerhelp.example/Software/Online_help/Shared/Object_model.htm")
    End Sub

    Private Sub TutorialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TutorialToolStripMenuItem.Click
        MsgBox("If someone wants to write this, I'll link it in the on-line Help and provide attribution")
    End Sub



    ''' <summary>
    ''' Marks drivers 2 and 3 inactive and "Not used", then resets the arrays, baffle and crossover
    ''' for one driver. None of the three handlers looks at the Checked value, so each one runs on
    ''' any change of that property.
    ''' </summary>
    Private Sub Config_single_driver_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_single_driver_Button.CheckedChanged
        BCD.Spkr.Configuration = Sys_config_type.Sys_other
        BCD.Spkr.number_of_drivers = 1
        BCD.Spkr.driver1.driver_name = "Woofer"
        BCD.Spkr.driver1.active = True
        BCD.Spkr.driver2.driver_name = "Not used"
        BCD.Spkr.driver2.active = False
        BCD.Spkr.driver3.driver_name = "Not used"
        BCD.Spkr.driver3.active = False
        Drivers_PictureBox.Image = My.Resources.Spkr_sub
        Array_init()
        Baffle_Defaults()
        Init_PCD_defaults()
    End Sub

    ''' <summary>
    ''' Driver2 is made inactive but keeps its name, and driver3 becomes the tweeter, which matches
    ''' Init_PCD_defaults loading the high-pass on Driver3 for a 2-way design.
    ''' </summary>
    Private Sub Config_2_way_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_2_way_Button.CheckedChanged
        BCD.Spkr.Configuration = Sys_config_type.Sys_2_way
        BCD.Spkr.number_of_drivers = 2
        BCD.Spkr.driver1.active = True
        BCD.Spkr.driver2.active = False
        BCD.Spkr.driver3.active = True
        BCD.Spkr.driver3.driver_name = "Tweeter"
        Drivers_PictureBox.Image = My.Resources.Spkr_2_way
        Array_init()
        Baffle_Defaults()
        Init_PCD_defaults()
    End Sub

    ''' <summary>
    ''' The configuration is set before the three default routines because Init_PCD_defaults chooses
    ''' its targets from it.
    ''' </summary>
    Private Sub Config_3_way_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Config_3_way_Button.CheckedChanged
        BCD.Spkr.Configuration = Sys_config_type.Sys_3_way
        BCD.Spkr.number_of_drivers = 3
        BCD.Spkr.driver1.active = True
        BCD.Spkr.driver2.driver_name = "Midrange"
        BCD.Spkr.driver2.active = True
        BCD.Spkr.driver3.active = True
        BCD.Spkr.driver3.driver_name = "Tweeter"
        Drivers_PictureBox.Image = My.Resources.Spkr_3_way_alt
        Array_init()
        Baffle_Defaults()
        Init_PCD_defaults()
    End Sub
    ''' <summary>
    ''' The project chart settings are copied into the options dialog and copied back after it
    ''' closes. Then every open window's charts are redrawn: the system charts when their delegates
    ''' are not Nothing, and the others when their window flag is set.
    ''' </summary>
    Private Sub ChartDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartDefaultsToolStripMenuItem.Click
        Dim chart_options1 As New chart_options()
        chart_options.chart_data = BCD.Project.Chart_options
        chart_options.ShowDialog()
        BCD.Project.Chart_options = chart_options.chart_data
        If Not Redraw_System_Amp_chart Is Nothing Then
            Redraw_System_Amp_chart()
        End If
        If Not Redraw_System_Phase_chart Is Nothing Then
            Redraw_System_Phase_chart()
        End If
        If PCD_window_open_flag Then
            Redraw_Crossover_chart()
        End If
        If Sel_Drivers_window_open_flag Then 'need to check here whether the select driver form is open
            Redraw_Driver1_chart()
            Redraw_Driver2_chart()
            Redraw_Driver3_chart()
        End If
        If Baffle_window_open_flag Then 'need to check here whether the baffle form is open
            Redraw_Baffle_chart()
        End If
        If Woofer_box_window_open_flag Then 'need to check here whether the box model form is open
            Redraw_Woofer_SPL_chart()
        End If

        If Amp_EQ_window_open_flag Then 'need to check here whether the amp and EQ form is open
            Redraw_AmpEQ_chart()
        End If

    End Sub
    ''' <summary>
    ''' Color_set is reapplied after the dialog closes so this form picks up the chosen scheme.
    ''' </summary>
    Private Sub ColorSchemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSchemeToolStripMenuItem.Click
        Dim Color_Chooser1 As New Color_Chooser()
        Color_Chooser1.ShowDialog()
        Color_Chooser.Color_set(Me)
    End Sub

    ''' <summary>
    ''' Stores the code that XML_Load reads back and keeps the two unit menu checks mutually
    ''' exclusive.
    ''' </summary>
    Private Sub English_units_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles English_units_MenuItem.Click
        BCD.Project.Units_default = "E"
        Metric_units_MenuItem.Checked = False
        English_units_MenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Same as the English handler with the "M" code, so exactly one unit item ends up checked.
    ''' </summary>
    Private Sub Metric_units_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Metric_units_MenuItem.Click
        BCD.Project.Units_default = "M"
        English_units_MenuItem.Checked = False
        Metric_units_MenuItem.Checked = True
    End Sub

End Class
