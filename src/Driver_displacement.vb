''' <summary>
''' Form where the user enters mounting dimensions for one of three drivers, chosen by
''' Box_and_Baffle_draw.driver_number. It draws a side sketch of that driver against the baffle and,
''' from the dimensions, works out the volume the driver displaces and its acoustic-center offset.
''' Values come from typed text, mouse-wheel steps or the flush-mount check boxes and go into
''' Main.BCD. Calc_driver_volume and Calc_AC_offset then write results back to Main.BCD, to the two
''' result boxes and, through delegates, to other windows. Painting runs draw_speaker, draw_baffle,
''' show_textboxes and Annotate in that order, sharing driver_style, the shifted point arrays and
''' the field locations those steps set.
''' </summary>
Public Class Driver_displacement
    'Design sketch for placement of dimension fields
    '    S=unit length(side of square)
    '    R=H/S, H=Unit height(height of basic rectangle)
    '    T=Unit/2
    Public Shared H_cnt, H_cnt_start, H_cnt_end, V_cnt, V_cnt_start, V_cnt_end As Integer
    ''' <summary>
    ''' Also serves as the sketch unit S below, so changing it rescales every shape and field
    ''' position as well as moving the sketch down.
    ''' </summary>
    Private Const offset_from_picturebox_top As Integer = 40
    ''' <summary>
    ''' Horizontal distance of the sketch origin from the picture box's left edge; draw_baffle moves
    ''' the baffle left of this by T or S depending on style and mounting.
    ''' </summary>
    Private Const offset_from_picturebox_side = 100
    Dim speaker_pen As New System.Drawing.Pen(Brushes.DarkGreen, 2)
    Dim baffle_pen As New System.Drawing.Pen(Brushes.DarkRed, 1)
    Dim resistor_pen As New Pen(Brushes.Black, 1)
    Dim LabelFont As New Font("Arial", 9, FontStyle.Italic)
    Dim LabelBrush As New SolidBrush(Color.DarkRed)
    ''' <summary>
    ''' Step tables for Get_next_value must stay in ascending order starting at 0. The scan takes
    ''' the first entry above the current value when stepping up and the last entry below it when
    ''' stepping down.
    ''' </summary>
    Dim Thickness_values() As Double = {0, 0.25, 0.5, 0.75, 1, 1.25, 1.5, 1.75, 2, 2.25, 2.5, 2.75, 3, 3.5, 4, 4.5, 5, 6, 7, 8, 9, 10, 12}
    Dim Thickness_values_cm() As Double = {0.0, 0.5, 1.0, 1.5, 2.0, 2.5, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 12.0, 14.0, 16.0, 18.0, 20.0, 24.0, 28.0, 30.0, 35.0}
    Dim Thickness_values_meters() As Double = {0.0, 0.005, 0.01, 0.015, 0.02, 0.025, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1, 0.12, 0.14, 0.16, 0.18, 0.2, 0.24, 0.28, 0.3, 0.35}
    ''' <summary>
    ''' Diameter steps for the "D" (inches), "DC" (cm) and "DM" (meters) codes of Get_next_value;
    ''' DD_Mousewheel_Changed steps depth and magnet thickness through these same tables, not only
    ''' diameters.
    ''' </summary>
    Dim Diameter_values() As Double = {0, 0.125, 0.25, 0.375, 0.5, 0.75, 1, 1.25, 1.5, 1.75, 2, 2.25, 2.5, 2.75, 3, 3.5, 4, 4.5, 5, 6, 7.5, 9}
    Dim Diameter_values_cm() As Double = {0.0, 0.25, 0.5, 1.0, 1.25, 1.5, 2.0, 2.5, 3.0, 3.5, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 11.0, 12.0, 15.0, 18.0, 20.0}
    Dim Diameter_values_meters() As Double = {0.0, 0.0025, 0.005, 0.01, 0.0125, 0.015, 0.02, 0.025, 0.03, 0.035, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1, 0.11, 0.12, 0.15, 0.18, 0.2}
    ''' <summary>
    ''' Steps for the "F" code; the faceplate wheel handler passes it the stored inch value
    ''' directly, without converting to display units first.
    ''' </summary>
    Dim Faceplate_values() As Double = {0, 0.1, 0.125, 0.175, 0.2, 0.22, 0.25, 0.3, 0.35}
    Dim Faceplate_values_cm() As Double = {0.0, 0.02, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1}
    Dim Faceplate_values_meters() As Double = {0.0, 0.0002, 0.0003, 0.0004, 0.0005, 0.0006, 0.0007, 0.0008, 0.0009, 0.001}
    'Note: all the points drawn in the picturebox are multiples of S, H, and T

    Dim S = offset_from_picturebox_top
    Dim R = 3 / 4
    ''' <summary>
    ''' With S = 40 and R = 3/4 this gives H = 30, and T below is 20, so the cone's full height 8H
    ''' is 240 px and the baffle is 20 px thick.
    ''' </summary>
    Dim H = S * R
    Dim T = S / 2
    ''' <summary>
    ''' Cone outline traced with S=40, H=30: (0,60)-(40,60) is the magnet top, (120,0) and (120,240)
    ''' the cone's front rim, then back to (40,180) and (0,180). The last three points retrace the
    ''' magnet's front edge so the whole shape is one continuous polyline.
    ''' </summary>
    Dim Cone_points As Point() = {New Point(0, 2 * H),
                   New Point(S, 2 * H),
                   New Point(3 * S, 0),
                   New Point(3 * S, 8 * H),
                   New Point(S, 6 * H),
                   New Point(0, 6 * H),
                   New Point(0, 2 * H),
                   New Point(S, 2 * H),
                   New Point(S, 6 * H)}

    ''' <summary>
    ''' Only its count of five matters here, as it sizes offset_Dome_points; draw_speaker replaces
    ''' these coordinates with the dome's own before drawing.
    ''' </summary>
    Dim Dome_points As Point() = {New Point(S, 3 * H),
                                  New Point(1.5 * S, 3.3 * H),
                                  New Point(1.7 * S, 4 * H),
                                  New Point(1.5 * S, 4.8 * H),
                                  New Point(S, 5 * H)}

    ''' <summary>
    ''' Same rectangle as the start of Cone_points, (0,60) to (40,180) with S=40 and H=30, so the
    ''' gray fill covers the rear block of the cone outline.
    ''' </summary>
    Dim Magnet_points As Point() = {New Point(0, 2 * H),
                                      New Point(S, 2 * H),
                                      New Point(S, 6 * H),
                                      New Point(0, 6 * H),
                                      New Point(0, 2 * H)}

    ''' <summary>
    ''' Baffle cross-section: T = 20 px wide at x = 3S = 120, running 5 px past the cone's top (0)
    ''' and bottom (8H = 240) so it overhangs the rim; draw_baffle only moves it sideways.
    ''' </summary>
    Dim Baffle_points As Point() = {New Point(3 * S, -5),
                                    New Point(3 * S + T, -5),
                                    New Point(3 * S + T, 8 * H + 5),
                                    New Point(3 * S, 8 * H + 5),
                                    New Point(3 * S, -5)}

    ''' <summary>
    ''' Scratch arrays holding the shapes shifted into picture box coordinates. They are sized once
    ''' from the initial arrays, so any array draw_speaker assigns later must keep the same count (9
    ''' cone, 5 dome, 5 magnet) or the copy loops overrun or leave stale points.
    ''' </summary>
    Dim offset_cone_points(Cone_points.Count - 1) As Point
    Dim offset_Dome_points(Dome_points.Count - 1) As Point
    Dim offset_baffle_points(Baffle_points.Count - 1) As Point
    Dim offset_magnet_points(Magnet_points.Count - 1) As Point

    ''' <summary>
    ''' Paths live across paints and are cleared with Reset before being refilled; without the reset
    ''' each paint would append another copy of the figures.
    ''' </summary>
    Dim Speaker_path As New Drawing2D.GraphicsPath
    Dim Baffle_path As New Drawing2D.GraphicsPath
    Dim Magnet_path As New Drawing2D.GraphicsPath

    ''' <summary>
    ''' Sketch origin inside the picture box; every sketch point, field position and label is
    ''' shifted by it.
    ''' </summary>
    Dim offset_point As New Point(offset_from_picturebox_side, offset_from_picturebox_top)
    ''' <summary>
    ''' Field positions in sketch coordinates, before the origin and picture box offsets are added.
    ''' With S=40, H=30 and T=20 the frame field sits at (154,120), just right of the baffle face,
    ''' and the depth field at (44,245), under the cone.
    ''' </summary>
    Dim piston_diameter_textbox_location As New Point(3 * S + T + 14, 4 * H)
    Dim depth_textbox_location As New Point(1.1 * S, 8 * H + 5)
    Dim magnet_thickness_textbox_location As New Point(-5, 2 * H - 22) ' seperation between magnet and faceplate
    ''' <summary>
    ''' Negative X puts the magnet diameter field left of the sketch origin, 50 px from the picture
    ''' box edge once offset_point is added.
    ''' </summary>
    Dim magnet_diameter_textbox_location As New Point(-50, 4 * H)
    ''' <summary>
    ''' Same spot as the frame diameter field; show_textboxes never shows both, since the faceplate
    ''' field is used only for a dome tweeter.
    ''' </summary>
    Dim face_plate_thickness_textbox_location As New Point(3 * S + T + 14, 4 * H)
    ''' <summary>
    ''' Shape code of the selected driver, copied from the model by Determine_driver_style; the
    ''' drawing code treats 0 as a cone and 1 as a dome.
    ''' </summary>
    Dim driver_style As Integer
    ''' <summary>
    ''' Rebuilt on every paint by draw_speaker and drawn only for a dome.
    ''' </summary>
    Dim Mounting_plate As Rectangle
    Dim local_units As String
    ''' <summary>
    ''' Runs once when the form opens. It colors the form and fills the fields from the model, then
    ''' picks the style; that step hides the fields just filled until the first paint shows the
    ''' right ones. The two calculations then put the current displacement and acoustic offset into
    ''' the result boxes.
    ''' </summary>
    Private Sub PCD_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Forms.Color_Chooser.Color_set(Me)
        load_XML()
        Determine_driver_style()
        Calc_driver_volume()
        Calc_AC_offset()
    End Sub

    ''' <summary>
    ''' Copies every driver's dimensions from Main.BCD into its text box in the cabinet length
    ''' units, doubling stored radii so the boxes show diameters. Setting Text fires the TextChanged
    ''' handlers, but those act only on a focused box, so loading writes nothing back. A check box
    ''' whose value changes fires its handler, which stores the flag and offset but skips
    ''' recalculation and repaint without focus.
    ''' </summary>
    Sub load_XML()
        woofer_radiating_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver1.radiating_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        woofer_frame_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver1.frame_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        woofer_depth_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver1.depth, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        woofer_magnet_thickness_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver1.magnet_thickness, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        woofer_magnet_diameter_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver1.magnet_diameter, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        Mid1_radiating_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver2.radiating_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        mid1_frame_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver2.frame_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        mid1_depth_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver2.depth, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        mid1_magnet_thickness_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver2.magnet_thickness, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        mid1_magnet_diameter_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver2.magnet_diameter, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        tweeter_radiating_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.radiating_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        tweeter_frame_diam_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.frame_radius * 2, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        tweeter_depth_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.depth, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        tweeter_magnet_thickness_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.magnet_thickness, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        tweeter_magnet_diameter_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.magnet_diameter, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        ' Only the tweeter has a faceplate field, so only Driver3 is read.
        face_plate_thickness_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        ' Driver names come from the speaker model (Main.BCD.Spkr), while all dimensions come from
        ' the baffle model.
        Driver_label1.Text = Main.BCD.Spkr.driver1.driver_name
        Driver_label2.Text = Main.BCD.Spkr.driver2.driver_name
        Driver_label3.Text = Main.BCD.Spkr.driver3.driver_name
        Flushmount1_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver1.flushmount
        Flushmount2_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver2.flushmount
        Flushmount3_CheckBox.Checked = Main.BCD.Cabinet.Baffle.Driver3.flushmount
        ' Flags other than the four listed leave the label unchanged.
        Select Case Box_and_Baffle_draw.Internal_vol_Units_Flag
            Case "L"
                Volume_units_label.Text = "Volume units: Liters"
            Case "I"
                Volume_units_label.Text = "Volume units: in^3"
            Case "F"
                Volume_units_label.Text = "Volume units: cuft"
            Case "M"
                Volume_units_label.Text = "Volume units: M^3"
        End Select
        Select Case Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag
            Case "M"
                Length_units_label.Text = "Length units: Meters"
            Case "I"
                Length_units_label.Text = "Length units: inches"
            Case "C"
                Length_units_label.Text = "Length units: cm"
        End Select
    End Sub

    Private Sub Driver_PictureBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Driver_PictureBox.Paint
        ' Determine_driver_style (Load, a style change) hides all fields, so no stale boxes show;
        ' hiding them here again would queue another paint after every paint. draw_speaker must
        ' run before show_textboxes because it sets the cone textbox locations that show_textboxes
        ' uses.
        e.Graphics.Clear(Color.White)
        draw_speaker(e)
        ' Drawn after the speaker so the baffle outline lies over the filled shapes.
        draw_baffle(e)
        show_textboxes()
        ' Annotate comes last so the labels sit over the drawing, and it reads
        ' offset_baffle_points, which draw_baffle has just refreshed.
        Annotate(e)
    End Sub

    Sub Determine_driver_style()
        ' A style's fields are shown by the next paint; the other style's stay hidden.
        Hide_textboxes()
        ' A driver_number outside 0 to 2 leaves driver_style at its previous value.
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                driver_style = Main.BCD.Cabinet.Baffle.Driver1.driver_shape
            Case 1
                driver_style = Main.BCD.Cabinet.Baffle.Driver2.driver_shape
            Case 2
                driver_style = Main.BCD.Cabinet.Baffle.Driver3.driver_shape
        End Select
    End Sub

    ''' <summary>
    ''' Places the baffle against the speaker's front, with S=40 and T=20. A surface-mounted cone
    ''' keeps H_cnt at 100, putting the baffle at x 220 to 240 with its rear face on the cone rim at
    ''' 220. A flush cone moves it T left, to 200 to 220, so the rim is level with the front face. A
    ''' dome moves it S left, to 180 to 200, behind the mounting plate at 200 to 220; flush puts it
    ''' at 200 to 220, level with the plate.
    ''' </summary>
    Sub draw_baffle(ByVal e)
        H_cnt = offset_from_picturebox_side
        V_cnt = offset_from_picturebox_top

        ' The three driver branches differ only in which driver's flushmount flag they read; a
        ' driver_number outside 0 to 2 leaves H_cnt at 100.
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                Select Case driver_style
                    Case 0
                        If Main.BCD.Cabinet.Baffle.Driver1.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side
                        End If
                    Case 1
                        If Main.BCD.Cabinet.Baffle.Driver1.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side - S
                        End If
                End Select
            Case 1
                Select Case driver_style
                    Case 0
                        If Main.BCD.Cabinet.Baffle.Driver2.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side
                        End If
                    Case 1
                        If Main.BCD.Cabinet.Baffle.Driver2.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side - S
                        End If
                End Select
            Case 2
                Select Case driver_style
                    Case 0
                        If Main.BCD.Cabinet.Baffle.Driver3.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side
                        End If
                    Case 1
                        If Main.BCD.Cabinet.Baffle.Driver3.flushmount Then
                            H_cnt = offset_from_picturebox_side - T
                        Else
                            H_cnt = offset_from_picturebox_side - S
                        End If
                End Select
        End Select

        ' Reset is needed because the path persists between paints.
        Baffle_path.Reset()
        For c = 0 To Baffle_points.Count - 1
            offset_baffle_points(c).X = Baffle_points(c).X + H_cnt
            offset_baffle_points(c).Y = Baffle_points(c).Y + V_cnt
        Next
        Baffle_path.AddLines(offset_baffle_points)
        e.Graphics.DrawPath(baffle_pen, Baffle_path)
    End Sub

    ''' <summary>
    ''' Builds and paints the speaker at H_cnt=100, V_cnt=40: the cone as one polyline, the dome as
    ''' a smoothed curve, each with a gray magnet block, plus the dome's mounting plate. It also
    ''' resets the field locations for a cone and shows the selected driver's name label near the
    ''' picture box's top-left corner.
    ''' </summary>
    Sub draw_speaker(ByVal e)
        H_cnt = offset_from_picturebox_side
        V_cnt = offset_from_picturebox_top

        Select Case driver_style
            Case 0 'cone
                ' Rebuilt each paint with the same nine points as the field initializer, keeping
                ' the count offset_cone_points was sized for.
                Cone_points = {New Point(0, 2 * H), _
                                        New Point(S, 2 * H), _
                                        New Point(3 * S, 0), _
                                        New Point(3 * S, 8 * H), _
                                        New Point(S, 6 * H), _
                                        New Point(0, 6 * H), _
                                        New Point(0, 2 * H), _
                                        New Point(S, 2 * H), _
                                        New Point(S, 6 * H)}
                ' Shift into picture box coordinates by the sketch origin; e.g. the rim point
                ' (120,0) becomes (220,40).
                For c = 0 To Cone_points.Count - 1
                    offset_cone_points(c).X = Cone_points(c).X + H_cnt
                    offset_cone_points(c).Y = Cone_points(c).Y + V_cnt
                Next
                Speaker_path.Reset()
                Speaker_path.AddLines(offset_cone_points)
                ' Only the cone branch resets the field locations; the dome leaves them as they
                ' were, which hold the same values from the initializers.
                piston_diameter_textbox_location = New Point(3 * S + T + 14, 4 * H)
                depth_textbox_location = New Point(1.1 * S, 8 * H + 5)
                magnet_thickness_textbox_location = New Point(-5, 2 * H - 22) ' seperation between magnet and faceplate
                magnet_diameter_textbox_location = New Point(-50, 4 * H)
            Case 1 'dome
                ' Dome profile traced with S=40 and H=30: (100,90), (120,99), (128,120),
                ' (120,141), (100,150), a bulge 28 px forward of the magnet face at x=100.
                ' AddCurve below draws a smooth cardinal spline through these points instead of
                ' straight segments.
                Dome_points = {New Point(2.5 * S, 3 * H), _
                                   New Point(3 * S, 3.3 * H), _
                                   New Point(3.2 * S, 4 * H), _
                                   New Point(3 * S, 4.7 * H), _
                                   New Point(2.5 * S, 5 * H)}
                For c = 0 To Dome_points.Count - 1
                    offset_Dome_points(c).X = Dome_points(c).X + H_cnt
                    offset_Dome_points(c).Y = Dome_points(c).Y + V_cnt
                Next
                Speaker_path.Reset()
                Speaker_path.AddCurve(offset_Dome_points)
        End Select

        Select Case driver_style
            Case 0
                ' The cone's magnet matches its initializer. The dome's is a larger block from
                ' (0,45) to (100,195), reaching forward to the dome's base at x=100.
                Magnet_points = {New Point(0, 2 * H), _
                                 New Point(S, 2 * H), _
                                 New Point(S, 6 * H), _
                                 New Point(0, 6 * H), _
                                 New Point(0, 2 * H)}
            Case 1
                Magnet_points = {New Point(0, 1.5 * H), _
                                New Point(2.5 * S, 1.5 * H), _
                                New Point(2.5 * S, 6.5 * H), _
                                New Point(0, 6.5 * H), _
                                New Point(0, 1.5 * H)}
        End Select

        ' The magnet path is only filled, never stroked, so it has no outline.
        Magnet_path.Reset()
        For c = 0 To Magnet_points.Count - 1
            offset_magnet_points(c).X = Magnet_points(c).X + H_cnt
            offset_magnet_points(c).Y = Magnet_points(c).Y + V_cnt
        Next
        ' The speaker outline is stroked before its fill, and the magnet is filled gray
        ' afterwards, so the magnet part of the cone path shows as a solid block.
        e.Graphics.drawPath(speaker_pen, Speaker_path)
        e.Graphics.fillPath(Brushes.AliceBlue, Speaker_path)
        Magnet_path.AddLines(offset_magnet_points)
        e.Graphics.fillPath(Brushes.Gray, Magnet_path)
        ' For the dome this is (200,70) with width T=20 and height 4.5S=180 in picture box
        ' coordinates. It starts at the dome's base (2.5S from the origin) and H below the top
        ' offset.
        Mounting_plate = New Rectangle(H_cnt + 2.5 * S, V_cnt + H, T, 4.5 * S)
        Select Case driver_style
            Case 0 ' cone
            Case 1 ' dome
                e.Graphics.DrawRectangle(Pens.Black, Mounting_plate)
        End Select
        ' Only the selected driver's name label is shown; Hide_textboxes hid all three when the
        ' style was set.
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                Driver_label1.Left = Driver_PictureBox.Location.X + 10
                Driver_label1.Top = Driver_PictureBox.Location.Y + 10
                Driver_label1.Show()
            Case 1
                Driver_label2.Left = Driver_PictureBox.Location.X + 10
                Driver_label2.Top = Driver_PictureBox.Location.Y + 10
                Driver_label2.Show()
            Case 2
                Driver_label3.Left = Driver_PictureBox.Location.X + 10
                Driver_label3.Top = Driver_PictureBox.Location.Y + 10
                Driver_label3.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Names the dimension fields of the sketch. Each label sits 15 px above the field that
    ''' show_textboxes places, in picture box coordinates (sketch position plus the drawing
    ''' origin), and the baffle is named below its lower end.
    ''' </summary>
    Sub Annotate(ByVal e As PaintEventArgs)
        Dim above As New Point(0, -15)
        If driver_style = 0 Then
            ' Each label uses the same sketch location plus offset_point as its field, without the
            ' picture box Location, because it is drawn inside the box rather than placed on the
            ' form.
            e.Graphics.DrawString("Frame dia.", LabelFont, LabelBrush, piston_diameter_textbox_location + offset_point + above)
            ' The depth and magnet thickness labels sit left of their fields (45 and 85 px) and 2
            ' px lower, so they read beside the field rather than above it.
            e.Graphics.DrawString("Depth", LabelFont, LabelBrush, depth_textbox_location + offset_point + New Point(-45, 2))
            e.Graphics.DrawString("Magnet thick.", LabelFont, LabelBrush, magnet_thickness_textbox_location + offset_point + New Point(-85, 2))
        Else
            If Box_and_Baffle_draw.driver_number = 2 Then
                e.Graphics.DrawString("Faceplate", LabelFont, LabelBrush, face_plate_thickness_textbox_location + offset_point + above)
                ' The (6,-20) shift matches the one show_textboxes gives the dome tweeter's magnet
                ' thickness field, keeping the label beside it.
                e.Graphics.DrawString("Magnet thick.", LabelFont, LabelBrush, magnet_thickness_textbox_location + New Point(6, -20) + offset_point + New Point(-85, 2))
            Else
                e.Graphics.DrawString("Magnet thick.", LabelFont, LabelBrush, magnet_thickness_textbox_location + offset_point + New Point(-85, 2))
            End If
        End If
        e.Graphics.DrawString("Magnet dia.", LabelFont, LabelBrush, magnet_diameter_textbox_location + offset_point + above)
        ' offset_baffle_points(2) is the baffle's lower front corner, e.g. (240,285) for a
        ' surface-mounted cone, so the label starts 20 px left of it just below the bar.
        e.Graphics.DrawString("Baffle", LabelFont, LabelBrush, offset_baffle_points(2) + New Point(-20, 2))
    End Sub

    ''' <summary>
    ''' Hides every driver's fields, names and check boxes, not just the current driver's, so
    ''' switching driver or style never leaves another driver's fields on screen.
    ''' </summary>
    Sub Hide_textboxes()
        woofer_radiating_diam_textbox.Hide()
        woofer_frame_diam_textbox.Hide()
        woofer_depth_textbox.Hide()
        woofer_magnet_thickness_textbox.Hide()
        woofer_magnet_diameter_textbox.Hide()
        Mid1_radiating_diam_textbox.Hide()
        mid1_frame_diam_textbox.Hide()
        mid1_depth_textbox.Hide()
        mid1_magnet_thickness_textbox.Hide()
        mid1_magnet_diameter_textbox.Hide()
        tweeter_radiating_diam_textbox.Hide()
        tweeter_frame_diam_textbox.Hide()
        tweeter_depth_textbox.Hide()
        tweeter_magnet_thickness_textbox.Hide()
        tweeter_magnet_diameter_textbox.Hide()
        face_plate_thickness_textbox.Hide()
        Driver_label1.Hide()
        Driver_label2.Hide()
        Driver_label3.Hide()
        Flushmount1_CheckBox.Hide()
        Flushmount2_CheckBox.Hide()
        Flushmount3_CheckBox.Hide()
    End Sub

    ''' <summary>
    ''' Places the selected driver's fields over the sketch and shows them. Each position adds the
    ''' sketch location, offset_point and the picture box's own Location, so a box lands over the
    ''' drawing when it shares the picture box's parent. A cone shows frame diameter and depth; a
    ''' dome shows neither, and a dome tweeter shows the faceplate field in the frame field's place.
    ''' </summary>
    Sub show_textboxes()
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                If driver_style = 0 Then
                    woofer_frame_diam_textbox.Location = piston_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                    woofer_frame_diam_textbox.Show()
                    woofer_depth_textbox.Location = depth_textbox_location + offset_point + Driver_PictureBox.Location
                    woofer_depth_textbox.Show()
                End If
                woofer_magnet_thickness_textbox.Location = magnet_thickness_textbox_location + offset_point + Driver_PictureBox.Location
                woofer_magnet_thickness_textbox.Show()
                woofer_magnet_diameter_textbox.Location = magnet_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                woofer_magnet_diameter_textbox.Show()
                Flushmount1_CheckBox.Show()
            Case 1
                If driver_style = 0 Then
                    mid1_frame_diam_textbox.Location = piston_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                    mid1_frame_diam_textbox.Show()
                    mid1_depth_textbox.Location = depth_textbox_location + offset_point + Driver_PictureBox.Location
                    mid1_depth_textbox.Show()
                End If
                mid1_magnet_thickness_textbox.Location = magnet_thickness_textbox_location + offset_point + Driver_PictureBox.Location
                mid1_magnet_thickness_textbox.Show()
                mid1_magnet_diameter_textbox.Location = magnet_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                mid1_magnet_diameter_textbox.Show()
                Flushmount2_CheckBox.Show()
            Case 2
                If driver_style = 0 Then
                    tweeter_frame_diam_textbox.Location = piston_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                    tweeter_frame_diam_textbox.Show()
                    tweeter_depth_textbox.Location = depth_textbox_location + offset_point + Driver_PictureBox.Location
                    tweeter_depth_textbox.Show()
                Else
                    face_plate_thickness_textbox.Location = face_plate_thickness_textbox_location + offset_point + Driver_PictureBox.Location
                    face_plate_thickness_textbox.Show()
                End If
                If driver_style = 0 Then
                    tweeter_magnet_thickness_textbox.Location = magnet_thickness_textbox_location + offset_point + Driver_PictureBox.Location
                Else
                    ' A dome tweeter's magnet thickness field moves 6 px right and 20 px up, from
                    ' (95,78) to (101,58) in the picture box.
                    tweeter_magnet_thickness_textbox.Location = magnet_thickness_textbox_location + New Point(6, -20) + offset_point + Driver_PictureBox.Location
                End If
                tweeter_magnet_thickness_textbox.Show()
                tweeter_magnet_diameter_textbox.Location = magnet_diameter_textbox_location + offset_point + Driver_PictureBox.Location
                tweeter_magnet_diameter_textbox.Show()
                Flushmount3_CheckBox.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Stores the woofer's flush-mount state and its offset. A cone gets 0 when flush and minus the
    ''' wall thickness when not; a dome gets minus its faceplate thickness when flush and 0 when
    ''' not. The model changes even when the Checked value is set in code; recalculation and repaint
    ''' run only when the user toggled the box, which then has focus.
    ''' </summary>
    Sub Flushmount1_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Flushmount1_CheckBox.CheckedChanged
        Select Case driver_style
            Case 0
                If Flushmount1_CheckBox.Checked Then
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount = True
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = 0
                Else
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount = False
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = -Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness
                End If
            Case 1
                If Flushmount1_CheckBox.Checked Then
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount = True
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = -Main.BCD.Cabinet.Baffle.Driver1.faceplate_thickness
                Else
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount = False
                    Main.BCD.Cabinet.Baffle.Driver1.flushmount_offset = 0
                End If
        End Select
        If Flushmount1_CheckBox.Focused Then
            Calc_driver_volume()
            Calc_AC_offset()
            ' Refresh repaints at once, so the baffle moves to match the new mounting state.
            Driver_PictureBox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Midrange version, which applies one rule whatever the style: 0 when flush, minus the wall
    ''' thickness of driver2's enclosure when not.
    ''' </summary>
    Sub Flushmount2_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Flushmount2_CheckBox.CheckedChanged
        If Flushmount2_CheckBox.Checked Then
            Main.BCD.Cabinet.Baffle.Driver2.flushmount = True
            Main.BCD.Cabinet.Baffle.Driver2.flushmount_offset = 0
        Else
            Main.BCD.Cabinet.Baffle.Driver2.flushmount = False
            Main.BCD.Cabinet.Baffle.Driver2.flushmount_offset = -Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness
        End If
        If Flushmount2_CheckBox.Focused Then
            Calc_driver_volume()
            Calc_AC_offset()
            Driver_PictureBox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Tweeter version: 0 when flush and minus the faceplate thickness when not, the same rule the
    ''' faceplate TextChanged handler reapplies after a faceplate edit.
    ''' </summary>
    Sub Flushmount3_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Flushmount3_CheckBox.CheckedChanged
        If Flushmount3_CheckBox.Checked Then
            Main.BCD.Cabinet.Baffle.Driver3.flushmount = True
            Main.BCD.Cabinet.Baffle.Driver3.flushmount_offset = 0
        Else
            Main.BCD.Cabinet.Baffle.Driver3.flushmount = False
            Main.BCD.Cabinet.Baffle.Driver3.flushmount_offset = -Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness
        End If
        If Flushmount3_CheckBox.Focused Then
            Calc_driver_volume()
            Calc_AC_offset()
            Driver_PictureBox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the typed dimension fields. It parses the box with Val, converts from the
    ''' display units to the inches the model stores and writes the property named by leaf on the
    ''' given driver branch. The untyped parameters are bound at run time. Val reads the leading
    ''' number and gives 0 for empty or non-numeric text, so clearing a box stores 0.
    ''' </summary>
    Sub DD_Textbox_Changed(ByVal textbox, ByVal object_model_branch, ByVal leaf, ByVal units_flag)
        If textbox.Focused Then
            Select Case leaf
                Case "Frame_Diameter"
                    ' The field shows a diameter but the model keeps a radius; e.g. 10 typed in
                    ' inch units stores a frame_radius of 5.
                    object_model_branch.frame_radius = Convert_to_inches(Val(textbox.Text) / 2, units_flag)
                Case "Depth"
                    object_model_branch.depth = Convert_to_inches(Val(textbox.Text), units_flag)
                Case "magnet_thickness"
                    object_model_branch.magnet_thickness = Convert_to_inches(Val(textbox.Text), units_flag)
                Case "magnet_diameter"
                    object_model_branch.magnet_diameter = Convert_to_inches(Val(textbox.Text), units_flag)
            End Select
            ' Both calculations read the new value back from Main.BCD, so they must follow the
            ' assignment.
            Calc_driver_volume()
            Calc_AC_offset()
        End If
    End Sub

    ''' <summary>
    ''' Mouse-wheel stepping for the same fields. The stored inch value is converted to display
    ''' units, stepped to the next entry of that unit's table, converted back and written to the
    ''' box. Flags other than I, M and C leave the model unchanged but still rewrite the box. No
    ''' recalculation happens here; the rewrite fires TextChanged, and DD_Textbox_Changed
    ''' recalculates if the box has focus.
    ''' </summary>
    Sub DD_Mousewheel_Changed(ByVal textbox, ByVal object_model_branch, ByVal leaf, ByVal units_flag, ByVal e)
        Select Case leaf
            Case "Frame_Diameter"
                Select Case units_flag
                    Case "I"
                        object_model_branch.frame_radius = Convert_to_inches(Get_next_value(e.Delta, "D", Len_to_units_double(object_model_branch.frame_radius, units_flag)), units_flag)
                    Case "M"
                        object_model_branch.frame_radius = Convert_to_inches(Get_next_value(e.Delta, "DM", Len_to_units_double(object_model_branch.frame_radius, units_flag)), units_flag)
                    Case "C"
                        object_model_branch.frame_radius = Convert_to_inches(Get_next_value(e.Delta, "DC", Len_to_units_double(object_model_branch.frame_radius, units_flag)), units_flag)
                End Select
                textbox.Text = Len_to_units(object_model_branch.frame_radius * 2, units_flag)
            Case "Depth"
                Select Case units_flag
                    Case "I"
                        ' Example in inches: a depth of 3.2 steps up to 3.5 or down to 3; in cm, a
                        ' depth shown as 7.6 steps to 8 or 7.
                        object_model_branch.depth = Convert_to_inches(Get_next_value(e.Delta, "D", Len_to_units_double(object_model_branch.depth, units_flag)), units_flag)
                    Case "M"
                        object_model_branch.depth = Convert_to_inches(Get_next_value(e.Delta, "DM", Len_to_units_double(object_model_branch.depth, units_flag)), units_flag)
                    Case "C"
                        object_model_branch.depth = Convert_to_inches(Get_next_value(e.Delta, "DC", Len_to_units_double(object_model_branch.depth, units_flag)), units_flag)
                End Select
                textbox.Text = Len_to_units(object_model_branch.depth, units_flag)
            Case "magnet_thickness"
                Select Case units_flag
                    Case "I"
                        object_model_branch.magnet_thickness = Convert_to_inches(Get_next_value(e.Delta, "D", Len_to_units_double(object_model_branch.magnet_thickness, units_flag)), units_flag)
                    Case "M"
                        object_model_branch.magnet_thickness = Convert_to_inches(Get_next_value(e.Delta, "DM", Len_to_units_double(object_model_branch.magnet_thickness, units_flag)), units_flag)
                    Case "C"
                        object_model_branch.magnet_thickness = Convert_to_inches(Get_next_value(e.Delta, "DC", Len_to_units_double(object_model_branch.magnet_thickness, units_flag)), units_flag)
                End Select
                textbox.Text = Len_to_units(object_model_branch.magnet_thickness, units_flag)
            Case "magnet_diameter"
                Select Case units_flag
                    Case "I"
                        object_model_branch.magnet_diameter = Convert_to_inches(Get_next_value(e.Delta, "D", Len_to_units_double(object_model_branch.magnet_diameter, units_flag)), units_flag)
                    Case "M"
                        object_model_branch.magnet_diameter = Convert_to_inches(Get_next_value(e.Delta, "DM", Len_to_units_double(object_model_branch.magnet_diameter, units_flag)), units_flag)
                    Case "C"
                        object_model_branch.magnet_diameter = Convert_to_inches(Get_next_value(e.Delta, "DC", Len_to_units_double(object_model_branch.magnet_diameter, units_flag)), units_flag)
                End Select
                textbox.Text = Len_to_units(object_model_branch.magnet_diameter, units_flag)
        End Select
    End Sub

    ''' <summary>
    ''' Each field wires both its events to the shared routines, naming its driver branch and
    ''' property: woofer fields use Driver1, midrange fields Driver2 and tweeter fields Driver3.
    ''' </summary>
    Private Sub woofer_frame_diam_textbox_TextChanged(sender As Object, e As EventArgs) Handles woofer_frame_diam_textbox.TextChanged
        DD_Textbox_Changed(woofer_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver1, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub woofer_frame_diam_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles woofer_frame_diam_textbox.MouseWheel
        DD_Mousewheel_Changed(woofer_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver1, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub mid1_frame_diam_textbox_TextChanged(sender As Object, e As EventArgs) Handles mid1_frame_diam_textbox.TextChanged
        DD_Textbox_Changed(mid1_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver2, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub mid1_frame_diam_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mid1_frame_diam_textbox.MouseWheel
        DD_Mousewheel_Changed(mid1_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver2, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub tweeter_frame_diam_textbox_TextChanged(sender As Object, e As EventArgs) Handles tweeter_frame_diam_textbox.TextChanged
        DD_Textbox_Changed(tweeter_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver3, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub tweeter_frame_diam_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tweeter_frame_diam_textbox.MouseWheel
        DD_Mousewheel_Changed(tweeter_frame_diam_textbox, Main.BCD.Cabinet.Baffle.Driver3, "Frame_Diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub woofer_depth_textbox_TextChanged(sender As Object, e As EventArgs) Handles woofer_depth_textbox.TextChanged
        DD_Textbox_Changed(woofer_depth_textbox, Main.BCD.Cabinet.Baffle.Driver1, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub woofer_depth_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles woofer_depth_textbox.MouseWheel
        DD_Mousewheel_Changed(woofer_depth_textbox, Main.BCD.Cabinet.Baffle.Driver1, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub mid1_depth_textbox_TextChanged(sender As Object, e As EventArgs) Handles mid1_depth_textbox.TextChanged
        DD_Textbox_Changed(mid1_depth_textbox, Main.BCD.Cabinet.Baffle.Driver2, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub mid1_depth_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mid1_depth_textbox.MouseWheel
        DD_Mousewheel_Changed(mid1_depth_textbox, Main.BCD.Cabinet.Baffle.Driver2, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub tweeter_depth_textbox_TextChanged(sender As Object, e As EventArgs) Handles tweeter_depth_textbox.TextChanged
        DD_Textbox_Changed(tweeter_depth_textbox, Main.BCD.Cabinet.Baffle.Driver3, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub tweeter_depth_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tweeter_depth_textbox.MouseWheel
        DD_Mousewheel_Changed(tweeter_depth_textbox, Main.BCD.Cabinet.Baffle.Driver3, "Depth", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub woofer_magnet_thickness_textbox_TextChanged(sender As Object, e As EventArgs) Handles woofer_magnet_thickness_textbox.TextChanged
        DD_Textbox_Changed(woofer_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver1, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub woofer_magnet_thickness_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles woofer_magnet_thickness_textbox.MouseWheel
        DD_Mousewheel_Changed(woofer_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver1, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub mid1_magnet_thickness_textbox_TextChanged(sender As Object, e As EventArgs) Handles mid1_magnet_thickness_textbox.TextChanged
        DD_Textbox_Changed(mid1_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver2, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub mid1_magnet_thickness_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mid1_magnet_thickness_textbox.MouseWheel
        DD_Mousewheel_Changed(mid1_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver2, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub tweeter_magnet_thickness_textbox_TextChanged(sender As Object, e As EventArgs) Handles tweeter_magnet_thickness_textbox.TextChanged
        DD_Textbox_Changed(tweeter_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver3, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub tweeter_magnet_thickness_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tweeter_magnet_thickness_textbox.MouseWheel
        DD_Mousewheel_Changed(tweeter_magnet_thickness_textbox, Main.BCD.Cabinet.Baffle.Driver3, "magnet_thickness", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub woofer_magnet_diameter_textbox_TextChanged(sender As Object, e As EventArgs) Handles woofer_magnet_diameter_textbox.TextChanged
        DD_Textbox_Changed(woofer_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver1, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub woofer_magnet_diameter_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles woofer_magnet_diameter_textbox.MouseWheel
        DD_Mousewheel_Changed(woofer_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver1, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub mid1_magnet_diameter_textbox_TextChanged(sender As Object, e As EventArgs) Handles mid1_magnet_diameter_textbox.TextChanged
        DD_Textbox_Changed(mid1_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver2, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub mid1_magnet_diameter_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles mid1_magnet_diameter_textbox.MouseWheel
        DD_Mousewheel_Changed(mid1_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver2, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    Private Sub tweeter_magnet_diameter_textbox_TextChanged(sender As Object, e As EventArgs) Handles tweeter_magnet_diameter_textbox.TextChanged
        DD_Textbox_Changed(tweeter_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver3, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
    End Sub
    Private Sub tweeter_magnet_diameter_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tweeter_magnet_diameter_textbox.MouseWheel
        DD_Mousewheel_Changed(tweeter_magnet_diameter_textbox, Main.BCD.Cabinet.Baffle.Driver3, "magnet_diameter", Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag, e)
    End Sub
    ''' <summary>
    ''' Faceplate edits bypass DD_Textbox_Changed because they must also refresh the tweeter's
    ''' flushmount_offset, which Calc_AC_offset reads as the tweeter's acoustic center.
    ''' </summary>
    Private Sub face_plate_thickness_textbox_TextChanged(sender As Object, e As EventArgs) Handles face_plate_thickness_textbox.TextChanged
        If face_plate_thickness_textbox.Focused Then
            Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness = Convert_to_inches(Val(face_plate_thickness_textbox.Text), Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
            If Main.BCD.Cabinet.Baffle.Driver3.flushmount Then
                Main.BCD.Cabinet.Baffle.Driver3.flushmount_offset = 0
            Else
                Main.BCD.Cabinet.Baffle.Driver3.flushmount_offset = -Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness
            End If
            Calc_driver_volume()
            Calc_AC_offset()
        End If
    End Sub
    ''' <summary>
    ''' Steps the stored value through Faceplate_values and shows the result in display units. The
    ''' Text write fires the handler above, which re-parses the text and recalculates if the box has
    ''' focus.
    ''' </summary>
    Private Sub face_plate_thickness_textbox_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles face_plate_thickness_textbox.MouseWheel
        local_units = Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag
        Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness = Get_next_value(e.Delta, "F", Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness)
        face_plate_thickness_textbox.Text = Len_to_units(Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness, local_units)
    End Sub

    ''' <summary>
    ''' Returns the table entry next to current_value in the wheel's direction. For a positive delta
    ''' it is the first entry greater than current_value, or the last entry if none is greater. For
    ''' zero or negative it is the last entry smaller than current_value, or 0 if none is smaller.
    ''' An unknown component_type gives 0. Example with inch diameters: 1.1 goes up to 1.25 and down
    ''' to 1; 9 up stays 9; 0.1 down gives 0.
    ''' </summary>
    Function Get_next_value(ByVal mouse_direction, ByVal component_type, ByVal current_value)
        Select Case component_type
            Case "T"  'thickness
                Get_next_value = Thickness_values(0)
                If mouse_direction > 0 Then 'scroll up
                    For c = 0 To Thickness_values.Length - 1
                        ' The Or c = last test clamps at the top: any value at or above the
                        ' largest entry returns that entry.
                        If Thickness_values(c) > current_value Or c = Thickness_values.Length - 1 Then
                            Get_next_value = Thickness_values(c)
                            Exit For
                        End If
                    Next
                Else
                    For c = 0 To Thickness_values.Length - 1
                        If current_value > Thickness_values(c) Then
                            Get_next_value = Thickness_values(c)
                        Else
                            Exit For
                        End If
                    Next
                End If
            Case "D"  'diameter
                Get_next_value = Diameter_values(0)
                If mouse_direction > 0 Then
                    For c = 0 To Diameter_values.Length - 1
                        If Diameter_values(c) > current_value Or c = Diameter_values.Length - 1 Then
                            Get_next_value = Diameter_values(c)
                            Exit For
                        End If
                    Next
                Else
                    ' A zero value returns 0 at once; the scan would give the same result.
                    If current_value = 0 Then
                        Get_next_value = 0
                    Else
                        For c = 0 To Diameter_values.Length - 1
                            If current_value > Diameter_values(c) Then
                                Get_next_value = Diameter_values(c)
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            Case "DM"  'diameter in meters
                ' Rounding to 5 places removes the small error left by converting inches back to
                ' meters. Without it, a value a hair above 0.0125 would step down to 0.0125 itself
                ' and appear not to move.
                current_value = Math.Round(current_value, 5)
                Get_next_value = Diameter_values_meters(0)
                If mouse_direction > 0 Then
                    For c = 0 To Diameter_values_meters.Length - 1
                        If Diameter_values_meters(c) > current_value Or c = Diameter_values_meters.Length - 1 Then
                            Get_next_value = Diameter_values_meters(c)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        Get_next_value = 0
                    Else
                        For c = 0 To Diameter_values_meters.Length - 1
                            If current_value > Diameter_values_meters(c) Then
                                Get_next_value = Diameter_values_meters(c)
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            Case "DC"  'diameter in cm
                ' Centimeter values are rounded to 3 places for the same reason.
                current_value = Math.Round(current_value, 3)
                Get_next_value = Diameter_values_cm(0)
                If mouse_direction > 0 Then
                    For c = 0 To Diameter_values_cm.Length - 1
                        If Diameter_values_cm(c) > current_value Or c = Diameter_values_cm.Length - 1 Then
                            Get_next_value = Diameter_values_cm(c)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        Get_next_value = 0
                    Else
                        For c = 0 To Diameter_values_cm.Length - 1
                            ' The 1.0001 factor treats a value within 0.01% above an entry as
                            ' equal to it; e.g. from 2.5 the test 2.5 > 2.50025 fails, so the step
                            ' down yields 2.0.
                            If current_value > Diameter_values_cm(c) * 1.0001 Then
                                Get_next_value = Diameter_values_cm(c)
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            Case "F"  'faceplate thickness
                Get_next_value = Faceplate_values(0)
                If mouse_direction > 0 Then
                    For c = 0 To Faceplate_values.Length - 1
                        If Faceplate_values(c) > current_value Or c = Faceplate_values.Length - 1 Then
                            Get_next_value = Faceplate_values(c)
                            Exit For
                        End If
                    Next
                Else
                    If current_value = 0 Then
                        Get_next_value = 0
                    Else
                        For c = 0 To Faceplate_values.Length - 1
                            If current_value > Faceplate_values(c) Then
                                Get_next_value = Faceplate_values(c)
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            Case Else
                Get_next_value = 0
        End Select
    End Function

    ''' <summary>
    ''' Estimates the room the selected driver takes up inside the cabinet and stores it in liters.
    ''' A woofer or midrange adds a magnet cylinder, π·(d/2)²·thickness, to a frame term
    ''' π·(frame_radius−1)²·0.8·L/3. L is depth minus magnet thickness, less the wall thickness when
    ''' flush-mounted. Example: a magnet 4 in across and 1 in thick gives 12.57 in³; frame radius 5
    ''' and depth 4 give 16·π·0.8·3/3 = 40.21 in³; the 52.78 in³ total becomes 0.8649 L.
    ''' </summary>
    Sub Calc_driver_volume()
        Dim magnet_vol, portion_of_magnet_thats_in_frame, frame_vol, displacement As Double
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                magnet_vol = ((Main.BCD.Cabinet.Baffle.Driver1.magnet_diameter / 2) ^ 2) * Math.PI * Main.BCD.Cabinet.Baffle.Driver1.magnet_thickness
                If Main.BCD.Cabinet.Baffle.Driver1.flushmount Then
                    portion_of_magnet_thats_in_frame = Main.BCD.Cabinet.Baffle.Driver1.depth - Main.BCD.Cabinet.Baffle.Driver1.magnet_thickness - Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Wall_thickness
                Else
                    portion_of_magnet_thats_in_frame = Main.BCD.Cabinet.Baffle.Driver1.depth - Main.BCD.Cabinet.Baffle.Driver1.magnet_thickness
                End If
                frame_vol = ((Main.BCD.Cabinet.Baffle.Driver1.frame_radius - 1) ^ 2) * Math.PI * 0.8 * portion_of_magnet_thats_in_frame / 3
                Box_and_Baffle_draw.woofer_displacement = magnet_vol + frame_vol
                ' Cubic inches to cubic feet by dividing by 1728, then to liters by dividing by
                ' 0.035315 cubic feet per liter.
                Main.BCD.Spkr.driver1.Driver_Volume = Box_and_Baffle_draw.woofer_displacement / 12 / 12 / 12 / 0.035315
                Total_Volume_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver1.Driver_Volume, Box_and_Baffle_draw.Internal_vol_Units_Flag)
            Case 1
                magnet_vol = ((Main.BCD.Cabinet.Baffle.Driver2.magnet_diameter / 2) ^ 2) * Math.PI * Main.BCD.Cabinet.Baffle.Driver2.magnet_thickness
                If Main.BCD.Cabinet.Baffle.Driver2.flushmount Then
                    portion_of_magnet_thats_in_frame = Main.BCD.Cabinet.Baffle.Driver2.depth - Main.BCD.Cabinet.Baffle.Driver2.magnet_thickness - Main.BCD.Spkr.driver2.Enclosure.Misc_dimensions.Wall_thickness
                Else
                    portion_of_magnet_thats_in_frame = Main.BCD.Cabinet.Baffle.Driver2.depth - Main.BCD.Cabinet.Baffle.Driver2.magnet_thickness
                End If
                frame_vol = ((Main.BCD.Cabinet.Baffle.Driver2.frame_radius - 1) ^ 2) * Math.PI * 0.8 * portion_of_magnet_thats_in_frame / 3
                Box_and_Baffle_draw.mid1_displacement = magnet_vol + frame_vol
                Main.BCD.Spkr.driver2.Driver_Volume = Box_and_Baffle_draw.mid1_displacement / 12 / 12 / 12 / 0.035315
                Total_Volume_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver2.Driver_Volume, Box_and_Baffle_draw.Internal_vol_Units_Flag)
            Case 2
                ' The tweeter is a cylinder of the magnet's diameter. Its length is the faceplate
                ' (only when flush) plus magnet thickness, minus baffle thickness. Example:
                ' faceplate 0.2, magnet 1.0 and baffle 0.75 give 0.45 in, and a 3 in magnet gives
                ' 0.45·2.25·π = 3.18 in³, or 0.0521 L. Nothing clamps the length, so a baffle
                ' thicker than the other two gives a negative volume.
                If Main.BCD.Cabinet.Baffle.Driver3.flushmount Then
                    displacement = Main.BCD.Cabinet.Baffle.Driver3.faceplate_thickness
                Else
                    displacement = 0
                End If
                displacement += Main.BCD.Cabinet.Baffle.Driver3.magnet_thickness - Main.BCD.Spkr.driver1.Enclosure.Misc_dimensions.Baffle_thickness
                Box_and_Baffle_draw.tweeter_displacement = (displacement) * (Main.BCD.Cabinet.Baffle.Driver3.magnet_diameter ^ 2 / 4) * Math.PI
                ' The tweeter result is written as its enclosure's Net_volume and then copied to
                ' Driver_Volume.
                Main.BCD.Spkr.driver3.Enclosure.Misc_dimensions.Net_volume = Box_and_Baffle_draw.tweeter_displacement / 12 / 12 / 12 / 0.035315
                Main.BCD.Spkr.driver3.Driver_Volume = Main.BCD.Spkr.driver3.Enclosure.Misc_dimensions.Net_volume
                Total_Volume_TextBox.Text = Liters_to_units(Main.BCD.Spkr.driver3.Driver_Volume, Box_and_Baffle_draw.Internal_vol_Units_Flag)
        End Select
        ' Lets the other window update its volume display; it runs even when driver_number matched
        ' no case and nothing was computed.
        Box_and_Baffle_draw.Update_driver_vol.Invoke()
    End Sub

    ''' <summary>
    ''' Sets how far the selected driver's acoustic center sits from the baffle plane and shows it.
    ''' A cone woofer or any midrange gets magnet thickness minus depth, e.g. depth 4 and magnet 1
    ''' give −3; a dome woofer gets 0. The tweeter takes its flushmount_offset, set by the check box
    ''' and faceplate handlers. It finishes by pushing the change onward.
    ''' </summary>
    Sub Calc_AC_offset()
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                Select Case driver_style
                    Case 0
                        Main.BCD.Spkr.driver1.acoustic_center = -Main.BCD.Cabinet.Baffle.Driver1.depth + Main.BCD.Cabinet.Baffle.Driver1.magnet_thickness
                    Case 1
                        Main.BCD.Spkr.driver1.acoustic_center = 0
                End Select
                Acoustic_Offset_TextBox.Text = Len_to_units(Main.BCD.Spkr.driver1.acoustic_center, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
            Case 1
                Main.BCD.Spkr.driver2.acoustic_center = -Main.BCD.Cabinet.Baffle.Driver2.depth + Main.BCD.Cabinet.Baffle.Driver2.magnet_thickness
                Acoustic_Offset_TextBox.Text = Len_to_units(Main.BCD.Spkr.driver2.acoustic_center, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
            Case 2
                Main.BCD.Spkr.driver3.acoustic_center = Main.BCD.Cabinet.Baffle.Driver3.flushmount_offset
                Acoustic_Offset_TextBox.Text = Len_to_units(Main.BCD.Spkr.driver3.acoustic_center, Box_and_Baffle_draw.Cabinet_Dimensions_Units_Flag)
        End Select
        Update_PCD_all_drivers()
    End Sub

    ''' <summary>
    ''' Acts only while Main.PCD_window_open_flag is set, and only for a driver not marked
    ''' measured_with_offset. The offsets are updated before the recalculation, so the recalculation
    ''' sees the new offsets.
    ''' </summary>
    Sub Update_PCD_all_drivers()
        If Main.PCD_window_open_flag Then
            Select Case Box_and_Baffle_draw.driver_number
                Case 0
                    If Main.BCD.Spkr.driver1.measured_with_offset Then
                    Else
                        Main.Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
                Case 1
                    If Main.BCD.Spkr.driver2.measured_with_offset Then
                    Else
                        Main.Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
                Case 2
                    If Main.BCD.Spkr.driver3.measured_with_offset Then
                    Else
                        Main.Update_Crossover_Offsets.Invoke()
                        Main.Recalc_Crossover.Invoke()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens a new browser form and loads the online help page for this window.
    ''' </summary>
    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        Dim H As New Web_browser
        H.Show()
        H.WebBrowser1.Navigate("http://www.speaker-help.example/Software/Online_help/Shared/Displacement_AC.htm")
    End Sub

    ''' <summary>
    ''' Stores the dome shape on the selected driver and unchecks the cone item. It then reloads
    ''' driver_style, which also hides all fields, recalculates and repaints so the dome's fields
    ''' appear. Calc_AC_offset reads driver_style, so Determine_driver_style has to run before it.
    ''' </summary>
    Private Sub DomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Dome.Click
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                Main.BCD.Cabinet.Baffle.Driver1.driver_shape = Driver_Shape_enum.Dome
            Case 1
                Main.BCD.Cabinet.Baffle.Driver2.driver_shape = Driver_Shape_enum.Dome
            Case 2
                Main.BCD.Cabinet.Baffle.Driver3.driver_shape = Driver_Shape_enum.Dome
        End Select
        Cone.Checked = False
        Determine_driver_style()
        Calc_driver_volume()
        Calc_AC_offset()
        Driver_PictureBox.Refresh()
    End Sub

    ''' <summary>
    ''' Mirror of the dome handler for the cone shape, with the same order of calls for the same
    ''' reason.
    ''' </summary>
    Private Sub ConeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Cone.Click
        Select Case Box_and_Baffle_draw.driver_number
            Case 0
                Main.BCD.Cabinet.Baffle.Driver1.driver_shape = Driver_Shape_enum.Cone
            Case 1
                Main.BCD.Cabinet.Baffle.Driver2.driver_shape = Driver_Shape_enum.Cone
            Case 2
                Main.BCD.Cabinet.Baffle.Driver3.driver_shape = Driver_Shape_enum.Cone
        End Select
        Dome.Checked = False
        Determine_driver_style()
        Calc_driver_volume()
        Calc_AC_offset()
        Driver_PictureBox.Refresh()
    End Sub
End Class
