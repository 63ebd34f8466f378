' TEMPORARY compile placeholder: issue 7 (Design Baffle window) replaces every member here.
Partial Public Class Box_and_Baffle_draw
    Sub Add_point_to_front_polygon()
        Throw New NotImplementedException("issue 7")
    End Sub
    Sub Add_point_to_inner_front_polygon()
        Throw New NotImplementedException("issue 7")
    End Sub
    Sub Add_point_to_side_polygon()
        Throw New NotImplementedException("issue 7")
    End Sub
    Sub Add_point_to_inner_side_polygon()
        Throw New NotImplementedException("issue 7")
    End Sub
End Class
Partial Public Class Driver_displacement
    Sub Annotate(ByVal e As PaintEventArgs)
        Throw New NotImplementedException("issue 7")
    End Sub
End Class
