''' <summary>
''' Data classes describe a speaker system: Spkr_spec holds six Driver_spec entries with stereo and
''' channel-count flags, and each Driver_spec ties FRD and ZMA file names and measurement offsets to
''' its own Woofer_spec parameters, Box_spec enclosure and four amp channel numbers. Woofer_spec
''' nests a Configuration whose ReX, SdX, VasX and nD values all default to 1, and its splice fields
''' lack an As clause, so they are Object fields. Cabinet_spec groups a Woofer_spec, Box_spec and
''' Baffle_spec. Every New field is built with its parent, so these nested specs exist from
''' construction.
''' </summary>
Public Class Spkr_spec
    Public number_of_drivers As Integer
    Public driver1 As New Driver_spec
    Public driver2 As New Driver_spec
    Public driver3 As New Driver_spec
    Public driver4 As New Driver_spec
    Public driver5 As New Driver_spec
    Public driver6 As New Driver_spec
    Public Configuration As Sys_config_type
    Public Configuration_name As String
    Public Stereo As Boolean = False
    Public Multichannel As Boolean
    Public four_channel As Boolean = False
    Public Phase_unwrapped As Boolean


End Class

Public Class Driver_spec
    Public active As Boolean = False
    Public driver_type As driver_type_enum
    Public driver_name As String
    Public Manufacturer As String
    Public Model As String
    Public Stock_number As String
    Public FRD_file As String
    Public ZMA_file As String
    Public min_phase As Boolean
    Public acoustic_center As Double
    Public ampl_offset As Double
    Public measured_on_baffle As Boolean = False
    Public measured_with_offset As Boolean = False
    Public measurement_distance As Double 'meters
    Public one_of_stereo_pair As Boolean = False
    Public TS_Parameters As New Woofer_spec
    Public Enclosure As New Box_spec
    Public Driver_Volume As Double
    Public normal_polarity As Boolean
    Public amp_channel1 As Integer 'indicates which amp channel is driving this driver
    Public amp_channel2 As Integer
    Public amp_channel3 As Integer
    Public amp_channel4 As Integer


End Class
Public Class Cabinet_spec

    Public Woofer As New Woofer_spec
    Public Box As New Box_spec
    Public Baffle As New Baffle_spec
End Class
Public Class Woofer_spec 'thiele small parameters
    Public Name As String = "Dayton RSS315HO-4"
    Public Config As New Configuration
    Public Driver_Config As Driver_config_enum = Driver_config_enum.Single_driver
    Public Fs As Double = 26
    Public Vas As Double = 45.85
    Public Qes As Double = 0.44
    Public Qms As Double = 4
    Public Qts As Double = 0.396
    Public Re As Double = 3.4
    Public Sd As Double = 540
    Public Le As Double = 1.75
    Public Xmax As Double = 12
    Public Rs As Double = 0
    Public Splice_Freq = 300
    Public Splice_Offset_meas = 0
    Public Splice_Offset_added = 0
    Public Spliced As Boolean = False
End Class

Public Class Configuration
    Public Config_string As String = "Single Woofer"
    Public ReX As Double = 1
    Public SdX As Double = 1
    Public VasX As Double = 1
    Public nD As Double = 1

End Class
