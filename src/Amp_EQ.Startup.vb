Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Xml
Partial Public Class Amp_EQ
    Inherits System.Windows.Forms.Form

    Public WithEvents Amp_Chart As System.Windows.Forms.DataVisualization.Charting.Chart

    ''' <summary>
    ''' Load order matters: defaults and arrays are set up first, then XML_Load overwrites them with
    ''' project values, then each stage is updated, and Amp_calc runs last once every stage has its
    ''' values.
    ''' </summary>
    Public Sub Amp_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the color on the form
        Color_Chooser.Color_set(Me)

        'Set the back color for the checkbox here
        Me.EQ_CheckBox.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.table_color_back_HTML)

        'Set the backcolor for disabled textbox
        Me.Re_TextBox.BackColor = SystemColors.Control
        Me.Eff_Power_TextBox.BackColor = SystemColors.Control

        'Hide the amp db button if using PSD_Lite
        If BCD.Project.Program_name = Program_type.PSD_Lite Then Me.Browse_Amp_Database_button.Hide()

        'Fill text boxes with their default values
        Textbox_init()

        'Initialize array values for frequency response
        Array_init()

        'Initialize default series/arrays on the chart
        Chart_init()

        Amp_EQ_chart_init()

        Scale_init()

        'Load parameters from XML project
        XML_Load()

        ' These updates come after XML_Load, so each stage starts from the loaded project settings
        ' rather than only the Textbox_init defaults.
        Update_rumble()

        Update_HPF_LPF()

        EQ_init()

        Update_LT()

        Update_MFBP()

        'Initial calculate value and parameter calculations
        Amp_calc()

    End Sub

    ''' <summary>
    ''' Keeps the form from shrinking below its original size. Setting Height or Width here raises
    ''' Resize again, but the check is then false, so it does not loop.
    ''' </summary>
    Public Sub Amp_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If (Me.Height < Original_form_height) Then Me.Height = Original_form_height
        If (Me.Width < Original_form_width) Then Me.Width = Original_form_width

    End Sub

    ''' <summary>
    ''' FormClosed fires only once a close has gone through, so a cancelled close leaves the flag
    ''' set.
    ''' </summary>
    Public Sub Amp_Main_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        Amp_EQ_window_open_flag = False

    End Sub

    ''' <summary>
    ''' Every response starts as complex 1 (unity magnitude, zero phase). Indexes 0 to 499 give 500
    ''' points, which must match the Frequency array and the chart series.
    ''' </summary>
    Public Sub Array_init()

        For Main_index = 0 To 499
            LP_Response(Main_index) = ComplexMath.toComplex(1, 0)
            HP_Response(Main_index) = ComplexMath.toComplex(1, 0)
            EQ_Combined(Main_index) = ComplexMath.toComplex(1, 0)
            Rumble_Response(Main_index) = ComplexMath.toComplex(1, 0)
            LT_Response(Main_index) = ComplexMath.toComplex(1, 0)
            Active_Filters(Main_index) = ComplexMath.toComplex(1, 0)
            ' EQ_Response holds five EQ bands, indexes 0 to 4, each with its own 500-point
            ' response.
            For i = 0 To 4
                EQ_Response(i, Main_index) = ComplexMath.toComplex(1, 0)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Points are appended, not replaced, so each call adds 500 points to every series. The Y
    ''' values start at 1 and are only placeholders at this stage.
    ''' </summary>
    Public Sub Chart_init()

        'Initialize frequency response graph
        For Main_index = 0 To 499
            Amp_Chart.Series(Resp_series_index.EQ_All).Points.AddXY(Frequency(Main_index), 1)
            Amp_Chart.Series(Resp_series_index.LP_Filter).Points.AddXY(Frequency(Main_index), 1)
            Amp_Chart.Series(Resp_series_index.HP_Filter).Points.AddXY(Frequency(Main_index), 1)
            Amp_Chart.Series(Resp_series_index.Probe).Points.AddXY(Frequency(Main_index), 1)
            Amp_Chart.Series(Resp_series_index.Rumble).Points.AddXY(Frequency(Main_index), 1)
            Amp_Chart.Series(Resp_series_index.Amp).Points.AddXY(Frequency(Main_index), 1)
        Next
    End Sub

End Class
