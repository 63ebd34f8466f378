' Plots the amplifier's filter responses on Amp_Chart and handles printing, image export and scale
' selection for the Amp_EQ form. Each response array holds 500 complex values indexed by Fx. Each
' is plotted against Frequency(Fx) as 20*Log10 of its magnitude, in dB, with each filter type on
' its own series index. Filter_sum_chart multiplies the enabled responses into a composite, plots
' it on series 5 and sets the Y-axis range from the limits produced by Find_min_max_SPL; the three
' SPL scale buttons each re-run it. Printing needs CaptureScreen to fill memoryImage before
' PrintDocument1.Print raises the PrintPage handler that draws it.
Imports ComplexMath
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws only the filter the LPF flag selects: LP_Response on series 3 when it is set,
    ''' HP_Response on series 2 otherwise. Values are plotted in dB, so a magnitude of 0.5 plots at
    ''' about -6.02 dB.
    ''' </summary>
    Sub HPF_LPF_Plot()

        If LPF Then  'plot LPF
            Amp_Chart.Series(3).Points.Clear()

            For Fx = 0 To 499
                Amp_Chart.Series(3).Points.AddXY(Frequency(Fx), 20 * Log10(Mag(LP_Response(Fx))))
            Next

        Else  'plot HPF
            Amp_Chart.Series(2).Points.Clear()

            For Fx = 0 To 499
                Amp_Chart.Series(2).Points.AddXY(Frequency(Fx), 20 * Log10(Mag(HP_Response(Fx))))
            Next

        End If

    End Sub

    Sub Filter_sum_chart()

        ' max_value starts from Filter_sum, which still holds the composite dB curve from the
        ' previous call. The peak therefore covers that curve plus each enabled individual curve
        ' checked below.
        max_value = 0
        For Fx = 0 To 499
            If Filter_sum(Fx) > max_value Then
                max_value = Filter_sum(Fx)
            End If

        Next
        If BCD.Amp.Active_Filters.EQ.Enabled Then
            For Fx = 0 To 499
                If 20 * Log10(Mag(EQ_Combined(Fx))) > max_value Then
                    max_value = 20 * Log10(Mag(EQ_Combined(Fx)))
                End If
            Next
        End If
        If BCD.Amp.Active_Filters.Rumble.Enabled Then
            For Fx = 0 To 499
                If 20 * Log10(Mag(Rumble_Response(Fx))) > max_value Then
                    max_value = 20 * Log10(Mag(Rumble_Response(Fx)))
                End If
            Next
        End If
        ' LT and MFBP share LT_Response, so either flag brings that curve into the peak search.
        If BCD.Amp.Active_Filters.LT.Enabled Or BCD.Amp.Active_Filters.MFBP.Enabled Then
            For Fx = 0 To 499
                If 20 * Log10(Mag(LT_Response(Fx))) > max_value Then
                    max_value = 20 * Log10(Mag(LT_Response(Fx)))
                End If
            Next
        End If

        ' The three max/min pairs passed here are the ones the scale buttons choose between at the
        ' end of this method.
        Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)

        For Fx = 0 To 499
            ' Starting at complex 1+0i (0 dB) lets each enabled filter multiply in. Multiplying
            ' complex responses cascades them, so magnitudes multiply and dB values add, e.g. -3
            ' dB from the LPF and -3 dB from the HPF give -6 dB. With no filter enabled the
            ' composite stays flat at 0 dB.
            Active_Filters(Fx) = toComplex(1, 0) 'init fully open
            If BCD.Amp.Active_Filters.LPF.Enabled Then Active_Filters(Fx) *= LP_Response(Fx)
            If BCD.Amp.Active_Filters.HPF.Enabled Then Active_Filters(Fx) *= HP_Response(Fx)
            If BCD.Amp.Active_Filters.EQ.Enabled Then Active_Filters(Fx) *= EQ_Combined(Fx)
            If BCD.Amp.Active_Filters.Rumble.Enabled Then Active_Filters(Fx) *= Rumble_Response(Fx)
            If BCD.Amp.Active_Filters.LT.Enabled Then
                Active_Filters(Fx) *= LT_Response(Fx)
                ' Series 1 is shared by LT and MFBP, so its legend name follows whichever of them
                ' is enabled.
                Amp_Chart.Series(1).Name = "LT"
            End If
            If BCD.Amp.Active_Filters.MFBP.Enabled Then
                Active_Filters(Fx) *= LT_Response(Fx)
                Amp_Chart.Series(1).Name = "MFBP"
            End If

            ' The composite is stored twice: in linear complex form in Arrays.Amp_EQ_response.EQ,
            ' and in dB in Filter_sum for plotting and for the next peak search.
            Arrays.Amp_EQ_response.EQ(Fx) = Active_Filters(Fx)
            Filter_sum(Fx) = 20 * Log10(Mag(Active_Filters(Fx)))
        Next
        'now plot the "composite" array
        Amp_Chart.Series(5).Points.Clear()

        For Fx = 0 To 499
            Amp_Chart.Series(5).Points.AddXY(Frequency(Fx), Filter_sum(Fx))
        Next

        ' Button 2 picks the first pair and button 0 the third. Any other state, such as button 1
        ' being checked, falls through to the second pair.
        If SPL_ScaleButton2.Checked Then
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max1db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min1db

        ElseIf SPL_ScaleButton0.Checked Then
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max3db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min3db

        Else
            Amp_Chart.ChartAreas(0).AxisY.Maximum = max2db
            Amp_Chart.ChartAreas(0).AxisY.Minimum = min2db
        End If

    End Sub

    ''' <summary>
    ''' Series 1 shows LT_Response in dB; the same array is also used for MFBP, under the name set
    ''' in Filter_sum_chart.
    ''' </summary>
    Sub LT_plot()
        Amp_Chart.Series(1).Points.Clear() ' LT & SO plot

        For Fx = 0 To 499
            Amp_Chart.Series(1).Points.AddXY(Frequency(Fx), 20 * Log10(Mag(LT_Response(Fx))))
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other plots, Filter_Mag is plotted unchanged, with no 20*Log10 step applied here.
    ''' </summary>
    Sub EQ_plot()
        Amp_Chart.Series(4).Points.Clear()

        For Fx = 0 To 499
            Amp_Chart.Series(4).Points.AddXY(Frequency(Fx), Filter_Mag(Fx))
        Next


    End Sub

    ''' <summary>
    ''' Applies the project's chart options to Amp_Chart: 3D style, area and outer background colors
    ''' and gradients, palette, line width, minor grids and axis colors. Colors are stored as HTML
    ''' strings and converted through Color_Chooser.get_color_from_XML.
    ''' </summary>
    Sub Amp_EQ_chart_init()

        Amp_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        Amp_Chart.ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
        Amp_Chart.ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
        Amp_Chart.ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)

        Amp_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        Amp_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
        Amp_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style

        Amp_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Amp_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Amp_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style

        Amp_Chart.Palette = BCD.Project.Chart_options.Line_palette
        'set the thickness of the lines
        For i As Integer = 0 To Amp_Chart.Series.Count - 1
            Amp_Chart.Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next

        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid

        Amp_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        Amp_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)

        Amp_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        Amp_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        ' This is set after the loop, so the composite series 5 ends up one unit thicker than the
        ' line width given to every other series.
        Amp_Chart.Series(5).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1

    End Sub

    ''' <summary>
    ''' Draws the Q and Fc labels at fixed pixel positions, with each value starting just right of
    ''' its label. Str puts a leading space before non-negative numbers. The font and brush are
    ''' created on each paint and disposed at the end.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim normalFont As Font = New Font("Arial", 8)
        Dim drawBrush As SolidBrush = New SolidBrush(Color.Black)
        Dim x As Single
        Dim y As Single

        x = 5.0F
        y = 5.0F
        e.Graphics.DrawString("Q = ", normalFont, drawBrush, New PointF(x, y))
        x = 22
        e.Graphics.DrawString(Str(Q), normalFont, drawBrush, New PointF(x, y))

        x = 5.0F
        y = 22.0F
        e.Graphics.DrawString("Fc = ", normalFont, drawBrush, New PointF(x, y))
        x = 29
        e.Graphics.DrawString(Str(Fc), normalFont, drawBrush, New PointF(x, y))
        normalFont.Dispose()
        drawBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Writes component values onto PictureBox2 at fixed pixel positions. When LT is enabled it
    ''' shows the LT resistors and capacitors; otherwise, when MFBP is enabled, it shows the MFBP
    ''' frequency, Q and gain rounded to one decimal. If neither is enabled nothing is drawn, and if
    ''' both are, LT takes priority.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint

        Dim normalFont As Font = New Font("Arial", 8)
        Dim drawBrush As SolidBrush = New SolidBrush(Color.Black)
        Dim point As PointF
        Dim str_disp As String

        Dim pnt1 As Point = New System.Drawing.Point(36, 121) ' R1
        Dim pnt2 As Point = New System.Drawing.Point(36, 67) ' R2
        Dim pnt3 As Point = New System.Drawing.Point(175, 48) ' R3
        Dim pnt4 As Point = New System.Drawing.Point(96, 130) ' C1
        Dim pnt6 As Point = New System.Drawing.Point(246, 58) ' C3

        Dim pnt8 As Point = New System.Drawing.Point(180, 6)
        Dim pnt9 As Point = New System.Drawing.Point(180, 20)
        Dim pnt10 As Point = New System.Drawing.Point(180, 34)

        If BCD.Amp.Active_Filters.LT.Enabled Then

            str_disp = Str(get_Res_rounded(LT_R1)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt1)
            str_disp = Str(get_Res_rounded(LT_R2)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt2)
            str_disp = Str(get_Res_rounded(LT_R3)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt3)
            str_disp = Str(get_Cap_rounded(LT_C1)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt4)
            str_disp = Str(get_Cap_rounded(LT_C3)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt6)

        ElseIf BCD.Amp.Active_Filters.MFBP.Enabled Then
            str_disp = "Freq = " + Str(Math.Round(BCD.Amp.Active_Filters.MFBP.freq, 1)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt8)
            str_disp = "Q = " + Str(Math.Round(BCD.Amp.Active_Filters.MFBP.Q, 1)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt9)
            str_disp = "Gain = " + Str(Math.Round(BCD.Amp.Active_Filters.MFBP.gain, 1)) : e.Graphics.DrawString(str_disp, normalFont, drawBrush, pnt10)
        End If
        normalFont.Dispose()
        drawBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Rounds a resistance to a whole number. Math.Round without a mode rounds halves to even, so
    ''' 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Function get_Res_rounded(ByVal R) As Object
        Return Math.Round(R)
    End Function

    ''' <summary>
    ''' Multiplies by 1,000,000 and keeps three decimals, e.g. 4.7E-08 becomes 0.047.
    ''' </summary>
    Function get_Cap_rounded(ByVal C) As Object
        Return Math.Round(C * 1000000, 3)
    End Function

    ''' <summary>
    ''' The capture must run before Print because the PrintPage handler only draws the bitmap
    ''' already stored in memoryImage.
    ''' </summary>
    Private Sub Print_MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Print_MenuItem.Click
        CaptureScreen()
        PrintDocument1.Print()   'redirect to Handle printDocument1_PrintPage
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the captured bitmap at the page origin with no scaling.
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Copies the screen area under the form into memoryImage. Because it reads screen pixels at
    ''' the form's location and size, anything covering the form is captured too.
    ''' </summary>
    Sub CaptureScreen()
        'create a graphic object then trabsfer to bitmap object of same size
        Dim myGraphics As Graphics = Me.CreateGraphics
        Dim s As Size = Me.Size

        ' Disposing the previous bitmap before replacing it releases its resources on repeated
        ' prints.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' Reads screen pixels starting at the form's top-left corner and writes them into the
        ' bitmap at 0,0, covering the form's full outer size.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

    End Sub

    Private Sub Save_as_JPEG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_as_JPEG_MenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim fileName As String
        SaveFileDialog1.Filter = "JPG image |*.jpg"
        SaveFileDialog1.ShowDialog()
        fileName = SaveFileDialog1.FileName
        ' An empty FileName means the dialog closed without a file being chosen, so nothing is
        ' saved. Only the chart is saved, not the whole form.
        If fileName <> "" Then
            Amp_Chart.SaveImage(fileName, ChartImageFormat.Jpeg)
        End If

    End Sub

    ''' <summary>
    ''' Each click opens a new Web_browser window showing the help page.
    ''' </summary>
    Private Sub UserManualAmpEQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserManualAmpEQToolStripMenuItem.Click
        Dim Web_help As New Web_browser
        Web_help.Show()
        Web_help.WebBrowser1.Navigate("http://www.speakerhelp.example/Software/Online_help/Shared/Amp.htm")

    End Sub

    ''' <summary>
    ''' The three scale handlers run on Click and set the checked states by hand so that exactly one
    ''' button is checked before Filter_sum_chart reads them to pick the Y-axis range.
    ''' </summary>
    Private Sub SPL_ScaleButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton2.Click
        SPL_ScaleButton2.Checked = True
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = False
        Filter_sum_chart()
    End Sub

    Private Sub SPL_ScaleButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton1.Click
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = True
        SPL_ScaleButton0.Checked = False
        Filter_sum_chart()
    End Sub

    Private Sub SPL_ScaleButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPL_ScaleButton0.Click
        SPL_ScaleButton2.Checked = False
        SPL_ScaleButton1.Checked = False
        SPL_ScaleButton0.Checked = True
        Filter_sum_chart()
    End Sub

    ''' <summary>
    ''' Max_Y_axis always takes the current axis maximum, while Min_Y_axis only ever moves down, so
    ''' it keeps the lowest minimum seen across calls.
    ''' </summary>
    Sub Min_max_Y_axis()
        Max_Y_axis = Amp_Chart.ChartAreas(0).AxisY.Maximum
        If Amp_Chart.ChartAreas(0).AxisY.Minimum < Min_Y_axis Then
            Min_Y_axis = Amp_Chart.ChartAreas(0).AxisY.Minimum
        End If
    End Sub

End Class
