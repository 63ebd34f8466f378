' Handles mouse hit-testing and dragging for a cabinet drawing shown in a front view (PictureBox1)
' and a side view (PictureBox2), plus the driver resizing and label layout that go with them. When
' the mouse moves with no button held, the shared x and y are tested against driver ellipses and
' corner or segment handles through the shared poly_path and poly_region. A hit sets one of the
' flag arrays on Box, and every test clears all flags before it sets one. A left-button drag then
' reads those flags to move corners or segments to x and y, redraws the outlines, rebuilds the
' handle boxes and refreshes the view. So a target has to be flagged on hover before a drag can
' move it. Driver changes are copied back into BCD.Cabinet.Baffle, and Calc_driver_sideview scans
' the side outline to find each driver's depth offset.
Imports System.Drawing.Drawing2D

Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    'Bounding Polys

    'Used to calculate max and min 


    Private Sub PictureBox2_mouseover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        ' x and y are shared fields, and every hit test and move routine below reads them instead
        ' of the event args, so they must be set before any of those calls.
        x = e.X
        If x > PictureBox2.Size.Width Then x = PictureBox1.Size.Width - 5 - 1
        ' A negative coordinate, as when the cursor leaves the box to the left or top while
        ' dragging, is pulled back to 5 pixels in.
        If x < 0 Then x = 5

        y = e.Y
        If y > PictureBox2.Size.Height Then y = PictureBox1.Size.Height - 5 - 1
        If y < 0 Then y = 5

        ' With no button held the handler only hit-tests, and the flags set here are what the drag
        ' branch reads later, so hovering over a target is what selects it.
        If e.Button = MouseButtons.None Then
            box_flag_clear()

            'Detect driver
            If Is_woofer(driver_number) Then
                ' For a woofer the driver is tested first, then corners, and segments only when no
                ' corner was hit, so a corner whose handle overlaps a segment handle wins.
                check_for_drivers()
                check_for_corners_sideview()
                If Not Corner_found_flag Then
                    check_for_sides_sideview()
                End If
            End If
            ' A midrange hit-tests its driver and the mid-box segments in the side view only, with
            ' no corner handles.
            If Is_midrange(driver_number) Then
                check_for_drivers()
                check_for_mid_sideview()
            End If
            ' A tweeter can select its driver, but no outline handle is tested for it in this
            ' view.
            If Is_tweeter(driver_number) Then check_for_drivers()

            ' Redrawing here makes the highlight follow the cursor as the flags change.
            PictureBox2.Refresh()

        ElseIf e.Button = MouseButtons.Left Then
            '---------------------------------------------------------------
            'Clicking and dragging the box
            '---------------------------------------------------------------
            'Move end point of dragged corner
            If Is_woofer(driver_number) Or Is_tweeter(driver_number) Then
                ' Corners are moved before segments, and each routine acts only on flagged items;
                ' because each hit test clears all flags before setting one, a drag moves the
                ' single hovered target.
                move_side_corners()
                move_side_segments()
                'These actions are order sensitive
                Draw_mid_boxes()
                ' The labels are positioned from extents that update_labels recomputes, so they
                ' follow the outline as it moves.
                update_labels()

                'Driver center can be dragged via the front or side view
                'hence the call to get_driver_points will be in both get_frontview_driver_pts and get_sideview_driver_pts
                get_driver_points()
            End If

            ' A midrange drag moves mid-box segments and then repositions the labels.
            If Is_midrange(driver_number) Then
                move_mid_side_segments()
                update_labels()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Active_segment and Active_corner stay in shared fields so the menu handlers know which item
    ''' to act on; the last flagged index wins, and -1 means none.
    ''' </summary>
    Private Sub PictureBox2_mouseclick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
        ' As on the front view: a right click on a flagged segment offers Add corner, on a flagged
        ' corner Delete corner.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Right_click_point.X = e.X
            Right_click_point.Y = e.Y
            ' Segments are checked before corners, so while a segment is flagged the delete menu
            ' is never offered.
            Active_segment = -1
            For i = 0 To Box.side_view.number_of_corners - 1
                If Box.side_view.seg_box_flag(i) = True Then Active_segment = i
            Next
            If Active_segment <> -1 Then
                Context_Insert_side.Show(PictureBox2, e.X, e.Y)
            Else
                Active_corner = -1
                For i = 0 To Box.side_view.number_of_corners - 1
                    If Box.side_view.corner_box_flag(i) = True Then Active_corner = i
                Next
                If Active_corner <> -1 Then Context_Delete_side.Show(PictureBox2, e.X, e.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the driver's rectangle centred on driver_center and tests the cursor against a
    ''' shrunken ellipse (a body hit), then against an enlarged one (a perimeter hit). For example,
    ''' a 100 x 100 driver at (200,150) gives a rectangle at (150,100); the inner ellipse is at
    ''' (152,102), 95 x 95, and the outer one is at (148,98), 105 x 105.
    ''' </summary>
    Public Sub check_for_drivers()
        rect.Location = driver_center - New Point(driver_width / 2, driver_height / 2)
        rect.Height = driver_height
        rect.Width = driver_width
        rect_outer = bounding_poly_bigger(rect)
        rect_inner = bounding_poly_smaller(rect)

        ' On the hover path box_flag_clear has just reset the shared poly_path, so the path holds
        ' only this ellipse.
        poly_path.AddEllipse(rect_inner)

        ' Each test builds a new Region from the path, and the old one is disposed first because
        ' Region holds a GDI+ handle.
        poly_region.Dispose()
        poly_region = New Region(poly_path)

        ' driver_selected starts False, so missing both ellipses leaves the driver unselected.
        driver_selected = False
        If poly_region.IsVisible(x, y) Then

            ' A body hit clears the outline flags and keeps driver_perim_selected False, which
            ' tells it apart from a perimeter hit.
            box_flag_clear()
            driver_selected = True
            driver_perim_selected = False
            PictureBox1.Refresh()
        Else
            poly_path.Reset()
            poly_path.AddEllipse(rect_outer)
            poly_region.Dispose()
            poly_region = New Region(poly_path)
            ' Only the band between the two ellipses reaches this test, because any point inside
            ' the inner ellipse was handled above.
            If poly_region.IsVisible(x, y) Then
                box_flag_clear()
                driver_selected = True
                driver_perim_selected = True
                ' A perimeter hit also rebuilds the current driver's bounding boxes before the
                ' redraw.
                Bounding_boxes.driver_bounding_boxes(driver_number)
                PictureBox1.Refresh()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tests each front-view corner handle, a quadrilateral built from its NW, NE, SE and SW
    ''' points, against the cursor. A hit flags that corner and sets Corner_found_flag so the caller
    ''' can skip the segment test. Since each hit clears all flags first, where handles overlap the
    ''' highest index hit keeps the flag.
    ''' </summary>
    Public Sub check_for_corners_frontview()
        Dim i As Integer

        'corners
        For i = 0 To Box.front_view.number_of_corners - 1
            poly_path.Reset()

            ' Listing the points NW, NE, SE, SW goes round the quadrilateral in order, so the
            ' polygon does not cross itself.
            Bounding_box = {Box.front_view.corner_box_NW(i), Box.front_view.corner_box_NE(i), Box.front_view.corner_box_SE(i), Box.front_view.corner_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.front_view.corner_box_flag(i) = True

                Corner_found_flag = True
                PictureBox1.Refresh()

            End If


        Next
    End Sub

    ''' <summary>
    ''' Same test over the front-view segment handles; move_front_segments treats segment i as
    ''' running from corner i to the next corner, wrapping back to 0.
    ''' </summary>
    Public Sub check_for_sides_frontview()
        Dim i As Integer

        'sides
        For i = 0 To Box.front_view.number_of_corners - 1
            poly_path.Reset()

            Bounding_box = {Box.front_view.seg_box_NW(i), Box.front_view.seg_box_NE(i), Box.front_view.seg_box_SE(i), Box.front_view.seg_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.front_view.seg_box_flag(i) = True

                PictureBox1.Refresh()

            End If
        Next
    End Sub
    ''' <summary>
    ''' Side-view corner test; it works like the front-view one but redraws PictureBox2.
    ''' </summary>
    Public Sub check_for_corners_sideview()
        Dim i As Integer

        'corners
        For i = 0 To Box.side_view.number_of_corners - 1
            poly_path.Reset()

            Bounding_box = {Box.side_view.corner_box_NW(i), Box.side_view.corner_box_NE(i), Box.side_view.corner_box_SE(i), Box.side_view.corner_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.side_view.corner_box_flag(i) = True

                Corner_found_flag = True
                PictureBox2.Refresh()

            End If
        Next
    End Sub
    ''' <summary>
    ''' Side-view segment test; a hit flags the segment and redraws PictureBox2.
    ''' </summary>
    Public Sub check_for_sides_sideview()
        Dim i As Integer

        'sides
        For i = 0 To Box.side_view.number_of_corners - 1
            poly_path.Reset()

            Bounding_box = {Box.side_view.seg_box_NW(i), Box.side_view.seg_box_NE(i), Box.side_view.seg_box_SE(i), Box.side_view.seg_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.side_view.seg_box_flag(i) = True

                PictureBox2.Refresh()

            End If
        Next
    End Sub

    ''' <summary>
    ''' The mid box in the front view is tested for segment handles only; it has no corner handles
    ''' here.
    ''' </summary>
    Public Sub check_for_mid_frontview()
        Dim i As Integer

        'sides
        For i = 0 To Box.mid_front_view.number_of_corners - 1
            poly_path.Reset()

            Bounding_box = {Box.mid_front_view.seg_box_NW(i), Box.mid_front_view.seg_box_NE(i), Box.mid_front_view.seg_box_SE(i), Box.mid_front_view.seg_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.mid_front_view.seg_box_flag(i) = True

                PictureBox1.Refresh()

            End If
        Next
    End Sub
    ''' <summary>
    ''' Mid-box segment test for the side view; it redraws PictureBox2.
    ''' </summary>
    Public Sub check_for_mid_sideview()
        Dim i As Integer

        'sides
        For i = 0 To Box.mid_side_view.number_of_corners - 1
            poly_path.Reset()

            Bounding_box = {Box.mid_side_view.seg_box_NW(i), Box.mid_side_view.seg_box_NE(i), Box.mid_side_view.seg_box_SE(i), Box.mid_side_view.seg_box_SW(i)}
            poly_path.AddPolygon(Bounding_box)
            poly_region.Dispose()
            poly_region = New Region(poly_path)

            If poly_region.IsVisible(x, y) Then

                box_flag_clear()
                Box.mid_side_view.seg_box_flag(i) = True
                PictureBox2.Refresh()

            End If
        Next
    End Sub
    ''' <summary>
    ''' Clamps x and y to the front picture box with a 5-pixel margin. A value past the right or
    ''' bottom edge becomes size minus 6, and a negative one becomes 5; for example, a width of 400
    ''' turns x = 420 into 394, while values from 0 to the width are left unchanged.
    ''' </summary>
    Public Sub keep_box_on_canvas()
        '------------------------------------
        'Keep box on canvas if user drags
        '------------------------------------
        If x > PictureBox1.Size.Width Then x = PictureBox1.Size.Width - 5 - 1
        If x < 0 Then x = 5
        If y > PictureBox1.Size.Height Then y = PictureBox1.Size.Height - 5 - 1
        If y < 0 Then y = 5
    End Sub

    ''' <summary>
    ''' Resets every selection flag across the outlines, the perimeter mode and Corner_found_flag,
    ''' and empties the shared poly_path. Every hit test calls it before flagging a hit, which is
    ''' what keeps only one target selected.
    ''' </summary>
    Public Sub box_flag_clear()
        Dim i As Integer
        For i = 0 To Box.front_view.number_of_corners - 1
            Box.front_view.corner_box_flag(i) = False
            Box.front_view.seg_box_flag(i) = False
        Next
        For i = 0 To Box.side_view.number_of_corners - 1
            Box.side_view.corner_box_flag(i) = False
            Box.side_view.seg_box_flag(i) = False
        Next

        For i = 0 To Box.mid_front_view.number_of_corners - 1
            Box.mid_front_view.seg_box_flag(i) = False
            Box.mid_side_view.seg_box_flag(i) = False
        Next

        driver_perim_selected = False

        poly_path.Reset()
        Corner_found_flag = False
    End Sub

    ''' <summary>
    ''' Returns rect moved 2 pixels left and up with 5 added to its size, so it grows 2 pixels on
    ''' the left and top and 3 on the right and bottom. It also writes the result into the shared
    ''' rect_outer.
    ''' </summary>
    Public Function bounding_poly_bigger(ByVal rect)
        rect_outer.X = rect.x - 2
        rect_outer.Y = rect.y - 2
        rect_outer.Height = rect.height + 5
        rect_outer.Width = rect.width + 5
        Return rect_outer
    End Function
    ''' <summary>
    ''' Returns rect moved 2 pixels right and down with 5 taken from its size, which is the inner
    ''' edge of the perimeter band; the result is also written into the shared rect_inner.
    ''' </summary>
    Public Function bounding_poly_smaller(ByVal rect)
        rect_inner.X = rect.x + 2
        rect_inner.Y = rect.y + 2
        rect_inner.Height = rect.height - 5
        rect_inner.Width = rect.width - 5
        Return rect_inner
    End Function
    ''' <summary>
    ''' Sets the shared r to the cursor's distance from the centre and returns r divided by half the
    ''' height, so a cursor on the perimeter gives 1.
    ''' </summary>
    Public Function driver_scale_Mag(ByVal center_x, ByVal center_y, ByVal height, ByVal width)
        '--------------------------------------------------------------
        'When the driver is clicked, there is a resizing region
        'inside and outside the perimeter such that when the
        'user clicks the mouse, the sice of the drive increases
        'This function calcs the size of the driver based on click loc
        '--------------------------------------------------------------
        r = Math.Sqrt((x - center_x) ^ 2 + (y - center_y) ^ 2)
        ' For example, with a height of 100 a cursor 60 pixels out gives 1.2, while one 120 pixels
        ' out gives 2.4.
        Dim tmp = r / (height / 2) 'set the scale factor
        'outside the minimum and maximum dimension the scale factor is reset to 1
        If tmp > 2 Or tmp < 0.5 Then tmp = 1
        ' A ratio outside 0.5 to 2 has been reset to 1 above, so the driver keeps its size.
        Return tmp
    End Function
    ''' <summary>
    ''' Returns the horizontal share of r, |x - cx| / r, which lies between 0 and 1. When the cursor
    ''' sits exactly on the centre, r is set to 1 to avoid dividing by zero; driver_scale_Y relies
    ''' on this, so it must be called after this function.
    ''' </summary>
    Public Function driver_scale_X(ByVal center_x)
        If (r = 0) Then
            r = 1
        End If
        Return Math.Abs(x - center_x) / r
    End Function
    ''' <summary>
    ''' Returns the vertical share of the same r, so a cursor straight above or below the centre
    ''' gives 1 here and 0 from driver_scale_X.
    ''' </summary>
    Public Function driver_scale_Y(ByVal center_y)
        Return Math.Abs(y - center_y) / r
    End Function

    Public Sub driver_clearance()

    End Sub

    ''' <summary>
    ''' Returns True when the driver's right or bottom edge passes the front picture box; the left
    ''' and top edges are not tested here.
    ''' </summary>
    Public Function driver_outside_canvas()
        driver_outside_canvas = False
        If driver_center.X + driver_width / 2 > PictureBox1.Width Then driver_outside_canvas = True
        If driver_center.Y + driver_height / 2 > PictureBox1.Height Then driver_outside_canvas = True
    End Function

    ''' <summary>
    ''' Copies each outline's 20 corner slots into the shared P array and passes it to the polygon
    ''' builders, for the outer and inner outlines of both views. It then recomputes the extents and
    ''' the golden-ratio flags and rebuilds the driver outlines in the side view.
    ''' </summary>
    Public Sub Draw_boxes()
        Dim i As Integer

        'Center Box frontview
        For i = 0 To 19
            P(i) = Box.front_view.corner(i)
        Next
        Add_point_to_front_polygon()

        'Calc inner coords since wall thickness may have been changed
        Calc_Inner_Corners_Front_view(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness)
        ' The inner corners are recalculated from the current outer corners and wall thickness
        ' before they are copied, so the inner outline follows a drag.
        For i = 0 To 19
            P(i) = Box.front_view.inner_corner(i)
        Next
        Add_point_to_inner_front_polygon()

        'Center Box Sideview
        For i = 0 To 19
            P(i) = Box.side_view.corner(i)
        Next
        Add_point_to_side_polygon()

        'Calc inner coords since wall thickness may have been changed
        Calc_Inner_Corners_Side_view(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness)
        For i = 0 To 19
            P(i) = Box.side_view.inner_corner(i)
        Next
        Add_point_to_inner_side_polygon()

        ' The extents fill x_min through z_max, which the ratio tests below divide by.
        Max_Height_Width_Depth(Box.front_view, Box.side_view)

        ' A flag becomes True only when the ratio rounds to 0.62 at two decimals; for example, a
        ' width of 124 over a height of 200 gives 0.62, while 0.6149 rounds to 0.61 and fails.
        golden_flag_front = False
        golden_flag_side = False
        '------------------------------------------------------------------------------
        'display W/H, H/D and W/D for the golden ratio for figure ground or
        'depth illusion
        '------------------------------------------------------------------------------
        If Math.Round((x_max - x_min) / (y_max - y_min), 2) = 0.62 Then golden_flag_front = True
        'W/H front view
        If Math.Round((z_max - z_min) / (y_max - y_min), 2) = 0.62 Then golden_flag_side = True
        'D/H side view
        Max_Height_Width_Depth(Box.front_view, Box.side_view)
        ' The driver side outlines are computed last, after the extents have been refreshed.
        Calc_driver_sideview()
    End Sub

    ''' <summary>
    ''' Lays out the dimension labels around the outline from the extents and converts pixel sizes
    ''' into the chosen units by scaling with Drawing_scale and inches_per_pixel. Woofers and
    ''' tweeters measure the main box, and midranges measure the mid box.
    ''' </summary>
    Public Sub update_labels()
        If Is_woofer(driver_number) Or Is_tweeter(driver_number) Then
            Max_Height_Width_Depth(Box.front_view, Box.side_view)

            ' The label is centred under the box. For example, with PictureBox1 at X 20, x_min 50,
            ' x_max 250 and a label 40 wide, Left = 20 + 50 + 100 - 20 = 150.
            Label_Width.Left = CInt(PictureBox1.Location.X + x_min + (x_max - x_min) / 2 - Label_Width.Size.Width / 2)
            Label_Width.Top = y_max + 39
            Label_Width.Text = Units.Len_to_units(box_width * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)
            Cabinet_dimension_units_Button.Top = y_max + 36
            Cabinet_dimension_units_Button.Left = Label_Width.Right

            Label_height.Left = PictureBox1.Location.X + x_max + 10
            Label_height.Top = CInt(PictureBox1.Location.Y + y_min + (y_max - y_min) / 2)
            Label_height.Text = Units.Len_to_units(box_height * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

            Label_depth.Left = CInt(PictureBox2.Location.X + z_min + (z_max - z_min) / 2 - Label_depth.Size.Width / 2)
            Label_depth.Top = y_max + 36
            Label_depth.Text = Units.Len_to_units(box_depth * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

            Label_driver.Left = PictureBox1.Location.X + driver_center.X - 10
            ' Driver 2's label moves to the right of its driver, past half the width plus 5
            ' pixels.
            If driver_number = 2 Then Label_driver.Left = PictureBox1.Location.X + driver_center.X + driver_width / 2 + 5 ' so labels don't overlap in the center
            Label_driver.Top = PictureBox1.Location.Y + driver_center.Y
            Label_driver.Text = Units.Len_to_units(driver_width * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)
        ElseIf Is_midrange(driver_number) Then
            ' The midrange uses the mid box's extents, so the same label positions track the mid
            ' box.
            Max_Height_Width_Depth(Box.mid_front_view, Box.mid_side_view)

            Label_Width.Left = CInt(PictureBox1.Location.X + x_min + (x_max - x_min) / 2 - Label_Width.Size.Width / 2)
            Label_Width.Top = y_max + 36
            Label_Width.Text = Units.Len_to_units(box_width * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

            Label_height.Left = PictureBox1.Location.X + x_max + 10
            Label_height.Top = CInt(PictureBox1.Location.Y + y_min + (y_max - y_min) / 2)
            Label_height.Text = Units.Len_to_units(box_height * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

            Label_depth.Left = CInt(PictureBox2.Location.X + z_min + (z_max - z_min) / 2 - Label_depth.Size.Width / 2)
            Label_depth.Top = y_max + 36
            Label_depth.Text = Units.Len_to_units(box_depth * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

            Label_driver.Left = PictureBox1.Location.X + driver_center.X - 10
            Label_driver.Top = PictureBox1.Location.Y + driver_center.Y
            Label_driver.Text = Units.Len_to_units(driver_width * Drawing_scale * inches_per_pixel, Cabinet_Dimensions_Units_Flag)

        End If

        '--------------------------------------------------------------------------------------------------------
        'Update view labels
        '--------------------------------------------------------------------------------------------------------
        Label_Front.Left = CInt(PictureBox1.Location.X + PictureBox1.Width / 2 - Label_Front.Size.Width / 2)
        ' The view titles are centred over each picture box; both take their top from PictureBox1.
        Label_Front.Top = PictureBox1.Location.Y
        Label_Side.Left = CInt(PictureBox2.Location.X + PictureBox2.Width / 2 - Label_Side.Size.Width / 2)
        Label_Side.Top = PictureBox1.Location.Y
    End Sub

    ''' <summary>
    ''' Resizes the driver from the cursor position. The centre is shifted first, the size changes
    ''' only if the scaled driver fits inside PictureBox1, and the result is then written back. For
    ''' example, for a 100 x 100 driver at (200,200) with the cursor at (260,200), r = 60 gives Mag
    ''' 1.2, X 1 and Y 0, so the centre moves to 210 and the size becomes 120 if it fits.
    ''' </summary>
    Public Sub driver_resize()
        scale_factor_Mag = driver_scale_Mag(driver_center.X, driver_center.Y, driver_height, driver_width)
        scale_factor_X = driver_scale_X(driver_center.X)
        scale_factor_Y = driver_scale_Y(driver_center.Y)

        ' The growing branch shifts the centre only while the right and bottom edges are still on
        ' the canvas.
        If scale_factor_Mag > 1 Then 'increase size of driver
            If Not driver_outside_canvas() Then
                'move drive center to ensure that the enlargement doesn't put part of it off the side
                'The center is moved further from the edge in order to keep the perimeter on canvas
                driver_center.X = Math.Round(driver_center.X + scale_factor_X * (scale_factor_Mag - 1) * driver_width / 2)
                driver_center.Y = Math.Round(driver_center.Y + scale_factor_Y * (scale_factor_Mag - 1) * driver_height / 2)
            End If
        Else
            'move drive center to ensure that the enlargement doesn't put part of it off the side
            'The center is moved away from the edge as driver is made smaller
            driver_center.X = Math.Round(driver_center.X - (1 - scale_factor_Mag) * (scale_factor_X) * driver_width / 2)
            driver_center.Y = Math.Round(driver_center.Y - (1 - scale_factor_Mag) * (scale_factor_Y) * driver_height / 2)
        End If

        ' All four edges of the scaled driver must stay strictly inside PictureBox1; otherwise the
        ' size stays the same, although the centre has already been moved.
        If (driver_center.X - (driver_width / 2) * scale_factor_Mag > 0 _
            And driver_center.X + (driver_width / 2) * scale_factor_Mag < PictureBox1.Width _
            And driver_center.Y - (driver_height / 2) * scale_factor_Mag > 0 _
            And driver_center.Y + (driver_height / 2) * scale_factor_Mag < PictureBox1.Height) Then

            driver_height = Math.Round(driver_height * scale_factor_Mag)
            driver_width = Math.Round(driver_width * scale_factor_Mag)
        End If

        driver_clearance()
        ' Copies the new centre and size into the baffle record.
        Driver_XML_update()

    End Sub

    ''' <summary>
    ''' Copies the working driver values into the Baffle record for slot 0, 1 or 2; any other
    ''' driver_number leaves the records unchanged.
    ''' </summary>
    Public Sub Driver_XML_update()
        Select Case driver_number
            Case 0
                BCD.Cabinet.Baffle.Driver1.center = driver_center
                BCD.Cabinet.Baffle.Driver1.height = driver_height
                BCD.Cabinet.Baffle.Driver1.width = driver_width
            Case 1
                BCD.Cabinet.Baffle.Driver2.center = driver_center
                BCD.Cabinet.Baffle.Driver2.height = driver_height
                BCD.Cabinet.Baffle.Driver2.width = driver_width
            Case 2
                BCD.Cabinet.Baffle.Driver3.center = driver_center
                BCD.Cabinet.Baffle.Driver3.height = driver_height
                BCD.Cabinet.Baffle.Driver3.width = driver_width
        End Select
    End Sub


    ''' <summary>
    ''' Moves each flagged front-view corner to the cursor, then redraws and rebuilds the segment
    ''' handle boxes for both views so the next hover tests match the new outline.
    ''' </summary>
    Public Sub move_front_corners()
        Dim i As Integer
        For i = 0 To Box.front_view.number_of_corners - 1
            If Box.front_view.corner_box_flag(i) Then
                Box.front_view.corner(i).X = x
                Box.front_view.corner(i).Y = y
                otherview_min_max("F")
                Draw_boxes()
                Bounding_boxes.Segment_front_bounding_boxes()
                Bounding_boxes.Segment_side_bounding_boxes()
                PictureBox1.Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves a flagged front-view segment by moving both of its end corners together.
    ''' </summary>
    Public Sub move_front_segments()
        '-----------------------------------------------------------------------
        'This is stupid - it moves corners only if it detects that a segment is 
        'selected - but it has to check each segment for a selection, so it can't
        'mark them as selected - so it only works for panels, not back
        'ACTUALLY - it's not stupid. It's flawed - it will assume a selected segment
        'because it is vertical. The odds are that an equlibrium box will have vertical sides
        '-----------------------------------------------------------------------
        Dim i As Integer
        Dim c1 As Integer
        Dim c2 As Integer
        Dim dx As Double
        Dim dy As Double

        For i = 0 To Box.front_view.number_of_corners - 1
            If Box.front_view.seg_box_flag(i) Then
                c1 = i
                ' The last segment closes the outline by running from the final corner back to
                ' corner 0.
                If i = Box.front_view.number_of_corners - 1 Then c2 = 0 Else c2 = i + 1
                dx = Box.front_view.corner(c2).X - Box.front_view.corner(c1).X
                dy = Box.front_view.corner(c2).Y - Box.front_view.corner(c1).Y
                ' A mostly horizontal segment, such as one from (10,10) to (110,12) with dx 100
                ' and dy 2, gets the cursor's y on both ends and stays horizontal; otherwise both
                ' ends get the cursor's x, and an exact 45-degree segment counts as vertical.
                If Math.Abs(dy) < Math.Abs(dx) Then
                    Box.front_view.corner(c1).Y = y
                    Box.front_view.corner(c2).Y = y
                Else
                    Box.front_view.corner(c1).X = x
                    Box.front_view.corner(c2).X = x
                End If
                otherview_min_max("F")
                Draw_boxes()
                Bounding_boxes.Segment_front_bounding_boxes()
                Bounding_boxes.Segment_side_bounding_boxes()
                PictureBox1.Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Side-view version of move_front_corners; it redraws PictureBox2.
    ''' </summary>
    Public Sub move_side_corners()
        Dim i As Integer

        For i = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.corner_box_flag(i) Then
                Box.side_view.corner(i).X = x
                Box.side_view.corner(i).Y = y
                otherview_min_max("S")
                Draw_boxes()
                Bounding_boxes.Segment_side_bounding_boxes()
                Bounding_boxes.Segment_front_bounding_boxes()
                PictureBox2.Refresh()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Side-view version of move_front_segments that also redraws the mid boxes.
    ''' </summary>
    Public Sub move_side_segments()
        '---------------------------------------------------------------
        'Flawed code as explained below - don't use this
        '-----------------------------------------------------------------------
        'This is stupid - it moves corners only if it detects that a segment is 
        'selected - but it has to check each segment for a selection, so it can't
        'mark them as selected - so it only works for panels, not back
        'ACTUALLY - it's not stupid. It's flawed - it will assume a selected segment
        'because it is vertical. The odds are that an equlibrium box will have vertical sides
        '-----------------------------------------------------------------------
        Dim i As Integer
        Dim c1 As Integer
        Dim c2 As Integer
        Dim dx As Double
        Dim dy As Double

        For i = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.seg_box_flag(i) Then
                c1 = i
                If i = Box.side_view.number_of_corners - 1 Then c2 = 0 Else c2 = i + 1
                dx = Box.side_view.corner(c2).X - Box.side_view.corner(c1).X
                dy = Box.side_view.corner(c2).Y - Box.side_view.corner(c1).Y
                If Math.Abs(dy) < Math.Abs(dx) Then
                    Box.side_view.corner(c1).Y = y
                    Box.side_view.corner(c2).Y = y
                Else
                    Box.side_view.corner(c1).X = x
                    Box.side_view.corner(c2).X = x
                End If
                otherview_min_max("S")
                Draw_boxes()
                Draw_mid_boxes()
                Bounding_boxes.Segment_side_bounding_boxes()
                Bounding_boxes.Segment_front_bounding_boxes()
                PictureBox2.Refresh()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each of the three baffle drivers, finds the first column inside the side outline on the
    ''' driver's centre row and stores it as the driver's depth offset. It then builds a
    ''' 4-pixel-wide side outline that starts at that column and spans the driver's height, centred
    ''' on its row.
    ''' </summary>
    Public Sub Calc_driver_sideview()
        '-----------------------------------------------------------
        'Finds intersection of the end of the box and the center
        'of the driver and then traces it to the outline of the
        'box and computes the point where the driver intersects
        'that portion of the side view.
        'This point will be the center of a perimeter that
        'represents the driver.
        '-----------------------------------------------------------
        Dim i As Integer
        Dim pt As Point
        pt = New Point()

        For i = 0 To 2
            Select Case i
                Case 0
                    pt.X = get_intersection_with_side(BCD.Cabinet.Baffle.Driver1.center.Y)
                    ' The pixel column is converted to inches with the same scale factors that the
                    ' labels use.
                    BCD.Cabinet.Baffle.Driver1.z_offset_from_front = pt.X * Drawing_scale * inches_per_pixel

                    pt.Y = BCD.Cabinet.Baffle.Driver1.center.Y - BCD.Cabinet.Baffle.Driver1.height / 2
                    driver_side_outline(i).Height = BCD.Cabinet.Baffle.Driver1.height
                Case 1
                    pt.X = get_intersection_with_side(BCD.Cabinet.Baffle.Driver2.center.Y)
                    BCD.Cabinet.Baffle.Driver2.z_offset_from_front = pt.X * Drawing_scale * inches_per_pixel

                    pt.Y = BCD.Cabinet.Baffle.Driver2.center.Y - BCD.Cabinet.Baffle.Driver2.height / 2
                    driver_side_outline(i).Height = BCD.Cabinet.Baffle.Driver2.height
                Case 2
                    pt.X = get_intersection_with_side(BCD.Cabinet.Baffle.Driver3.center.Y)
                    BCD.Cabinet.Baffle.Driver3.z_offset_from_front = pt.X * Drawing_scale * inches_per_pixel


                    pt.Y = BCD.Cabinet.Baffle.Driver3.center.Y - BCD.Cabinet.Baffle.Driver3.height / 2
                    driver_side_outline(i).Height = BCD.Cabinet.Baffle.Driver3.height
            End Select


            ' pt is reused across the loop, and both of its coordinates are overwritten in every
            ' case before this assignment.
            driver_side_outline(i).Location = pt
            driver_side_outline(i).Width = 4

        Next

    End Sub
    ''' <summary>
    ''' Scans the columns from 0 up to PictureBox1's width at row y_coord and returns the first one
    ''' inside the side polygon. It returns 0 when no column is inside, and it replaces the contents
    ''' of the shared poly_path and poly_region.
    ''' </summary>
    Public Function get_intersection_with_side(ByVal y_coord)
        poly_path.Reset()
        poly_path.AddPolygon(Side_PolyPoints)
        poly_region = New Region(poly_path)

        Dim found_x As Integer
        For i As Integer = 0 To PictureBox1.Width - 1
            If poly_region.IsVisible(i, y_coord) Then
                found_x = i
                Exit For
            End If
        Next
        Return found_x
    End Function
End Class
