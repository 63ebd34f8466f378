<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Optimizer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Optimizer))
        Me.Amp_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Max_Peak_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MFBP_R3_label = New System.Windows.Forms.Label()
        Me.R3_Label = New System.Windows.Forms.Label()
        Me.MFBP_R2_label = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MFBP_R1_label = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MFBP_C1_label = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rumble_R2_label = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Rumble_R1_label = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Rumble_C1_label = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Rumble_C2_label = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Run_Button = New System.Windows.Forms.Button()
        Me.Max_Freq_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Min_Freq_TrackBar = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Experimental_RadioButton = New System.Windows.Forms.RadioButton()
        Me.All_Components_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Caps_Only_RadioButton = New System.Windows.Forms.RadioButton()
        Me.C1_C2_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Max_Peak_trackbar = New System.Windows.Forms.TrackBar()
        Me.Atten_10Hz_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Atten_10Hz_TextBox = New System.Windows.Forms.TextBox()
        Me.Restore_defaults_CheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.Amp_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Max_Freq_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Min_Freq_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Max_Peak_trackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Atten_10Hz_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Amp_Chart
        '
        Me.Amp_Chart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 113
        ChartArea1.AxisX.Minimum = 10
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.Name = "ChartArea1"
        Me.Amp_Chart.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Amp_Chart.Legends.Add(Legend1)
        Me.Amp_Chart.Location = New System.Drawing.Point(1, 313)
        Me.Amp_Chart.Name = "Amp_Chart"
        Me.Amp_Chart.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Berry
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Color = System.Drawing.Color.Maroon
        Series1.CustomProperties = "EmptyPointValue=Zero"
        Series1.Legend = "Legend1"
        Series1.Name = "Rumble"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "MFBP"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "Driver/Cabinet"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Legend = "Legend1"
        Series4.Name = "Total SPL"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Max SPL"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "Freq Range"
        Me.Amp_Chart.Series.Add(Series1)
        Me.Amp_Chart.Series.Add(Series2)
        Me.Amp_Chart.Series.Add(Series3)
        Me.Amp_Chart.Series.Add(Series4)
        Me.Amp_Chart.Series.Add(Series5)
        Me.Amp_Chart.Series.Add(Series6)
        Me.Amp_Chart.Size = New System.Drawing.Size(647, 292)
        Me.Amp_Chart.TabIndex = 23
        Me.Amp_Chart.Text = "Chart1"
        '
        'Max_Peak_TextBox
        '
        Me.Max_Peak_TextBox.Location = New System.Drawing.Point(194, 141)
        Me.Max_Peak_TextBox.Name = "Max_Peak_TextBox"
        Me.Max_Peak_TextBox.Size = New System.Drawing.Size(28, 20)
        Me.Max_Peak_TextBox.TabIndex = 24
        Me.Max_Peak_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MFBP_R3_label)
        Me.GroupBox1.Controls.Add(Me.R3_Label)
        Me.GroupBox1.Controls.Add(Me.MFBP_R2_label)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.MFBP_R1_label)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.MFBP_C1_label)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(540, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(88, 88)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MFBP Filter"
        '
        'MFBP_R3_label
        '
        Me.MFBP_R3_label.AutoSize = True
        Me.MFBP_R3_label.Location = New System.Drawing.Point(29, 68)
        Me.MFBP_R3_label.Name = "MFBP_R3_label"
        Me.MFBP_R3_label.Size = New System.Drawing.Size(22, 13)
        Me.MFBP_R3_label.TabIndex = 8
        Me.MFBP_R3_label.Text = ".05"
        '
        'R3_Label
        '
        Me.R3_Label.AutoSize = True
        Me.R3_Label.Location = New System.Drawing.Point(3, 68)
        Me.R3_Label.Name = "R3_Label"
        Me.R3_Label.Size = New System.Drawing.Size(21, 13)
        Me.R3_Label.TabIndex = 7
        Me.R3_Label.Text = "R3"
        '
        'MFBP_R2_label
        '
        Me.MFBP_R2_label.AutoSize = True
        Me.MFBP_R2_label.Location = New System.Drawing.Point(29, 51)
        Me.MFBP_R2_label.Name = "MFBP_R2_label"
        Me.MFBP_R2_label.Size = New System.Drawing.Size(22, 13)
        Me.MFBP_R2_label.TabIndex = 6
        Me.MFBP_R2_label.Text = ".05"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "R2"
        '
        'MFBP_R1_label
        '
        Me.MFBP_R1_label.AutoSize = True
        Me.MFBP_R1_label.Location = New System.Drawing.Point(29, 35)
        Me.MFBP_R1_label.Name = "MFBP_R1_label"
        Me.MFBP_R1_label.Size = New System.Drawing.Size(22, 13)
        Me.MFBP_R1_label.TabIndex = 4
        Me.MFBP_R1_label.Text = ".05"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "R1"
        '
        'MFBP_C1_label
        '
        Me.MFBP_C1_label.AutoSize = True
        Me.MFBP_C1_label.Location = New System.Drawing.Point(30, 19)
        Me.MFBP_C1_label.Name = "MFBP_C1_label"
        Me.MFBP_C1_label.Size = New System.Drawing.Size(22, 13)
        Me.MFBP_C1_label.TabIndex = 2
        Me.MFBP_C1_label.Text = ".05"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "C1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rumble_R2_label)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Rumble_R1_label)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Rumble_C1_label)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Rumble_C2_label)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(432, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(93, 88)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Rumble/Boost"
        '
        'Rumble_R2_label
        '
        Me.Rumble_R2_label.AutoSize = True
        Me.Rumble_R2_label.Location = New System.Drawing.Point(39, 68)
        Me.Rumble_R2_label.Name = "Rumble_R2_label"
        Me.Rumble_R2_label.Size = New System.Drawing.Size(22, 13)
        Me.Rumble_R2_label.TabIndex = 44
        Me.Rumble_R2_label.Text = ".05"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "R2"
        '
        'Rumble_R1_label
        '
        Me.Rumble_R1_label.AutoSize = True
        Me.Rumble_R1_label.Location = New System.Drawing.Point(39, 35)
        Me.Rumble_R1_label.Name = "Rumble_R1_label"
        Me.Rumble_R1_label.Size = New System.Drawing.Size(22, 13)
        Me.Rumble_R1_label.TabIndex = 42
        Me.Rumble_R1_label.Text = ".05"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "R1"
        '
        'Rumble_C1_label
        '
        Me.Rumble_C1_label.AutoSize = True
        Me.Rumble_C1_label.Location = New System.Drawing.Point(39, 19)
        Me.Rumble_C1_label.Name = "Rumble_C1_label"
        Me.Rumble_C1_label.Size = New System.Drawing.Size(22, 13)
        Me.Rumble_C1_label.TabIndex = 40
        Me.Rumble_C1_label.Text = ".05"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "C1"
        '
        'Rumble_C2_label
        '
        Me.Rumble_C2_label.AutoSize = True
        Me.Rumble_C2_label.Location = New System.Drawing.Point(39, 51)
        Me.Rumble_C2_label.Name = "Rumble_C2_label"
        Me.Rumble_C2_label.Size = New System.Drawing.Size(22, 13)
        Me.Rumble_C2_label.TabIndex = 38
        Me.Rumble_C2_label.Text = ".05"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "C2"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(186, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 35)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Max peak (dB)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Min Freq"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Max Freq"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 168)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(618, 139)
        Me.RichTextBox1.TabIndex = 34
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Run_Button
        '
        Me.Run_Button.BackColor = System.Drawing.Color.Green
        Me.Run_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Run_Button.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Run_Button.Location = New System.Drawing.Point(544, 128)
        Me.Run_Button.Name = "Run_Button"
        Me.Run_Button.Size = New System.Drawing.Size(75, 23)
        Me.Run_Button.TabIndex = 37
        Me.Run_Button.Text = "Run"
        Me.Run_Button.UseVisualStyleBackColor = False
        '
        'Max_Freq_TrackBar
        '
        Me.Max_Freq_TrackBar.LargeChange = 20
        Me.Max_Freq_TrackBar.Location = New System.Drawing.Point(12, 109)
        Me.Max_Freq_TrackBar.Maximum = 159
        Me.Max_Freq_TrackBar.Name = "Max_Freq_TrackBar"
        Me.Max_Freq_TrackBar.Size = New System.Drawing.Size(104, 45)
        Me.Max_Freq_TrackBar.SmallChange = 5
        Me.Max_Freq_TrackBar.TabIndex = 39
        '
        'Min_Freq_TrackBar
        '
        Me.Min_Freq_TrackBar.LargeChange = 20
        Me.Min_Freq_TrackBar.Location = New System.Drawing.Point(12, 39)
        Me.Min_Freq_TrackBar.Maximum = 159
        Me.Min_Freq_TrackBar.Name = "Min_Freq_TrackBar"
        Me.Min_Freq_TrackBar.Size = New System.Drawing.Size(104, 45)
        Me.Min_Freq_TrackBar.SmallChange = 5
        Me.Min_Freq_TrackBar.TabIndex = 40
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Experimental_RadioButton)
        Me.GroupBox3.Controls.Add(Me.All_Components_RadioButton)
        Me.GroupBox3.Controls.Add(Me.Caps_Only_RadioButton)
        Me.GroupBox3.Controls.Add(Me.C1_C2_RadioButton)
        Me.GroupBox3.Location = New System.Drawing.Point(257, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(157, 137)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        '
        'Experimental_RadioButton
        '
        Me.Experimental_RadioButton.AutoSize = True
        Me.Experimental_RadioButton.Enabled = False
        Me.Experimental_RadioButton.Location = New System.Drawing.Point(9, 108)
        Me.Experimental_RadioButton.Name = "Experimental_RadioButton"
        Me.Experimental_RadioButton.Size = New System.Drawing.Size(130, 17)
        Me.Experimental_RadioButton.TabIndex = 45
        Me.Experimental_RadioButton.TabStop = True
        Me.Experimental_RadioButton.Text = "Experimental algorithm"
        Me.Experimental_RadioButton.UseVisualStyleBackColor = True
        '
        'All_Components_RadioButton
        '
        Me.All_Components_RadioButton.Location = New System.Drawing.Point(9, 12)
        Me.All_Components_RadioButton.Name = "All_Components_RadioButton"
        Me.All_Components_RadioButton.Size = New System.Drawing.Size(142, 38)
        Me.All_Components_RadioButton.TabIndex = 44
        Me.All_Components_RadioButton.TabStop = True
        Me.All_Components_RadioButton.Text = "Allow all components to change (slow)"
        Me.All_Components_RadioButton.UseVisualStyleBackColor = True
        '
        'Caps_Only_RadioButton
        '
        Me.Caps_Only_RadioButton.Location = New System.Drawing.Point(9, 72)
        Me.Caps_Only_RadioButton.Name = "Caps_Only_RadioButton"
        Me.Caps_Only_RadioButton.Size = New System.Drawing.Size(142, 31)
        Me.Caps_Only_RadioButton.TabIndex = 43
        Me.Caps_Only_RadioButton.TabStop = True
        Me.Caps_Only_RadioButton.Text = "Do not change resistor values (only caps)"
        Me.Caps_Only_RadioButton.UseVisualStyleBackColor = True
        '
        'C1_C2_RadioButton
        '
        Me.C1_C2_RadioButton.AutoSize = True
        Me.C1_C2_RadioButton.Location = New System.Drawing.Point(9, 51)
        Me.C1_C2_RadioButton.Name = "C1_C2_RadioButton"
        Me.C1_C2_RadioButton.Size = New System.Drawing.Size(142, 17)
        Me.C1_C2_RadioButton.TabIndex = 42
        Me.C1_C2_RadioButton.TabStop = True
        Me.C1_C2_RadioButton.Text = "C1 = C2 on Rumble Filter"
        Me.C1_C2_RadioButton.UseVisualStyleBackColor = True
        '
        'Max_Peak_trackbar
        '
        Me.Max_Peak_trackbar.Location = New System.Drawing.Point(195, 38)
        Me.Max_Peak_trackbar.Name = "Max_Peak_trackbar"
        Me.Max_Peak_trackbar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Max_Peak_trackbar.Size = New System.Drawing.Size(45, 104)
        Me.Max_Peak_trackbar.TabIndex = 43
        '
        'Atten_10Hz_TrackBar
        '
        Me.Atten_10Hz_TrackBar.Location = New System.Drawing.Point(133, 38)
        Me.Atten_10Hz_TrackBar.Maximum = 40
        Me.Atten_10Hz_TrackBar.Name = "Atten_10Hz_TrackBar"
        Me.Atten_10Hz_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Atten_10Hz_TrackBar.Size = New System.Drawing.Size(45, 104)
        Me.Atten_10Hz_TrackBar.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(111, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 35)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "10Hz Attenuation"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Atten_10Hz_TextBox
        '
        Me.Atten_10Hz_TextBox.Location = New System.Drawing.Point(128, 141)
        Me.Atten_10Hz_TextBox.Name = "Atten_10Hz_TextBox"
        Me.Atten_10Hz_TextBox.Size = New System.Drawing.Size(28, 20)
        Me.Atten_10Hz_TextBox.TabIndex = 46
        Me.Atten_10Hz_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Restore_defaults_CheckBox
        '
        Me.Restore_defaults_CheckBox.Location = New System.Drawing.Point(432, 125)
        Me.Restore_defaults_CheckBox.Name = "Restore_defaults_CheckBox"
        Me.Restore_defaults_CheckBox.Size = New System.Drawing.Size(104, 30)
        Me.Restore_defaults_CheckBox.TabIndex = 47
        Me.Restore_defaults_CheckBox.Text = "Restore SD100 default values"
        Me.Restore_defaults_CheckBox.UseVisualStyleBackColor = True
        '
        'Optimizer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 607)
        Me.Controls.Add(Me.Restore_defaults_CheckBox)
        Me.Controls.Add(Me.Atten_10Hz_TextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Atten_10Hz_TrackBar)
        Me.Controls.Add(Me.Max_Peak_TextBox)
        Me.Controls.Add(Me.Max_Peak_trackbar)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Min_Freq_TrackBar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Max_Freq_TrackBar)
        Me.Controls.Add(Me.Run_Button)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Amp_Chart)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Optimizer"
        Me.Text = "SD100 Bass Optimizer"
        CType(Me.Amp_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Max_Freq_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Min_Freq_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Max_Peak_trackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Atten_10Hz_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Amp_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Max_Peak_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents R3_Label As System.Windows.Forms.Label
    Friend WithEvents MFBP_R2_label As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MFBP_R1_label As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Rumble_R2_label As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Rumble_R1_label As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Rumble_C1_label As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Rumble_C2_label As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Run_Button As System.Windows.Forms.Button
    Public WithEvents MFBP_R3_label As System.Windows.Forms.Label
    Public WithEvents MFBP_C1_label As System.Windows.Forms.Label
    Friend WithEvents Max_Freq_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Min_Freq_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents All_Components_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Caps_Only_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents C1_C2_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Experimental_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Max_Peak_trackbar As System.Windows.Forms.TrackBar
    Friend WithEvents Atten_10Hz_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Atten_10Hz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Restore_defaults_CheckBox As System.Windows.Forms.CheckBox
End Class
