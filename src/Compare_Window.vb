' Shows up to three designs side by side: charts of SPL, excursion and power against frequency,
' plus a column of result boxes for each design. Each chart holds three series, indexed 0 to 2,
' filled from the 500-point shared arrays Frequency, SPL_Compare, Excursion_Compare and
' Power_Compare. On load the form styles itself, sets Main.Compare_window_open_flag and fills the
' charts. Later, Update_Comparison_delegate fills the result column chosen by Design_Number and
' rebuilds all three charts. The same arrays and box values are copied into save_it for XML
' export, or the charts and the whole form can be saved as images or printed.
Imports PSD_Lite.Box_model
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization


Public Class Compare_Window


    ''' <summary>
    ''' Holds the last screen capture of the form and is drawn by the PrintPage handler, so
    ''' CaptureScreen must run before each print.
    ''' </summary>
    Dim memoryImage As Bitmap

    ''' <summary>
    ''' Holds the snapshot that Copy_To_Save_object fills and the XML save writes out; it is reused
    ''' across saves, so each save overwrites it.
    ''' </summary>
    Public save_it As Save_Object = New Save_Object

    Private Sub Compare_Window_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Color_Chooser.Color_set(Me)
        Set_Read_Only_Color()

        ' Set here and cleared in the Closing handler, so the flag is True only while this form is
        ' open.
        Main.Compare_window_open_flag = True


        ' Array_Init appends points without clearing, so it suits only the empty series present at
        ' load; Update_charts clears before refilling.
        Array_Init()
        ' Setting these labels fires the TextChanged handlers, which give the chart series the
        ' same names.
        Textbox_init()
        SPL_chart_init()


    End Sub


    Private Sub Compare_Window_closing(sender As Object, e As EventArgs) Handles Me.Closing

        Main.Compare_window_open_flag = False

    End Sub
    ''' <summary>
    ''' Adds all 500 points of every design to each chart in one pass, in design-major order; a
    ''' second call would append another 500 points per series.
    ''' </summary>
    Public Sub Array_Init()

        For design As Integer = 0 To 2
            For index = 0 To 499

                SPL_Chart.Series(design).Points.AddXY(Frequency(index), SPL_Compare(design, index))
                Excursion_Chart.Series(design).Points.AddXY(Frequency(index), Excursion_Compare(design, index))
                Power_Chart.Series(design).Points.AddXY(Frequency(index), Power_Compare(design, index))


            Next index
        Next design
    End Sub

    ''' <summary>
    ''' Default captions; the user may edit them later, and each edit renames the matching series in
    ''' all three charts.
    ''' </summary>
    Public Sub Textbox_init()

        Chart_label_1.Text = "Design 1"
        Chart_label_2.Text = "Design 2"
        Chart_label_3.Text = "Design 3"

    End Sub
    ''' <summary>
    ''' Gives every result box the standard control background so it looks different from the
    ''' editable fields; only the colour changes.
    ''' </summary>
    Public Sub Set_Read_Only_Color()

        F3_1.BackColor = SystemColors.Control
        F10_1.BackColor = SystemColors.Control
        Max_SPL_1.BackColor = SystemColors.Control
        Excursion_1.BackColor = SystemColors.Control
        Rumble_FC_1.BackColor = SystemColors.Control
        MFBP_FC_1.BackColor = SystemColors.Control

        F3_2.BackColor = SystemColors.Control
        F10_2.BackColor = SystemColors.Control
        Max_SPL_2.BackColor = SystemColors.Control
        Excursion_2.BackColor = SystemColors.Control
        Rumble_FC_2.BackColor = SystemColors.Control
        MFBP_FC_2.BackColor = SystemColors.Control

        F3_3.BackColor = SystemColors.Control
        F10_3.BackColor = SystemColors.Control
        Max_SPL_3.BackColor = SystemColors.Control
        Excursion_3.BackColor = SystemColors.Control
        Rumble_FC_3.BackColor = SystemColors.Control
        MFBP_FC_3.BackColor = SystemColors.Control


    End Sub

    ''' <summary>
    ''' Writes the current results into the column picked by Design_Number: 0, 1 and 2 map to
    ''' columns 1, 2 and 3, and any other value updates nothing. Math.Round to one decimal uses
    ''' banker's rounding, so 2.25 becomes 2.2. Str then adds a leading space for non-negative
    ''' values, so 34.56 shows as " 34.6". Str always writes a period as the decimal point, which
    ''' matches what Val reads back in Copy_To_Save_object.
    ''' </summary>
    Public Sub update_textboxes()

        Select Case Design_Number
            Case 0

                F3_1.Text = Str(Math.Round(F3, 1))
                F10_1.Text = Str(Math.Round(F10, 1))
                Max_SPL_1.Text = Str(Math.Round(F0, 1))
                Excursion_1.Text = Str(Math.Round(Peak_Cone_excursion, 1))
                Rumble_FC_1.Text = Str(Math.Round(BCD.Amp.Active_Filters.Rumble.freq, 1))
                MFBP_FC_1.Text = Str(Math.Round(BCD.Amp.Active_Filters.MFBP.freq, 1))

            Case 1

                F3_2.Text = Str(Math.Round(F3, 1))
                F10_2.Text = Str(Math.Round(F10, 1))
                Max_SPL_2.Text = Str(Math.Round(F0, 1))
                Excursion_2.Text = Str(Math.Round(Peak_Cone_excursion, 1))
                Rumble_FC_2.Text = Str(Math.Round(BCD.Amp.Active_Filters.Rumble.freq, 1))
                MFBP_FC_2.Text = Str(Math.Round(BCD.Amp.Active_Filters.MFBP.freq, 1))

            Case 2

                F3_3.Text = Str(Math.Round(F3, 1))
                F10_3.Text = Str(Math.Round(F10, 1))
                Max_SPL_3.Text = Str(Math.Round(F0, 1))
                Excursion_3.Text = Str(Math.Round(Peak_Cone_excursion, 1))
                Rumble_FC_3.Text = Str(Math.Round(BCD.Amp.Active_Filters.Rumble.freq, 1))
                MFBP_FC_3.Text = Str(Math.Round(BCD.Amp.Active_Filters.MFBP.freq, 1))

        End Select
    End Sub

    ''' <summary>
    ''' Entry point for refreshing the window: the result boxes first, then all three charts.
    ''' </summary>
    Public Sub Update_Comparison_delegate()


        update_textboxes()
        Update_charts()

    End Sub


    Public Sub Update_charts()

        ' Select moves focus to the chart before its series are rebuilt.
        SPL_Chart.Select()
        SPL_Chart.Series(0).Points.Clear()
        SPL_Chart.Series(1).Points.Clear()
        SPL_Chart.Series(2).Points.Clear()

        ' Here the loop runs frequency-major, unlike Array_Init, but each series still receives
        ' its points in rising index order, so the plotted lines are the same.
        For index = 0 To 499
            For design As Integer = 0 To 2

                SPL_Chart.Series(design).Points.AddXY(Frequency(index), SPL_Compare(design, index))

            Next design
        Next index

        ' A disabled series keeps its points and is only hidden, so enabling it again needs no
        ' rebuild.
        SPL_Chart.Series(0).Enabled = Design_1_enabled
        SPL_Chart.Series(1).Enabled = Design_2_enabled
        SPL_Chart.Series(2).Enabled = Design_3_enabled

        Excursion_Chart.Select()
        Excursion_Chart.Series(0).Points.Clear()
        Excursion_Chart.Series(1).Points.Clear()
        Excursion_Chart.Series(2).Points.Clear()

        For index = 0 To 499
            For design As Integer = 0 To 2
                Excursion_Chart.Series(design).Points.AddXY(Frequency(index), Excursion_Compare(design, index))
            Next design
        Next index

        Excursion_Chart.Series(0).Enabled = Design_1_enabled
        Excursion_Chart.Series(1).Enabled = Design_2_enabled
        Excursion_Chart.Series(2).Enabled = Design_3_enabled


        Power_Chart.Select()
        Power_Chart.Series(0).Points.Clear()
        Power_Chart.Series(1).Points.Clear()
        Power_Chart.Series(2).Points.Clear()

        For index = 0 To 499
            For design As Integer = 0 To 2
                Power_Chart.Series(design).Points.AddXY(Frequency(index), Power_Compare(design, index))
            Next design
        Next index

        Power_Chart.Series(0).Enabled = Design_1_enabled
        Power_Chart.Series(1).Enabled = Design_2_enabled
        Power_Chart.Series(2).Enabled = Design_3_enabled

        Power_Chart.Series(0).Enabled = Design_1_enabled
        Power_Chart.Series(1).Enabled = Design_2_enabled
        Power_Chart.Series(2).Enabled = Design_3_enabled


    End Sub

    ''' <summary>
    ''' Series names are what the chart legends show, so the label text becomes the legend entry for
    ''' design 1 in every chart.
    ''' </summary>
    Private Sub Chart_label_1_TextChanged(sender As Object, e As EventArgs) Handles Chart_label_1.TextChanged

        SPL_Chart.Series(0).Name = Chart_label_1.Text
        Excursion_Chart.Series(0).Name = Chart_label_1.Text
        Power_Chart.Series(0).Name = Chart_label_1.Text


    End Sub

    Private Sub Chart_label_2_TextChanged(sender As Object, e As EventArgs) Handles Chart_label_2.TextChanged

        SPL_Chart.Series(1).Name = Chart_label_2.Text
        Excursion_Chart.Series(1).Name = Chart_label_2.Text
        Power_Chart.Series(1).Name = Chart_label_2.Text

    End Sub

    Private Sub Chart_label_3_TextChanged(sender As Object, e As EventArgs) Handles Chart_label_3.TextChanged

        SPL_Chart.Series(2).Name = Chart_label_3.Text
        Excursion_Chart.Series(2).Name = Chart_label_3.Text
        Power_Chart.Series(2).Name = Chart_label_3.Text

    End Sub

    ''' <summary>
    ''' Applies the project's chart options, covering 3D view, colours, gradients, palette, grids
    ''' and line width, to the SPL chart only; the excursion and power charts keep their designer
    ''' styling. get_color_from_XML turns each stored HTML colour string into a Color.
    ''' </summary>
    Public Sub SPL_chart_init()

        SPL_Chart.ChartAreas(0).Area3DStyle.Enable3D = BCD.Project.Chart_options.Area3DStyle
        SPL_Chart.ChartAreas(0).Area3DStyle.Inclination = BCD.Project.Chart_options.Inclination
        SPL_Chart.ChartAreas(0).Area3DStyle.Rotation = BCD.Project.Chart_options.Rotation
        SPL_Chart.ChartAreas(0).Area3DStyle.PointDepth = BCD.Project.Chart_options.PointDepth

        SPL_Chart.ChartAreas(0).BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_back_color_HTML)
        SPL_Chart.ChartAreas(0).BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.chart_sec_back_color_HTML)

        SPL_Chart.ChartAreas(0).BackGradientStyle = BCD.Project.Chart_options.Chart_gradient_style

        SPL_Chart.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Background_color_HTML)
        SPL_Chart.BackSecondaryColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Sec_back_color_HTML)
        SPL_Chart.BackGradientStyle = BCD.Project.Chart_options.Back_gradient_style

        Me.SPL_Chart.Palette = BCD.Project.Chart_options.Line_palette


        ' Loops over every series the chart holds at this point, not just the three designs.
        For index = 0 To SPL_Chart.Series.Count - 1
            SPL_Chart.Series(index).BorderWidth = BCD.Project.Chart_options.Line_thickness
        Next

        SPL_Chart.ChartAreas(0).AxisX.MinorGrid.Enabled = BCD.Project.Chart_options.X_Minor_Grid
        SPL_Chart.ChartAreas(0).AxisY.MinorGrid.Enabled = BCD.Project.Chart_options.Y_Minor_Grid
        SPL_Chart.ChartAreas(0).AxisX.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_Axis_color_HTML)
        SPL_Chart.ChartAreas(0).AxisY.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_Axis_color_HTML)
        SPL_Chart.ChartAreas(0).AxisX.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.X_MinorAxis_color_HTML)
        SPL_Chart.ChartAreas(0).AxisY.MinorGrid.LineColor = Color_Chooser.get_color_from_XML(BCD.Project.Chart_options.Y_MinorAxis_color_HTML)

        ' Makes design 3 one pixel thicker than the rest; with Line_thickness 2, series 2 is drawn
        ' 3 wide.
        SPL_Chart.Series(2).BorderWidth = BCD.Project.Chart_options.Line_thickness + 1

    End Sub

    Private Sub PrintFormToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFormToolStripMenuItem.Click
        ' The capture must finish before Print, because PrintPage only draws the stored image.
        CaptureScreen()
        PrintDocument1.Print()

    End Sub

    Private Sub printDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Draws the capture at the page's top-left corner at its own pixel size, with no scaling
        ' to the page.
        e.Graphics.DrawImage(memoryImage, 0, 0)

    End Sub

    ''' <summary>
    ''' Copies the screen pixels inside the form's current bounds, so any window covering the form
    ''' is captured too. The Bitmap takes its resolution from the form's Graphics. The old image is
    ''' disposed before being replaced, so repeated prints hold only one bitmap.
    ''' </summary>
    Public Sub CaptureScreen()

        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        ' The form's Graphics only supplies resolution, so it can be disposed as soon as the
        ' bitmap exists.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        myGraphics.Dispose()
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' Location and Size are the outer bounds, so the title bar and border are included.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()

    End Sub


    ''' <summary>
    ''' The dialog result is not checked; a cancelled dialog leaves FileName empty, and the test
    ''' below then skips the save.
    ''' </summary>
    Private Sub SPLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SPLToolStripMenuItem.Click

        Dim filename As String

        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "JPG image |*.jpg"
        saveFileDialog1.ShowDialog()
        filename = saveFileDialog1.FileName

        ' The data is written as JPEG whatever extension the user typed.
        If filename <> "" Then SPL_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)


    End Sub

    ''' <summary>
    ''' Same flow as the SPL export, but for the excursion chart.
    ''' </summary>
    Private Sub ExcursionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcursionToolStripMenuItem.Click
        Dim filename As String

        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "JPG image |*.jpg"
        saveFileDialog1.ShowDialog()
        filename = saveFileDialog1.FileName

        If filename <> "" Then Excursion_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)


    End Sub

    ''' <summary>
    ''' Same flow as the SPL export, but for the power chart.
    ''' </summary>
    Private Sub PowerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PowerToolStripMenuItem.Click
        Dim filename As String

        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "JPG image |*.jpg"
        saveFileDialog1.ShowDialog()
        filename = saveFileDialog1.FileName

        If filename <> "" Then Power_Chart.SaveImage(filename, DataVisualization.Charting.ChartImageFormat.Jpeg)

    End Sub

    Private Sub SaveDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveDataToolStripMenuItem.Click

        Dim SaveFile As SaveFileDialog = New SaveFileDialog
        Dim myStream As Stream = Nothing

        ' The snapshot is filled before the dialog opens, so it changes even when the user
        ' cancels.
        Copy_To_Save_object()

        SaveFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFile.Filter = "xml files (*.xml)|*.xml|All files (*.*)|*.*"

        If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim FILE_NAME = SaveFile.FileName
            ' XmlSerializer writes save_it's public members into the chosen file, replacing any
            ' file already there.
            Dim writer As New System.Xml.Serialization.XmlSerializer(GetType(Save_Object))

            Dim file As New System.IO.StreamWriter(FILE_NAME)
            writer.Serialize(file, save_it)
            file.Close()

        End If

    End Sub

    ''' <summary>
    ''' Copies every result box, label and description, plus all three designs' curves, into
    ''' save_it. Val reads the leading number of each box, skips the leading space that Str adds and
    ''' gives 0 for an empty or non-numeric box; CSng then stores it as Single.
    ''' </summary>
    Sub Copy_To_Save_object()

        save_it.Description_1 = Description_1.Text
        save_it.Chart_Label_1 = Chart_label_1.Text
        save_it.Rumble_FC_1 = CSng(Val(Rumble_FC_1.Text))
        save_it.MFBP_FC_1 = CSng(Val(MFBP_FC_1.Text))
        save_it.F3_1 = CSng(Val(F3_1.Text))
        save_it.F10_1 = CSng(Val(F10_1.Text))
        save_it.Max_SPL_1 = CSng(Val(Max_SPL_1.Text))
        save_it.Excursion_1 = CSng(Val(Excursion_1.Text))

        save_it.Description_2 = Description_2.Text
        save_it.Chart_Label_2 = Chart_label_2.Text
        save_it.Rumble_FC_2 = CSng(Val(Rumble_FC_2.Text))
        save_it.MFBP_FC_2 = CSng(Val(MFBP_FC_2.Text))
        save_it.F3_2 = CSng(Val(F3_2.Text))
        save_it.F10_2 = CSng(Val(F10_2.Text))
        save_it.Max_SPL_2 = CSng(Val(Max_SPL_2.Text))
        save_it.Excursion_2 = CSng(Val(Excursion_2.Text))

        save_it.Description_3 = Description_3.Text
        save_it.Chart_Label_3 = Chart_label_3.Text
        save_it.Rumble_FC_3 = CSng(Val(Rumble_FC_3.Text))
        save_it.MFBP_FC_3 = CSng(Val(MFBP_FC_3.Text))
        save_it.F3_3 = CSng(Val(F3_3.Text))
        save_it.F10_3 = CSng(Val(F10_3.Text))
        save_it.Max_SPL_3 = CSng(Val(Max_SPL_3.Text))
        save_it.Excursion_3 = CSng(Val(Excursion_3.Text))

        ' Copies indexes 0 to 499, so each array in save_it must hold at least 500 elements or the
        ' copy throws partway.
        For index = 0 To 499

            save_it.SPL_Compare_1(index) = SPL_Compare(0, index)
            save_it.Excursion_Compare_1(index) = Excursion_Compare(0, index)
            save_it.Power_Compare_1(index) = Power_Compare(0, index)

            save_it.SPL_Compare_2(index) = SPL_Compare(1, index)
            save_it.Excursion_Compare_2(index) = Excursion_Compare(1, index)
            save_it.Power_Compare_2(index) = Power_Compare(1, index)


            save_it.SPL_Compare_3(index) = SPL_Compare(2, index)
            save_it.Excursion_Compare_3(index) = Excursion_Compare(2, index)
            save_it.Power_Compare_3(index) = Power_Compare(2, index)

        Next index

    End Sub

    Sub Copy_From_Save_object()

    End Sub

End Class
