<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chart_options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Sample_chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSchemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSchemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Palette_ComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox_3D = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Depth_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Rotation_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Inclination_TrackBar = New System.Windows.Forms.TrackBar()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Back_color2 = New System.Windows.Forms.Button()
        Me.Back_color1 = New System.Windows.Forms.Button()
        Me.Back_gradient = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Chart_color2 = New System.Windows.Forms.Button()
        Me.Chart_color1 = New System.Windows.Forms.Button()
        Me.Chart_color_gradient = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Min_YGrid_color = New System.Windows.Forms.Button()
        Me.Min_XGrid_color = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Maj_YGrid_color = New System.Windows.Forms.Button()
        Me.Maj_XGrid_color = New System.Windows.Forms.Button()
        Me.Minor_Grid_Xenabled = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Minor_Grid_Yenabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Line_weight = New System.Windows.Forms.ComboBox()
        CType(Me.Sample_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Depth_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rotation_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Inclination_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Sample_chart
        '
        Me.Sample_chart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sample_chart.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        ChartArea1.Area3DStyle.IsRightAngleAxes = False
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.Area3DStyle.PointDepth = 30
        ChartArea1.Area3DStyle.Rotation = 5
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 1000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisX.MinorTickMark.Enabled = True
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea1.AxisY.MinorTickMark.Enabled = True
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        ChartArea1.BackSecondaryColor = System.Drawing.Color.MistyRose
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.Name = "ChartArea1"
        Me.Sample_chart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Sample_chart.Legends.Add(Legend1)
        Me.Sample_chart.Location = New System.Drawing.Point(2, 237)
        Me.Sample_chart.Name = "Sample_chart"
        Me.Sample_chart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Me.Sample_chart.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Black, System.Drawing.Color.Brown, System.Drawing.Color.Red, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Yellow, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Blue}
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "0"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "1"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "2"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Legend = "Legend1"
        Series4.Name = "3"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Legend = "Legend1"
        Series5.Name = "4"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "5"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series7.Legend = "Legend1"
        Series7.Name = "6"
        Me.Sample_chart.Series.Add(Series1)
        Me.Sample_chart.Series.Add(Series2)
        Me.Sample_chart.Series.Add(Series3)
        Me.Sample_chart.Series.Add(Series4)
        Me.Sample_chart.Series.Add(Series5)
        Me.Sample_chart.Series.Add(Series6)
        Me.Sample_chart.Series.Add(Series7)
        Me.Sample_chart.Size = New System.Drawing.Size(573, 238)
        Me.Sample_chart.TabIndex = 0
        Me.Sample_chart.Text = "Chart1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(575, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSchemeToolStripMenuItem, Me.SaveSchemeToolStripMenuItem, Me.SaveAsDefaultToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenSchemeToolStripMenuItem
        '
        Me.OpenSchemeToolStripMenuItem.Name = "OpenSchemeToolStripMenuItem"
        Me.OpenSchemeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenSchemeToolStripMenuItem.Text = "Open scheme"
        '
        'SaveSchemeToolStripMenuItem
        '
        Me.SaveSchemeToolStripMenuItem.Name = "SaveSchemeToolStripMenuItem"
        Me.SaveSchemeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveSchemeToolStripMenuItem.Text = "Save scheme"
        '
        'SaveAsDefaultToolStripMenuItem
        '
        Me.SaveAsDefaultToolStripMenuItem.Name = "SaveAsDefaultToolStripMenuItem"
        Me.SaveAsDefaultToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsDefaultToolStripMenuItem.Text = "Save as default"
        '
        'Palette_ComboBox
        '
        Me.Palette_ComboBox.FormattingEnabled = True
        Me.Palette_ComboBox.Items.AddRange(New Object() {"Bright", "Grayscale", "Excel", "Light", "Pastel", "EarthTones", "SemiTransparent", "Berry", "Chocolate", "Fire", "SeaGreen", "BrightPastel"})
        Me.Palette_ComboBox.Location = New System.Drawing.Point(27, 15)
        Me.Palette_ComboBox.Name = "Palette_ComboBox"
        Me.Palette_ComboBox.Size = New System.Drawing.Size(102, 21)
        Me.Palette_ComboBox.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBox_3D)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Depth_TrackBar)
        Me.GroupBox1.Controls.Add(Me.Rotation_TrackBar)
        Me.GroupBox1.Controls.Add(Me.Inclination_TrackBar)
        Me.GroupBox1.Location = New System.Drawing.Point(272, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 85)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "3D Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TrackBar1)
        Me.GroupBox2.Controls.Add(Me.TrackBar2)
        Me.GroupBox2.Controls.Add(Me.TrackBar3)
        Me.GroupBox2.Location = New System.Drawing.Point(-1, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 85)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "3D Options"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(231, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Depth"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(128, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Rotation"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(141, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "3D Enabled"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Inclination"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(199, 31)
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1.SmallChange = 10
        Me.TrackBar1.TabIndex = 2
        Me.TrackBar1.Tag = "rotation_3D"
        Me.TrackBar1.TickFrequency = 20
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(99, 31)
        Me.TrackBar2.Maximum = 90
        Me.TrackBar2.Minimum = -90
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBar2.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar2.SmallChange = 9
        Me.TrackBar2.TabIndex = 1
        Me.TrackBar2.Tag = "rotation_3D"
        Me.TrackBar2.TickFrequency = 18
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(2, 31)
        Me.TrackBar3.Maximum = 90
        Me.TrackBar3.Minimum = -90
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar3.SmallChange = 9
        Me.TrackBar3.TabIndex = 0
        Me.TrackBar3.Tag = "rotation_3D"
        Me.TrackBar3.TickFrequency = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(231, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Depth"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(112, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Rotation"
        '
        'CheckBox_3D
        '
        Me.CheckBox_3D.AutoSize = True
        Me.CheckBox_3D.Location = New System.Drawing.Point(141, 8)
        Me.CheckBox_3D.Name = "CheckBox_3D"
        Me.CheckBox_3D.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox_3D.TabIndex = 4
        Me.CheckBox_3D.Text = "3D Enabled"
        Me.CheckBox_3D.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Inclination"
        '
        'Depth_TrackBar
        '
        Me.Depth_TrackBar.Location = New System.Drawing.Point(179, 31)
        Me.Depth_TrackBar.Maximum = 200
        Me.Depth_TrackBar.Name = "Depth_TrackBar"
        Me.Depth_TrackBar.Size = New System.Drawing.Size(90, 45)
        Me.Depth_TrackBar.SmallChange = 10
        Me.Depth_TrackBar.TabIndex = 2
        Me.Depth_TrackBar.Tag = "rotation_3D"
        Me.Depth_TrackBar.TickFrequency = 20
        '
        'Rotation_TrackBar
        '
        Me.Rotation_TrackBar.Location = New System.Drawing.Point(89, 31)
        Me.Rotation_TrackBar.Maximum = 90
        Me.Rotation_TrackBar.Minimum = -90
        Me.Rotation_TrackBar.Name = "Rotation_TrackBar"
        Me.Rotation_TrackBar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Rotation_TrackBar.Size = New System.Drawing.Size(90, 45)
        Me.Rotation_TrackBar.SmallChange = 9
        Me.Rotation_TrackBar.TabIndex = 1
        Me.Rotation_TrackBar.Tag = "rotation_3D"
        Me.Rotation_TrackBar.TickFrequency = 18
        '
        'Inclination_TrackBar
        '
        Me.Inclination_TrackBar.Location = New System.Drawing.Point(2, 31)
        Me.Inclination_TrackBar.Maximum = 90
        Me.Inclination_TrackBar.Minimum = -90
        Me.Inclination_TrackBar.Name = "Inclination_TrackBar"
        Me.Inclination_TrackBar.Size = New System.Drawing.Size(90, 45)
        Me.Inclination_TrackBar.SmallChange = 9
        Me.Inclination_TrackBar.TabIndex = 0
        Me.Inclination_TrackBar.Tag = "rotation_3D"
        Me.Inclination_TrackBar.TickFrequency = 18
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Back_color2)
        Me.GroupBox3.Controls.Add(Me.Back_color1)
        Me.GroupBox3.Controls.Add(Me.Back_gradient)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 109)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(239, 60)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Background Colors (2D)"
        '
        'Back_color2
        '
        Me.Back_color2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Back_color2.Location = New System.Drawing.Point(170, 31)
        Me.Back_color2.Name = "Back_color2"
        Me.Back_color2.Size = New System.Drawing.Size(60, 23)
        Me.Back_color2.TabIndex = 9
        Me.Back_color2.Text = "Color2"
        Me.Back_color2.UseVisualStyleBackColor = True
        '
        'Back_color1
        '
        Me.Back_color1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Back_color1.Location = New System.Drawing.Point(11, 31)
        Me.Back_color1.Name = "Back_color1"
        Me.Back_color1.Size = New System.Drawing.Size(60, 23)
        Me.Back_color1.TabIndex = 8
        Me.Back_color1.Text = "Color1"
        Me.Back_color1.UseVisualStyleBackColor = True
        '
        'Back_gradient
        '
        Me.Back_gradient.FormattingEnabled = True
        Me.Back_gradient.Items.AddRange(New Object() {"Horizontal", "Vertical", "Center", "Diagonal", "None"})
        Me.Back_gradient.Location = New System.Drawing.Point(80, 33)
        Me.Back_gradient.Name = "Back_gradient"
        Me.Back_gradient.Size = New System.Drawing.Size(84, 21)
        Me.Back_gradient.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(101, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Gradient"
        '
        'OK_Button
        '
        Me.OK_Button.BackColor = System.Drawing.Color.DarkRed
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.Location = New System.Drawing.Point(526, 146)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(37, 79)
        Me.OK_Button.TabIndex = 12
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Chart_color2)
        Me.GroupBox4.Controls.Add(Me.Chart_color1)
        Me.GroupBox4.Controls.Add(Me.Chart_color_gradient)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(239, 61)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Chart Colors"
        '
        'Chart_color2
        '
        Me.Chart_color2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chart_color2.Location = New System.Drawing.Point(170, 31)
        Me.Chart_color2.Name = "Chart_color2"
        Me.Chart_color2.Size = New System.Drawing.Size(60, 23)
        Me.Chart_color2.TabIndex = 9
        Me.Chart_color2.Text = "Color2"
        Me.Chart_color2.UseVisualStyleBackColor = True
        '
        'Chart_color1
        '
        Me.Chart_color1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chart_color1.Location = New System.Drawing.Point(11, 31)
        Me.Chart_color1.Name = "Chart_color1"
        Me.Chart_color1.Size = New System.Drawing.Size(60, 23)
        Me.Chart_color1.TabIndex = 8
        Me.Chart_color1.Text = "Color1"
        Me.Chart_color1.UseVisualStyleBackColor = True
        '
        'Chart_color_gradient
        '
        Me.Chart_color_gradient.FormattingEnabled = True
        Me.Chart_color_gradient.Items.AddRange(New Object() {"Horizontal", "Vertical", "Center", "Diagonal", "None"})
        Me.Chart_color_gradient.Location = New System.Drawing.Point(80, 33)
        Me.Chart_color_gradient.Name = "Chart_color_gradient"
        Me.Chart_color_gradient.Size = New System.Drawing.Size(80, 21)
        Me.Chart_color_gradient.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Gradient"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Min_YGrid_color)
        Me.GroupBox5.Controls.Add(Me.Min_XGrid_color)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Maj_YGrid_color)
        Me.GroupBox5.Controls.Add(Me.Maj_XGrid_color)
        Me.GroupBox5.Controls.Add(Me.Minor_Grid_Xenabled)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Minor_Grid_Yenabled)
        Me.GroupBox5.Location = New System.Drawing.Point(273, 139)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(238, 86)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Grid Options"
        '
        'Min_YGrid_color
        '
        Me.Min_YGrid_color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Min_YGrid_color.Location = New System.Drawing.Point(178, 54)
        Me.Min_YGrid_color.Margin = New System.Windows.Forms.Padding(0)
        Me.Min_YGrid_color.Name = "Min_YGrid_color"
        Me.Min_YGrid_color.Size = New System.Drawing.Size(52, 23)
        Me.Min_YGrid_color.TabIndex = 23
        Me.Min_YGrid_color.Text = "Y color"
        Me.Min_YGrid_color.UseVisualStyleBackColor = True
        '
        'Min_XGrid_color
        '
        Me.Min_XGrid_color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Min_XGrid_color.Location = New System.Drawing.Point(92, 54)
        Me.Min_XGrid_color.Margin = New System.Windows.Forms.Padding(0)
        Me.Min_XGrid_color.Name = "Min_XGrid_color"
        Me.Min_XGrid_color.Size = New System.Drawing.Size(50, 23)
        Me.Min_XGrid_color.TabIndex = 22
        Me.Min_XGrid_color.Text = "X color"
        Me.Min_XGrid_color.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Major grid"
        '
        'Maj_YGrid_color
        '
        Me.Maj_YGrid_color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Maj_YGrid_color.ForeColor = System.Drawing.Color.White
        Me.Maj_YGrid_color.Location = New System.Drawing.Point(168, 16)
        Me.Maj_YGrid_color.Name = "Maj_YGrid_color"
        Me.Maj_YGrid_color.Size = New System.Drawing.Size(60, 23)
        Me.Maj_YGrid_color.TabIndex = 20
        Me.Maj_YGrid_color.Text = "Y color"
        Me.Maj_YGrid_color.UseVisualStyleBackColor = True
        '
        'Maj_XGrid_color
        '
        Me.Maj_XGrid_color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Maj_XGrid_color.ForeColor = System.Drawing.Color.White
        Me.Maj_XGrid_color.Location = New System.Drawing.Point(79, 16)
        Me.Maj_XGrid_color.Margin = New System.Windows.Forms.Padding(0)
        Me.Maj_XGrid_color.Name = "Maj_XGrid_color"
        Me.Maj_XGrid_color.Size = New System.Drawing.Size(60, 23)
        Me.Maj_XGrid_color.TabIndex = 10
        Me.Maj_XGrid_color.Text = "X color"
        Me.Maj_XGrid_color.UseVisualStyleBackColor = True
        '
        'Minor_Grid_Xenabled
        '
        Me.Minor_Grid_Xenabled.AutoSize = True
        Me.Minor_Grid_Xenabled.Location = New System.Drawing.Point(71, 59)
        Me.Minor_Grid_Xenabled.Name = "Minor_Grid_Xenabled"
        Me.Minor_Grid_Xenabled.Size = New System.Drawing.Size(15, 14)
        Me.Minor_Grid_Xenabled.TabIndex = 19
        Me.Minor_Grid_Xenabled.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Minor grid"
        '
        'Minor_Grid_Yenabled
        '
        Me.Minor_Grid_Yenabled.AutoSize = True
        Me.Minor_Grid_Yenabled.Location = New System.Drawing.Point(160, 59)
        Me.Minor_Grid_Yenabled.Name = "Minor_Grid_Yenabled"
        Me.Minor_Grid_Yenabled.Size = New System.Drawing.Size(15, 14)
        Me.Minor_Grid_Yenabled.TabIndex = 9
        Me.Minor_Grid_Yenabled.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Line_weight)
        Me.GroupBox6.Controls.Add(Me.Palette_ComboBox)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 181)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(239, 44)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Line Palette / Thickness"
        '
        'Line_weight
        '
        Me.Line_weight.FormattingEnabled = True
        Me.Line_weight.Items.AddRange(New Object() {"1", "2", "3"})
        Me.Line_weight.Location = New System.Drawing.Point(158, 15)
        Me.Line_weight.Name = "Line_weight"
        Me.Line_weight.Size = New System.Drawing.Size(72, 21)
        Me.Line_weight.TabIndex = 16
        '
        'chart_options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 475)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Sample_chart)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox6)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "chart_options"
        Me.Text = "Chart Options"
        CType(Me.Sample_chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Depth_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rotation_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Inclination_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSchemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSchemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Palette_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Depth_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Rotation_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_3D As System.Windows.Forms.CheckBox
    Friend WithEvents SaveAsDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Public WithEvents Sample_chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Private WithEvents Inclination_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Private WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Back_gradient As System.Windows.Forms.ComboBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Back_color1 As System.Windows.Forms.Button
    Friend WithEvents Back_color2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Chart_color2 As System.Windows.Forms.Button
    Friend WithEvents Chart_color1 As System.Windows.Forms.Button
    Friend WithEvents Chart_color_gradient As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Minor_Grid_Yenabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Minor_Grid_Xenabled As System.Windows.Forms.CheckBox
    Friend WithEvents Maj_YGrid_color As System.Windows.Forms.Button
    Friend WithEvents Maj_XGrid_color As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Min_YGrid_color As System.Windows.Forms.Button
    Friend WithEvents Min_XGrid_color As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Line_weight As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
