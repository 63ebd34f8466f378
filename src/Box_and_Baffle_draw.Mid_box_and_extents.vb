' Edits and redraws a second four-corner outline that sits inside the main enclosure, shown in a
' front view (PictureBox1) and a side view (PictureBox2), and keeps the Y coordinates of the two
' views in step. Segment moves and whole-box moves change the corner arrays on Box. Draw_mid_boxes
' then rebuilds the outer polygons and the polygons inset by the wall thickness,
' Mid_otherview_update copies Y values across to the other view, and the bounding-box routines and
' a Refresh follow. The side outline's front edge is snapped to the main box's inner side profile
' by find_front_projection. Moves are limited by the inner extremes of the main box.
' Max_Height_Width_Depth and otherview_min_max do the same Y syncing for the main box through
' shared index fields, and the mouse-up handlers run the volume, response and export chain.
Imports System.Drawing.Color
Imports System.Math

Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the four polygon arrays that paint this box, using the shared P array as scratch.
    ''' The outer front polygon has to be captured before P is overwritten with the inset corners,
    ''' which are computed from the second driver's wall thickness.
    ''' </summary>
    Public Sub Draw_mid_boxes()

        P(0) = Box.mid_front_view.corner(0)
        P(1) = Box.mid_front_view.corner(1)
        P(2) = Box.mid_front_view.corner(2)
        P(3) = Box.mid_front_view.corner(3)

        Front_Mid_PolyPoints = New Point() {P(0), P(1), P(2), P(3)}
        Calc_Mid_Inner_Corners_Front_view(Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness)

        P(0) = Box.mid_front_view.inner_corner(0)
        P(1) = Box.mid_front_view.inner_corner(1)
        P(2) = Box.mid_front_view.inner_corner(2)
        P(3) = Box.mid_front_view.inner_corner(3)

        Front_Mid_Inner_PolyPoints = New Point() {P(0), P(1), P(2), P(3)}

        P(0) = Box.mid_side_view.corner(0)
        P(1) = Box.mid_side_view.corner(1)
        P(3) = Box.mid_side_view.corner(3)
        ' Corner 0's X is replaced by the main box's inner side profile at corner 0's Y. The new X
        ' is written back so that the stored outline follows the snap.
        P(0).X = find_front_projection(P(0))
        Box.mid_side_view.corner(0).X = P(0).X
        ' If the snapped front edge lands beyond corner 1, corners 1 and 2 are moved out to the
        ' same X so the outline cannot cross itself, and the side bounding boxes are recomputed
        ' for the changed edge.
        If P(0).X > P(1).X Then
            Box.mid_side_view.corner(1).X = P(0).X
            Box.mid_side_view.corner(2).X = P(0).X
            P(3).X = find_front_projection(P(3))
            Box.mid_side_view.corner(3).X = P(3).X

            Bounding_boxes.Mid_Segment_Side_bounding_boxes()
        End If
        ' Corners 1 to 3 are read again because the branch above may have moved them. Corner 3 is
        ' always projected here, so corner 0 and corner 3 both end up on the profile.
        P(1) = Box.mid_side_view.corner(1)
        P(2) = Box.mid_side_view.corner(2)
        P(3) = Box.mid_side_view.corner(3)
        P(3).X = find_front_projection(P(3))
        Box.mid_side_view.corner(3).X = P(3).X

        Side_Mid_PolyPoints = New Point() {P(0), P(1), P(2), P(3)}
        Calc_Mid_Inner_Corners_Side_view(Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness)

        P(0) = Box.mid_side_view.inner_corner(0)
        P(1) = Box.mid_side_view.inner_corner(1)
        P(2) = Box.mid_side_view.inner_corner(2)
        P(3) = Box.mid_side_view.inner_corner(3)

        Side_Mid_Inner_PolyPoints = New Point() {P(0), P(1), P(2), P(3)}

    End Sub

    ''' <summary>
    ''' Finds the X where a horizontal line at the point's Y meets the main box's inner side
    ''' outline. It walks each edge from corner n to corner n+1, wrapping the last corner back to 0.
    ''' Only the first matching edge is used, and the function returns 0 when no edge matches.
    ''' </summary>
    Public Function find_front_projection(ByVal mid_box_point) As Object
        Dim projection As Integer = 0
        Dim Corner_A, Corner_B, x1, x2, y1, y2 As Integer
        For n = 0 To Box.side_view.number_of_corners - 1
            Corner_A = n
            If n = Box.side_view.number_of_corners - 1 Then
                Corner_B = 0
            Else
                Corner_B = n + 1
            End If
            ' An edge matches only when its Y falls strictly from A to B and the point's Y lies in
            ' (B.Y, A.Y]. This also guarantees y2-y1 is never zero below.
            If mid_box_point.y <= Box.side_view.inner_corner(Corner_A).Y And mid_box_point.y > Box.side_view.inner_corner(Corner_B).Y Then
                y1 = Box.side_view.inner_corner(Corner_B).Y
                y2 = Box.side_view.inner_corner(Corner_A).Y
                x1 = Box.side_view.inner_corner(Corner_B).X
                x2 = Box.side_view.inner_corner(Corner_A).X
                ' A vertical edge returns its X directly, which avoids dividing by x1-x2 = 0.
                If x2 = x1 Then
                    projection = x1
                    Exit For
                End If
                ' Linear interpolation along the edge. Example: A=(100,200), B=(50,100), y=150
                ' gives slope 100/(50-100) = -2, then 50-(50/-2) = 75, the midpoint. The result is
                ' stored in an Integer, so fractions are rounded.
                projection = x1 - (mid_box_point.y - y1) / ((y2 - y1) / (x1 - x2))
                Exit For
            End If
        Next
        Return projection
    End Function

    ''' <summary>
    ''' Moves every flagged segment, from corner n to corner n+1 with wrap, to the shared x or y
    ''' target. After each segment the views are resynced and redrawn.
    ''' </summary>
    Public Sub move_mid_front_segments()

        Dim Corner_A As Integer
        Dim Corner_B As Integer
        Dim distance_x As Double
        Dim distance_y As Double

        For n = 0 To Box.mid_front_view.number_of_corners - 1
            If Box.mid_front_view.seg_box_flag(n) Then
                Corner_A = n
                If n = Box.mid_front_view.number_of_corners - 1 Then
                    Corner_B = 0
                Else
                    Corner_B = n + 1
                End If
                distance_x = Box.mid_front_view.corner(Corner_B).X - Box.mid_front_view.corner(Corner_A).X
                distance_y = Box.mid_front_view.corner(Corner_B).Y - Box.mid_front_view.corner(Corner_A).Y
                ' Chooses the axis from the segment's shape. From (10,40) to (90,42), dx is 80 and
                ' dy is 2, so the edge is horizontal and both Ys take y. When |dx| equals |dy| the
                ' edge counts as vertical and X is set.
                If Abs(distance_y) < Abs(distance_x) Then
                    Box.mid_front_view.corner(Corner_A).Y = y
                    Box.mid_front_view.corner(Corner_B).Y = y
                Else
                    Box.mid_front_view.corner(Corner_A).X = x
                    Box.mid_front_view.corner(Corner_B).X = x
                End If
                Draw_mid_boxes()
                Bounding_boxes.Mid_Segment_Front_bounding_boxes()
                Mid_otherview_update("F")
                Bounding_boxes.Mid_Segment_Side_bounding_boxes()
                PictureBox1.Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Translates all corners by the delta, but the whole move is rejected if corner 0 would reach
    ''' the inner top or corner 3 would reach the inner bottom. Example: inner top 50, corner 0 at
    ''' 55, delta_y -5 gives 50 &lt;= 50, so nothing moves. X is not limited here.
    ''' </summary>
    Public Sub Move_mid_box_with_driver(ByVal delta_x, ByVal delta_y)

        If (Box.mid_front_view.corner(0).Y + delta_y <= inside_min_y()) Then
            Exit Sub
        End If
        If (Box.mid_front_view.corner(3).Y + delta_y >= inside_max_y()) Then
            Exit Sub
        End If

        For n = 0 To Box.mid_front_view.number_of_corners - 1
            Box.mid_front_view.corner(n).X = Box.mid_front_view.corner(n).X + delta_x
            Box.mid_front_view.corner(n).Y = Box.mid_front_view.corner(n).Y + delta_y
        Next

        ' The order matters: the front bounding boxes and the side-view Y copy need the rebuilt
        ' polygons, and Calc_driver_sideview runs after the side Ys are updated.
        Draw_mid_boxes() 'Do this after moving
        Bounding_boxes.Mid_Segment_Front_bounding_boxes()
        Mid_otherview_update("F")
        Calc_driver_sideview()
        PictureBox1.Refresh()

    End Sub

    ''' <summary>
    ''' Side-view version of the segment move, with limits applied. A target outside its limit
    ''' leaves that segment where it is, but the resync and redraw below still run.
    ''' </summary>
    Public Sub move_mid_side_segments()

        Dim Corner_A As Integer
        Dim Corner_B As Integer
        Dim distance_x As Double
        Dim distance_y As Double
        For n = 0 To Box.mid_side_view.number_of_corners - 1
            If Box.mid_side_view.seg_box_flag(n) Then
                Corner_A = n
                If n = Box.mid_side_view.number_of_corners - 1 Then
                    Corner_B = 0
                Else
                    Corner_B = n + 1
                End If
                distance_x = Box.mid_side_view.corner(Corner_B).X - Box.mid_side_view.corner(Corner_A).X
                distance_y = Box.mid_side_view.corner(Corner_B).Y - Box.mid_side_view.corner(Corner_A).Y
                If Abs(distance_y) < Abs(distance_x) Then
                    ' In screen coordinates y must lie below the inner top, strictly, and no lower
                    ' than the inner bottom. x is capped only at the inner maximum depth.
                    If y > inside_min_y() And y <= inside_max_y() Then
                        Box.mid_side_view.corner(Corner_A).Y = y
                        Box.mid_side_view.corner(Corner_B).Y = y
                    End If
                Else
                    If x <= inside_max_x() Then
                        Box.mid_side_view.corner(Corner_A).X = x
                        Box.mid_side_view.corner(Corner_B).X = x
                    End If
                End If

                ' The main box's front view is resynced from its side extremes before this box is
                ' redrawn.
                otherview_min_max("S")
                Draw_mid_boxes()
                Bounding_boxes.Mid_Segment_Front_bounding_boxes()
                Mid_otherview_update("S")
                Bounding_boxes.Mid_Segment_Side_bounding_boxes()
                PictureBox2.Refresh()
            End If
        Next

    End Sub


    ''' <summary>
    ''' Copies all four corner Ys from the edited view to the other view. Any value other than "F"
    ''' is treated as the side view. The opposite picture box is refreshed.
    ''' </summary>
    Public Sub Mid_otherview_update(ByVal view)
        If view = "F" Then
            Box.mid_side_view.corner(0).Y = Box.mid_front_view.corner(0).Y
            Box.mid_side_view.corner(1).Y = Box.mid_front_view.corner(1).Y
            Box.mid_side_view.corner(2).Y = Box.mid_front_view.corner(2).Y
            Box.mid_side_view.corner(3).Y = Box.mid_front_view.corner(3).Y
            PictureBox2.Refresh()
        Else
            Box.mid_front_view.corner(0).Y = Box.mid_side_view.corner(0).Y
            Box.mid_front_view.corner(1).Y = Box.mid_side_view.corner(1).Y
            Box.mid_front_view.corner(2).Y = Box.mid_side_view.corner(2).Y
            Box.mid_front_view.corner(3).Y = Box.mid_side_view.corner(3).Y
            PictureBox1.Refresh()
        End If
        Draw_mid_boxes()
        Bounding_boxes.Mid_Segment_Side_bounding_boxes()              'changed from Mid_Segment_Front_bounding_boxes() to Mid_Segment_side_bounding_boxes() for DATATIPS.BI 22/APRIL/2014
    End Sub

    ''' <summary>
    ''' Smallest Y among the main front view's inner corners, which is the inner top on screen. It
    ''' writes the shared y_min, so calling it overwrites the value left there by
    ''' Max_Height_Width_Depth. Starting at PictureBox1.Height caps the result at that height.
    ''' </summary>
    Public Function inside_min_y() As Object
        y_min = PictureBox1.Height
        For n = 0 To Box.front_view.number_of_corners - 1
            If Box.front_view.inner_corner(n).Y < y_min Then y_min = Box.front_view.inner_corner(n).Y
        Next
        Return y_min
    End Function

    ''' <summary>
    ''' Largest inner Y of the main front view, which is the inner bottom. It starts from 0 and
    ''' writes the shared y_max.
    ''' </summary>
    Public Function inside_max_y() As Object
        y_max = 0
        For n = 0 To Box.front_view.number_of_corners - 1
            If Box.front_view.inner_corner(n).Y > y_max Then y_max = Box.front_view.inner_corner(n).Y
        Next
        Return y_max
    End Function
    ''' <summary>
    ''' Largest inner X of the main side view, used as the depth limit in move_mid_side_segments. It
    ''' writes the shared x_max.
    ''' </summary>
    Public Function inside_max_x() As Object
        x_max = 0
        For n = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.inner_corner(n).X > x_max Then x_max = Box.side_view.inner_corner(n).X
        Next
        Return x_max
    End Function
    ''' <summary>
    ''' On release, clears the box flags, hides the driver label and runs the recalculation chain in
    ''' a fixed order: volume, corner angles, slices, edge points, response, then the XML copy and
    ''' Update_PCD.
    ''' </summary>
    Public Sub PictureBox1_mouseup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        box_flag_clear()
        Label_driver.Hide()
        Calculate_volume(driver_number)
        get_angles_to_corners()
        find_slice_coordinates()
        get_edge_points()
        calculate_response()                    'Screenshot&FEA 
        Copy_Box_to_XML()
        Update_PCD()
    End Sub
    ''' <summary>
    ''' Same chain as the front-view handler, without hiding the driver label.
    ''' </summary>
    Private Sub PictureBox2_mouseup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        box_flag_clear()                    'Screenshot&FEA 
        Calculate_volume(driver_number)
        get_angles_to_corners()                    'Screenshot&FEA 
        find_slice_coordinates()                    'Screenshot&FEA 
        get_edge_points()                    'Screenshot&FEA 
        calculate_response()                    'Screenshot&FEA 
        Copy_Box_to_XML()
        Update_PCD()
    End Sub
    ''' <summary>
    ''' Records extents and the indexes of the top and bottom corners in shared fields for
    ''' otherview_min_max. Example: front Ys 50, 50, 200, 200 give y_min_index 0 with y_min_index_2
    ''' 1, y_max_index 2 with y_max_index_2 3, and box_height 150.
    ''' </summary>
    Public Sub Max_Height_Width_Depth(ByVal Box_front, ByVal Box_side)
        'find y_min and indexes so segment can be moved - quite possibly this could be improved.
        y_min_index_2 = -1
        y_min = PictureBox1.Height
        For n = 0 To Box_front.number_of_corners - 1
            If Box_front.corner(n).Y < y_min Then
                y_min = Box_front.corner(n).Y
                y_min_index = n
                y_min_index_2 = -1
                ' A second index is taken only from the next corner, with no wrap from the last
                ' corner to corner 0. A new extreme resets the second index to -1.
                If n < Box_front.number_of_corners - 1 Then
                    If y_min = Box_front.corner(n + 1).Y Then
                        y_min_index_2 = n + 1
                    End If
                End If
            End If
        Next

        y_max_index_2 = -1
        y_max = 0
        For n = 0 To Box_front.number_of_corners - 1
            If Box_front.corner(n).Y > y_max Then
                y_max = Box_front.corner(n).Y
                y_max_index = n
                y_max_index_2 = -1
                If n < Box_front.number_of_corners - 1 Then
                    If y_max = Box_front.corner(n + 1).Y Then
                        y_max_index_2 = n + 1
                    End If
                End If
            End If
        Next

        box_height = y_max - y_min

        ' Width comes from the front view's X range and depth from the side view's X range. The
        ' starting values are the picture box sizes or 0.
        x_min = PictureBox1.Width
        For n = 0 To Box_front.number_of_corners - 1
            If Box_front.corner(n).X < x_min Then
                x_min = Box_front.corner(n).X
            End If
        Next
        x_max = 0
        For n = 0 To Box_front.number_of_corners - 1
            If Box_front.corner(n).X > x_max Then
                x_max = Box_front.corner(n).X
            End If
        Next
        box_width = x_max - x_min

        z_min = PictureBox2.Width
        For n = 0 To Box_side.number_of_corners - 1
            If Box_side.corner(n).X < z_min Then
                z_min = Box_side.corner(n).X
            End If
        Next
        z_max = 0
        For n = 0 To Box_side.number_of_corners - 1
            If Box_side.corner(n).X > z_max Then
                z_max = Box_side.corner(n).X
            End If
        Next
        box_depth = z_max - z_min

    End Sub

    ''' <summary>
    ''' Scans the main side view for its top and bottom corners, including a second corner that
    ''' shares the same Y. Then "F" copies the front extremes onto the side view and "S" copies the
    ''' side extremes onto the front view, followed by Draw_boxes and a refresh. Any other value
    ''' only updates the scan fields.
    ''' </summary>
    Public Sub otherview_min_max(ByVal Current_View As Object)

        Max_Height_Width_Depth(Box.front_view, Box.side_view)

        'This function is designed to find the extrema of the side view, and then update the front view. 
        'This ensures that the front/side views maintain the same shape/profile.

        'calculates the max and min values in the current view of interest [Side_min_y, Side_max_y]
        'remember to change y values from pictureheight (1) we'll need this back when loading in different parameters!

        Side_min_y = PictureBox2.Height                  'set this to something large
        Side_min_y_index_2 = -1
        Side_min_y_index = 0
        For n = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.corner(n).Y < Side_min_y Then
                Side_min_y = Box.side_view.corner(n).Y
                Side_min_y_index = n
                If n < Box.side_view.number_of_corners - 1 Then
                    If Side_min_y = Box.side_view.corner(n + 1).Y Then
                        Side_min_y_index_2 = n + 1
                    End If
                End If
            End If
        Next
        Side_max_y_index_2 = -1
        Side_max_y = 0
        Side_max_y_index = 0
        For n = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.corner(n).Y > Side_max_y Then
                Side_max_y = Box.side_view.corner(n).Y
                Side_max_y_index = n
                If n < Box.side_view.number_of_corners - 1 Then
                    If Side_max_y = Box.side_view.corner(n + 1).Y Then
                        Side_max_y_index_2 = n + 1
                    End If
                End If
            End If
        Next

        Select Case Current_View
            Case "F"
                Box.side_view.corner(Side_max_y_index).Y = Box.front_view.corner(y_max_index).Y
                If Not (Side_max_y_index_2 = -1) Then Box.side_view.corner(Side_max_y_index_2).Y = Box.front_view.corner(y_max_index).Y
                Box.side_view.corner(Side_min_y_index).Y = Box.front_view.corner(y_min_index).Y
                If Not (Side_min_y_index_2 = -1) Then Box.side_view.corner(Side_min_y_index_2).Y = Box.front_view.corner(y_min_index).Y
                Draw_boxes()
                PictureBox2.Refresh()

            Case "S"
                Box.front_view.corner(y_max_index).Y = Box.side_view.corner(Side_max_y_index).Y
                If Not (y_max_index_2 = -1) Then Box.front_view.corner(y_max_index_2).Y = Box.side_view.corner(Side_max_y_index).Y

                Box.front_view.corner(y_min_index).Y = Box.side_view.corner(Side_min_y_index).Y
                If Not (y_min_index_2 = -1) Then Box.front_view.corner(y_min_index_2).Y = Box.side_view.corner(Side_min_y_index).Y

                Draw_boxes()
                PictureBox1.Refresh()

        End Select

    End Sub



End Class
