Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Peak_PR_Excursion_Label As System.Windows.Forms.Label
    Friend WithEvents Peak_Vent_Velocity_Label As System.Windows.Forms.Label
    Friend WithEvents Peak_Cone_Excursion_label As System.Windows.Forms.Label
    Friend WithEvents F0_Label As System.Windows.Forms.Label
    Friend WithEvents Min_Imp_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintPage is raised once per page. Printing stops after the current page unless the handler
    ''' sets e.HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents AddToCompareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Design1_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Design2_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Design3_MenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Despite the name, this is the two-character carriage return plus line feed pair, not a lone
    ''' carriage return.
    ''' </summary>
    Public Const CR As String = vbCrLf
    Public Const Cair As Double = 345 'meter / second
    ''' <summary>
    ''' Together with Cair, this gives the characteristic impedance of air, rho*c = 1.18 * 345 =
    ''' 407.1 kg/(m^2 s), and rho*c^2 = 1.18 * 345^2, about 140,450 Pa.
    ''' </summary>
    Public Const Rho0 As Double = 1.18 'Kg/M^3 at 1 standard atmosphere and temperature of 295 K = 22 deg C = 71.6 F
    ''' <summary>
    ''' 0.7071 is 1/sqrt(2) rounded, the total Q of a maximally flat second-order high-pass
    ''' response.
    ''' </summary>
    Public Const Qtc1 As Double = 0.7071
    ''' <summary>
    ''' Box type keys. With the default Option Compare Binary, String equality is ordinal and
    ''' case-sensitive, so a literal spelled or cased differently from these values will not match.
    ''' </summary>
    Public Const sealed_box As String = "sealed"
    Public Const vented_box As String = "vented"
    Public Const PR_box As String = "PR"
    Public Const bandpass_box As String = "bandpass"
    Public Shared LPF As Boolean
    ''' <summary>
    ''' Shared delegates are a single slot for all Box_model instances. Each assignment replaces the
    ''' previous target, and invoking one that is still Nothing raises a NullReferenceException. The
    ''' same holds for Update_Comparison_window below.
    ''' </summary>
    Public Shared PR_close_del As Update_Delegate   '  Delegate to close out the PR Spec Window
    Public Shared Imp_Pwr_Del As Update_Delegate

    'CALCULATION VARIABLES: These variables are used in the calculation process
    Public Shared DCR As Double        ' The dc system resistance in ohms
    ''' <summary>
    ''' Like DCR above, these Shared results exist once for the whole application, not once per
    ''' Box_model window. Every open instance reads and writes the same values, so a result from one
    ''' window is what any other window sees next.
    ''' </summary>
    Public Shared Calc_Sealed_vol As Double   '  The calculated sealed box volume ( used in this assembly only) 
    Public Shared Calc_Vented_vol As Double  '  The calculated vented box volume (used in this assembly only)
    Public Shared Calc_PR_Vol As Double
    Public Shared Calc_Vented_Fb As Double
    Public Shared Mass_to_add As Double      'Calculated mass to add (used in this assembly only)
    Public Shared P_diam_min As Double       ' the Pr diameter replacement from calc min value
    Public Shared Sealed_QB As Double    '  The QB in the box
    Public Shared Vented_QB As Double     ' The QB in the box
    Public Shared PR_QB As Double         'the QB in the box
    Public Shared F3 As Double        'MaximumFrequency below Fb, 3db down
    Public Shared F10 As Double       'Maximum Frequency below Fb with -10dB down 
    Public Shared F0 As Double        ' Lowest  frequecy of peak impedance due to box resonance
    Public Shared Min_Imp As Double    ' the value of the minimum impedance
    Public Shared Peak_PR_excursion As Double          ' =  the PR excursion
    Public Shared Peak_Cone_excursion As Double        ' = the woofer excursion
    Public Shared Peak_velocity As Double              'the peak velocity in m/sec
    'amplifier public variables
    Public Shared P_eff As Double         'the P eff in watts calculated from Vrms
    Public Shared P_eff_adj As Double     'the P-eff adjusted with the amplifier resistance and DCR added in
    'Splice Variables: These variables are part of the new spliced woofer analysis for Woofer SPL.
    Public Shared Spliced As Boolean
    ''' <summary>
    ''' Splice_point and Splice_offset are Shared, but Splice_freq and Splice_freq_index are per
    ''' instance. A change made in one window therefore carries to every window for the first pair
    ''' only.
    ''' </summary>
    Public Shared Splice_point As Integer
    Public Splice_freq As Double
    Public Shared Splice_offset As Double             'The time offset between the speakers
    Public Shared mouse_over_splice_box As Boolean    'indicates the mouse has moved into the splice box region           
    Public Shared mouse_over_woofer_ampl As Boolean
    Public Shared mouse_over_Mid1_ampl As Boolean
    Public Shared Vert_scalefactor As Double
    Public Shared Horiz_scalefactor As Double
    Private Const max_height_of_graph As Integer = 20
    Private Splice_box_left As Integer
    Private Splice_box_right As Integer
    Private P1, P2 As Point
    Private pen As Pen
    Private Const Vol_scale As Double = 2
    Public Shared Max_Gain As Double
    Public max_value As Double
    Public max1db As Double
    Public min1db As Double
    Public max2db As Double
    Public min2db As Double
    Public max3db As Double
    Public min3db As Double ' the max increment and decrement in excursion
    ''' <summary>
    ''' A Bitmap holds a GDI+ image. Assigning a new capture here leaves the previous one alive
    ''' until it is disposed or collected.
    ''' </summary>
    Private memoryImage As Bitmap     'used to set the image for the print object
    ' Delegates for evet calls
    Public Shared Update_Comparison_window As Update_Delegate
End Class
