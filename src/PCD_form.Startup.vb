' Sets up the passive crossover designer window for the current speaker configuration and keeps
' its layout sized. Load records the designer layout sizes, initialises charts, settings and the
' driver tabs, then computes passive responses for the drivers the configuration uses. Resize uses
' those recorded sizes both as a minimum window size and as the base for stretching the chart and
' crossover tab controls. Tab_init shows one tab per driver in Woofer, Midrange, Tweeter order,
' matching driver1, driver2 and driver3. Closing the form clears a shared open flag.
Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so methods can attach to these boxes with Handles clauses.
    ''' </summary>
    Public WithEvents LP_S0_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_S0_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents BP1_S0_C_ESR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents BP1_S0_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents BP1_S0_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents BP1_S0_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents BP1_S0_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S0_C_ESR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S0_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S0_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S0_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S0_R_TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Shared, so these flags hold one value for the application rather than one per form instance.
    ''' </summary>
    Public Shared Window_minimized As Boolean
    Public Shared PCD_form_loaded_flag As Boolean


    Private Sub PCD_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Color_Chooser.Color_set(Me)



        ' Sizes are captured before any init step so they reflect the designer layout, which
        ' Resize uses as its base.
        Original_form_height = Me.Height
        Original_form_width = Me.Width
        Original_Crossover_Tab_width = Crossover_Tab_Control.Width
        Original_Crossover_Tab_height = Crossover_Tab_Control.Height
        Original_Chart_Tab_height = PCD_Chart_tabcontrol.Height
        Original_Crossover_Tab_top = Crossover_Tab_Control.Top
        Window_minimized = False
        chart_init()
        Load_XML()
        Tab_init()
        Scale_init()

        Crossover_chart_init()
        Target_init()
        Crossover_Phase_Chart_init()
        Impedance_Chart_init()
        Impedance_Phase_Chart_init()
        Init_other()

        ' Set after all init steps and before the responses below are computed.
        PCD_form_loaded_flag = True
        ' A 2-way system uses driver1 and driver3 and skips driver2, matching the tabs Tab_init
        ' builds.
        Select Case BCD.Spkr.Configuration
            Case Is = Sys_config_type.Sys_other
                Update_Passive_Response(driver_enum.Driver1)
            Case Is = Sys_config_type.Sys_2_way
                Update_Passive_Response(driver_enum.Driver1)
                Update_Passive_Response(driver_enum.Driver3)
            Case Is = Sys_config_type.Sys_3_way
                Update_Passive_Response(driver_enum.Driver1)
                Update_Passive_Response(driver_enum.Driver2)
                Update_Passive_Response(driver_enum.Driver3)

        End Select
    End Sub

    Private Sub PCD_form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim crossover_tab_size_diff As Integer

        Dim chart_tab_size_diff As Integer
        Dim X_zoom As Double
        Dim Y_zoom As Double
        Dim X_tab_zoom As Double
        Dim Y_tab_zoom As Double

        ' Skips resize events that arrive before Load has recorded the sizes, which also keeps the
        ' divisions below from using a zero width.
        If Original_form_width = 0 Then
            Exit Sub
        End If

        ' Minimized windows are ignored so their small size is neither clamped nor used for
        ' scaling.
        If Not Me.WindowState = FormWindowState.Minimized Then
            ' The designer size acts as the minimum window size.
            If Me.Height < Original_form_height Then
                Me.Height = Original_form_height
            End If
            If Me.Width < Original_form_width Then
                Me.Width = Original_form_width
            End If
            crossover_tab_size_diff = Original_form_width - Original_Crossover_Tab_width
            chart_tab_size_diff = Original_form_height - Original_Chart_Tab_height
            X_zoom = Me.Width / Original_form_width
            Y_zoom = Me.Height / Original_form_height
            ' This keeps the margin beside the tab control fixed, so the tab grows by exactly what
            ' the form grows. Example: with the form 1000 wide, the tab 800 wide and a 200 margin,
            ' a form width of 1200 gives an X_zoom of 1.2 and an X_tab_zoom of (960 + 40) / 800 =
            ' 1.25, so the tab becomes 1000 wide.
            X_tab_zoom = (X_zoom * Original_Crossover_Tab_width + (X_zoom - 1) * crossover_tab_size_diff) / Original_Crossover_Tab_width
            Y_tab_zoom = (Y_zoom * Original_Chart_Tab_height + (Y_zoom - 1) * chart_tab_size_diff) / Original_Chart_Tab_height

            ' The chart tab control takes the crossover tab's width.
            PCD_Chart_tabcontrol.Width = CInt(Original_Crossover_Tab_width * X_tab_zoom)
            Crossover_Tab_Control.Width = CInt(Original_Crossover_Tab_width * X_tab_zoom)

            ' The height follows the same margin-preserving rule, and Crossover_Tab_Control keeps
            ' its height.
            PCD_Chart_tabcontrol.Height = CInt(Original_Chart_Tab_height * Y_tab_zoom)

        End If
    End Sub

    Private Sub PCD_form_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        PCD_window_open_flag = False
    End Sub

    Public Sub Tab_init()
        ' Removing all three pages first lets the method run again without duplicating tabs.
        Crossover_Tab_Control.TabPages.Remove(Woofer)
        Crossover_Tab_Control.TabPages.Remove(Midrange)
        Crossover_Tab_Control.TabPages.Remove(Tweeter)
        ' Tab_number is the index of the page just added, which holds while the driver pages are
        ' the only pages in the control.
        Dim Tab_number As Integer = 0
        If BCD.Spkr.Configuration = Sys_config_type.Sys_other Then
            Crossover_Tab_Control.TabPages.Add(Woofer)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver1.driver_name
        End If
        If BCD.Spkr.Configuration = Sys_config_type.Sys_2_way Then
            Crossover_Tab_Control.TabPages.Add(Woofer)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver1.driver_name
            Tab_number += 1
            Crossover_Tab_Control.TabPages.Add(Tweeter)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver3.driver_name
        End If
        If BCD.Spkr.Configuration = Sys_config_type.Sys_3_way Then
            Crossover_Tab_Control.TabPages.Add(Woofer)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver1.driver_name
            Tab_number += 1
            Crossover_Tab_Control.TabPages.Add(Midrange)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver2.driver_name
            Tab_number += 1
            Crossover_Tab_Control.TabPages.Add(Tweeter)
            Crossover_Tab_Control.TabPages(Tab_number).Text = BCD.Spkr.driver3.driver_name
        End If
        ' The first tab is selected and driver_number is reset to 0 so the two stay in step.
        Crossover_Tab_Control.SelectedIndex = 0
        driver_number = 0
    End Sub

End Class
