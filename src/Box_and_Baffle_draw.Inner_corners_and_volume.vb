' Works out, for a cabinet drawn as polygonal front and side outlines, the inset outline that sits
' one wall thickness inside each corner. It then estimates enclosure volumes by slicing the
' outlines row by row. From those volumes it derives net woofer and midrange volumes, driver
' heights and relative front-to-back offsets, and it copies the drawn geometry into the BCD data
' tree. The corner routines share the class fields Theta, Alpha and Beta with Theta_adjust, and
' Theta_adjust reads whatever the caller last stored there. The volume code relies on shared
' extents (x_min..x_max, y_min..y_max, z_min..z_max), and it carries Box_volume and
' Mid_outer_volume from one call of Calculate_volume to the next.
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form


    'the graphics path of the polygon (closed)
    'the region of the polygon

    Sub Copy_Box_to_XML()

        ' driver_number picks which driver slot receives the current driver_center, driver_height
        ' and driver_width. Cases 0 and 1 also copy the matching pair of outlines.
        Select Case driver_number
            Case 0
                BCD.Cabinet.Baffle.Driver1.center = driver_center
                BCD.Cabinet.Baffle.Driver1.height = driver_height
                BCD.Cabinet.Baffle.Driver1.width = driver_width
                ' Corners are copied one by one up to the view's count, and the count is written
                ' afterwards. Array entries past the count keep whatever they held, so readers
                ' must stop at number_of_corners.
                For i = 0 To (Box.front_view.number_of_corners - 1)
                    BCD.Cabinet.Box.Front_Dimensions.corners(i) = Box.front_view.corner(i)
                    BCD.Spkr.driver1.Enclosure.Front_Dimensions.corners(i) = Box.front_view.corner(i)
                Next
                BCD.Cabinet.Box.Front_Dimensions.number_of_corners = Box.front_view.number_of_corners
                BCD.Spkr.driver1.Enclosure.Front_Dimensions.number_of_corners = Box.front_view.number_of_corners
                For i = 0 To (Box.side_view.number_of_corners - 1)
                    BCD.Cabinet.Box.Side_Dimensions.corners(i) = Box.side_view.corner(i)
                    BCD.Spkr.driver1.Enclosure.Side_Dimensions.corners(i) = Box.side_view.corner(i)
                Next
                BCD.Cabinet.Box.Side_Dimensions.number_of_corners = Box.side_view.number_of_corners
                BCD.Spkr.driver1.Enclosure.Side_Dimensions.number_of_corners = Box.side_view.number_of_corners
            ' The midrange outlines go only into Spkr.driver2.Enclosure. Unlike case 0, nothing is
            ' written to Cabinet.Box.
            Case 1
                BCD.Cabinet.Baffle.Driver2.center = driver_center
                BCD.Cabinet.Baffle.Driver2.height = driver_height
                BCD.Cabinet.Baffle.Driver2.width = driver_width
                For i = 0 To (Box.mid_front_view.number_of_corners - 1)
                    BCD.Spkr.driver2.Enclosure.Front_Dimensions.corners(i) = Box.mid_front_view.corner(i)
                Next
                BCD.Spkr.driver2.Enclosure.Front_Dimensions.number_of_corners = Box.mid_front_view.number_of_corners
                For i = 0 To (Box.mid_side_view.number_of_corners - 1)
                    BCD.Spkr.driver2.Enclosure.Side_Dimensions.corners(i) = Box.mid_side_view.corner(i)
                Next
                BCD.Spkr.driver2.Enclosure.Side_Dimensions.number_of_corners = Box.mid_side_view.number_of_corners
            ' Case 2 stores only the baffle position and size, because no outline is kept for this
            ' slot.
            Case 2
                BCD.Cabinet.Baffle.Driver3.center = driver_center
                BCD.Cabinet.Baffle.Driver3.height = driver_height
                BCD.Cabinet.Baffle.Driver3.width = driver_width
            Case 3
                'Nothing for now
        End Select

    End Sub

    ''' <summary>
    ''' Builds Box.front_view.inner_corner by moving each outer corner along a direction set by the
    ''' angle at that corner. The distance is chosen so the inset point lies T away from both
    ''' adjoining edges. It also records each corner's angles in whole degrees.
    ''' </summary>
    Sub Calc_Inner_Corners_Front_view(ByVal T)  'The effective corner Thickness (T) is entered in inches

        ' T arrives in inches and is turned into pixels. For example, with Drawing_scale *
        ' inches_per_pixel = 0.25, a T of 0.75 becomes 3 pixels.
        T = T / (Drawing_scale * inches_per_pixel)

        Dim a, b, c As Integer
        Dim A_side, B_side, C_side As Double
        Dim Theta_delta, Inside_corner_dist As Double

        ' Neighbours wrap around the closed outline. With 4 corners, i = 0 uses a = 3 and c = 1,
        ' and i = 3 uses a = 2 and c = 0.
        For i = 0 To (Box.front_view.number_of_corners - 1)
            b = i                                                       'The corner of interest (origin)
            a = i - 1                                                   'The lower index corner
            c = i + 1                                                   'The upper index corner

            Theta_delta = 0

            If i = 0 Then
                a = (Box.front_view.number_of_corners - 1)
            End If

            If i = (Box.front_view.number_of_corners - 1) Then
                c = 0
            End If

            ' A_side and B_side are the two edges meeting at corner b, and C_side is the chord
            ' between the neighbours. This makes the angle opposite C_side the corner angle.
            A_side = Math.Sqrt((Box.front_view.corner(b).X - Box.front_view.corner(c).X) ^ 2 + (Box.front_view.corner(b).Y - Box.front_view.corner(c).Y) ^ 2)
            B_side = Math.Sqrt((Box.front_view.corner(b).X - Box.front_view.corner(a).X) ^ 2 + (Box.front_view.corner(b).Y - Box.front_view.corner(a).Y) ^ 2)
            C_side = Math.Sqrt((Box.front_view.corner(a).X - Box.front_view.corner(c).X) ^ 2 + (Box.front_view.corner(a).Y - Box.front_view.corner(c).Y) ^ 2)

            ' Theta, Alpha and Beta are class fields, not locals. Theta_adjust reads Alpha and
            ' Beta, so both must be set before it is called.
            Theta = Calc_Theta(A_side, B_side, C_side)
            ' The Y difference is negated because screen Y grows downward. Alpha is the direction
            ' of edge b to c, and Beta the direction of edge a to b, both in upward-Y angles from
            ' -pi to pi.
            Alpha = Math.Atan2(-Box.front_view.corner(c).Y + Box.front_view.corner(b).Y, Box.front_view.corner(c).X - Box.front_view.corner(b).X)
            Beta = Math.Atan2(-Box.front_view.corner(b).Y + Box.front_view.corner(a).Y, Box.front_view.corner(b).X - Box.front_view.corner(a).X)

            ' At a corner of angle Theta, a point on the bisector at distance T / sin(Theta/2) is
            ' T from both edges. For Theta = pi/2 and T = 3 pixels this gives about 4.24 pixels.
            ' Here the distance uses Theta before Theta_adjust changes it.
            Inside_corner_dist = T / Math.Sin(Theta / 2)
            ' The absolute value keeps the step length positive, whatever sign the sine takes.
            If Inside_corner_dist < 0 Then Inside_corner_dist = -Inside_corner_dist

            'I need to handle 9 possible cases and arrive at in interior angle which will allow the inside corner points to be calculated
            Theta = Theta_adjust(Theta)

            ' Theta/2 - Alpha is the step direction in screen angles, since screen angles are the
            ' negative of Alpha. CInt rounds each coordinate to the nearest pixel.
            Box.front_view.inner_corner(i).X = CInt(Box.front_view.corner(i).X + Inside_corner_dist * Math.Cos(Theta / 2 - Alpha))
            Box.front_view.inner_corner(i).Y = CInt(Box.front_view.corner(i).Y + Inside_corner_dist * Math.Sin(Theta / 2 - Alpha))

            ' These radian-to-degree conversions divide by 6.28 as the full turn. The results are
            ' kept per corner index i in the Beta_degrees, Theta_degrees and Alpha_degrees arrays.
            Beta_degrees(i) = (CInt(Beta / 6.28 * 360))
            Theta_degrees(i) = (CInt(Theta / 6.28 * 360))
            Alpha_degrees(i) = (CInt(Alpha / 6.28 * 360))

        Next

    End Sub

    ''' <summary>
    ''' Same construction as the front-view routine, applied to Box.side_view. Two differences: the
    ''' distance is taken after Theta_adjust has changed Theta, and no degree arrays are filled.
    ''' </summary>
    Sub Calc_Inner_Corners_Side_view(ByVal T)  'The effective corner Thickness (T) is entered in inches

        T = T / (Drawing_scale * inches_per_pixel)

        Dim i, a, b, c As Integer
        Dim A_side, B_side, C_side As Double
        Dim Theta_delta, Inside_corner_dist As Double

        For i = 0 To (Box.side_view.number_of_corners - 1)
            b = i                                                       'The corner of interest (origin)
            a = i - 1                                                   'The lower index corner
            c = i + 1                                                   'The upper index corner

            Theta_delta = 0

            If i = 0 Then
                a = (Box.side_view.number_of_corners - 1)
            End If

            If i = (Box.side_view.number_of_corners - 1) Then
                c = 0
            End If

            A_side = Math.Sqrt((Box.side_view.corner(b).X - Box.side_view.corner(c).X) ^ 2 + (Box.side_view.corner(b).Y - Box.side_view.corner(c).Y) ^ 2)
            B_side = Math.Sqrt((Box.side_view.corner(b).X - Box.side_view.corner(a).X) ^ 2 + (Box.side_view.corner(b).Y - Box.side_view.corner(a).Y) ^ 2)
            C_side = Math.Sqrt((Box.side_view.corner(a).X - Box.side_view.corner(c).X) ^ 2 + (Box.side_view.corner(a).Y - Box.side_view.corner(c).Y) ^ 2)

            Theta = Calc_Theta(A_side, B_side, C_side)
            Alpha = Math.Atan2(-Box.side_view.corner(c).Y + Box.side_view.corner(b).Y, Box.side_view.corner(c).X - Box.side_view.corner(b).X)
            Beta = Math.Atan2(-Box.side_view.corner(b).Y + Box.side_view.corner(a).Y, Box.side_view.corner(b).X - Box.side_view.corner(a).X)

            Theta = Theta_adjust(Theta)

            ' Because Theta may already include an added pi or 1.5*pi, sin(Theta/2) can differ
            ' from the front-view routine's value. The absolute value below undoes any negative
            ' result.
            Inside_corner_dist = T / Math.Sin(Theta / 2)
            If Inside_corner_dist < 0 Then Inside_corner_dist = -Inside_corner_dist

            Box.side_view.inner_corner(i).X = CInt(Box.side_view.corner(i).X + Inside_corner_dist * Math.Cos(Theta / 2 - Alpha))
            Box.side_view.inner_corner(i).Y = CInt(Box.side_view.corner(i).Y + Inside_corner_dist * Math.Sin(Theta / 2 - Alpha))

        Next


    End Sub


    ''' <summary>
    ''' Repeats the front-view inset for Box.mid_front_view, and takes the distance from Theta
    ''' before adjustment. It fills only mid_front_view.inner_corner.
    ''' </summary>
    Sub Calc_Mid_Inner_Corners_Front_view(ByVal T)  'The effective corner Thickness (T) is entered in inches

        T = T / (Drawing_scale * inches_per_pixel)

        Dim a, b, c As Integer
        Dim A_side, B_side, C_side As Double
        Dim Theta_delta, Inside_corner_dist As Double

        For i = 0 To (Box.mid_front_view.number_of_corners - 1)
            b = i                                                       'The corner of interest (origin)
            a = i - 1                                                   'The lower index corner
            c = i + 1                                                   'The upper index corner

            Theta_delta = 0

            If i = 0 Then
                a = (Box.mid_front_view.number_of_corners - 1)
            End If

            If i = (Box.mid_front_view.number_of_corners - 1) Then
                c = 0
            End If

            A_side = Math.Sqrt((Box.mid_front_view.corner(b).X - Box.mid_front_view.corner(c).X) ^ 2 + (Box.mid_front_view.corner(b).Y - Box.mid_front_view.corner(c).Y) ^ 2)
            B_side = Math.Sqrt((Box.mid_front_view.corner(b).X - Box.mid_front_view.corner(a).X) ^ 2 + (Box.mid_front_view.corner(b).Y - Box.mid_front_view.corner(a).Y) ^ 2)
            C_side = Math.Sqrt((Box.mid_front_view.corner(a).X - Box.mid_front_view.corner(c).X) ^ 2 + (Box.mid_front_view.corner(a).Y - Box.mid_front_view.corner(c).Y) ^ 2)

            Theta = Calc_Theta(A_side, B_side, C_side)
            Alpha = Math.Atan2(-Box.mid_front_view.corner(c).Y + Box.mid_front_view.corner(b).Y, Box.mid_front_view.corner(c).X - Box.mid_front_view.corner(b).X)
            Beta = Math.Atan2(-Box.mid_front_view.corner(b).Y + Box.mid_front_view.corner(a).Y, Box.mid_front_view.corner(b).X - Box.mid_front_view.corner(a).X)

            Inside_corner_dist = T / Math.Sin(Theta / 2)
            If Inside_corner_dist < 0 Then Inside_corner_dist = -Inside_corner_dist

            'I need to handle 9 possible cases and arrive at in interior angle which will allow the inside corner points to be calculated
            Theta = Theta_adjust(Theta)

            Box.mid_front_view.inner_corner(i).X = CInt(Box.mid_front_view.corner(i).X + Inside_corner_dist * Math.Cos(Theta / 2 - Alpha))
            Box.mid_front_view.inner_corner(i).Y = CInt(Box.mid_front_view.corner(i).Y + Inside_corner_dist * Math.Sin(Theta / 2 - Alpha))

        Next

    End Sub

    ''' <summary>
    ''' Repeats the side-view inset for Box.mid_side_view, and takes the distance from Theta after
    ''' adjustment.
    ''' </summary>
    Sub Calc_Mid_Inner_Corners_Side_view(ByVal T)  'The effective corner Thickness (T) is entered in inches

        T = T / (Drawing_scale * inches_per_pixel)

        Dim a, b, c As Integer
        Dim A_side, B_side, C_side As Double
        Dim Theta_delta, Inside_corner_dist As Double

        For i = 0 To (Box.mid_side_view.number_of_corners - 1)
            b = i                                                       'The corner of interest (origin)
            a = i - 1                                                   'The lower index corner
            c = i + 1                                                   'The upper index corner

            Theta_delta = 0

            If i = 0 Then
                a = (Box.mid_side_view.number_of_corners - 1)
            End If

            If i = (Box.mid_side_view.number_of_corners - 1) Then
                c = 0
            End If

            A_side = Math.Sqrt((Box.mid_side_view.corner(b).X - Box.mid_side_view.corner(c).X) ^ 2 + (Box.mid_side_view.corner(b).Y - Box.mid_side_view.corner(c).Y) ^ 2)
            B_side = Math.Sqrt((Box.mid_side_view.corner(b).X - Box.mid_side_view.corner(a).X) ^ 2 + (Box.mid_side_view.corner(b).Y - Box.mid_side_view.corner(a).Y) ^ 2)
            C_side = Math.Sqrt((Box.mid_side_view.corner(a).X - Box.mid_side_view.corner(c).X) ^ 2 + (Box.mid_side_view.corner(a).Y - Box.mid_side_view.corner(c).Y) ^ 2)

            Theta = Calc_Theta(A_side, B_side, C_side)
            Alpha = Math.Atan2(-Box.mid_side_view.corner(c).Y + Box.mid_side_view.corner(b).Y, Box.mid_side_view.corner(c).X - Box.mid_side_view.corner(b).X)
            Beta = Math.Atan2(-Box.mid_side_view.corner(b).Y + Box.mid_side_view.corner(a).Y, Box.mid_side_view.corner(b).X - Box.mid_side_view.corner(a).X)

            Theta = Theta_adjust(Theta)

            Inside_corner_dist = T / Math.Sin(Theta / 2)
            If Inside_corner_dist < 0 Then Inside_corner_dist = -Inside_corner_dist

            Box.mid_side_view.inner_corner(i).X = CInt(Box.mid_side_view.corner(i).X + Inside_corner_dist * Math.Cos(Theta / 2 - Alpha))
            Box.mid_side_view.inner_corner(i).Y = CInt(Box.mid_side_view.corner(i).Y + Inside_corner_dist * Math.Sin(Theta / 2 - Alpha))

        Next

    End Sub

    ''' <summary>
    ''' Applies the law of cosines to return the angle, in radians, between sides a and b, which is
    ''' the angle opposite side c. For example, a = 3, b = 4, c = 5 gives a ratio of 0 and so pi/2.
    ''' </summary>
    Function Calc_Theta(ByVal a, ByVal b, ByVal c)

        ' Raising a and b to at least 1 keeps the divisor nonzero when two corners coincide.
        If b < 1 Then b = 1
        If a < 1 Then a = 1

        ' Rounding can push the cosine just outside -1..1, which Math.Acos would turn into NaN.
        ' Values beyond the range are mapped to a straight angle (pi) or to a zero angle.
        If (((a ^ 2 + b ^ 2 - c ^ 2) / (2 * a * b)) < -1) Then Return Math.PI
        If (((a ^ 2 + b ^ 2 - c ^ 2) / (2 * a * b)) > 1) Then Return 0

        Return (Math.Acos((a ^ 2 + b ^ 2 - c ^ 2) / (2 * a * b)))

    End Function


    ''' <summary>
    ''' Adds pi or 1.5*pi to Theta depending on which quadrant Alpha lies in and how far it is from
    ''' Beta. Alpha and Beta are read from the class fields, and the same Theta comes back when no
    ''' case matches.
    ''' </summary>
    Function Theta_adjust(ByVal Theta)

        ' The quadrant tests share their boundaries. Alpha of exactly pi/2 passes both this test
        ' and the next one, and -pi/2 passes both the third and the fourth, so either adjustment
        ' in such a pair can apply.
        If Alpha >= 0 And Alpha <= Math.PI / 2 Then     'Quadrant 1

            ' For example, Alpha = pi/4 and Beta = -pi/8 give a difference of 3*pi/8. That lies
            ' between pi/4 and pi/2, so pi is added.
            If Alpha - Beta > Math.PI / 4 And Alpha - Beta < Math.PI / 2 Then
                Theta = Theta + Math.PI
            ElseIf Alpha - Beta > Math.PI / 2 And Alpha - Beta < Math.PI Then
                Theta = Theta + 1.5 * Math.PI
            End If

        End If

        If Alpha >= Math.PI / 2 And Alpha <= Math.PI Then     'Quadrant 2

            If (Alpha - Beta) > Math.PI / 4 And Alpha - Beta < 3 * Math.PI / 4 Then
                Theta = Theta + Math.PI
            ElseIf (Alpha - Beta) >= 3 * Math.PI / 4 And Alpha - Beta < Math.PI Then
                Theta = Theta + 1.5 * Math.PI
            End If

        End If

        ' In this quadrant two separate ranges of Alpha - Beta both add pi: a small positive
        ' difference, or one between -1.75*pi and -1.25*pi.
        If Alpha > -Math.PI And Alpha <= -Math.PI / 2 Then     'Quadrant 3

            If Alpha - Beta > Math.PI / 4 And Alpha - Beta < Math.PI / 2 Then
                Theta = Theta + Math.PI
            ElseIf Alpha - Beta <= -1.25 * Math.PI And Alpha - Beta > -1.75 * Math.PI Then
                Theta = Theta + Math.PI
            End If

        End If

        If Alpha >= -Math.PI / 2 And Alpha < 0 Then     'Quadrant 4

            If Alpha - Beta > Math.PI / 4 And Alpha - Beta < Math.PI Then
                Theta = Theta + Math.PI
            End If

        End If

        ' A zero Theta is replaced by the small positive inches_per_pixel. This keeps sin(Theta/2)
        ' from being zero where the distance is computed after this call.
        If Theta = 0 Then Theta = inches_per_pixel

        Return Theta

    End Function

    ''' <summary>
    ''' Rebuilds the front outline from Front_PolyPoints on every call. It returns the distance from
    ''' outer_point to test_point when test_point lies inside the outline, and 0 otherwise.
    ''' </summary>
    Function interior_test(ByVal outer_point, ByVal test_point)

        poly_path.Reset()
        poly_path.AddPolygon(Front_PolyPoints)
        ' The previous region is disposed before being replaced, so poly_region must already hold
        ' a Region on the first call.
        poly_region.Dispose()
        poly_region = New Region(poly_path)


        ' A return of 0 does not tell apart an outside point from an inside point that coincides
        ' with outer_point.
        If poly_region.IsVisible(test_point) Then
            Return point_distance(outer_point, test_point)
        Else
            Return 0
        End If

    End Function

    Function point_distance(ByVal outer_point, ByVal inner_point)

        ' Gives the plain Euclidean distance. The untyped parameters are accessed late-bound, so
        ' any objects with X and Y members work.
        Return Math.Sqrt((outer_point.X - inner_point.X) ^ 2 + (outer_point.Y - inner_point.Y) ^ 2)

    End Function


    ''' <summary>
    ''' Updates net internal volumes, stores them in the enclosure data, and shows them in the
    ''' volume text boxes. It then always refreshes driver heights and offsets. Woofer and midrange
    ''' checks are independent, so a driver_num passing both runs both branches.
    ''' </summary>
    Sub Calculate_volume(ByVal driver_num)

        If Is_woofer(driver_num) Then  'Only a woofer or tweeter

            ' Called just before calc_volume for the same pair of views, because calc_volume scans
            ' the shared x, y and z extent fields.
            Max_Height_Width_Depth(Box.front_view, Box.side_view)

            'Calculate baffle volume
            Box_volume = calc_volume(Front_Inner_PolyPoints, Side_Inner_PolyPoints)

            'Calculate woofer box net volume
            Woofer_Box_volume_net = (Box_volume - BCD.Spkr.driver1.Driver_Volume - BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume) * (1 - BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage / 100)
            ' Mid_outer_volume is whatever the last midrange pass stored, so the woofer figure
            ' depends on that earlier call.
            If BCD.Spkr.driver2.active Then
                Woofer_Box_volume_net = Woofer_Box_volume_net - Mid_outer_volume
            End If

            BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume = Woofer_Box_volume_net
            Woofer_Volume_TextBox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, Internal_vol_Units_Flag)

        End If

        ' This branch uses Box_volume as left by the most recent woofer pass. It recalculates the
        ' woofer net volume from it, so both stored nets stay consistent.
        If Is_midrange(driver_num) Then  'Midrange

            Max_Height_Width_Depth(Box.mid_front_view, Box.mid_side_view)

            'Calculate baffle volume
            Mid_outer_volume = calc_volume(Front_Mid_PolyPoints, Side_Mid_PolyPoints)
            Mid_inner_volume = calc_volume(Front_Mid_Inner_PolyPoints, Side_Mid_Inner_PolyPoints)

            'Calculate woofer box volume less midrange cone
            Woofer_Box_volume_net = (Box_volume - BCD.Spkr.driver1.Driver_Volume - BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume) * (1 - BCD.Spkr.driver1.Enclosure.Misc_dimensions.Bracing_percentage / 100)
            ' The midrange's outer shell occupies space inside the woofer box, so its whole outer
            ' volume comes off the woofer net.
            Woofer_Box_volume_net = Woofer_Box_volume_net - Mid_outer_volume

            ' Net volume is (gross - driver - port) scaled down by the bracing share. For example,
            ' 10 L gross, 0.5 L driver, 1 L port and 5 percent bracing give 8.5 * 0.95 = 8.075 L.
            Mid1_Box_volume_net = (Mid_inner_volume - BCD.Spkr.driver2.Driver_Volume - BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume) * (1 - BCD.Spkr.driver2.Enclosure.Misc_dimensions.Bracing_percentage / 100)

            BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume = Woofer_Box_volume_net
            BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume = Mid1_Box_volume_net

            Woofer_Volume_TextBox.Text = Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, Internal_vol_Units_Flag)
            Mid_Volume_TextBox.Text = Liters_to_units(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume, Internal_vol_Units_Flag)

        End If

        ' No tweeter volume is computed.
        If Is_tweeter(driver_num) Then  'tweeter
        End If

        'Write driver heights into textboxes
        Driver_Heights_and_Offsets()

    End Sub

    ''' <summary>
    ''' Converts each driver's centre to a height above y_max in inches and shows it in its text
    ''' box. It also computes each driver's straight-line distance from the measurement point and
    ''' expresses the woofer and midrange distances relative to the tweeter's.
    ''' </summary>
    Sub Driver_Heights_and_Offsets()

        Dim x, y, d, front_surface_plane, driver_surface_plane, tweeter_surface_plane As Double

        Max_Height_Width_Depth(Box.front_view, Box.side_view)

        ' Screen Y grows downward, so y_max - center.Y is the height above the box's lowest row.
        ' For example, y_max = 400, center.Y = 250 and a scale product of 0.1 give 15 inches.
        driver1_height = (y_max - (BCD.Cabinet.Baffle.Driver1.center.Y)) * Drawing_scale * inches_per_pixel
        Driver1_height_textbox.Text = Len_to_units(driver1_height, Height_z_Offset_Units_Flag)

        'Calculate offset from front baffle for Woofer
        y = BCD.Cabinet.Baffle.Measurement_height - driver1_height
        x = BCD.Cabinet.Baffle.Driver1.z_offset_from_front + BCD.Cabinet.Baffle.Measurement_distance
        ' The distance combines the vertical gap to the measurement height and the horizontal gap
        ' (z offset plus measurement distance). For example, y = 21 and x = 28 give 35.
        driver_surface_plane = Math.Sqrt(x ^ 2 + y ^ 2)

        driver2_height = (y_max - (BCD.Cabinet.Baffle.Driver2.center.Y)) * Drawing_scale * inches_per_pixel
        Driver2_height_textbox.Text = Len_to_units((y_max - (BCD.Cabinet.Baffle.Driver2.center.Y)) * Drawing_scale * inches_per_pixel, Height_z_Offset_Units_Flag)

        'Calculate offset from front baffle for midrange 1
        y = BCD.Cabinet.Baffle.Measurement_height - driver2_height
        x = BCD.Cabinet.Baffle.Driver2.z_offset_from_front + BCD.Cabinet.Baffle.Measurement_distance
        d = Math.Sqrt(x ^ 2 + y ^ 2)

        driver3_height = (y_max - (BCD.Cabinet.Baffle.Driver3.center.Y)) * Drawing_scale * inches_per_pixel
        Driver3_height_textbox.Text = Len_to_units((y_max - (BCD.Cabinet.Baffle.Driver3.center.Y)) * Drawing_scale * inches_per_pixel, Height_z_Offset_Units_Flag)

        'Calculate offset from front baffle for tweeter
        y = BCD.Cabinet.Baffle.Measurement_height - driver3_height
        ' Only the tweeter's horizontal gap also includes flushmount_offset.
        x = BCD.Cabinet.Baffle.Driver3.z_offset_from_front + BCD.Cabinet.Baffle.Measurement_distance + BCD.Cabinet.Baffle.Driver3.flushmount_offset
        tweeter_surface_plane = Math.Sqrt(x ^ 2 + y ^ 2)
        ' The tweeter's distance is the reference, so Tweeter_rel_Z_offset always comes out 0.
        front_surface_plane = tweeter_surface_plane


        ' The offset is positive when this driver is nearer the measurement point than the
        ' tweeter.
        Woofer_rel_Z_offset = (front_surface_plane - driver_surface_plane)
        Update_driver_offset_textbox()


        Mid1_rel_Z_offset = (front_surface_plane - d)
        Update_driver_offset_textbox()


        Tweeter_rel_Z_offset = (front_surface_plane - tweeter_surface_plane)
        Update_driver_offset_textbox()

        'Driver heights and offset from baffle (z) are now calculated.

    End Sub


    ''' <summary>
    ''' Estimates the volume in liters enclosed by a front outline and a side outline. For each
    ''' pixel row it counts the front-view pixels inside (width) and the side-view pixels inside
    ''' (depth), then sums width times depth. Each row is treated as a rectangular slice.
    ''' </summary>
    Function calc_volume(ByVal Box_Front_points, ByVal Box_Side_points)

        Dim Volume As Double
        ' Alternate (even-odd) filling makes areas covered an even number of times by a
        ' self-crossing outline count as outside.
        Dim Box_Front_path As New GraphicsPath(FillMode.Alternate)
        Dim Box_Front_region As New Region(Box_Front_path)
        Dim y As Integer
        Dim purported_height, purported_width As Integer
        Dim Box_Front_x_min, Box_Front_x_max As Integer
        Dim Box_side_x_min, Box_side_x_max As Integer
        Dim x_offset As Integer

        Volume = 0
        ' The region built from the empty path is released here. The loop then assigns a fresh
        ' region on every use.
        Box_Front_region.Dispose()

        'Get the two sub-volumes (one for each view) and take the product of the two to arrive at the subvolume area, then sum (integrate) ...
        'the areas to arrive at the total volume.  This function returns the value in Liters.

        x_offset = Math.Round(0.5)

        ' Rows run inclusively from y_min to y_max. x_offset is Math.Round(0.5), which .NET rounds
        ' to even, giving 0, so each row is sampled at y itself.
        For y = y_min To y_max

            'Layer area from Front View
            Box_Front_path.Reset()
            ' One path object serves both views, so it is reset and refilled before each outline's
            ' region is built.
            Box_Front_path.AddPolygon(Box_Front_points)
            ' Only points of row y are tested, so the outline's region is asked directly. (Mono's
            ' region of a path cut down to a one-pixel-high rectangle holds no points at all.)
            Box_Front_region = New Region(Box_Front_path)
            ' purported_width counts the inside pixels on this row. Multiplied later by the
            ' side-view count, it gives the slice area in square pixels.
            purported_width = 0

            Box_Front_x_max = x_max
            Box_Front_x_min = x_min

            For x = x_min To x_max
                If Box_Front_region.IsVisible(x, y + x_offset) Then
                    purported_width = purported_width + 1
                    If x < Box_Front_x_max Then
                        Box_Front_x_max = x
                    End If
                    If x > Box_Front_x_min Then
                        Box_Front_x_min = x
                    End If
                End If
            Next
            Box_Front_region.Dispose()

            'Layer area from Side View
            Box_Front_path.Reset()
            Box_Front_path.AddPolygon(Box_Side_points)
            Box_Front_region = New Region(Box_Front_path)
            purported_height = 0

            Box_side_x_max = z_max
            Box_side_x_min = z_min

            ' The side outline is scanned across z_min..z_max, so its count is the slice's depth
            ' even though it is named purported_height.
            For x = z_min To z_max
                If Box_Front_region.IsVisible(x, y + x_offset) Then
                    purported_height = purported_height + 1
                    If x < Box_side_x_max Then
                        Box_side_x_max = x
                    End If
                    If x > Box_side_x_min Then
                        Box_side_x_min = x
                    End If
                End If
            Next
            Box_Front_region.Dispose()

            'Accumulate volume for each wafer...
            Volume = Volume + (purported_width * purported_height)

        Next
        Box_Front_path.Dispose()

        'These are the conversion factors to get the volume in cubic feet
        Volume = Volume * 1 * inches_per_pixel * inches_per_pixel * inches_per_pixel * Drawing_scale * Drawing_scale * Drawing_scale / 12 / 12 / 12

        'Convert volume in cubic feet to Liters
        Volume = Volume / 0.035315

        ' Pixels cubed times (inches_per_pixel * Drawing_scale) cubed gives cubic inches, /1728
        ' gives cubic feet, and /0.035315 gives liters. For example, 1,000,000 pixels at a product
        ' of 0.1 gives 1000 cubic inches, which is about 0.579 cubic feet or 16.39 L.
        Return Volume

    End Function

End Class
