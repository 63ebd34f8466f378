Option Explicit On
Imports System.Data.SqlServerCe
Imports System.Math

Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

    Sub draw_speaker(ByVal e)
        'S: length in units(pixels) of one ft.
        'Schem_V_cnt is the vertical running total of y coordinates as the speaker schematic is listed on the drawing, starting at the top.
        'Schem_H_cnt is the horizontal running total of x coordinates as the speaker schematic is listed on the drawing, starting from left to right.

        Schem_H_cnt_start = Schem_H_cnt_end

        ' Each call starts where the previous one ended horizontally, so Schem_H_cnt_end must be
        ' set before the first call. Schem_V_cnt_start is never changed here, so every driver
        ' starts from the same top row.
        Schem_H_cnt = Schem_H_cnt_start ' reset to the current position of the L component
        Schem_V_cnt = Schem_V_cnt_start

        'short wire part A
        horizontal_true_false = True
        offset_point = New Point(Schem_H_cnt, Schem_V_cnt)
        Draw_Short_wire(e, offset_point, horizontal_true_false)

        Schem_H_cnt = Schem_H_cnt + Short_wire_length ' add the short wire length
        ' This end value is reused later as the speaker centre, as the right end of the closing
        ' wire, and as the next call's start.
        Schem_H_cnt_end = Schem_H_cnt

        'long wire part A
        horizontal_true_false = False
        ' The half-height shift centres the long wire on the running point. For example, H=100,
        ' V=50 and component_height=20 give (90,60).
        offset_point = New Point((Schem_H_cnt - (component_height / 2)), (Schem_V_cnt + (component_height / 2)))
        Draw_Long_wire(e, offset_point, horizontal_true_false)

        'update the vertical location
        Schem_V_cnt = Schem_V_cnt + component_width

        'long wire part B
        offset_point = New Point((Schem_H_cnt - (component_height / 2)), (Schem_V_cnt + (component_height / 2)))
        Draw_Long_wire(e, offset_point, horizontal_true_false)

        'short wire part B
        Schem_V_cnt = Schem_V_cnt + Short_wire_length ' movetoend of long wire part B
        Schem_V_cnt_end = Schem_V_cnt

        horizontal_true_false = True
        offset_point = New Point(Schem_H_cnt, Schem_V_cnt)
        Draw_Short_wire(e, offset_point, horizontal_true_false)

        'short wire part C
        Schem_V_cnt = Schem_V_cnt + (2 * Short_wire_length) - component_width ' move back, long wire part B, then move down to vertical center fo L joint to draw short wire part C
        Schem_H_cnt = Schem_H_cnt + Short_wire_length ' move to end of short wire part B to here, center of speaker left point 

        'Speaker
        Speaker_path.Reset()

        ' offset_speaker_points must be at least as long as Speaker_points, or indexing throws.
        ' The outline is stored relative to (0,0) and is moved here to the current position.
        For speaker_node_index As Integer = 0 To Speaker_points.Count - 1
            offset_speaker_points(speaker_node_index).X = Speaker_points(speaker_node_index).X + Schem_H_cnt
            offset_speaker_points(speaker_node_index).Y = Speaker_points(speaker_node_index).Y + Schem_V_cnt
        Next

        ' AddLines joins the points as one open polyline. The Reset above stops the previous
        ' speaker's outline from being drawn again.
        Speaker_path.AddLines(offset_speaker_points)
        e.Graphics.DrawPath(speaker_pen, Speaker_path)

        'Identify left edge of speaker by this value:
        Schem_V_cnt = Schem_V_cnt_end + Short_wire_length ' short wire part B
        'Identify center of speaker by this value:
        Schem_H_cnt = Schem_H_cnt_end

        ' Part C below reuses this point, and it stays horizontal because horizontal_true_false is
        ' still True from part B.
        offset_point = New Point(Schem_H_cnt, Schem_V_cnt)

        Select Case driver_number  'name the drivers in the schematic
            Case 0
                ' Schematic coordinates plus the picture box location give form coordinates. For
                ' example, H=120, X=10 and S=12 give Left=142.
                Driver_label1.Left = Schem_H_cnt + Woofer_schematic.Location.X + S
                Driver_label1.Top = Schem_V_cnt + Woofer_schematic.Location.Y + (5 * S)
            Case 1
                Driver_label2.Left = Schem_H_cnt + Woofer_schematic.Location.X + (0.5 * S)
                Driver_label2.Top = Schem_V_cnt + Woofer_schematic.Location.Y + (8 * S)
            Case 2
                Driver_label3.Left = Schem_H_cnt + Tweeter_schematic.Location.X + S
                Driver_label3.Top = Schem_V_cnt + Tweeter_schematic.Location.Y + (5 * S)
        End Select

        'short wire part C
        Draw_Short_wire(e, offset_point, horizontal_true_false)

        'long wire part C
        horizontal_true_false = False
        offset_point = New Point((Schem_H_cnt - (component_height / 2)), (Schem_V_cnt + (component_height / 2)))
        Draw_Long_wire(e, offset_point, horizontal_true_false)

        ' update the vertical location
        Schem_V_cnt = Schem_V_cnt_end + component_width

        'long wire part D
        offset_point = New Point((Schem_H_cnt - (component_height / 2)), (Schem_V_cnt + (component_height / 2)))
        Draw_Long_wire(e, offset_point, horizontal_true_false)

        ' Bottom of the drawing. The closing wire runs from x=0 to Schem_H_cnt_end at this level
        ' plus half a component height.
        Schem_V_cnt_end = Schem_V_cnt + component_width

        'draw short wire part D
        e.Graphics.DrawLine(resistor_pen, New Point(0, (Schem_V_cnt_end + (component_height / 2))), New Point(Schem_H_cnt_end, (Schem_V_cnt_end + (component_height / 2))))

    End Sub

    ''' <summary>
    ''' For horiz_vert True, offset (100,40), location (10,20) and S=12 give (122,87). For False, X
    ''' is 100+10-52.8, which rounds to 57.
    ''' </summary>
    Function textbox_position(ByVal offset, ByVal horiz_vert) As Point

        Select Case driver_number
            Case 0  'name the drivers in the schematic
                If horiz_vert = True Then
                    textbox_position.X = offset.x + Woofer_schematic.Location.X + S
                    textbox_position.Y = offset.y + Woofer_schematic.Location.Y + (2.25 * S)
                Else
                    textbox_position.X = offset.x + Woofer_schematic.Location.X - (4.4 * S)
                    textbox_position.Y = offset.y + Woofer_schematic.Location.Y + ((component_width) / 2)
                End If

            Case 1
                If horiz_vert = True Then
                    textbox_position.X = offset.x + Mid1_schematic.Location.X + S
                    textbox_position.Y = offset.y + Mid1_schematic.Location.Y + (2.25 * S)
                Else
                    textbox_position.X = offset.x + Mid1_schematic.Location.X - (4.4 * S)
                    textbox_position.Y = offset.y + Mid1_schematic.Location.Y + ((component_width) / 2)
                End If

            Case 2
                If horiz_vert = True Then
                    textbox_position.X = offset.x + Tweeter_schematic.Location.X + S
                    textbox_position.Y = offset.y + Tweeter_schematic.Location.Y + (2.25 * S)
                Else
                    textbox_position.X = offset.x + Tweeter_schematic.Location.X - (4.4 * S)
                    textbox_position.Y = offset.y + Tweeter_schematic.Location.Y + ((component_width) / 2)
                End If

        End Select

    End Function

End Class
