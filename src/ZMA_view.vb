' Shows impedance curves for the driver chosen on Select_drivers, one chart per tab. On load, the
' tab pages are rebuilt to match the speaker configuration, the driver index is copied from
' Select_drivers, and all three charts are filled with 500 points. Plot_ZMA then clears the chart
' of the current driver and refills it with impedance amplitude and phase against frequency. Each
' later tab change by the user recomputes the driver index and replots.
Option Strict On
Imports System.Windows.Forms.DataVisualization.Charting
Imports FRDRow = PSD_Lite.Select_drivers.FRDRow

Public Class ZMA_view
    ''' <summary>
    ''' Holds 0, 1 or 2 and selects both the chart and the first dimension of impedance_data. Any
    ''' other value makes Plot_ZMA draw nothing.
    ''' </summary>
    Private ZMA_driver_index As Integer
    Private Sub Select_drivers_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Tab_init()
        ZMA_driver_index = Select_drivers.driver_index 'local variable
        ' Arrays_init needs the index already set. Plot_ZMA refills only the selected driver's
        ' chart, so the other charts keep the points added here.
        Arrays_init()
        Plot_ZMA()
    End Sub

    Sub Tab_init()
        ' All three pages are removed and only the ones the configuration needs are re-added, in
        ' woofer, midrange, tweeter order. In a 3-way layout this makes page position equal the
        ' driver index.
        ZMA_TabControl.TabPages.Remove(Tweeter)
        ZMA_TabControl.TabPages.Remove(Midrange)
        ZMA_TabControl.TabPages.Remove(Woofer)
        ' Tracks the position of the page just added so that its caption can be set to the
        ' driver's name.
        Dim index As Integer = 0
        If (BCD.Spkr.Configuration = Sys_config_type.Sys_other) Then
            ZMA_TabControl.TabPages.Add(Woofer) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver1.driver_name
        End If

        If (BCD.Spkr.Configuration = Sys_config_type.Sys_2_way) Then
            ZMA_TabControl.TabPages.Add(Woofer) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver1.driver_name
            index += 1
            ' The tweeter page sits at position 1 but shows driver3. For this reason the tab
            ' handler maps position 1 to index 2 in a 2-way layout.
            ZMA_TabControl.TabPages.Add(Tweeter) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver3.driver_name
        End If
        If (BCD.Spkr.Configuration = Sys_config_type.Sys_3_way) Then
            ZMA_TabControl.TabPages.Add(Woofer) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver1.driver_name
            index += 1
            ZMA_TabControl.TabPages.Add(Midrange) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver2.driver_name
            index += 1
            ZMA_TabControl.TabPages.Add(Tweeter) : ZMA_TabControl.TabPages(index).Text = BCD.Spkr.driver3.driver_name
        End If
        ' This raises SelectedIndexChanged. Under Mono the tab control may already have focus
        ' here, so the handler can change ZMA_driver_index; Load sets it after Tab_init.
        ZMA_TabControl.SelectedIndex = Select_drivers.driver_index
    End Sub

    Sub Arrays_init()
        Dim F_index As Integer
        ' The fixed 500-point loop matches Plot_ZMA, so Frequency and driver_data need at least
        ' 500 entries along the frequency axis.
        For F_index = 0 To 499
            ZMA1_Chart.Series(0).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
            ZMA1_Chart.Series(1).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))

            ZMA2_Chart.Series(0).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
            ZMA2_Chart.Series(1).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))

            ZMA3_Chart.Series(0).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
            ZMA3_Chart.Series(1).Points.AddXY(Frequency(F_index), driver_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))


        Next
    End Sub

    Sub Plot_ZMA()
        ' For example, choosing the Midrange tab in a 3-way layout gives index 1. ZMA2_Chart is
        ' then refilled with driver 1's amplitude in series 0 and phase in series 1 at each of the
        ' 500 frequencies.
        Select Case (ZMA_driver_index)

            Case 0
                ZMA1_Chart.Select()
                ' Clearing first keeps each series at 500 points instead of appending a second
                ' copy after the points from Arrays_init.
                ZMA1_Chart.Series(0).Points.Clear()
                ZMA1_Chart.Series(1).Points.Clear()
                For F_index = 0 To 499
                    ZMA1_Chart.Series(0).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Ampl), F_index))
                    ZMA1_Chart.Series(1).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
                Next
            Case 1
                ZMA2_Chart.Select()
                ZMA2_Chart.Series(0).Points.Clear()
                ZMA2_Chart.Series(1).Points.Clear()
                For F_index = 0 To 499
                    ZMA2_Chart.Series(0).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Ampl), F_index))
                    ZMA2_Chart.Series(1).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
                Next

            Case 2
                ZMA3_Chart.Select()
                ZMA3_Chart.Series(0).Points.Clear()
                ZMA3_Chart.Series(1).Points.Clear()
                For F_index = 0 To 499
                    ZMA3_Chart.Series(0).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Ampl), F_index))
                    ZMA3_Chart.Series(1).Points.AddXY(Frequency(F_index), impedance_data(ZMA_driver_index, CInt(FRDRow.Phase), F_index))
                Next
        End Select

    End Sub

    Private Sub ZMA_Tab_Control_Click(sender As Object, e As EventArgs) Handles ZMA_TabControl.SelectedIndexChanged

        ' The plot is redrawn only when the tab control has focus, which normally means a user
        ' click. The SelectedIndex assignment in Tab_init usually fires without focus and is
        ' ignored.
        If ZMA_TabControl.Focused = True Then

            ZMA_driver_index = ZMA_TabControl.SelectedIndex
            ' A 2-way layout has Woofer at position 0 and Tweeter at position 1, but the tweeter's
            ' data is at driver index 2. Clicking Tweeter therefore turns 1 into 2, and ZMA3_Chart
            ' is plotted.
            If ZMA_driver_index = 1 And BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Then
                ZMA_driver_index = 2
            End If
            Plot_ZMA()
        End If
    End Sub

End Class
