Partial Class Box_and_Baffle_draw
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label_Width = New System.Windows.Forms.Label()
        Me.Label_depth = New System.Windows.Forms.Label()
        Me.Label_height = New System.Windows.Forms.Label()
        Me.Label_Front = New System.Windows.Forms.Label()
        Me.Label_Side = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveWooferFRDResponseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMidrangeFRDResponseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveTweeterFRDResponseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackWallReflectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DistanceToWall_combobox = New System.Windows.Forms.ToolStripComboBox()
        Me.FloorReflectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Floor_Reflection_combobox = New System.Windows.Forms.ToolStripComboBox()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.User_Manual_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Diffraction_Model_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Context_Insert_front = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Add_corner = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPL_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Roundover_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Driver_point_source_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Calc_thread1 = New System.ComponentModel.BackgroundWorker()
        Me.Calc_thread2 = New System.ComponentModel.BackgroundWorker()
        Me.Calc_thread3 = New System.ComponentModel.BackgroundWorker()
        Me.Calc_thread4 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Woofer_Volume_TextBox = New System.Windows.Forms.TextBox()
        Me.Woofer_Wall_Thickness_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_Driver_Vol_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_Bracing_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_Port_vol_textbox = New System.Windows.Forms.TextBox()
        Me.Port_Vol_ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Port_2x4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Port_2x5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Port_2x6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Port_3x6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Port_3x8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot_3x8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pipe_4x10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Edit_woofer_disp_button = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Woofer_acoustic_center_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_AC_center_button = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Driver1_height_textbox = New System.Windows.Forms.TextBox()
        Me.Driver1_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_Calced_Port_button = New System.Windows.Forms.Button()
        Me.Wall_thickness_Woofer_units_Button = New System.Windows.Forms.Button()
        Me.Internal_volume_Woofer_units_Button = New System.Windows.Forms.Button()
        Me.Driver_Height_Woofer_units_Button = New System.Windows.Forms.Button()
        Me.Dipole_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Edge_point_checkbox = New System.Windows.Forms.CheckBox()
        Me.Show_interior_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Roundover_radius_TextBox = New System.Windows.Forms.TextBox()
        Me.Roundover_units_button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Edit3D_position_button = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Meas_dist_TextBox = New System.Windows.Forms.TextBox()
        Me.Meas_height_TextBox = New System.Windows.Forms.TextBox()
        Me.Label_3D_position = New System.Windows.Forms.Label()
        Me.Measurement_point_units_button = New System.Windows.Forms.Button()
        Me.Drawing_scale_trackbar = New System.Windows.Forms.TrackBar()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Amp_Phase_Tab = New System.Windows.Forms.TabControl()
        Me.Baffle_Amplitude = New System.Windows.Forms.TabPage()
        Me.Baffle_enable_checkbox = New System.Windows.Forms.CheckBox()
        Me.Baffle_Phase = New System.Windows.Forms.TabPage()
        Me.Phase_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Driver_select_tab = New System.Windows.Forms.TabControl()
        Me.Woofer = New System.Windows.Forms.TabPage()
        Me.Midrange = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Mid_Volume_TextBox = New System.Windows.Forms.TextBox()
        Me.Mid_Wall_Thickness_textbox = New System.Windows.Forms.TextBox()
        Me.Mid_Driver_Vol_textbox = New System.Windows.Forms.TextBox()
        Me.Mid_Bracing_textbox = New System.Windows.Forms.TextBox()
        Me.Mid_Port_vol_textbox = New System.Windows.Forms.TextBox()
        Me.Edit_mid1_disp_button = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Driver2_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Driver2_height_textbox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Mid1_AC_center_button = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Mid1_acoustic_center_textbox = New System.Windows.Forms.TextBox()
        Me.Mid1_Calced_Port_button = New System.Windows.Forms.Button()
        Me.Wall_thickness_Mid_units_Button = New System.Windows.Forms.Button()
        Me.Internal_volume_Mid_units_Button = New System.Windows.Forms.Button()
        Me.Driver_Height_Mid_units_Button = New System.Windows.Forms.Button()
        Me.Tweeter = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Tweeter_Driver_Vol_textbox = New System.Windows.Forms.TextBox()
        Me.Edit_Tweeter_disp_button = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Tweeter_acoustic_center_textbox = New System.Windows.Forms.TextBox()
        Me.Tweeter_AC_center_button = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Driver3_height_textbox = New System.Windows.Forms.TextBox()
        Me.Driver3_offset_textbox = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Driver_Height_Tweeter_units_Button = New System.Windows.Forms.Button()
        Me.Context_Insert_side = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Add_corner_side = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label_driver = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Context_delete_front = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Delete_corner = New System.Windows.Forms.ToolStripMenuItem()
        Me.Context_Delete_side = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AC_center_button = New System.Windows.Forms.Button()
        Me.Cabinet_dimension_units_Button = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1.SuspendLayout()
        Me.Context_Insert_front.SuspendLayout()
        CType(Me.SPL_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Port_Vol_ContextMenu.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.Drawing_scale_trackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Amp_Phase_Tab.SuspendLayout()
        Me.Baffle_Amplitude.SuspendLayout()
        Me.Baffle_Phase.SuspendLayout()
        CType(Me.Phase_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Driver_select_tab.SuspendLayout()
        Me.Woofer.SuspendLayout()
        Me.Midrange.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Tweeter.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Context_Insert_side.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Context_delete_front.SuspendLayout()
        Me.Context_Delete_side.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Width
        '
        Me.Label_Width.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Width.AutoSize = True
        Me.Label_Width.BackColor = System.Drawing.Color.White
        Me.Label_Width.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Width.Location = New System.Drawing.Point(647, 359)
        Me.Label_Width.Name = "Label_Width"
        Me.Label_Width.Size = New System.Drawing.Size(42, 16)
        Me.Label_Width.TabIndex = 1
        Me.Label_Width.Text = "Width"
        '
        'Label_depth
        '
        Me.Label_depth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_depth.AutoSize = True
        Me.Label_depth.BackColor = System.Drawing.Color.White
        Me.Label_depth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_depth.Location = New System.Drawing.Point(544, 359)
        Me.Label_depth.Name = "Label_depth"
        Me.Label_depth.Size = New System.Drawing.Size(44, 16)
        Me.Label_depth.TabIndex = 2
        Me.Label_depth.Text = "Depth"
        '
        'Label_height
        '
        Me.Label_height.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_height.AutoSize = True
        Me.Label_height.BackColor = System.Drawing.Color.White
        Me.Label_height.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_height.Location = New System.Drawing.Point(594, 359)
        Me.Label_height.Name = "Label_height"
        Me.Label_height.Size = New System.Drawing.Size(47, 16)
        Me.Label_height.TabIndex = 1
        Me.Label_height.Text = "Height"
        '
        'Label_Front
        '
        Me.Label_Front.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Front.AutoSize = True
        Me.Label_Front.BackColor = System.Drawing.Color.White
        Me.Label_Front.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Front.Location = New System.Drawing.Point(334, 27)
        Me.Label_Front.Name = "Label_Front"
        Me.Label_Front.Size = New System.Drawing.Size(85, 20)
        Me.Label_Front.TabIndex = 6
        Me.Label_Front.Text = "Front View"
        '
        'Label_Side
        '
        Me.Label_Side.AutoSize = True
        Me.Label_Side.BackColor = System.Drawing.Color.White
        Me.Label_Side.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Side.Location = New System.Drawing.Point(646, 27)
        Me.Label_Side.Name = "Label_Side"
        Me.Label_Side.Size = New System.Drawing.Size(79, 20)
        Me.Label_Side.TabIndex = 7
        Me.Label_Side.Text = "Side View"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem3, Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(822, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.ToolTip1.SetToolTip(Me.MenuStrip1, "Additional ray-tracing options that have not been validated")
        Me.MenuStrip1.UseWaitCursor = True
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveWooferFRDResponseToolStripMenuItem, Me.SaveMidrangeFRDResponseToolStripMenuItem, Me.SaveTweeterFRDResponseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveWooferFRDResponseToolStripMenuItem
        '
        Me.SaveWooferFRDResponseToolStripMenuItem.Name = "SaveWooferFRDResponseToolStripMenuItem"
        Me.SaveWooferFRDResponseToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SaveWooferFRDResponseToolStripMenuItem.Text = "Save Woofer FRD Response"
        '
        'SaveMidrangeFRDResponseToolStripMenuItem
        '
        Me.SaveMidrangeFRDResponseToolStripMenuItem.Name = "SaveMidrangeFRDResponseToolStripMenuItem"
        Me.SaveMidrangeFRDResponseToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SaveMidrangeFRDResponseToolStripMenuItem.Text = "Save Midrange FRD Response"
        '
        'SaveTweeterFRDResponseToolStripMenuItem
        '
        Me.SaveTweeterFRDResponseToolStripMenuItem.Name = "SaveTweeterFRDResponseToolStripMenuItem"
        Me.SaveTweeterFRDResponseToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SaveTweeterFRDResponseToolStripMenuItem.Text = "Save Tweeter FRD Response"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintPageToolStripMenuItem, Me.SaveChartToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.PrintToolStripMenuItem.Text = "Print/Save Image"
        '
        'PrintPageToolStripMenuItem
        '
        Me.PrintPageToolStripMenuItem.Name = "PrintPageToolStripMenuItem"
        Me.PrintPageToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PrintPageToolStripMenuItem.Text = "Print Page"
        '
        'SaveChartToolStripMenuItem
        '
        Me.SaveChartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AmplitudeToolStripMenuItem, Me.PhaseToolStripMenuItem})
        Me.SaveChartToolStripMenuItem.Name = "SaveChartToolStripMenuItem"
        Me.SaveChartToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveChartToolStripMenuItem.Text = "Save Chart Image"
        '
        'AmplitudeToolStripMenuItem
        '
        Me.AmplitudeToolStripMenuItem.Name = "AmplitudeToolStripMenuItem"
        Me.AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AmplitudeToolStripMenuItem.Text = "Amplitude"
        '
        'PhaseToolStripMenuItem
        '
        Me.PhaseToolStripMenuItem.Name = "PhaseToolStripMenuItem"
        Me.PhaseToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.PhaseToolStripMenuItem.Text = "Phase"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackWallReflectionToolStripMenuItem, Me.FloorReflectionToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(87, 20)
        Me.ToolStripMenuItem3.Text = "Experimental"
        '
        'BackWallReflectionToolStripMenuItem
        '
        Me.BackWallReflectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DistanceToWall_combobox})
        Me.BackWallReflectionToolStripMenuItem.Name = "BackWallReflectionToolStripMenuItem"
        Me.BackWallReflectionToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BackWallReflectionToolStripMenuItem.Text = "Back Wall Reflection"
        '
        'DistanceToWall_combobox
        '
        Me.DistanceToWall_combobox.DropDownWidth = 80
        Me.DistanceToWall_combobox.Items.AddRange(New Object() {"None", "1 ft", "2 ft", "4 ft", "8 ft"})
        Me.DistanceToWall_combobox.Name = "DistanceToWall_combobox"
        Me.DistanceToWall_combobox.Size = New System.Drawing.Size(80, 23)
        Me.DistanceToWall_combobox.Text = "None"
        '
        'FloorReflectionToolStripMenuItem
        '
        Me.FloorReflectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Floor_Reflection_combobox})
        Me.FloorReflectionToolStripMenuItem.Name = "FloorReflectionToolStripMenuItem"
        Me.FloorReflectionToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.FloorReflectionToolStripMenuItem.Text = "Floor Reflection"
        '
        'Floor_Reflection_combobox
        '
        Me.Floor_Reflection_combobox.DropDownWidth = 80
        Me.Floor_Reflection_combobox.Items.AddRange(New Object() {"None", "1 ft", "2 ft", "3 ft", "4 ft"})
        Me.Floor_Reflection_combobox.Name = "Floor_Reflection_combobox"
        Me.Floor_Reflection_combobox.Size = New System.Drawing.Size(80, 23)
        Me.Floor_Reflection_combobox.Text = "None"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.User_Manual_MenuItem, Me.Diffraction_Model_MenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.OptionsToolStripMenuItem.Text = "Help"
        '
        'User_Manual_MenuItem
        '
        Me.User_Manual_MenuItem.Name = "User_Manual_MenuItem"
        Me.User_Manual_MenuItem.Size = New System.Drawing.Size(224, 22)
        Me.User_Manual_MenuItem.Text = "User Manual:  Box and Baffle"
        '
        'Diffraction_Model_MenuItem
        '
        Me.Diffraction_Model_MenuItem.Name = "Diffraction_Model_MenuItem"
        Me.Diffraction_Model_MenuItem.Size = New System.Drawing.Size(224, 22)
        Me.Diffraction_Model_MenuItem.Text = "Diffraction Model"
        '
        'Context_Insert_front
        '
        Me.Context_Insert_front.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Add_corner})
        Me.Context_Insert_front.Name = "ContextMenuStrip1"
        Me.Context_Insert_front.Size = New System.Drawing.Size(134, 26)
        '
        'Add_corner
        '
        Me.Add_corner.Name = "Add_corner"
        Me.Add_corner.Size = New System.Drawing.Size(133, 22)
        Me.Add_corner.Text = "Add corner"
        '
        'SPL_Chart
        '
        ChartArea2.AxisX.IsLogarithmic = True
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.Maximum = 20000.0R
        ChartArea2.AxisX.Minimum = 10.0R
        ChartArea2.Name = "ChartArea1"
        Me.SPL_Chart.ChartAreas.Add(ChartArea2)
        Me.SPL_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.SPL_Chart.Legends.Add(Legend2)
        Me.SPL_Chart.Location = New System.Drawing.Point(3, 3)
        Me.SPL_Chart.Name = "SPL_Chart"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Woofer"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "Midrange"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.Legend = "Legend1"
        Series4.Name = "Tweeter"
        Me.SPL_Chart.Series.Add(Series2)
        Me.SPL_Chart.Series.Add(Series3)
        Me.SPL_Chart.Series.Add(Series4)
        Me.SPL_Chart.Size = New System.Drawing.Size(585, 238)
        Me.SPL_Chart.TabIndex = 12
        Me.SPL_Chart.Text = "Chart1"
        '
        'Roundover_CheckBox
        '
        Me.Roundover_CheckBox.AutoSize = True
        Me.Roundover_CheckBox.BackColor = System.Drawing.Color.White
        Me.Roundover_CheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Roundover_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Roundover_CheckBox.Location = New System.Drawing.Point(3, 3)
        Me.Roundover_CheckBox.Name = "Roundover_CheckBox"
        Me.Roundover_CheckBox.Size = New System.Drawing.Size(112, 18)
        Me.Roundover_CheckBox.TabIndex = 13
        Me.Roundover_CheckBox.Text = "Roundover radius"
        Me.Roundover_CheckBox.UseVisualStyleBackColor = False
        '
        'Driver_point_source_CheckBox
        '
        Me.Driver_point_source_CheckBox.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Driver_point_source_CheckBox, 2)
        Me.Driver_point_source_CheckBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Driver_point_source_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_point_source_CheckBox.Location = New System.Drawing.Point(3, 51)
        Me.Driver_point_source_CheckBox.Name = "Driver_point_source_CheckBox"
        Me.Driver_point_source_CheckBox.Size = New System.Drawing.Size(118, 18)
        Me.Driver_point_source_CheckBox.TabIndex = 14
        Me.Driver_point_source_CheckBox.Text = "Driver Point Source"
        Me.Driver_point_source_CheckBox.UseVisualStyleBackColor = True
        '
        'Calc_thread1
        '
        Me.Calc_thread1.WorkerSupportsCancellation = True
        '
        'Calc_thread2
        '
        Me.Calc_thread2.WorkerSupportsCancellation = True
        '
        'Calc_thread3
        '
        Me.Calc_thread3.WorkerSupportsCancellation = True
        '
        'Calc_thread4
        '
        Me.Calc_thread4.WorkerSupportsCancellation = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Volume_TextBox, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Wall_Thickness_textbox, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Driver_Vol_textbox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Bracing_textbox, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Port_vol_textbox, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Edit_woofer_disp_button, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_acoustic_center_textbox, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_AC_center_button, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Driver1_height_textbox, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Driver1_offset_textbox, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Woofer_Calced_Port_button, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Wall_thickness_Woofer_units_Button, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Internal_volume_Woofer_units_Button, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Driver_Height_Woofer_units_Button, 2, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(196, 272)
        Me.TableLayoutPanel1.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label13, 3)
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 24)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Driver Offsets"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.UseCompatibleTextRendering = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label10, 3)
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(190, 24)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Volume Calculator"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wall Thickness"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(3, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 24)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Port volume"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Driver volume"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Bracing (%)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(3, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 24)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Internal volume"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Woofer_Volume_TextBox
        '
        Me.Woofer_Volume_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Volume_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Volume_TextBox.Location = New System.Drawing.Point(80, 123)
        Me.Woofer_Volume_TextBox.Name = "Woofer_Volume_TextBox"
        Me.Woofer_Volume_TextBox.ReadOnly = True
        Me.Woofer_Volume_TextBox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_Volume_TextBox.TabIndex = 5
        Me.Woofer_Volume_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_Wall_Thickness_textbox
        '
        Me.Woofer_Wall_Thickness_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Wall_Thickness_textbox.Location = New System.Drawing.Point(80, 27)
        Me.Woofer_Wall_Thickness_textbox.Name = "Woofer_Wall_Thickness_textbox"
        Me.Woofer_Wall_Thickness_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_Wall_Thickness_textbox.TabIndex = 6
        Me.Woofer_Wall_Thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_Driver_Vol_textbox
        '
        Me.Woofer_Driver_Vol_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Driver_Vol_textbox.Location = New System.Drawing.Point(80, 51)
        Me.Woofer_Driver_Vol_textbox.Name = "Woofer_Driver_Vol_textbox"
        Me.Woofer_Driver_Vol_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_Driver_Vol_textbox.TabIndex = 7
        Me.Woofer_Driver_Vol_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_Bracing_textbox
        '
        Me.Woofer_Bracing_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Bracing_textbox.Location = New System.Drawing.Point(80, 75)
        Me.Woofer_Bracing_textbox.Name = "Woofer_Bracing_textbox"
        Me.Woofer_Bracing_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_Bracing_textbox.TabIndex = 8
        Me.Woofer_Bracing_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_Port_vol_textbox
        '
        Me.Woofer_Port_vol_textbox.ContextMenuStrip = Me.Port_Vol_ContextMenu
        Me.Woofer_Port_vol_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Port_vol_textbox.Location = New System.Drawing.Point(80, 99)
        Me.Woofer_Port_vol_textbox.Name = "Woofer_Port_vol_textbox"
        Me.Woofer_Port_vol_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_Port_vol_textbox.TabIndex = 9
        Me.Woofer_Port_vol_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Woofer_Port_vol_textbox, "Use right mouse button to select from common port sizes")
        '
        'Port_Vol_ContextMenu
        '
        Me.Port_Vol_ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Port_2x4, Me.Port_2x5, Me.Port_2x6, Me.Port_3x6, Me.Port_3x8, Me.Slot_3x8, Me.Pipe_4x10})
        Me.Port_Vol_ContextMenu.Name = "ContextMenuStrip1"
        Me.Port_Vol_ContextMenu.Size = New System.Drawing.Size(200, 158)
        '
        'Port_2x4
        '
        Me.Port_2x4.Name = "Port_2x4"
        Me.Port_2x4.Size = New System.Drawing.Size(199, 22)
        Me.Port_2x4.Text = "2"" by 4"" PVC port"
        '
        'Port_2x5
        '
        Me.Port_2x5.Name = "Port_2x5"
        Me.Port_2x5.Size = New System.Drawing.Size(199, 22)
        Me.Port_2x5.Text = "2"" by 5"" PVC port"
        '
        'Port_2x6
        '
        Me.Port_2x6.Name = "Port_2x6"
        Me.Port_2x6.Size = New System.Drawing.Size(199, 22)
        Me.Port_2x6.Text = "2"" by 6"" PVC port"
        '
        'Port_3x6
        '
        Me.Port_3x6.Name = "Port_3x6"
        Me.Port_3x6.Size = New System.Drawing.Size(199, 22)
        Me.Port_3x6.Text = "3"" by 6"" PVC port"
        '
        'Port_3x8
        '
        Me.Port_3x8.Name = "Port_3x8"
        Me.Port_3x8.Size = New System.Drawing.Size(199, 22)
        Me.Port_3x8.Text = "3"" by 8"" PVC port"
        '
        'Slot_3x8
        '
        Me.Slot_3x8.Name = "Slot_3x8"
        Me.Slot_3x8.Size = New System.Drawing.Size(199, 22)
        Me.Slot_3x8.Text = "3"" by 8"" slot (1/2"" thick)"
        '
        'Pipe_4x10
        '
        Me.Pipe_4x10.Name = "Pipe_4x10"
        Me.Pipe_4x10.Size = New System.Drawing.Size(199, 22)
        Me.Pipe_4x10.Text = "4"" by 10"" PVC pipe"
        '
        'Edit_woofer_disp_button
        '
        Me.Edit_woofer_disp_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_woofer_disp_button.Location = New System.Drawing.Point(122, 48)
        Me.Edit_woofer_disp_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Edit_woofer_disp_button.Name = "Edit_woofer_disp_button"
        Me.Edit_woofer_disp_button.Size = New System.Drawing.Size(74, 24)
        Me.Edit_woofer_disp_button.TabIndex = 10
        Me.Edit_woofer_disp_button.Text = "Edit"
        Me.Edit_woofer_disp_button.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(3, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 24)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Acoustic Center"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Woofer_acoustic_center_textbox
        '
        Me.Woofer_acoustic_center_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_acoustic_center_textbox.Location = New System.Drawing.Point(80, 179)
        Me.Woofer_acoustic_center_textbox.Name = "Woofer_acoustic_center_textbox"
        Me.Woofer_acoustic_center_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Woofer_acoustic_center_textbox.TabIndex = 12
        Me.Woofer_acoustic_center_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_AC_center_button
        '
        Me.Woofer_AC_center_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_AC_center_button.Location = New System.Drawing.Point(122, 176)
        Me.Woofer_AC_center_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Woofer_AC_center_button.Name = "Woofer_AC_center_button"
        Me.Woofer_AC_center_button.Size = New System.Drawing.Size(74, 24)
        Me.Woofer_AC_center_button.TabIndex = 15
        Me.Woofer_AC_center_button.Text = "Edit"
        Me.Woofer_AC_center_button.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(3, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 24)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Driver Height"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(3, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 24)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Total z-offset*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label26, 3)
        Me.Label26.Location = New System.Drawing.Point(3, 248)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(183, 18)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "*referenced to tweeter"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Driver1_height_textbox
        '
        Me.Driver1_height_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver1_height_textbox.Location = New System.Drawing.Point(80, 203)
        Me.Driver1_height_textbox.Name = "Driver1_height_textbox"
        Me.Driver1_height_textbox.ReadOnly = True
        Me.Driver1_height_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Driver1_height_textbox.TabIndex = 18
        Me.Driver1_height_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Driver1_offset_textbox
        '
        Me.Driver1_offset_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver1_offset_textbox.Location = New System.Drawing.Point(80, 227)
        Me.Driver1_offset_textbox.Name = "Driver1_offset_textbox"
        Me.Driver1_offset_textbox.ReadOnly = True
        Me.Driver1_offset_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Driver1_offset_textbox.TabIndex = 19
        Me.Driver1_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_Calced_Port_button
        '
        Me.Woofer_Calced_Port_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Woofer_Calced_Port_button.Location = New System.Drawing.Point(122, 96)
        Me.Woofer_Calced_Port_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Woofer_Calced_Port_button.Name = "Woofer_Calced_Port_button"
        Me.Woofer_Calced_Port_button.Size = New System.Drawing.Size(74, 24)
        Me.Woofer_Calced_Port_button.TabIndex = 20
        Me.Woofer_Calced_Port_button.Text = "Calc'd"
        Me.ToolTip1.SetToolTip(Me.Woofer_Calced_Port_button, "Use the port sized calculated by the Box Module")
        Me.Woofer_Calced_Port_button.UseVisualStyleBackColor = True
        '
        'Wall_thickness_Woofer_units_Button
        '
        Me.Wall_thickness_Woofer_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wall_thickness_Woofer_units_Button.FlatAppearance.BorderSize = 0
        Me.Wall_thickness_Woofer_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wall_thickness_Woofer_units_Button.Location = New System.Drawing.Point(122, 24)
        Me.Wall_thickness_Woofer_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Wall_thickness_Woofer_units_Button.Name = "Wall_thickness_Woofer_units_Button"
        Me.Wall_thickness_Woofer_units_Button.Size = New System.Drawing.Size(74, 24)
        Me.Wall_thickness_Woofer_units_Button.TabIndex = 22
        Me.Wall_thickness_Woofer_units_Button.Text = "in"
        Me.Wall_thickness_Woofer_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Wall_thickness_Woofer_units_Button.UseVisualStyleBackColor = True
        '
        'Internal_volume_Woofer_units_Button
        '
        Me.Internal_volume_Woofer_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Internal_volume_Woofer_units_Button.FlatAppearance.BorderSize = 0
        Me.Internal_volume_Woofer_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Internal_volume_Woofer_units_Button.Location = New System.Drawing.Point(122, 120)
        Me.Internal_volume_Woofer_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Internal_volume_Woofer_units_Button.Name = "Internal_volume_Woofer_units_Button"
        Me.Internal_volume_Woofer_units_Button.Size = New System.Drawing.Size(74, 24)
        Me.Internal_volume_Woofer_units_Button.TabIndex = 23
        Me.Internal_volume_Woofer_units_Button.Text = "cu ft"
        Me.Internal_volume_Woofer_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Internal_volume_Woofer_units_Button.UseVisualStyleBackColor = True
        '
        'Driver_Height_Woofer_units_Button
        '
        Me.Driver_Height_Woofer_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver_Height_Woofer_units_Button.FlatAppearance.BorderSize = 0
        Me.Driver_Height_Woofer_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Driver_Height_Woofer_units_Button.Location = New System.Drawing.Point(123, 201)
        Me.Driver_Height_Woofer_units_Button.Margin = New System.Windows.Forms.Padding(1)
        Me.Driver_Height_Woofer_units_Button.Name = "Driver_Height_Woofer_units_Button"
        Me.TableLayoutPanel1.SetRowSpan(Me.Driver_Height_Woofer_units_Button, 2)
        Me.Driver_Height_Woofer_units_Button.Size = New System.Drawing.Size(72, 46)
        Me.Driver_Height_Woofer_units_Button.TabIndex = 24
        Me.Driver_Height_Woofer_units_Button.Text = "in"
        Me.Driver_Height_Woofer_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Driver_Height_Woofer_units_Button.UseVisualStyleBackColor = True
        '
        'Dipole_CheckBox
        '
        Me.Dipole_CheckBox.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Dipole_CheckBox, 2)
        Me.Dipole_CheckBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Dipole_CheckBox.Location = New System.Drawing.Point(3, 99)
        Me.Dipole_CheckBox.Name = "Dipole_CheckBox"
        Me.Dipole_CheckBox.Size = New System.Drawing.Size(117, 20)
        Me.Dipole_CheckBox.TabIndex = 4
        Me.Dipole_CheckBox.Text = "Open Back (dipole)"
        Me.Dipole_CheckBox.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.51515!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.48485!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Edge_point_checkbox, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Driver_point_source_CheckBox, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Roundover_CheckBox, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Show_interior_CheckBox, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Roundover_radius_TextBox, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Dipole_CheckBox, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Roundover_units_button, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(203, 122)
        Me.TableLayoutPanel3.TabIndex = 18
        '
        'Edge_point_checkbox
        '
        Me.Edge_point_checkbox.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Edge_point_checkbox, 2)
        Me.Edge_point_checkbox.Dock = System.Windows.Forms.DockStyle.Left
        Me.Edge_point_checkbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edge_point_checkbox.Location = New System.Drawing.Point(3, 75)
        Me.Edge_point_checkbox.Name = "Edge_point_checkbox"
        Me.Edge_point_checkbox.Size = New System.Drawing.Size(111, 18)
        Me.Edge_point_checkbox.TabIndex = 15
        Me.Edge_point_checkbox.Text = "Show edge points"
        Me.Edge_point_checkbox.UseVisualStyleBackColor = True
        '
        'Show_interior_CheckBox
        '
        Me.Show_interior_CheckBox.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Show_interior_CheckBox, 2)
        Me.Show_interior_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show_interior_CheckBox.Location = New System.Drawing.Point(3, 27)
        Me.Show_interior_CheckBox.Name = "Show_interior_CheckBox"
        Me.Show_interior_CheckBox.Size = New System.Drawing.Size(88, 17)
        Me.Show_interior_CheckBox.TabIndex = 17
        Me.Show_interior_CheckBox.Text = "Show Interior"
        Me.Show_interior_CheckBox.UseVisualStyleBackColor = True
        '
        'Roundover_radius_TextBox
        '
        Me.Roundover_radius_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Roundover_radius_TextBox.Location = New System.Drawing.Point(121, 3)
        Me.Roundover_radius_TextBox.Name = "Roundover_radius_TextBox"
        Me.Roundover_radius_TextBox.Size = New System.Drawing.Size(41, 20)
        Me.Roundover_radius_TextBox.TabIndex = 16
        '
        'Roundover_units_button
        '
        Me.Roundover_units_button.AllowDrop = True
        Me.Roundover_units_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Roundover_units_button.FlatAppearance.BorderSize = 0
        Me.Roundover_units_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Roundover_units_button.Location = New System.Drawing.Point(165, 0)
        Me.Roundover_units_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Roundover_units_button.Name = "Roundover_units_button"
        Me.Roundover_units_button.Size = New System.Drawing.Size(38, 24)
        Me.Roundover_units_button.TabIndex = 18
        Me.Roundover_units_button.Text = "in"
        Me.Roundover_units_button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Roundover_units_button.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.95122!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.04878!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Edit3D_position_button, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Meas_dist_TextBox, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Meas_height_TextBox, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label_3D_position, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Measurement_point_units_button, 2, 0)
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(204, 72)
        Me.TableLayoutPanel4.TabIndex = 19
        '
        'Edit3D_position_button
        '
        Me.Edit3D_position_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit3D_position_button.Enabled = False
        Me.Edit3D_position_button.Location = New System.Drawing.Point(96, 48)
        Me.Edit3D_position_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Edit3D_position_button.Name = "Edit3D_position_button"
        Me.Edit3D_position_button.Size = New System.Drawing.Size(37, 24)
        Me.Edit3D_position_button.TabIndex = 11
        Me.Edit3D_position_button.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.Edit3D_position_button, "This feature only available on PSD Pro")
        Me.Edit3D_position_button.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 24)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Distance from baffle"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(2, 24)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 24)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Height from cab. bot."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Height of the measurement point, referenced from the bottom of the cabinet")
        '
        'Meas_dist_TextBox
        '
        Me.Meas_dist_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Meas_dist_TextBox.Location = New System.Drawing.Point(99, 3)
        Me.Meas_dist_TextBox.Name = "Meas_dist_TextBox"
        Me.Meas_dist_TextBox.Size = New System.Drawing.Size(31, 20)
        Me.Meas_dist_TextBox.TabIndex = 6
        Me.Meas_dist_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Meas_height_TextBox
        '
        Me.Meas_height_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Meas_height_TextBox.Location = New System.Drawing.Point(99, 27)
        Me.Meas_height_TextBox.Name = "Meas_height_TextBox"
        Me.Meas_height_TextBox.Size = New System.Drawing.Size(31, 20)
        Me.Meas_height_TextBox.TabIndex = 7
        Me.Meas_height_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_3D_position
        '
        Me.Label_3D_position.AutoSize = True
        Me.Label_3D_position.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_3D_position.Location = New System.Drawing.Point(3, 48)
        Me.Label_3D_position.Name = "Label_3D_position"
        Me.Label_3D_position.Size = New System.Drawing.Size(90, 24)
        Me.Label_3D_position.TabIndex = 8
        Me.Label_3D_position.Text = "3D position"
        Me.Label_3D_position.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Measurement_point_units_button
        '
        Me.Measurement_point_units_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Measurement_point_units_button.FlatAppearance.BorderSize = 0
        Me.Measurement_point_units_button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Measurement_point_units_button.Location = New System.Drawing.Point(133, 0)
        Me.Measurement_point_units_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Measurement_point_units_button.Name = "Measurement_point_units_button"
        Me.TableLayoutPanel4.SetRowSpan(Me.Measurement_point_units_button, 2)
        Me.Measurement_point_units_button.Size = New System.Drawing.Size(71, 48)
        Me.Measurement_point_units_button.TabIndex = 12
        Me.Measurement_point_units_button.Text = "in"
        Me.Measurement_point_units_button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Measurement_point_units_button.UseVisualStyleBackColor = True
        '
        'Drawing_scale_trackbar
        '
        Me.Drawing_scale_trackbar.Location = New System.Drawing.Point(498, 55)
        Me.Drawing_scale_trackbar.Minimum = 1
        Me.Drawing_scale_trackbar.Name = "Drawing_scale_trackbar"
        Me.Drawing_scale_trackbar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Drawing_scale_trackbar.Size = New System.Drawing.Size(45, 104)
        Me.Drawing_scale_trackbar.TabIndex = 20
        Me.Drawing_scale_trackbar.Value = 1
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(497, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 32)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Drawing Scale"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(223, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(273, 339)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(544, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(273, 339)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'Amp_Phase_Tab
        '
        Me.Amp_Phase_Tab.Controls.Add(Me.Baffle_Amplitude)
        Me.Amp_Phase_Tab.Controls.Add(Me.Baffle_Phase)
        Me.Amp_Phase_Tab.Location = New System.Drawing.Point(223, 381)
        Me.Amp_Phase_Tab.Name = "Amp_Phase_Tab"
        Me.Amp_Phase_Tab.SelectedIndex = 0
        Me.Amp_Phase_Tab.Size = New System.Drawing.Size(599, 270)
        Me.Amp_Phase_Tab.TabIndex = 35
        '
        'Baffle_Amplitude
        '
        Me.Baffle_Amplitude.Controls.Add(Me.Baffle_enable_checkbox)
        Me.Baffle_Amplitude.Controls.Add(Me.SPL_Chart)
        Me.Baffle_Amplitude.Location = New System.Drawing.Point(4, 22)
        Me.Baffle_Amplitude.Name = "Baffle_Amplitude"
        Me.Baffle_Amplitude.Padding = New System.Windows.Forms.Padding(3)
        Me.Baffle_Amplitude.Size = New System.Drawing.Size(591, 244)
        Me.Baffle_Amplitude.TabIndex = 0
        Me.Baffle_Amplitude.Text = "Amplitude"
        Me.Baffle_Amplitude.UseVisualStyleBackColor = True
        '
        'Baffle_enable_checkbox
        '
        Me.Baffle_enable_checkbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Baffle_enable_checkbox.AutoSize = True
        Me.Baffle_enable_checkbox.BackColor = System.Drawing.Color.White
        Me.Baffle_enable_checkbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Baffle_enable_checkbox.Location = New System.Drawing.Point(394, 214)
        Me.Baffle_enable_checkbox.Name = "Baffle_enable_checkbox"
        Me.Baffle_enable_checkbox.Size = New System.Drawing.Size(183, 17)
        Me.Baffle_enable_checkbox.TabIndex = 41
        Me.Baffle_enable_checkbox.Text = "Add Response to Crossover"
        Me.Baffle_enable_checkbox.UseVisualStyleBackColor = False
        '
        'Baffle_Phase
        '
        Me.Baffle_Phase.Controls.Add(Me.Phase_Chart)
        Me.Baffle_Phase.Location = New System.Drawing.Point(4, 22)
        Me.Baffle_Phase.Name = "Baffle_Phase"
        Me.Baffle_Phase.Padding = New System.Windows.Forms.Padding(3)
        Me.Baffle_Phase.Size = New System.Drawing.Size(591, 244)
        Me.Baffle_Phase.TabIndex = 1
        Me.Baffle_Phase.Text = "Phase"
        Me.Baffle_Phase.UseVisualStyleBackColor = True
        '
        'Phase_Chart
        '
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 20000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.Name = "ChartArea1"
        Me.Phase_Chart.ChartAreas.Add(ChartArea1)
        Me.Phase_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Phase_Chart.Legends.Add(Legend1)
        Me.Phase_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Phase_Chart.Name = "Phase_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "Woofer Phase"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Legend = "Legend1"
        Series5.Name = "Mid Phase"
        Series5.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Primary
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "Tweeter Phase"
        Me.Phase_Chart.Series.Add(Series1)
        Me.Phase_Chart.Series.Add(Series5)
        Me.Phase_Chart.Series.Add(Series6)
        Me.Phase_Chart.Size = New System.Drawing.Size(585, 238)
        Me.Phase_Chart.TabIndex = 13
        Me.Phase_Chart.Text = "Chart1"
        '
        'Driver_select_tab
        '
        Me.Driver_select_tab.Controls.Add(Me.Woofer)
        Me.Driver_select_tab.Controls.Add(Me.Midrange)
        Me.Driver_select_tab.Controls.Add(Me.Tweeter)
        Me.Driver_select_tab.Location = New System.Drawing.Point(6, 32)
        Me.Driver_select_tab.Name = "Driver_select_tab"
        Me.Driver_select_tab.SelectedIndex = 0
        Me.Driver_select_tab.Size = New System.Drawing.Size(210, 304)
        Me.Driver_select_tab.TabIndex = 36
        '
        'Woofer
        '
        Me.Woofer.Controls.Add(Me.TableLayoutPanel1)
        Me.Woofer.Location = New System.Drawing.Point(4, 22)
        Me.Woofer.Name = "Woofer"
        Me.Woofer.Padding = New System.Windows.Forms.Padding(3)
        Me.Woofer.Size = New System.Drawing.Size(202, 278)
        Me.Woofer.TabIndex = 0
        Me.Woofer.Text = "Woofer"
        Me.Woofer.UseVisualStyleBackColor = True
        '
        'Midrange
        '
        Me.Midrange.Controls.Add(Me.TableLayoutPanel5)
        Me.Midrange.Location = New System.Drawing.Point(4, 22)
        Me.Midrange.Name = "Midrange"
        Me.Midrange.Padding = New System.Windows.Forms.Padding(3)
        Me.Midrange.Size = New System.Drawing.Size(202, 278)
        Me.Midrange.TabIndex = 1
        Me.Midrange.Text = "Midrange"
        Me.Midrange.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label19, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label20, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid_Volume_TextBox, 1, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid_Wall_Thickness_textbox, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid_Driver_Vol_textbox, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid_Bracing_textbox, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid_Port_vol_textbox, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Edit_mid1_disp_button, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label29, 0, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.Label28, 0, 10)
        Me.TableLayoutPanel5.Controls.Add(Me.Driver2_offset_textbox, 1, 10)
        Me.TableLayoutPanel5.Controls.Add(Me.Driver2_height_textbox, 1, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.Label27, 0, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid1_AC_center_button, 2, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Label30, 0, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Label31, 0, 11)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid1_acoustic_center_textbox, 1, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Mid1_Calced_Port_button, 2, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Wall_thickness_Mid_units_Button, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Internal_volume_Mid_units_Button, 2, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Driver_Height_Mid_units_Button, 2, 9)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 12
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(196, 272)
        Me.TableLayoutPanel5.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label4, 3)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Volume Calculator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Wall Thickness"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(3, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 24)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Port volume"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(3, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 24)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Driver volume"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(3, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 24)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Bracing (%)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(3, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 24)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Internal volume"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mid_Volume_TextBox
        '
        Me.Mid_Volume_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid_Volume_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid_Volume_TextBox.Location = New System.Drawing.Point(80, 123)
        Me.Mid_Volume_TextBox.Name = "Mid_Volume_TextBox"
        Me.Mid_Volume_TextBox.ReadOnly = True
        Me.Mid_Volume_TextBox.Size = New System.Drawing.Size(39, 20)
        Me.Mid_Volume_TextBox.TabIndex = 5
        Me.Mid_Volume_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid_Wall_Thickness_textbox
        '
        Me.Mid_Wall_Thickness_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid_Wall_Thickness_textbox.Location = New System.Drawing.Point(80, 27)
        Me.Mid_Wall_Thickness_textbox.Name = "Mid_Wall_Thickness_textbox"
        Me.Mid_Wall_Thickness_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Mid_Wall_Thickness_textbox.TabIndex = 6
        Me.Mid_Wall_Thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid_Driver_Vol_textbox
        '
        Me.Mid_Driver_Vol_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid_Driver_Vol_textbox.Location = New System.Drawing.Point(80, 51)
        Me.Mid_Driver_Vol_textbox.Name = "Mid_Driver_Vol_textbox"
        Me.Mid_Driver_Vol_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Mid_Driver_Vol_textbox.TabIndex = 7
        Me.Mid_Driver_Vol_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid_Bracing_textbox
        '
        Me.Mid_Bracing_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid_Bracing_textbox.Location = New System.Drawing.Point(80, 75)
        Me.Mid_Bracing_textbox.Name = "Mid_Bracing_textbox"
        Me.Mid_Bracing_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Mid_Bracing_textbox.TabIndex = 8
        Me.Mid_Bracing_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid_Port_vol_textbox
        '
        Me.Mid_Port_vol_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid_Port_vol_textbox.Location = New System.Drawing.Point(80, 99)
        Me.Mid_Port_vol_textbox.Name = "Mid_Port_vol_textbox"
        Me.Mid_Port_vol_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Mid_Port_vol_textbox.TabIndex = 9
        Me.Mid_Port_vol_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Edit_mid1_disp_button
        '
        Me.Edit_mid1_disp_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_mid1_disp_button.Location = New System.Drawing.Point(122, 48)
        Me.Edit_mid1_disp_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Edit_mid1_disp_button.Name = "Edit_mid1_disp_button"
        Me.Edit_mid1_disp_button.Size = New System.Drawing.Size(74, 24)
        Me.Edit_mid1_disp_button.TabIndex = 16
        Me.Edit_mid1_disp_button.Text = "Edit"
        Me.Edit_mid1_disp_button.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label29, 3)
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(190, 24)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "Driver Offsets"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.UseCompatibleTextRendering = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(3, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 24)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "Total z-offset*"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Driver2_offset_textbox
        '
        Me.Driver2_offset_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver2_offset_textbox.Location = New System.Drawing.Point(80, 227)
        Me.Driver2_offset_textbox.Name = "Driver2_offset_textbox"
        Me.Driver2_offset_textbox.ReadOnly = True
        Me.Driver2_offset_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Driver2_offset_textbox.TabIndex = 14
        Me.Driver2_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Driver2_height_textbox
        '
        Me.Driver2_height_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver2_height_textbox.Location = New System.Drawing.Point(80, 203)
        Me.Driver2_height_textbox.Name = "Driver2_height_textbox"
        Me.Driver2_height_textbox.ReadOnly = True
        Me.Driver2_height_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Driver2_height_textbox.TabIndex = 12
        Me.Driver2_height_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(3, 200)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 24)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Driver Height"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mid1_AC_center_button
        '
        Me.Mid1_AC_center_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid1_AC_center_button.Location = New System.Drawing.Point(122, 176)
        Me.Mid1_AC_center_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Mid1_AC_center_button.Name = "Mid1_AC_center_button"
        Me.Mid1_AC_center_button.Size = New System.Drawing.Size(74, 24)
        Me.Mid1_AC_center_button.TabIndex = 18
        Me.Mid1_AC_center_button.Text = "Edit"
        Me.Mid1_AC_center_button.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(3, 176)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 24)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Acoustic Center"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label31, 3)
        Me.Label31.Location = New System.Drawing.Point(3, 248)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(183, 18)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "*referenced to tweeter"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mid1_acoustic_center_textbox
        '
        Me.Mid1_acoustic_center_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid1_acoustic_center_textbox.Location = New System.Drawing.Point(80, 179)
        Me.Mid1_acoustic_center_textbox.Name = "Mid1_acoustic_center_textbox"
        Me.Mid1_acoustic_center_textbox.Size = New System.Drawing.Size(39, 20)
        Me.Mid1_acoustic_center_textbox.TabIndex = 21
        Me.Mid1_acoustic_center_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid1_Calced_Port_button
        '
        Me.Mid1_Calced_Port_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mid1_Calced_Port_button.Location = New System.Drawing.Point(122, 96)
        Me.Mid1_Calced_Port_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Mid1_Calced_Port_button.Name = "Mid1_Calced_Port_button"
        Me.Mid1_Calced_Port_button.Size = New System.Drawing.Size(74, 24)
        Me.Mid1_Calced_Port_button.TabIndex = 22
        Me.Mid1_Calced_Port_button.Text = "Calc'd"
        Me.Mid1_Calced_Port_button.UseVisualStyleBackColor = True
        '
        'Wall_thickness_Mid_units_Button
        '
        Me.Wall_thickness_Mid_units_Button.FlatAppearance.BorderSize = 0
        Me.Wall_thickness_Mid_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wall_thickness_Mid_units_Button.Location = New System.Drawing.Point(122, 24)
        Me.Wall_thickness_Mid_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Wall_thickness_Mid_units_Button.Name = "Wall_thickness_Mid_units_Button"
        Me.Wall_thickness_Mid_units_Button.Size = New System.Drawing.Size(49, 23)
        Me.Wall_thickness_Mid_units_Button.TabIndex = 24
        Me.Wall_thickness_Mid_units_Button.Text = "in"
        Me.Wall_thickness_Mid_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Wall_thickness_Mid_units_Button.UseVisualStyleBackColor = True
        '
        'Internal_volume_Mid_units_Button
        '
        Me.Internal_volume_Mid_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Internal_volume_Mid_units_Button.FlatAppearance.BorderSize = 0
        Me.Internal_volume_Mid_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Internal_volume_Mid_units_Button.Location = New System.Drawing.Point(122, 120)
        Me.Internal_volume_Mid_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Internal_volume_Mid_units_Button.Name = "Internal_volume_Mid_units_Button"
        Me.Internal_volume_Mid_units_Button.Size = New System.Drawing.Size(74, 24)
        Me.Internal_volume_Mid_units_Button.TabIndex = 25
        Me.Internal_volume_Mid_units_Button.Text = "cuft"
        Me.Internal_volume_Mid_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Internal_volume_Mid_units_Button.UseVisualStyleBackColor = True
        '
        'Driver_Height_Mid_units_Button
        '
        Me.Driver_Height_Mid_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver_Height_Mid_units_Button.FlatAppearance.BorderSize = 0
        Me.Driver_Height_Mid_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Driver_Height_Mid_units_Button.Location = New System.Drawing.Point(123, 201)
        Me.Driver_Height_Mid_units_Button.Margin = New System.Windows.Forms.Padding(1)
        Me.Driver_Height_Mid_units_Button.Name = "Driver_Height_Mid_units_Button"
        Me.TableLayoutPanel5.SetRowSpan(Me.Driver_Height_Mid_units_Button, 2)
        Me.Driver_Height_Mid_units_Button.Size = New System.Drawing.Size(72, 46)
        Me.Driver_Height_Mid_units_Button.TabIndex = 26
        Me.Driver_Height_Mid_units_Button.Text = "in"
        Me.Driver_Height_Mid_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Driver_Height_Mid_units_Button.UseVisualStyleBackColor = True
        '
        'Tweeter
        '
        Me.Tweeter.Controls.Add(Me.TableLayoutPanel2)
        Me.Tweeter.Location = New System.Drawing.Point(4, 22)
        Me.Tweeter.Name = "Tweeter"
        Me.Tweeter.Size = New System.Drawing.Size(202, 278)
        Me.Tweeter.TabIndex = 2
        Me.Tweeter.Text = "Tweeter"
        Me.Tweeter.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Tweeter_Driver_Vol_textbox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Edit_Tweeter_disp_button, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Tweeter_acoustic_center_textbox, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Tweeter_AC_center_button, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Driver3_height_textbox, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Driver3_offset_textbox, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBox1, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Driver_Height_Tweeter_units_Button, 2, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(202, 278)
        Me.TableLayoutPanel2.TabIndex = 17
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label21, 3)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(196, 24)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Driver Offsets"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.UseCompatibleTextRendering = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label22, 3)
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(196, 24)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Volume Calculator"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(3, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 24)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Driver volume"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tweeter_Driver_Vol_textbox
        '
        Me.Tweeter_Driver_Vol_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tweeter_Driver_Vol_textbox.Location = New System.Drawing.Point(81, 27)
        Me.Tweeter_Driver_Vol_textbox.Name = "Tweeter_Driver_Vol_textbox"
        Me.Tweeter_Driver_Vol_textbox.Size = New System.Drawing.Size(44, 20)
        Me.Tweeter_Driver_Vol_textbox.TabIndex = 7
        Me.Tweeter_Driver_Vol_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Tweeter_Driver_Vol_textbox, "Tweeter volume is calculated by the amount the magnet protrudes into the woofer b" & _
                "ox. ")
        '
        'Edit_Tweeter_disp_button
        '
        Me.Edit_Tweeter_disp_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Tweeter_disp_button.Location = New System.Drawing.Point(128, 24)
        Me.Edit_Tweeter_disp_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Edit_Tweeter_disp_button.Name = "Edit_Tweeter_disp_button"
        Me.Edit_Tweeter_disp_button.Size = New System.Drawing.Size(74, 24)
        Me.Edit_Tweeter_disp_button.TabIndex = 10
        Me.Edit_Tweeter_disp_button.Text = "Edit"
        Me.Edit_Tweeter_disp_button.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Location = New System.Drawing.Point(3, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(72, 24)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "Acoustic Center"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tweeter_acoustic_center_textbox
        '
        Me.Tweeter_acoustic_center_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tweeter_acoustic_center_textbox.Location = New System.Drawing.Point(81, 107)
        Me.Tweeter_acoustic_center_textbox.Name = "Tweeter_acoustic_center_textbox"
        Me.Tweeter_acoustic_center_textbox.Size = New System.Drawing.Size(44, 20)
        Me.Tweeter_acoustic_center_textbox.TabIndex = 12
        Me.Tweeter_acoustic_center_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tweeter_AC_center_button
        '
        Me.Tweeter_AC_center_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tweeter_AC_center_button.Location = New System.Drawing.Point(128, 104)
        Me.Tweeter_AC_center_button.Margin = New System.Windows.Forms.Padding(0)
        Me.Tweeter_AC_center_button.Name = "Tweeter_AC_center_button"
        Me.Tweeter_AC_center_button.Size = New System.Drawing.Size(74, 24)
        Me.Tweeter_AC_center_button.TabIndex = 15
        Me.Tweeter_AC_center_button.Text = "Edit"
        Me.Tweeter_AC_center_button.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Location = New System.Drawing.Point(3, 128)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 24)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Driver Height"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(3, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 24)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "Total z-offset"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label37, 3)
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 208)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(196, 24)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "Offset Reference"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Driver3_height_textbox
        '
        Me.Driver3_height_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver3_height_textbox.Location = New System.Drawing.Point(81, 131)
        Me.Driver3_height_textbox.Name = "Driver3_height_textbox"
        Me.Driver3_height_textbox.ReadOnly = True
        Me.Driver3_height_textbox.Size = New System.Drawing.Size(44, 20)
        Me.Driver3_height_textbox.TabIndex = 18
        Me.Driver3_height_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Driver3_offset_textbox
        '
        Me.Driver3_offset_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver3_offset_textbox.Location = New System.Drawing.Point(81, 155)
        Me.Driver3_offset_textbox.Name = "Driver3_offset_textbox"
        Me.Driver3_offset_textbox.ReadOnly = True
        Me.Driver3_offset_textbox.Size = New System.Drawing.Size(44, 20)
        Me.Driver3_offset_textbox.TabIndex = 19
        Me.Driver3_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.ComboBox1, 3)
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(37, 235)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(127, 21)
        Me.ComboBox1.TabIndex = 20
        Me.ComboBox1.Text = "Tweeter"
        '
        'Driver_Height_Tweeter_units_Button
        '
        Me.Driver_Height_Tweeter_units_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Driver_Height_Tweeter_units_Button.FlatAppearance.BorderSize = 0
        Me.Driver_Height_Tweeter_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Driver_Height_Tweeter_units_Button.Location = New System.Drawing.Point(128, 128)
        Me.Driver_Height_Tweeter_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Driver_Height_Tweeter_units_Button.Name = "Driver_Height_Tweeter_units_Button"
        Me.TableLayoutPanel2.SetRowSpan(Me.Driver_Height_Tweeter_units_Button, 2)
        Me.Driver_Height_Tweeter_units_Button.Size = New System.Drawing.Size(74, 48)
        Me.Driver_Height_Tweeter_units_Button.TabIndex = 21
        Me.Driver_Height_Tweeter_units_Button.Text = "in"
        Me.Driver_Height_Tweeter_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Driver_Height_Tweeter_units_Button.UseVisualStyleBackColor = True
        '
        'Context_Insert_side
        '
        Me.Context_Insert_side.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Add_corner_side})
        Me.Context_Insert_side.Name = "ContextMenuStrip1"
        Me.Context_Insert_side.Size = New System.Drawing.Size(134, 26)
        '
        'Add_corner_side
        '
        Me.Add_corner_side.Name = "Add_corner_side"
        Me.Add_corner_side.Size = New System.Drawing.Size(133, 22)
        Me.Add_corner_side.Text = "Add corner"
        '
        'Label_driver
        '
        Me.Label_driver.AutoSize = True
        Me.Label_driver.BackColor = System.Drawing.Color.White
        Me.Label_driver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_driver.Location = New System.Drawing.Point(700, 357)
        Me.Label_driver.Name = "Label_driver"
        Me.Label_driver.Size = New System.Drawing.Size(44, 16)
        Me.Label_driver.TabIndex = 37
        Me.Label_driver.Text = "Driver"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 361)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(209, 143)
        Me.GroupBox1.TabIndex = 38
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 548)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 102)
        Me.GroupBox2.TabIndex = number_of_radial_slices
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Measurement Point"
        '
        'Context_delete_front
        '
        Me.Context_delete_front.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Delete_corner})
        Me.Context_delete_front.Name = "ContextMenuStrip1"
        Me.Context_delete_front.Size = New System.Drawing.Size(145, 26)
        Me.Context_delete_front.Text = "Delete Corner"
        '
        'Delete_corner
        '
        Me.Delete_corner.Name = "Delete_corner"
        Me.Delete_corner.Size = New System.Drawing.Size(144, 22)
        Me.Delete_corner.Text = "Delete corner"
        '
        'Context_Delete_side
        '
        Me.Context_Delete_side.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.Context_Delete_side.Name = "ContextMenuStrip1"
        Me.Context_Delete_side.Size = New System.Drawing.Size(145, 26)
        Me.Context_Delete_side.Text = "Delete Corner"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.ToolStripMenuItem1.Text = "Delete corner"
        '
        'AC_center_button
        '
        Me.AC_center_button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AC_center_button.Location = New System.Drawing.Point(145, 176)
        Me.AC_center_button.Margin = New System.Windows.Forms.Padding(0)
        Me.AC_center_button.Name = "AC_center_button"
        Me.AC_center_button.Size = New System.Drawing.Size(44, 24)
        Me.AC_center_button.TabIndex = 15
        Me.AC_center_button.Text = "Edit"
        Me.AC_center_button.UseVisualStyleBackColor = True
        '
        'Cabinet_dimension_units_Button
        '
        Me.Cabinet_dimension_units_Button.AutoSize = True
        Me.Cabinet_dimension_units_Button.FlatAppearance.BorderSize = 0
        Me.Cabinet_dimension_units_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cabinet_dimension_units_Button.Location = New System.Drawing.Point(499, 305)
        Me.Cabinet_dimension_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Cabinet_dimension_units_Button.Name = "Cabinet_dimension_units_Button"
        Me.Cabinet_dimension_units_Button.Size = New System.Drawing.Size(25, 23)
        Me.Cabinet_dimension_units_Button.TabIndex = 41
        Me.Cabinet_dimension_units_Button.Text = "in"
        Me.Cabinet_dimension_units_Button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cabinet_dimension_units_Button.UseVisualStyleBackColor = True
        '
        'Box_and_Baffle_draw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(822, 662)
        Me.Controls.Add(Me.Cabinet_dimension_units_Button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label_driver)
        Me.Controls.Add(Me.Label_Front)
        Me.Controls.Add(Me.Label_height)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Drawing_scale_trackbar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label_Width)
        Me.Controls.Add(Me.Label_depth)
        Me.Controls.Add(Me.Amp_Phase_Tab)
        Me.Controls.Add(Me.Label_Side)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Driver_select_tab)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Box_and_Baffle_draw"
        Me.Text = "Baffle Designer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Context_Insert_front.ResumeLayout(False)
        CType(Me.SPL_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Port_Vol_ContextMenu.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Drawing_scale_trackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Amp_Phase_Tab.ResumeLayout(False)
        Me.Baffle_Amplitude.ResumeLayout(False)
        Me.Baffle_Amplitude.PerformLayout()
        Me.Baffle_Phase.ResumeLayout(False)
        CType(Me.Phase_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Driver_select_tab.ResumeLayout(False)
        Me.Woofer.ResumeLayout(False)
        Me.Midrange.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Tweeter.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Context_Insert_side.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Context_delete_front.ResumeLayout(False)
        Me.Context_Delete_side.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
