<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZMA_view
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ZMA_TabControl = New System.Windows.Forms.TabControl()
        Me.Woofer = New System.Windows.Forms.TabPage()
        Me.ZMA1_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Midrange = New System.Windows.Forms.TabPage()
        Me.ZMA2_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Tweeter = New System.Windows.Forms.TabPage()
        Me.ZMA3_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ZMA_TabControl.SuspendLayout()
        Me.Woofer.SuspendLayout()
        CType(Me.ZMA1_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Midrange.SuspendLayout()
        CType(Me.ZMA2_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tweeter.SuspendLayout()
        CType(Me.ZMA3_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ZMA_TabControl
        '
        Me.ZMA_TabControl.Controls.Add(Me.Woofer)
        Me.ZMA_TabControl.Controls.Add(Me.Midrange)
        Me.ZMA_TabControl.Controls.Add(Me.Tweeter)
        Me.ZMA_TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZMA_TabControl.Location = New System.Drawing.Point(0, 0)
        Me.ZMA_TabControl.Multiline = True
        Me.ZMA_TabControl.Name = "ZMA_TabControl"
        Me.ZMA_TabControl.SelectedIndex = 0
        Me.ZMA_TabControl.Size = New System.Drawing.Size(636, 374)
        Me.ZMA_TabControl.TabIndex = 0
        '
        'Woofer
        '
        Me.Woofer.Controls.Add(Me.ZMA1_Chart)
        Me.Woofer.Location = New System.Drawing.Point(4, 22)
        Me.Woofer.Name = "Woofer"
        Me.Woofer.Padding = New System.Windows.Forms.Padding(3)
        Me.Woofer.Size = New System.Drawing.Size(628, 348)
        Me.Woofer.TabIndex = 0
        Me.Woofer.Text = "Woofer"
        Me.Woofer.UseVisualStyleBackColor = True
        '
        'ZMA1_Chart
        '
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
        Me.ZMA1_Chart.ChartAreas.Add(ChartArea1)
        Me.ZMA1_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.ZMA1_Chart.Legends.Add(Legend1)
        Me.ZMA1_Chart.Location = New System.Drawing.Point(3, 3)
        Me.ZMA1_Chart.Name = "ZMA1_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series1.Legend = "Legend1"
        Series1.Name = "Driver Impedance"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Driver Phase"
        Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ZMA1_Chart.Series.Add(Series1)
        Me.ZMA1_Chart.Series.Add(Series2)
        Me.ZMA1_Chart.Size = New System.Drawing.Size(622, 342)
        Me.ZMA1_Chart.SuppressExceptions = True
        Me.ZMA1_Chart.TabIndex = 31
        Me.ZMA1_Chart.Text = "Chart 1"
        '
        'Midrange
        '
        Me.Midrange.Controls.Add(Me.ZMA2_Chart)
        Me.Midrange.Location = New System.Drawing.Point(4, 22)
        Me.Midrange.Name = "Midrange"
        Me.Midrange.Padding = New System.Windows.Forms.Padding(3)
        Me.Midrange.Size = New System.Drawing.Size(628, 348)
        Me.Midrange.TabIndex = 1
        Me.Midrange.Text = "Midrange"
        Me.Midrange.UseVisualStyleBackColor = True
        '
        'ZMA2_Chart
        '
        ChartArea2.AxisX.IsLogarithmic = True
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.Maximum = 20000.0R
        ChartArea2.AxisX.Minimum = 10.0R
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisX.MinorGrid.Interval = 1.0R
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea2.CursorX.IsUserSelectionEnabled = True
        ChartArea2.CursorY.IsUserSelectionEnabled = True
        ChartArea2.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.Name = "ChartArea1"
        Me.ZMA2_Chart.ChartAreas.Add(ChartArea2)
        Me.ZMA2_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.ZMA2_Chart.Legends.Add(Legend2)
        Me.ZMA2_Chart.Location = New System.Drawing.Point(3, 3)
        Me.ZMA2_Chart.Name = "ZMA2_Chart"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series3.Legend = "Legend1"
        Series3.Name = "Driver Impedance"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Legend = "Legend1"
        Series4.Name = "Driver Phase"
        Series4.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ZMA2_Chart.Series.Add(Series3)
        Me.ZMA2_Chart.Series.Add(Series4)
        Me.ZMA2_Chart.Size = New System.Drawing.Size(622, 342)
        Me.ZMA2_Chart.SuppressExceptions = True
        Me.ZMA2_Chart.TabIndex = 31
        Me.ZMA2_Chart.Text = "Chart 1"
        '
        'Tweeter
        '
        Me.Tweeter.Controls.Add(Me.ZMA3_Chart)
        Me.Tweeter.Location = New System.Drawing.Point(4, 22)
        Me.Tweeter.Name = "Tweeter"
        Me.Tweeter.Padding = New System.Windows.Forms.Padding(3)
        Me.Tweeter.Size = New System.Drawing.Size(628, 348)
        Me.Tweeter.TabIndex = 2
        Me.Tweeter.Text = "Tweeter"
        Me.Tweeter.UseVisualStyleBackColor = True
        '
        'ZMA3_Chart
        '
        ChartArea3.AxisX.IsLogarithmic = True
        ChartArea3.AxisX.IsStartedFromZero = False
        ChartArea3.AxisX.Maximum = 20000.0R
        ChartArea3.AxisX.Minimum = 10.0R
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisX.MinorGrid.Interval = 1.0R
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea3.CursorX.IsUserSelectionEnabled = True
        ChartArea3.CursorY.IsUserSelectionEnabled = True
        ChartArea3.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea3.Name = "ChartArea1"
        Me.ZMA3_Chart.ChartAreas.Add(ChartArea3)
        Me.ZMA3_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Name = "Legend1"
        Me.ZMA3_Chart.Legends.Add(Legend3)
        Me.ZMA3_Chart.Location = New System.Drawing.Point(3, 3)
        Me.ZMA3_Chart.Name = "ZMA3_Chart"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series5.Legend = "Legend1"
        Series5.Name = "Driver Impedance"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "Driver Phase"
        Series6.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ZMA3_Chart.Series.Add(Series5)
        Me.ZMA3_Chart.Series.Add(Series6)
        Me.ZMA3_Chart.Size = New System.Drawing.Size(622, 342)
        Me.ZMA3_Chart.SuppressExceptions = True
        Me.ZMA3_Chart.TabIndex = 31
        Me.ZMA3_Chart.Text = "Chart 1"
        '
        'ZMA_view
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 374)
        Me.Controls.Add(Me.ZMA_TabControl)
        Me.Name = "ZMA_view"
        Me.Text = "ZMA_view"
        Me.ZMA_TabControl.ResumeLayout(False)
        Me.Woofer.ResumeLayout(False)
        CType(Me.ZMA1_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Midrange.ResumeLayout(False)
        CType(Me.ZMA2_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tweeter.ResumeLayout(False)
        CType(Me.ZMA3_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZMA_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Woofer As System.Windows.Forms.TabPage
    Friend WithEvents Midrange As System.Windows.Forms.TabPage
    Friend WithEvents Tweeter As System.Windows.Forms.TabPage
    Friend WithEvents ZMA1_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ZMA2_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ZMA3_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
