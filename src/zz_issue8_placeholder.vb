' TEMPORARY compile placeholder: issue 8 (Design Crossover window) replaces every member here.
Partial Public Class PCD_form
    Public Shared PCD_config As New PCD_filter
    Public Shared Target_type As String
    Public Shared Target_HP_enabled, Target_BP1_LP_enabled, Target_BP1_HP_enabled As Boolean
    Public Shared Target_magnitude(3, Samples - 1) As Double
    Sub Update_Passive_Response(ByVal driver As Integer)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub Load_XML()
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub Draw_Short_wire(ByVal e As PaintEventArgs, ByVal offset_point As Point, ByVal horizontal As Boolean)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub Draw_Long_wire(ByVal e As PaintEventArgs, ByVal offset_point As Point, ByVal horizontal As Boolean)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub chart_init()
        Throw New NotImplementedException("issue 8")
    End Sub
    Public Sub Crossover_chart_init()
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub Target_SPL_plot(ByVal target)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub PCD_SPL_plot(ByVal driver)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub PCD_Impedance_plot(ByVal driver)
        Throw New NotImplementedException("issue 8")
    End Sub
    Sub CSP_error_check(ByVal reader, ByRef error_found)
        Throw New NotImplementedException("issue 8")
    End Sub
    Public Sub Update_response_using_delegate()
        Throw New NotImplementedException("issue 8")
    End Sub
    Public Sub PCD_SPL_calc_delegate()
        Throw New NotImplementedException("issue 8")
    End Sub
    Public Sub PCD_Target_calc_delegate()
        Throw New NotImplementedException("issue 8")
    End Sub
    Public Sub Load_Textbook_delegate()
        Throw New NotImplementedException("issue 8")
    End Sub
End Class
