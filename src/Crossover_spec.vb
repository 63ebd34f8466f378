''' <summary>
''' Describes passive crossover choices. PCD_filter holds one Filter_set per driver. Each set
''' records a filter order, series elements before and after, and up to three parallel elements
''' after, each picked from a small enum. Response_Target separately pairs a slope with per-biquad
''' orders and Q values.
''' </summary>
Public Class PCD_filter
    Public Woofer As New Filter_set
    Public Tweeter As New Filter_set
    Public Mid1 As New Filter_set
    Public Mid2 As New Filter_set
End Class
Public Class Filter_set
    Enum order
        none = 1
        first = 2
        second = 3
        third = 4
        fourth = 5
    End Enum
    Public filter_order As order
    Public Series_after As New Series_spec
    Public Series_before As New Series_spec
    Public Par1_after As New Parallel_spec
    Public Par2_after As New Parallel_spec
    Public Par3_after As New Parallel_spec
End Class
' initial choices for series filter elements
Public Class Series_spec
    Enum filter_s
        None = 1
        Resistor = 2
        Series_RC = 3
        ''' <summary>
        ''' Series_RL reuses value 3, and Notch_RLC below reuses 5, so a stored value cannot tell
        ''' those pairs apart.
        ''' </summary>
        Series_RL = 3

        Parallel_RC = 4
        Parallel_RLC = 5
        Notch_RLC = 5
        Parallel_RL = 6
    End Enum
    Public series_elements As filter_s
End Class

' initial choices for parallel filter elements
Public Class Parallel_spec
    Enum filter_p
        None = 1
        Resistor = 2

        Series_RC = 3

        Series_RLC = 4
    End Enum
    Public parallel_elements As filter_p
End Class

Public Class Response_Target

    Structure filterspec
        Dim order As Integer
        Dim q As String
    End Structure

    Structure Targetspec
        Dim slope As String
        Dim biquads_needed As Integer
        Dim filter() As filterspec
    End Structure

End Class
