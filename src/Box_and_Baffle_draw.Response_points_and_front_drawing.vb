' Computes the geometry for estimating a driver's response across the front baffle and paints the
' front and side views in layers, each layer covering the ones before it. get_angles_to_corners
' must run before find_slice_coordinates. That method fills canvas_points, wedge_angles and
' wedge_length, which get_edge_points then reads to find where each of 40 rays from the driver
' center leaves the front polygon. get_driver_points samples the driver face into a grid of
' points. calculate_response starts four background workers once any earlier run has ended. All of
' these pass their results to one another through shared class fields rather than through
' arguments.
Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Finds the angle from driver_center to each PictureBox1 corner, counterclockwise from the
    ''' positive x axis with screen Y flipped, in the order top-right, top-left, bottom-left,
    ''' bottom-right. For a 400 by 300 box with its center at (200,150), the angles are about 0.644,
    ''' 2.498, 3.785 and 5.640 radians.
    ''' </summary>
    Public Sub get_angles_to_corners()
        canvas_angles(0) = Math.Atan(driver_center.Y / (PictureBox1.Width - driver_center.X))
        ' Adding pi to the arctangent of a negative ratio places the top-left angle between pi/2
        ' and pi.
        canvas_angles(1) = Math.PI + Math.Atan(driver_center.Y / (-1 * driver_center.X))
        canvas_angles(2) = Math.PI + Math.Atan((PictureBox1.Height - driver_center.Y) / driver_center.X)
        ' Adding 2 pi keeps the bottom-right angle above 3 pi/2, so the four angles rise in order
        ' and find_slice_coordinates can compare against them in sequence.
        canvas_angles(3) = 2 * Math.PI + Math.Atan((-1 * (PictureBox1.Height - driver_center.Y)) / (PictureBox1.Width - driver_center.X))
    End Sub

    ''' <summary>
    ''' Casts 40 rays from driver_center, one every 9 degrees, and stores in canvas_points where
    ''' each ray meets the PictureBox1 border. The tested angle ranges do not overlap, so at most
    ''' one branch sets each point. This relies on canvas_angles having been computed for the
    ''' current center and box size.
    ''' </summary>
    Public Sub find_slice_coordinates()
        Dim i As Integer
        Dim theta As Double
        Dim displacement As Double

        For i = 0 To 39
            theta = i * 2 * Math.PI / 40

            ' Offsetting by half a step, 4.5 degrees, makes this angle bisect the wedge between
            ' ray i and ray i+1.
            wedge_angles(i) = (i * 2 * Math.PI / 40) + Math.PI / 40 'pie slice angle is angle to center of pie slice
            'move r along theta until we hit an edge.
            If theta <= canvas_angles(0) Then
                canvas_points(i).X = PictureBox1.Width
                displacement = Math.Cos(theta)
                r = ((PictureBox1.Width - driver_center.X) / displacement)
                canvas_points(i).Y = driver_center.Y - (r * Math.Sin(theta))
            End If
            ' Top edge: in the same example, i = 5 has theta 0.785, which is past 0.644. The
            ' distance is 150/0.7071, about 212.1, giving the point (350,0).
            If ((theta > canvas_angles(0)) And (theta <= Math.PI / 2)) Then
                displacement = Math.Cos((Math.PI / 2) - theta)
                r = (driver_center.Y / displacement)
                canvas_points(i).X = driver_center.X + (r * Math.Sin((Math.PI / 2) - theta))
                canvas_points(i).Y = 0

            End If
            If (theta > (Math.PI / 2) And theta <= canvas_angles(1)) Then
                displacement = Math.Cos(theta - (Math.PI / 2))
                r = (driver_center.Y / displacement)
                canvas_points(i).X = driver_center.X - (r * Math.Sin(theta - (Math.PI / 2)))
                canvas_points(i).Y = 0

            End If
            ' Left edge, above the center.
            If (theta > canvas_angles(1)) And (theta <= Math.PI) Then
                displacement = Math.Cos(Math.PI - theta)
                r = (driver_center.X / displacement)
                canvas_points(i).Y = driver_center.Y - (r * Math.Sin(Math.PI - theta))
                canvas_points(i).X = 0


            End If
            ' Left edge, below the center, where Y is added.
            If (theta > Math.PI) And (theta <= canvas_angles(2)) Then
                displacement = Math.Cos(theta - Math.PI)
                r = driver_center.X / displacement
                canvas_points(i).Y = driver_center.Y + (r * Math.Sin(theta - Math.PI))
                canvas_points(i).X = 0

            End If
            ' Bottom edge, left of the center.
            If (theta > canvas_angles(2)) And (theta <= 3 * Math.PI / 2) Then
                displacement = Math.Cos((3 * Math.PI / 2) - theta)
                r = (PictureBox1.Height - driver_center.Y) / displacement
                canvas_points(i).X = driver_center.X - (r * Math.Sin((3 * Math.PI / 2) - theta))
                canvas_points(i).Y = PictureBox1.Height


            End If
            ' Bottom edge, right of the center.
            If (theta > (3 * Math.PI / 2) And theta <= canvas_angles(3)) Then
                displacement = Math.Cos(theta - (3 * Math.PI / 2))
                r = (PictureBox1.Height - driver_center.Y) / displacement
                canvas_points(i).X = driver_center.X + (r * Math.Sin(theta - (3 * Math.PI / 2)))
                canvas_points(i).Y = PictureBox1.Height


            End If
            ' Theta stops at 351 degrees, so this branch covers the right edge below the center up
            ' to the last ray.
            If (theta > canvas_angles(3)) Then
                displacement = Math.Cos((2 * Math.PI) - theta)
                r = ((PictureBox1.Width - driver_center.X) / displacement)
                canvas_points(i).Y = driver_center.Y + (r * Math.Sin((2 * Math.PI) - theta))
                canvas_points(i).X = PictureBox1.Width
            End If
            ' This distance is the farthest get_edge_points walks along the wedge's bisector.
            wedge_length(i) = Math.Sqrt(((canvas_points(i).Y - driver_center.Y) ^ 2) + ((canvas_points(i).X - driver_center.X) ^ 2))
        Next
    End Sub

    ''' <summary>
    ''' For each wedge, finds the farthest whole-pixel point on its bisector that lies inside both
    ''' the front polygon and the wedge triangle, and stores it as edge_point.
    ''' </summary>
    Public Sub get_edge_points()
        Dim i As Integer, L As Double

        For i = 0 To 39

            ' The last wedge closes back on ray 0, so the 40 triangles cover the full circle.
            If i < 39 Then
                Wedge = {driver_center, canvas_points(i), canvas_points(i + 1)}
            Else
                Wedge = {driver_center, canvas_points(i), canvas_points(0)}
            End If
            ' The region is rebuilt from the front polygon on every pass because Intersect changes
            ' it in place.
            poly_path.Reset()
            poly_path.AddPolygon(Front_PolyPoints)
            poly_region = New Region(poly_path)
            poly_path_wedge.Reset()
            poly_path_wedge.AddPolygon(Wedge)
            poly_region.Intersect(poly_path_wedge)
            visible_counter = 0
            ' Steps outward one pixel at a time. Each hit overwrites edge_point(i), so the
            ' outermost visible point is the one kept. If no point is visible, edge_point(i) keeps
            ' its previous value.
            For L = 0 To wedge_length(i)
                test_point.X = Math.Round(L * Math.Cos(wedge_angles(i)) + driver_center.X)
                ' The minus sign converts the upward angle to screen Y.
                test_point.Y = Math.Round(-1 * L * Math.Sin(wedge_angles(i)) + driver_center.Y)
                If (poly_region.IsVisible(test_point)) Then
                    visible_counter += 1
                    edge_point(i) = test_point
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Samples the driver face as a grid of pixel points inside its circle around driver_center.
    ''' driver_point_count ends as the last used index, not as the number of points.
    ''' </summary>
    Public Sub get_driver_points()
        'pixels.
        'need to move each point to center include negative radii as well if radius point is less than center of driver
        driver_radius = Math.Round(driver_height / 2)
        driver_step_size = driver_radius / driver_resolution_in_pixels
        Dim half_step_size = driver_step_size / 2
        driver_point_count = 0
        'driver center in pixels
        'center of drive may be offset from center of polygon inside of baffle.

        Dim i, j As Double


        ' Offsets start half a step inward so the samples sit at cell centers, symmetric about the
        ' center. For example, radius 50 and resolution 5 give a step of 10 and offsets of ±5
        ' through ±45: 100 grid points, of which 80 lie strictly inside the radius, so the count
        ' ends at 79.
        For i = -driver_radius + half_step_size To driver_radius - half_step_size Step driver_step_size
            For j = -driver_radius + half_step_size To driver_radius - half_step_size Step driver_step_size
                ' With the point-source flag set, no point is stored and the count ends at -1, so
                ' any loop from 0 to the count does nothing.
                If driver_point_source_flag = False And Math.Sqrt((i ^ 2) + (j ^ 2)) < driver_radius Then
                    driver_points_x(driver_point_count) = Math.Round(i + driver_center.X)
                    driver_points_y(driver_point_count) = Math.Round(j + driver_center.Y)
                    driver_point_count = driver_point_count + 1


                End If

            Next
        Next
        ' Turns the count into the highest index, which Draw_driver_points loops up to
        ' inclusively.
        driver_point_count -= 1

        ' When the radius, scaled by Drawing_scale and inches_per_pixel, is at most 0.71, the grid
        ' collapses to one point at the center with index 0, whether or not the point-source flag
        ' is set.
        If driver_radius * Drawing_scale * inches_per_pixel <= 0.71 Then
            driver_point_count = 0
            driver_points_x(0) = Math.Round(driver_center.X)
            driver_points_y(0) = Math.Round(driver_center.Y)
        End If

    End Sub

    ''' <summary>
    ''' A run still going is waited for first: the workers read the settings as they go and never
    ''' check CancellationPending, so a change made mid-run (a typed radius or distance) would leave
    ''' the four slices, split near 65 Hz, 440 Hz and 3 kHz, worked out with different settings.
    ''' </summary>
    Public Sub calculate_response()
        Wait_for_response()
        ' The done flags are cleared before the start so a flag from an earlier run is not read
        ' as finished.
        Thread1_done_flag = False
        Thread2_done_flag = False
        Thread3_done_flag = False
        Thread4_done_flag = False
        Calculations_in_progress = True
        ' RunWorkerAsync throws InvalidOperationException on a worker that is still busy, so the
        ' wait above also keeps these four starts from failing.
        Calc_thread1.RunWorkerAsync()
        Calc_thread2.RunWorkerAsync()
        Calc_thread3.RunWorkerAsync()
        Calc_thread4.RunWorkerAsync()
    End Sub

    ' Keeps the window responsive until no response worker is running.
    Public Sub Wait_for_response()
        ' IsBusy clears only after each worker's completion, posted back to this thread, has been
        ' handled. Pumping messages here lets that happen, and it also lets paints and user input
        ' run inside this loop.
        Do While Calc_thread1.IsBusy Or Calc_thread2.IsBusy Or Calc_thread3.IsBusy Or Calc_thread4.IsBusy
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Paints the front view in layers: the outer baffle first, then the inner and midrange
    ''' outlines, then drivers, edge points and driver points, and finally the blue marker boxes on
    ''' top.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim k As Integer
        Draw_Front_PolygonPoint(e)
        If Show_interior_flag Then Draw_Front_Inner_Poly(e)
        If Main.BCD.Spkr.driver2.active And Is_midrange(Main.driver_enum.Driver2) Then
            Draw_Front_mid_box(e)
            If Show_interior_flag Then Draw_Front_Mid_Inner_Poly(e)
        End If
        Draw_drivers(e)
        If edge_point_flag Then Draw_edge_points(e)
        If Not (driver_point_source_flag) Then Draw_driver_points(e)

        ' The corner count of front_view also bounds the indexes used for mid_front_view's flags.
        For k = 0 To Box.front_view.number_of_corners - 1
            If Box.front_view.corner_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Front_corners", k))
            If Box.front_view.seg_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Front_segments", k))
            If Box.mid_front_view.seg_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Front_mid_segments", k))
        Next
    End Sub

    ''' <summary>
    ''' Unlike the front view, the side view draws drivers last, after the marker boxes.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint

        Draw_Side_PolygonPoint(e)

        If Show_interior_flag Then Draw_Side_Inner_Poly(e)
        If Main.BCD.Spkr.driver2.active And Is_midrange(Main.driver_enum.Driver2) Then
            Draw_Side_mid_box(e)
            If Show_interior_flag Then Draw_Side_Mid_Inner_Poly(e)
        End If
        For k = 0 To Box.side_view.number_of_corners - 1
            If Box.side_view.corner_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Side_corners", k))
            If Box.side_view.seg_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Side_segments", k))
            If Box.mid_side_view.seg_box_flag(k) Then e.Graphics.DrawPolygon(bluePen, get_bounding_box("Side_mid_segments", k))
        Next
        Draw_driver_sides(e)

        'sides views are implemented only to show the corners and segment markers.  BUT if one is going to fire heard to see if they are reasonable, so they better be drawn on the side view as well.
        ' That's the problem with these software development projects .... erasing the line between cooperating modules.

    End Sub
    ''' <summary>
    ''' Returns the four corners of marker box c in NW, NE, SE, SW order, so DrawPolygon traces the
    ''' rectangle without crossing itself. An unmatched box_type returns whatever the shared
    ''' Bounding_box field last held.
    ''' </summary>
    Public Function get_bounding_box(ByVal box_type, ByVal c)
        Select Case box_type
            Case "Front_corners"
                Bounding_box = {Box.front_view.corner_box_NW(c), Box.front_view.corner_box_NE(c), Box.front_view.corner_box_SE(c), Box.front_view.corner_box_SW(c)}
            Case "Front_segments"
                Bounding_box = {Box.front_view.seg_box_NW(c), Box.front_view.seg_box_NE(c), Box.front_view.seg_box_SE(c), Box.front_view.seg_box_SW(c)}
            Case "Front_mid_segments"
                Bounding_box = {Box.mid_front_view.seg_box_NW(c), Box.mid_front_view.seg_box_NE(c), Box.mid_front_view.seg_box_SE(c), Box.mid_front_view.seg_box_SW(c)}
            Case "Side_corners"
                Bounding_box = {Box.side_view.corner_box_NW(c), Box.side_view.corner_box_NE(c), Box.side_view.corner_box_SE(c), Box.side_view.corner_box_SW(c)}
            Case "Side_segments"
                Bounding_box = {Box.side_view.seg_box_NW(c), Box.side_view.seg_box_NE(c), Box.side_view.seg_box_SE(c), Box.side_view.seg_box_SW(c)}
            Case "Side_mid_segments"
                Bounding_box = {Box.mid_side_view.seg_box_NW(c), Box.mid_side_view.seg_box_NE(c), Box.mid_side_view.seg_box_SE(c), Box.mid_side_view.seg_box_SW(c)}
        End Select

        Return Bounding_box
    End Function


    ''' <summary>
    ''' Marks each sampled point with a 2-pixel circle centered on it. The loop includes
    ''' driver_point_count because that value is the last index.
    ''' </summary>
    Public Sub Draw_driver_points(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim driver_point_x, driver_point_y As Integer
        For i = 0 To driver_point_count
            driver_point_x = driver_points_x(i)
            driver_point_y = driver_points_y(i)
            e.Graphics.DrawEllipse(bluePen, driver_point_x - 1, driver_point_y - 1, 2, 2)

        Next
    End Sub
    ''' <summary>
    ''' Draws a 4-pixel red circle centered on each of the 40 edge points.
    ''' </summary>
    Public Sub Draw_edge_points(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i As Integer
        For i = 0 To 39
            e.Graphics.DrawEllipse(redPen, edge_point(i).X - 2, edge_point(i).Y - 2, 4, 4)
        Next
    End Sub
    ''' <summary>
    ''' When driver 0 is selected, the outer baffle gets a thick outline and turns light yellow if
    ''' golden_flag_front is set. Otherwise it gets a thin outline and the normal fill.
    ''' </summary>
    Public Sub Draw_Front_PolygonPoint(ByVal e As System.Windows.Forms.PaintEventArgs)
        If driver_number = 0 Then
            e.Graphics.DrawPolygon(thickblackPen, Front_PolyPoints)
            If golden_flag_front Then
                e.Graphics.FillPolygon(Brushes.LightYellow, Front_PolyPoints)
            Else
                e.Graphics.FillPolygon(Poly_fill_color, Front_PolyPoints)
            End If
        Else
            e.Graphics.DrawPolygon(outlinePen, Front_PolyPoints)
            e.Graphics.FillPolygon(Poly_fill_color, Front_PolyPoints)
        End If

    End Sub
    ''' <summary>
    ''' The midrange box is filled and emphasized only when the selected driver is a midrange.
    ''' Otherwise it is drawn as an outline, so the baffle fill shows through.
    ''' </summary>
    Public Sub Draw_Front_mid_box(ByVal e As System.Windows.Forms.PaintEventArgs)
        If Is_midrange(driver_number) Then

            e.Graphics.DrawPolygon(thickblackPen, Front_Mid_PolyPoints)
            e.Graphics.FillPolygon(Brushes.LightGray, Front_Mid_PolyPoints)
        Else
            e.Graphics.DrawPolygon(outlinePen, Front_Mid_PolyPoints)
        End If

    End Sub
    Public Sub Draw_Front_Inner_Poly(ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.DrawPolygon(mediumblackPen, Front_Inner_PolyPoints)
        If golden_flag_front Then
            e.Graphics.FillPolygon(Brushes.LightYellow, Front_Inner_PolyPoints)
        Else
            e.Graphics.FillPolygon(Brushes.White, Front_Inner_PolyPoints)
        End If
    End Sub
    Public Sub Draw_Front_Mid_Inner_Poly(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Index 1 is Driver2, matching Case 1 in Draw_drivers.
        If driver_number = 1 Then
            e.Graphics.DrawPolygon(mediumblackPen, Front_Mid_Inner_PolyPoints)
        Else
            e.Graphics.DrawPolygon(outlinePen, Front_Mid_Inner_PolyPoints)
        End If
        e.Graphics.FillPolygon(Brushes.White, Front_Mid_Inner_PolyPoints)
    End Sub
    Public Sub Draw_Side_Mid_Inner_Poly(ByVal e As System.Windows.Forms.PaintEventArgs)

        e.Graphics.DrawPolygon(mediumblackPen, Side_Mid_Inner_PolyPoints)
        e.Graphics.FillPolygon(Brushes.White, Side_Mid_Inner_PolyPoints)
    End Sub
    ''' <summary>
    ''' Draws each active driver as a rectangle centered on its baffle center, flagging the one
    ''' whose index equals driver_number as selected. The loop includes number_of_drivers, and an
    ''' index above 2 matches no case and draws nothing.
    ''' </summary>
    Public Sub Draw_drivers(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim selected_flag As Boolean
        Dim driver_rectangle As New Rectangle
        Dim driver_location As New Point
        selected_flag = False
        For i As Object = 0 To number_of_drivers
            If i = driver_number Then selected_flag = True Else selected_flag = False

            Select Case i
                Case 0
                    If Main.BCD.Spkr.driver1.active = True Then
                        ' Point coordinates are Integer, so half of an odd width gets rounded: a
                        ' center X of 100 with a width of 25 gives 87.5, stored as 88.
                        driver_location.X = Main.BCD.Cabinet.Baffle.Driver1.center.X - Main.BCD.Cabinet.Baffle.Driver1.width / 2
                        driver_location.Y = Main.BCD.Cabinet.Baffle.Driver1.center.Y - Main.BCD.Cabinet.Baffle.Driver1.height / 2

                        driver_rectangle.Location = driver_location
                        driver_rectangle.Height = Main.BCD.Cabinet.Baffle.Driver1.height
                        driver_rectangle.Width = Main.BCD.Cabinet.Baffle.Driver1.width

                        draw_driver(driver_rectangle, selected_flag, e)

                    End If
                Case 1
                    If Main.BCD.Spkr.driver2.active = True Then
                        driver_location.X = Main.BCD.Cabinet.Baffle.Driver2.center.X - Main.BCD.Cabinet.Baffle.Driver2.width / 2
                        driver_location.Y = Main.BCD.Cabinet.Baffle.Driver2.center.Y - Main.BCD.Cabinet.Baffle.Driver2.height / 2

                        driver_rectangle.Location = driver_location
                        driver_rectangle.Height = Main.BCD.Cabinet.Baffle.Driver2.height
                        driver_rectangle.Width = Main.BCD.Cabinet.Baffle.Driver2.width

                        draw_driver(driver_rectangle, selected_flag, e)

                    End If
                Case 2
                    If Main.BCD.Spkr.driver3.active = True Then
                        driver_location.X = Main.BCD.Cabinet.Baffle.Driver3.center.X - Main.BCD.Cabinet.Baffle.Driver3.width / 2
                        driver_location.Y = Main.BCD.Cabinet.Baffle.Driver3.center.Y - Main.BCD.Cabinet.Baffle.Driver3.height / 2

                        driver_rectangle.Location = driver_location
                        driver_rectangle.Height = Main.BCD.Cabinet.Baffle.Driver3.height
                        driver_rectangle.Width = Main.BCD.Cabinet.Baffle.Driver3.width

                        draw_driver(driver_rectangle, selected_flag, e)

                    End If
            End Select
        Next
    End Sub


End Class
