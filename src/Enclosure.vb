' Data classes describe a loudspeaker enclosure: Baffle_spec places six Phys_Driver entries
' alongside measurement position and roundover settings, and Box_spec holds the box type, a
' separate volume for sealed, vented and passive-radiator designs, three Q values, vent and
' passive-radiator properties, and front and side outlines. System.Drawing is imported for the
' Point structure that stores driver centers and outline corners.
Imports System.Drawing
Public Class Baffle_spec
    Public Open_back As Boolean
    Public Roundover As Boolean
    Public Roundover_radius As Double = 0.5
    Public Measurement_distance As Double
    Public Measurement_height As Double
    Public Measurement_angle As Double
    Public Driver1 As New Phys_Driver
    Public Driver2 As New Phys_Driver
    Public Driver3 As New Phys_Driver
    Public Driver4 As New Phys_Driver
    Public Driver5 As New Phys_Driver
    Public Driver6 As New Phys_Driver
    Public Drawing_scale As Double
End Class
Public Class Phys_Driver
    ''' <summary>
    ''' Point is a structure, so center starts at (0, 0) rather than Nothing.
    ''' </summary>
    Public center As Point
    Public height As Double
    Public width As Double
    Public depth As Double = 4
    Public magnet_thickness As Double = 1
    Public magnet_diameter As Double = 3
    Public faceplate_thickness As Double = 0.25
    Public selected As Boolean
    Public radiating_radius As Double = 4
    Public frame_radius As Double = 5
    Public flushmount As Boolean = True
    Public flushmount_offset As Double = 0
    Public driver_shape As Driver_Shape_enum

    Public z_offset_from_front As Double 'distance of faceplate from front of box
    Public relative_z_offset_to_meas_pt As Double 'used for multispeaker measured systems
    Public driver_volume As Double

End Class

Public Class Box_spec
    Public Box_Type As String = "sealed"
    ''' <summary>
    ''' Each box type has its own volume field, so a value set for one design is kept separately
    ''' from the others whatever Box_Type holds.
    ''' </summary>
    Public Volume_sealed As Double = 45
    Public Volume_vented As Double = 45
    Public Volume_PR As Double = 45
    Public Target_Fb As Double = 23
    Public Ql As Double = 30
    Public Qa As Double = 100
    Public Qp As Double = 100
    Public Vent As New Vent_properties
    Public PR As New Passive_Radiator_properties
    Public Front_Dimensions As New Dimension_spec
    Public Side_Dimensions As New Dimension_spec
    Public Misc_dimensions As New Construction_spec

End Class

Public Class Vent_properties
    Public Nv As Integer = 1
    Public Dv As Double = 3
    Public Lv As Double = 7
End Class
Public Class Passive_Radiator_properties
    Public Name As String = "PR name"
    Public Np As Integer = 1
    Public Fs As Double = 4.9
    Public Vas As Double = 972
    Public Sd As Double = 830
    Public Rms As Double = 0
    Public Qms As Double = 52
    Public Mms As Double = 1050
    Public Cms As Double = 0
    Public Xmax As Double = 22
    Public Mass_added As Double = 90
End Class

Public Class Dimension_spec
    ''' <summary>
    ''' New Point gives the same (0, 0) value as an unassigned Point.
    ''' </summary>
    Public corner_NE As New Point
    Public corner_SW As New Point
    Public corner_SE As New Point
    ''' <summary>
    ''' corners(25) allocates 26 Point slots, indices 0 through 25, each starting at (0, 0).
    ''' </summary>
    Public corners(25) As Point
    Public number_of_corners As Integer
End Class

Public Class Construction_spec
    Public Baffle_thickness As Double
    Public Wall_thickness As Double
    Public Bracing_percentage As Double
    Public Port_volume As Double
    Public Net_volume As Double
End Class
