' Applies the project's saved chart styling to the form's three charts, draws the low-pass and
' high-pass target curves, fills the driver offset boxes and sets the default axis scale buttons.
' Each chart routine copies 3D, background, gradient, palette, grid and axis settings from
' BCD.Project.Chart_options. Stored HTML colour strings are turned into colours through
' Color_Chooser.get_color_from_XML. Each routine then makes series index 3 one pixel thicker than
' the rest. These routines read shared state in BCD.Project and BCD.Spkr, so that data has to be
' filled before they run.
Imports System.Data.SqlServerCe
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports PSD_Lite.PSD_file
Imports System.IO.Ports


Partial Public Class PCD_form
    Inherits Form

    ''' <summary>
    ''' Shared across every PCD_form instance, so the value persists when the form is reopened;
    ''' Init_other copies it into the Target form's Use_ZMA check box.
    ''' </summary>
    Public Shared Driver_impedance_useZMA_flag As Boolean
    ''' <summary>
    ''' Shared flag that Target_init always clears to False before the target curves are redrawn.
    ''' </summary>
    Public Shared Target_LP_enabled As Boolean

    ''' <summary>
    ''' Styles Crossover_Phase_Chart from the project options; it changes only appearance and does
    ''' not load or replot data, so it can be called again after the options change.
    ''' </summary>
    Public Sub Crossover_Phase_Chart_init()

        'Populate the options
        Crossover_Phase_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Crossover_Phase_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Crossover_Phase_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Crossover_Phase_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        ' Colours are held in the options as HTML text and converted on every call, so a new
        ' colour string takes effect on the next init.
        Crossover_Phase_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Crossover_Phase_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Crossover_Phase_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Crossover_Phase_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Crossover_Phase_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Crossover_Phase_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Crossover_Phase_Chart.Palette = BCD.Project.Chart_options.Line_palette
        ' The loop gives every series the base width before series 3 is widened below; if the two
        ' steps were swapped, the loop would reset series 3 to the base width. Series(3) needs at
        ' least four series on the chart.
        For i As Integer = 0 To Crossover_Phase_Chart.Series.Count - 1
            Crossover_Phase_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Crossover_Phase_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Crossover_Phase_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Crossover_Phase_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Crossover_Phase_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Crossover_Phase_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Crossover_Phase_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        'uptake current settings from options & paint chart
        Crossover_Phase_Chart.Series(3).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1
    End Sub

    ''' <summary>
    ''' Applies the same styling sequence to Impedance_chart. For example, with Line_thickness = 2,
    ''' every series is drawn 2 wide and series 3 is drawn 3 wide.
    ''' </summary>
    Public Sub Impedance_Chart_init()

        'Populate the options
        Impedance_chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Impedance_chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Impedance_chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Impedance_chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        Impedance_chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Impedance_chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Impedance_chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Impedance_chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Impedance_chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Impedance_chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Impedance_chart.Palette = BCD.Project.Chart_options.Line_palette
        ' Sets the base width for all series; the widening of series 3 must come after this loop
        ' or it would be overwritten.
        For i As Integer = 0 To Impedance_chart.Series.Count - 1
            Impedance_chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Impedance_chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Impedance_chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Impedance_chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Impedance_chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Impedance_chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Impedance_chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)


        'uptake current settings from options & paint chart
        Impedance_chart.Series(3).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1
    End Sub

    ''' <summary>
    ''' Applies the same styling sequence to Impedance_Phase_Chart, including the extra pixel on
    ''' series 3, so that chart needs at least four series too.
    ''' </summary>
    Public Sub Impedance_Phase_Chart_init()

        'Populate the options
        Impedance_Phase_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Impedance_Phase_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        Impedance_Phase_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        Impedance_Phase_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth
        Impedance_Phase_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Impedance_Phase_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Impedance_Phase_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        Impedance_Phase_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Impedance_Phase_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Impedance_Phase_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Impedance_Phase_Chart.Palette = BCD.Project.Chart_options.Line_palette
        ' Base width for every series, applied before series 3 is widened.
        For i As Integer = 0 To Impedance_Phase_Chart.Series.Count - 1
            Impedance_Phase_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        Impedance_Phase_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Impedance_Phase_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        Impedance_Phase_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Impedance_Phase_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        Impedance_Phase_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Impedance_Phase_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        'uptake current settings from options & paint chart
        Impedance_Phase_Chart.Series(3).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1
    End Sub

    ''' <summary>
    ''' Redraws both target curves by setting the shared Target_ID before each Target_SPL_plot call;
    ''' the selected target is what tells the plot routine which curve to draw.
    ''' </summary>
    Public Sub Target_init()

        Target_LP_enabled = False

        ' The LP curve is plotted first and the HP curve second, so Target_ID is left at HP when
        ' this routine returns.
        PCD_form.Target_ID = PCD_form.Target_enum.LP
        ' Target_ID is boxed with CObj because Target_SPL_plot takes an Object argument.
        Target_SPL_plot(CObj(Target_ID))
        PCD_form.Target_ID = PCD_form.Target_enum.HP
        Target_SPL_plot(CObj(Target_ID))
    End Sub

    ''' <summary>
    ''' Syncs the ZMA check box with the shared flag and sets up the three driver offset text boxes
    ''' from the speaker data.
    ''' </summary>
    Public Sub Init_other()

        Target.Use_ZMA_CheckBox.Checked = Driver_impedance_useZMA_flag

        ' A driver measured on the baffle needs no offset entry, so its box is disabled and its
        ' text is left as it was. Otherwise the box shows acoustic_center rounded to one decimal;
        ' for example, 12.345 becomes 12.3, and Str renders it as " 12.3" with a leading space
        ' because the value is non-negative.
        If BCD.Spkr.driver1.measured_on_baffle = True Then
            LP_offset_textbox.Enabled = False
        Else
            LP_offset_textbox.Enabled = True
            LP_offset_textbox.Text = Str(Math.Round(BCD.Spkr.driver1.acoustic_center, 1))
        End If
        ' Same rule for driver2, which feeds the BP1 offset box.
        If BCD.Spkr.driver2.measured_on_baffle = True Then
            BP1_offset_textbox.Enabled = False
        Else
            BP1_offset_textbox.Enabled = True
            BP1_offset_textbox.Text = Str(Math.Round(BCD.Spkr.driver2.acoustic_center, 1))
        End If
        ' Same rule for driver3, which feeds the HP offset box.
        If BCD.Spkr.driver3.measured_on_baffle = True Then
            HP_offset_textbox.Enabled = False
        Else
            HP_offset_textbox.Enabled = True
            HP_offset_textbox.Text = Str(Math.Round(BCD.Spkr.driver3.acoustic_center, 1))
        End If


    End Sub


    ''' <summary>
    ''' Resets the scale option buttons to their defaults: Auto scale for the crossover chart and
    ''' Linear scale for the impedance chart.
    ''' </summary>
    Public Sub Scale_init()

        ' All three crossover buttons are set explicitly, so the intended choice holds whatever
        ' state the buttons were in before.
        Crossover_ScaleButton2.Checked = False ' Linear Scale
        Crossover_ScaleButton1.Checked = True ' Auto Scale
        Crossover_ScaleButton0.Checked = False ' Log Scale

        ' The impedance group starts on Linear rather than Auto, unlike the crossover group.
        Impedance_ScaleButton2.Checked = True ' Linear Scale
        Impedance_ScaleButton1.Checked = False ' Auto Scale
        Impedance_ScaleButton0.Checked = False ' Log Scale

    End Sub


End Class
