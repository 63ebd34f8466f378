' Declares the designer half of a Windows Forms window that holds up to six driver tabs, plus the
' state the form keeps while a driver's files are loaded. Each tab repeats the same set of
' controls, which are told apart by a DriverN prefix or a _tabN suffix: chart, name/maker/model
' boxes, measurement and impedance file boxes, baffle, offset and phase-unwrap check boxes, a view
' button and three scale radio buttons. Fields marked Shared (file names, stream readers, axis
' limits, editor flags, driver_index, speaker) belong to the type, so every instance and any
' caller of Select_drivers reads one copy. The speaker property has no storage of its own and
' passes reads and writes straight to Derived.speaker.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, these fields let Handles clauses bind event procedures by field name, so
    ''' renaming a control here breaks every handler that names it.
    ''' </summary>
    Friend WithEvents Phase_unwrap_CheckBox_tab3 As System.Windows.Forms.CheckBox
    Friend WithEvents View_Imp_button_tab1 As System.Windows.Forms.Button
    Friend WithEvents View_Imp_button_tab2 As System.Windows.Forms.Button
    Friend WithEvents View_Imp_button_tab3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Three scale buttons per driver, numbered 0 to 2; radio buttons that share a container clear
    ''' each other when one is checked, so each driver's three must stay in their own container to
    ''' act as one choice.
    ''' </summary>
    Friend WithEvents Driver1_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver1_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver1_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver2_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver2_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver2_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver3_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver3_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver3_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents WooferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MidrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TweeterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Driver5_tab As System.Windows.Forms.TabPage
    Friend WithEvents Driver6_tab As System.Windows.Forms.TabPage
    Friend WithEvents Driver5_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Driver_model_TextBox_tab5 As System.Windows.Forms.TextBox
    Friend WithEvents Driver_mfg_TextBox_tab5 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Driver_name_TextBox_tab5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Phase_unwrap_CheckBox_tab5 As System.Windows.Forms.CheckBox
    Friend WithEvents View_Imp_button_tab5 As System.Windows.Forms.Button
    Friend WithEvents Meas_File_textbox_tab5 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Meas_includes_baffle_checkbox_tab5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Imp_File_textbox_tab5 As System.Windows.Forms.TextBox
    Friend WithEvents Driver6_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Driver_model_TextBox_tab6 As System.Windows.Forms.TextBox
    Friend WithEvents Driver_mfg_TextBox_tab6 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Driver_name_TextBox_tab6 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Phase_unwrap_CheckBox_tab6 As System.Windows.Forms.CheckBox
    Friend WithEvents View_Imp_button_tab6 As System.Windows.Forms.Button
    Friend WithEvents Meas_File_textbox_tab6 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Meas_includes_baffle_checkbox_tab6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Imp_File_textbox_tab6 As System.Windows.Forms.TextBox
    Friend WithEvents Phase_unwrap_CheckBox_tab4 As System.Windows.Forms.CheckBox
    Friend WithEvents View_Imp_button_tab4 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ResponseEditor_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Driver4_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver4_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver4_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver5_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver5_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver5_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver6_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver6_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Driver6_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserManualSelectDriversToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpedanceEditor_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ResponseDesignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One offset check box per tab, from 1 to 6, kept separate from the baffle check boxes on each
    ''' tab.
    ''' </summary>
    Friend WithEvents Meas_includes_offset_checkbox_tab1 As System.Windows.Forms.CheckBox
    Friend WithEvents Meas_includes_offset_checkbox_tab2 As System.Windows.Forms.CheckBox
    Friend WithEvents Meas_includes_offset_checkbox_tab3 As System.Windows.Forms.CheckBox
    Friend WithEvents Meas_includes_offset_checkbox_tab4 As System.Windows.Forms.CheckBox
    Friend WithEvents Meas_includes_offset_checkbox_tab5 As System.Windows.Forms.CheckBox
    Friend WithEvents Meas_includes_offset_checkbox_tab6 As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    Public Shared FRD_filename As String 'filename of .frd file to be opened
    Public Shared ZMA_filename As String 'filename of .zma file to be opened
    ''' <summary>
    ''' Shared, so one reader serves every instance; assigning a new reader replaces the old
    ''' reference without closing it.
    ''' </summary>
    Public Shared FRD_streamreader As IO.StreamReader
    Public Shared ZMA_streamreader As IO.StreamReader
    Public Shared URL_stream As IO.Stream
    Public drivername As String
    ''' <summary>
    ''' Shared and defaults to 0 until assigned.
    ''' </summary>
    Public Shared driver_index As Integer
    Public linebuf As String
    Private FRD_file As IO.Stream
    Private ZMA_file As IO.Stream
    Public results As resultswindow
    ''' <summary>
    ''' The constant has no As clause, so it takes the Integer type of its literal; VB's / still
    ''' gives a Double, but \ would truncate. As a worked number, 13560 in/s is about 344.4 m/s, and
    ''' sound takes 1/13560 s, about 73.7 microseconds, to cover one inch.
    ''' </summary>
    Public Const speedofsound = 13560 ' in inches/sec

    ''' <summary>
    ''' Both Integers start at 0 until assigned.
    ''' </summary>
    Private Resampling_mode As Integer
    Private numberofsamples As Integer

    ''' <summary>
    ''' A two-dimensional array that stays Nothing until it is given bounds, so reading it before
    ''' then throws.
    ''' </summary>
    Private FRD_data(,) As Double

    ''' <summary>
    ''' A class-level Dim is Private, the same as the fields above it.
    ''' </summary>
    Dim numbercount As Integer
    Dim startnumber As Integer

    ''' <summary>
    ''' Shared, so every instance shares one pair of Y-axis limits, both starting at 0.
    ''' </summary>
    Public Shared Max_Y_axis As Double
    Public Shared Min_Y_axis As Double

    Public FRD_page As Open_from_Web
    ''' <summary>
    ''' Start in the units the designer shows on the unit buttons, Liters and cm^2, the units Vas
    ''' and Sd are stored in.
    ''' </summary>
    Public Vas_Units_Flag As String = "L"
    Public SD_Units_Flag As String = "C"
    ''' <summary>
    ''' Three max/min pairs plus max_value, all Doubles starting at 0 until assigned.
    ''' </summary>
    Public max_value As Double
    Public max1db As Double
    Public min1db As Double
    Public max2db As Double
    Public min2db As Double
    Public max3db As Double
    Public min3db As Double

    ''' <summary>
    ''' Shared Booleans start as False.
    ''' </summary>
    Public Shared Accept_RE_changes As Boolean
    Public Shared Response_Editor_window_open_flag As Boolean
    ''' <summary>
    ''' One declaration makes both fields Integer, each starting at 0.
    ''' </summary>
    Private Original_form_height, Original_form_width As Integer
    ''' <summary>
    ''' A Const must be set from a compile-time constant, so Samples has to be a constant too, and
    ''' changing it needs a rebuild.
    ''' </summary>
    Private Const number_of_points As Integer = Samples
    ''' <summary>
    ''' The driver that the Qts and DCR dialogs edit: one object with Derived.speaker.
    ''' </summary>
    Public Shared Property speaker As Woofer_spec
        Get
            ' Being Shared, the property is reached as Select_drivers.speaker without a form
            ' instance.
            Return Derived.speaker
        End Get
        Set(value As Woofer_spec)
            Derived.speaker = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a value from the ComplexMath library that the form keeps between calls.
    ''' </summary>
    Public calc_offset As ComplexMath.Complex
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Public Offset_in_inches As Double

    ''' <summary>
    ''' Kept as a field rather than a local so the bitmap lasts between calls; it is Nothing until
    ''' something assigns it.
    ''' </summary>
    Private memoryImage As Bitmap

End Class
