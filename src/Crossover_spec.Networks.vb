''' <summary>
''' Crossover_spec holds a highpass network for the tweeter, three bandpass networks for mids and a
''' lowpass network for the woofer, plus Schematic_type settings for the woofer, tweeter and first
''' mid. Each network stores numbered RC/LR component pairs (two for highpass and lowpass, four for
''' bandpass), series parts S0 and S1, parallel parts P1 and P2, and crossover_default targets, with
''' bandpass keeping both a highpass and a lowpass target. Filter_enum counts from None as 0, so
''' each value equals its filter order. Schematic_config fields lack an As clause, so they are
''' Object fields holding boxed enum values.
''' </summary>
Public Class Crossover_spec 'based on 6-element configuration

    Public Tweeter As New Highpass_network
    Public Mid1 As New Bandpass_network
    Public Mid2 As New Bandpass_network
    Public Mid3 As New Bandpass_network
    Public Woofer As New Lowpass_network
    Public Schematic As New Schematic_type


End Class
Public Class Schematic_type
    Public Woofer As New Schematic_config
    Public Tweeter As New Schematic_config
    Public Mid1 As New Schematic_config
End Class
Public Class Schematic_config
    Enum Filter_enum
        None
        First_order
        Second_order
        Third_order
        Fourth_order
    End Enum
    Enum Series_enum
        None
        Series_RL = 2
        Series_R = 1
        Series_RC = 2
        Parallel_RC = 3
        Parallel_RLC = 4
        Parallel_RL = 5

    End Enum
    Enum Parallel_enum
        None
        R
        RL
        RC
        RLC
    End Enum
    Enum Target_filter_enum
        None
        First_order_butterworth
        Second_order_butterworth
        Second_order_Linkwitz_Riley
        Second_order_Bessel
        Third_order_Butterworth
        Fourth_order_Butterworth
        Fourth_order_Linkwitz_Riley
        Fourth_order_Bessel
        Fifth_order_Butterworth
        Fifth_order_Bessel
        Sixth_order_Butterworth
        Sixth_order_Bessel
        Sixth_order_Linkwitz_Riley
        Eighth_order_Linkwitz_Riley
        Imported
    End Enum

    Public LowPass_Filter_Order = Filter_enum.Second_order
    Public HighPass_Filter_Order = Filter_enum.Second_order
    Public Series0 = Series_enum.None
    Public Series1 = Series_enum.Series_R
    Public Parallel1 = Parallel_enum.R
    Public Parallel2 = Parallel_enum.None
    Public LowPass_Filter_Target = Target_filter_enum.Second_order_butterworth
End Class

Public Class Highpass_network
    Public RC1 As New Filter_Component_spec
    Public LR1 As New Filter_Component_spec
    Public RC2 As New Filter_Component_spec
    Public LR2 As New Filter_Component_spec
    Public S0 As New Series_Component_spec
    Public S1 As New Series_Component_spec
    Public P1 As New Parallel_Component_spec
    Public P2 As New Parallel_Component_spec
    Public Init_HP As New crossover_default
End Class
Public Class Bandpass_network
    Public RC1 As New Filter_Component_spec
    Public LR1 As New Filter_Component_spec
    Public RC2 As New Filter_Component_spec
    Public LR2 As New Filter_Component_spec
    Public LR3 As New Filter_Component_spec
    Public RC3 As New Filter_Component_spec
    Public LR4 As New Filter_Component_spec
    Public RC4 As New Filter_Component_spec
    Public S0 As New Series_Component_spec
    Public S1 As New Series_Component_spec
    Public P1 As New Parallel_Component_spec
    Public P2 As New Parallel_Component_spec
    Public Init_HP As New crossover_default
    Public Init_LP As New crossover_default
End Class
Public Class Lowpass_network
    Public LR1 As New Filter_Component_spec
    Public RC1 As New Filter_Component_spec
    Public LR2 As New Filter_Component_spec
    Public RC2 As New Filter_Component_spec
    Public S0 As New Series_Component_spec
    Public S1 As New Series_Component_spec
    Public P1 As New Parallel_Component_spec
    Public P2 As New Parallel_Component_spec
    Public Init_LP As New crossover_default
End Class
Public Class Filter_Component_spec
    Public R As Double = 1
    Public C As Double = 3.3
    Public C_DF As Double = 0.05
    Public C_NPE As Boolean = False
    Public L As Double = 0.1
    Public L_DCR As Double = 0.15
    Public R_part_number As String = ""
    Public C_part_number As String = ""
    Public L_part_number As String = ""
End Class


Public Class Series_Component_spec

    Public R As Double = 2
    Public R_part_number As String = ""
    Public C As Double = 3.3
    Public C_DF As Double = 0.05
    Public C_ESR As Double = 0
    Public C_NPE As Boolean = False
    Public C_part_number As String = ""
    Public L As Double = 1
    Public L_DCR As Double = 0.2
    Public L_part_number As String = ""
End Class

Public Class Parallel_Component_spec
    Public R As Double = 8
    Public R_part_number As String = ""
    Public C As Double = 3.3
    Public C_DF As Double = 0.05
    Public C_ESR As Double = 0
    Public C_part_number As String = ""
    Public L As Double = 1
    Public L_DCR As Double = 0.2
    Public L_part_number As String = ""
End Class

Public Class crossover_default
    Public Target_type As String
    Public Target_freq As Double
    Public Textbook_type As String = "Second Order Butterworth"
    Public Textbook_freq As Double
    Public C_DF As Double = 0.05
End Class
