''' <summary>
''' Groups a shared biquad bank with channel and chip settings, each created on construction.
''' </summary>
Public Class Preset_spec
    Public Shared_eq As New biquadbank
    Public Channels As New Channel_spec
    Public Chip As New Chip_spec
End Class
