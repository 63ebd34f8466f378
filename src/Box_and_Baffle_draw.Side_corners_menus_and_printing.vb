Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    '*****************************
    'Polygon points from P
    '*****************************
    ''' <summary>
    ''' Draw_boxes and the corner insert/delete routines fill P(0..19) first. Only the first
    ''' number_of_corners points belong to the outline, so the polygon gets exactly that many.
    ''' The outline's hit boxes are rebuilt too, so a corner just inserted or deleted can be
    ''' picked at once.
    ''' </summary>
    Sub Add_point_to_front_polygon()
        ReDim Front_PolyPoints(Box.front_view.number_of_corners - 1)
        Array.Copy(P, Front_PolyPoints, Box.front_view.number_of_corners)
        Bounding_boxes.Segment_front_bounding_boxes()
    End Sub

    ''' <summary>
    ''' The inner outline has one inner corner per outer corner.
    ''' </summary>
    Sub Add_point_to_inner_front_polygon()
        ReDim Front_Inner_PolyPoints(Box.front_view.number_of_corners - 1)
        Array.Copy(P, Front_Inner_PolyPoints, Box.front_view.number_of_corners)
    End Sub

    Sub Add_point_to_side_polygon()
        ReDim Side_PolyPoints(Box.side_view.number_of_corners - 1)
        Array.Copy(P, Side_PolyPoints, Box.side_view.number_of_corners)
        Bounding_boxes.Segment_side_bounding_boxes()
    End Sub

    Sub Add_point_to_inner_side_polygon()
        ReDim Side_Inner_PolyPoints(Box.side_view.number_of_corners - 1)
        Array.Copy(P, Side_Inner_PolyPoints, Box.side_view.number_of_corners)
    End Sub

    '*****************************
    'Side view corners (right click)
    '*****************************
    Private Sub Context_Insert_side_Opening(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Context_Insert_side.Click

        If Context_Insert_side.Items(0).Selected = True Then Insert_Point_at_side_segment(Right_click_point, Active_segment)

    End Sub
    Private Sub Context_Delete_side_Opening(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Context_Delete_side.Click

        If Context_Delete_side.Items(0).Selected = True Then Delete_Point_at_side_segment(Active_corner)

    End Sub
    ''' <summary>
    ''' Same as Insert_Point_at_front_segment, on the side view's corners.
    ''' </summary>
    Sub Insert_Point_at_side_segment(ByVal P_seg, ByVal seg_number)

        If BCD.Cabinet.Box.Side_Dimensions.number_of_corners < 19 Then
            BCD.Cabinet.Box.Side_Dimensions.number_of_corners += 1
            Box.side_view.number_of_corners = BCD.Cabinet.Box.Side_Dimensions.number_of_corners
            ' Adding point to polygon
            For n = Box.side_view.number_of_corners - 1 To seg_number + 1 Step -1
                Box.side_view.corner(n) = Box.side_view.corner(n - 1)
            Next
            Box.side_view.corner(seg_number + 1) = P_seg
            For i = 0 To 19
                P(i) = Box.side_view.corner(i)
            Next
            Add_point_to_side_polygon()
        End If

    End Sub
    Sub Delete_Point_at_side_segment(ByVal corner_number)

        If BCD.Cabinet.Box.Side_Dimensions.number_of_corners > 4 Then
            BCD.Cabinet.Box.Side_Dimensions.number_of_corners -= 1
            Box.side_view.number_of_corners = BCD.Cabinet.Box.Side_Dimensions.number_of_corners
            ' Subtracting point from polygon
            For n = corner_number To Box.side_view.number_of_corners - 1
                Box.side_view.corner(n) = Box.side_view.corner(n + 1)
            Next
            For i = 0 To 19
                P(i) = Box.side_view.corner(i)
            Next
            ' As a drag ends: both outlines, labels, volume and response, then repaint.
            Draw_boxes() : update_labels() : PictureBox2_mouseup(Nothing, Nothing)
            PictureBox1.Refresh() : PictureBox2.Refresh()
        End If

    End Sub

    '*****************************
    'Port volume presets
    '*****************************
    ''' <summary>
    ''' The port volume box's menu. Sizes are in inches as the menu names them: diameter by length
    ''' for the round ports, so 2" by 4" is pi * 1^2 * 4 = 12.57 in^3 = 0.206 L. The slot is 3" by
    ''' 8" by 1/2", 12 in^3. The volume is stored in liters and the net volume is worked out again.
    ''' </summary>
    Private Sub Port_preset_Click(sender As System.Object, e As System.EventArgs) Handles Port_2x4.Click, Port_2x5.Click, Port_2x6.Click, Port_3x6.Click, Port_3x8.Click, Slot_3x8.Click, Pipe_4x10.Click
        Dim port_cubic_inches As Double

        Select Case sender.Name
            Case "Port_2x4"
                Port_OD = 2 : Port_length = 4
            Case "Port_2x5"
                Port_OD = 2 : Port_length = 5
            Case "Port_2x6"
                Port_OD = 2 : Port_length = 6
            Case "Port_3x6"
                Port_OD = 3 : Port_length = 6
            Case "Port_3x8", "Slot_3x8"
                Port_OD = 3 : Port_length = 8
            Case "Pipe_4x10"
                Port_OD = 4 : Port_length = 10
        End Select
        If sender Is Slot_3x8 Then
            port_cubic_inches = Port_OD * Port_length * 0.5
        Else
            port_cubic_inches = (Port_OD / 2) ^ 2 * PI * Port_length
        End If

        BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume = port_cubic_inches / 12 / 12 / 12 / 0.035315
        Woofer_Port_vol_textbox.Text = Units.Liters_to_units(BCD.Spkr.driver1.Enclosure.Misc_dimensions.Port_volume, Internal_vol_Units_Flag)
        Calculate_volume(driver_number)
    End Sub

    '*****************************
    'File, Print/Save Image and Help menus
    '*****************************
    ''' <summary>
    ''' Writes the chosen driver's baffle response: frequency, dB and phase in degrees, one line
    ''' per point, as Box_model writes its spliced response.
    ''' </summary>
    Private Sub SaveFRDResponseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveWooferFRDResponseToolStripMenuItem.Click, SaveMidrangeFRDResponseToolStripMenuItem.Click, SaveTweeterFRDResponseToolStripMenuItem.Click
        Dim driver As Integer = driver_enum.Driver1
        If sender Is SaveMidrangeFRDResponseToolStripMenuItem Then driver = driver_enum.Driver2
        If sender Is SaveTweeterFRDResponseToolStripMenuItem Then driver = driver_enum.Driver3

        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog1.Filter = "frd files (*.frd)|*.frd|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim data As String
            Dim dB, degrees As Double
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            For k = 0 To 499
                dB = 20 * Math.Log10(Mag(Arrays.Baffle.Baffle_Response(driver, k)))
                degrees = (180 / PI) * Math.Atan2(Arrays.Baffle.Baffle_Response(driver, k).Im, Arrays.Baffle.Baffle_Response(driver, k).Re)
                data = Str(Math.Round(Frequency(k), 2)) & "  " & Str(Math.Round(dB, 2)) & "  " & Str(Math.Round(degrees, 2))
                writer.WriteLine(data)
            Next
            writer.Close()
        End If
    End Sub

    Private Sub AmplitudeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AmplitudeToolStripMenuItem.Click
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        ' Cancelling the dialog writes no file.
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        SPL_Chart.SaveImage(saveFileDialogue1.FileName, ChartImageFormat.Jpeg)
    End Sub

    Private Sub PhaseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PhaseToolStripMenuItem.Click
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Phase_Chart.SaveImage(saveFileDialogue1.FileName, ChartImageFormat.Jpeg)
    End Sub

    Private Sub PrintPageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintPageToolStripMenuItem.Click
        ' PrintPage draws memoryImage, so the capture must come first.
        CaptureScreen()
        PrintDocument1.Print()
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Copies the screen pixels at the form's location, so a window lying over the form is
    ''' captured too. The previous capture is disposed first.
    ''' </summary>
    Public Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        myGraphics.Dispose()
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
    End Sub

    Private Sub User_Manual_MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles User_Manual_MenuItem.Click
        Dim frm As Web_browser = New Web_browser
        frm.Show()
        frm.WebBrowser1.Navigate("http://www.speaker-help.example/Software/Online_help/Shared/Box_and_Baffle.htm")
    End Sub

    Private Sub Diffraction_Model_MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Diffraction_Model_MenuItem.Click
        Dim frm As Web_browser = New Web_browser
        frm.Show()
        frm.WebBrowser1.Navigate("http://www.speaker-help.example/Software/Online_help/Shared/Diffraction_model.htm")
    End Sub

End Class
