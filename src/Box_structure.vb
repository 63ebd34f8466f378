Public Class Box_structure
    Public front_view As New box_outline
    Public side_view As New box_outline
    ' assume no more than 20 corners and segments
    Public mid_front_view As New box_outline 'place to keep the mid-panel outline for woofer chambers
    Public mid_side_view As New box_outline

End Class
Public Class box_outline

    ''' <summary>
    ''' Every array here has 20 slots, indices 0 to 19, which is the corner and segment limit noted
    ''' in Box_structure.
    ''' </summary>
    Public corner(19) As System.Drawing.Point  'box corners
    Public inner_corner(19) As System.Drawing.Point
    ''' <summary>
    ''' Starts at four corners, though all the points stay at 0,0 until set.
    ''' </summary>
    Public number_of_corners As Integer = 4
    Public corner_box_NW(19) As System.Drawing.Point '  corner location in NW quadrant of corner
    Public corner_box_NE(19) As System.Drawing.Point '  corner location in NE quadrant of corner
    Public corner_box_SE(19) As System.Drawing.Point '  corner location in SE quadrant of corner
    Public corner_box_SW(19) As System.Drawing.Point '  corner location in SW quadrant of corner
    Public corner_box_flag(19) As Boolean

    Public seg_box_NW(19) As System.Drawing.Point
    Public seg_box_NE(19) As System.Drawing.Point
    Public seg_box_SE(19) As System.Drawing.Point
    Public seg_box_SW(19) As System.Drawing.Point
    Public seg_box_flag(19) As Boolean

End Class
