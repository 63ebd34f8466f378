' Refreshes the Box_model form's four charts (SPL, excursion, impedance, power) from class-level
' result arrays that are filled elsewhere, plotting each as 500 points against Frequency. The SPL
' and impedance updates first scan their data for a peak value. They pass it to Find_min_max_SPL
' or Find_min_max_Imp to get three pairs of Y-axis limits, then choose one pair from the checked
' scale button. Series visibility and the peak labels follow enclosure.Box_Type, so the result
' arrays and Box_Type must be set before these are called. SPL_chart_init only applies the
' project's chart style options to the SPL chart and plots no data.
Option Explicit On
Option Infer On

Imports System.Windows.Forms.DataVisualization.Charting
Imports PSD_Lite.Derived

Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

#Region "Constants"

#End Region

#Region "Class global variables"

#End Region

#Region "Update charts"

    Public Sub Update_SPL_chart()

        '-------------------------------------------------------------
        'Find max and min SPL for all 3 scale lengths
        '-------------------------------------------------------------

        max_value = 0

        ' Only the Selected_Driver row of Total_SPL is scanned, and max_value starts at 0, so if
        ' every value is at or below zero the peak passed on stays 0.
        For i As Integer = 0 To 499

            If Total_SPL(Selected_Driver, i) > max_value Then
                max_value = Total_SPL(Selected_Driver, i)
            End If

        Next

        ' The max/min pairs used below to set the Y axis come from this call, based on the peak
        ' just found.
        Find_min_max_SPL(max_value, max1db, min1db, max2db, min2db, max3db, min3db)

        '-------------------------------------------------------------
        'Populate charts
        '-------------------------------------------------------------

        With Woofer_SPL_Chart

            .Select()

            ' The series indices are fixed by the chart's setup: 0 is total, 1 is cone and 2 is
            ' vent SPL, and later code relies on that order.
            .Series(0).Points.Clear() 'Total_SPL

            .Series(1).Points.Clear() 'Cone_SPL

            .Series(2).Points.Clear() 'Vent_SPL

            For i As Integer = 0 To 499

                ' Total_SPL is indexed by driver, but Cone_SPL and Vent_SPL are one-dimensional.
                .Series(0).Points.AddXY(Frequency(i), Total_SPL(Selected_Driver, i))

                .Series(1).Points.AddXY(Frequency(i), Cone_SPL(i))


                .Series(2).Points.AddXY(Frequency(i), Vent_SPL(i))

            Next

            ' Only vented and passive-radiator boxes show the cone and vent parts, with the total
            ' line one step thicker than the configured thickness. The other branch does not reset
            ' BorderWidth, so the total line keeps whatever width was last set.
            If enclosure.Box_Type = Box_model.vented_box Or
           enclosure.Box_Type = Box_model.PR_box Then

                .Series(0).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1
                .Series(1).Enabled = True
                .Series(2).Enabled = True

            Else

                .Series(1).Enabled = False
                .Series(2).Enabled = False

            End If

            ' ScaleButton2 picks the first pair, ScaleButton0 the third, and any other state picks
            ' the second pair.
            If SPL_ScaleButton2.Checked = True Then
                .ChartAreas(0).AxisY.Maximum = max1db
                .ChartAreas(0).AxisY.Minimum = min1db
            ElseIf SPL_ScaleButton0.Checked = True Then
                .ChartAreas(0).AxisY.Maximum = max3db
                .ChartAreas(0).AxisY.Minimum = min3db
            Else
                .ChartAreas(0).AxisY.Maximum = max2db
                .ChartAreas(0).AxisY.Minimum = min2db
            End If

        End With

        ' Math.Round with no digits rounds half to even (34.5 gives 34), and Str adds a leading
        ' space to non-negative numbers, so 35 shows as "F3 =  35".
        F3_Label.Text = "F3 = " + Str(Math.Round(F3))
        F10_Label.Text = "F10 = " + Str(Math.Round(F10))
        F0_Label.Text = "Max SPL = " + Str(Math.Round(Max_output, 1))

    End Sub

    Public Sub Update_Excursion_chart()

        With Excursion_Chart

            .Select()


            .Series(0).Points.Clear() 'Cone_Excursion
            .Series(1).Points.Clear() 'Xmax
            .Series(2).Points.Clear() 'PR_Excursion

            .Series(3).Points.Clear() 'PR_XMax

            .Series(4).Points.Clear() 'Vent_Velocity

            ' The dash styles and series names are reapplied on every refresh, and the legend text
            ' follows the Name property.
            .Series(1).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash 'Make Xmax a dashed line

            .Series(3).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash 'Make Xmax a dashed line

            .Series(0).Name = "Cone Excursion"
            .Series(1).Name = "Xmax"
            .Series(2).Name = "PR Excursion"
            .Series(3).Name = "PR Xmax"

            ' The Xmax series repeat one value at every frequency, so they draw as flat reference
            ' lines.
            For i As Integer = 0 To 499

                .Series(0).Points.AddXY(Frequency(i), Cone_Excursion(i))
                .Series(1).Points.AddXY(Frequency(i), speaker.Xmax)
                .Series(2).Points.AddXY(Frequency(i), PR_Excursion(i))
                .Series(3).Points.AddXY(Frequency(i), enclosure.PR.Xmax)
                .Series(4).Points.AddXY(Frequency(i), Vent_Velocity(i))

            Next

            ' Series 0 and 1 are never toggled here. A PR box adds PR excursion but leaves PR Xmax
            ' and vent velocity off. A vented box adds only vent velocity, and any other box shows
            ' cone excursion and Xmax alone.
            If enclosure.Box_Type = PR_box Then

                .Series(2).Enabled = True '(PR_Excursion) on
                .Series(3).Enabled = False 'PR_XMax off

                .Series(4).Enabled = False  'Vent_Velocity

                Peak_Cone_Excursion_label.Show()
                Peak_PR_Excursion_Label.Show()
                Peak_Vent_Velocity_Label.Hide()

                Peak_Cone_Excursion_label.Text = "Peak Cone Exc = " + Str(Math.Round(Peak_Cone_excursion, 1))
                Peak_PR_Excursion_Label.Text = "Peak PR Exc = " + Str(Math.Round(Peak_PR_excursion, 1))

                ' The label turns red only when the peak is strictly above Xmax; a peak equal to
                ' Xmax stays black.
                If Peak_Cone_excursion > speaker.Xmax Then
                    Peak_Cone_Excursion_label.ForeColor = Color.Red
                Else
                    Peak_Cone_Excursion_label.ForeColor = Color.Black
                End If

                If Peak_PR_excursion > enclosure.PR.Xmax Then
                    Peak_PR_Excursion_Label.ForeColor = Color.Red
                Else
                    Peak_PR_Excursion_Label.ForeColor = Color.Black
                End If

            ElseIf enclosure.Box_Type = vented_box Then

                .Series(2).Enabled = False

                .Series(3).Enabled = False

                .Series(4).Enabled = True

                Peak_Cone_Excursion_label.Show()
                Peak_PR_Excursion_Label.Hide()
                Peak_Vent_Velocity_Label.Show()

                Peak_Cone_Excursion_label.Text = "Peak Cone Exc = " + Str(Math.Round(Peak_Cone_excursion, 1))
                Peak_Vent_Velocity_Label.Text = "Peak Vent Vel = " + Str(Math.Round(Peak_velocity, 1))

                If Peak_Cone_excursion > speaker.Xmax Then
                    Peak_Cone_Excursion_label.ForeColor = Color.Red
                Else
                    Peak_Cone_Excursion_label.ForeColor = Color.Black
                End If

                ' The limit of 40 is fixed in code, and a peak of exactly 40 stays black.
                If Peak_velocity > 40 Then
                    Peak_Vent_Velocity_Label.ForeColor = Color.Red
                Else
                    Peak_Vent_Velocity_Label.ForeColor = Color.Black
                End If

            Else

                .Series(2).Enabled = False

                .Series(3).Enabled = False

                .Series(4).Enabled = False  'Vent_Velocity

                Peak_Cone_Excursion_label.Show()
                Peak_PR_Excursion_Label.Hide()
                Peak_Vent_Velocity_Label.Hide()

                Peak_Cone_Excursion_label.Text = "Peak Cone Exc = " + Str(Math.Round(Peak_Cone_excursion, 1))

                If Peak_Cone_excursion > speaker.Xmax Then
                    Peak_Cone_Excursion_label.ForeColor = Color.Red
                Else
                    Peak_Cone_Excursion_label.ForeColor = Color.Black
                End If


            End If

        End With

    End Sub

    ''' <summary>
    ''' Uses the same scheme as Update_SPL_chart: it finds the peak, gets three limit pairs, plots
    ''' the data, then applies the pair chosen by the scale buttons.
    ''' </summary>
    Public Sub Update_Impedance_chart()

        '-------------------------------------------------------------
        'Find max and min Imp for all 3 scale lengths
        '-------------------------------------------------------------

        max_value = 0

        ' System_Impedance is not indexed by driver, unlike Total_SPL.
        For i As Integer = 0 To 499

            If System_Impedance(i) > max_value Then
                max_value = System_Impedance(i)
            End If

        Next

        ' The SPL chart uses the same max1db..min3db fields, so they hold the limits of whichever
        ' chart was updated last.
        Find_min_max_Imp(max_value, max1db, min1db, max2db, min2db, max3db, min3db)

        '-------------------------------------------------------------
        'Populate charts
        '-------------------------------------------------------------

        With Woofer_Impedance_Chart

            .Select()

            .Series(0).Points.Clear() 'System_Impedance

            .Series(1).Points.Clear() 'System_Phase

            For i As Integer = 0 To 499

                ' Phase is plotted on this chart too, but the AxisY limits below come from the
                ' impedance peak alone.
                .Series(0).Points.AddXY(Frequency(i), System_Impedance(i))
                .Series(1).Points.AddXY(Frequency(i), System_Phase(i))

            Next

            ' The button mapping matches the SPL chart: button 2 gives the first pair, button 0
            ' the third, otherwise the second.
            If Impedance_ScaleButton2.Checked = True Then
                .ChartAreas(0).AxisY.Maximum = max1db
                .ChartAreas(0).AxisY.Minimum = min1db
            ElseIf Impedance_ScaleButton0.Checked = True Then
                .ChartAreas(0).AxisY.Maximum = max3db
                .ChartAreas(0).AxisY.Minimum = min3db
            Else
                .ChartAreas(0).AxisY.Maximum = max2db
                .ChartAreas(0).AxisY.Minimum = min2db
            End If

        End With

        ' Min_Imp is computed elsewhere; here it is only rounded to one decimal for display.
        Min_Imp_Label.Text = "Min Imp = " + Str(Math.Round(Min_Imp, 1))

    End Sub


    ''' <summary>
    ''' Sets no axis limits, so the power chart keeps its own axis settings; series 0 is amp power
    ''' and series 1 the amp-into-impedance curve.
    ''' </summary>
    Public Sub Update_Power_chart()

        With Power_Chart

            .Select()

            .Series(0).Points.Clear() 'Amp_Power

            .Series(1).Points.Clear() 'Amp_Into_Impedance

            For i As Integer = 0 To 499

                .Series(0).Points.AddXY(Frequency(i), Amp_Power(i))
                .Series(1).Points.AddXY(Frequency(i), Amp_Into_Impedance(i))

            Next

        End With

    End Sub

    Public Sub SPL_chart_init()

        With Woofer_SPL_Chart

            .ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
            ' CInt rounds fractional option values to the nearest integer, with halves going to
            ' even.
            .ChartAreas(0).Area3DStyle.Inclination = CInt(BCD.Project.Chart_options.Inclination)
            .ChartAreas(0).Area3DStyle.Rotation = CInt(BCD.Project.Chart_options.Rotation)
            .ChartAreas(0).Area3DStyle.PointDepth = CInt(BCD.Project.Chart_options.PointDepth)

            ' Colors are stored as HTML strings and converted back by
            ' Color_Chooser.get_color_from_XML.
            .ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
            .ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)
            ' Stored option values are cast straight to the chart's enum types, so they must match
            ' those enums' numbering.
            .ChartAreas(0).BackGradientStyle = CType(BCD.Project.Chart_options.Chart_gradient_style, DataVisualization.Charting.GradientStyle)

            .BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
            .BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
            .BackGradientStyle = CType(BCD.Project.Chart_options.Back_gradient_style, DataVisualization.Charting.GradientStyle)

            .Palette = CType(BCD.Project.Chart_options.Line_palette, DataVisualization.Charting.ChartColorPalette)


            ' Every series gets the base thickness here, and Update_SPL_chart later thickens
            ' series 0 for vented and PR boxes.
            For i As Integer = 0 To .Series.Count - 1

                .Series(i).BorderWidth = BCD.Project.Chart_options.Line_thickness

            Next


            ' Grid switches and axis colors apply to the first chart area only.
            .ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
            .ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid

            .ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
            .ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
            .ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
            .ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        End With

    End Sub
#End Region

End Class
