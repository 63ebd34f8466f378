' Declares the state of a designer-generated Windows Forms class and nothing more: stepping tables
' built once per type, crossover target and reference settings, baseline sizes for resizing, chart
' and response data, and the geometry used to draw schematic components. Most settings are Public
' Shared, so all instances of the form and any other code in the program read and write one common
' copy, and a value set through one form is seen by every other. The Imports let Math functions,
' Regex shared methods, interop, charting and printing types, and the members of PA_LIB and
' Filter_Structures be used unqualified.
Imports System.Math
Imports System.Text.RegularExpressions.Regex
Imports System.Runtime.InteropServices

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports PSD_Lite.PA_LIB
Imports PSD_Lite.Filter_Structures

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Phase_Tracking_Checkbox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declared WithEvents so its PrintPage and other events can be handled by methods with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

#Region "Declarations"


    Private Value_type As String                           'Used for radio buttons
    Private Component_value As Double                      'textbox value            
    ''' <summary>
    ''' Shared, so a single flag serves every instance and other code can read or set it without a
    ''' reference to a form.
    ''' </summary>
    Public Shared validated_flag As Boolean
    '===============BOM Variables======================
    ''' <summary>
    ''' The stepping tables of Get_next_value, Shared like it: inductors in mH, capacitors in µF,
    ''' resistors, DCR and ESR in ohms (E12 steps), capacitor dissipation factors, frequencies in Hz
    ''' (third octaves) and offsets in inches (0.1 inch steps).
    ''' </summary>
    Shared inductor_values() As Double = E12_values(0.1, 100)
    ''' <summary>
    ''' Shared initializers run once, before the type is first used, so each table is built a single
    ''' time and reused by every form rather than rebuilt per instance.
    ''' </summary>
    Shared capacitor_values() As Double = E12_values(0.1, 1000)
    Shared resistor_values() As Double = E12_values(0.1, 1000)
    Shared DCR_values() As Double = E12_values(0.01, 10)
    ''' <summary>
    ''' Seven entries in a 1-2-5 sequence from 0.001 to 0.1, listed by hand rather than generated.
    ''' </summary>
    Shared DF_values() As Double = {0.001, 0.002, 0.005, 0.01, 0.02, 0.05, 0.1}
    ''' <summary>
    ''' Thirty-one fixed entries in ascending order from 20 Hz to 20 kHz; non-round values such as
    ''' 31.5 and 6300 are kept exactly as written, so stepping lands on these numbers.
    ''' </summary>
    Shared frequency_values() As Double = {20, 25, 31.5, 40, 50, 63, 80, 100, 125, 160, 200, 250, 315, 400, 500, 630, 800, 1000, 1250, 1600, 2000, 2500, 3150, 4000, 5000, 6300, 8000, 10000, 12500, 16000, 20000}
    ''' <summary>
    ''' Spans -24 to +24 inches, so an offset can be stepped to either side of zero.
    ''' </summary>
    Shared Offset_values() As Double = Step_values(-24, 24, 0.1)
    '=======XO filter variables========================

    Public Shared driver_number As Integer
    Private Temp_array1() As Double
    Private Temp_array2() As Double
    Private Temp_array1_unwrapped() As Double
    Private Temp_array2_unwrapped() As Double

    Public Shared Textbook_LP_type As String
    Public Shared Textbook_HP_type As String
    Public Shared Textbook_BP1_HP_type As String
    Public Shared Textbook_BP1_LP_type As String

    ''' <summary>
    ''' Each Target frequency lines up with the Textbook type and frequency of the same section
    ''' below, giving four parallel sets: LP, HP, and the HP and LP edges of BP1.
    ''' </summary>
    Public Shared Target_LP_Freq As Double
    Public Shared Target_HP_Freq As Double
    Public Shared Target_BP1_HP_Freq As Double
    Public Shared Target_BP1_LP_Freq As Double

    Public Shared Textbook_LP_Freq As Double
    Public Shared Textbook_HP_Freq As Double
    Public Shared Textbook_BP1_HP_Freq As Double
    Public Shared Textbook_BP1_LP_Freq As Double


    Private temp As ComplexMath.Complex

    Public Shared Target_FC As Double
    Public Shared HP_LP_sel As String
    Public Shared Target_ID As Target_enum
    Public Shared Target_offset As Double


    '================Saved for form resizing================
    Public Shared Original_form_height As Integer
    Public Shared Original_form_width As Integer
    Public Shared Original_Crossover_Tab_height As Integer
    Public Shared Original_Chart_Tab_height As Integer
    Public Shared Original_Crossover_Tab_width As Integer
    Public Shared Original_Chart_Tab_width As Integer
    Public Shared Original_Crossover_Tab_top As Integer
    Public Shared Original_Chart_Tab_top As Integer
    Public Shared Original_fill_width As Integer
    Public Shared Original_fill_height As Integer
    '====================================================================
    Public Shared Max_Y_axis As Double
    Public Shared Min_Y_axis As Double

    Public Shared Textbox_value As String
    '============Selected capacitor etc =================
    Public Shared Selected_component As Component_enum
    Public Shared Selected_component_type As String
    Public Shared Selected_component_value As Double
    '============Form mouse click variables===================
    Private offset_in_inches As Double                  'Used to calculate mouse down position in inches
    Public max_value As Double
    Public max1db As Double
    Public min1db As Double
    Public max2db As Double
    Public min2db As Double
    Public max3db As Double
    Public min3db As Double
    Public Amp_EQ_enabled As Boolean

    ''' <summary>
    ''' These arrays stay Nothing and hold no elements until code assigns them, so any read before
    ''' that point fails.
    ''' </summary>
    Public System_Response() As ComplexMath.Complex
    Public System_Ampl() As Double
    Public System_Phase() As Double
    '================Variables Used in Schematic setup========
    Public Shared Schem_H_cnt As Integer
    Public Shared Schem_H_cnt_start As Integer
    Public Shared Schem_H_cnt_end As Integer

    Public Shared Schem_V_cnt As Integer
    Public Shared Schem_V_cnt_start As Integer
    Public Shared Schem_V_cnt_end As Integer

    ''' <summary>
    ''' Both offsets are zero, so drawing starts flush with the picture box's top and side.
    ''' </summary>
    Const offset_from_picturebox_top = 0
    Const offset_from_picturebox_side = 0
    '====================pens to draw objects===================
    Dim resistor_pen, inductor_pen, capacitor_pen, speaker_pen As Pen
    ''' <summary>
    ''' Every name on this line is typed Object, so any arithmetic on them is resolved at run time
    ''' rather than checked at compile time.
    ''' </summary>
    Dim S, T, L, B1, B2, component_height, component_width As Object

    ' CONSTANTS USE IN THE PROGRAM ========
    Dim Resistor_horizontal As Point() 'arrays to define components()
    ''' <summary>
    ''' Each component shape pairs a Point array with a GraphicsPath, holding the outline both as
    ''' raw points and as a path that can be drawn or transformed.
    ''' </summary>
    Dim Resistor_path As Drawing2D.GraphicsPath

    Dim Inductor As Point()
    Dim Inductor_path As Drawing2D.GraphicsPath

    Dim Speaker_points As Point()
    Dim Speaker_path As Drawing2D.GraphicsPath

    Dim Capacitor_horizontal() As Point
    Dim Capacitor_path As Drawing2D.GraphicsPath

    Dim Short_Wire_horizontal() As Point
    Dim Short_Wire_path As Drawing2D.GraphicsPath

    Dim Short_Short_Wire_horizontal() As Point
    Dim Short_Short_Wire_path As Drawing2D.GraphicsPath

    Dim Short_wire_length, Short_Short_wire_length As Object
    Dim Long_Wire_horizontal() As Point
    Dim Long_Wire_path As Drawing2D.GraphicsPath
    Dim offset_res_points As Point()                            'arrays to hold offset
    Dim offset_ind_points As Point()
    Dim offset_cap_points As Point()
    Dim offset_short_wire_points As Point()
    Dim offset_short_short_wire_points As Point()
    Dim offset_long_wire_points As Point()
    Dim offset_speaker_points As Point()
    Dim offset_point As Point
    Dim Driver_label_offset As Point
    Dim horizontal_true_false As Boolean
    '==================For updating offset ======================
    Public old_val As Double
    ''' <summary>
    ''' Held as a form field, so the bitmap outlives any single method and remains until it is
    ''' replaced or the form is released.
    ''' </summary>
    Dim memoryImage As Bitmap
#End Region

End Class
