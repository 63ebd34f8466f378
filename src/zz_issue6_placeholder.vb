' TEMPORARY compile placeholder: issue 6 (Design Woofer Box window) replaces every member here.
Partial Public Class Box_model
    Private Sub InitializeComponent()
        Throw New NotImplementedException("issue 6")
    End Sub
    Private Enum measure_type
        spl = 0
    End Enum
End Class
