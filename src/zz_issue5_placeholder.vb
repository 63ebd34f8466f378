' TEMPORARY compile placeholder: issue 5 (Specify Drivers window) replaces every member here.
Friend Enum TabControl_drivers
    Ztrace = 0
End Enum
Friend Enum FRDRow
    Ampl = 0
    Phase = 1
End Enum
Partial Public Class Response_Editor
    Sub FourierTransform(ByVal n As Integer, ByVal input() As Complex, ByVal output() As Complex, ByVal forward As Boolean)
        Throw New NotImplementedException("issue 5")
    End Sub
End Class
Public Class Cepstrum_dialogue
    Inherits Form
End Class
