' Loads one driver's measured response into local arrays, styles the chart and controls from the
' project chart options, and lets the user save the local data to a text file or rebuild its phase
' from magnitude. Load runs a fixed sequence: the button images and local arrays are set first,
' then scale, chart and controls, and only then are calc_min_delay and Update_Chart called.
' FRD_data_local is the shared working copy: Arrays_init fills it, the save handler writes it out,
' and the phase extraction replaces it. FFT_in_complex and FFT_out_data serve as alternating input
' and output buffers across the phase extraction stages. The open flag on Select_drivers is set on
' load and cleared on close.
Imports System.IO

Partial Public Class Response_Editor
    Inherits System.Windows.Forms.Form

    'Internal Variables



    Private Sub Response_Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'initialize  form
        Color_Chooser.Color_set(Me)
        ' These two text boxes get the system control background after Color_set has applied the
        ' scheme, so they stand apart from the rest of the form.
        Total_added_delay_textbox.BackColor = SystemColors.Control
        Offset_Text.BackColor = SystemColors.Control

        'enable speaker editor
        Select_drivers.Response_Editor_window_open_flag = True

        ' Only indices 0 to 2 set the label; any other value leaves the designer text, whereas
        ' Form_init falls back to driver1.
        Select Case Select_drivers.driver_index
            Case 0
                Driver_name_Label.Text = Main.BCD.Spkr.driver1.driver_name
            Case 1
                Driver_name_Label.Text = Main.BCD.Spkr.driver2.driver_name
            Case 2
                Driver_name_Label.Text = Main.BCD.Spkr.driver3.driver_name
        End Select
        'Initialize form controls graphics
        Load_button_graphics()

        'Bring in initialization data
        Arrays_init()
        Display_Data_Table(0)
        Scale_init()
        RE_Chart_init()
        Form_init()

        ' Delay calculation and the first chart draw come last, after the local arrays and every
        ' control have their values.
        Call calc_min_delay()
        Update_Chart()
        ' Cleared each time the editor opens.
        Select_drivers.Accept_RE_changes = False

    End Sub

    Private Sub Done_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Done_Button.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' FormClosed fires whether the form is closed by Done or by the title bar, so the flag set in
    ''' Load is always cleared.
    ''' </summary>
    Private Sub Response_Editor_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        Select_drivers.Response_Editor_window_open_flag = False
    End Sub
    Public Sub Arrays_init()
        Dim in_BW_index As Integer

        ' Copies 500 points, indices 0 to 499, the same range the save handler writes against
        ' Main.Frequency.
        For in_BW_index = 0 To 499 'Copy the original SPL meaurement
            FRD_data_local(in_BW_index) = Main.Arrays.Driver_response.SPL_complex_no_offset(Select_drivers.driver_index, in_BW_index)

            ' Amplitude in dB: a magnitude of 10 gives 20 dB; a zero magnitude gives negative
            ' infinity.
            FRD_Ampl_local(in_BW_index) = 20 * Math.Log10(Mag(FRD_data_local(in_BW_index)))
            ' Atan2 yields wrapped phase in the range -180 to 180; for example Re = 0, Im = 1
            ' gives 90 degrees. Column 0 holds this wrapped value.
            FRD_Phase_local(in_BW_index, 0) = (180 / (Math.PI)) * Math.Atan2(FRD_data_local(in_BW_index).Im, FRD_data_local(in_BW_index).Re) 'get the phase in degrees
            ' Unwrap_FRD sits inside the loop, so it runs once per point, 500 times, while the
            ' arrays are still being filled.
            Unwrap_FRD()
        Next

        ' Both change flags start cleared so the freshly copied measurement counts as unmodified.
        FRD_local_complex_changed_flag = False
        FRD_local_vector_changed_flag = False


    End Sub

    Public Sub RE_Chart_init()
        'Build  Chart

        'format chart
        With Response_Editor_Chart.ChartAreas(0)
            .Area3DStyle.Enable3D = Main.BCD.Project.Chart_options.Area3DStyle
            .Area3DStyle.Inclination = Main.BCD.Project.Chart_options.Inclination
            .Area3DStyle.Rotation = Main.BCD.Project.Chart_options.Rotation
            .Area3DStyle.PointDepth = Main.BCD.Project.Chart_options.PointDepth

            .BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.chart_back_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.chart_sec_back_color_HTML)
            .BackGradientStyle = Main.BCD.Project.Chart_options.Chart_gradient_style
        End With

        With Response_Editor_Chart
            .BackColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.Background_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.Sec_back_color_HTML)
            .BackGradientStyle = Main.BCD.Project.Chart_options.Back_gradient_style
            .Palette = Main.BCD.Project.Chart_options.Line_palette

            ' The line thickness is applied to each series that exists at this point.
            For idx = 0 To Response_Editor_Chart.Series.Count - 1 Step 1
                Response_Editor_Chart.Series(idx).BorderWidth = Main.BCD.Project.Chart_options.Line_thickness
            Next

        End With

        With Response_Editor_Chart.ChartAreas(0)
            .AxisX.MinorGrid.Enabled = Main.BCD.Project.Chart_options.X_Minor_Grid
            .AxisY.MinorGrid.Enabled = Main.BCD.Project.Chart_options.Y_Minor_Grid
            .AxisX.LineColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.X_Axis_color_HTML)
            .AxisY.LineColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.Y_Axis_color_HTML)
            .AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.X_MinorAxis_color_HTML)
            .AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(Main.BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        End With

    End Sub
    Public Sub Scale_init()
        'set the default scale for chart

        RE_ScaleButton2.Checked = False : RE_ScaleButton1.Checked = True : RE_ScaleButton0.Checked = False
        RE_ScaleButton_Lo.Checked = False : RE_ScaleButton_Very_Lo.Checked = False

    End Sub

    Public Sub Load_button_graphics()
        Fast_up_Button.BackgroundImage = My.Resources.Up_fast
        Slow_up_Button.BackgroundImage = My.Resources.Up_slow
        Fast_down_Button.BackgroundImage = My.Resources.Down_fast
        Slow_down_Button.BackgroundImage = My.Resources.Down_slow

        Offset_Fast_up_Button.BackgroundImage = My.Resources.Up_fast
        Offset_Slow_up_Button.BackgroundImage = My.Resources.Up_slow
        Offset_Fast_down_Button.BackgroundImage = My.Resources.Down_fast
        Offset_Slow_down_Button.BackgroundImage = My.Resources.Down_slow

    End Sub

    ''' <summary>
    ''' Case Else maps index 0, and any out-of-range index, to driver1.
    ''' </summary>
    Public Sub Form_init()
        Select Case Select_drivers.driver_index
            Case 1
                Offset_applied_CheckBox.Checked = Main.BCD.Spkr.driver2.min_phase
                ' Str puts a leading space before non-negative numbers, so a distance of 1.26
                ' shows as " 1.3".
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver2.measurement_distance, 1))
            Case 2
                Offset_applied_CheckBox.Checked = Main.BCD.Spkr.driver3.min_phase
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver3.measurement_distance, 1))
            Case Else
                Offset_applied_CheckBox.Checked = Main.BCD.Spkr.driver1.min_phase
                Offset_Text.Text = Str(Math.Round(Main.BCD.Spkr.driver1.measurement_distance, 1))
        End Select
        Total_added_delay_textbox.Text = Str(0)
        ' Each time the form is initialized, the SPL offset and the added delay both start at
        ' zero.
        SPL_offset = 0
        SPL_offset_textbox.Text = Str(SPL_offset)

    End Sub

    Private Sub Save_Spliced_Data_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsNewDriverToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim myStream As Stream = Nothing

        'settings For FileDialog1
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Filter entries come in description|pattern pairs: .frd first, then all files.
        SaveFileDialog1.Filter = "frd files (*.frd)|*.frd|All files (*.*)|*.*"
        'Get filename from SaveFileDialog1
        If (SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim NewFile As String = SaveFileDialog1.FileName
            Dim write_string As String
            Dim FRD_ampl As Double
            Dim FRD_phase As Double
            Dim FRD_data_point As Complex

            'update the Source file with the sweep
            Dim FilePointer As IO.StreamWriter
            ' Each line has the frequency, the level in dB and the wrapped phase, each rounded to
            ' 2 decimals and separated by two spaces. For Re = 1, Im = 1 the level is 3.01 and the
            ' phase is 45.
            FilePointer = New StreamWriter(NewFile)

            ' write the data to the file
            For idx = 0 To (499) Step 1
                FRD_data_point = FRD_data_local(idx)
                FRD_ampl = (20 * Math.Log10(Mag(FRD_data_point)))
                FRD_phase = (180 / Math.PI) * Math.Atan2(FRD_data_point.Im, FRD_data_point.Re)

                write_string = Str(Math.Round(Main.Frequency(idx), 2))
                write_string = write_string & "  "
                write_string = write_string & Str(Math.Round(FRD_ampl, 2))
                write_string = write_string & "  "
                write_string = write_string & Str(Math.Round(FRD_phase, 2))
                FilePointer.WriteLine(write_string)
            Next

            ' close the file
            FilePointer.Close()

        End If

    End Sub

#Region "Extract Phase Code"
    ''' <summary>
    ''' Rebuilds the phase by the cepstral route: magnitude, resampling onto the FFT grid, log,
    ''' inverse transform, folding of the cepstrum, forward transform, exponentiation, then
    ''' decimation back to the local points. Save_for_plot keeps a snapshot after each stage, and
    ''' the progress bar advances from 2 to 10.
    ''' </summary>
    Private Sub Extract_Phase_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_Phase_Button.Click

        'First get the cepstrum
        to_Magnitude() ' entire band
        ProgressBar1.Show()
        ProgressBar1.Value = 2
        resample_FRD_to_FFT() '500 Hz band
        ProgressBar1.Value = 4

        Save_for_plot(FFT_in_complex, Cepstrum_Plot.Resample, Plot_Resample)

        Take_log(FFT_in_complex)
        Save_for_plot(FFT_in_complex, Cepstrum_Plot.Log, Plot_Log)

        organize_IFFT()
        ' The False transform turns FFT_in_complex into FFT_out_data, which is labelled IFFT for
        ' plotting. Cepstral_separate then writes its result back into FFT_in_complex for the True
        ' transform.
        FourierTransform(FFT_size, FFT_in_complex, FFT_out_data, False)
        ProgressBar1.Value = 6
        Save_for_plot(FFT_out_data, Cepstrum_Plot.IFFT, Plot_IFFT)

        Cepstral_separate()
        ProgressBar1.Value = 7
        Save_for_plot(FFT_in_complex, Cepstrum_Plot.Fold, Plot_Fold)

        FourierTransform(FFT_size, FFT_in_complex, FFT_out_data, True)
        ProgressBar1.Value = 8
        Save_for_plot(FFT_out_data, Cepstrum_Plot.FFT, Plot_FFT)

        exponentiate(FFT_out_data)
        Save_for_plot(FFT_out_data, Cepstrum_Plot.Exp, Plot_Exp)
        Decimate()
        ProgressBar1.Value = 9

        'now update the chart. To do this, we are bascially applying the remaining steps of the triple splice code
        FRD_local_complex_changed_flag = True
        Update_Chart()
        ProgressBar1.Value = 10

    End Sub
    ''' <summary>
    ''' Bins 1 to midpoint-1 are multiplied by j, since (a+jb)·j = -b+ja. Upper bins get Re = -Im
    ''' and Im = -Re. DC and Nyquist are set to 1e-7 instead of zero. With FFT_size 1024, the
    ''' midpoint is 512.
    ''' </summary>
    Public Sub Hilbert()
        Dim midpoint As Integer = FFT_size / 2

        FFT_in_complex(0) = toComplex(0.0000001, 0) 'DC offset
        FFT_in_complex(midpoint) = toComplex(0.0000001, 0) 'Nyquist
        For idx = 1 To (midpoint - 1) Step 1
            FFT_in_complex(idx).Re = -FFT_out_data(idx).Im
            FFT_in_complex(idx).Im = FFT_out_data(idx).Re
        Next

        For idx1 = (midpoint + 1) To (FFT_size - 1) Step 1
            FFT_in_complex(idx1).Re = -FFT_out_data(idx1).Im
            FFT_in_complex(idx1).Im = -FFT_out_data(idx1).Re
        Next

    End Sub
    ''' <summary>
    ''' Without folding, bins 0 to N/2-1 are doubled, the upper half is zeroed, and bin 0 is
    ''' restored undoubled. For N = 8, bins 1 to 3 double, 4 to 7 become zero, and the Nyquist bin 4
    ''' is not kept.
    ''' </summary>
    Public Sub Cepstral_separate()

        Dim split_complex_0 As Complex
        Dim split_complex_1 As Complex
        Dim imp_DC_value As Complex

        split_complex_0 = toComplex(0, 0)
        split_complex_1 = toComplex(2, 0)

        If cepstral_fold = False Then
            ' The DC value has to be read before the loop doubles bin 0, because bin 0 is restored
            ' from it afterwards.
            imp_DC_value = FFT_out_data(0) 'need this
            'just manipulate the min phase half
            For idx = 0 To ((FFT_size / 2) - 1) Step 1
                FFT_in_complex(idx) = split_complex_1 * (FFT_out_data(idx))
            Next

            For idx1 = (FFT_size / 2) To (FFT_size - 1) Step 1
                FFT_in_complex(idx1) = split_complex_0
            Next

            FFT_in_complex(0) = imp_DC_value

        Else ' just manipulate the mirrored symmetric half


            ' With folding, the lower half is copied and then each bin i adds bin N-1-i. For N =
            ' 8, bin 0 = out0+out7 and bin 1 = out1+out6; the upper half is then zeroed.
            For idx = 0 To ((FFT_size / 2) - 1) Step 1
                FFT_in_complex(idx) = FFT_out_data(idx)
            Next
            For idx1 = 0 To ((FFT_size / 2) - 1) Step 1
                FFT_in_complex(idx1).Re = FFT_in_complex(idx1).Re + FFT_out_data(FFT_size - idx1 - 1).Re
                FFT_in_complex(idx1).Im = FFT_in_complex(idx1).Im + FFT_out_data(FFT_size - idx1 - 1).Im
            Next
            For idx2 = (FFT_size / 2) To (FFT_size - 1) Step 1
                FFT_in_complex(idx2) = split_complex_0
            Next

        End If
    End Sub
    ''' <summary>
    ''' Copies FFT_out_data into FFT_in_complex unchanged, using the same buffers as Hilbert but
    ''' without any phase shift.
    ''' </summary>
    Public Sub Dummy_Hilbert()
        'Dummy

        For idx = 0 To (FFT_size - 1) Step 1
            FFT_in_complex(idx) = FFT_out_data(idx)
        Next


    End Sub

    ''' <summary>
    ''' The lower bins are multiplied by -j and the upper bins by +j, with DC and Nyquist zeroed.
    ''' For example, out(1) = 1+0j gives in(1) = 0-1j.
    ''' </summary>
    Public Sub fold()
        Dim midpoint As Integer = FFT_size / 2
        Dim j_complex_pos As Complex = toComplex(0, 1)
        Dim j_complex_neg As Complex = toComplex(0, -1)

        FFT_in_complex(0) = toComplex(0, 0) 'DC offset
        FFT_in_complex(midpoint) = toComplex(0, 0) 'Nyquist
        For idx = 1 To (midpoint - 1) Step 1
            FFT_in_complex(idx) = j_complex_neg * FFT_out_data(idx)
        Next

        For idx1 = (midpoint + 1) To (FFT_size - 1) Step 1
            FFT_in_complex(idx1) = j_complex_pos * FFT_out_data(idx1)
        Next

    End Sub
#End Region


End Class
