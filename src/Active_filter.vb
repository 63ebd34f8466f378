''' <summary>
''' Plain data classes with public fields describe an active-filter and DSP setup: a Channel ties a
''' left/right source, delay, volume and a bank of twelve biquad stages, while Chip_spec carries
''' chip-wide settings such as eight channel trims, master volume, treble, bass and input source.
''' Each field declared with New builds its nested object when the parent is constructed, whereas
''' Target_spec.filter stays Nothing until an array is assigned. Active_filter_spec groups six
''' filter sections whose Enabled flags default to False, and EQ_bank nests five EQ stages
''' defaulting to peaking type with zero gain.
''' </summary>
Public Class Channel
    Public enabled As Boolean
    Public channel_name As String
    Public L_R_source As New LR_Source_spec
    Public driver_name As String
    Public default_xover_low As Double
    Public default_xover_high As Double
    Public offset As Double = 0
    Public Delay As New Delay_spec
    Public filespec As String = ""
    Public normal_polarity As Boolean = True
    Public config As Amp_config
    Public power As Double
    Public Biquad_bank As New biquadbank
    Public Chan_Vol As New Volume_spec
End Class

Public Class Chip_spec
    Public chip_type As DSP_type
    Public Chan1trim As Single = 1
    Public Chan2trim As Single = 1
    Public Chan3trim As Single = 1
    Public Chan4trim As Single = 1
    Public Chan5trim As Single = 1
    Public Chan6trim As Single = 1
    Public Chan7trim As Single = 1
    Public Chan8trim As Single = 1
    Public Mastervolume As Single = 1
    Public Treble As Single = 0
    Public Bass As Single = 0
    Public bank_select As Integer = 0
    Public DRC As Boolean
    Public Crossover As String
    Public sample_rate As Integer = 0
    Public Chan1_input As String = "Left"
    Public Chan2_input As String = "Right"
    Public Source As Source_select = Source_select.Analog1
    Public Pre_emphasis As Integer = 0
    Public Auto_Mute As Boolean = False
    Public Enable As Boolean = False
    Public Delay_format As Object = "I"
End Class

Public Class Input_spec
    Public source As Source_select
    Public merge As Boolean = True
    Public I2C_addr As Integer = 0
    Public Merge_I2C_addr As Integer = 0
End Class

Public Class LR_Source_spec
    Public source As String = "L"
    Public I2C_addr As Integer = 0
End Class

Public Class Active_filter_spec
    Public LPF As New LPF_Filter
    Public HPF As New HPF_Filter
    Public Rumble As New Rumble_Filter
    Public LT As New LT_Filter
    Public EQ As New EQ_bank
    Public MFBP As New MFBP_Filter
End Class

Public Class LPF_Filter
    Public Enabled As Boolean = False
    Public filtertype As String = "Second Order Butterworth"
    Public freq As Double = 100

    Public Q As Double = 0.707
End Class

Public Class HPF_Filter
    Public Enabled As Boolean = False
    Public filtertype As String = "Second Order Butterworth"
    Public freq As Double = 20
    Public Q As Double = 0.707
End Class

Public Class Rumble_Filter
    Public Enabled As Boolean = False
    Public filtertype As String = "Second Order Butterworth"
    Public freq As Double = 30
    Public Q As Double = 1.2
    Public gain As Double = 1
    Public R1 As Double = 10000
    Public R2 As Double = 57600
    Public C1 As Double = 0.22
    Public C2 As Double = 0.22
End Class

Public Class LT_Filter
    Public Enabled As Boolean = False
    Public filtertype As String = "LT"
    Public C2 As Double = 0.1
    Public F0 As Double = 55
    Public Fp As Double = 19
    Public Q0 As Double = 1.21
    Public Qp As Double = 0.5
End Class

Public Class MFBP_Filter
    Public Enabled As Boolean = False
    Public filtertype As String = "MFBP"
    Public freq As Double = 46
    Public Q As Double = 2
    Public gain As Double = 1.25
    Public C As Double = 0.47
    Public R1 As Double = 12000
    Public R2 As Double = 30000
    Public R3 As Double = 2150
End Class
Public Class EQ_bank
    Public Enabled As Boolean = False
    Public F1 As New EQ_Biquad
    Public F2 As New EQ_Biquad
    Public F3 As New EQ_Biquad
    Public F4 As New EQ_Biquad
    Public F5 As New EQ_Biquad
End Class
Public Class EQ_Biquad
    Public EQ_Enabled As Boolean
    Public filtertype As String = "Peaking"
    Public freq As Double = 100
    Public Q As Double = 1
    Public gain As Double = 0

End Class

Public Class Delay_spec
    Public clock_delay As Integer = 1
    Public I2C_addr As Integer = 0
End Class

Public Class biquadbank
    Public Number_of_biquads
    Public Number_format
    Public BQ1 As New biquad
    Public BQ2 As New biquad
    Public BQ3 As New biquad
    Public BQ4 As New biquad
    Public BQ5 As New biquad
    Public BQ6 As New biquad
    Public BQ7 As New biquad
    Public BQ8 As New biquad
    Public BQ9 As New biquad
    Public BQ10 As New biquad
    Public BQ11 As New biquad
    Public BQ12 As New biquad
    Public Target_responseLPF As New Target_spec
    Public Target_responseHPF As String = ""
    Public phasewrap As Boolean = False
End Class

Public Class filter_spec
    Public order As Integer
    Public q As String
End Class
Public Class Target_spec
    Public slope As String
    Public biquads_needed As Integer
    Public filter() As filter_spec
End Class

Public Class biquad
    Public filtertype As String = "none"
    Public freq As Double = 1000
    Public Q As Double = 1
    Public gain As Double = 1
    Public I2C_addr As Integer = 0
    Public data As String = ""
End Class

Public Class Register
    Public reg As String = "00"
    Public len As String = 1
    Public data As String = "00"
    Public label As String = "register x"
End Class
Public Class Volume_spec
    Public Vol_left As New volumecontrol
    Public Vol_right As New volumecontrol
    Public Single_vol As New volumecontrol
End Class

Public Class volumecontrol
    Public volume As Integer = 1
    Public I2C_addr As Integer = 0
End Class
