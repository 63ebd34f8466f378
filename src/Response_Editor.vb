' Holds the state of a response editing form: its offset buttons, FFT buffers sized from
' Main.Min_Phase_FFT_size, 500-point frequency response arrays, and padded extended arrays. Shared
' fields keep plot flags, smoothing and interpolation choices, SPL offset and delay, so all
' instances of the form see the same values. Instance fields are set up before New calls
' InitializeComponent.
Imports PSD_Lite.ComplexMath
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Response_Editor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UserManualResponseEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Offset_Fast_up_Button As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Offset_Slow_up_Button As System.Windows.Forms.Button
    Friend WithEvents Offset_Slow_down_Button As System.Windows.Forms.Button
    Friend WithEvents Offset_Fast_down_Button As System.Windows.Forms.Button
    Friend WithEvents SPL_offset_textbox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' FFT_size is read from Main when each instance is built, and the buffers below are sized from
    ''' it; FFT_freqs gets half as many entries as the complex buffers.
    ''' </summary>
    Public FFT_size = Main.Min_Phase_FFT_size
    Public FFT_samples = FFT_size / 2
    Const FFT_freq_high = 200000
    Const FFT_freq_low = 2
    Public Shared freq_step_size As Double
    Const Added_steps_at_top = 151
    ''' <summary>
    ''' The 500 response points are padded with extra steps at both ends, so the extended arrays
    ''' hold 651 entries plus Added_steps_at_bottom.
    ''' </summary>
    Const Extended_samples = 500 + Added_steps_at_bottom + Added_steps_at_top
    Public FFT_in_complex(FFT_size - 1) As Complex
    Public FFT_out_data(FFT_size - 1) As Complex
    Public saved_FFT_data(FFT_size - 1) As Complex
    Public FRD_data_local(499) As Complex
    Public FRD_local_complex_changed_flag As Boolean
    Public FRD_local_vector_changed_flag As Boolean
    Public FFT_freqs(FFT_samples - 1) As Double
    Public FFT_plot_freqs(FFT_size - 1) As Double
    Public Resampling_mode As Integer = 0
    Public Window_start = 0
    Const View_Window_size = 5
    Const Window_jump_size = 20
    ''' <summary>
    ''' With a start of 0 and a size of 5, Window_end is 4, so the view window covers indices 0 to
    ''' 4.
    ''' </summary>
    Public Window_end = Window_start + View_Window_size - 1
    Public max_value, max1db, min1db, max2db, min2db, max3db, min3db As Double
    ''' <summary>
    ''' The upper bound is View_Window_size, so each spline array has 6 slots, from 0 to 5.
    ''' </summary>
    Private Spline_Inputs_x(View_Window_size) As Double
    Private Spline_Inputs_y(View_Window_size) As Double
    Private Spline_Inputs_y_complex(View_Window_size) As Complex
    Public Shared Plot_Resample As Boolean
    Public Shared Plot_IFFT As Boolean
    Public Shared Plot_Log As Boolean
    Public Shared Plot_Fold As Boolean
    Public Shared Plot_FFT As Boolean
    Public Shared Plot_Exp As Boolean
    ''' <summary>
    ''' There is one row of 500 values for each of the 6 window slots.
    ''' </summary>
    Private Cepstrum_data(View_Window_size, 499) As Double
    Public Shared cepstral_fold As Boolean
    Public Added_Delay As Double = 0
    Public Shared Extended_Frequencies(Extended_samples - 1) As Double
    Public Shared Extended_local_data(Extended_samples - 1) As ComplexMath.Complex
    Public Shared FRD_Ampl_local(499) As Double
    ''' <summary>
    ''' Each of the 500 response points has two phase columns.
    ''' </summary>
    Public Shared FRD_Phase_local(499, 1) As Double
    Public Trackbar_Delay As Double = 0
    Public Total_delay As Double = 0
    Private calc_offset As Complex
    Private offset_in_inches As Double

    Public Shared Low_extension As Double = 40
    Public Shared High_extension As Double = 40
    Public Shared Smooth_method As Integer = 2
    Public Shared interp_input As Integer = 1
    Public Shared interp_output As Integer = 1
    Public Shared Phase_unwrapped As Boolean = False
    Public Shared SPL_offset As Double = 0.0
    Public Shared Previous_delay As Double = 0
    Public Property Driver_number As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
