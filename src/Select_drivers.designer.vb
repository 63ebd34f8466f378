Partial Class Select_drivers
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
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea15 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend15 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea22 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend22 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series43 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series44 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea29 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend29 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series53 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series54 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea36 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend36 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series63 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series64 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Select_Drivers_Tab_Control = New System.Windows.Forms.TabControl()
        Me.Driver1_tab = New System.Windows.Forms.TabPage()
        Me.Driver1_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Phase_unwrap_CheckBox_tab1 = New System.Windows.Forms.CheckBox()
        Me.Driver1_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver1_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Browse_Button_tab1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Driver_table = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Fs_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Qts_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Vas_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Re_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Qts_edit_Button_tab1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Vas_units_Button_tab1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Re_edit_Button_tab1 = New System.Windows.Forms.Button()
        Me.Xmax_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Sd_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Sd_units_Button_tab1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab1 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab1 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab1 = New System.Windows.Forms.TextBox()
        Me.Driver1_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Driver2_tab = New System.Windows.Forms.TabPage()
        Me.Driver2_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Phase_unwrap_CheckBox_tab2 = New System.Windows.Forms.CheckBox()
        Me.Driver2_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver2_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Browse_Button_tab2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Fs_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Qts_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Vas_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Re_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Qts_edit_Button_tab2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Vas_units_Button_tab2 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Re_edit_Button_tab2 = New System.Windows.Forms.Button()
        Me.Xmax_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Sd_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Sd_units_Button_tab2 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab2 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab2 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab2 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab2 = New System.Windows.Forms.TextBox()
        Me.Driver2_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Driver3_tab = New System.Windows.Forms.TabPage()
        Me.Driver3_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Phase_unwrap_CheckBox_tab3 = New System.Windows.Forms.CheckBox()
        Me.Driver3_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver3_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab3 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab3 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab3 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab3 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab3 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab3 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab3 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab3 = New System.Windows.Forms.TextBox()
        Me.Driver3_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Driver4_tab = New System.Windows.Forms.TabPage()
        Me.Phase_unwrap_CheckBox_tab4 = New System.Windows.Forms.CheckBox()
        Me.Driver4_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Driver4_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver4_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab4 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab4 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab4 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab4 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab4 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab4 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab4 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab4 = New System.Windows.Forms.TextBox()
        Me.Driver4_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Driver5_tab = New System.Windows.Forms.TabPage()
        Me.Phase_unwrap_CheckBox_tab5 = New System.Windows.Forms.CheckBox()
        Me.Driver5_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Driver5_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver5_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Driver5_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab5 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab5 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab5 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab5 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab5 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab5 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab5 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab5 = New System.Windows.Forms.TextBox()
        Me.Driver6_tab = New System.Windows.Forms.TabPage()
        Me.Phase_unwrap_CheckBox_tab6 = New System.Windows.Forms.CheckBox()
        Me.Driver6_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Driver6_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Driver6_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Driver6_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Driver_model_TextBox_tab6 = New System.Windows.Forms.TextBox()
        Me.Driver_mfg_TextBox_tab6 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Driver_name_TextBox_tab6 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Meas_includes_offset_checkbox_tab6 = New System.Windows.Forms.CheckBox()
        Me.View_Imp_button_tab6 = New System.Windows.Forms.Button()
        Me.Meas_File_textbox_tab6 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Meas_includes_baffle_checkbox_tab6 = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Imp_File_textbox_tab6 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFRDTXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.File_Open_ZMA_Menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Open_from_URL_menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFromDriverDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponseEditor_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResponseDesignerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpedanceEditor_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Print_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_as_JPEG_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WooferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MidrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TweeterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualSelectDriversToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Select_Drivers_Tab_Control.SuspendLayout()
        Me.Driver1_tab.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Driver_table.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Driver1_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Driver2_tab.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Driver2_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Driver3_tab.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.Driver3_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Driver4_tab.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.Driver4_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Driver5_tab.SuspendLayout()
        CType(Me.Driver5_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Driver6_tab.SuspendLayout()
        CType(Me.Driver6_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Select_Drivers_Tab_Control
        '
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver1_tab)
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver2_tab)
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver3_tab)
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver4_tab)
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver5_tab)
        Me.Select_Drivers_Tab_Control.Controls.Add(Me.Driver6_tab)
        Me.Select_Drivers_Tab_Control.Location = New System.Drawing.Point(0, 27)
        Me.Select_Drivers_Tab_Control.Name = "Select_Drivers_Tab_Control"
        Me.Select_Drivers_Tab_Control.SelectedIndex = 0
        Me.Select_Drivers_Tab_Control.Size = New System.Drawing.Size(627, 548)
        Me.Select_Drivers_Tab_Control.TabIndex = 0
        '
        'Driver1_tab
        '
        Me.Driver1_tab.Controls.Add(Me.Driver1_ScaleButton0)
        Me.Driver1_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab1)
        Me.Driver1_tab.Controls.Add(Me.Driver1_ScaleButton1)
        Me.Driver1_tab.Controls.Add(Me.Driver1_ScaleButton2)
        Me.Driver1_tab.Controls.Add(Me.Browse_Button_tab1)
        Me.Driver1_tab.Controls.Add(Me.GroupBox1)
        Me.Driver1_tab.Controls.Add(Me.GroupBox3)
        Me.Driver1_tab.Controls.Add(Me.GroupBox2)
        Me.Driver1_tab.Controls.Add(Me.Driver1_Chart)
        Me.Driver1_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver1_tab.Name = "Driver1_tab"
        Me.Driver1_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver1_tab.TabIndex = 0
        Me.Driver1_tab.Text = "Driver1"
        Me.Driver1_tab.UseVisualStyleBackColor = True
        '
        'Driver1_ScaleButton0
        '
        Me.Driver1_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver1_ScaleButton0.AutoSize = True
        Me.Driver1_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver1_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver1_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver1_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver1_ScaleButton0.Name = "Driver1_ScaleButton0"
        Me.Driver1_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver1_ScaleButton0.TabIndex = 41
        Me.Driver1_ScaleButton0.TabStop = True
        Me.Driver1_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Phase_unwrap_CheckBox_tab1
        '
        Me.Phase_unwrap_CheckBox_tab1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab1.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab1.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab1.Name = "Phase_unwrap_CheckBox_tab1"
        Me.Phase_unwrap_CheckBox_tab1.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab1.TabIndex = 33
        Me.Phase_unwrap_CheckBox_tab1.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab1.UseVisualStyleBackColor = True
        '
        'Driver1_ScaleButton1
        '
        Me.Driver1_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver1_ScaleButton1.AutoSize = True
        Me.Driver1_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver1_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver1_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver1_ScaleButton1.Name = "Driver1_ScaleButton1"
        Me.Driver1_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver1_ScaleButton1.TabIndex = 40
        Me.Driver1_ScaleButton1.TabStop = True
        Me.Driver1_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver1_ScaleButton2
        '
        Me.Driver1_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver1_ScaleButton2.AutoSize = True
        Me.Driver1_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver1_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver1_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver1_ScaleButton2.Name = "Driver1_ScaleButton2"
        Me.Driver1_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver1_ScaleButton2.TabIndex = 39
        Me.Driver1_ScaleButton2.TabStop = True
        Me.Driver1_ScaleButton2.UseVisualStyleBackColor = False
        '
        'Browse_Button_tab1
        '
        Me.Browse_Button_tab1.Location = New System.Drawing.Point(490, 182)
        Me.Browse_Button_tab1.Name = "Browse_Button_tab1"
        Me.Browse_Button_tab1.Size = New System.Drawing.Size(53, 20)
        Me.Browse_Button_tab1.TabIndex = 37
        Me.Browse_Button_tab1.Text = "Browse"
        Me.Browse_Button_tab1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox1.Controls.Add(Me.Driver_table)
        Me.GroupBox1.Location = New System.Drawing.Point(409, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 167)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Thiele-Small Parameters"
        '
        'Driver_table
        '
        Me.Driver_table.ColumnCount = 3
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.Driver_table.Controls.Add(Me.Label10, 0, 0)
        Me.Driver_table.Controls.Add(Me.Fs_TextBox_tab1, 1, 0)
        Me.Driver_table.Controls.Add(Me.Qts_TextBox_tab1, 1, 1)
        Me.Driver_table.Controls.Add(Me.Vas_TextBox_tab1, 1, 3)
        Me.Driver_table.Controls.Add(Me.Re_TextBox_tab1, 1, 4)
        Me.Driver_table.Controls.Add(Me.Label13, 0, 1)
        Me.Driver_table.Controls.Add(Me.Qts_edit_Button_tab1, 2, 1)
        Me.Driver_table.Controls.Add(Me.Label14, 0, 3)
        Me.Driver_table.Controls.Add(Me.Vas_units_Button_tab1, 2, 3)
        Me.Driver_table.Controls.Add(Me.Label11, 0, 4)
        Me.Driver_table.Controls.Add(Me.Label15, 0, 5)
        Me.Driver_table.Controls.Add(Me.Re_edit_Button_tab1, 2, 4)
        Me.Driver_table.Controls.Add(Me.Xmax_TextBox_tab1, 1, 5)
        Me.Driver_table.Controls.Add(Me.Label19, 0, 2)
        Me.Driver_table.Controls.Add(Me.Sd_TextBox_tab1, 1, 2)
        Me.Driver_table.Controls.Add(Me.Sd_units_Button_tab1, 2, 2)
        Me.Driver_table.Location = New System.Drawing.Point(17, 22)
        Me.Driver_table.Name = "Driver_table"
        Me.Driver_table.RowCount = 6
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Driver_table.Size = New System.Drawing.Size(170, 133)
        Me.Driver_table.TabIndex = 36
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 22)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Fs (Hz)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fs_TextBox_tab1
        '
        Me.Fs_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fs_TextBox_tab1.Location = New System.Drawing.Point(64, 0)
        Me.Fs_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Fs_TextBox_tab1.Name = "Fs_TextBox_tab1"
        Me.Fs_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Fs_TextBox_tab1.TabIndex = 4
        '
        'Qts_TextBox_tab1
        '
        Me.Qts_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Qts_TextBox_tab1.Location = New System.Drawing.Point(64, 22)
        Me.Qts_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Qts_TextBox_tab1.Name = "Qts_TextBox_tab1"
        Me.Qts_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Qts_TextBox_tab1.TabIndex = 5
        '
        'Vas_TextBox_tab1
        '
        Me.Vas_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Vas_TextBox_tab1.Location = New System.Drawing.Point(64, 66)
        Me.Vas_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Vas_TextBox_tab1.Name = "Vas_TextBox_tab1"
        Me.Vas_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Vas_TextBox_tab1.TabIndex = 8
        '
        'Re_TextBox_tab1
        '
        Me.Re_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Re_TextBox_tab1.Location = New System.Drawing.Point(64, 88)
        Me.Re_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Re_TextBox_tab1.Name = "Re_TextBox_tab1"
        Me.Re_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Re_TextBox_tab1.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 22)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Qts"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qts_edit_Button_tab1
        '
        Me.Qts_edit_Button_tab1.Location = New System.Drawing.Point(118, 22)
        Me.Qts_edit_Button_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Qts_edit_Button_tab1.Name = "Qts_edit_Button_tab1"
        Me.Qts_edit_Button_tab1.Size = New System.Drawing.Size(48, 21)
        Me.Qts_edit_Button_tab1.TabIndex = 11
        Me.Qts_edit_Button_tab1.Text = "Edit"
        Me.Qts_edit_Button_tab1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 22)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Vas"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vas_units_Button_tab1
        '
        Me.Vas_units_Button_tab1.FlatAppearance.BorderSize = 0
        Me.Vas_units_Button_tab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Vas_units_Button_tab1.Location = New System.Drawing.Point(118, 66)
        Me.Vas_units_Button_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Vas_units_Button_tab1.Name = "Vas_units_Button_tab1"
        Me.Vas_units_Button_tab1.Size = New System.Drawing.Size(48, 21)
        Me.Vas_units_Button_tab1.TabIndex = 14
        Me.Vas_units_Button_tab1.Text = "Liters"
        Me.Vas_units_Button_tab1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 22)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Re (ohms)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 23)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Xmax (mm)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Re_edit_Button_tab1
        '
        Me.Re_edit_Button_tab1.Location = New System.Drawing.Point(118, 88)
        Me.Re_edit_Button_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Re_edit_Button_tab1.Name = "Re_edit_Button_tab1"
        Me.Re_edit_Button_tab1.Size = New System.Drawing.Size(48, 21)
        Me.Re_edit_Button_tab1.TabIndex = 16
        Me.Re_edit_Button_tab1.Text = "DCR"
        Me.Re_edit_Button_tab1.UseVisualStyleBackColor = True
        '
        'Xmax_TextBox_tab1
        '
        Me.Xmax_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Xmax_TextBox_tab1.Location = New System.Drawing.Point(64, 110)
        Me.Xmax_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Xmax_TextBox_tab1.Name = "Xmax_TextBox_tab1"
        Me.Xmax_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Xmax_TextBox_tab1.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 22)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Sd"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sd_TextBox_tab1
        '
        Me.Sd_TextBox_tab1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sd_TextBox_tab1.Location = New System.Drawing.Point(64, 44)
        Me.Sd_TextBox_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Sd_TextBox_tab1.Name = "Sd_TextBox_tab1"
        Me.Sd_TextBox_tab1.Size = New System.Drawing.Size(54, 20)
        Me.Sd_TextBox_tab1.TabIndex = 21
        '
        'Sd_units_Button_tab1
        '
        Me.Sd_units_Button_tab1.FlatAppearance.BorderSize = 0
        Me.Sd_units_Button_tab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sd_units_Button_tab1.Location = New System.Drawing.Point(118, 44)
        Me.Sd_units_Button_tab1.Margin = New System.Windows.Forms.Padding(0)
        Me.Sd_units_Button_tab1.Name = "Sd_units_Button_tab1"
        Me.Sd_units_Button_tab1.Size = New System.Drawing.Size(48, 21)
        Me.Sd_units_Button_tab1.TabIndex = 22
        Me.Sd_units_Button_tab1.Text = "cm^2"
        Me.Sd_units_Button_tab1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Driver_model_TextBox_tab1)
        Me.GroupBox3.Controls.Add(Me.Driver_mfg_TextBox_tab1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Driver_name_TextBox_tab1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Driver"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(250, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 13)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "Model"
        '
        'Driver_model_TextBox_tab1
        '
        Me.Driver_model_TextBox_tab1.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab1.Multiline = True
        Me.Driver_model_TextBox_tab1.Name = "Driver_model_TextBox_tab1"
        Me.Driver_model_TextBox_tab1.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab1.TabIndex = 40
        '
        'Driver_mfg_TextBox_tab1
        '
        Me.Driver_mfg_TextBox_tab1.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab1.Multiline = True
        Me.Driver_mfg_TextBox_tab1.Name = "Driver_mfg_TextBox_tab1"
        Me.Driver_mfg_TextBox_tab1.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab1.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(148, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab1
        '
        Me.Driver_name_TextBox_tab1.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab1.Multiline = True
        Me.Driver_name_TextBox_tab1.Name = "Driver_name_TextBox_tab1"
        Me.Driver_name_TextBox_tab1.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab1.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Driver Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox2.Controls.Add(Me.Meas_includes_offset_checkbox_tab1)
        Me.GroupBox2.Controls.Add(Me.View_Imp_button_tab1)
        Me.GroupBox2.Controls.Add(Me.Meas_File_textbox_tab1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Meas_includes_baffle_checkbox_tab1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Imp_File_textbox_tab1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab1
        '
        Me.Meas_includes_offset_checkbox_tab1.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab1.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab1.Name = "Meas_includes_offset_checkbox_tab1"
        Me.Meas_includes_offset_checkbox_tab1.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab1.TabIndex = 38
        Me.Meas_includes_offset_checkbox_tab1.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab1.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab1
        '
        Me.View_Imp_button_tab1.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab1.Name = "View_Imp_button_tab1"
        Me.View_Imp_button_tab1.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab1.TabIndex = 37
        Me.View_Imp_button_tab1.Text = "View"
        Me.View_Imp_button_tab1.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab1
        '
        Me.Meas_File_textbox_tab1.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab1.Multiline = True
        Me.Meas_File_textbox_tab1.Name = "Meas_File_textbox_tab1"
        Me.Meas_File_textbox_tab1.ReadOnly = True
        Me.Meas_File_textbox_tab1.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Meas_File_textbox_tab1, "Double click to select (or reload) the file")
        Me.Meas_File_textbox_tab1.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(281, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Amplitude Measurement File (Double-Click to open/reload)"
        '
        'Meas_includes_baffle_checkbox_tab1
        '
        Me.Meas_includes_baffle_checkbox_tab1.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab1.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab1.Name = "Meas_includes_baffle_checkbox_tab1"
        Me.Meas_includes_baffle_checkbox_tab1.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab1.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab1.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(288, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Impedance Measurement File (Double-Click to open/reload)"
        '
        'Imp_File_textbox_tab1
        '
        Me.Imp_File_textbox_tab1.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab1.Multiline = True
        Me.Imp_File_textbox_tab1.Name = "Imp_File_textbox_tab1"
        Me.Imp_File_textbox_tab1.ReadOnly = True
        Me.Imp_File_textbox_tab1.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Imp_File_textbox_tab1, "Click to select (or reload) the file")
        Me.Imp_File_textbox_tab1.WordWrap = False
        '
        'Driver1_Chart
        '
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.Maximum = 20000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea1.AxisY.Minimum = 40.0R
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea1"
        Me.Driver1_Chart.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Driver1_Chart.Legends.Add(Legend1)
        Me.Driver1_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver1_Chart.Name = "Driver1_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series1.Legend = "Legend1"
        Series1.Name = "Driver SPL"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Driver Phase"
        Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver1_Chart.Series.Add(Series1)
        Me.Driver1_Chart.Series.Add(Series2)
        Me.Driver1_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver1_Chart.SuppressExceptions = True
        Me.Driver1_Chart.TabIndex = 30
        Me.Driver1_Chart.Text = "Chart 1"
        '
        'Driver2_tab
        '
        Me.Driver2_tab.Controls.Add(Me.Driver2_ScaleButton0)
        Me.Driver2_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab2)
        Me.Driver2_tab.Controls.Add(Me.Driver2_ScaleButton1)
        Me.Driver2_tab.Controls.Add(Me.Driver2_ScaleButton2)
        Me.Driver2_tab.Controls.Add(Me.Browse_Button_tab2)
        Me.Driver2_tab.Controls.Add(Me.GroupBox4)
        Me.Driver2_tab.Controls.Add(Me.GroupBox5)
        Me.Driver2_tab.Controls.Add(Me.GroupBox6)
        Me.Driver2_tab.Controls.Add(Me.Driver2_Chart)
        Me.Driver2_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver2_tab.Name = "Driver2_tab"
        Me.Driver2_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver2_tab.TabIndex = 1
        Me.Driver2_tab.Text = "Driver2"
        Me.Driver2_tab.UseVisualStyleBackColor = True
        '
        'Driver2_ScaleButton0
        '
        Me.Driver2_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver2_ScaleButton0.AutoSize = True
        Me.Driver2_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver2_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver2_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver2_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver2_ScaleButton0.Name = "Driver2_ScaleButton0"
        Me.Driver2_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver2_ScaleButton0.TabIndex = 45
        Me.Driver2_ScaleButton0.TabStop = True
        Me.Driver2_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Phase_unwrap_CheckBox_tab2
        '
        Me.Phase_unwrap_CheckBox_tab2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab2.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab2.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab2.Name = "Phase_unwrap_CheckBox_tab2"
        Me.Phase_unwrap_CheckBox_tab2.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab2.TabIndex = 42
        Me.Phase_unwrap_CheckBox_tab2.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab2.UseVisualStyleBackColor = True
        '
        'Driver2_ScaleButton1
        '
        Me.Driver2_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver2_ScaleButton1.AutoSize = True
        Me.Driver2_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver2_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver2_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver2_ScaleButton1.Name = "Driver2_ScaleButton1"
        Me.Driver2_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver2_ScaleButton1.TabIndex = 44
        Me.Driver2_ScaleButton1.TabStop = True
        Me.Driver2_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver2_ScaleButton2
        '
        Me.Driver2_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver2_ScaleButton2.AutoSize = True
        Me.Driver2_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver2_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver2_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver2_ScaleButton2.Name = "Driver2_ScaleButton2"
        Me.Driver2_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver2_ScaleButton2.TabIndex = 43
        Me.Driver2_ScaleButton2.TabStop = True
        Me.Driver2_ScaleButton2.UseVisualStyleBackColor = False
        '
        'Browse_Button_tab2
        '
        Me.Browse_Button_tab2.Location = New System.Drawing.Point(490, 182)
        Me.Browse_Button_tab2.Name = "Browse_Button_tab2"
        Me.Browse_Button_tab2.Size = New System.Drawing.Size(53, 20)
        Me.Browse_Button_tab2.TabIndex = 42
        Me.Browse_Button_tab2.Text = "Browse"
        Me.Browse_Button_tab2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox4.Location = New System.Drawing.Point(409, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 167)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Thiele-Small Parameters"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Fs_TextBox_tab2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Qts_TextBox_tab2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Vas_TextBox_tab2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Re_TextBox_tab2, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Qts_edit_Button_tab2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Vas_units_Button_tab2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Re_edit_Button_tab2, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Xmax_TextBox_tab2, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Sd_TextBox_tab2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Sd_units_Button_tab2, 2, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(17, 22)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 133)
        Me.TableLayoutPanel1.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Fs (Hz)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fs_TextBox_tab2
        '
        Me.Fs_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fs_TextBox_tab2.Location = New System.Drawing.Point(64, 0)
        Me.Fs_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Fs_TextBox_tab2.Name = "Fs_TextBox_tab2"
        Me.Fs_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Fs_TextBox_tab2.TabIndex = 4
        '
        'Qts_TextBox_tab2
        '
        Me.Qts_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Qts_TextBox_tab2.Location = New System.Drawing.Point(64, 22)
        Me.Qts_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Qts_TextBox_tab2.Name = "Qts_TextBox_tab2"
        Me.Qts_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Qts_TextBox_tab2.TabIndex = 5
        '
        'Vas_TextBox_tab2
        '
        Me.Vas_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Vas_TextBox_tab2.Location = New System.Drawing.Point(64, 66)
        Me.Vas_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Vas_TextBox_tab2.Name = "Vas_TextBox_tab2"
        Me.Vas_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Vas_TextBox_tab2.TabIndex = 8
        '
        'Re_TextBox_tab2
        '
        Me.Re_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Re_TextBox_tab2.Location = New System.Drawing.Point(64, 88)
        Me.Re_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Re_TextBox_tab2.Name = "Re_TextBox_tab2"
        Me.Re_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Re_TextBox_tab2.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 22)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Qts"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qts_edit_Button_tab2
        '
        Me.Qts_edit_Button_tab2.Location = New System.Drawing.Point(118, 22)
        Me.Qts_edit_Button_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Qts_edit_Button_tab2.Name = "Qts_edit_Button_tab2"
        Me.Qts_edit_Button_tab2.Size = New System.Drawing.Size(48, 21)
        Me.Qts_edit_Button_tab2.TabIndex = 11
        Me.Qts_edit_Button_tab2.Text = "Edit"
        Me.Qts_edit_Button_tab2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 22)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Vas"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vas_units_Button_tab2
        '
        Me.Vas_units_Button_tab2.FlatAppearance.BorderSize = 0
        Me.Vas_units_Button_tab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Vas_units_Button_tab2.Location = New System.Drawing.Point(118, 66)
        Me.Vas_units_Button_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Vas_units_Button_tab2.Name = "Vas_units_Button_tab2"
        Me.Vas_units_Button_tab2.Size = New System.Drawing.Size(48, 21)
        Me.Vas_units_Button_tab2.TabIndex = 14
        Me.Vas_units_Button_tab2.Text = "Liters"
        Me.Vas_units_Button_tab2.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 22)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Re (ohms)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 23)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Xmax (mm)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Re_edit_Button_tab2
        '
        Me.Re_edit_Button_tab2.Location = New System.Drawing.Point(118, 88)
        Me.Re_edit_Button_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Re_edit_Button_tab2.Name = "Re_edit_Button_tab2"
        Me.Re_edit_Button_tab2.Size = New System.Drawing.Size(48, 21)
        Me.Re_edit_Button_tab2.TabIndex = 16
        Me.Re_edit_Button_tab2.Text = "DCR"
        Me.Re_edit_Button_tab2.UseVisualStyleBackColor = True
        '
        'Xmax_TextBox_tab2
        '
        Me.Xmax_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Xmax_TextBox_tab2.Location = New System.Drawing.Point(64, 110)
        Me.Xmax_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Xmax_TextBox_tab2.Name = "Xmax_TextBox_tab2"
        Me.Xmax_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Xmax_TextBox_tab2.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 22)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Sd"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sd_TextBox_tab2
        '
        Me.Sd_TextBox_tab2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sd_TextBox_tab2.Location = New System.Drawing.Point(64, 44)
        Me.Sd_TextBox_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Sd_TextBox_tab2.Name = "Sd_TextBox_tab2"
        Me.Sd_TextBox_tab2.Size = New System.Drawing.Size(54, 20)
        Me.Sd_TextBox_tab2.TabIndex = 21
        '
        'Sd_units_Button_tab2
        '
        Me.Sd_units_Button_tab2.FlatAppearance.BorderSize = 0
        Me.Sd_units_Button_tab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sd_units_Button_tab2.Location = New System.Drawing.Point(118, 44)
        Me.Sd_units_Button_tab2.Margin = New System.Windows.Forms.Padding(0)
        Me.Sd_units_Button_tab2.Name = "Sd_units_Button_tab2"
        Me.Sd_units_Button_tab2.Size = New System.Drawing.Size(48, 21)
        Me.Sd_units_Button_tab2.TabIndex = 22
        Me.Sd_units_Button_tab2.Text = "cm^2"
        Me.Sd_units_Button_tab2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Driver_model_TextBox_tab2)
        Me.GroupBox5.Controls.Add(Me.Driver_mfg_TextBox_tab2)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Driver_name_TextBox_tab2)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox5.TabIndex = 41
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Driver"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(250, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Model"
        '
        'Driver_model_TextBox_tab2
        '
        Me.Driver_model_TextBox_tab2.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab2.Multiline = True
        Me.Driver_model_TextBox_tab2.Name = "Driver_model_TextBox_tab2"
        Me.Driver_model_TextBox_tab2.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab2.TabIndex = 45
        '
        'Driver_mfg_TextBox_tab2
        '
        Me.Driver_mfg_TextBox_tab2.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab2.Multiline = True
        Me.Driver_mfg_TextBox_tab2.Name = "Driver_mfg_TextBox_tab2"
        Me.Driver_mfg_TextBox_tab2.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab2.TabIndex = 43
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(148, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 13)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab2
        '
        Me.Driver_name_TextBox_tab2.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab2.Multiline = True
        Me.Driver_name_TextBox_tab2.Name = "Driver_name_TextBox_tab2"
        Me.Driver_name_TextBox_tab2.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab2.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(39, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Driver Name"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox6.Controls.Add(Me.Meas_includes_offset_checkbox_tab2)
        Me.GroupBox6.Controls.Add(Me.View_Imp_button_tab2)
        Me.GroupBox6.Controls.Add(Me.Meas_File_textbox_tab2)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Meas_includes_baffle_checkbox_tab2)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Imp_File_textbox_tab2)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox6.TabIndex = 40
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab2
        '
        Me.Meas_includes_offset_checkbox_tab2.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab2.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab2.Name = "Meas_includes_offset_checkbox_tab2"
        Me.Meas_includes_offset_checkbox_tab2.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab2.TabIndex = 43
        Me.Meas_includes_offset_checkbox_tab2.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab2.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab2
        '
        Me.View_Imp_button_tab2.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab2.Name = "View_Imp_button_tab2"
        Me.View_Imp_button_tab2.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab2.TabIndex = 38
        Me.View_Imp_button_tab2.Text = "View"
        Me.View_Imp_button_tab2.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab2
        '
        Me.Meas_File_textbox_tab2.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab2.Multiline = True
        Me.Meas_File_textbox_tab2.Name = "Meas_File_textbox_tab2"
        Me.Meas_File_textbox_tab2.ReadOnly = True
        Me.Meas_File_textbox_tab2.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab2.TabIndex = 29
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(34, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(139, 13)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Amplitude Measurement File"
        '
        'Meas_includes_baffle_checkbox_tab2
        '
        Me.Meas_includes_baffle_checkbox_tab2.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab2.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab2.Name = "Meas_includes_baffle_checkbox_tab2"
        Me.Meas_includes_baffle_checkbox_tab2.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab2.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab2.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab2.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(27, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(146, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Impedance Measurement File"
        '
        'Imp_File_textbox_tab2
        '
        Me.Imp_File_textbox_tab2.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab2.Multiline = True
        Me.Imp_File_textbox_tab2.Name = "Imp_File_textbox_tab2"
        Me.Imp_File_textbox_tab2.ReadOnly = True
        Me.Imp_File_textbox_tab2.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab2.TabIndex = 29
        '
        'Driver2_Chart
        '
        ChartArea8.AxisX.IsLogarithmic = True
        ChartArea8.AxisX.IsStartedFromZero = False
        ChartArea8.AxisX.Maximum = 20000.0R
        ChartArea8.AxisX.Minimum = 10.0R
        ChartArea8.AxisX.MinorGrid.Enabled = True
        ChartArea8.AxisX.MinorGrid.Interval = 1.0R
        ChartArea8.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea8.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea8.CursorX.IsUserSelectionEnabled = True
        ChartArea8.CursorY.IsUserSelectionEnabled = True
        ChartArea8.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea8.Name = "ChartArea1"
        Me.Driver2_Chart.ChartAreas.Add(ChartArea8)
        Legend8.Alignment = System.Drawing.StringAlignment.Center
        Legend8.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend8.Name = "Legend1"
        Me.Driver2_Chart.Legends.Add(Legend8)
        Me.Driver2_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver2_Chart.Name = "Driver2_Chart"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series15.Legend = "Legend1"
        Series15.Name = "Driver SPL"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series16.Legend = "Legend1"
        Series16.Name = "Driver Phase"
        Series16.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver2_Chart.Series.Add(Series15)
        Me.Driver2_Chart.Series.Add(Series16)
        Me.Driver2_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver2_Chart.SuppressExceptions = True
        Me.Driver2_Chart.TabIndex = 31
        Me.Driver2_Chart.Text = "Chart 1"
        '
        'Driver3_tab
        '
        Me.Driver3_tab.Controls.Add(Me.Driver3_ScaleButton0)
        Me.Driver3_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab3)
        Me.Driver3_tab.Controls.Add(Me.Driver3_ScaleButton1)
        Me.Driver3_tab.Controls.Add(Me.Driver3_ScaleButton2)
        Me.Driver3_tab.Controls.Add(Me.GroupBox8)
        Me.Driver3_tab.Controls.Add(Me.GroupBox9)
        Me.Driver3_tab.Controls.Add(Me.Driver3_Chart)
        Me.Driver3_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver3_tab.Name = "Driver3_tab"
        Me.Driver3_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver3_tab.TabIndex = 2
        Me.Driver3_tab.Text = "Driver3"
        Me.Driver3_tab.UseVisualStyleBackColor = True
        '
        'Driver3_ScaleButton0
        '
        Me.Driver3_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver3_ScaleButton0.AutoSize = True
        Me.Driver3_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver3_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver3_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver3_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver3_ScaleButton0.Name = "Driver3_ScaleButton0"
        Me.Driver3_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver3_ScaleButton0.TabIndex = 46
        Me.Driver3_ScaleButton0.TabStop = True
        Me.Driver3_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Phase_unwrap_CheckBox_tab3
        '
        Me.Phase_unwrap_CheckBox_tab3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab3.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab3.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab3.Name = "Phase_unwrap_CheckBox_tab3"
        Me.Phase_unwrap_CheckBox_tab3.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab3.TabIndex = 43
        Me.Phase_unwrap_CheckBox_tab3.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab3.UseVisualStyleBackColor = True
        '
        'Driver3_ScaleButton1
        '
        Me.Driver3_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver3_ScaleButton1.AutoSize = True
        Me.Driver3_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver3_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver3_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver3_ScaleButton1.Name = "Driver3_ScaleButton1"
        Me.Driver3_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver3_ScaleButton1.TabIndex = 45
        Me.Driver3_ScaleButton1.TabStop = True
        Me.Driver3_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver3_ScaleButton2
        '
        Me.Driver3_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver3_ScaleButton2.AutoSize = True
        Me.Driver3_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver3_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver3_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver3_ScaleButton2.Name = "Driver3_ScaleButton2"
        Me.Driver3_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver3_ScaleButton2.TabIndex = 44
        Me.Driver3_ScaleButton2.TabStop = True
        Me.Driver3_ScaleButton2.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.Driver_model_TextBox_tab3)
        Me.GroupBox8.Controls.Add(Me.Driver_mfg_TextBox_tab3)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.Driver_name_TextBox_tab3)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox8.TabIndex = 41
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Driver"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(250, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 13)
        Me.Label44.TabIndex = 46
        Me.Label44.Text = "Model"
        '
        'Driver_model_TextBox_tab3
        '
        Me.Driver_model_TextBox_tab3.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab3.Multiline = True
        Me.Driver_model_TextBox_tab3.Name = "Driver_model_TextBox_tab3"
        Me.Driver_model_TextBox_tab3.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab3.TabIndex = 45
        '
        'Driver_mfg_TextBox_tab3
        '
        Me.Driver_mfg_TextBox_tab3.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab3.Multiline = True
        Me.Driver_mfg_TextBox_tab3.Name = "Driver_mfg_TextBox_tab3"
        Me.Driver_mfg_TextBox_tab3.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab3.TabIndex = 43
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(148, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 13)
        Me.Label50.TabIndex = 44
        Me.Label50.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab3
        '
        Me.Driver_name_TextBox_tab3.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab3.Multiline = True
        Me.Driver_name_TextBox_tab3.Name = "Driver_name_TextBox_tab3"
        Me.Driver_name_TextBox_tab3.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab3.TabIndex = 31
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(39, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 13)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Driver Name"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox9.Controls.Add(Me.Meas_includes_offset_checkbox_tab3)
        Me.GroupBox9.Controls.Add(Me.View_Imp_button_tab3)
        Me.GroupBox9.Controls.Add(Me.Meas_File_textbox_tab3)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Meas_includes_baffle_checkbox_tab3)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Imp_File_textbox_tab3)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox9.TabIndex = 40
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab3
        '
        Me.Meas_includes_offset_checkbox_tab3.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab3.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab3.Name = "Meas_includes_offset_checkbox_tab3"
        Me.Meas_includes_offset_checkbox_tab3.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab3.TabIndex = 44
        Me.Meas_includes_offset_checkbox_tab3.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab3.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab3
        '
        Me.View_Imp_button_tab3.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab3.Name = "View_Imp_button_tab3"
        Me.View_Imp_button_tab3.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab3.TabIndex = 38
        Me.View_Imp_button_tab3.Text = "View"
        Me.View_Imp_button_tab3.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab3
        '
        Me.Meas_File_textbox_tab3.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab3.Multiline = True
        Me.Meas_File_textbox_tab3.Name = "Meas_File_textbox_tab3"
        Me.Meas_File_textbox_tab3.ReadOnly = True
        Me.Meas_File_textbox_tab3.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab3.TabIndex = 29
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(34, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(139, 13)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "Amplitude Measurement File"
        '
        'Meas_includes_baffle_checkbox_tab3
        '
        Me.Meas_includes_baffle_checkbox_tab3.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab3.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab3.Name = "Meas_includes_baffle_checkbox_tab3"
        Me.Meas_includes_baffle_checkbox_tab3.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab3.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab3.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab3.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(27, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(146, 13)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Impedance Measurement File"
        '
        'Imp_File_textbox_tab3
        '
        Me.Imp_File_textbox_tab3.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab3.Multiline = True
        Me.Imp_File_textbox_tab3.Name = "Imp_File_textbox_tab3"
        Me.Imp_File_textbox_tab3.ReadOnly = True
        Me.Imp_File_textbox_tab3.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab3.TabIndex = 29
        '
        'Driver3_Chart
        '
        ChartArea15.AxisX.IsLogarithmic = True
        ChartArea15.AxisX.IsStartedFromZero = False
        ChartArea15.AxisX.Maximum = 20000.0R
        ChartArea15.AxisX.Minimum = 10.0R
        ChartArea15.AxisX.MinorGrid.Enabled = True
        ChartArea15.AxisX.MinorGrid.Interval = 1.0R
        ChartArea15.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea15.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea15.CursorX.IsUserSelectionEnabled = True
        ChartArea15.CursorY.IsUserSelectionEnabled = True
        ChartArea15.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea15.Name = "ChartArea1"
        Me.Driver3_Chart.ChartAreas.Add(ChartArea15)
        Legend15.Alignment = System.Drawing.StringAlignment.Center
        Legend15.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend15.Name = "Legend1"
        Me.Driver3_Chart.Legends.Add(Legend15)
        Me.Driver3_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver3_Chart.Name = "Driver3_Chart"
        Series29.ChartArea = "ChartArea1"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series29.Legend = "Legend1"
        Series29.Name = "Driver SPL"
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series30.Legend = "Legend1"
        Series30.Name = "Driver Phase"
        Series30.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver3_Chart.Series.Add(Series29)
        Me.Driver3_Chart.Series.Add(Series30)
        Me.Driver3_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver3_Chart.SuppressExceptions = True
        Me.Driver3_Chart.TabIndex = 31
        Me.Driver3_Chart.Text = "Chart 1"
        '
        'Driver4_tab
        '
        Me.Driver4_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab4)
        Me.Driver4_tab.Controls.Add(Me.Driver4_ScaleButton0)
        Me.Driver4_tab.Controls.Add(Me.Driver4_ScaleButton1)
        Me.Driver4_tab.Controls.Add(Me.Driver4_ScaleButton2)
        Me.Driver4_tab.Controls.Add(Me.GroupBox11)
        Me.Driver4_tab.Controls.Add(Me.GroupBox12)
        Me.Driver4_tab.Controls.Add(Me.Driver4_Chart)
        Me.Driver4_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver4_tab.Name = "Driver4_tab"
        Me.Driver4_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver4_tab.TabIndex = 3
        Me.Driver4_tab.Text = "Driver4"
        Me.Driver4_tab.UseVisualStyleBackColor = True
        '
        'Phase_unwrap_CheckBox_tab4
        '
        Me.Phase_unwrap_CheckBox_tab4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab4.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab4.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab4.Name = "Phase_unwrap_CheckBox_tab4"
        Me.Phase_unwrap_CheckBox_tab4.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab4.TabIndex = 44
        Me.Phase_unwrap_CheckBox_tab4.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab4.UseVisualStyleBackColor = True
        '
        'Driver4_ScaleButton0
        '
        Me.Driver4_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver4_ScaleButton0.AutoSize = True
        Me.Driver4_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver4_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver4_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver4_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver4_ScaleButton0.Name = "Driver4_ScaleButton0"
        Me.Driver4_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver4_ScaleButton0.TabIndex = 45
        Me.Driver4_ScaleButton0.TabStop = True
        Me.Driver4_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Driver4_ScaleButton1
        '
        Me.Driver4_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver4_ScaleButton1.AutoSize = True
        Me.Driver4_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver4_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver4_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver4_ScaleButton1.Name = "Driver4_ScaleButton1"
        Me.Driver4_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver4_ScaleButton1.TabIndex = 44
        Me.Driver4_ScaleButton1.TabStop = True
        Me.Driver4_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver4_ScaleButton2
        '
        Me.Driver4_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver4_ScaleButton2.AutoSize = True
        Me.Driver4_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver4_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver4_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver4_ScaleButton2.Name = "Driver4_ScaleButton2"
        Me.Driver4_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver4_ScaleButton2.TabIndex = 43
        Me.Driver4_ScaleButton2.TabStop = True
        Me.Driver4_ScaleButton2.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox11.Controls.Add(Me.Label51)
        Me.GroupBox11.Controls.Add(Me.Driver_model_TextBox_tab4)
        Me.GroupBox11.Controls.Add(Me.Driver_mfg_TextBox_tab4)
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.Driver_name_TextBox_tab4)
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox11.TabIndex = 41
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Driver"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(250, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 13)
        Me.Label51.TabIndex = 46
        Me.Label51.Text = "Model"
        '
        'Driver_model_TextBox_tab4
        '
        Me.Driver_model_TextBox_tab4.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab4.Multiline = True
        Me.Driver_model_TextBox_tab4.Name = "Driver_model_TextBox_tab4"
        Me.Driver_model_TextBox_tab4.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab4.TabIndex = 45
        '
        'Driver_mfg_TextBox_tab4
        '
        Me.Driver_mfg_TextBox_tab4.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab4.Multiline = True
        Me.Driver_mfg_TextBox_tab4.Name = "Driver_mfg_TextBox_tab4"
        Me.Driver_mfg_TextBox_tab4.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab4.TabIndex = 43
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(148, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 13)
        Me.Label52.TabIndex = 44
        Me.Label52.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab4
        '
        Me.Driver_name_TextBox_tab4.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab4.Multiline = True
        Me.Driver_name_TextBox_tab4.Name = "Driver_name_TextBox_tab4"
        Me.Driver_name_TextBox_tab4.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab4.TabIndex = 31
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(39, 19)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 13)
        Me.Label45.TabIndex = 32
        Me.Label45.Text = "Driver Name"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox12.Controls.Add(Me.Meas_includes_offset_checkbox_tab4)
        Me.GroupBox12.Controls.Add(Me.View_Imp_button_tab4)
        Me.GroupBox12.Controls.Add(Me.Meas_File_textbox_tab4)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.GroupBox12.Controls.Add(Me.Meas_includes_baffle_checkbox_tab4)
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.GroupBox12.Controls.Add(Me.Imp_File_textbox_tab4)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab4
        '
        Me.Meas_includes_offset_checkbox_tab4.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab4.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab4.Name = "Meas_includes_offset_checkbox_tab4"
        Me.Meas_includes_offset_checkbox_tab4.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab4.TabIndex = 39
        Me.Meas_includes_offset_checkbox_tab4.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab4.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab4
        '
        Me.View_Imp_button_tab4.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab4.Name = "View_Imp_button_tab4"
        Me.View_Imp_button_tab4.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab4.TabIndex = 38
        Me.View_Imp_button_tab4.Text = "View"
        Me.View_Imp_button_tab4.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab4
        '
        Me.Meas_File_textbox_tab4.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab4.Multiline = True
        Me.Meas_File_textbox_tab4.Name = "Meas_File_textbox_tab4"
        Me.Meas_File_textbox_tab4.ReadOnly = True
        Me.Meas_File_textbox_tab4.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab4.TabIndex = 29
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(34, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(139, 13)
        Me.Label46.TabIndex = 30
        Me.Label46.Text = "Amplitude Measurement File"
        '
        'Meas_includes_baffle_checkbox_tab4
        '
        Me.Meas_includes_baffle_checkbox_tab4.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab4.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab4.Name = "Meas_includes_baffle_checkbox_tab4"
        Me.Meas_includes_baffle_checkbox_tab4.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab4.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab4.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab4.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(27, 61)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(146, 13)
        Me.Label47.TabIndex = 30
        Me.Label47.Text = "Impedance Measurement File"
        '
        'Imp_File_textbox_tab4
        '
        Me.Imp_File_textbox_tab4.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab4.Multiline = True
        Me.Imp_File_textbox_tab4.Name = "Imp_File_textbox_tab4"
        Me.Imp_File_textbox_tab4.ReadOnly = True
        Me.Imp_File_textbox_tab4.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab4.TabIndex = 29
        '
        'Driver4_Chart
        '
        ChartArea22.AxisX.IsLogarithmic = True
        ChartArea22.AxisX.IsStartedFromZero = False
        ChartArea22.AxisX.Maximum = 20000.0R
        ChartArea22.AxisX.Minimum = 10.0R
        ChartArea22.AxisX.MinorGrid.Enabled = True
        ChartArea22.AxisX.MinorGrid.Interval = 1.0R
        ChartArea22.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea22.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea22.CursorX.IsUserSelectionEnabled = True
        ChartArea22.CursorY.IsUserSelectionEnabled = True
        ChartArea22.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea22.Name = "ChartArea1"
        Me.Driver4_Chart.ChartAreas.Add(ChartArea22)
        Legend22.Alignment = System.Drawing.StringAlignment.Center
        Legend22.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend22.Name = "Legend1"
        Me.Driver4_Chart.Legends.Add(Legend22)
        Me.Driver4_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver4_Chart.Name = "Driver4_Chart"
        Series43.ChartArea = "ChartArea1"
        Series43.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series43.Legend = "Legend1"
        Series43.Name = "Driver SPL"
        Series44.ChartArea = "ChartArea1"
        Series44.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series44.Legend = "Legend1"
        Series44.Name = "Driver Phase"
        Series44.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver4_Chart.Series.Add(Series43)
        Me.Driver4_Chart.Series.Add(Series44)
        Me.Driver4_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver4_Chart.SuppressExceptions = True
        Me.Driver4_Chart.TabIndex = 31
        Me.Driver4_Chart.Text = "Chart 1"
        '
        'Driver5_tab
        '
        Me.Driver5_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab5)
        Me.Driver5_tab.Controls.Add(Me.Driver5_ScaleButton0)
        Me.Driver5_tab.Controls.Add(Me.Driver5_ScaleButton1)
        Me.Driver5_tab.Controls.Add(Me.Driver5_ScaleButton2)
        Me.Driver5_tab.Controls.Add(Me.Driver5_Chart)
        Me.Driver5_tab.Controls.Add(Me.GroupBox7)
        Me.Driver5_tab.Controls.Add(Me.GroupBox13)
        Me.Driver5_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver5_tab.Name = "Driver5_tab"
        Me.Driver5_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver5_tab.TabIndex = 4
        Me.Driver5_tab.Text = "Driver5"
        Me.Driver5_tab.UseVisualStyleBackColor = True
        '
        'Phase_unwrap_CheckBox_tab5
        '
        Me.Phase_unwrap_CheckBox_tab5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab5.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab5.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab5.Name = "Phase_unwrap_CheckBox_tab5"
        Me.Phase_unwrap_CheckBox_tab5.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab5.TabIndex = 33
        Me.Phase_unwrap_CheckBox_tab5.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab5.UseVisualStyleBackColor = True
        '
        'Driver5_ScaleButton0
        '
        Me.Driver5_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver5_ScaleButton0.AutoSize = True
        Me.Driver5_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver5_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver5_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver5_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver5_ScaleButton0.Name = "Driver5_ScaleButton0"
        Me.Driver5_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver5_ScaleButton0.TabIndex = 48
        Me.Driver5_ScaleButton0.TabStop = True
        Me.Driver5_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Driver5_ScaleButton1
        '
        Me.Driver5_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver5_ScaleButton1.AutoSize = True
        Me.Driver5_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver5_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver5_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver5_ScaleButton1.Name = "Driver5_ScaleButton1"
        Me.Driver5_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver5_ScaleButton1.TabIndex = 47
        Me.Driver5_ScaleButton1.TabStop = True
        Me.Driver5_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver5_ScaleButton2
        '
        Me.Driver5_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver5_ScaleButton2.AutoSize = True
        Me.Driver5_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver5_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver5_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver5_ScaleButton2.Name = "Driver5_ScaleButton2"
        Me.Driver5_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver5_ScaleButton2.TabIndex = 46
        Me.Driver5_ScaleButton2.TabStop = True
        Me.Driver5_ScaleButton2.UseVisualStyleBackColor = False
        '
        'Driver5_Chart
        '
        ChartArea29.AxisX.IsLogarithmic = True
        ChartArea29.AxisX.IsStartedFromZero = False
        ChartArea29.AxisX.Maximum = 20000.0R
        ChartArea29.AxisX.Minimum = 10.0R
        ChartArea29.AxisX.MinorGrid.Enabled = True
        ChartArea29.AxisX.MinorGrid.Interval = 1.0R
        ChartArea29.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea29.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea29.AxisY.Minimum = 40.0R
        ChartArea29.CursorX.IsUserSelectionEnabled = True
        ChartArea29.CursorY.IsUserSelectionEnabled = True
        ChartArea29.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea29.Name = "ChartArea1"
        Me.Driver5_Chart.ChartAreas.Add(ChartArea29)
        Legend29.Alignment = System.Drawing.StringAlignment.Center
        Legend29.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend29.Name = "Legend1"
        Me.Driver5_Chart.Legends.Add(Legend29)
        Me.Driver5_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver5_Chart.Name = "Driver5_Chart"
        Series53.ChartArea = "ChartArea1"
        Series53.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series53.Legend = "Legend1"
        Series53.Name = "Driver SPL"
        Series54.ChartArea = "ChartArea1"
        Series54.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series54.Legend = "Legend1"
        Series54.Name = "Driver Phase"
        Series54.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver5_Chart.Series.Add(Series53)
        Me.Driver5_Chart.Series.Add(Series54)
        Me.Driver5_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver5_Chart.SuppressExceptions = True
        Me.Driver5_Chart.TabIndex = 39
        Me.Driver5_Chart.Text = "Chart 1"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.Driver_model_TextBox_tab5)
        Me.GroupBox7.Controls.Add(Me.Driver_mfg_TextBox_tab5)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Driver_name_TextBox_tab5)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox7.TabIndex = 42
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Driver"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(250, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Model"
        '
        'Driver_model_TextBox_tab5
        '
        Me.Driver_model_TextBox_tab5.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab5.Multiline = True
        Me.Driver_model_TextBox_tab5.Name = "Driver_model_TextBox_tab5"
        Me.Driver_model_TextBox_tab5.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab5.TabIndex = 40
        '
        'Driver_mfg_TextBox_tab5
        '
        Me.Driver_mfg_TextBox_tab5.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab5.Multiline = True
        Me.Driver_mfg_TextBox_tab5.Name = "Driver_mfg_TextBox_tab5"
        Me.Driver_mfg_TextBox_tab5.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab5.TabIndex = 38
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(148, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab5
        '
        Me.Driver_name_TextBox_tab5.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab5.Multiline = True
        Me.Driver_name_TextBox_tab5.Name = "Driver_name_TextBox_tab5"
        Me.Driver_name_TextBox_tab5.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab5.TabIndex = 31
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(39, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Driver Name"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox13.Controls.Add(Me.Meas_includes_offset_checkbox_tab5)
        Me.GroupBox13.Controls.Add(Me.View_Imp_button_tab5)
        Me.GroupBox13.Controls.Add(Me.Meas_File_textbox_tab5)
        Me.GroupBox13.Controls.Add(Me.Label26)
        Me.GroupBox13.Controls.Add(Me.Meas_includes_baffle_checkbox_tab5)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Imp_File_textbox_tab5)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox13.TabIndex = 41
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab5
        '
        Me.Meas_includes_offset_checkbox_tab5.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab5.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab5.Name = "Meas_includes_offset_checkbox_tab5"
        Me.Meas_includes_offset_checkbox_tab5.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab5.TabIndex = 39
        Me.Meas_includes_offset_checkbox_tab5.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab5.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab5
        '
        Me.View_Imp_button_tab5.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab5.Name = "View_Imp_button_tab5"
        Me.View_Imp_button_tab5.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab5.TabIndex = 37
        Me.View_Imp_button_tab5.Text = "View"
        Me.View_Imp_button_tab5.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab5
        '
        Me.Meas_File_textbox_tab5.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab5.Multiline = True
        Me.Meas_File_textbox_tab5.Name = "Meas_File_textbox_tab5"
        Me.Meas_File_textbox_tab5.ReadOnly = True
        Me.Meas_File_textbox_tab5.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab5.TabIndex = 29
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(34, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(139, 13)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Amplitude Measurement File"
        '
        'Meas_includes_baffle_checkbox_tab5
        '
        Me.Meas_includes_baffle_checkbox_tab5.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab5.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab5.Name = "Meas_includes_baffle_checkbox_tab5"
        Me.Meas_includes_baffle_checkbox_tab5.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab5.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab5.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab5.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(27, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(146, 13)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Impedance Measurement File"
        '
        'Imp_File_textbox_tab5
        '
        Me.Imp_File_textbox_tab5.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab5.Multiline = True
        Me.Imp_File_textbox_tab5.Name = "Imp_File_textbox_tab5"
        Me.Imp_File_textbox_tab5.ReadOnly = True
        Me.Imp_File_textbox_tab5.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab5.TabIndex = 29
        '
        'Driver6_tab
        '
        Me.Driver6_tab.Controls.Add(Me.Phase_unwrap_CheckBox_tab6)
        Me.Driver6_tab.Controls.Add(Me.Driver6_ScaleButton0)
        Me.Driver6_tab.Controls.Add(Me.Driver6_ScaleButton1)
        Me.Driver6_tab.Controls.Add(Me.Driver6_ScaleButton2)
        Me.Driver6_tab.Controls.Add(Me.Driver6_Chart)
        Me.Driver6_tab.Controls.Add(Me.GroupBox14)
        Me.Driver6_tab.Controls.Add(Me.GroupBox15)
        Me.Driver6_tab.Location = New System.Drawing.Point(4, 22)
        Me.Driver6_tab.Name = "Driver6_tab"
        Me.Driver6_tab.Size = New System.Drawing.Size(619, 522)
        Me.Driver6_tab.TabIndex = 5
        Me.Driver6_tab.Text = "Driver6"
        Me.Driver6_tab.UseVisualStyleBackColor = True
        '
        'Phase_unwrap_CheckBox_tab6
        '
        Me.Phase_unwrap_CheckBox_tab6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_unwrap_CheckBox_tab6.AutoSize = True
        Me.Phase_unwrap_CheckBox_tab6.Location = New System.Drawing.Point(513, 499)
        Me.Phase_unwrap_CheckBox_tab6.Name = "Phase_unwrap_CheckBox_tab6"
        Me.Phase_unwrap_CheckBox_tab6.Size = New System.Drawing.Size(96, 17)
        Me.Phase_unwrap_CheckBox_tab6.TabIndex = 33
        Me.Phase_unwrap_CheckBox_tab6.Text = "Unwrap Phase"
        Me.Phase_unwrap_CheckBox_tab6.UseVisualStyleBackColor = True
        '
        'Driver6_ScaleButton0
        '
        Me.Driver6_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver6_ScaleButton0.AutoSize = True
        Me.Driver6_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Driver6_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Driver6_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver6_ScaleButton0.Location = New System.Drawing.Point(8, 399)
        Me.Driver6_ScaleButton0.Name = "Driver6_ScaleButton0"
        Me.Driver6_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Driver6_ScaleButton0.TabIndex = 51
        Me.Driver6_ScaleButton0.TabStop = True
        Me.Driver6_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Driver6_ScaleButton1
        '
        Me.Driver6_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver6_ScaleButton1.AutoSize = True
        Me.Driver6_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Driver6_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver6_ScaleButton1.Location = New System.Drawing.Point(8, 328)
        Me.Driver6_ScaleButton1.Name = "Driver6_ScaleButton1"
        Me.Driver6_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Driver6_ScaleButton1.TabIndex = 50
        Me.Driver6_ScaleButton1.TabStop = True
        Me.Driver6_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Driver6_ScaleButton2
        '
        Me.Driver6_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Driver6_ScaleButton2.AutoSize = True
        Me.Driver6_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Driver6_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Driver6_ScaleButton2.Location = New System.Drawing.Point(8, 257)
        Me.Driver6_ScaleButton2.Name = "Driver6_ScaleButton2"
        Me.Driver6_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Driver6_ScaleButton2.TabIndex = 49
        Me.Driver6_ScaleButton2.TabStop = True
        Me.Driver6_ScaleButton2.UseVisualStyleBackColor = False
        '
        'Driver6_Chart
        '
        ChartArea36.AxisX.IsLogarithmic = True
        ChartArea36.AxisX.IsStartedFromZero = False
        ChartArea36.AxisX.Maximum = 20000.0R
        ChartArea36.AxisX.Minimum = 10.0R
        ChartArea36.AxisX.MinorGrid.Enabled = True
        ChartArea36.AxisX.MinorGrid.Interval = 1.0R
        ChartArea36.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea36.AxisX.ScrollBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartArea36.AxisY.Minimum = 40.0R
        ChartArea36.CursorX.IsUserSelectionEnabled = True
        ChartArea36.CursorY.IsUserSelectionEnabled = True
        ChartArea36.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea36.Name = "ChartArea1"
        Me.Driver6_Chart.ChartAreas.Add(ChartArea36)
        Legend36.Alignment = System.Drawing.StringAlignment.Center
        Legend36.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend36.Name = "Legend1"
        Me.Driver6_Chart.Legends.Add(Legend36)
        Me.Driver6_Chart.Location = New System.Drawing.Point(0, 215)
        Me.Driver6_Chart.Name = "Driver6_Chart"
        Series63.ChartArea = "ChartArea1"
        Series63.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Series63.Legend = "Legend1"
        Series63.Name = "Driver SPL"
        Series64.ChartArea = "ChartArea1"
        Series64.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series64.Legend = "Legend1"
        Series64.Name = "Driver Phase"
        Series64.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Driver6_Chart.Series.Add(Series63)
        Me.Driver6_Chart.Series.Add(Series64)
        Me.Driver6_Chart.Size = New System.Drawing.Size(616, 307)
        Me.Driver6_Chart.SuppressExceptions = True
        Me.Driver6_Chart.TabIndex = 39
        Me.Driver6_Chart.Text = "Chart 1"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.Driver_model_TextBox_tab6)
        Me.GroupBox14.Controls.Add(Me.Driver_mfg_TextBox_tab6)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Driver_name_TextBox_tab6)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox14.TabIndex = 42
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Driver"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(250, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 13)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Model"
        '
        'Driver_model_TextBox_tab6
        '
        Me.Driver_model_TextBox_tab6.Location = New System.Drawing.Point(231, 35)
        Me.Driver_model_TextBox_tab6.Multiline = True
        Me.Driver_model_TextBox_tab6.Name = "Driver_model_TextBox_tab6"
        Me.Driver_model_TextBox_tab6.Size = New System.Drawing.Size(73, 20)
        Me.Driver_model_TextBox_tab6.TabIndex = 40
        '
        'Driver_mfg_TextBox_tab6
        '
        Me.Driver_mfg_TextBox_tab6.Location = New System.Drawing.Point(146, 35)
        Me.Driver_mfg_TextBox_tab6.Multiline = True
        Me.Driver_mfg_TextBox_tab6.Name = "Driver_mfg_TextBox_tab6"
        Me.Driver_mfg_TextBox_tab6.Size = New System.Drawing.Size(73, 20)
        Me.Driver_mfg_TextBox_tab6.TabIndex = 38
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(148, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "Manufacturer"
        '
        'Driver_name_TextBox_tab6
        '
        Me.Driver_name_TextBox_tab6.Location = New System.Drawing.Point(12, 35)
        Me.Driver_name_TextBox_tab6.Multiline = True
        Me.Driver_name_TextBox_tab6.Name = "Driver_name_TextBox_tab6"
        Me.Driver_name_TextBox_tab6.Size = New System.Drawing.Size(121, 20)
        Me.Driver_name_TextBox_tab6.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(39, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 13)
        Me.Label30.TabIndex = 32
        Me.Label30.Text = "Driver Name"
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox15.Controls.Add(Me.Meas_includes_offset_checkbox_tab6)
        Me.GroupBox15.Controls.Add(Me.View_Imp_button_tab6)
        Me.GroupBox15.Controls.Add(Me.Meas_File_textbox_tab6)
        Me.GroupBox15.Controls.Add(Me.Label53)
        Me.GroupBox15.Controls.Add(Me.Meas_includes_baffle_checkbox_tab6)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.Imp_File_textbox_tab6)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 79)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(388, 128)
        Me.GroupBox15.TabIndex = 41
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Measurements"
        '
        'Meas_includes_offset_checkbox_tab6
        '
        Me.Meas_includes_offset_checkbox_tab6.AutoSize = True
        Me.Meas_includes_offset_checkbox_tab6.Location = New System.Drawing.Point(160, 105)
        Me.Meas_includes_offset_checkbox_tab6.Name = "Meas_includes_offset_checkbox_tab6"
        Me.Meas_includes_offset_checkbox_tab6.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_offset_checkbox_tab6.TabIndex = 39
        Me.Meas_includes_offset_checkbox_tab6.Text = "Meas. includes offset"
        Me.Meas_includes_offset_checkbox_tab6.UseVisualStyleBackColor = True
        '
        'View_Imp_button_tab6
        '
        Me.View_Imp_button_tab6.Location = New System.Drawing.Point(335, 77)
        Me.View_Imp_button_tab6.Name = "View_Imp_button_tab6"
        Me.View_Imp_button_tab6.Size = New System.Drawing.Size(39, 20)
        Me.View_Imp_button_tab6.TabIndex = 37
        Me.View_Imp_button_tab6.Text = "View"
        Me.View_Imp_button_tab6.UseVisualStyleBackColor = True
        '
        'Meas_File_textbox_tab6
        '
        Me.Meas_File_textbox_tab6.Location = New System.Drawing.Point(12, 34)
        Me.Meas_File_textbox_tab6.Multiline = True
        Me.Meas_File_textbox_tab6.Name = "Meas_File_textbox_tab6"
        Me.Meas_File_textbox_tab6.ReadOnly = True
        Me.Meas_File_textbox_tab6.Size = New System.Drawing.Size(362, 20)
        Me.Meas_File_textbox_tab6.TabIndex = 29
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(34, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(139, 13)
        Me.Label53.TabIndex = 30
        Me.Label53.Text = "Amplitude Measurement File"
        '
        'Meas_includes_baffle_checkbox_tab6
        '
        Me.Meas_includes_baffle_checkbox_tab6.AutoSize = True
        Me.Meas_includes_baffle_checkbox_tab6.Location = New System.Drawing.Point(12, 105)
        Me.Meas_includes_baffle_checkbox_tab6.Name = "Meas_includes_baffle_checkbox_tab6"
        Me.Meas_includes_baffle_checkbox_tab6.Size = New System.Drawing.Size(126, 17)
        Me.Meas_includes_baffle_checkbox_tab6.TabIndex = 36
        Me.Meas_includes_baffle_checkbox_tab6.Text = "Meas. includes baffle"
        Me.Meas_includes_baffle_checkbox_tab6.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(27, 61)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(146, 13)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "Impedance Measurement File"
        '
        'Imp_File_textbox_tab6
        '
        Me.Imp_File_textbox_tab6.Location = New System.Drawing.Point(10, 77)
        Me.Imp_File_textbox_tab6.Multiline = True
        Me.Imp_File_textbox_tab6.Name = "Imp_File_textbox_tab6"
        Me.Imp_File_textbox_tab6.ReadOnly = True
        Me.Imp_File_textbox_tab6.Size = New System.Drawing.Size(319, 20)
        Me.Imp_File_textbox_tab6.TabIndex = 29
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ChartOptionsToolStripMenuItem, Me.PrintToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(626, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFRDTXTToolStripMenuItem, Me.File_Open_ZMA_Menuitem, Me.Open_from_URL_menuitem, Me.SelectFromDriverDatabaseToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'OpenFRDTXTToolStripMenuItem
        '
        Me.OpenFRDTXTToolStripMenuItem.Name = "OpenFRDTXTToolStripMenuItem"
        Me.OpenFRDTXTToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.OpenFRDTXTToolStripMenuItem.Text = "Open FRD/TXT"
        '
        'File_Open_ZMA_Menuitem
        '
        Me.File_Open_ZMA_Menuitem.Name = "File_Open_ZMA_Menuitem"
        Me.File_Open_ZMA_Menuitem.Size = New System.Drawing.Size(219, 22)
        Me.File_Open_ZMA_Menuitem.Text = "Open ZMA/TXT"
        '
        'Open_from_URL_menuitem
        '
        Me.Open_from_URL_menuitem.Name = "Open_from_URL_menuitem"
        Me.Open_from_URL_menuitem.Size = New System.Drawing.Size(219, 22)
        Me.Open_from_URL_menuitem.Text = "Open from URL"
        '
        'SelectFromDriverDatabaseToolStripMenuItem
        '
        Me.SelectFromDriverDatabaseToolStripMenuItem.Name = "SelectFromDriverDatabaseToolStripMenuItem"
        Me.SelectFromDriverDatabaseToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SelectFromDriverDatabaseToolStripMenuItem.Text = "Select from Driver Database"
        '
        'ChartOptionsToolStripMenuItem
        '
        Me.ChartOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResponseEditor_MenuItem, Me.ResponseDesignerToolStripMenuItem, Me.ImpedanceEditor_MenuItem})
        Me.ChartOptionsToolStripMenuItem.Name = "ChartOptionsToolStripMenuItem"
        Me.ChartOptionsToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ChartOptionsToolStripMenuItem.Text = "Tools"
        '
        'ResponseEditor_MenuItem
        '
        Me.ResponseEditor_MenuItem.Name = "ResponseEditor_MenuItem"
        Me.ResponseEditor_MenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ResponseEditor_MenuItem.Text = "Response Editor"
        '
        'ResponseDesignerToolStripMenuItem
        '
        Me.ResponseDesignerToolStripMenuItem.Enabled = False
        Me.ResponseDesignerToolStripMenuItem.Name = "ResponseDesignerToolStripMenuItem"
        Me.ResponseDesignerToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ResponseDesignerToolStripMenuItem.Text = "Response Designer"
        '
        'ImpedanceEditor_MenuItem
        '
        Me.ImpedanceEditor_MenuItem.Enabled = False
        Me.ImpedanceEditor_MenuItem.Name = "ImpedanceEditor_MenuItem"
        Me.ImpedanceEditor_MenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ImpedanceEditor_MenuItem.Text = "Impedance Modeler"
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
        Me.Save_as_JPEG_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WooferToolStripMenuItem, Me.MidrangeToolStripMenuItem, Me.TweeterToolStripMenuItem})
        Me.Save_as_JPEG_MenuItem.Name = "Save_as_JPEG_MenuItem"
        Me.Save_as_JPEG_MenuItem.Size = New System.Drawing.Size(172, 22)
        Me.Save_as_JPEG_MenuItem.Text = "Save Chart as JPEG"
        '
        'WooferToolStripMenuItem
        '
        Me.WooferToolStripMenuItem.Name = "WooferToolStripMenuItem"
        Me.WooferToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.WooferToolStripMenuItem.Text = "Woofer"
        '
        'MidrangeToolStripMenuItem
        '
        Me.MidrangeToolStripMenuItem.Name = "MidrangeToolStripMenuItem"
        Me.MidrangeToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.MidrangeToolStripMenuItem.Text = "Midrange"
        '
        'TweeterToolStripMenuItem
        '
        Me.TweeterToolStripMenuItem.Name = "TweeterToolStripMenuItem"
        Me.TweeterToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TweeterToolStripMenuItem.Text = "Tweeter"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualSelectDriversToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManualSelectDriversToolStripMenuItem
        '
        Me.UserManualSelectDriversToolStripMenuItem.Name = "UserManualSelectDriversToolStripMenuItem"
        Me.UserManualSelectDriversToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.UserManualSelectDriversToolStripMenuItem.Text = "User Manual:  Select Drivers"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(199, 77)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(39, 20)
        Me.Button9.TabIndex = 38
        Me.Button9.Text = "View"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Select_drivers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(626, 577)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Select_Drivers_Tab_Control)
        Me.Name = "Select_drivers"
        Me.Text = "Select_drivers"
        Me.Select_Drivers_Tab_Control.ResumeLayout(False)
        Me.Driver1_tab.ResumeLayout(False)
        Me.Driver1_tab.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Driver_table.ResumeLayout(False)
        Me.Driver_table.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Driver1_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Driver2_tab.ResumeLayout(False)
        Me.Driver2_tab.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Driver2_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Driver3_tab.ResumeLayout(False)
        Me.Driver3_tab.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Driver3_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Driver4_tab.ResumeLayout(False)
        Me.Driver4_tab.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.Driver4_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Driver5_tab.ResumeLayout(False)
        Me.Driver5_tab.PerformLayout()
        CType(Me.Driver5_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Driver6_tab.ResumeLayout(False)
        Me.Driver6_tab.PerformLayout()
        CType(Me.Driver6_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
