<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Compare_Window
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Woofer_chart_TabControl = New System.Windows.Forms.TabControl()
        Me.SPL_tab = New System.Windows.Forms.TabPage()
        Me.SPL_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Excursion_tab = New System.Windows.Forms.TabPage()
        Me.Excursion_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Power_tab = New System.Windows.Forms.TabPage()
        Me.Power_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Excursion_2 = New System.Windows.Forms.TextBox()
        Me.Max_SPL_2 = New System.Windows.Forms.TextBox()
        Me.F10_2 = New System.Windows.Forms.TextBox()
        Me.Excursion_1 = New System.Windows.Forms.TextBox()
        Me.Max_SPL_1 = New System.Windows.Forms.TextBox()
        Me.F10_1 = New System.Windows.Forms.TextBox()
        Me.Amp_description = New System.Windows.Forms.Label()
        Me.Description_1 = New System.Windows.Forms.RichTextBox()
        Me.Description_2 = New System.Windows.Forms.RichTextBox()
        Me.Description_3 = New System.Windows.Forms.RichTextBox()
        Me.Chart_label_1 = New System.Windows.Forms.TextBox()
        Me.Rumble_FC_1 = New System.Windows.Forms.TextBox()
        Me.Chart_label_2 = New System.Windows.Forms.TextBox()
        Me.Rumble_FC_2 = New System.Windows.Forms.TextBox()
        Me.MFBP_FC_1 = New System.Windows.Forms.TextBox()
        Me.MFBP_FC_2 = New System.Windows.Forms.TextBox()
        Me.F3_1 = New System.Windows.Forms.TextBox()
        Me.F3_2 = New System.Windows.Forms.TextBox()
        Me.Chart_label_3 = New System.Windows.Forms.TextBox()
        Me.Rumble_FC_3 = New System.Windows.Forms.TextBox()
        Me.MFBP_FC_3 = New System.Windows.Forms.TextBox()
        Me.F3_3 = New System.Windows.Forms.TextBox()
        Me.F10_3 = New System.Windows.Forms.TextBox()
        Me.Max_SPL_3 = New System.Windows.Forms.TextBox()
        Me.Excursion_3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MFBP_FC_Label = New System.Windows.Forms.Label()
        Me.Rumble_FC_Label = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveChartsToJPGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcursionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Woofer_chart_TabControl.SuspendLayout()
        Me.SPL_tab.SuspendLayout()
        CType(Me.SPL_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Excursion_tab.SuspendLayout()
        CType(Me.Excursion_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Power_tab.SuspendLayout()
        CType(Me.Power_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Woofer_chart_TabControl
        '
        Me.Woofer_chart_TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Woofer_chart_TabControl.Controls.Add(Me.SPL_tab)
        Me.Woofer_chart_TabControl.Controls.Add(Me.Excursion_tab)
        Me.Woofer_chart_TabControl.Controls.Add(Me.Power_tab)
        Me.Woofer_chart_TabControl.Location = New System.Drawing.Point(-5, 167)
        Me.Woofer_chart_TabControl.Name = "Woofer_chart_TabControl"
        Me.Woofer_chart_TabControl.SelectedIndex = 0
        Me.Woofer_chart_TabControl.Size = New System.Drawing.Size(794, 369)
        Me.Woofer_chart_TabControl.TabIndex = 30
        '
        'SPL_tab
        '
        Me.SPL_tab.Controls.Add(Me.SPL_Chart)
        Me.SPL_tab.Location = New System.Drawing.Point(4, 22)
        Me.SPL_tab.Name = "SPL_tab"
        Me.SPL_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.SPL_tab.Size = New System.Drawing.Size(786, 343)
        Me.SPL_tab.TabIndex = 0
        Me.SPL_tab.Text = "SPL"
        Me.SPL_tab.UseVisualStyleBackColor = True
        '
        'SPL_Chart
        '
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 1000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea1"
        Me.SPL_Chart.ChartAreas.Add(ChartArea1)
        Me.SPL_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.SPL_Chart.Legends.Add(Legend1)
        Me.SPL_Chart.Location = New System.Drawing.Point(3, 3)
        Me.SPL_Chart.Name = "SPL_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series1.Legend = "Legend1"
        Series1.Name = "Design 1"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Design 2"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "Design 3"
        Me.SPL_Chart.Series.Add(Series1)
        Me.SPL_Chart.Series.Add(Series2)
        Me.SPL_Chart.Series.Add(Series3)
        Me.SPL_Chart.Size = New System.Drawing.Size(780, 337)
        Me.SPL_Chart.SuppressExceptions = True
        Me.SPL_Chart.TabIndex = 28
        Me.SPL_Chart.Text = "Chart2"
        '
        'Excursion_tab
        '
        Me.Excursion_tab.Controls.Add(Me.Excursion_Chart)
        Me.Excursion_tab.Location = New System.Drawing.Point(4, 22)
        Me.Excursion_tab.Name = "Excursion_tab"
        Me.Excursion_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Excursion_tab.Size = New System.Drawing.Size(786, 343)
        Me.Excursion_tab.TabIndex = 1
        Me.Excursion_tab.Text = "Excursion"
        Me.Excursion_tab.UseVisualStyleBackColor = True
        '
        'Excursion_Chart
        '
        ChartArea2.AxisX.IsLogarithmic = True
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.Maximum = 1000.0R
        ChartArea2.AxisX.Minimum = 10.0R
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisX.MinorGrid.Interval = 1.0R
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea2.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea2.AxisY.Title = "Distance (mm)"
        ChartArea2.AxisY2.Title = "Vent Velocity (m/s)"
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorY.IsUserSelectionEnabled = True
        ChartArea2.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.Name = "ChartArea1"
        Me.Excursion_Chart.ChartAreas.Add(ChartArea2)
        Me.Excursion_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.Excursion_Chart.Legends.Add(Legend2)
        Me.Excursion_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Excursion_Chart.Name = "Excursion_Chart"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series4.Legend = "Legend1"
        Series4.Name = "Design 1"
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Design 2"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "Design 3"
        Me.Excursion_Chart.Series.Add(Series4)
        Me.Excursion_Chart.Series.Add(Series5)
        Me.Excursion_Chart.Series.Add(Series6)
        Me.Excursion_Chart.Size = New System.Drawing.Size(780, 337)
        Me.Excursion_Chart.SuppressExceptions = True
        Me.Excursion_Chart.TabIndex = 11
        Me.Excursion_Chart.Text = "Chart2"
        '
        'Power_tab
        '
        Me.Power_tab.Controls.Add(Me.Power_Chart)
        Me.Power_tab.Location = New System.Drawing.Point(4, 22)
        Me.Power_tab.Name = "Power_tab"
        Me.Power_tab.Size = New System.Drawing.Size(786, 343)
        Me.Power_tab.TabIndex = 3
        Me.Power_tab.Text = "Power"
        Me.Power_tab.UseVisualStyleBackColor = True
        '
        'Power_Chart
        '
        ChartArea3.AxisX.IsLogarithmic = True
        ChartArea3.AxisX.IsStartedFromZero = False
        ChartArea3.AxisX.Maximum = 1000.0R
        ChartArea3.AxisX.Minimum = 10.0R
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisX.MinorGrid.Interval = 1.0R
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea3.CursorX.IsUserSelectionEnabled = True
        ChartArea3.CursorY.IsUserSelectionEnabled = True
        ChartArea3.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.Name = "ChartArea1"
        Me.Power_Chart.ChartAreas.Add(ChartArea3)
        Me.Power_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Name = "Legend1"
        Me.Power_Chart.Legends.Add(Legend3)
        Me.Power_Chart.Location = New System.Drawing.Point(0, 0)
        Me.Power_Chart.Name = "Power_Chart"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series7.Legend = "Legend1"
        Series7.Name = "Design 1"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series8.Legend = "Legend1"
        Series8.Name = "Design 2"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series9.Legend = "Legend1"
        Series9.Name = "Design 3"
        Me.Power_Chart.Series.Add(Series7)
        Me.Power_Chart.Series.Add(Series8)
        Me.Power_Chart.Series.Add(Series9)
        Me.Power_Chart.Size = New System.Drawing.Size(786, 343)
        Me.Power_Chart.SuppressExceptions = True
        Me.Power_Chart.TabIndex = 29
        Me.Power_Chart.Text = "Chart2"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Excursion_2, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Max_SPL_2, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.F10_2, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Excursion_1, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Max_SPL_1, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.F10_1, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Amp_description, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Description_1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Description_2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Description_3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_label_1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Rumble_FC_1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_label_2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Rumble_FC_2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MFBP_FC_1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MFBP_FC_2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.F3_1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.F3_2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Chart_label_3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Rumble_FC_3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.MFBP_FC_3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.F3_3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.F10_3, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Max_SPL_3, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Excursion_3, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MFBP_FC_Label, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Rumble_FC_Label, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 23)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(760, 128)
        Me.TableLayoutPanel1.TabIndex = 31
        '
        'Excursion_2
        '
        Me.Excursion_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Excursion_2.Location = New System.Drawing.Point(683, 70)
        Me.Excursion_2.Name = "Excursion_2"
        Me.Excursion_2.ReadOnly = True
        Me.Excursion_2.Size = New System.Drawing.Size(74, 20)
        Me.Excursion_2.TabIndex = 21
        Me.Excursion_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Max_SPL_2
        '
        Me.Max_SPL_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Max_SPL_2.Location = New System.Drawing.Point(608, 70)
        Me.Max_SPL_2.Name = "Max_SPL_2"
        Me.Max_SPL_2.ReadOnly = True
        Me.Max_SPL_2.Size = New System.Drawing.Size(69, 20)
        Me.Max_SPL_2.TabIndex = 20
        Me.Max_SPL_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F10_2
        '
        Me.F10_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F10_2.Location = New System.Drawing.Point(533, 70)
        Me.F10_2.Name = "F10_2"
        Me.F10_2.ReadOnly = True
        Me.F10_2.Size = New System.Drawing.Size(69, 20)
        Me.F10_2.TabIndex = 19
        Me.F10_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Excursion_1
        '
        Me.Excursion_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Excursion_1.Location = New System.Drawing.Point(683, 40)
        Me.Excursion_1.Name = "Excursion_1"
        Me.Excursion_1.ReadOnly = True
        Me.Excursion_1.Size = New System.Drawing.Size(74, 20)
        Me.Excursion_1.TabIndex = 15
        Me.Excursion_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Max_SPL_1
        '
        Me.Max_SPL_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Max_SPL_1.Location = New System.Drawing.Point(608, 40)
        Me.Max_SPL_1.Name = "Max_SPL_1"
        Me.Max_SPL_1.ReadOnly = True
        Me.Max_SPL_1.Size = New System.Drawing.Size(69, 20)
        Me.Max_SPL_1.TabIndex = 14
        Me.Max_SPL_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F10_1
        '
        Me.F10_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F10_1.Location = New System.Drawing.Point(533, 40)
        Me.F10_1.Name = "F10_1"
        Me.F10_1.ReadOnly = True
        Me.F10_1.Size = New System.Drawing.Size(69, 20)
        Me.F10_1.TabIndex = 13
        Me.F10_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Amp_description
        '
        Me.Amp_description.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Amp_description.AutoSize = True
        Me.Amp_description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Amp_description.Location = New System.Drawing.Point(60, 10)
        Me.Amp_description.Name = "Amp_description"
        Me.Amp_description.Size = New System.Drawing.Size(80, 15)
        Me.Amp_description.TabIndex = 0
        Me.Amp_description.Text = "Description"
        '
        'Description_1
        '
        Me.Description_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description_1.Location = New System.Drawing.Point(3, 38)
        Me.Description_1.Name = "Description_1"
        Me.Description_1.Size = New System.Drawing.Size(194, 24)
        Me.Description_1.TabIndex = 7
        Me.Description_1.Text = ""
        '
        'Description_2
        '
        Me.Description_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description_2.Location = New System.Drawing.Point(3, 68)
        Me.Description_2.Name = "Description_2"
        Me.Description_2.Size = New System.Drawing.Size(194, 24)
        Me.Description_2.TabIndex = 8
        Me.Description_2.Text = ""
        '
        'Description_3
        '
        Me.Description_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description_3.Location = New System.Drawing.Point(3, 98)
        Me.Description_3.Name = "Description_3"
        Me.Description_3.Size = New System.Drawing.Size(194, 27)
        Me.Description_3.TabIndex = 9
        Me.Description_3.Text = ""
        '
        'Chart_label_1
        '
        Me.Chart_label_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chart_label_1.Location = New System.Drawing.Point(203, 40)
        Me.Chart_label_1.Name = "Chart_label_1"
        Me.Chart_label_1.Size = New System.Drawing.Size(94, 20)
        Me.Chart_label_1.TabIndex = 10
        Me.Chart_label_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rumble_FC_1
        '
        Me.Rumble_FC_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Rumble_FC_1.Location = New System.Drawing.Point(303, 40)
        Me.Rumble_FC_1.Name = "Rumble_FC_1"
        Me.Rumble_FC_1.ReadOnly = True
        Me.Rumble_FC_1.Size = New System.Drawing.Size(74, 20)
        Me.Rumble_FC_1.TabIndex = 11
        Me.Rumble_FC_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chart_label_2
        '
        Me.Chart_label_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chart_label_2.Location = New System.Drawing.Point(203, 70)
        Me.Chart_label_2.Name = "Chart_label_2"
        Me.Chart_label_2.Size = New System.Drawing.Size(94, 20)
        Me.Chart_label_2.TabIndex = 16
        Me.Chart_label_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rumble_FC_2
        '
        Me.Rumble_FC_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Rumble_FC_2.Location = New System.Drawing.Point(303, 70)
        Me.Rumble_FC_2.Name = "Rumble_FC_2"
        Me.Rumble_FC_2.ReadOnly = True
        Me.Rumble_FC_2.Size = New System.Drawing.Size(74, 20)
        Me.Rumble_FC_2.TabIndex = 17
        Me.Rumble_FC_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MFBP_FC_1
        '
        Me.MFBP_FC_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MFBP_FC_1.Location = New System.Drawing.Point(383, 40)
        Me.MFBP_FC_1.Name = "MFBP_FC_1"
        Me.MFBP_FC_1.ReadOnly = True
        Me.MFBP_FC_1.Size = New System.Drawing.Size(69, 20)
        Me.MFBP_FC_1.TabIndex = 12
        Me.MFBP_FC_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MFBP_FC_2
        '
        Me.MFBP_FC_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MFBP_FC_2.Location = New System.Drawing.Point(383, 70)
        Me.MFBP_FC_2.Name = "MFBP_FC_2"
        Me.MFBP_FC_2.ReadOnly = True
        Me.MFBP_FC_2.Size = New System.Drawing.Size(69, 20)
        Me.MFBP_FC_2.TabIndex = 18
        Me.MFBP_FC_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F3_1
        '
        Me.F3_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F3_1.Location = New System.Drawing.Point(458, 40)
        Me.F3_1.Name = "F3_1"
        Me.F3_1.ReadOnly = True
        Me.F3_1.Size = New System.Drawing.Size(69, 20)
        Me.F3_1.TabIndex = 29
        Me.F3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F3_2
        '
        Me.F3_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F3_2.Location = New System.Drawing.Point(458, 70)
        Me.F3_2.Name = "F3_2"
        Me.F3_2.ReadOnly = True
        Me.F3_2.Size = New System.Drawing.Size(69, 20)
        Me.F3_2.TabIndex = 30
        Me.F3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chart_label_3
        '
        Me.Chart_label_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chart_label_3.Location = New System.Drawing.Point(203, 101)
        Me.Chart_label_3.Name = "Chart_label_3"
        Me.Chart_label_3.Size = New System.Drawing.Size(94, 20)
        Me.Chart_label_3.TabIndex = 22
        Me.Chart_label_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rumble_FC_3
        '
        Me.Rumble_FC_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Rumble_FC_3.Location = New System.Drawing.Point(303, 101)
        Me.Rumble_FC_3.Name = "Rumble_FC_3"
        Me.Rumble_FC_3.ReadOnly = True
        Me.Rumble_FC_3.Size = New System.Drawing.Size(74, 20)
        Me.Rumble_FC_3.TabIndex = 23
        Me.Rumble_FC_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MFBP_FC_3
        '
        Me.MFBP_FC_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MFBP_FC_3.Location = New System.Drawing.Point(383, 101)
        Me.MFBP_FC_3.Name = "MFBP_FC_3"
        Me.MFBP_FC_3.ReadOnly = True
        Me.MFBP_FC_3.Size = New System.Drawing.Size(69, 20)
        Me.MFBP_FC_3.TabIndex = 24
        Me.MFBP_FC_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F3_3
        '
        Me.F3_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F3_3.Location = New System.Drawing.Point(458, 101)
        Me.F3_3.Name = "F3_3"
        Me.F3_3.ReadOnly = True
        Me.F3_3.Size = New System.Drawing.Size(69, 20)
        Me.F3_3.TabIndex = 25
        Me.F3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F10_3
        '
        Me.F10_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.F10_3.Location = New System.Drawing.Point(533, 101)
        Me.F10_3.Name = "F10_3"
        Me.F10_3.ReadOnly = True
        Me.F10_3.Size = New System.Drawing.Size(69, 20)
        Me.F10_3.TabIndex = 26
        Me.F10_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Max_SPL_3
        '
        Me.Max_SPL_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Max_SPL_3.Location = New System.Drawing.Point(608, 101)
        Me.Max_SPL_3.Name = "Max_SPL_3"
        Me.Max_SPL_3.ReadOnly = True
        Me.Max_SPL_3.Size = New System.Drawing.Size(69, 20)
        Me.Max_SPL_3.TabIndex = 31
        Me.Max_SPL_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Excursion_3
        '
        Me.Excursion_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Excursion_3.Location = New System.Drawing.Point(683, 101)
        Me.Excursion_3.Name = "Excursion_3"
        Me.Excursion_3.ReadOnly = True
        Me.Excursion_3.Size = New System.Drawing.Size(74, 20)
        Me.Excursion_3.TabIndex = 32
        Me.Excursion_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(685, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Excursion"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(610, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Max SPL"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(552, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "F10"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(481, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "F3"
        '
        'MFBP_FC_Label
        '
        Me.MFBP_FC_Label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MFBP_FC_Label.AutoSize = True
        Me.MFBP_FC_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MFBP_FC_Label.Location = New System.Drawing.Point(385, 10)
        Me.MFBP_FC_Label.Margin = New System.Windows.Forms.Padding(0)
        Me.MFBP_FC_Label.Name = "MFBP_FC_Label"
        Me.MFBP_FC_Label.Size = New System.Drawing.Size(64, 15)
        Me.MFBP_FC_Label.TabIndex = 2
        Me.MFBP_FC_Label.Text = "MFBP Fc"
        '
        'Rumble_FC_Label
        '
        Me.Rumble_FC_Label.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Rumble_FC_Label.AutoSize = True
        Me.Rumble_FC_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rumble_FC_Label.Location = New System.Drawing.Point(302, 10)
        Me.Rumble_FC_Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Rumble_FC_Label.Name = "Rumble_FC_Label"
        Me.Rumble_FC_Label.Size = New System.Drawing.Size(76, 15)
        Me.Rumble_FC_Label.TabIndex = 1
        Me.Rumble_FC_Label.Text = "Rumble Fc"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(209, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Chart Label"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(289, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(376, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Note:  Keep this window open:  Values are deleted when the window is closed"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PrintCopyToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDataToolStripMenuItem, Me.LoadDataToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveDataToolStripMenuItem
        '
        Me.SaveDataToolStripMenuItem.Name = "SaveDataToolStripMenuItem"
        Me.SaveDataToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.SaveDataToolStripMenuItem.Text = "Save Data"
        '
        'LoadDataToolStripMenuItem
        '
        Me.LoadDataToolStripMenuItem.Enabled = False
        Me.LoadDataToolStripMenuItem.Name = "LoadDataToolStripMenuItem"
        Me.LoadDataToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.LoadDataToolStripMenuItem.Text = "Load Data"
        '
        'PrintCopyToolStripMenuItem
        '
        Me.PrintCopyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintFormToolStripMenuItem, Me.SaveChartsToJPGToolStripMenuItem})
        Me.PrintCopyToolStripMenuItem.Name = "PrintCopyToolStripMenuItem"
        Me.PrintCopyToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.PrintCopyToolStripMenuItem.Text = "Print/Copy"
        '
        'PrintFormToolStripMenuItem
        '
        Me.PrintFormToolStripMenuItem.Name = "PrintFormToolStripMenuItem"
        Me.PrintFormToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PrintFormToolStripMenuItem.Text = "Print Form"
        '
        'SaveChartsToJPGToolStripMenuItem
        '
        Me.SaveChartsToJPGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SPLToolStripMenuItem, Me.ExcursionToolStripMenuItem, Me.PowerToolStripMenuItem})
        Me.SaveChartsToJPGToolStripMenuItem.Name = "SaveChartsToJPGToolStripMenuItem"
        Me.SaveChartsToJPGToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveChartsToJPGToolStripMenuItem.Text = "Save Chart Image"
        '
        'SPLToolStripMenuItem
        '
        Me.SPLToolStripMenuItem.Name = "SPLToolStripMenuItem"
        Me.SPLToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.SPLToolStripMenuItem.Text = "SPL"
        '
        'ExcursionToolStripMenuItem
        '
        Me.ExcursionToolStripMenuItem.Name = "ExcursionToolStripMenuItem"
        Me.ExcursionToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.ExcursionToolStripMenuItem.Text = "Excursion"
        '
        'PowerToolStripMenuItem
        '
        Me.PowerToolStripMenuItem.Name = "PowerToolStripMenuItem"
        Me.PowerToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.PowerToolStripMenuItem.Text = "Power"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Enabled = False
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Compare_Window
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 530)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Woofer_chart_TabControl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Compare_Window"
        Me.Text = "Compare_Window"
        Me.Woofer_chart_TabControl.ResumeLayout(False)
        Me.SPL_tab.ResumeLayout(False)
        CType(Me.SPL_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Excursion_tab.ResumeLayout(False)
        CType(Me.Excursion_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Power_tab.ResumeLayout(False)
        CType(Me.Power_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Woofer_chart_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents SPL_tab As System.Windows.Forms.TabPage
    Friend WithEvents SPL_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Excursion_tab As System.Windows.Forms.TabPage
    Friend WithEvents Excursion_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Power_tab As System.Windows.Forms.TabPage
    Friend WithEvents Power_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Amp_description As System.Windows.Forms.Label
    Friend WithEvents MFBP_FC_Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Rumble_FC_Label As System.Windows.Forms.Label
    Friend WithEvents Description_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Description_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Description_3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Excursion_2 As System.Windows.Forms.TextBox
    Friend WithEvents Max_SPL_2 As System.Windows.Forms.TextBox
    Friend WithEvents F10_2 As System.Windows.Forms.TextBox
    Friend WithEvents Excursion_1 As System.Windows.Forms.TextBox
    Friend WithEvents Max_SPL_1 As System.Windows.Forms.TextBox
    Friend WithEvents F10_1 As System.Windows.Forms.TextBox
    Friend WithEvents Chart_label_1 As System.Windows.Forms.TextBox
    Friend WithEvents Rumble_FC_1 As System.Windows.Forms.TextBox
    Friend WithEvents Chart_label_2 As System.Windows.Forms.TextBox
    Friend WithEvents Rumble_FC_2 As System.Windows.Forms.TextBox
    Friend WithEvents MFBP_FC_1 As System.Windows.Forms.TextBox
    Friend WithEvents MFBP_FC_2 As System.Windows.Forms.TextBox
    Friend WithEvents F3_1 As System.Windows.Forms.TextBox
    Friend WithEvents F3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Chart_label_3 As System.Windows.Forms.TextBox
    Friend WithEvents Rumble_FC_3 As System.Windows.Forms.TextBox
    Friend WithEvents MFBP_FC_3 As System.Windows.Forms.TextBox
    Friend WithEvents F3_3 As System.Windows.Forms.TextBox
    Friend WithEvents F10_3 As System.Windows.Forms.TextBox
    Friend WithEvents Max_SPL_3 As System.Windows.Forms.TextBox
    Friend WithEvents Excursion_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveChartsToJPGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcursionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
