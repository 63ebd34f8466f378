Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

#Region "Schematic"
    ''' <summary>
    ''' Sizes and outlines of the schematic parts, made once: a part is component_width long and
    ''' component_height wide, with its leads on the middle line; wires are component_width long.
    ''' Vertical parts are the same outlines with x and y exchanged.
    ''' </summary>
    Sub Schematic_init()
        ' Schematic_init runs on every paint through Draw_schematic, but once Resistor_horizontal
        ' is set this returns at once, so the outlines, paths and pens are made only a single time
        ' and then kept.
        If Resistor_horizontal IsNot Nothing Then Exit Sub
        S = 9
        component_height = 16
        component_width = 32
        Short_wire_length = component_width
        Short_Short_wire_length = component_width / 2
        Dim h As Integer = component_height
        Dim w As Integer = component_width
        Dim mid As Integer = h \ 2

        ' The leads run along y = mid from x = 0 to 4 and from 28 to w. Between them the zigzag
        ' swings between y = 2 and y = h - 2, four pixels apart in x.
        Resistor_horizontal = {New Point(0, mid), New Point(4, mid), New Point(6, 2), New Point(10, h - 2), New Point(14, 2), New Point(18, h - 2), New Point(22, 2), New Point(26, h - 2), New Point(28, mid), New Point(w, mid)}
        Dim coil As New List(Of Point)
        For turn As Integer = 0 To 3
            For t As Integer = 0 To 8
                ' Each turn is a half circle nine points long, for t = 0 to 8. For turn 1 at t =
                ' 4: x = 8 + 4 - 4·cos(π/2) = 12 and y = 8 - 5 = 3, the top of the arc. A turn's
                ' last point equals the next turn's first, so the four turns cover x = 0 to 32 in
                ' 36 points.
                coil.Add(New Point(CInt(turn * 8 + 4 - 4 * Math.Cos(Math.PI * t / 8)), CInt(mid - 5 * Math.Sin(Math.PI * t / 8))))
            Next
        Next
        Inductor = coil.ToArray()
        ' Two leads and two plates, drawn as four separate lines.
        Capacitor_horizontal = {New Point(0, mid), New Point(13, mid), New Point(13, 0), New Point(13, h), New Point(19, 0), New Point(19, h), New Point(19, mid), New Point(w, mid)}
        ' The speaker's terminals are one wire length apart, the lower one on the middle line, as
        ' draw_speaker places them.
        Dim top As Integer = mid - w - 4
        ' With mid = 8 and w = 32, top = -28 and bottom = 12. The outline therefore rises above
        ' the offset point it is drawn at, and the cone spans y = -38 to 22.
        Dim bottom As Integer = mid + 4
        ' The first five points close the 8-wide box, and the last four draw the cone out to x =
        ' 20 and back.
        Speaker_points = {New Point(0, top), New Point(8, top), New Point(8, bottom), New Point(0, bottom), New Point(0, top), New Point(8, top), New Point(20, top - 10), New Point(20, bottom + 10), New Point(8, bottom)}
        Short_Wire_horizontal = {New Point(0, mid), New Point(Short_wire_length, mid)}
        Short_Short_Wire_horizontal = {New Point(0, mid), New Point(Short_Short_wire_length, mid)}
        Long_Wire_horizontal = {New Point(0, mid), New Point(w, mid)}

        ' Each moved array must have exactly as many points as its outline. Draw_outline fills
        ' moved(i) for every outline index and then adds the whole array to the path.
        offset_res_points = New Point(Resistor_horizontal.Length - 1) {}
        offset_ind_points = New Point(Inductor.Length - 1) {}
        offset_cap_points = New Point(Capacitor_horizontal.Length - 1) {}
        offset_speaker_points = New Point(Speaker_points.Length - 1) {}
        offset_short_wire_points = New Point(1) {}
        offset_short_short_wire_points = New Point(1) {}
        offset_long_wire_points = New Point(1) {}
        Resistor_path = New Drawing2D.GraphicsPath
        Inductor_path = New Drawing2D.GraphicsPath
        Capacitor_path = New Drawing2D.GraphicsPath
        Speaker_path = New Drawing2D.GraphicsPath
        Short_Wire_path = New Drawing2D.GraphicsPath
        Short_Short_Wire_path = New Drawing2D.GraphicsPath
        Long_Wire_path = New Drawing2D.GraphicsPath
        ' The wires are also drawn with resistor_pen, so they are black, 2 px wide.
        resistor_pen = New Pen(Color.Black, 2)
        inductor_pen = New Pen(Color.Blue, 2)
        capacitor_pen = New Pen(Color.DarkRed, 2)
        speaker_pen = New Pen(Color.Black, 2)
    End Sub

    ''' <summary>
    ''' Moves an outline to offset_point (its top left corner), upright when horizontal is False,
    ''' and draws it; with pairs True the points are drawn as separate lines.
    ''' </summary>
    Sub Draw_outline(ByVal e As PaintEventArgs, ByVal outline() As Point, ByVal moved() As Point, ByVal path As Drawing2D.GraphicsPath, ByVal outline_pen As Pen, ByVal offset_point As Point, ByVal horizontal As Boolean, Optional ByVal pairs As Boolean = False)
        ' This copies into the caller's moved array, so the stored outline itself is never
        ' shifted.
        For i As Integer = 0 To outline.Length - 1
            If horizontal Then
                moved(i) = New Point(outline(i).X + offset_point.X, outline(i).Y + offset_point.Y)
            Else
                ' For the upright form X and Y are exchanged before the offset is added. The
                ' resistor lead point (4, 8) at offset (100, 50) becomes (108, 54).
                moved(i) = New Point(outline(i).Y + offset_point.X, outline(i).X + offset_point.Y)
            End If
        Next
        ' Each path is shared by every drawing of its part, so it is cleared first. Otherwise each
        ' call would redraw the earlier copies as well.
        path.Reset()
        If pairs Then
            ' This takes points as pairs (0,1), (2,3) and so on. With an odd count the last point
            ' is left out. StartFigure keeps the lines from being joined.
            For i As Integer = 0 To outline.Length - 2 Step 2
                path.StartFigure()
                path.AddLine(moved(i), moved(i + 1))
            Next
        Else
            path.AddLines(moved)
        End If
        e.Graphics.DrawPath(outline_pen, path)
    End Sub

    Sub Draw_Short_wire(ByVal e As PaintEventArgs, ByVal offset_point As Point, ByVal horizontal As Boolean)
        Draw_outline(e, Short_Wire_horizontal, offset_short_wire_points, Short_Wire_path, resistor_pen, offset_point, horizontal)
    End Sub

    Sub Draw_Long_wire(ByVal e As PaintEventArgs, ByVal offset_point As Point, ByVal horizontal As Boolean)
        Draw_outline(e, Long_Wire_horizontal, offset_long_wire_points, Long_Wire_path, resistor_pen, offset_point, horizontal)
    End Sub

    ''' <summary>
    ''' Draws one part ("R", "L" or "C") with its top left corner at offset_point.
    ''' </summary>
    Sub Draw_part(ByVal e As PaintEventArgs, ByVal part As String, ByVal offset_point As Point, ByVal horizontal As Boolean)
        ' Any other part string draws nothing.
        Select Case part
            Case "R"
                Draw_outline(e, Resistor_horizontal, offset_res_points, Resistor_path, resistor_pen, offset_point, horizontal)
            Case "L"
                Draw_outline(e, Inductor, offset_ind_points, Inductor_path, inductor_pen, offset_point, horizontal)
            Case "C"
                Draw_outline(e, Capacitor_horizontal, offset_cap_points, Capacitor_path, capacitor_pen, offset_point, horizontal, True)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a driver's network for the chosen topology, from the amplifier on the left through
    ''' the same parts in the same order as Network_elements, ending with the speaker
    ''' (draw_speaker), and shows each drawn part's textboxes beside it (textbox_position) while
    ''' hiding the others of the tab.
    ''' </summary>
    Sub Draw_schematic(ByVal e As PaintEventArgs, ByVal schematic As PictureBox, ByVal driver As Integer)
        ' The outlines are made lazily here, on the first paint of any tab.
        Schematic_init()
        Dim h As Integer = component_height
        Dim w As Integer = component_width
        ' The signal rail runs at y = 45. The return line's terminal sits 4·w lower, at y = 173.
        Dim rail As Integer = 45
        Dim shown As New List(Of TextBox)
        ' x is the next free position and wire_from is where the last series part's right lead
        ' ends. The lambdas below capture both and move them on, so the order they are called in
        ' sets the left-to-right layout.
        Dim x As Integer = 14
        Dim wire_from As Integer = 4
        Dim layout As Schematic_config
        Dim prefix As String
        ' Any driver value other than Driver1 or Driver2 takes the tweeter layout and the HP
        ' prefix.
        Select Case driver
            Case Main.driver_enum.Driver1
                layout = BCD.Crossover.Schematic.Woofer : prefix = "LP"
            Case Main.driver_enum.Driver2
                layout = BCD.Crossover.Schematic.Mid1 : prefix = "BP1"
            Case Else
                layout = BCD.Crossover.Schematic.Tweeter : prefix = "HP"
        End Select

        ' For a parallel group of three parts the rows are at rail - 8, rail + 14 and rail + 36,
        ' so last_row = 44. Two vertical lines then join all left ends and all right ends.
        Dim Series_part = Sub(name As String, type As Integer)
                              Dim parts() As String
                              Dim boxes() As String
                              Dim in_parallel As Boolean = True
                              Select Case type
                                  Case Schematic_config.Series_enum.Series_R
                                      parts = {"R"} : boxes = {"R"}
                                  Case Schematic_config.Series_enum.Series_RC
                                      in_parallel = False
                                      If driver = Main.driver_enum.Driver3 Then
                                          parts = {"R", "L"} : boxes = {"R", "L", "L_DCR"}
                                      Else
                                          parts = {"R", "C"} : boxes = {"R", "C", "C_ESR"}
                                      End If
                                  Case Schematic_config.Series_enum.Parallel_RC
                                      parts = {"R", "C"} : boxes = {"R", "C", "C_ESR"}
                                  Case Schematic_config.Series_enum.Parallel_RLC
                                      parts = {"R", "L", "C"} : boxes = {"R", "L", "L_DCR", "C", "C_ESR"}
                                  Case Schematic_config.Series_enum.Parallel_RL
                                      parts = {"R", "L"} : boxes = {"R", "L", "L_DCR"}
                                  Case Else
                                      ' This leaves only the lambda: nothing is drawn, x and
                                      ' wire_from stay as they were, and no boxes are shown for
                                      ' this name.
                                      Exit Sub
                              End Select
                              e.Graphics.DrawLine(resistor_pen, wire_from, rail, x + 10, rail)
                              Dim last_row As Integer = 0
                              If in_parallel Then
                                  ' Each row is h + 6 = 22 px below the previous one.
                                  last_row = (parts.Length - 1) * (h + 6)
                                  For k As Integer = 0 To parts.Length - 1
                                      Draw_part(e, parts(k), New Point(x + 10, rail - h \ 2 + k * (h + 6)), True)
                                  Next
                                  e.Graphics.DrawLine(resistor_pen, x + 10, rail, x + 10, rail + last_row)
                                  e.Graphics.DrawLine(resistor_pen, x + 10 + w, rail, x + 10 + w, rail + last_row)
                                  wire_from = x + 10 + w
                              Else
                                  For k As Integer = 0 To parts.Length - 1
                                      Draw_part(e, parts(k), New Point(x + 10 + k * w, rail - h \ 2), True)
                                  Next
                                  ' In series the parts sit end to end. Two parts end at x + 10 +
                                  ' 64.
                                  wire_from = x + 10 + parts.Length * w
                              End If
                              ' The boxes go beside the bottom row of a parallel group. last_row
                              ' is 0 for a series chain.
                              Place_boxes(schematic, prefix & "_" & name, boxes, New Point(x + 10, rail - h \ 2 + last_row), True, shown)
                              ' Each group leaves a 26 px gap before the next.
                              x = wire_from + 26
                          End Sub

        Dim Shunt_part = Sub(name As String, parts() As String, boxes() As String)
                             ' A shunt branch hangs from the rail at x + 40 and runs down to the
                             ' return line at rail + 4·w.
                             Dim X_wire As Integer = x + 40
                             ' The parts are centred in the 4·w span. One part starts at rail +
                             ' 48, and three parts start at rail + 16.
                             Dim top As Integer = rail + (4 * w - parts.Length * w) \ 2
                             e.Graphics.DrawLine(resistor_pen, X_wire, rail, X_wire, top)
                             For k As Integer = 0 To parts.Length - 1
                                 ' The upright outline has its leads at x = mid, so shifting left
                                 ' by h \ 2 puts them on the branch wire.
                                 Draw_part(e, parts(k), New Point(X_wire - h \ 2, top + k * w), False)
                             Next
                             e.Graphics.DrawLine(resistor_pen, X_wire, top + parts.Length * w, X_wire, rail + 4 * w)
                             Place_boxes(schematic, prefix & "_" & name, boxes, New Point(X_wire - h \ 2, top), False, shown)
                             ' wire_from is not moved, so the next rail wire passes over the
                             ' shunt's junction from the last series part.
                             x = X_wire + 12
                         End Sub

        Dim Parallel_part = Sub(name As String, type As Integer)
                                ' An unmatched type draws nothing and leaves x unchanged.
                                Select Case type
                                    Case Schematic_config.Parallel_enum.R
                                        Shunt_part(name, {"R"}, {"R"})
                                    Case Schematic_config.Parallel_enum.RL
                                        Shunt_part(name, {"R", "L"}, {"R", "L", "L_DCR"})
                                    Case Schematic_config.Parallel_enum.RC
                                        Shunt_part(name, {"R", "C"}, {"R", "C"})
                                    Case Schematic_config.Parallel_enum.RLC
                                        Shunt_part(name, {"R", "L", "C"}, {"R", "L", "L_DCR", "C"})
                                End Select
                            End Sub

        ' A ladder element always shows two boxes: one for the part's own value and an R box.
        Dim Ladder_series = Sub(name As String, part As String)
                                e.Graphics.DrawLine(resistor_pen, wire_from, rail, x + 10, rail)
                                Draw_part(e, part, New Point(x + 10, rail - h \ 2), True)
                                wire_from = x + 10 + w
                                Place_boxes(schematic, prefix & "_" & name, {part, "R"}, New Point(x + 10, rail - h \ 2), True, shown)
                                x = wire_from + 26
                            End Sub

        ' Input terminals.
        e.Graphics.DrawEllipse(resistor_pen, 0, rail - 3, 6, 6)
        ' Both terminals are 6 px circles at x = 0 to 6, which is why the first wire starts at 6.
        e.Graphics.DrawEllipse(resistor_pen, 0, rail + 4 * w - 3, 6, 6)
        wire_from = 6

        ' The order is fixed: S0, the high-pass ladder, the low-pass ladder, S1, P1, P2, then the
        ' speaker. Driver2 gets both ladders.
        Series_part("S0", CInt(layout.Series0))
        If driver <> Main.driver_enum.Driver1 Then
            Dim order As Integer = CInt(layout.HighPass_Filter_Order)
            ' The high-pass ladder alternates series C with shunt L, drawing as many elements as
            ' the order. Order 3 draws C, shunt L, C. An order of 0 or less draws none.
            If order >= 1 Then Ladder_series("RC1", "C")
            If order >= 2 Then Shunt_part("LR1", {"L"}, {"L", "R"})
            If order >= 3 Then Ladder_series("RC2", "C")
            If order >= 4 Then Shunt_part("LR2", {"L"}, {"L", "R"})
        End If
        If driver <> Main.driver_enum.Driver3 Then
            Dim order As Integer = CInt(layout.LowPass_Filter_Order)
            ' The high-pass names are RC1, LR1, RC2 and LR2. Starting Driver2's low-pass at 3
            ' gives LR3, RC3, LR4 and RC4, so its boxes don't share names with the high-pass ones.
            Dim first As Integer = If(driver = Main.driver_enum.Driver2, 3, 1)
            If order >= 1 Then Ladder_series("LR" & first, "L")
            If order >= 2 Then Shunt_part("RC" & first, {"C"}, {"C", "R"})
            If order >= 3 Then Ladder_series("LR" & (first + 1), "L")
            If order >= 4 Then Shunt_part("RC" & (first + 1), {"C"}, {"C", "R"})
        End If
        Series_part("S1", CInt(layout.Series1))
        Parallel_part("P1", CInt(layout.Parallel1))
        Parallel_part("P2", CInt(layout.Parallel2))

        ' The last wire runs to x, and the speaker's connection point is stored in form fields
        ' before draw_speaker is called.
        e.Graphics.DrawLine(resistor_pen, wire_from, rail, x, rail)
        Schem_H_cnt_end = x
        Schem_V_cnt_start = rail - h \ 2
        draw_speaker(e)

        ' Only the boxes of the parts drawn stay visible.
        For Each item As Control In schematic.Parent.Controls
            ' Only boxes with this driver's prefix are touched, and those whose names contain
            ' "offset" keep their visibility. The shown list is rebuilt on every paint, so a
            ' topology change hides boxes on the next redraw.
            If TypeOf item Is TextBox AndAlso item.Name.StartsWith(prefix & "_") AndAlso Not item.Name.Contains("offset") Then
                item.Visible = shown.Contains(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the boxes named name_kind_TextBox at textbox_position of the part, one below the
    ''' other.
    ''' </summary>
    Sub Place_boxes(ByVal schematic As PictureBox, ByVal name As String, ByVal kinds() As String, ByVal part_offset As Point, ByVal horizontal As Boolean, ByVal shown As List(Of TextBox))
        Dim position As Point = textbox_position(part_offset, horizontal)
        ' textbox_position measures from the woofer's picture box; the others sit elsewhere.
        position.Offset(schematic.Location.X - Woofer_schematic.Location.X, schematic.Location.Y - Woofer_schematic.Location.Y)
        For Each kind As String In kinds
            ' ControlCollection's string indexer returns Nothing when no control has that key. A
            ' kind with no box is then skipped and leaves no gap.
            Dim box As Control = schematic.Parent.Controls(name & "_" & kind & "_TextBox")
            If box IsNot Nothing Then
                box.Location = position
                box.BringToFront()
                shown.Add(box)
                ' Boxes stack downward with a 2 px gap.
                position.Offset(0, box.Height + 2)
            End If
        Next
    End Sub

    Private Sub Woofer_schematic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Woofer_schematic.Paint
        ' Every repaint redraws the network and moves the boxes again.
        Draw_schematic(e, Woofer_schematic, Main.driver_enum.Driver1)
    End Sub

    Private Sub Mid1_schematic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Mid1_schematic.Paint
        Draw_schematic(e, Mid1_schematic, Main.driver_enum.Driver2)
    End Sub

    Private Sub Tweeter_schematic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Tweeter_schematic.Paint
        Draw_schematic(e, Tweeter_schematic, Main.driver_enum.Driver3)
    End Sub
#End Region

End Class
