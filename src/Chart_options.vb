Public Class chart_options
    Public Biquad_chart_enabled As Boolean = False
    Public System_chart_enabled As Boolean = False
    Public Driver_chart_enabled As Boolean = False

    ''' <summary>
    ''' chart_color is Shared, so the last palette number picked outlives any one instance of the
    ''' form. When the palette combo's text matches none of its cases,
    ''' Palette_ComboBox_SelectedIndexChanged reuses this earlier value.
    ''' </summary>
    Public Shared chart_color As Integer
    Public Shared enable_3D As Boolean
    ''' <summary>
    ''' chart_data is Shared and created once, so every instance of this form and any code reading
    ''' chart_options.chart_data see the same settings object. Each handler below writes into it at
    ''' once, so there is nothing to save on close and no way to cancel an edit.
    ''' </summary>
    Public Shared chart_data As New chart_spec

    ''' <summary>
    ''' Fills a preview chart with sample curves, then copies each saved setting in chart_data into
    ''' both the chart and the matching control. Assigning Checked or SelectedItem can raise those
    ''' controls' change handlers, which write the same value back into chart_data and the chart.
    ''' </summary>
    Private Sub Chart_options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'define and calculate the data values for the example chart
        Dim sample_length As Integer = 100

        ' data_range holds the shared X values, and data_values holds one row of Y values for each
        ' of seven curves (j = 0 to 6).
        Dim data_range(sample_length - 1) As Double
        Dim data_values(6, sample_length - 1) As Double
        Dim i As Integer
        Dim j As Integer

        For i = 0 To sample_length - 1 Step 1
            ' X values run from 10 to just under 1000 on a log scale: i = 0 gives 10·10^0 = 10, i
            ' = 50 gives 10·10^1 = 100, and i = 99 gives 10·10^1.98 ≈ 955.
            data_range(i) = 10 * Math.Pow(10, i * 2 / sample_length)

            For j = 0 To 6 Step 1
                ' Each curve is a sine of log10(x), and curve j is (j+1) times faster. For i = 0,
                ' log10(10) = 1, so curve 0 gives sin(0.6) ≈ 0.56 and curve 6 gives sin(4.2) ≈
                ' -0.87.
                data_values(j, i) = Math.Sin(60 * (j + 1) * Math.Log10(data_range(i)) / sample_length)
            Next j
        Next i

        ' Assumes Sample_chart already has at least seven series. Series(j) throws for any index
        ' the chart lacks.
        For j = 0 To 6 Step 1

            ' Clearing the points first stops a reloaded form from appending a second copy of the
            ' sample data.
            Sample_chart.Series(j).Points.Clear()

            For i = 0 To sample_length - 1 Step 1
                Sample_chart.Series(j).Points.AddXY(data_range(i), data_values(j, i))
            Next i
        Next j

        'apply the saved chart design to the sample chart

        'set 3D effect
        Sample_chart.ChartAreas(0).Area3DStyle.Enable3D = chart_data.Area3DStyle
        ' Setting Checked raises CheckedChanged only when the value actually changes. The handler
        ' then stores the same value again, so the order of these two lines does not matter.
        CheckBox_3D.Checked = chart_data.Area3DStyle

        Sample_chart.ChartAreas(0).Area3DStyle.Inclination = chart_data.Inclination
        ' TrackBar.Value throws ArgumentOutOfRangeException if the stored number lies outside the
        ' bar's Minimum–Maximum. Setting Value programmatically raises ValueChanged, not Scroll,
        ' so the Scroll handlers below do not run here.
        Inclination_TrackBar.Value = chart_data.Inclination

        Sample_chart.ChartAreas(0).Area3DStyle.Rotation = chart_data.Rotation
        Rotation_TrackBar.Value = chart_data.Rotation

        Sample_chart.ChartAreas(0).Area3DStyle.PointDepth = chart_data.PointDepth
        Depth_TrackBar.Value = chart_data.PointDepth

        'set the chart axis background (non-graphing area)
        Sample_chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(chart_data.chart_back_color_HTML)
        ' Colours are stored as HTML-style strings in chart_data. Color_Chooser.get_color_from_XML
        ' turns each back into a Color, used for both the chart and the swatch button that shows
        ' it.
        Chart_color1.BackColor = Color_Chooser.get_color_from_XML(chart_data.chart_back_color_HTML)
        Sample_chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(chart_data.chart_sec_back_color_HTML)
        Chart_color2.BackColor = Color_Chooser.get_color_from_XML(chart_data.chart_sec_back_color_HTML)

        Sample_chart.ChartAreas(0).BackGradientStyle = chart_data.Chart_gradient_style
        ' gradient_to_item turns the stored number into the combo's display text. If the selection
        ' changes, SelectedIndexChanged converts it back through item_to_gradient, so the stored
        ' number survives the round trip.
        Chart_color_gradient.SelectedItem = gradient_to_item(chart_data.Chart_gradient_style)

        'set the chart_background
        Sample_chart.BackColor = Color_Chooser.get_color_from_XML(chart_data.Background_color_HTML)
        Back_color1.BackColor = Color_Chooser.get_color_from_XML(chart_data.Background_color_HTML)

        Sample_chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(chart_data.Sec_back_color_HTML)
        Back_color2.BackColor = Color_Chooser.get_color_from_XML(chart_data.Sec_back_color_HTML)

        Sample_chart.BackGradientStyle = chart_data.Back_gradient_style
        Back_gradient.SelectedItem = gradient_to_item(chart_data.Back_gradient_style)


        'set line palette in chart and in combo box
        Sample_chart.Palette = chart_data.Line_palette
        ' palette_to_item maps the stored number to combo text. For any number outside 1–12 it
        ' returns a text that matches none of the palette handler's cases.
        Palette_ComboBox.SelectedItem = palette_to_item(chart_data.Line_palette)

        'set line thickness
        Dim plot_index As Integer
        For plot_index = 0 To Sample_chart.Series.Count - 1 Step 1
            ' The width is applied to every series the chart has, not only the seven filled above.
            Sample_chart.Series(plot_index).BorderWidth = chart_data.Line_thickness
        Next
        Line_weight.SelectedItem = Line_weight_to_item(chart_data.Line_thickness)

        'set grid options
        Sample_chart.ChartAreas(0).AxisX.MinorGrid.Enabled = chart_data.X_Minor_Grid
        Minor_Grid_Xenabled.Checked = chart_data.X_Minor_Grid

        Sample_chart.ChartAreas(0).AxisY.MinorGrid.Enabled = chart_data.Y_Minor_Grid
        Minor_Grid_Yenabled.Checked = chart_data.Y_Minor_Grid

        ' The stored X_Axis_color_HTML sets the X axis line colour here. Maj_XGrid_color_Click
        ' writes the same field from the major grid line colour. The Y axis lines below follow the
        ' same pattern.
        Sample_chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(chart_data.X_Axis_color_HTML)
        Maj_XGrid_color.BackColor = Color_Chooser.get_color_from_XML(chart_data.X_Axis_color_HTML)

        Sample_chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(chart_data.Y_Axis_color_HTML)
        Maj_YGrid_color.BackColor = Color_Chooser.get_color_from_XML(chart_data.Y_Axis_color_HTML)

        Sample_chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(chart_data.X_MinorAxis_color_HTML)
        Min_XGrid_color.BackColor = Color_Chooser.get_color_from_XML(chart_data.X_MinorAxis_color_HTML)

        Sample_chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(chart_data.Y_MinorAxis_color_HTML)
        Min_YGrid_color.BackColor = Color_Chooser.get_color_from_XML(chart_data.Y_MinorAxis_color_HTML)

    End Sub

    Private Sub CheckBox_3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_3D.CheckedChanged
        ' Chart and stored setting are kept in step, whether the box is ticked by the user or by
        ' the Load code.
        If CheckBox_3D.Checked = True Then
            Sample_chart.ChartAreas(0).Area3DStyle.Enable3D = True
            chart_data.Area3DStyle = True
        Else
            Sample_chart.ChartAreas(0).Area3DStyle.Enable3D = False
            chart_data.Area3DStyle = False
        End If

    End Sub

    ''' <summary>
    ''' Scroll fires only for user movement of the bar, so the chart and chart_data update live
    ''' while dragging.
    ''' </summary>
    Private Sub Inclination_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inclination_TrackBar.Scroll
        Sample_chart.ChartAreas(0).Area3DStyle.Inclination = Inclination_TrackBar.Value
        chart_data.Inclination = Inclination_TrackBar.Value
    End Sub

    Private Sub Rotation_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rotation_TrackBar.Scroll
        Sample_chart.ChartAreas(0).Area3DStyle.Rotation = Rotation_TrackBar.Value
        chart_data.Rotation = Rotation_TrackBar.Value
    End Sub

    Private Sub Depth_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Depth_TrackBar.Scroll
        Sample_chart.ChartAreas(0).Area3DStyle.PointDepth = Depth_TrackBar.Value
        chart_data.PointDepth = Depth_TrackBar.Value
    End Sub
    Private Sub Palette_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Palette_ComboBox.SelectedIndexChanged
        ' SelectedItem is an Object compared with strings. The numbers assigned match the
        ' System.Windows.Forms.DataVisualization ChartColorPalette values, Bright = 1 through
        ' BrightPastel = 12.
        Select Case Palette_ComboBox.SelectedItem
            Case "Bright"
                chart_color = 1
            Case "Grayscale"
                chart_color = 2
            Case "Excel"
                chart_color = 3
            Case "Light"
                chart_color = 4
            Case "Pastel"
                chart_color = 5
            Case "EarthTones"
                chart_color = 6
            Case "SemiTransparent"
                chart_color = 7
            Case "Berry"
                chart_color = 8
            Case "Chocolate"
                chart_color = 9
            Case "Fire"
                chart_color = 10
            Case "SeaGreen"
                chart_color = 11
            Case "BrightPastel"
                chart_color = 12
        End Select

        ' The Integer is converted implicitly to the ChartColorPalette enum, which relies on
        ' Option Strict being off.
        Sample_chart.Palette = chart_color

        chart_data.Line_palette = chart_color

    End Sub


    ''' <summary>
    ''' Each colour button follows one pattern. Cancelling the dialog leaves everything untouched.
    ''' Otherwise the swatch, the preview chart and the stored HTML string (from
    ''' Color_Chooser.set_color_to_HTML) are updated together.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back_color1.Click

        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Back_color1.BackColor = colorGetter.Color

        Sample_chart.BackColor = colorGetter.Color

        chart_data.Background_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back_color2.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Back_color2.BackColor = colorGetter.Color

        Sample_chart.BackSecondaryColor = colorGetter.Color

        chart_data.Sec_back_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)


    End Sub

    ''' <summary>
    ''' Closing is all OK does, because every change was already written to the Shared chart_data.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart_color1.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Chart_color1.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).BackColor = colorGetter.Color

        chart_data.chart_back_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    Private Sub Chart_color2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart_color2.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Chart_color2.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).BackSecondaryColor = colorGetter.Color

        chart_data.chart_sec_back_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    Private Sub Chart_color_gradient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart_color_gradient.SelectedIndexChanged
        Dim temp As Integer

        ' item_to_gradient returns 0 (no gradient) for unknown or empty selections, so the chart
        ' always receives a valid GradientStyle number.
        temp = item_to_gradient(Chart_color_gradient.SelectedItem)

        Sample_chart.ChartAreas(0).BackGradientStyle = temp

        chart_data.Chart_gradient_style = temp


    End Sub

    Private Sub Back_gradient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Back_gradient.SelectedIndexChanged

        Dim temp As Integer

        temp = item_to_gradient(Back_gradient.SelectedItem)

        Sample_chart.BackGradientStyle = temp

        chart_data.Back_gradient_style = temp

    End Sub

    Private Sub Line_weight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Line_weight.SelectedIndexChanged
        Dim weight As Integer
        ' weight stays 0 if the selected text is not "1", "2" or "3", and that 0 is then applied
        ' and stored.
        Select Case Line_weight.SelectedItem
            Case "1"
                weight = 1
            Case "2"
                weight = 2
            Case "3"
                weight = 3
        End Select

        For i As Integer = 0 To Sample_chart.Series.Count - 1 Step 1
            Sample_chart.Series(i).BorderWidth = weight
        Next

        chart_data.Line_thickness = weight

    End Sub

    ''' <summary>
    ''' Numbers follow the GradientStyle enum: 1 LeftRight ("Vertical"), 2 TopBottom ("Horizontal"),
    ''' 3 Center, 4 DiagonalLeft. Every other value, including 0 and Nothing, falls through to
    ''' "None". Example: 3 gives "Center".
    ''' </summary>
    Public Function gradient_to_item(ByVal selection As Object) As String
        Select Case selection
            Case 4
                Return "Diagonal"
            Case 3
                Return "Center"
            Case 2
                Return "Horizontal"
            Case 1
                Return "Vertical"
        End Select
        Return "None"

    End Function

    ''' <summary>
    ''' This is the inverse of gradient_to_item, returning a boxed Integer. "Diagonal" gives 4, and
    ''' both "None" and any unrecognised text give 0.
    ''' </summary>
    Public Function item_to_gradient(ByVal selected_item As Object) As Object
        Select Case selected_item
            Case "Horizontal"
                Return 2
            Case "Vertical"
                Return 1
            Case "Center"
                Return 3
            Case "Diagonal"
                Return 4
            Case "None"
                Return 0
        End Select
        Return 0

    End Function

    ''' <summary>
    ''' Covers exactly the twelve palettes handled in Palette_ComboBox_SelectedIndexChanged. For
    ''' example, 6 gives "EarthTones", while 0 or 13 gives the fallback text.
    ''' </summary>
    Public Function palette_to_item(ByVal palette As Object) As String
        Select Case palette
            Case 1
                Return "Bright"
            Case 2
                Return "Grayscale"
            Case 3
                Return "Excel"
            Case 4
                Return "Light"
            Case 5
                Return "Pastel"
            Case 6
                Return "EarthTones"
            Case 7
                Return "SemiTransparent"
            Case 8
                Return "Berry"
            Case 9
                Return "Chocolate"
            Case 10
                Return "Fire"
            Case 11
                Return "SeaGreen"
            Case 12
                Return "BrightPastel"
        End Select

        Return "invalid palette type"

    End Function

    ''' <summary>
    ''' Only widths 1 to 3 have combo text. A stored thickness of 0 or 4 returns the fallback string
    ''' instead.
    ''' </summary>
    Public Function Line_weight_to_item(ByVal weight As Object) As String
        Select Case weight
            Case 1
                Return "1"
            Case 2
                Return "2"
            Case 3
                Return "3"
        End Select

        Return "invalid line weight"

    End Function

    ''' <summary>
    ''' The minor grid flags mirror the check boxes, so Load can restore them by setting Checked.
    ''' </summary>
    Private Sub Minor_Grid_Xenabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minor_Grid_Xenabled.CheckedChanged
        If Minor_Grid_Xenabled.Checked = True Then
            Sample_chart.ChartAreas(0).AxisX.MinorGrid.Enabled = True
            chart_data.X_Minor_Grid = True
        Else
            Sample_chart.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            chart_data.X_Minor_Grid = False
        End If
    End Sub

    Private Sub Minor_Grid_Yenabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minor_Grid_Yenabled.CheckedChanged
        If Minor_Grid_Yenabled.Checked = True Then
            Sample_chart.ChartAreas(0).AxisY.MinorGrid.Enabled = True
            chart_data.Y_Minor_Grid = True
        Else
            Sample_chart.ChartAreas(0).AxisY.MinorGrid.Enabled = False
            chart_data.Y_Minor_Grid = False
        End If
    End Sub

    ''' <summary>
    ''' Colours the major X grid lines and stores the result in X_Axis_color_HTML, the field Load
    ''' applies to AxisX.LineColor.
    ''' </summary>
    Private Sub Maj_XGrid_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maj_XGrid_color.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Maj_XGrid_color.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).AxisX.MajorGrid.LineColor = colorGetter.Color

        chart_data.X_Axis_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    Private Sub Maj_YGrid_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maj_YGrid_color.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Maj_YGrid_color.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).AxisY.MajorGrid.LineColor = colorGetter.Color

        chart_data.Y_Axis_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    ''' <summary>
    ''' Minor grid colours take effect only when that axis's minor grid is enabled by the check
    ''' boxes above.
    ''' </summary>
    Private Sub Min_XGrid_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_XGrid_color.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Min_XGrid_color.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).AxisX.MinorGrid.LineColor = colorGetter.Color

        chart_data.X_MinorAxis_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)

    End Sub

    Private Sub Min_YGrid_color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_YGrid_color.Click
        Dim colorGetter As New ColorDialog()

        If colorGetter.ShowDialog() <> DialogResult.OK Then Exit Sub

        Min_YGrid_color.BackColor = colorGetter.Color

        Sample_chart.ChartAreas(0).AxisY.MinorGrid.LineColor = colorGetter.Color

        chart_data.Y_MinorAxis_color_HTML = Color_Chooser.set_color_to_HTML(colorGetter.Color)
    End Sub

End Class
