Imports System
Imports System.Math
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows
Imports System.Windows.Forms
Imports System.IO.Ports.SerialPort
Imports System.Threading.Thread
Imports System.Data.DataTable

Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public Shared Min_Freq As Double = 10.0                     'Min PR_spec_chart frequency to be used in frequency domain plots 
    Public Shared Max_Freq As Double = 1000.0                      'Max PR_spec_chart frequency to be used in frequency domain plots
    Public Shared sample_rate As Double = 48000
    Public Shared load_flag As Boolean = False
    Public Shared Coefs(0 To 7) As Double
    Public Shared Filter_Mag(0 To 499) As Double
    Public Shared Filter_Response(0 To 499) As ComplexMath.Complex
    ''' <summary>
    ''' All per-frequency arrays hold 500 points (0 to 499). Changing the point count means resizing
    ''' every one of them together.
    ''' </summary>
    Public Shared Total_SPL(0 To 2, 0 To 499) As Double
    Public Shared Spliced_SPL(0 To 2, 0 To 499) As Double
    Public Shared Cone_SPL(0 To 499) As Double
    Public Shared Vent_SPL(0 To 499) As Double
    Public Shared Cone_Excursion(0 To 499) As Double
    Public Shared PR_Excursion(0 To 499) As Double
    Public Shared Vent_Velocity(0 To 499) As Double
    Public Shared System_Impedance(0 To 499) As Double
    Public Shared System_Phase(0 To 499) As Double
    Public Shared Amp_Power(0 To 499) As Double
    Public Shared Amp_Into_Impedance(0 To 499) As Double
    Public Shared SPL_Compare(0 To 2, 0 To 499) As Double
    Public Shared Excursion_Compare(0 To 2, 0 To 499) As Double
    Public Shared Power_Compare(0 To 2, 0 To 499) As Double

    Public Update_Fb_from_Lv_flag As Boolean = False        'flag set true if Fb is calculated from Lv
    Public Vas_Units_Flag As String = "L"                   'Vas volume units L, C, F
    ''' <summary>
    ''' Shared, so every Box_model instance sees the same selection.
    ''' </summary>
    Public Shared Selected_Driver As Selected_Woofer_box = Selected_Woofer_box.woofer
    Public Cabinet_vol_Units_Flag As String = "L"           'Cabinet volume units L, C, F
    Public PR_vol_Units_Flag As String = "L"                'PR volume units L, C, F
    Public SD_Units_Flag As String = "C"                    'Woofer Sd volume units L, C, F
    Public PR_SD_Units_Flag As String = "C"                 'PR Sd units
    Public Diam_Len_Vents_Units_Flag As String = "I"        'Diameter of vents units M, C, I
    Public Len_Vents_Units_Flag As String = "I"              'Vent length units M, C, I
    Public PR_Mms_Units_Flag As String = "G"                'PR Mms units K, G
    ' The default instance, the one PR_dataview and PR_close_del reach as PR_spec.
    Public Shared PR_form As PR_spec = My.Forms.PR_spec
    Public Shared Driver1_calculated_offset As Double = 0.0
    Public Shared Driver2_calculated_offset As Double = 0.0
    Public Derived_param_chart_active As Boolean = False
    Public Referral_flag As Boolean = False
    Public PR_Spec_Window_open_flag As Boolean = False

    'Page 1 - Splice control variables
    Public Splice_freq_index As Integer = 80
    ''' <summary>
    ''' 29 entries, indices 0 to 28, ascending from 100 to 2200.
    ''' </summary>
    Dim splice_freq_values() As Double = {100.0, 110.0, 120.0, 130.0, 150.0, 160.0, 180.0, 200.0, 220.0, 240.0, 270.0, 300.0, 330.0, 360.0, 390.0, 430.0, 470.0, 510.0, 560.0, 620.0, 680.0, 750.0, 820.0, 910.0, 1000.0, 1200.0, 1500.0, 1800.0, 2200.0}
    ''' <summary>
    ''' The 31 offsets step 1 dB beyond ±3 dB and 0.5 dB within it. Index 15 holds 0.0, the
    ''' no-offset entry.
    ''' </summary>
    Dim splice_offset_values() As Double = {-12.0, -11.0, -10.0, -9.0, -8.0, -7.0, -6.0, -5.0, -4.0, -3.0, -2.5, -2.0, -1.5, -1.0, -0.5, 0.0, 0.5, 1.0, 1.5, 2.0, 2.5, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 11.0, 12.0}
    Dim myFont As Font = New Font("Arial", 8)
    Dim myBrush As SolidBrush = New SolidBrush(System.Drawing.Color.DarkRed)
    Dim Splice_box_normal_pen As New Pen(Drawing.Color.ForestGreen, 1.0F)       'Green
    Dim Splice_box_highlight_pen As New Pen(Drawing.Color.Chartreuse, 2.0F)     'Bright Green
    Dim Woofer_SPL_normal_pen As New Pen(Drawing.Color.IndianRed, 1.0F)
    Dim Woofer_SPL_highlight_pen As New Pen(Drawing.Color.HotPink, 2.0F)
    ''' <summary>
    ''' SPL_max starts at 0 and SPL_min at 10000 so the first compared SPL value replaces both.
    ''' </summary>
    Dim SPL_max As Double = 0.0
    Dim SPL_min As Double = 10000.0

    ''' <summary>
    ''' 41 entries each, indices 0 to 40.
    ''' </summary>
    Public Shared Box_Volume_values(0 To 40) As Double
    Public Shared Vent_diameter_values(0 To 40) As Double
    Public Shared Design_Number As Integer = 1
    Public Shared Design_1_enabled As Boolean = False
    Public Shared Design_2_enabled As Boolean = False
    Public Shared Design_3_enabled As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component list throws, so the
        ' form's own handles are still released.
        Try
            ' components stays Nothing when the designer added no components, so it is checked
            ' before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
