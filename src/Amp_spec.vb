''' <summary>
''' Groups one amplifier's settings (board, channels, shared EQ bank, chip, filters, woofer amp, two
''' presets, volume and input) as sub-objects created with the instance, so none of these members
''' starts out Nothing.
''' </summary>
Public Class Amp_spec
    Public Board As New Board_spec
    Public Channels As New Channel_spec
    Public Shared_EQ As New biquadbank
    Public Chip As New Chip_spec
    Public Active_Filters As New Active_filter_spec
    Public Woofer_amp As New Woofer_Amp_Spec
    Public Preset1 As New Preset_spec
    Public Preset2 As New Preset_spec
    Public Volume As New Volume_spec
    Public Input As New Input_spec
End Class

Public Class Board_spec
    Public board_type As Board_type
    Public revision As String
    Public serial_number As String
    Public supported As Boolean
End Class

Public Class Channel_spec
    Public number_of_channels As Integer
    Public Channel1, Channel2, Channel3, Channel4 As New Channel
    Public Channel5, Channel6, Channel7, Channel8 As New Channel

    ''' <summary>
    ''' Shared, so every Channel_spec reads and writes the same file name and driver count.
    ''' </summary>
    Public Shared Response_file As String = ""
    Public Shared number_of_drivers As Integer = 2
End Class
