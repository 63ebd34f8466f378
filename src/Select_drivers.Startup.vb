' Builds the driver-selection window when it loads and keeps its layout in step with the window
' size. The Load handler runs a fixed sequence: colours, capturing the minimum size, rebuilding
' the tabs for the speaker configuration, preloading the charts, the other setup routines, then
' menu trimming. Tab_init decides which driver tabs appear and resets the selected driver and part
' of the shared response array. Arrays_init seeds both series of each used chart with 500 points.
' Resize holds the window at or above its loaded size and stretches the tabs and charts, and
' closing clears a shared open flag.
#Region " Imports "

Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting

#End Region

Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

#Region " Form Controls "

    ''' <summary>
    ''' Tab control whose pages Tab_init removes and re-adds; Resize keeps it 16 pixels smaller than
    ''' the window in each direction.
    ''' </summary>
    Public WithEvents Select_Drivers_Tab_Control As System.Windows.Forms.TabControl

#End Region

    Private Sub Select_drivers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Color_Chooser.Color_set(Me)

        ' The designed size is the smallest the Resize handler lets the window take.
        Original_form_height = Me.Height
        Original_form_width = Me.Width

        ' Tab_init runs before Arrays_init and the chart setup, so driver_index is 0 and the first
        ' tab is selected before any plotting.
        Call Tab_init()

        ' AddXY appends, so Arrays_init must run once per form instance; a second call would leave
        ' each series with 1000 points instead of 500.
        Call Arrays_init()

        Call Form_init()

        Call Scale_init()

        Call Driver_plot()

        ' All six charts are initialised whatever the driver count, including those whose tabs
        ' Tab_init took away.
        Call Driver1_Chart_chart_init()

        Call Driver2_Chart_chart_init()

        Call Driver3_Chart_chart_init()

        Call Driver4_Chart_chart_init()

        Call Driver5_Chart_chart_init()

        Call Driver6_Chart_chart_init()

        Call Program_specific_customizations()

        ' Configurations not named here, such as Sys_4_way, leave both menu items as they were
        ' designed.
        Select Case BCD.Spkr.Configuration
            Case Sys_config_type.Sys_other
                MidrangeToolStripMenuItem.Available = False
                TweeterToolStripMenuItem.Available = False
            Case Sys_config_type.Sys_2_way
                MidrangeToolStripMenuItem.Available = False
                TweeterToolStripMenuItem.Available = True
            Case Sys_config_type.Sys_3_way
                MidrangeToolStripMenuItem.Available = True
                TweeterToolStripMenuItem.Available = True
        End Select

        ' The delegate is assigned only after every setup step, so calls through it reach a form
        ' that is already built.
        Update_TS_textboxes = AddressOf Form_init

    End Sub

    ''' <summary>
    ''' Setting Height or Width below the minimum raises Resize again, and that second pass takes
    ''' the Else branch. Example: at 800 by 1000 the tab control becomes 784 by 984 and each chart
    ''' 495 by 976.
    ''' </summary>
    Private Sub Select_drivers_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Height and width are checked separately, so a window that is too narrow but taller than
        ' its loaded size still stretches vertically.
        If Me.Height < Original_form_height Then
            Me.Height = Original_form_height
        Else
            Select_Drivers_Tab_Control.Height = Me.Height - 16
            Driver1_Chart.Height = Me.Height - 305
            Driver2_Chart.Height = Me.Height - 305
            Driver3_Chart.Height = Me.Height - 305
            Driver4_Chart.Height = Me.Height - 305
            Driver5_Chart.Height = Me.Height - 305
            Driver6_Chart.Height = Me.Height - 305
        End If

        If Me.Width < Original_form_width Then
            Me.Width = Original_form_width
        Else
            Select_Drivers_Tab_Control.Width = Me.Width - 16
            Driver1_Chart.Width = Me.Width - 24
            Driver2_Chart.Width = Me.Width - 24
            Driver3_Chart.Width = Me.Width - 24
            Driver4_Chart.Width = Me.Width - 24
            Driver5_Chart.Width = Me.Width - 24
            Driver6_Chart.Width = Me.Width - 24
        End If

    End Sub

    Private Sub Select_drivers_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        ' Marks the window as closed in the shared flag once the form has actually closed.
        Sel_Drivers_window_open_flag = False

    End Sub

#Region " Form customizations "

    ''' <summary>
    ''' PSD_Lite builds hide the database menu item; every other program keeps it visible.
    ''' </summary>
    Private Sub Program_specific_customizations()

        If BCD.Project.Program_name = Program_type.PSD_Lite Then
            SelectFromDriverDatabaseToolStripMenuItem.Visible = False
        End If

    End Sub

#End Region

#Region " Tab Initialization "

    ''' <summary>
    ''' All six pages are removed and then only the needed ones are re-added in driver order, so i
    ''' is always the index of the page just added and its caption comes from that driver. Example:
    ''' for Sys_2_way, Driver1_tab lands at index 0 and Driver3_tab at index 1, so the second tab
    ''' shows driver3's name and Driver2_tab is left out.
    ''' </summary>
    Sub Tab_init()

        Dim i As Integer

        Select_Drivers_Tab_Control.TabPages.Remove(Driver6_tab)
        Select_Drivers_Tab_Control.TabPages.Remove(Driver5_tab)
        Select_Drivers_Tab_Control.TabPages.Remove(Driver4_tab)
        Select_Drivers_Tab_Control.TabPages.Remove(Driver3_tab)
        Select_Drivers_Tab_Control.TabPages.Remove(Driver2_tab)
        Select_Drivers_Tab_Control.TabPages.Remove(Driver1_tab)

        i = 0

        ' put the appropriate driver tabs back again

        Select Case BCD.Spkr.Configuration
            ' These single-driver configurations show only the first tab, so i is never
            ' incremented.
            Case Sys_config_type.Sys_other, _
                 Sys_config_type.Sys_sub, _
                 Sys_config_type.Sys_2_full, _
                 Sys_config_type.Sys_4_full

                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
            Case Sys_config_type.Sys_2_way, _
                 Sys_config_type.Sys_2_full_sub, _
                 Sys_config_type.Sys_2_way_2

                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver3_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver3.driver_name
            Case Sys_config_type.Sys_3_way, _
                 Sys_config_type.Sys_2_way_2_sub, _
                 Sys_config_type.Sys_3_way_2, _
                 Sys_config_type.Sys_5_1

                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver2_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver2.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver3_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver3.driver_name
            Case Sys_config_type.Sys_4_way, _
                 Sys_config_type.Sys_3_way_2_sub, _
                 Sys_config_type.Sys_4_way_2, _
                 Sys_config_type.Sys_7_1

                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver2_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver2.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver3_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver3.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver4_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver4.driver_name
            Case Sys_config_type.Sys_5_way
                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver2_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver2.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver3_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver3.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver4_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver4.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver5_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver5.driver_name
            Case Sys_config_type.Sys_6_way
                Select_Drivers_Tab_Control.TabPages.Add(Driver1_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver1.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver2_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver2.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver3_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver3.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver4_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver4.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver5_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver5.driver_name
                i += 1

                Select_Drivers_Tab_Control.TabPages.Add(Driver6_tab)
                Select_Drivers_Tab_Control.TabPages(i).Text = BCD.Spkr.driver6.driver_name
        End Select

        ' Selecting the first tab keeps the visible page consistent with driver_index being reset
        ' below.
        Select_Drivers_Tab_Control.SelectedIndex = 0

        ' Whatever configuration was chosen, the first tab always corresponds to driver index 0.
        driver_index = 0

        ' initialize all driver responses to 1

        Dim k, j As Integer

        ' The outer loop covers all 500 frequency points, but the inner loop sets only rows 0 to 2
        ' to the complex value 1 + 0i, whatever the number of drivers.
        For j = 0 To 499
            For k = 0 To 2 ' for every driver
                Arrays.Driver_response.SPL_complex_no_offset(k, j) = toComplex(1, 0)
            Next
        Next

    End Sub

#End Region

#Region " Arrays Initialization "

    ''' <summary>
    ''' For each of the 500 indices, the same point (Frequency(i), driver_data(0, 1, i)) goes into
    ''' both series of chart 1. It also goes into chart n when number_of_drivers is greater than n -
    ''' 1. Example: with three drivers, charts 1 to 3 get 500 points per series and charts 4 to 6
    ''' stay empty. The count here comes from number_of_drivers, while Tab_init chooses tabs from
    ''' the configuration.
    ''' </summary>
    Sub Arrays_init()

        Dim i As Integer

        For i = 0 To 499
            ' pre-load the response charts
            Driver1_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            ' Both series start identical, taking the second-index slice of the first driver_data
            ' row for every chart.
            Driver1_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))

            If BCD.Spkr.number_of_drivers > 1 Then
                Driver2_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
                Driver2_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            End If
            If BCD.Spkr.number_of_drivers > 2 Then
                Driver3_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
                Driver3_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            End If
            If BCD.Spkr.number_of_drivers > 3 Then
                Driver4_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
                Driver4_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            End If
            If BCD.Spkr.number_of_drivers > 4 Then
                Driver5_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
                Driver5_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            End If
            If BCD.Spkr.number_of_drivers > 5 Then
                Driver6_Chart.Series(0).Points.AddXY(Frequency(i), driver_data(0, 1, i))
                Driver6_Chart.Series(1).Points.AddXY(Frequency(i), driver_data(0, 1, i))
            End If

        Next
    End Sub

#End Region

End Class
