' Reads a frequency-response text file into a numeric table, turns its wrapped phase into
' continuous phase, and reduces it to 500 log-spaced points of level and phase for one driver,
' stored both as real columns and as complex values. getFRDdata sets the order: get_past_header
' leaves the first data line in the shared linebuf field, and Parse_FRD parses from that line into
' FRD_data and sets numberofsamples. Unwrap_FRD then fills FRD_data column 3, and resample_FRD
' reads columns 1 and 3 into the driver_index slot. Three chart init routines separately copy the
' project chart options onto the Driver4, Driver5 and Driver6 charts.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math

Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highest row index of FRD_data; row 0 stays zero and parsed samples start at row 1.
    ''' </summary>
    Const maxFRDsamples As Integer = 65000

    ''' <summary>
    ''' Copies the project chart options onto Driver4_Chart: 3D view, area and chart backgrounds,
    ''' palette, line width for the series present at call time, and axis and minor grid colours.
    ''' </summary>
    Public Sub Driver4_Chart_chart_init()
        With Driver4_Chart.ChartAreas.Item(0)
            .Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
            .Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
            .Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
            .Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
            .BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
            .BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        End With

        Driver4_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Driver4_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Driver4_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style

        Driver4_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For count = 0 To Driver4_Chart.Series.Count - 1
            Driver4_Chart.Series.Item(count).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        With Driver4_Chart.ChartAreas.Item(0)
            .AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
            .AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
            .AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
            .AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
            .AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
            .AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        End With
    End Sub

    ''' <summary>
    ''' Same settings as Driver4_Chart_chart_init, applied to Driver5_Chart.
    ''' </summary>
    Public Sub Driver5_Chart_chart_init()
        With Driver5_Chart.ChartAreas.Item(0)
            .Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
            .Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
            .Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
            .Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
            .BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
            .BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        End With
        Driver5_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Driver5_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Driver5_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Driver5_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For count = 0 To Driver5_Chart.Series.Count - 1
            Driver5_Chart.Series.Item(count).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        With Driver5_Chart.ChartAreas.Item(0)
            .AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
            .AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
            .AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
            .AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
            .AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
            .AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        End With
    End Sub

    ''' <summary>
    ''' Same settings as Driver4_Chart_chart_init, applied to Driver6_Chart.
    ''' </summary>
    Public Sub Driver6_Chart_chart_init()
        'force the basic parameters to match the Chart_option form.  
        With Driver6_Chart.ChartAreas.Item(0)
            .Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
            .Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
            .Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
            .Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)
            .BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
            .BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style
        End With
        Driver6_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        Driver6_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        Driver6_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style
        Driver6_Chart.Palette = BCD.Project.Chart_options.Line_palette
        For count = 0 To Driver6_Chart.Series.Count - 1
            Driver6_Chart.Series.Item(count).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next
        With Driver6_Chart.ChartAreas.Item(0)
            .AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
            .AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
            .AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
            .AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
            .AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
            .AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)
        End With
    End Sub

    ''' <summary>
    ''' Each step reads fields the previous one wrote, so the order must stay; Parse_FRD closes the
    ''' reader before unwrapping starts.
    ''' </summary>
    Public Sub getFRDdata(ByVal driver As Object, ByVal FRD_streamreader As Object)
        get_past_header(FRD_streamreader)
        Parse_FRD(FRD_streamreader)
        Unwrap_FRD()
        resample_FRD()
        Initialize_output_arrays()
        Driver_plot()
    End Sub

    ''' <summary>
    ''' A line counts as data only if it has no asterisk, slash, capital F or apostrophe, no
    ''' character coded above "9" except "E", and at least 3 characters. The loop stops on the first
    ''' such line and leaves it in linebuf for Parse_FRD, so a lower-case "e" marks a line as
    ''' header. If the stream ends first, linebuf holds the last line read. Returns True in every
    ''' case.
    ''' </summary>
    Function get_past_header(ByVal FRD_streamreader As Object) As Object
        'first get past header of file
        Dim headerdone As Boolean = True
        While Not FRD_streamreader.EndOfStream
            headerdone = False
            linebuf = FRD_streamreader.ReadLine()

            ' InStr gives a position or 0, so the Or of the positions is nonzero when any marker
            ' appears.
            If InStr(1, linebuf, Chr(Asc("*"))) Or InStr(1, linebuf, Chr(Asc("/"))) Or InStr(1, linebuf, Chr(Asc("F"))) _
                Or InStr(1, linebuf, Chr(Asc("'"))) Then headerdone = True
            For i = 1 To Len(linebuf) 'exclude any letter except "E"
                If Asc(Mid$(linebuf, i, 1)) > Asc("9") And Asc(Mid$(linebuf, i, 1)) <> Asc("E") Then headerdone = True
            Next
            If Len(linebuf) < 3 Then headerdone = True

            If Not headerdone Then Exit While
        End While
        Return True
    End Function

    ''' <summary>
    ''' A number is any run of digits, ".", "-", "+" or "E"; any other character separates numbers.
    ''' The first, second and third numbers of a line go to columns 0, 1 and 2 of its row.
    ''' </summary>
    Public Sub Parse_FRD(ByVal FRD_streamreader As Object)
        ' Both arrays are indexed up to the line length plus one, so they hold lines of up to 120
        ' characters.
        Dim state(121) As Integer
        Dim nextstate(121) As Integer
        Dim line As Integer

        ' Columns 0 to 2 take frequency, level and phase; Unwrap_FRD fills column 3.
        ReDim FRD_data(maxFRDsamples, 3)
        'initialize data array so log-log interpolator won't die
        For line = 0 To maxFRDsamples
            FRD_data(line, 0) = 0
            FRD_data(line, 1) = 0
            FRD_data(line, 2) = 0
        Next

        ' Row line receives the current linebuf; the first pass uses the line get_past_header left
        ' behind.
        For line = 1 To maxFRDsamples
            'make binary strings from states of line 
            For tempcount = 1 To Len(linebuf) 'initialize state array
                If (Mid$(linebuf, tempcount, 1) >= "0" And Mid$(linebuf, tempcount, 1) <= "9") _
                    Or (Mid$(linebuf, tempcount, 1) = ".") _
                    Or (Mid$(linebuf, tempcount, 1) = "-") _
                    Or (Mid$(linebuf, tempcount, 1) = "+") _
                    Or (Mid$(linebuf, tempcount, 1) = "E") Then
                    state(tempcount) = 1
                Else
                    state(tempcount) = 0
                End If
                ' Shifts the flags one place right, so nextstate(i) is the flag of the character
                ' before i.
                nextstate(tempcount + 1) = state(tempcount)
            Next
            nextstate(1) = 0
            ' A zero flag past the end lets a number that ends the line close at position Len + 1.
            state(Len(linebuf) + 1) = 0
            For tempcount = 1 To Len(linebuf) + 1
                ' Example for "20 85": "2" gives 2 (start), "0" gives 3 (inside), the space gives
                ' 1 (end), so "20" is cut from startnumber 1 with length 3 - 1 = 2.
                state(tempcount) = (2 * state(tempcount)) + nextstate(tempcount) 'get a binary number for each digit
            Next

            'now view the binary numbers along the line and interpret
            numbercount = 0
            startnumber = 0
            For lineindex = 1 To Len(linebuf) + 1
                Select Case state(lineindex)
                    Case (0) ' 00 not part of a number
                    Case (1) ' 01 this is the last digit of a number 
                        ' Val reads from the start character up to, not including, this one and
                        ' accepts forms like 1.5E+03; numbercount - 1 picks the column.
                        FRD_data(line, numbercount - 1) = CDbl(Val(Mid$(linebuf, startnumber, lineindex - startnumber)))
                    Case (2) ' 10 this is the first digit of a number 
                        startnumber = lineindex
                        numbercount = numbercount + 1
                    Case (3)
                End Select
            Next

            ' With only frequency and level, column 2 keeps the zero set above, so phase reads as
            ' 0; Unwrap_FRD later overwrites column 3 for every parsed row.
            If numbercount = 2 Then
                FRD_data(line, 3) = 0
            End If

            ' Reading stops at end of stream or at a line shorter than 2 characters.
            If FRD_streamreader.EndOfStream = True Then Exit For
            linebuf = FRD_streamreader.ReadLine()
            If Len(linebuf) < 2 Then Exit For

        Next
        ' numberofsamples is one less than the number of parsed rows, which sit in rows 1 to
        ' numberofsamples + 1, so later loops add 1. Example: three data lines finish with line =
        ' 3, giving numberofsamples = 2.
        numberofsamples = line - 1
        FRD_streamreader.Close()
    End Sub

    ''' <summary>
    ''' Maps the table onto 5000 log-spaced frequencies by nearest sample, smooths, averages down to
    ''' 500 points, and stores level, continuous and wrapped phase, and the complex response under
    ''' driver_index.
    ''' </summary>
    Public Sub resample_FRD()
        Dim index As Integer
        Dim best_index As Integer = 0
        Dim min_diff, diff, real_part, imag_part As Double
        Dim magnitude(65000) As Double
        Dim log_step As Double
        Dim freq(4999) As Double
        Dim spl(4999) As Double
        Dim phase(4999) As Double

        ' Spreads 5000 steps over a factor of 2000, so freq(0) = 10 Hz and freq(4999) is just
        ' under 20000 Hz.
        log_step = Log10(2000) / 5000
        Dim spl_sum, phase_sum As Double

        For x = 0 To 4999
            freq(x) = 10 * 10 ^ (x * log_step)
        Next

        startnumber = 1
        ' FRD frequencies must rise row by row: the search walks forward from startnumber while
        ' the distance shrinks and takes the row before the first increase. Targets below the
        ' first measured frequency take row 1.
        For y = 0 To 4999
            min_diff = 20000
            For index = startnumber To numberofsamples + 1
                diff = Abs(freq(y) - FRD_data(index, 0))
                If diff <= min_diff Then
                    min_diff = diff
                    best_index = index
                Else
                    best_index = index - 1
                    Exit For
                End If
            Next
            ' Restarting from the matched row keeps the pass linear, since targets only rise. When
            ' the loop runs to its end, index is one past the last row, so later targets start at,
            ' and keep, the last row.
            If index > 1 Then startnumber = index - 1
            spl(y) = FRD_data(best_index, 1)
            phase(y) = FRD_data(best_index, 3)
        Next

        ' A 1/4, 1/2, 1/4 filter applied in place, so the left neighbour is already smoothed; the
        ' first and last points stay as they are.
        For smooth = 1 To 4998
            spl(smooth) = spl(smooth - 1) / 4 + spl(smooth) / 2 + spl(smooth + 1) / 4
            phase(smooth) = phase(smooth - 1) / 4 + phase(smooth) / 2 + phase(smooth + 1) / 4
        Next

        ' Each output point averages 10 resampled values, so point p covers freq(10p) to freq(10p
        ' + 9).
        For point = 0 To 499
            spl_sum = 0
            phase_sum = 0
            For index = 0 To 9
                spl_sum = spl_sum + spl(point * 10 + index)
                phase_sum = phase_sum + phase(point * 10 + index)
            Next
            driver_data(driver_index, 0, point) = spl_sum / 10
            driver_data(driver_index, 2, point) = phase_sum / 10
            ' Index 2 keeps the continuous phase; index 1 gets it folded into (-180, 180], e.g.
            ' 400 becomes 40 and -180 becomes 180.
            driver_data(driver_index, 1, point) = driver_data(driver_index, 2, point)
            While driver_data(driver_index, 1, point) > 180
                driver_data(driver_index, 1, point) = driver_data(driver_index, 1, point) - 360
            End While
            While driver_data(driver_index, 1, point) <= -180
                driver_data(driver_index, 1, point) = driver_data(driver_index, 1, point) + 360
            End While
        Next

        For point = 0 To 499
            ' Converts dB to linear magnitude, e.g. 20 dB gives 10; the wrapped phase in degrees
            ' becomes radians for the real and imaginary parts.
            magnitude(point) = 10 ^ (driver_data(driver_index, 0, point) / 20)
            real_part = Cos(driver_data(driver_index, 1, point) / 360 * 2 * PI)
            imag_part = Sin(driver_data(driver_index, 1, point) / 360 * 2 * PI)
            real_part = real_part * magnitude(point)
            imag_part = imag_part * magnitude(point)
            Arrays.Driver_response.SPL_complex_no_offset(driver_index, point) = ComplexMath.toComplex(real_part, imag_part)
        Next
    End Sub

    ''' <summary>
    ''' Builds continuous phase in column 3: a step from above 90 to below -90 counts one turn and
    ''' adds 360 from then on, and the reverse step subtracts 360. Example: 170 then -175 gives 185.
    ''' Row 0 holds zero phase, so row 1 never counts as a wrap.
    ''' </summary>
    Public Sub Unwrap_FRD()
        Dim rollcount As Integer = 0
        For s = 1 To numberofsamples + 1
            If FRD_data(s - 1, 2) > 90 And FRD_data(s, 2) < -90 Then rollcount = rollcount + 1
            If FRD_data(s - 1, 2) < -90 And FRD_data(s, 2) > 90 Then rollcount = rollcount - 1
            FRD_data(s, 3) = FRD_data(s, 2) + 360 * rollcount 'this version uses unsmoothed phase
        Next
    End Sub

End Class
