' Applies the project's stored chart options to the amplifier chart and paints computed values as
' text over two picture boxes, with resistances shown in whole units and capacitances scaled by
' one million. It also handles printing the form, saving the chart as a JPEG and opening the
' online help page. The three SPL scale handlers keep exactly one scale button checked before
' calling Filter_sum_chart. Min_max_Y_axis records axis limits in shared fields, so the recorded
' limits are shared by every instance of the form.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Amp_main
    Inherits System.Windows.Forms.Form

    Private Q As Double
    Private Fc As Double

    Friend WithEvents SPL_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents SPL_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents SPL_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents Amp_Chart As System.Windows.Forms.DataVisualization.Charting.Chart

    ''' <summary>
    ''' Copies each chart setting from Main.BCD.Project.Chart_options onto the first chart area or
    ''' the chart itself, so the chart must already have at least one chart area.
    ''' </summary>
    Public Sub Amp_EQ_chart_init()

        Amp_Chart.ChartAreas(0).Area3DStyle.Enable3D = Main.BCD.Project.Chart_options.Area3DStyle
        Amp_Chart.ChartAreas(0).Area3DStyle.Inclination = Main.BCD.Project.Chart_options.Inclination
        Amp_Chart.ChartAreas(0).Area3DStyle.Rotation = Main.BCD.Project.Chart_options.Rotation
        Amp_Chart.ChartAreas(0).Area3DStyle.PointDepth = Main.BCD.Project.Chart_options.PointDepth

        Amp_Chart.ChartAreas(0).BackColor = Main.BCD.Project.Chart_options.chart_back_color
        Amp_Chart.ChartAreas(0).BackSecondaryColor = Main.BCD.Project.Chart_options.chart_sec_back_color
        Amp_Chart.ChartAreas(0).BackGradientStyle = Main.BCD.Project.Chart_options.Chart_gradient_style
        Amp_Chart.BackColor = Main.BCD.Project.Chart_options.Background_color
        Amp_Chart.BackSecondaryColor = Main.BCD.Project.Chart_options.Sec_back_color
        Amp_Chart.BackGradientStyle = Main.BCD.Project.Chart_options.Back_gradient_style
        Amp_Chart.Palette = Main.BCD.Project.Chart_options.Line_palette
        ' Gives every series the configured line thickness before series 5 is treated separately
        ' below.
        For i = 0 To Amp_Chart.Series.Count - 1
            Amp_Chart.Series(i).BorderWidth = Main.BCD.Project.Chart_options.Line_thickness
        Next
        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = Main.BCD.Project.Chart_options.X_Minor_Grid
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = Main.BCD.Project.Chart_options.Y_Minor_Grid
        Amp_Chart.ChartAreas(0).AxisX.LineColor = Main.BCD.Project.Chart_options.X_Axis_color
        Amp_Chart.ChartAreas(0).AxisY.LineColor = Main.BCD.Project.Chart_options.Y_Axis_color
        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Main.BCD.Project.Chart_options.X_MinorAxis_color
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Main.BCD.Project.Chart_options.Y_MinorAxis_color
        ' Runs after the loop on purpose so series 5 ends up one pixel thicker, for example 3 when
        ' Line_thickness is 2; the chart needs at least six series or this index throws.
        Amp_Chart.Series(5).BorderWidth = Main.BCD.Project.Chart_options.Line_thickness + 1
    End Sub


    ''' <summary>
    ''' Creates the font and brush on each paint and disposes them at the end, so nothing is held
    ''' between repaints.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim Results_font As New Font("Arial", 8)

        Dim Results_brush As New SolidBrush(Color.Black)

        Dim X As Single = 5
        Dim Y As Single = 5

        e.Graphics.DrawString("Q = ", Results_font, Results_brush, New PointF(X, Y))
        X = 22
        ' Str puts a leading space before non-negative numbers, which is part of the gap after the
        ' fixed x offset of 22.
        e.Graphics.DrawString(Str(Q), Results_font, Results_brush, New PointF(X, Y))
        X = 5
        Y = 22
        e.Graphics.DrawString("Fc = ", Results_font, Results_brush, New PointF(X, Y))
        X = 29
        e.Graphics.DrawString(Str(Fc), Results_font, Results_brush, New PointF(X, Y))
        Results_brush.Dispose()
        Results_font.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the rounded component values at fixed pixel positions, so moving or resizing the
    ''' picture shifts them away from their intended spots.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        Dim Result_location1, Result_location2, Result_location3, Result_location4, Result_location5 As Point
        Dim Results_font As New Font("Arial", 8)

        Dim Results_brush As New SolidBrush(Color.Black)

        Result_location1 = New Point(36, 121)
        Result_location2 = New Point(36, 67)
        Result_location3 = New Point(175, 48)

        Result_location4 = New Point(96, 130)
        Result_location5 = New Point(246, 58)

        ' LT_R1 to LT_C3 are shared fields, so these values come from whatever code last assigned
        ' them, not from this form instance.
        e.Graphics.DrawString(Str(Res_rounded(LT_R1)), Results_font, Results_brush, Result_location1)
        e.Graphics.DrawString(Str(Res_rounded(LT_R2)), Results_font, Results_brush, Result_location2)
        e.Graphics.DrawString(Str(Res_rounded(LT_R3)), Results_font, Results_brush, Result_location3)

        e.Graphics.DrawString(Str(Cap_rounded(LT_C1)), Results_font, Results_brush, Result_location4)
        e.Graphics.DrawString(Str(Cap_rounded(LT_C3)), Results_font, Results_brush, Result_location5)
        Results_brush.Dispose()
        Results_font.Dispose()
    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so the value is late-bound and returned as Object;
    ''' Math.Round defaults to round-half-to-even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public ReadOnly Property Res_rounded(ByVal R)
        Get
            Res_rounded = Math.Round(R)
        End Get
    End Property
    Public ReadOnly Property Cap_rounded(ByVal C)
        Get

            ' Scales by one million before keeping three decimals, so 0.0000047 becomes 4.7.
            Cap_rounded = Math.Round(C * 1000000, 3)
        End Get
    End Property
    Private Sub Print_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any result other than Cancel goes on to print with the chosen printer settings.
        If (PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel) Then
            PrintForm1.PrinterSettings = PrintDialog1.PrinterSettings

            ' Send the output to the printer.
            PrintForm1.Print()
        End If
    End Sub

    Private Sub Save_as_JPEG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New SaveFileDialog()
        dlg.Filter = "JPG image |*.jpg"
        Dim result As DialogResult = dlg.ShowDialog()
        ' The file name is read whatever the result, but it is used only when the dialog returned
        ' OK.
        Dim fileName As String = dlg.FileName

        If result = Windows.Forms.DialogResult.OK Then
            Amp_Chart.SaveImage(fileName, ChartImageFormat.Jpeg)
        End If
    End Sub

    Private Sub UserManualAmpEQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A new browser window is created on every click.
        Dim Online_help As New Web_browser
        Online_help.Show()
        Online_help.WebBrowser1.Navigate("http://www.speakerhelp.example/Software/Online_help/Shared/Amp.htm")
    End Sub


    ''' <summary>
    ''' Each of the three handlers checks its own button, clears the other two and then calls
    ''' Filter_sum_chart.
    ''' </summary>
    Private Sub SPL_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SPL_ScaleButton2.Checked = True
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = False
        Filter_sum_chart()
    End Sub

    Private Sub SPL_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False
        Filter_sum_chart()
    End Sub

    Private Sub SPL_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = True
        Filter_sum_chart()
    End Sub

    Public Shared LT_R1 As Double
    Public Shared LT_R2 As Double
    Public Shared LT_R3 As Double
    Public Shared LT_C1 As Double
    Public Shared LT_C3 As Double

    Public Sub Min_max_Y_axis()

        ' The maximum is overwritten on every call, while the minimum below is only ever lowered.
        Max_Y_axis = Amp_Chart.ChartAreas(0).AxisY.Maximum

        ' Keeps the lowest minimum seen so far: with Min_Y_axis at 0 and an axis minimum of -40 it
        ' becomes -40, and a later minimum of -20 leaves it at -40.
        If Amp_Chart.ChartAreas(0).AxisY.Minimum < Min_Y_axis Then Min_Y_axis = Amp_Chart.ChartAreas(0).AxisY.Minimum

    End Sub

    Public Shared Max_Y_axis As Double
    Public Shared Min_Y_axis As Double
End Class
