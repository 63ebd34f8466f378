Partial Class Amp_EQ
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Amp_EQ))
        Me.HP_CheckBox = New System.Windows.Forms.CheckBox()
        Me.LP_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Rumble_CheckBox = New System.Windows.Forms.CheckBox()
        Me.LT_CheckBox = New System.Windows.Forms.CheckBox()
        Me.EQ_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Re_TextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Eff_Power_TextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Amp_name_TextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Rated8_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Rated4_TextBox = New System.Windows.Forms.TextBox()
        Me.Amp_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.R1_Textbox = New System.Windows.Forms.TextBox()
        Me.R2_Textbox = New System.Windows.Forms.TextBox()
        Me.C1_Textbox = New System.Windows.Forms.TextBox()
        Me.C2_Textbox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Fc_text_HPF = New System.Windows.Forms.TextBox()
        Me.FilterComboBox_HPF = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Fc_text_LPF = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FilterComboBox_LPF = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GainText1 = New System.Windows.Forms.TextBox()
        Me.GainText2 = New System.Windows.Forms.TextBox()
        Me.GainText3 = New System.Windows.Forms.TextBox()
        Me.GainText4 = New System.Windows.Forms.TextBox()
        Me.GainText5 = New System.Windows.Forms.TextBox()
        Me.FreqText1 = New System.Windows.Forms.TextBox()
        Me.FreqText2 = New System.Windows.Forms.TextBox()
        Me.FreqText3 = New System.Windows.Forms.TextBox()
        Me.FreqText4 = New System.Windows.Forms.TextBox()
        Me.FreqText5 = New System.Windows.Forms.TextBox()
        Me.QText5 = New System.Windows.Forms.TextBox()
        Me.QText4 = New System.Windows.Forms.TextBox()
        Me.QText3 = New System.Windows.Forms.TextBox()
        Me.QText2 = New System.Windows.Forms.TextBox()
        Me.QText1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Browse_Amp_Database_button = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.F0_Textbox = New System.Windows.Forms.TextBox()
        Me.Q0_Textbox = New System.Windows.Forms.TextBox()
        Me.Fp_Textbox = New System.Windows.Forms.TextBox()
        Me.Qp_Textbox = New System.Windows.Forms.TextBox()
        Me.LabelF0 = New System.Windows.Forms.Label()
        Me.LabelQ0 = New System.Windows.Forms.Label()
        Me.LabelFp = New System.Windows.Forms.Label()
        Me.LabelQp = New System.Windows.Forms.Label()
        Me.LT_C2_TextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_as_FRD_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptimizerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Print_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_as_JPEG_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualAmpEQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Update_Woofer_calc_BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.SPL_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.SPL_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.SPL_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MFBP_C1_textbox = New System.Windows.Forms.TextBox()
        Me.R3_MFBP_textbox = New System.Windows.Forms.TextBox()
        Me.R2_MFBP_textbox = New System.Windows.Forms.TextBox()
        Me.R1_MFBP_textbox = New System.Windows.Forms.TextBox()
        Me.MFBP_CheckBox = New System.Windows.Forms.CheckBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.Amp_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'HP_CheckBox
        '
        Me.HP_CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.HP_CheckBox.AutoSize = True
        Me.HP_CheckBox.Location = New System.Drawing.Point(13, 54)
        Me.HP_CheckBox.Name = "HP_CheckBox"
        Me.HP_CheckBox.Size = New System.Drawing.Size(74, 17)
        Me.HP_CheckBox.TabIndex = 10
        Me.HP_CheckBox.Text = "High Pass"
        Me.HP_CheckBox.UseVisualStyleBackColor = True
        '
        'LP_CheckBox
        '
        Me.LP_CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LP_CheckBox.AutoSize = True
        Me.LP_CheckBox.Location = New System.Drawing.Point(13, 27)
        Me.LP_CheckBox.Name = "LP_CheckBox"
        Me.LP_CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.LP_CheckBox.TabIndex = 8
        Me.LP_CheckBox.Text = "Low Pass"
        Me.LP_CheckBox.UseVisualStyleBackColor = True
        '
        'Rumble_CheckBox
        '
        Me.Rumble_CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Rumble_CheckBox.BackColor = System.Drawing.Color.White
        Me.Rumble_CheckBox.Location = New System.Drawing.Point(15, 135)
        Me.Rumble_CheckBox.Margin = New System.Windows.Forms.Padding(0)
        Me.Rumble_CheckBox.Name = "Rumble_CheckBox"
        Me.Rumble_CheckBox.Size = New System.Drawing.Size(112, 31)
        Me.Rumble_CheckBox.TabIndex = 11
        Me.Rumble_CheckBox.Text = "Rumble/Boost Enable"
        Me.Rumble_CheckBox.UseVisualStyleBackColor = False
        '
        'LT_CheckBox
        '
        Me.LT_CheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LT_CheckBox.AutoSize = True
        Me.LT_CheckBox.BackColor = System.Drawing.Color.White
        Me.LT_CheckBox.Location = New System.Drawing.Point(17, 26)
        Me.LT_CheckBox.Name = "LT_CheckBox"
        Me.LT_CheckBox.Size = New System.Drawing.Size(74, 17)
        Me.LT_CheckBox.TabIndex = 12
        Me.LT_CheckBox.Text = "LT enable"
        Me.LT_CheckBox.UseVisualStyleBackColor = False
        '
        'EQ_CheckBox
        '
        Me.EQ_CheckBox.AutoSize = True
        Me.EQ_CheckBox.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.EQ_CheckBox, 6)
        Me.EQ_CheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EQ_CheckBox.Location = New System.Drawing.Point(4, 4)
        Me.EQ_CheckBox.Name = "EQ_CheckBox"
        Me.EQ_CheckBox.Size = New System.Drawing.Size(331, 18)
        Me.EQ_CheckBox.TabIndex = 13
        Me.EQ_CheckBox.Text = "Parametric EQ - check to enable"
        Me.EQ_CheckBox.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(160, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Re"
        '
        'Re_TextBox
        '
        Me.Re_TextBox.Location = New System.Drawing.Point(147, 122)
        Me.Re_TextBox.Name = "Re_TextBox"
        Me.Re_TextBox.ReadOnly = True
        Me.Re_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Re_TextBox.TabIndex = 20
        Me.Re_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(215, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Effective Power"
        '
        'Eff_Power_TextBox
        '
        Me.Eff_Power_TextBox.Location = New System.Drawing.Point(233, 122)
        Me.Eff_Power_TextBox.Name = "Eff_Power_TextBox"
        Me.Eff_Power_TextBox.ReadOnly = True
        Me.Eff_Power_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Eff_Power_TextBox.TabIndex = 18
        Me.Eff_Power_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Amp Name"
        '
        'Amp_name_TextBox
        '
        Me.Amp_name_TextBox.Location = New System.Drawing.Point(78, 23)
        Me.Amp_name_TextBox.Name = "Amp_name_TextBox"
        Me.Amp_name_TextBox.Size = New System.Drawing.Size(154, 20)
        Me.Amp_name_TextBox.TabIndex = 15
        Me.Amp_name_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Rated Power, 8ohms"
        '
        'Rated8_TextBox
        '
        Me.Rated8_TextBox.Location = New System.Drawing.Point(38, 122)
        Me.Rated8_TextBox.Name = "Rated8_TextBox"
        Me.Rated8_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Rated8_TextBox.TabIndex = 13
        Me.Rated8_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Rated Power, 4ohms"
        '
        'Rated4_TextBox
        '
        Me.Rated4_TextBox.Location = New System.Drawing.Point(38, 79)
        Me.Rated4_TextBox.Name = "Rated4_TextBox"
        Me.Rated4_TextBox.Size = New System.Drawing.Size(44, 20)
        Me.Rated4_TextBox.TabIndex = 11
        Me.Rated4_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amp_Chart
        '
        Me.Amp_Chart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.Maximum = 20000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.Name = "ChartArea1"
        Me.Amp_Chart.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Amp_Chart.Legends.Add(Legend1)
        Me.Amp_Chart.Location = New System.Drawing.Point(6, 434)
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
        Series2.Name = "LT"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "HPF"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Legend = "Legend1"
        Series4.Name = "LPF"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Legend = "Legend1"
        Series5.Name = "EQ"
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "Amp Total"
        Me.Amp_Chart.Series.Add(Series1)
        Me.Amp_Chart.Series.Add(Series2)
        Me.Amp_Chart.Series.Add(Series3)
        Me.Amp_Chart.Series.Add(Series4)
        Me.Amp_Chart.Series.Add(Series5)
        Me.Amp_Chart.Series.Add(Series6)
        Me.Amp_Chart.Size = New System.Drawing.Size(689, 303)
        Me.Amp_Chart.TabIndex = 22
        Me.Amp_Chart.Text = "Chart1"
        '
        'R1_Textbox
        '
        Me.R1_Textbox.Location = New System.Drawing.Point(134, 41)
        Me.R1_Textbox.Name = "R1_Textbox"
        Me.R1_Textbox.Size = New System.Drawing.Size(45, 20)
        Me.R1_Textbox.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.R1_Textbox, "Resistance is in Ohms")
        '
        'R2_Textbox
        '
        Me.R2_Textbox.Location = New System.Drawing.Point(100, 117)
        Me.R2_Textbox.Name = "R2_Textbox"
        Me.R2_Textbox.Size = New System.Drawing.Size(45, 20)
        Me.R2_Textbox.TabIndex = 30
        '
        'C1_Textbox
        '
        Me.C1_Textbox.Location = New System.Drawing.Point(24, 91)
        Me.C1_Textbox.Name = "C1_Textbox"
        Me.C1_Textbox.Size = New System.Drawing.Size(45, 20)
        Me.C1_Textbox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.C1_Textbox, "Capacitance is in microfarads")
        '
        'C2_Textbox
        '
        Me.C2_Textbox.Location = New System.Drawing.Point(85, 91)
        Me.C2_Textbox.Name = "C2_Textbox"
        Me.C2_Textbox.Size = New System.Drawing.Size(45, 20)
        Me.C2_Textbox.TabIndex = 28
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Fc_text_HPF)
        Me.GroupBox3.Controls.Add(Me.FilterComboBox_HPF)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Fc_text_LPF)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.FilterComboBox_LPF)
        Me.GroupBox3.Controls.Add(Me.LP_CheckBox)
        Me.GroupBox3.Controls.Add(Me.HP_CheckBox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 191)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(334, 80)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "High/Low Filters"
        '
        'Fc_text_HPF
        '
        Me.Fc_text_HPF.Location = New System.Drawing.Point(266, 53)
        Me.Fc_text_HPF.Name = "Fc_text_HPF"
        Me.Fc_text_HPF.Size = New System.Drawing.Size(48, 20)
        Me.Fc_text_HPF.TabIndex = 16
        '
        'FilterComboBox_HPF
        '
        Me.FilterComboBox_HPF.FormattingEnabled = True
        Me.FilterComboBox_HPF.Items.AddRange(New Object() {"Off", "First Order Butterworth", "Second Order Butterworth", "Second Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley"})
        Me.FilterComboBox_HPF.Location = New System.Drawing.Point(99, 52)
        Me.FilterComboBox_HPF.Name = "FilterComboBox_HPF"
        Me.FilterComboBox_HPF.Size = New System.Drawing.Size(152, 21)
        Me.FilterComboBox_HPF.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(261, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Frequency"
        '
        'Fc_text_LPF
        '
        Me.Fc_text_LPF.Location = New System.Drawing.Point(266, 26)
        Me.Fc_text_LPF.Name = "Fc_text_LPF"
        Me.Fc_text_LPF.Size = New System.Drawing.Size(48, 20)
        Me.Fc_text_LPF.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(146, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Filter Type"
        '
        'FilterComboBox_LPF
        '
        Me.FilterComboBox_LPF.FormattingEnabled = True
        Me.FilterComboBox_LPF.Items.AddRange(New Object() {"Off", "First Order Butterworth", "Second Order Butterworth", "Second Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley"})
        Me.FilterComboBox_LPF.Location = New System.Drawing.Point(99, 25)
        Me.FilterComboBox_LPF.Name = "FilterComboBox_LPF"
        Me.FilterComboBox_LPF.Size = New System.Drawing.Size(152, 21)
        Me.FilterComboBox_LPF.TabIndex = 11
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.EQ_CheckBox, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar4, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBar5, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GainText1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GainText2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GainText3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GainText4, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GainText5, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.FreqText1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FreqText2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FreqText3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FreqText4, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FreqText5, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.QText5, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.QText4, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.QText3, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.QText2, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.QText1, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 282)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(339, 148)
        Me.TableLayoutPanel1.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 28)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Q"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.MidnightBlue
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar1.Location = New System.Drawing.Point(50, 29)
        Me.TrackBar1.Maximum = 20
        Me.TrackBar1.Minimum = -20
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(51, 34)
        Me.TrackBar1.TabIndex = 5
        Me.TrackBar1.TickFrequency = 2
        '
        'TrackBar2
        '
        Me.TrackBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TrackBar2.BackColor = System.Drawing.Color.MidnightBlue
        Me.TrackBar2.Location = New System.Drawing.Point(108, 29)
        Me.TrackBar2.Maximum = 20
        Me.TrackBar2.Minimum = -20
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(51, 34)
        Me.TrackBar2.TabIndex = 1
        Me.TrackBar2.TickFrequency = 2
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.BackColor = System.Drawing.Color.MidnightBlue
        Me.TrackBar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar3.Location = New System.Drawing.Point(166, 29)
        Me.TrackBar3.Maximum = 20
        Me.TrackBar3.Minimum = -20
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(51, 34)
        Me.TrackBar3.TabIndex = 2
        Me.TrackBar3.TickFrequency = 2
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.BackColor = System.Drawing.Color.MidnightBlue
        Me.TrackBar4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar4.Location = New System.Drawing.Point(224, 29)
        Me.TrackBar4.Maximum = 20
        Me.TrackBar4.Minimum = -20
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar4.Size = New System.Drawing.Size(51, 34)
        Me.TrackBar4.TabIndex = 3
        Me.TrackBar4.TickFrequency = 2
        '
        'TrackBar5
        '
        Me.TrackBar5.BackColor = System.Drawing.Color.MidnightBlue
        Me.TrackBar5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBar5.Location = New System.Drawing.Point(282, 29)
        Me.TrackBar5.Maximum = 20
        Me.TrackBar5.Minimum = -20
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.RightToLeftLayout = True
        Me.TrackBar5.Size = New System.Drawing.Size(53, 34)
        Me.TrackBar5.TabIndex = 4
        Me.TrackBar5.TickFrequency = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Freq"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 26)
        Me.Label3.Name = "Label3"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label3, 2)
        Me.Label3.Size = New System.Drawing.Size(39, 66)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Gain in db"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GainText1
        '
        Me.GainText1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GainText1.Location = New System.Drawing.Point(50, 70)
        Me.GainText1.Name = "GainText1"
        Me.GainText1.Size = New System.Drawing.Size(51, 20)
        Me.GainText1.TabIndex = 9
        Me.GainText1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GainText2
        '
        Me.GainText2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GainText2.Location = New System.Drawing.Point(108, 70)
        Me.GainText2.Name = "GainText2"
        Me.GainText2.Size = New System.Drawing.Size(51, 20)
        Me.GainText2.TabIndex = 10
        Me.GainText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GainText3
        '
        Me.GainText3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GainText3.Location = New System.Drawing.Point(166, 70)
        Me.GainText3.Name = "GainText3"
        Me.GainText3.Size = New System.Drawing.Size(51, 20)
        Me.GainText3.TabIndex = 11
        Me.GainText3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GainText4
        '
        Me.GainText4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GainText4.Location = New System.Drawing.Point(224, 70)
        Me.GainText4.Name = "GainText4"
        Me.GainText4.Size = New System.Drawing.Size(51, 20)
        Me.GainText4.TabIndex = 12
        Me.GainText4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GainText5
        '
        Me.GainText5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GainText5.Location = New System.Drawing.Point(282, 70)
        Me.GainText5.Name = "GainText5"
        Me.GainText5.Size = New System.Drawing.Size(53, 20)
        Me.GainText5.TabIndex = 13
        Me.GainText5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqText1
        '
        Me.FreqText1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FreqText1.Location = New System.Drawing.Point(50, 96)
        Me.FreqText1.Name = "FreqText1"
        Me.FreqText1.Size = New System.Drawing.Size(51, 20)
        Me.FreqText1.TabIndex = 14
        Me.FreqText1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqText2
        '
        Me.FreqText2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FreqText2.Location = New System.Drawing.Point(108, 96)
        Me.FreqText2.Name = "FreqText2"
        Me.FreqText2.Size = New System.Drawing.Size(51, 20)
        Me.FreqText2.TabIndex = 15
        Me.FreqText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqText3
        '
        Me.FreqText3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FreqText3.Location = New System.Drawing.Point(166, 96)
        Me.FreqText3.Name = "FreqText3"
        Me.FreqText3.Size = New System.Drawing.Size(51, 20)
        Me.FreqText3.TabIndex = 16
        Me.FreqText3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqText4
        '
        Me.FreqText4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FreqText4.Location = New System.Drawing.Point(224, 96)
        Me.FreqText4.Name = "FreqText4"
        Me.FreqText4.Size = New System.Drawing.Size(51, 20)
        Me.FreqText4.TabIndex = 17
        Me.FreqText4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FreqText5
        '
        Me.FreqText5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FreqText5.Location = New System.Drawing.Point(282, 96)
        Me.FreqText5.Name = "FreqText5"
        Me.FreqText5.Size = New System.Drawing.Size(53, 20)
        Me.FreqText5.TabIndex = 18
        Me.FreqText5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QText5
        '
        Me.QText5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.QText5.Location = New System.Drawing.Point(282, 122)
        Me.QText5.Name = "QText5"
        Me.QText5.Size = New System.Drawing.Size(53, 20)
        Me.QText5.TabIndex = 20
        Me.QText5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QText4
        '
        Me.QText4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.QText4.Location = New System.Drawing.Point(224, 122)
        Me.QText4.Name = "QText4"
        Me.QText4.Size = New System.Drawing.Size(51, 20)
        Me.QText4.TabIndex = 21
        Me.QText4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QText3
        '
        Me.QText3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.QText3.Location = New System.Drawing.Point(166, 122)
        Me.QText3.Name = "QText3"
        Me.QText3.Size = New System.Drawing.Size(51, 20)
        Me.QText3.TabIndex = 19
        Me.QText3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QText2
        '
        Me.QText2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.QText2.Location = New System.Drawing.Point(108, 122)
        Me.QText2.Name = "QText2"
        Me.QText2.Size = New System.Drawing.Size(51, 20)
        Me.QText2.TabIndex = 22
        Me.QText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QText1
        '
        Me.QText1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.QText1.Location = New System.Drawing.Point(50, 122)
        Me.QText1.Name = "QText1"
        Me.QText1.Size = New System.Drawing.Size(51, 20)
        Me.QText1.TabIndex = 23
        Me.QText1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Browse_Amp_Database_button)
        Me.GroupBox4.Controls.Add(Me.Amp_name_TextBox)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Re_TextBox)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Eff_Power_TextBox)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Rated4_TextBox)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Rated8_TextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(334, 151)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Amplifier Output"
        '
        'Browse_Amp_Database_button
        '
        Me.Browse_Amp_Database_button.Location = New System.Drawing.Point(238, 19)
        Me.Browse_Amp_Database_button.Name = "Browse_Amp_Database_button"
        Me.Browse_Amp_Database_button.Size = New System.Drawing.Size(76, 40)
        Me.Browse_Amp_Database_button.TabIndex = 34
        Me.Browse_Amp_Database_button.Text = "Browse Amp Database"
        Me.Browse_Amp_Database_button.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.PSD_Lite.My.Resources.Resources.LT
        Me.PictureBox2.Location = New System.Drawing.Point(6, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(324, 182)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(320, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'F0_Textbox
        '
        Me.F0_Textbox.Location = New System.Drawing.Point(34, 199)
        Me.F0_Textbox.Name = "F0_Textbox"
        Me.F0_Textbox.Size = New System.Drawing.Size(40, 20)
        Me.F0_Textbox.TabIndex = 17
        '
        'Q0_Textbox
        '
        Me.Q0_Textbox.Location = New System.Drawing.Point(108, 199)
        Me.Q0_Textbox.Name = "Q0_Textbox"
        Me.Q0_Textbox.Size = New System.Drawing.Size(40, 20)
        Me.Q0_Textbox.TabIndex = 35
        '
        'Fp_Textbox
        '
        Me.Fp_Textbox.Location = New System.Drawing.Point(211, 199)
        Me.Fp_Textbox.Name = "Fp_Textbox"
        Me.Fp_Textbox.Size = New System.Drawing.Size(40, 20)
        Me.Fp_Textbox.TabIndex = 36
        '
        'Qp_Textbox
        '
        Me.Qp_Textbox.Location = New System.Drawing.Point(281, 199)
        Me.Qp_Textbox.Name = "Qp_Textbox"
        Me.Qp_Textbox.Size = New System.Drawing.Size(40, 20)
        Me.Qp_Textbox.TabIndex = 37
        '
        'LabelF0
        '
        Me.LabelF0.AutoSize = True
        Me.LabelF0.Location = New System.Drawing.Point(15, 202)
        Me.LabelF0.Name = "LabelF0"
        Me.LabelF0.Size = New System.Drawing.Size(19, 13)
        Me.LabelF0.TabIndex = 38
        Me.LabelF0.Text = "F0"
        '
        'LabelQ0
        '
        Me.LabelQ0.AutoSize = True
        Me.LabelQ0.Location = New System.Drawing.Point(86, 202)
        Me.LabelQ0.Name = "LabelQ0"
        Me.LabelQ0.Size = New System.Drawing.Size(21, 13)
        Me.LabelQ0.TabIndex = 39
        Me.LabelQ0.Text = "Q0"
        '
        'LabelFp
        '
        Me.LabelFp.AutoSize = True
        Me.LabelFp.Location = New System.Drawing.Point(191, 202)
        Me.LabelFp.Name = "LabelFp"
        Me.LabelFp.Size = New System.Drawing.Size(19, 13)
        Me.LabelFp.TabIndex = 40
        Me.LabelFp.Text = "Fp"
        '
        'LabelQp
        '
        Me.LabelQp.AutoSize = True
        Me.LabelQp.Location = New System.Drawing.Point(260, 202)
        Me.LabelQp.Name = "LabelQp"
        Me.LabelQp.Size = New System.Drawing.Size(21, 13)
        Me.LabelQp.TabIndex = 41
        Me.LabelQp.Text = "Qp"
        '
        'LT_C2_TextBox
        '
        Me.LT_C2_TextBox.Location = New System.Drawing.Point(112, 69)
        Me.LT_C2_TextBox.Name = "LT_C2_TextBox"
        Me.LT_C2_TextBox.Size = New System.Drawing.Size(35, 20)
        Me.LT_C2_TextBox.TabIndex = 42
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ChartOptionsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(702, 24)
        Me.MenuStrip1.TabIndex = 43
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Save_as_FRD_MenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'Save_as_FRD_MenuItem
        '
        Me.Save_as_FRD_MenuItem.Name = "Save_as_FRD_MenuItem"
        Me.Save_as_FRD_MenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Save_as_FRD_MenuItem.Text = "Save Response as FRD file"
        '
        'ChartOptionsToolStripMenuItem
        '
        Me.ChartOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptimizerToolStripMenuItem})
        Me.ChartOptionsToolStripMenuItem.Name = "ChartOptionsToolStripMenuItem"
        Me.ChartOptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ChartOptionsToolStripMenuItem.Text = "Options"
        '
        'OptimizerToolStripMenuItem
        '
        Me.OptimizerToolStripMenuItem.Name = "OptimizerToolStripMenuItem"
        Me.OptimizerToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.OptimizerToolStripMenuItem.Text = "SD100 Bass Optimizer"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Print_MenuItem, Me.Save_as_JPEG_MenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.PrintToolStripMenuItem.Text = "Print/Save Image"
        '
        'Print_MenuItem
        '
        Me.Print_MenuItem.Name = "Print_MenuItem"
        Me.Print_MenuItem.Size = New System.Drawing.Size(172, 22)
        Me.Print_MenuItem.Text = "Print Page"
        '
        'Save_as_JPEG_MenuItem
        '
        Me.Save_as_JPEG_MenuItem.Name = "Save_as_JPEG_MenuItem"
        Me.Save_as_JPEG_MenuItem.Size = New System.Drawing.Size(172, 22)
        Me.Save_as_JPEG_MenuItem.Text = "Save Chart as JPEG"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualAmpEQToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManualAmpEQToolStripMenuItem
        '
        Me.UserManualAmpEQToolStripMenuItem.Name = "UserManualAmpEQToolStripMenuItem"
        Me.UserManualAmpEQToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.UserManualAmpEQToolStripMenuItem.Text = "User Manual:  Amp/EQ"
        '
        'Update_Woofer_calc_BackgroundWorker
        '
        '
        'SPL_ScaleButton0
        '
        Me.SPL_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.SPL_ScaleButton0.AutoSize = True
        Me.SPL_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.SPL_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.SPL_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SPL_ScaleButton0.Location = New System.Drawing.Point(15, 619)
        Me.SPL_ScaleButton0.Name = "SPL_ScaleButton0"
        Me.SPL_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.SPL_ScaleButton0.TabIndex = 46
        Me.SPL_ScaleButton0.TabStop = True
        Me.SPL_ScaleButton0.UseVisualStyleBackColor = False
        '
        'SPL_ScaleButton1
        '
        Me.SPL_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.SPL_ScaleButton1.AutoSize = True
        Me.SPL_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.SPL_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SPL_ScaleButton1.Location = New System.Drawing.Point(15, 546)
        Me.SPL_ScaleButton1.Name = "SPL_ScaleButton1"
        Me.SPL_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.SPL_ScaleButton1.TabIndex = 45
        Me.SPL_ScaleButton1.TabStop = True
        Me.SPL_ScaleButton1.UseVisualStyleBackColor = False
        '
        'SPL_ScaleButton2
        '
        Me.SPL_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.SPL_ScaleButton2.AutoSize = True
        Me.SPL_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.SPL_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SPL_ScaleButton2.Location = New System.Drawing.Point(15, 477)
        Me.SPL_ScaleButton2.Name = "SPL_ScaleButton2"
        Me.SPL_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.SPL_ScaleButton2.TabIndex = 44
        Me.SPL_ScaleButton2.TabStop = True
        Me.SPL_ScaleButton2.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.C1_Textbox)
        Me.GroupBox1.Controls.Add(Me.C2_Textbox)
        Me.GroupBox1.Controls.Add(Me.R1_Textbox)
        Me.GroupBox1.Controls.Add(Me.R2_Textbox)
        Me.GroupBox1.Controls.Add(Me.Rumble_CheckBox)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(352, 258)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(339, 174)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rumble/Boost"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MFBP_C1_textbox)
        Me.GroupBox2.Controls.Add(Me.R3_MFBP_textbox)
        Me.GroupBox2.Controls.Add(Me.R2_MFBP_textbox)
        Me.GroupBox2.Controls.Add(Me.R1_MFBP_textbox)
        Me.GroupBox2.Controls.Add(Me.MFBP_CheckBox)
        Me.GroupBox2.Controls.Add(Me.Qp_Textbox)
        Me.GroupBox2.Controls.Add(Me.LabelQp)
        Me.GroupBox2.Controls.Add(Me.F0_Textbox)
        Me.GroupBox2.Controls.Add(Me.LabelFp)
        Me.GroupBox2.Controls.Add(Me.Q0_Textbox)
        Me.GroupBox2.Controls.Add(Me.LabelQ0)
        Me.GroupBox2.Controls.Add(Me.Fp_Textbox)
        Me.GroupBox2.Controls.Add(Me.LabelF0)
        Me.GroupBox2.Controls.Add(Me.LT_CheckBox)
        Me.GroupBox2.Controls.Add(Me.LT_C2_TextBox)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(350, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(341, 224)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Linkwitz Transform (LT) or Multifeedback Bandpass (MFBP)"
        '
        'MFBP_C1_textbox
        '
        Me.MFBP_C1_textbox.Location = New System.Drawing.Point(113, 73)
        Me.MFBP_C1_textbox.Name = "MFBP_C1_textbox"
        Me.MFBP_C1_textbox.Size = New System.Drawing.Size(35, 20)
        Me.MFBP_C1_textbox.TabIndex = 47
        '
        'R3_MFBP_textbox
        '
        Me.R3_MFBP_textbox.Location = New System.Drawing.Point(110, 146)
        Me.R3_MFBP_textbox.Name = "R3_MFBP_textbox"
        Me.R3_MFBP_textbox.Size = New System.Drawing.Size(45, 20)
        Me.R3_MFBP_textbox.TabIndex = 46
        '
        'R2_MFBP_textbox
        '
        Me.R2_MFBP_textbox.Location = New System.Drawing.Point(222, 78)
        Me.R2_MFBP_textbox.Name = "R2_MFBP_textbox"
        Me.R2_MFBP_textbox.Size = New System.Drawing.Size(45, 20)
        Me.R2_MFBP_textbox.TabIndex = 45
        '
        'R1_MFBP_textbox
        '
        Me.R1_MFBP_textbox.Location = New System.Drawing.Point(35, 78)
        Me.R1_MFBP_textbox.Name = "R1_MFBP_textbox"
        Me.R1_MFBP_textbox.Size = New System.Drawing.Size(45, 20)
        Me.R1_MFBP_textbox.TabIndex = 44
        '
        'MFBP_CheckBox
        '
        Me.MFBP_CheckBox.AutoSize = True
        Me.MFBP_CheckBox.Location = New System.Drawing.Point(17, 47)
        Me.MFBP_CheckBox.Name = "MFBP_CheckBox"
        Me.MFBP_CheckBox.Size = New System.Drawing.Size(133, 17)
        Me.MFBP_CheckBox.TabIndex = 43
        Me.MFBP_CheckBox.Text = "MFBP enable (SDX00)"
        Me.MFBP_CheckBox.UseVisualStyleBackColor = True
        '
        'Amp_EQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(702, 740)
        Me.Controls.Add(Me.SPL_ScaleButton0)
        Me.Controls.Add(Me.SPL_ScaleButton1)
        Me.Controls.Add(Me.SPL_ScaleButton2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Amp_Chart)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "Amp_EQ"
        Me.Text = "Amplifier and EQ"
        CType(Me.Amp_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
