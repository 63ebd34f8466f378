''' <summary>
''' Holds amplifier settings: power figures, impedance, damping factor and a gain defaulting to 1.
''' </summary>
Public Class Woofer_Amp_Spec
    Public Type As String = ""
    Public Watts_4ohm As Double = 250
    Public Watts_8ohm As Double = 500
    Public Watts As Double = 500
    Public Impedance As Double = 0
    Public Damping_Factor As Double
    Public Gain As Double = 1


End Class
