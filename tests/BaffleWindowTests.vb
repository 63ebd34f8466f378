Imports System.Reflection

''' <summary>
''' The Design Baffle window (Box_and_Baffle_draw), opened from Main's button as the user opens it.
''' Mouse work on the two views is raised through the controls' own On* methods, so the designer's
''' Handles clauses run as they do for the hand; modal dialogs are worked by a timer.
''' </summary>
Public Class BaffleWindowTests

    Private Shared ReadOnly Forms As Global.PSD_Lite.My.MyProject.MyForms = Global.PSD_Lite.My.MyProject.Forms

    Private Shared Function Open_baffle(ByVal two_way As Boolean) As Box_and_Baffle_draw
        Forms.Main.Show()
        ' The configuration buttons rebuild the default baffle and drivers.
        Dim other As RadioButton = If(two_way, Forms.Main.Config_3_way_Button, Forms.Main.Config_2_way_Button)
        other.PerformClick()
        If two_way Then Forms.Main.Config_2_way_Button.PerformClick() Else Forms.Main.Config_3_way_Button.PerformClick()
        Forms.Main.Design_Baffle_Button.PerformClick()
        Dim baffle = Application.OpenForms.OfType(Of Box_and_Baffle_draw)().Single()
        Settle(baffle)
        Return baffle
    End Function

    ' Lets the four response workers finish and their completion handlers plot.
    Private Shared Sub Settle(ByVal baffle As Box_and_Baffle_draw)
        Dim until = DateTime.Now.AddSeconds(20)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until AndAlso (baffle.Calc_thread1.IsBusy Or baffle.Calc_thread2.IsBusy Or baffle.Calc_thread3.IsBusy Or baffle.Calc_thread4.IsBusy)
        For i = 1 To 10 : Application.DoEvents() : Next
    End Sub

    ' The shown curve is the one a fresh run with the same settings draws: no worker read another's.
    Private Shared Sub Assert_as_recalculated(ByVal baffle As Box_and_Baffle_draw, ByVal curve As DataVisualization.Charting.DataPointCollection)
        Dim shown = curve.Select(Function(p) p.YValues(0)).ToArray()
        baffle.calculate_response()
        Settle(baffle)
        Assert.Equal(shown, curve.Select(Function(p) p.YValues(0)).ToArray())
    End Sub

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    Private Shared Function Mouse(ByVal button As Windows.Forms.MouseButtons, ByVal p As Point) As MouseEventArgs
        Return New MouseEventArgs(button, 1, p.X, p.Y, 0)
    End Function

    ' Hover, press, drag and release on one of the views, as the hand does.
    Private Shared Sub Drag(ByVal view As PictureBox, ByVal from As Point, ByVal [to] As Point)
        Raise(view, "OnMouseMove", Mouse(Windows.Forms.MouseButtons.None, from))
        Raise(view, "OnMouseMove", Mouse(Windows.Forms.MouseButtons.Left, [to]))
        Raise(view, "OnMouseUp", Mouse(Windows.Forms.MouseButtons.Left, [to]))
    End Sub

    ' Right click at p, then the context menu's first item, as the hand picks it.
    Private Shared Sub Right_click_menu(ByVal view As PictureBox, ByVal p As Point, ByVal menu As ContextMenuStrip)
        Raise(view, "OnMouseMove", Mouse(Windows.Forms.MouseButtons.None, p))
        Raise(view, "OnMouseClick", Mouse(Windows.Forms.MouseButtons.Right, p))
        Assert.True(menu.Visible)
        menu.Items(0).Select()
        Raise(menu, "OnClick", Mouse(Windows.Forms.MouseButtons.Left, Point.Empty))
        menu.Close()
    End Sub

    <Fact>
    Public Sub Opens_with_net_volume_and_baffle_step()
        Dim baffle = Open_baffle(False)
        Try
            ' Default 3-way box: inner outline (0.75" walls) about 85 L, less driver and the
            ' midrange chamber's outside.
            Dim net = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
            Assert.InRange(net, 75.0, 82.0)
            Assert.InRange(BCD.Spkr.driver2.Enclosure.Misc_dimensions.Net_volume, 1.0, 3.0)
            Assert.Equal(Liters_to_units(net, "F"), baffle.Woofer_Volume_TextBox.Text)
            ' Baffle step: about -6 dB at 10 Hz, 0 dB at the top; no floor or wall reflection.
            Dim spl = baffle.SPL_Chart.Series(0).Points
            Assert.Equal(500, spl.Count)
            Assert.InRange(spl(0).YValues(0), -6.5, -4.5)
            Assert.InRange(spl(499).YValues(0), -1.0, 1.0)
            Assert.Equal(500, baffle.Phase_Chart.Series(0).Points.Count)
            ' Chart Options redraws both charts; Add Response to Crossover sets Main's flag, and the
            ' open crossover's woofer takes the baffle step only while it is ticked.
            BCD.Project.Chart_options.X_Minor_Grid = False
            Forms.Main.Redraw_Baffle_chart()
            Assert.False(baffle.SPL_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled)
            Assert.False(baffle.Phase_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled)
            Forms.Main.Crossover_design_button.PerformClick()
            Dim plain = PCD_form.Crossover_magnitude(0, 0)
            baffle.Baffle_enable_checkbox.Checked = True
            Assert.True(Main.Baffle_response_enabled)
            Assert.Equal(plain + spl(0).YValues(0), PCD_form.Crossover_magnitude(0, 0), 6)
            Dim phase = baffle.Phase_Chart.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray()
            Dim points = Box_and_Baffle_draw.driver_point_count
            baffle.Close()
            Forms.Main.Design_Baffle_Button.PerformClick()
            baffle = Application.OpenForms.OfType(Of Box_and_Baffle_draw)().Single()
            ' Before its own run ends, the reopened phase chart holds the last phase, not the level.
            Assert.Equal(phase, baffle.Phase_Chart.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray())
            Settle(baffle)
            Assert.True(baffle.Baffle_enable_checkbox.Checked)                  ' reopened, it shows the setting
            baffle.Baffle_enable_checkbox.Checked = False
            Assert.Equal(plain, PCD_form.Crossover_magnitude(0, 0), 6)
            ' A woofer that nearly fills the view is sampled on the same grid, one tenth of its
            ' radius apart, as the default 100 pixel one.
            baffle.Close()
            BCD.Cabinet.Baffle.Driver1.center = New Point(136, 170)
            BCD.Cabinet.Baffle.Driver1.height = 260
            BCD.Cabinet.Baffle.Driver1.width = 260
            Forms.Main.Design_Baffle_Button.PerformClick()
            Settle(Application.OpenForms.OfType(Of Box_and_Baffle_draw)().Single())
            Assert.Equal(points, Box_and_Baffle_draw.driver_point_count)
        Finally
            BCD.Project.Chart_options.X_Minor_Grid = True
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Dragging_a_front_corner_and_the_driver_updates_box_side_view_and_response()
        Dim baffle = Open_baffle(False)
        Try
            Dim volume_before = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
            ' Top right corner (200, 50) up and out to (220, 30): the side view's top follows.
            Drag(baffle.PictureBox1, New Point(200, 50), New Point(220, 30))
            Settle(baffle)
            Assert.Equal(New Point(220, 30), BCD.Cabinet.Box.Front_Dimensions.corners(1))
            Assert.Equal(30, BCD.Cabinet.Box.Side_Dimensions.corners(0).Y)
            Assert.True(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume > volume_before + 2)
            ' The left side (segment 3) moves out as a whole.
            Drag(baffle.PictureBox1, New Point(35, 175), New Point(10, 175))
            Assert.Equal(10, BCD.Cabinet.Box.Front_Dimensions.corners(0).X)
            Assert.Equal(10, BCD.Cabinet.Box.Front_Dimensions.corners(3).X)
            ' The woofer (125, 230) moves up by 20 and its response is worked again.
            Dim low_before = baffle.SPL_Chart.Series(0).Points(300).YValues(0)
            Drag(baffle.PictureBox1, New Point(125, 230), New Point(125, 210))
            Settle(baffle)
            Assert.Equal(New Point(125, 210), BCD.Cabinet.Baffle.Driver1.center)
            Assert.NotEqual(low_before, baffle.SPL_Chart.Series(0).Points(300).YValues(0))
            ' Dragged while Driver Point Source is ticked, then unticked: the face is sampled again.
            Dim point_source = baffle.Driver_point_source_CheckBox
            point_source.Focus()
            point_source.Checked = True
            Drag(baffle.PictureBox1, New Point(125, 210), New Point(125, 200))
            Settle(baffle)
            point_source.Focus()
            point_source.Checked = False
            Settle(baffle)
            Assert.False(Double.IsNaN(baffle.SPL_Chart.Series(0).Points(300).YValues(0)))
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Right_click_adds_and_deletes_corners_on_both_views()
        Dim baffle = Open_baffle(False)
        Try
            Dim start = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
            ' Front: a corner added on the top segment can be picked and dragged at once.
            Right_click_menu(baffle.PictureBox1, New Point(125, 50), baffle.Context_Insert_front)
            Assert.Equal(5, BCD.Cabinet.Box.Front_Dimensions.number_of_corners)
            Drag(baffle.PictureBox1, New Point(125, 50), New Point(125, 35))
            Assert.Equal(New Point(125, 35), BCD.Cabinet.Box.Front_Dimensions.corners(1))
            Assert.Equal(New Point(50, 50), BCD.Cabinet.Box.Front_Dimensions.corners(0))
            ' Side: add on the back (segment 1), drag it out, then delete it again.
            Right_click_menu(baffle.PictureBox2, New Point(200, 175), baffle.Context_Insert_side)
            Assert.Equal(5, BCD.Cabinet.Box.Side_Dimensions.number_of_corners)
            Dim box_only = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
            Drag(baffle.PictureBox2, New Point(200, 175), New Point(240, 175))
            Assert.Equal(New Point(240, 175), BCD.Cabinet.Box.Side_Dimensions.corners(2))
            Assert.True(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume > box_only + 2)
            Right_click_menu(baffle.PictureBox2, New Point(240, 175), baffle.Context_Delete_side)
            Assert.Equal(4, BCD.Cabinet.Box.Side_Dimensions.number_of_corners)
            Assert.Equal(New Point(200, 300), Box_and_Baffle_draw.Box.side_view.corner(2))
            Assert.Equal(box_only, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, 6)
            ' The last four corners stay: deleting one of them does nothing.
            Right_click_menu(baffle.PictureBox2, New Point(200, 300), baffle.Context_Delete_side)
            Assert.Equal(4, BCD.Cabinet.Box.Side_Dimensions.number_of_corners)
            ' Deleting the front corner gives back the first outline's volume at once.
            Right_click_menu(baffle.PictureBox1, New Point(125, 35), baffle.Context_delete_front)
            Assert.Equal(start, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, 6)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Port_presets_and_calculated_port_come_off_the_net_volume()
        Dim baffle = Open_baffle(False)
        Try
            Dim net = BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume
            ' 2" by 4" port: pi * 1^2 * 4 = 12.57 in^3 = 0.206 L.
            baffle.Port_2x4.PerformClick()
            Assert.Equal(0.206, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, 3)
            Assert.Equal(net - BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, 6)
            ' The slot is 3" by 8" by 1/2": 12 in^3 = 0.197 L.
            baffle.Slot_3x8.PerformClick()
            Assert.Equal(0.197, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, 3)
            ' Calc'd: the box model's vent, 3" across and 7" long, pi * 1.5^2 * 7 = 49.5 in^3.
            BCD.Spkr.driver1.Enclosure.Vent = New Vent_properties With {.Nv = 1, .Dv = 3, .Lv = 7}
            baffle.Woofer_Calced_Port_button.PerformClick()
            Assert.Equal(0.811, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, 3)
            Assert.Equal(net - 0.811, BCD.Spkr.driver1.Enclosure.Misc_dimensions.Net_volume, 3)
            ' The midrange's driver volume is typed in cuft like the woofer's: 0.05 cuft = 1.416 L.
            baffle.Driver_select_tab.SelectedIndex = 1
            Type(baffle.Mid_Driver_Vol_textbox, ".05")
            Assert.Equal(1.416, BCD.Spkr.driver2.Driver_Volume, 3)
            ' And its port volume: 0.01 cuft = 0.283 L.
            Type(baffle.Mid_Port_vol_textbox, ".01")
            Assert.Equal(0.283, BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume, 3)
        Finally
            BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume = 0
            BCD.Spkr.driver2.Enclosure.Misc_dimensions.Port_volume = 0
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Edit_opens_driver_displacement_with_volume_offset_and_labels()
        Dim baffle = Open_baffle(False)
        Try
            Dim shown As String = Nothing, labelled As Boolean, toggles As Integer
            On_dialog(Function(f) TypeOf f Is Driver_displacement,
                      Sub(f)
                          Dim d = DirectCast(f, Driver_displacement)
                          shown = d.Total_Volume_TextBox.Text.Trim() & "|" & d.Acoustic_Offset_TextBox.Text.Trim()
                          ' A paint leaves the fields as they are (hiding them queued paint after paint); the
                          ' first paint, which shows the fields Load hid, may not have come yet.
                          d.Driver_PictureBox.Refresh()
                          AddHandler d.woofer_magnet_diameter_textbox.VisibleChanged, Sub() toggles += 1
                          d.Driver_PictureBox.Refresh()
                          Dim sketch As New Bitmap(d.Driver_PictureBox.Width, d.Driver_PictureBox.Height)
                          d.Driver_PictureBox.DrawToBitmap(sketch, New Rectangle(Point.Empty, sketch.Size))
                          For x = 0 To sketch.Width - 1 Step 1
                              For y = 0 To sketch.Height - 1
                                  If sketch.GetPixel(x, y).ToArgb() = Color.DarkRed.ToArgb() AndAlso x < 100 Then labelled = True
                              Next
                          Next
                      End Sub)
            baffle.Edit_woofer_disp_button.PerformClick()
            ' Default woofer: magnet 4" x 1" and frame, 0.03 cuft; acoustic centre -(7 - 1) = -6".
            Assert.Equal(".03|-6", shown)
            Assert.True(labelled, "the magnet labels left of the sketch")
            Assert.Equal(0, toggles)
            Assert.Equal(-6.0, BCD.Spkr.driver1.acoustic_center)
            Assert.Equal(BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt, -5.3, 1)
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Distance_reflection_and_typed_roundover_reach_the_response()
        Dim baffle = Open_baffle(False)
        Dim spl = baffle.SPL_Chart.Series(0).Points
        Try
            ' A floor 2 ft down, picked from the menu (which takes no focus), fills the step in.
            baffle.Floor_Reflection_combobox.SelectedItem = "2 ft"
            Settle(baffle)
            Assert.InRange(spl(0).YValues(0), -1.0, 1.0)
            ' 12" instead of 48": the edge wave weighs less at the nearer point.
            baffle.Floor_Reflection_combobox.SelectedItem = "None"
            Type(baffle.Meas_dist_TextBox, "12")
            Settle(baffle)
            Assert.InRange(spl(0).YValues(0), -3.2, -2.2)
            ' A radius typed while the roundover's run still works gives the curve of a run with the
            ' last settings, with no steps where the four workers' slices meet.
            baffle.Roundover_CheckBox.Focus()
            baffle.Roundover_CheckBox.Checked = True
            Type(baffle.Roundover_radius_TextBox, "1")
            Settle(baffle)
            Assert_as_recalculated(baffle, spl)
        Finally
            BCD.Cabinet.Baffle.Roundover = False
            BCD.Cabinet.Baffle.Roundover_radius = 0.5
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Tab_changes_keep_the_drivers_and_give_the_mid_the_curve_a_click_on_the_view_gives()
        Dim baffle = Open_baffle(False)
        Dim mid = baffle.SPL_Chart.Series(1).Points
        Try
            baffle.DistanceToWall_combobox.SelectedItem = "2 ft"
            Settle(baffle)
            ' The pointer last rested beside the woofer, where a click on it would resize it.
            Dim woofer = BCD.Cabinet.Baffle.Driver1
            Raise(baffle.PictureBox1, "OnMouseMove", Mouse(Windows.Forms.MouseButtons.None, New Point(woofer.center.X, woofer.center.Y + woofer.height * 3 \ 4)))
            Dim sizes = {woofer.height, BCD.Cabinet.Baffle.Driver2.height}
            Dim center = woofer.center
            Dim Click_tabs = Function(indexes As Integer()) As Double()
                                 For Each index In indexes
                                     baffle.Driver_select_tab.Focus()
                                     baffle.Driver_select_tab.SelectedIndex = index
                                     Settle(baffle)
                                 Next
                                 Return mid.Select(Function(p) p.YValues(0)).ToArray()
                             End Function
            Dim after_woofer = Click_tabs({1, 0, 1})
            Assert.Equal(sizes, {BCD.Cabinet.Baffle.Driver1.height, BCD.Cabinet.Baffle.Driver2.height})
            Assert.Equal(center, BCD.Cabinet.Baffle.Driver1.center)
            ' The mid's point grid is its own whichever tab came before.
            Assert.Equal(after_woofer, Click_tabs({2, 1}))
            ' A plain click on an empty spot of the front view: the back wall is reached round the
            ' whole cabinet, as after the tab clicks.
            Raise(baffle.PictureBox1, "OnMouseMove", Mouse(Windows.Forms.MouseButtons.None, New Point(10, 10)))
            Raise(baffle.PictureBox1, "OnMouseUp", Mouse(Windows.Forms.MouseButtons.Left, New Point(10, 10)))
            Settle(baffle)
            Assert.Equal(after_woofer, mid.Select(Function(p) p.YValues(0)).ToArray())
            ' A tab clicked while the run after a drag still goes waits for it, so the woofer's
            ' response is the one a fresh run gives.
            Click_tabs({0})
            Dim at = BCD.Cabinet.Baffle.Driver1.center
            Drag(baffle.PictureBox1, at, New Point(at.X, at.Y - 10))
            Click_tabs({1})
            Dim Woofer_row = Function() Enumerable.Range(0, 500).Select(Function(n) Arrays.Baffle.Baffle_Response(0, n).Re).ToArray()
            Dim dragged = Woofer_row()
            Click_tabs({0})
            Assert.Equal(dragged, Woofer_row())
        Finally
            Close_all()
        End Try
    End Sub

    <Fact>
    Public Sub Two_way_tweeter_tab_is_driver3_with_its_own_response()
        Dim baffle = Open_baffle(True)
        Try
            Assert.Equal(BCD.Spkr.driver3.driver_name, baffle.Driver_select_tab.TabPages(1).Text)
            Dim woofer_1k = baffle.SPL_Chart.Series(0).Points(350).YValues(0)
            baffle.Driver_select_tab.Focus()
            baffle.Driver_select_tab.SelectedIndex = 1
            Assert.Equal(2, Box_and_Baffle_draw.driver_number)
            Settle(baffle)
            ' The tweeter's curve (series 2) and the driver3 row of the responses the crossover reads.
            Dim tweeter = baffle.SPL_Chart.Series(2).Points
            Assert.Equal(500, tweeter.Count)
            Assert.NotEqual(woofer_1k, tweeter(350).YValues(0))
            Assert.Equal(tweeter(350).YValues(0), 20 * Math.Log10(Mag(Arrays.Baffle.Baffle_Response(2, 350))), 6)
            ' Cone in the tweeter's displacement dialog shapes the tweeter, not the woofer.
            On_dialog(Function(f) TypeOf f Is Driver_displacement, Sub(f) DirectCast(f, Driver_displacement).Cone.PerformClick())
            baffle.Edit_Tweeter_disp_button.PerformClick()
            Assert.Equal(Driver_Shape_enum.Cone, BCD.Cabinet.Baffle.Driver3.driver_shape)
        Finally
            Close_all()
        End Try
    End Sub

End Class
