' Builds hit-test regions around the outline of the box drawing in four views: front, side,
' mid-front and mid-side, all read from the shared Box object. Each corner gets a 10-by-10 square,
' and each edge gets a rectangle 10 units wide along its length. An edge runs from each corner to
' the next, and the last corner joins back to the first. The results are written back into arrays
' on the same view objects, so the corner arrays must be filled before these routines run.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms
Imports PSD_Lite.Box_and_Baffle_draw

Module Bounding_boxes
    ''' <summary>
    ''' Working values shared by every routine in the module and overwritten on each loop pass. They
    ''' carry no meaning between calls.
    ''' </summary>
    Private seg_start, seg_end As Integer
    Private delta_Y, delta_X, bounding_box_scale As Double
    ''' <summary>
    ''' Fills the corner squares and edge rectangles for the front view from its corner list. With
    ''' zero corners both loops are skipped and nothing is written.
    ''' </summary>
    Public Sub Segment_front_bounding_boxes()
        Dim i As Integer
        'corner bounding boxes
        For i = 0 To Box.front_view.number_of_corners - 1
            ' Each corner square runs 5 units to either side of the corner on both axes, so a
            ' point within 5 units horizontally and vertically falls inside it.
            Box.front_view.corner_box_NW(i).X = Box.front_view.corner(i).X - 5
            Box.front_view.corner_box_NW(i).Y = Box.front_view.corner(i).Y - 5
            Box.front_view.corner_box_NE(i).X = Box.front_view.corner(i).X + 5
            Box.front_view.corner_box_NE(i).Y = Box.front_view.corner(i).Y - 5
            Box.front_view.corner_box_SE(i).X = Box.front_view.corner(i).X + 5
            Box.front_view.corner_box_SE(i).Y = Box.front_view.corner(i).Y + 5
            Box.front_view.corner_box_SW(i).X = Box.front_view.corner(i).X - 5
            Box.front_view.corner_box_SW(i).Y = Box.front_view.corner(i).Y + 5
        Next
        ' Edge i joins corner i to corner i+1. On the last pass it wraps back to corner 0, which
        ' closes the outline.
        For i = 0 To Box.front_view.number_of_corners - 1
            seg_start = i
            If i = (Box.front_view.number_of_corners - 1) Then
                seg_end = 0
            Else
                seg_end = i + 1
            End If
            delta_Y = Box.front_view.corner(seg_end).Y - Box.front_view.corner(seg_start).Y
            delta_X = Box.front_view.corner(seg_end).X - Box.front_view.corner(seg_start).X
            ' Two coincident corners would make the length zero and the division below divide by
            ' zero. A unit diagonal direction is substituted instead, so the rectangle becomes a
            ' small tilted square around the point.
            If ((delta_Y = 0) And (delta_X = 0)) Then
                delta_Y = Sqrt(2) / 2
                delta_X = Sqrt(2) / 2
            End If
            ' Scaling the deltas by 5 / length gives a perpendicular offset exactly 5 units long.
            ' For an edge from (0,0) to (30,40), the length is 50 and the scale is 0.1, giving
            ' offsets of 4 and 3. NW becomes (-4,3), SW (4,-3), NE (26,43) and SE (34,37).
            bounding_box_scale = 5 / (Sqrt(Pow(delta_Y, 2) + Pow(delta_X, 2)))
            'calculate the bounding boxes
            Box.front_view.seg_box_NW(i).X = Box.front_view.corner(seg_start).X - bounding_box_scale * delta_Y
            Box.front_view.seg_box_NW(i).Y = Box.front_view.corner(seg_start).Y + bounding_box_scale * delta_X
            Box.front_view.seg_box_SW(i).X = Box.front_view.corner(seg_start).X + bounding_box_scale * delta_Y
            Box.front_view.seg_box_SW(i).Y = Box.front_view.corner(seg_start).Y - bounding_box_scale * delta_X
            ' The end corner uses the same two offsets as the start corner. This makes NW, NE, SE
            ' and SW the four corners of a rectangle lying parallel to the edge.
            Box.front_view.seg_box_NE(i).X = Box.front_view.corner(seg_end).X - bounding_box_scale * delta_Y
            Box.front_view.seg_box_NE(i).Y = Box.front_view.corner(seg_end).Y + bounding_box_scale * delta_X
            Box.front_view.seg_box_SE(i).X = Box.front_view.corner(seg_end).X + bounding_box_scale * delta_Y
            Box.front_view.seg_box_SE(i).Y = Box.front_view.corner(seg_end).Y - bounding_box_scale * delta_X
        Next
    End Sub
    ''' <summary>
    ''' Works like the front-view routine, but on the side view's corners and arrays.
    ''' </summary>
    Public Sub Segment_side_bounding_boxes()
        Dim i As Integer
        'corner bounding boxes
        For i = 0 To Box.side_view.number_of_corners - 1
            Box.side_view.corner_box_NW(i).X = Box.side_view.corner(i).X - 5
            Box.side_view.corner_box_NW(i).Y = Box.side_view.corner(i).Y - 5
            Box.side_view.corner_box_NE(i).X = Box.side_view.corner(i).X + 5
            Box.side_view.corner_box_NE(i).Y = Box.side_view.corner(i).Y - 5
            Box.side_view.corner_box_SE(i).X = Box.side_view.corner(i).X + 5
            Box.side_view.corner_box_SE(i).Y = Box.side_view.corner(i).Y + 5
            Box.side_view.corner_box_SW(i).X = Box.side_view.corner(i).X - 5
            Box.side_view.corner_box_SW(i).Y = Box.side_view.corner(i).Y + 5
        Next
        For i = 0 To Box.side_view.number_of_corners - 1
            seg_start = i
            If i = (Box.side_view.number_of_corners - 1) Then
                seg_end = 0
            Else
                seg_end = i + 1
            End If
            delta_Y = Box.side_view.corner(seg_end).Y - Box.side_view.corner(seg_start).Y
            delta_X = Box.side_view.corner(seg_end).X - Box.side_view.corner(seg_start).X
            ' A (1,1) direction has length √2, so the scale is 5/√2. That produces the same offset
            ' of about 3.54 per axis as the front view's √2/2 fallback.
            If ((delta_Y = 0) And (delta_X = 0)) Then
                delta_X = 1
                delta_Y = 1
            End If
            bounding_box_scale = 5 / (Sqrt(Pow(delta_Y, 2) + Pow(delta_X, 2)))
            'calculate the bounding boxes
            Box.side_view.seg_box_NW(i).X = Box.side_view.corner(seg_start).X - bounding_box_scale * delta_Y
            Box.side_view.seg_box_NW(i).Y = Box.side_view.corner(seg_start).Y + bounding_box_scale * delta_X
            Box.side_view.seg_box_SW(i).X = Box.side_view.corner(seg_start).X + bounding_box_scale * delta_Y
            Box.side_view.seg_box_SW(i).Y = Box.side_view.corner(seg_start).Y - bounding_box_scale * delta_X
            Box.side_view.seg_box_NE(i).X = Box.side_view.corner(seg_end).X - bounding_box_scale * delta_Y
            Box.side_view.seg_box_NE(i).Y = Box.side_view.corner(seg_end).Y + bounding_box_scale * delta_X
            Box.side_view.seg_box_SE(i).X = Box.side_view.corner(seg_end).X + bounding_box_scale * delta_Y
            Box.side_view.seg_box_SE(i).Y = Box.side_view.corner(seg_end).Y - bounding_box_scale * delta_X
        Next
    End Sub
    Public Sub driver_bounding_boxes(ByVal driver_number)
    End Sub
    ''' <summary>
    ''' Builds only edge rectangles for the mid-front view and leaves its corner squares untouched.
    ''' Otherwise it follows the same wrap-around edge walk as the other routines.
    ''' </summary>
    Public Sub Mid_Segment_Front_bounding_boxes()
        Dim i As Integer
        For i = 0 To Box.mid_front_view.number_of_corners - 1
            seg_start = i
            If i = (Box.mid_front_view.number_of_corners - 1) Then
                seg_end = 0
            Else
                seg_end = i + 1
            End If
            delta_Y = Box.mid_front_view.corner(seg_end).Y - Box.mid_front_view.corner(seg_start).Y
            delta_X = Box.mid_front_view.corner(seg_end).X - Box.mid_front_view.corner(seg_start).X
            ' Edges shorter than 0.1 units (squared length up to 0.01) get a scale of zero instead
            ' of a substituted direction. All four rectangle points then collapse onto the two
            ' corner points, and the very short edge gets no width.
            If ((Pow(delta_X, 2) + Pow(delta_Y, 2)) > 0.01) Then
                bounding_box_scale = 5 / (Sqrt(Pow(delta_Y, 2) + Pow(delta_X, 2)))
            Else
                bounding_box_scale = 0
            End If
            'calculate the bounding boxes
            Box.mid_front_view.seg_box_NW(i).X = Box.mid_front_view.corner(seg_start).X - bounding_box_scale * delta_Y
            Box.mid_front_view.seg_box_NW(i).Y = Box.mid_front_view.corner(seg_start).Y + bounding_box_scale * delta_X
            Box.mid_front_view.seg_box_SW(i).X = Box.mid_front_view.corner(seg_start).X + bounding_box_scale * delta_Y
            Box.mid_front_view.seg_box_SW(i).Y = Box.mid_front_view.corner(seg_start).Y - bounding_box_scale * delta_X
            Box.mid_front_view.seg_box_NE(i).X = Box.mid_front_view.corner(seg_end).X - bounding_box_scale * delta_Y
            Box.mid_front_view.seg_box_NE(i).Y = Box.mid_front_view.corner(seg_end).Y + bounding_box_scale * delta_X
            Box.mid_front_view.seg_box_SE(i).X = Box.mid_front_view.corner(seg_end).X + bounding_box_scale * delta_Y
            Box.mid_front_view.seg_box_SE(i).Y = Box.mid_front_view.corner(seg_end).Y - bounding_box_scale * delta_X
        Next
    End Sub
    ''' <summary>
    ''' Mirrors the mid-front routine for the mid-side view, using the same 0.1 length threshold and
    ''' computing no corner squares.
    ''' </summary>
    Public Sub Mid_Segment_Side_bounding_boxes()
        Dim i As Integer
        For i = 0 To Box.mid_side_view.number_of_corners - 1
            seg_start = i
            If i = (Box.mid_side_view.number_of_corners - 1) Then
                seg_end = 0
            Else
                seg_end = i + 1
            End If
            delta_Y = Box.mid_side_view.corner(seg_end).Y - Box.mid_side_view.corner(seg_start).Y
            delta_X = Box.mid_side_view.corner(seg_end).X - Box.mid_side_view.corner(seg_start).X
            ' Same cutoff as the mid-front routine. Testing the squared length first avoids both
            ' the square root and a division by a near-zero length.
            If ((Pow(delta_X, 2) + Pow(delta_Y, 2)) > 0.01) Then
                bounding_box_scale = 5 / (Sqrt(Pow(delta_Y, 2) + Pow(delta_X, 2)))
            Else
                bounding_box_scale = 0
            End If
            'calculate the bounding boxes
            Box.mid_side_view.seg_box_NW(i).X = Box.mid_side_view.corner(seg_start).X - bounding_box_scale * delta_Y
            Box.mid_side_view.seg_box_NW(i).Y = Box.mid_side_view.corner(seg_start).Y + bounding_box_scale * delta_X
            Box.mid_side_view.seg_box_SW(i).X = Box.mid_side_view.corner(seg_start).X + bounding_box_scale * delta_Y
            Box.mid_side_view.seg_box_SW(i).Y = Box.mid_side_view.corner(seg_start).Y - bounding_box_scale * delta_X
            Box.mid_side_view.seg_box_NE(i).X = Box.mid_side_view.corner(seg_end).X - bounding_box_scale * delta_Y
            Box.mid_side_view.seg_box_NE(i).Y = Box.mid_side_view.corner(seg_end).Y + bounding_box_scale * delta_X
            Box.mid_side_view.seg_box_SE(i).X = Box.mid_side_view.corner(seg_end).X + bounding_box_scale * delta_Y
            Box.mid_side_view.seg_box_SE(i).Y = Box.mid_side_view.corner(seg_end).Y - bounding_box_scale * delta_X
        Next
    End Sub
End Module
