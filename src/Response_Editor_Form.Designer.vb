Partial Class Response_Editor
    Inherits System.Windows.Forms.Form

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
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Response_Editor_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsNewDriverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CepstrumRangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualResponseEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Driver_name_Label = New System.Windows.Forms.Label()
        Me.Accept_Changes_Button = New System.Windows.Forms.Button()
        Me.Extract_Phase_Button = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Fast_up_Button = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.F1_TextBox = New System.Windows.Forms.TextBox()
        Me.F2_TextBox = New System.Windows.Forms.TextBox()
        Me.F3_TextBox = New System.Windows.Forms.TextBox()
        Me.F4_TextBox = New System.Windows.Forms.TextBox()
        Me.F5_TextBox = New System.Windows.Forms.TextBox()
        Me.A1_TextBox = New System.Windows.Forms.TextBox()
        Me.A2_TextBox = New System.Windows.Forms.TextBox()
        Me.A3_TextBox = New System.Windows.Forms.TextBox()
        Me.A4_TextBox = New System.Windows.Forms.TextBox()
        Me.A5_TextBox = New System.Windows.Forms.TextBox()
        Me.P1_TextBox = New System.Windows.Forms.TextBox()
        Me.P2_TextBox = New System.Windows.Forms.TextBox()
        Me.P3_TextBox = New System.Windows.Forms.TextBox()
        Me.P4_TextBox = New System.Windows.Forms.TextBox()
        Me.P5_TextBox = New System.Windows.Forms.TextBox()
        Me.Slow_up_Button = New System.Windows.Forms.Button()
        Me.Slow_down_Button = New System.Windows.Forms.Button()
        Me.Fast_down_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.RE_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.RE_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.RE_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.RE_ScaleButton_Lo = New System.Windows.Forms.RadioButton()
        Me.RE_ScaleButton_Very_Lo = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Total_added_delay_textbox = New System.Windows.Forms.TextBox()
        Me.Offset_applied_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Phase_Units_Button_tab1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Delay_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Offset_Text = New System.Windows.Forms.TextBox()
        Me.Unwrap_phase_checkbox = New System.Windows.Forms.CheckBox()
        Me.Done_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Offset_Fast_up_Button = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Offset_Slow_up_Button = New System.Windows.Forms.Button()
        Me.Offset_Slow_down_Button = New System.Windows.Forms.Button()
        Me.Offset_Fast_down_Button = New System.Windows.Forms.Button()
        Me.SPL_offset_textbox = New System.Windows.Forms.TextBox()
        CType(Me.Response_Editor_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Delay_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Response_Editor_Chart
        '
        Me.Response_Editor_Chart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 20000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea1"
        Me.Response_Editor_Chart.ChartAreas.Add(ChartArea1)
        Me.Response_Editor_Chart.Dock = System.Windows.Forms.DockStyle.Bottom
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Response_Editor_Chart.Legends.Add(Legend1)
        Me.Response_Editor_Chart.Location = New System.Drawing.Point(0, 169)
        Me.Response_Editor_Chart.Name = "Response_Editor_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series1.Legend = "Legend1"
        Series1.Name = "Amplitude"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Final Response"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "Phase"
        Series3.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Resample"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Log"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "IFFT"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Legend = "Legend1"
        Series7.Name = "Fold"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Legend = "Legend1"
        Series8.Name = "FFT"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Legend = "Legend1"
        Series9.Name = "Exp"
        Me.Response_Editor_Chart.Series.Add(Series1)
        Me.Response_Editor_Chart.Series.Add(Series2)
        Me.Response_Editor_Chart.Series.Add(Series3)
        Me.Response_Editor_Chart.Series.Add(Series4)
        Me.Response_Editor_Chart.Series.Add(Series5)
        Me.Response_Editor_Chart.Series.Add(Series6)
        Me.Response_Editor_Chart.Series.Add(Series7)
        Me.Response_Editor_Chart.Series.Add(Series8)
        Me.Response_Editor_Chart.Series.Add(Series9)
        Me.Response_Editor_Chart.Size = New System.Drawing.Size(720, 313)
        Me.Response_Editor_Chart.SuppressExceptions = True
        Me.Response_Editor_Chart.TabIndex = 31
        Me.Response_Editor_Chart.Text = "Chart 1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(720, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveAsNewDriverToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveAsNewDriverToolStripMenuItem
        '
        Me.SaveAsNewDriverToolStripMenuItem.Name = "SaveAsNewDriverToolStripMenuItem"
        Me.SaveAsNewDriverToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.SaveAsNewDriverToolStripMenuItem.Text = "Save as new driver"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CepstrumRangeToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.ToolStripMenuItem1.Text = "Options"
        '
        'CepstrumRangeToolStripMenuItem
        '
        Me.CepstrumRangeToolStripMenuItem.Name = "CepstrumRangeToolStripMenuItem"
        Me.CepstrumRangeToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.CepstrumRangeToolStripMenuItem.Text = "Minimum Phase Processing"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualResponseEditorToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManualResponseEditorToolStripMenuItem
        '
        Me.UserManualResponseEditorToolStripMenuItem.Name = "UserManualResponseEditorToolStripMenuItem"
        Me.UserManualResponseEditorToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.UserManualResponseEditorToolStripMenuItem.Text = "User Manual:  Response Editor"
        '
        'Driver_name_Label
        '
        Me.Driver_name_Label.AutoSize = True
        Me.Driver_name_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_name_Label.Location = New System.Drawing.Point(12, 36)
        Me.Driver_name_Label.Name = "Driver_name_Label"
        Me.Driver_name_Label.Size = New System.Drawing.Size(116, 16)
        Me.Driver_name_Label.TabIndex = 37
        Me.Driver_name_Label.Text = "Selected Driver"
        '
        'Accept_Changes_Button
        '
        Me.Accept_Changes_Button.Location = New System.Drawing.Point(15, 61)
        Me.Accept_Changes_Button.Margin = New System.Windows.Forms.Padding(1)
        Me.Accept_Changes_Button.Name = "Accept_Changes_Button"
        Me.Accept_Changes_Button.Size = New System.Drawing.Size(100, 30)
        Me.Accept_Changes_Button.TabIndex = 38
        Me.Accept_Changes_Button.Text = "Accept Changes"
        Me.Accept_Changes_Button.UseVisualStyleBackColor = True
        '
        'Extract_Phase_Button
        '
        Me.Extract_Phase_Button.Location = New System.Drawing.Point(405, 39)
        Me.Extract_Phase_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Extract_Phase_Button.Name = "Extract_Phase_Button"
        Me.Extract_Phase_Button.Size = New System.Drawing.Size(85, 56)
        Me.Extract_Phase_Button.TabIndex = 39
        Me.Extract_Phase_Button.Text = "Extract Phase (Cepstral Separation)"
        Me.Extract_Phase_Button.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(403, 102)
        Me.ProgressBar1.Maximum = 10
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(87, 10)
        Me.ProgressBar1.TabIndex = 40
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.AliceBlue
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Fast_up_Button, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.F1_TextBox, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.F2_TextBox, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.F3_TextBox, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.F4_TextBox, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.F5_TextBox, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.A1_TextBox, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.A2_TextBox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.A3_TextBox, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.A4_TextBox, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.A5_TextBox, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.P1_TextBox, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.P2_TextBox, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.P3_TextBox, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.P4_TextBox, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.P5_TextBox, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Slow_up_Button, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Slow_down_Button, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Fast_down_Button, 3, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(207, 36)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(163, 129)
        Me.TableLayoutPanel1.TabIndex = 41
        '
        'Fast_up_Button
        '
        Me.Fast_up_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Fast_up_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fast_up_Button.FlatAppearance.BorderSize = 0
        Me.Fast_up_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Fast_up_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Fast_up_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Fast_up_Button.Location = New System.Drawing.Point(135, 22)
        Me.Fast_up_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Fast_up_Button.Name = "Fast_up_Button"
        Me.Fast_up_Button.Size = New System.Drawing.Size(28, 21)
        Me.Fast_up_Button.TabIndex = 44
        Me.Fast_up_Button.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Freq"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(46, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 22)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ampl"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(91, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 22)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Phase"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F1_TextBox
        '
        Me.F1_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.F1_TextBox.Location = New System.Drawing.Point(0, 22)
        Me.F1_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.F1_TextBox.Name = "F1_TextBox"
        Me.F1_TextBox.ReadOnly = True
        Me.F1_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.F1_TextBox.TabIndex = 7
        Me.F1_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F2_TextBox
        '
        Me.F2_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.F2_TextBox.Location = New System.Drawing.Point(0, 43)
        Me.F2_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.F2_TextBox.Name = "F2_TextBox"
        Me.F2_TextBox.ReadOnly = True
        Me.F2_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.F2_TextBox.TabIndex = 8
        Me.F2_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F3_TextBox
        '
        Me.F3_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.F3_TextBox.Location = New System.Drawing.Point(0, 64)
        Me.F3_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.F3_TextBox.Name = "F3_TextBox"
        Me.F3_TextBox.ReadOnly = True
        Me.F3_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.F3_TextBox.TabIndex = 9
        Me.F3_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F4_TextBox
        '
        Me.F4_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.F4_TextBox.Location = New System.Drawing.Point(0, 85)
        Me.F4_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.F4_TextBox.Name = "F4_TextBox"
        Me.F4_TextBox.ReadOnly = True
        Me.F4_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.F4_TextBox.TabIndex = 10
        Me.F4_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F5_TextBox
        '
        Me.F5_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.F5_TextBox.Location = New System.Drawing.Point(0, 106)
        Me.F5_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.F5_TextBox.Name = "F5_TextBox"
        Me.F5_TextBox.ReadOnly = True
        Me.F5_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.F5_TextBox.TabIndex = 11
        Me.F5_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'A1_TextBox
        '
        Me.A1_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A1_TextBox.Location = New System.Drawing.Point(45, 22)
        Me.A1_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.A1_TextBox.Name = "A1_TextBox"
        Me.A1_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.A1_TextBox.TabIndex = 12
        Me.A1_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'A2_TextBox
        '
        Me.A2_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A2_TextBox.Location = New System.Drawing.Point(45, 43)
        Me.A2_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.A2_TextBox.Name = "A2_TextBox"
        Me.A2_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.A2_TextBox.TabIndex = 13
        Me.A2_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'A3_TextBox
        '
        Me.A3_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A3_TextBox.Location = New System.Drawing.Point(45, 64)
        Me.A3_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.A3_TextBox.Name = "A3_TextBox"
        Me.A3_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.A3_TextBox.TabIndex = 14
        Me.A3_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'A4_TextBox
        '
        Me.A4_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A4_TextBox.Location = New System.Drawing.Point(45, 85)
        Me.A4_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.A4_TextBox.Name = "A4_TextBox"
        Me.A4_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.A4_TextBox.TabIndex = 15
        Me.A4_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'A5_TextBox
        '
        Me.A5_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A5_TextBox.Location = New System.Drawing.Point(45, 106)
        Me.A5_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.A5_TextBox.Name = "A5_TextBox"
        Me.A5_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.A5_TextBox.TabIndex = 16
        Me.A5_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P1_TextBox
        '
        Me.P1_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P1_TextBox.Location = New System.Drawing.Point(90, 22)
        Me.P1_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.P1_TextBox.Name = "P1_TextBox"
        Me.P1_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.P1_TextBox.TabIndex = 17
        Me.P1_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P2_TextBox
        '
        Me.P2_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P2_TextBox.Location = New System.Drawing.Point(90, 43)
        Me.P2_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.P2_TextBox.Name = "P2_TextBox"
        Me.P2_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.P2_TextBox.TabIndex = 18
        Me.P2_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P3_TextBox
        '
        Me.P3_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P3_TextBox.Location = New System.Drawing.Point(90, 64)
        Me.P3_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.P3_TextBox.Name = "P3_TextBox"
        Me.P3_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.P3_TextBox.TabIndex = 19
        Me.P3_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P4_TextBox
        '
        Me.P4_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P4_TextBox.Location = New System.Drawing.Point(90, 85)
        Me.P4_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.P4_TextBox.Name = "P4_TextBox"
        Me.P4_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.P4_TextBox.TabIndex = 20
        Me.P4_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P5_TextBox
        '
        Me.P5_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P5_TextBox.Location = New System.Drawing.Point(90, 106)
        Me.P5_TextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.P5_TextBox.Name = "P5_TextBox"
        Me.P5_TextBox.Size = New System.Drawing.Size(45, 20)
        Me.P5_TextBox.TabIndex = 21
        Me.P5_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Slow_up_Button
        '
        Me.Slow_up_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Slow_up_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slow_up_Button.FlatAppearance.BorderSize = 0
        Me.Slow_up_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Slow_up_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Slow_up_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Slow_up_Button.Location = New System.Drawing.Point(135, 43)
        Me.Slow_up_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Slow_up_Button.Name = "Slow_up_Button"
        Me.Slow_up_Button.Size = New System.Drawing.Size(28, 21)
        Me.Slow_up_Button.TabIndex = 45
        Me.Slow_up_Button.UseVisualStyleBackColor = False
        '
        'Slow_down_Button
        '
        Me.Slow_down_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Slow_down_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Slow_down_Button.FlatAppearance.BorderSize = 0
        Me.Slow_down_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Slow_down_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Slow_down_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Slow_down_Button.Location = New System.Drawing.Point(135, 85)
        Me.Slow_down_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Slow_down_Button.Name = "Slow_down_Button"
        Me.Slow_down_Button.Size = New System.Drawing.Size(28, 21)
        Me.Slow_down_Button.TabIndex = 46
        Me.Slow_down_Button.UseVisualStyleBackColor = False
        '
        'Fast_down_Button
        '
        Me.Fast_down_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Fast_down_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fast_down_Button.FlatAppearance.BorderSize = 0
        Me.Fast_down_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Fast_down_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Fast_down_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Fast_down_Button.Location = New System.Drawing.Point(135, 106)
        Me.Fast_down_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Fast_down_Button.Name = "Fast_down_Button"
        Me.Fast_down_Button.Size = New System.Drawing.Size(28, 23)
        Me.Fast_down_Button.TabIndex = 47
        Me.Fast_down_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(15, 99)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 30)
        Me.Cancel_Button.TabIndex = 44
        Me.Cancel_Button.Text = "Cancel (Revert)"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'RE_ScaleButton0
        '
        Me.RE_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RE_ScaleButton0.AutoSize = True
        Me.RE_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.RE_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.RE_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RE_ScaleButton0.Location = New System.Drawing.Point(12, 301)
        Me.RE_ScaleButton0.Name = "RE_ScaleButton0"
        Me.RE_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.RE_ScaleButton0.TabIndex = 47
        Me.RE_ScaleButton0.TabStop = True
        Me.RE_ScaleButton0.UseVisualStyleBackColor = False
        '
        'RE_ScaleButton1
        '
        Me.RE_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RE_ScaleButton1.AutoSize = True
        Me.RE_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.RE_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RE_ScaleButton1.Location = New System.Drawing.Point(12, 242)
        Me.RE_ScaleButton1.Name = "RE_ScaleButton1"
        Me.RE_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.RE_ScaleButton1.TabIndex = 46
        Me.RE_ScaleButton1.TabStop = True
        Me.RE_ScaleButton1.UseVisualStyleBackColor = False
        '
        'RE_ScaleButton2
        '
        Me.RE_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RE_ScaleButton2.AutoSize = True
        Me.RE_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.RE_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RE_ScaleButton2.Location = New System.Drawing.Point(12, 187)
        Me.RE_ScaleButton2.Name = "RE_ScaleButton2"
        Me.RE_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.RE_ScaleButton2.TabIndex = 45
        Me.RE_ScaleButton2.TabStop = True
        Me.RE_ScaleButton2.UseVisualStyleBackColor = False
        '
        'RE_ScaleButton_Lo
        '
        Me.RE_ScaleButton_Lo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RE_ScaleButton_Lo.AutoSize = True
        Me.RE_ScaleButton_Lo.BackColor = System.Drawing.Color.Maroon
        Me.RE_ScaleButton_Lo.FlatAppearance.BorderSize = 0
        Me.RE_ScaleButton_Lo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RE_ScaleButton_Lo.Location = New System.Drawing.Point(12, 360)
        Me.RE_ScaleButton_Lo.Name = "RE_ScaleButton_Lo"
        Me.RE_ScaleButton_Lo.Size = New System.Drawing.Size(6, 6)
        Me.RE_ScaleButton_Lo.TabIndex = 48
        Me.RE_ScaleButton_Lo.TabStop = True
        Me.RE_ScaleButton_Lo.UseVisualStyleBackColor = False
        '
        'RE_ScaleButton_Very_Lo
        '
        Me.RE_ScaleButton_Very_Lo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RE_ScaleButton_Very_Lo.AutoSize = True
        Me.RE_ScaleButton_Very_Lo.BackColor = System.Drawing.Color.Maroon
        Me.RE_ScaleButton_Very_Lo.FlatAppearance.BorderSize = 0
        Me.RE_ScaleButton_Very_Lo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RE_ScaleButton_Very_Lo.Location = New System.Drawing.Point(12, 423)
        Me.RE_ScaleButton_Very_Lo.Name = "RE_ScaleButton_Very_Lo"
        Me.RE_ScaleButton_Very_Lo.Size = New System.Drawing.Size(6, 6)
        Me.RE_ScaleButton_Very_Lo.TabIndex = 49
        Me.RE_ScaleButton_Very_Lo.TabStop = True
        Me.RE_ScaleButton_Very_Lo.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Total_added_delay_textbox)
        Me.GroupBox1.Controls.Add(Me.Offset_applied_CheckBox)
        Me.GroupBox1.Controls.Add(Me.Phase_Units_Button_tab1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Delay_TrackBar)
        Me.GroupBox1.Controls.Add(Me.Offset_Text)
        Me.GroupBox1.Location = New System.Drawing.Point(516, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 129)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Delay"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(45, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Total Added Delay"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(100, 94)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 20)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "In"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Total_added_delay_textbox
        '
        Me.Total_added_delay_textbox.Location = New System.Drawing.Point(48, 94)
        Me.Total_added_delay_textbox.Name = "Total_added_delay_textbox"
        Me.Total_added_delay_textbox.ReadOnly = True
        Me.Total_added_delay_textbox.Size = New System.Drawing.Size(52, 20)
        Me.Total_added_delay_textbox.TabIndex = 54
        '
        'Offset_applied_CheckBox
        '
        Me.Offset_applied_CheckBox.AutoSize = True
        Me.Offset_applied_CheckBox.Location = New System.Drawing.Point(139, 41)
        Me.Offset_applied_CheckBox.Margin = New System.Windows.Forms.Padding(0)
        Me.Offset_applied_CheckBox.Name = "Offset_applied_CheckBox"
        Me.Offset_applied_CheckBox.Size = New System.Drawing.Size(52, 17)
        Me.Offset_applied_CheckBox.TabIndex = 53
        Me.Offset_applied_CheckBox.Text = "Apply"
        Me.Offset_applied_CheckBox.UseVisualStyleBackColor = True
        '
        'Phase_Units_Button_tab1
        '
        Me.Phase_Units_Button_tab1.Location = New System.Drawing.Point(100, 38)
        Me.Phase_Units_Button_tab1.Name = "Phase_Units_Button_tab1"
        Me.Phase_Units_Button_tab1.Size = New System.Drawing.Size(35, 20)
        Me.Phase_Units_Button_tab1.TabIndex = 51
        Me.Phase_Units_Button_tab1.Text = "In"
        Me.Phase_Units_Button_tab1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Calculated Delay (Min GD)"
        '
        'Delay_TrackBar
        '
        Me.Delay_TrackBar.AutoSize = False
        Me.Delay_TrackBar.BackColor = System.Drawing.Color.AliceBlue
        Me.Delay_TrackBar.Location = New System.Drawing.Point(6, 19)
        Me.Delay_TrackBar.Maximum = 20
        Me.Delay_TrackBar.Minimum = -20
        Me.Delay_TrackBar.Name = "Delay_TrackBar"
        Me.Delay_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Delay_TrackBar.Size = New System.Drawing.Size(36, 104)
        Me.Delay_TrackBar.TabIndex = 32
        '
        'Offset_Text
        '
        Me.Offset_Text.Location = New System.Drawing.Point(48, 38)
        Me.Offset_Text.Name = "Offset_Text"
        Me.Offset_Text.ReadOnly = True
        Me.Offset_Text.Size = New System.Drawing.Size(52, 20)
        Me.Offset_Text.TabIndex = 50
        '
        'Unwrap_phase_checkbox
        '
        Me.Unwrap_phase_checkbox.AutoSize = True
        Me.Unwrap_phase_checkbox.Location = New System.Drawing.Point(405, 144)
        Me.Unwrap_phase_checkbox.Name = "Unwrap_phase_checkbox"
        Me.Unwrap_phase_checkbox.Size = New System.Drawing.Size(96, 17)
        Me.Unwrap_phase_checkbox.TabIndex = 50
        Me.Unwrap_phase_checkbox.Text = "Unwrap Phase"
        Me.Unwrap_phase_checkbox.UseVisualStyleBackColor = True
        '
        'Done_Button
        '
        Me.Done_Button.Location = New System.Drawing.Point(40, 137)
        Me.Done_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Done_Button.Name = "Done_Button"
        Me.Done_Button.Size = New System.Drawing.Size(48, 27)
        Me.Done_Button.TabIndex = 51
        Me.Done_Button.Text = "Done"
        Me.Done_Button.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.AliceBlue
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Offset_Fast_up_Button, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Offset_Slow_up_Button, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Offset_Slow_down_Button, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Offset_Fast_down_Button, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.SPL_offset_textbox, 0, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(140, 36)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(47, 129)
        Me.TableLayoutPanel2.TabIndex = 59
        '
        'Offset_Fast_up_Button
        '
        Me.Offset_Fast_up_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Offset_Fast_up_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Offset_Fast_up_Button.FlatAppearance.BorderSize = 0
        Me.Offset_Fast_up_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Offset_Fast_up_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Offset_Fast_up_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Offset_Fast_up_Button.Location = New System.Drawing.Point(8, 22)
        Me.Offset_Fast_up_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Offset_Fast_up_Button.Name = "Offset_Fast_up_Button"
        Me.Offset_Fast_up_Button.Size = New System.Drawing.Size(29, 21)
        Me.Offset_Fast_up_Button.TabIndex = 44
        Me.Offset_Fast_up_Button.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label5, 3)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 22)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Offset"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Offset_Slow_up_Button
        '
        Me.Offset_Slow_up_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Offset_Slow_up_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Offset_Slow_up_Button.FlatAppearance.BorderSize = 0
        Me.Offset_Slow_up_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Offset_Slow_up_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Offset_Slow_up_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Offset_Slow_up_Button.Location = New System.Drawing.Point(8, 43)
        Me.Offset_Slow_up_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Offset_Slow_up_Button.Name = "Offset_Slow_up_Button"
        Me.Offset_Slow_up_Button.Size = New System.Drawing.Size(29, 21)
        Me.Offset_Slow_up_Button.TabIndex = 45
        Me.Offset_Slow_up_Button.UseVisualStyleBackColor = False
        '
        'Offset_Slow_down_Button
        '
        Me.Offset_Slow_down_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Offset_Slow_down_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Offset_Slow_down_Button.FlatAppearance.BorderSize = 0
        Me.Offset_Slow_down_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Offset_Slow_down_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Offset_Slow_down_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Offset_Slow_down_Button.Location = New System.Drawing.Point(8, 85)
        Me.Offset_Slow_down_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Offset_Slow_down_Button.Name = "Offset_Slow_down_Button"
        Me.Offset_Slow_down_Button.Size = New System.Drawing.Size(29, 21)
        Me.Offset_Slow_down_Button.TabIndex = 46
        Me.Offset_Slow_down_Button.UseVisualStyleBackColor = False
        '
        'Offset_Fast_down_Button
        '
        Me.Offset_Fast_down_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Offset_Fast_down_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Offset_Fast_down_Button.FlatAppearance.BorderSize = 0
        Me.Offset_Fast_down_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Offset_Fast_down_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Offset_Fast_down_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Offset_Fast_down_Button.Location = New System.Drawing.Point(8, 106)
        Me.Offset_Fast_down_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Offset_Fast_down_Button.Name = "Offset_Fast_down_Button"
        Me.Offset_Fast_down_Button.Size = New System.Drawing.Size(29, 23)
        Me.Offset_Fast_down_Button.TabIndex = 47
        Me.Offset_Fast_down_Button.UseVisualStyleBackColor = True
        '
        'SPL_offset_textbox
        '
        Me.SPL_offset_textbox.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.SPL_offset_textbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel2.SetColumnSpan(Me.SPL_offset_textbox, 3)
        Me.SPL_offset_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SPL_offset_textbox.Location = New System.Drawing.Point(3, 67)
        Me.SPL_offset_textbox.Name = "SPL_offset_textbox"
        Me.SPL_offset_textbox.Size = New System.Drawing.Size(41, 13)
        Me.SPL_offset_textbox.TabIndex = 48
        Me.SPL_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Response_Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(720, 482)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Done_Button)
        Me.Controls.Add(Me.Unwrap_phase_checkbox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RE_ScaleButton_Very_Lo)
        Me.Controls.Add(Me.RE_ScaleButton_Lo)
        Me.Controls.Add(Me.RE_ScaleButton0)
        Me.Controls.Add(Me.RE_ScaleButton1)
        Me.Controls.Add(Me.RE_ScaleButton2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Extract_Phase_Button)
        Me.Controls.Add(Me.Accept_Changes_Button)
        Me.Controls.Add(Me.Driver_name_Label)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Response_Editor_Chart)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Response_Editor"
        Me.Text = "Response_Editor"
        CType(Me.Response_Editor_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Delay_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
