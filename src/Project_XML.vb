''' <summary>
''' Defines the top-level project record and its settings objects. Project_XML ties the project
''' metadata to the amp, speaker, cabinet, crossover and room sections, and each section is created
''' with the record, so all are present from the start. Project_spec in turn nests processing,
''' chart, color, status and driver-database view settings. Colors are kept as HTML strings rather
''' than Color values, and chart gradient styles as plain Integers, so every setting is a simple
''' text, number or Boolean field.
''' </summary>
Public Class Project_XML
    Public Project As New Project_spec
    Public Amp As New Amp_spec
    Public Spkr As New Spkr_spec
    Public Cabinet As New Cabinet_spec
    Public Crossover As New Crossover_spec
    Public Room As New Room_spec
End Class

Public Class Project_spec
    Public filename As String = ""
    Public Project_name As String = ""
    Public Designer As String = ""
    Public Initial_Date As String = ""
    Public Update_date As String = ""
    Public Release_notes As String = ""
    Public code_revision As String = ""
    Public Processing_Options As New Proc_spec
    Public Chart_options As New chart_spec
    Public Color_options As New Color_scheme
    Public Units_default As String = "D"
    Public Status As New Project_status
    Public Program_name As Program_type
    ''' <summary>
    ''' TS_Database records which driver-database fields are flagged, with every flag True by
    ''' default.
    ''' </summary>
    Public TS_Database As New TS_Database_view
End Class

Public Class Project_status
    ''' <summary>
    ''' dont_care is 0, so a status_type field with no initializer, such as Stat_saved and
    ''' Stat_measurement, starts as dont_care. The subtask fields instead start as incomplete,
    ''' except type_of_drivers, which starts completed.
    ''' </summary>
    Enum status_type
        dont_care = 0
        incomplete = 1
        defaults = 2
        completed = 3
    End Enum
    ''' <summary>
    ''' Each nested class groups the subtask states of one design step, and a new Project_status
    ''' creates one instance of each.
    ''' </summary>
    Public Class driver_subtasks
        Public number_of_drivers As status_type = status_type.incomplete
        Public type_of_drivers As status_type = status_type.completed
        Public driver_response As status_type = status_type.incomplete
    End Class
    Public Class cabinet_subtasks
        Public woofer_box As status_type = status_type.incomplete
        Public driver_placement As status_type = status_type.incomplete
        Public driver_offset As status_type = status_type.incomplete
    End Class
    Public Class amp_subtasks
        Public type_of_amps As status_type = status_type.incomplete
        Public number_of_amps As status_type = status_type.incomplete
        Public channel_assignments As status_type = status_type.incomplete
        Public features As status_type = status_type.incomplete
    End Class
    Public Class DSP_subtasks
        Public crossover_EQ As status_type = status_type.incomplete
        Public Volume_levels As status_type = status_type.incomplete
        Public delay As status_type = status_type.incomplete
    End Class
    Public Class room_subtasks
        Public room_response As status_type = status_type.incomplete
        Public speaker_placement As status_type = status_type.incomplete
    End Class

    Public Stat_drivers As New driver_subtasks
    Public Stat_cabinet As New cabinet_subtasks
    Public Stat_amps As New amp_subtasks
    Public Stat_DSP As New DSP_subtasks
    Public Stat_room As New room_subtasks
    Public Stat_saved As status_type
    Public Stat_measurement As status_type
End Class

Public Class Proc_spec
    ''' <summary>
    ''' The default analysis span is 10 Hz to 20 kHz in 500 steps at a 48 kHz sample rate, so the
    ''' top frequency stays below half the sample rate, 24 kHz.
    ''' </summary>
    Public Frequency_min As Double = 10
    Public Frequency_max As Double = 20000
    Public Steps As Integer = 500
    Public Sample_rate As Integer = 48000
End Class

Public Class chart_spec
    ''' <summary>
    ''' 3-D chart view settings, off by default, with zero inclination and rotation and a point
    ''' depth of 50.
    ''' </summary>
    Public Area3DStyle As Boolean = False
    Public Inclination As Double = 0
    Public Rotation As Double = 0
    Public PointDepth As Double = 50

    'single color background settings
    Public Background_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.White)
    Public Sec_back_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.WhiteSmoke)
    ''' <summary>
    ''' Stored as the Integer value of the charting GradientStyle enum, so it must be cast back to
    ''' GradientStyle when applied to a chart.
    ''' </summary>
    Public Back_gradient_style As Integer = DataVisualization.Charting.GradientStyle.DiagonalLeft
    Public chart_back_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.White)
    Public chart_sec_back_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.AliceBlue)
    Public Chart_gradient_style As Integer = DataVisualization.Charting.GradientStyle.DiagonalLeft
    Public Line_palette As Integer = 1
    Public Line_thickness As Integer = 1
    Public X_Minor_Grid As Boolean = True
    Public Y_Minor_Grid As Boolean = True
    Public X_Axis_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public Y_Axis_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public X_MinorAxis_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.LightGray)
    Public Y_MinorAxis_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.LightGray)
    Public Phasewrap As Boolean = False
End Class

Public Class Color_scheme

    Public window_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public window_color_back_HTML As String = Color_Chooser.set_color_to_HTML(Color.White)
    Public group_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public group_color_back_HTML As String = Color_Chooser.set_color_to_HTML(Color.AliceBlue)
    Public table_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public table_color_back_HTML   As String = Color_Chooser.set_color_to_HTML(Color.AliceBlue)

    Public button_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    ''' <summary>
    ''' Buttons and menu strips default to SystemColors.Control, read when the object is built, so
    ''' the stored string reflects the system color in effect at that moment.
    ''' </summary>
    Public button_color_back_HTML As String = Color_Chooser.set_color_to_HTML(SystemColors.Control)
    Public combo_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public combo_color_back_HTML As String = Color_Chooser.set_color_to_HTML(Color.White)
    Public textbox_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public textbox_color_back_HTML As String = Color_Chooser.set_color_to_HTML(Color.White)
    Public menustrip_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public menustrip_color_back_HTML As String = Color_Chooser.set_color_to_HTML(SystemColors.Control)
    Public checkbox_color_fore_HTML As String = Color_Chooser.set_color_to_HTML(Color.Black)
    Public checkbox_color_back_HTML As String = Color_Chooser.set_color_to_HTML(Color.Transparent)

    Public scale_button_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.Maroon)
    Public error_color_HTML As String = Color_Chooser.set_color_to_HTML(Color.LightYellow)
End Class
