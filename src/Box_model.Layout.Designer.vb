Partial Class Box_model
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ToolTip_1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.File_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_Spliced_Data_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSPLAsImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcursionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpedanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmplifierPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Configuration_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_Driver_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_2_Parallel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_2_Series = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_3_Parallel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_3_Series = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_4_Series_Parallel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_2_compound_in_Parallel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_2_compound_in_Series = New System.Windows.Forms.ToolStripMenuItem()
        Me.Options_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DerivedParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToCompareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Design1_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Design2_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Design3_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualBoxModelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Woofer_Tab_Control = New System.Windows.Forms.TabControl()
        Me.Woofer_Box_Tab = New System.Windows.Forms.TabPage()
        Me.Woofer_name_label = New System.Windows.Forms.Label()
        Me.Woofer_Fs_label = New System.Windows.Forms.Label()
        Me.Woofer_Qts_label = New System.Windows.Forms.Label()
        Me.Woofer_Vas_label = New System.Windows.Forms.Label()
        Me.Woofer_Re_label = New System.Windows.Forms.Label()
        Me.Woofer_Sd_label = New System.Windows.Forms.Label()
        Me.Woofer_Xmax_label = New System.Windows.Forms.Label()
        Me.Woofer_Splice_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Woofer_splice_freq_textbox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Woofer_splice_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Woofer_Splicebox = New System.Windows.Forms.PictureBox()
        Me.Mid1_Box_Tab = New System.Windows.Forms.TabPage()
        Me.Mid1_name_label = New System.Windows.Forms.Label()
        Me.Mid1_Fs_label = New System.Windows.Forms.Label()
        Me.Mid1_Qts_label = New System.Windows.Forms.Label()
        Me.Mid1_Vas_label = New System.Windows.Forms.Label()
        Me.Mid1_Re_label = New System.Windows.Forms.Label()
        Me.Mid1_Sd_label = New System.Windows.Forms.Label()
        Me.Mid1_Xmax_label = New System.Windows.Forms.Label()
        Me.Mid1_Splice_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Mid1_splice_freq_textbox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Mid1_splice_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Mid1_Splicebox = New System.Windows.Forms.PictureBox()
        Me.What_if_Box_Tab = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.What_if_Name_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.What_if_Fs_TextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.What_if_Qts_TextBox = New System.Windows.Forms.TextBox()
        Me.What_if_Qts_edit_Button = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.What_if_Vas_TextBox = New System.Windows.Forms.TextBox()
        Me.What_if_Vas_units_Button = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.What_if_Re_TextBox = New System.Windows.Forms.TextBox()
        Me.What_if_Re_edit_Button = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.What_if_Sd_TextBox = New System.Windows.Forms.TextBox()
        Me.What_if_Sd_units_Button = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.What_if_Xmax_TextBox = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.What_if_EBP_TextBox = New System.Windows.Forms.TextBox()
        Me.What_if_EBP_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Driver_database_button = New System.Windows.Forms.Button()
        Me.Config_image = New System.Windows.Forms.PictureBox()
        Me.Enclosure_image = New System.Windows.Forms.PictureBox()
        Me.Box_type_TabControl = New System.Windows.Forms.TabControl()
        Me.Sealed = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Sealed_Vol_TextBox = New System.Windows.Forms.TextBox()
        Me.Sealed_Vol_units_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Sealed_Calc_Vol_button = New System.Windows.Forms.RadioButton()
        Me.Sealed_Baffle_Vol_button = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Sealed_QB_TextBox = New System.Windows.Forms.TextBox()
        Me.Qb_edit_Button = New System.Windows.Forms.Button()
        Me.Vented = New System.Windows.Forms.TabPage()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Vented_Vol_TextBox = New System.Windows.Forms.TextBox()
        Me.Vented_Vol_units_button = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Vented_Calc_Vol_button = New System.Windows.Forms.RadioButton()
        Me.Vented_Baffle_Vol_button = New System.Windows.Forms.RadioButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Vented_Fb_TextBox = New System.Windows.Forms.TextBox()
        Me.Vented_Calc_Fb_button = New System.Windows.Forms.CheckBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Qty_Vents_TextBox = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Diameter_Vents_TextBox = New System.Windows.Forms.TextBox()
        Me.Diam_Vents_Units_Button = New System.Windows.Forms.Button()
        Me.Vented_Calc_Diam_button = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Calc_Vent_Len_TextBox = New System.Windows.Forms.TextBox()
        Me.Len_Vents_Units_Button = New System.Windows.Forms.Button()
        Me.Vented_Calc_Len_button = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Vented_QB_TextBox = New System.Windows.Forms.TextBox()
        Me.Qb_edit_button_vented = New System.Windows.Forms.Button()
        Me.PR = New System.Windows.Forms.TabPage()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PR_Vol_TextBox = New System.Windows.Forms.TextBox()
        Me.PR_Volume_Units_Button = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PR_Calc_Vol_button = New System.Windows.Forms.RadioButton()
        Me.PR_Baffle_Vol_button = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.PR_Fb_TextBox = New System.Windows.Forms.TextBox()
        Me.PR_Calc_Fb_button = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PR_Qty_TextBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.PR_AddedMass_TextBox = New System.Windows.Forms.TextBox()
        Me.PR_Calc_Mass_checkbox = New System.Windows.Forms.CheckBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.PR_QB_TextBox = New System.Windows.Forms.TextBox()
        Me.Qb_edit_button_PR = New System.Windows.Forms.Button()
        Me.Spec_PR_Button = New System.Windows.Forms.Button()
        Me.Woofer_chart_TabControl = New System.Windows.Forms.TabControl()
        Me.SPL_tab = New System.Windows.Forms.TabPage()
        Me.Woofer_SPL_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.SPL_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.SPL_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.SPL_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.F3_Label = New System.Windows.Forms.Label()
        Me.F10_Label = New System.Windows.Forms.Label()
        Me.F0_Label = New System.Windows.Forms.Label()
        Me.Excursion_tab = New System.Windows.Forms.TabPage()
        Me.Excursion_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Peak_Cone_Excursion_label = New System.Windows.Forms.Label()
        Me.Peak_PR_Excursion_Label = New System.Windows.Forms.Label()
        Me.Peak_Vent_Velocity_Label = New System.Windows.Forms.Label()
        Me.Impedance_tab = New System.Windows.Forms.TabPage()
        Me.Woofer_Impedance_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Impedance_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Impedance_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Impedance_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Min_Imp_Label = New System.Windows.Forms.Label()
        Me.Power_tab = New System.Windows.Forms.TabPage()
        Me.Power_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.MenuStrip1.SuspendLayout()
        Me.Woofer_Tab_Control.SuspendLayout()
        Me.Box_type_TabControl.SuspendLayout()
        Me.Woofer_chart_TabControl.SuspendLayout()
        CType(Me.Woofer_Splicebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mid1_Splicebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.What_if_EBP_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Config_image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Enclosure_image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Woofer_SPL_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Excursion_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Woofer_Impedance_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Power_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1: File, Configuration, Options, Help
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_MenuItem, Me.Configuration_MenuItem, Me.Options_MenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.File_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Save_Spliced_Data_MenuItem, Me.SaveSPLAsImageToolStripMenuItem, Me.PrintFormToolStripMenuItem})
        Me.File_MenuItem.Name = "File_MenuItem"
        Me.File_MenuItem.Text = "File"
        Me.Save_Spliced_Data_MenuItem.Name = "Save_Spliced_Data_MenuItem"
        Me.Save_Spliced_Data_MenuItem.Text = "Save Spliced Data (.frd)"
        Me.SaveSPLAsImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SPLToolStripMenuItem, Me.ExcursionToolStripMenuItem, Me.ImpedanceToolStripMenuItem, Me.AmplifierPowerToolStripMenuItem})
        Me.SaveSPLAsImageToolStripMenuItem.Name = "SaveSPLAsImageToolStripMenuItem"
        Me.SaveSPLAsImageToolStripMenuItem.Text = "Save Chart as JPG"
        Me.SPLToolStripMenuItem.Name = "SPLToolStripMenuItem"
        Me.SPLToolStripMenuItem.Text = "SPL"
        Me.ExcursionToolStripMenuItem.Name = "ExcursionToolStripMenuItem"
        Me.ExcursionToolStripMenuItem.Text = "Excursion"
        Me.ImpedanceToolStripMenuItem.Name = "ImpedanceToolStripMenuItem"
        Me.ImpedanceToolStripMenuItem.Text = "Impedance"
        Me.AmplifierPowerToolStripMenuItem.Name = "AmplifierPowerToolStripMenuItem"
        Me.AmplifierPowerToolStripMenuItem.Text = "Amplifier Power"
        Me.PrintFormToolStripMenuItem.Name = "PrintFormToolStripMenuItem"
        Me.PrintFormToolStripMenuItem.Text = "Print"
        '
        'Configuration_MenuItem: the items stand in Driver_config_enum order, Update_Driver_Config
        'clicks them by that index
        '
        Me.Configuration_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Config_Driver_1, Me.Config_2_Parallel, Me.Config_2_Series, Me.Config_3_Parallel, Me.Config_3_Series, Me.Config_4_Series_Parallel, Me.Config_2_compound_in_Parallel, Me.Config_2_compound_in_Series})
        Me.Configuration_MenuItem.Name = "Configuration_MenuItem"
        Me.Configuration_MenuItem.Text = "Configuration"
        Me.Config_Driver_1.Name = "Config_Driver_1"
        Me.Config_Driver_1.Text = "Single Driver"
        Me.Config_2_Parallel.Name = "Config_2_Parallel"
        Me.Config_2_Parallel.Text = "2 in Parallel"
        Me.Config_2_Series.Name = "Config_2_Series"
        Me.Config_2_Series.Text = "2 in Series"
        Me.Config_3_Parallel.Name = "Config_3_Parallel"
        Me.Config_3_Parallel.Text = "3 in Parallel"
        Me.Config_3_Series.Name = "Config_3_Series"
        Me.Config_3_Series.Text = "3 in Series"
        Me.Config_4_Series_Parallel.Name = "Config_4_Series_Parallel"
        Me.Config_4_Series_Parallel.Text = "4 in Series/Parallel"
        Me.Config_2_compound_in_Parallel.Name = "Config_2_compound_in_Parallel"
        Me.Config_2_compound_in_Parallel.Text = "2 Compound in Parallel"
        Me.Config_2_compound_in_Series.Name = "Config_2_compound_in_Series"
        Me.Config_2_compound_in_Series.Text = "2 Compound in Series"
        Me.Options_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DerivedParametersToolStripMenuItem, Me.AddToCompareToolStripMenuItem})
        Me.Options_MenuItem.Name = "Options_MenuItem"
        Me.Options_MenuItem.Text = "Options"
        Me.DerivedParametersToolStripMenuItem.Name = "DerivedParametersToolStripMenuItem"
        Me.DerivedParametersToolStripMenuItem.Text = "Derived Parameters"
        Me.AddToCompareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Design1_MenuItem, Me.Design2_MenuItem, Me.Design3_MenuItem})
        Me.AddToCompareToolStripMenuItem.Name = "AddToCompareToolStripMenuItem"
        Me.AddToCompareToolStripMenuItem.Text = "Add to Compare"
        Me.Design1_MenuItem.Name = "Design1_MenuItem"
        Me.Design1_MenuItem.Text = "Design 1"
        Me.Design2_MenuItem.Name = "Design2_MenuItem"
        Me.Design2_MenuItem.Text = "Design 2"
        Me.Design3_MenuItem.Name = "Design3_MenuItem"
        Me.Design3_MenuItem.Text = "Design 3"
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualBoxModelerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.UserManualBoxModelerToolStripMenuItem.Name = "UserManualBoxModelerToolStripMenuItem"
        Me.UserManualBoxModelerToolStripMenuItem.Text = "User Manual - Box Modeler"
        '
        'Woofer_Tab_Control: Woofer, Mid1 and What-if pages (Tab_Form_Init removes Mid1 when the
        'system has no midrange)
        '
        Me.Woofer_Tab_Control.Controls.Add(Me.Woofer_Box_Tab)
        Me.Woofer_Tab_Control.Controls.Add(Me.Mid1_Box_Tab)
        Me.Woofer_Tab_Control.Controls.Add(Me.What_if_Box_Tab)
        Me.Woofer_Tab_Control.Location = New System.Drawing.Point(5, 30)
        Me.Woofer_Tab_Control.Name = "Woofer_Tab_Control"
        Me.Woofer_Tab_Control.Size = New System.Drawing.Size(450, 270)
        '
        'Woofer_Box_Tab
        '
        Me.Woofer_Box_Tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Woofer_name_label, Me.Woofer_Fs_label, Me.Woofer_Qts_label, Me.Woofer_Vas_label, Me.Woofer_Re_label, Me.Woofer_Sd_label, Me.Woofer_Xmax_label, Me.Woofer_Splice_CheckBox, Me.Label13, Me.Woofer_splice_freq_textbox, Me.Label11, Me.Woofer_splice_offset_textbox, Me.Woofer_Splicebox})
        Me.Woofer_Box_Tab.Name = "Woofer_Box_Tab"
        Me.Woofer_Box_Tab.Text = "Woofer"
        Me.Woofer_name_label.Location = New System.Drawing.Point(8, 6)
        Me.Woofer_name_label.Size = New System.Drawing.Size(420, 18)
        Me.Woofer_name_label.Name = "Woofer_name_label"
        Me.Woofer_Fs_label.Location = New System.Drawing.Point(8, 26)
        Me.Woofer_Fs_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Fs_label.Name = "Woofer_Fs_label"
        Me.Woofer_Qts_label.Location = New System.Drawing.Point(8, 46)
        Me.Woofer_Qts_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Qts_label.Name = "Woofer_Qts_label"
        Me.Woofer_Vas_label.Location = New System.Drawing.Point(8, 66)
        Me.Woofer_Vas_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Vas_label.Name = "Woofer_Vas_label"
        Me.Woofer_Re_label.Location = New System.Drawing.Point(140, 26)
        Me.Woofer_Re_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Re_label.Name = "Woofer_Re_label"
        Me.Woofer_Sd_label.Location = New System.Drawing.Point(140, 46)
        Me.Woofer_Sd_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Sd_label.Name = "Woofer_Sd_label"
        Me.Woofer_Xmax_label.Location = New System.Drawing.Point(140, 66)
        Me.Woofer_Xmax_label.Size = New System.Drawing.Size(130, 18)
        Me.Woofer_Xmax_label.Name = "Woofer_Xmax_label"
        Me.Woofer_Splice_CheckBox.Location = New System.Drawing.Point(280, 24)
        Me.Woofer_Splice_CheckBox.Size = New System.Drawing.Size(150, 20)
        Me.Woofer_Splice_CheckBox.Name = "Woofer_Splice_CheckBox"
        Me.Woofer_Splice_CheckBox.Text = "Splice model to data"
        Me.Label13.Location = New System.Drawing.Point(280, 48)
        Me.Label13.Size = New System.Drawing.Size(90, 18)
        Me.Label13.Text = "Splice Freq (Hz)"
        Me.Woofer_splice_freq_textbox.Location = New System.Drawing.Point(372, 45)
        Me.Woofer_splice_freq_textbox.Size = New System.Drawing.Size(60, 20)
        Me.Woofer_splice_freq_textbox.Name = "Woofer_splice_freq_textbox"
        Me.Label11.Location = New System.Drawing.Point(280, 71)
        Me.Label11.Size = New System.Drawing.Size(90, 18)
        Me.Label11.Text = "Offset (dB)"
        Me.Woofer_splice_offset_textbox.Location = New System.Drawing.Point(372, 68)
        Me.Woofer_splice_offset_textbox.Size = New System.Drawing.Size(60, 20)
        Me.Woofer_splice_offset_textbox.Name = "Woofer_splice_offset_textbox"
        Me.Woofer_Splicebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Woofer_Splicebox.Location = New System.Drawing.Point(8, 94)
        Me.Woofer_Splicebox.Size = New System.Drawing.Size(424, 140)
        Me.Woofer_Splicebox.Name = "Woofer_Splicebox"
        Me.ToolTip_1.SetToolTip(Me.Woofer_Splicebox, "Drag the green box to move the splice frequency, drag left of it to set the offset")
        '
        'Mid1_Box_Tab
        '
        Me.Mid1_Box_Tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Mid1_name_label, Me.Mid1_Fs_label, Me.Mid1_Qts_label, Me.Mid1_Vas_label, Me.Mid1_Re_label, Me.Mid1_Sd_label, Me.Mid1_Xmax_label, Me.Mid1_Splice_CheckBox, Me.Label14, Me.Mid1_splice_freq_textbox, Me.Label7, Me.Mid1_splice_offset_textbox, Me.Mid1_Splicebox})
        Me.Mid1_Box_Tab.Name = "Mid1_Box_Tab"
        Me.Mid1_Box_Tab.Text = "Mid1"
        Me.Mid1_name_label.Location = New System.Drawing.Point(8, 6)
        Me.Mid1_name_label.Size = New System.Drawing.Size(420, 18)
        Me.Mid1_name_label.Name = "Mid1_name_label"
        Me.Mid1_Fs_label.Location = New System.Drawing.Point(8, 26)
        Me.Mid1_Fs_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Fs_label.Name = "Mid1_Fs_label"
        Me.Mid1_Qts_label.Location = New System.Drawing.Point(8, 46)
        Me.Mid1_Qts_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Qts_label.Name = "Mid1_Qts_label"
        Me.Mid1_Vas_label.Location = New System.Drawing.Point(8, 66)
        Me.Mid1_Vas_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Vas_label.Name = "Mid1_Vas_label"
        Me.Mid1_Re_label.Location = New System.Drawing.Point(140, 26)
        Me.Mid1_Re_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Re_label.Name = "Mid1_Re_label"
        Me.Mid1_Sd_label.Location = New System.Drawing.Point(140, 46)
        Me.Mid1_Sd_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Sd_label.Name = "Mid1_Sd_label"
        Me.Mid1_Xmax_label.Location = New System.Drawing.Point(140, 66)
        Me.Mid1_Xmax_label.Size = New System.Drawing.Size(130, 18)
        Me.Mid1_Xmax_label.Name = "Mid1_Xmax_label"
        Me.Mid1_Splice_CheckBox.Location = New System.Drawing.Point(280, 24)
        Me.Mid1_Splice_CheckBox.Size = New System.Drawing.Size(150, 20)
        Me.Mid1_Splice_CheckBox.Name = "Mid1_Splice_CheckBox"
        Me.Mid1_Splice_CheckBox.Text = "Splice model to data"
        Me.Label14.Location = New System.Drawing.Point(280, 48)
        Me.Label14.Size = New System.Drawing.Size(90, 18)
        Me.Label14.Text = "Splice Freq (Hz)"
        Me.Mid1_splice_freq_textbox.Location = New System.Drawing.Point(372, 45)
        Me.Mid1_splice_freq_textbox.Size = New System.Drawing.Size(60, 20)
        Me.Mid1_splice_freq_textbox.Name = "Mid1_splice_freq_textbox"
        Me.Label7.Location = New System.Drawing.Point(280, 71)
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.Text = "Offset (dB)"
        Me.Mid1_splice_offset_textbox.Location = New System.Drawing.Point(372, 68)
        Me.Mid1_splice_offset_textbox.Size = New System.Drawing.Size(60, 20)
        Me.Mid1_splice_offset_textbox.Name = "Mid1_splice_offset_textbox"
        Me.Mid1_Splicebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mid1_Splicebox.Location = New System.Drawing.Point(8, 94)
        Me.Mid1_Splicebox.Size = New System.Drawing.Size(424, 140)
        Me.Mid1_Splicebox.Name = "Mid1_Splicebox"
        '
        'What_if_Box_Tab
        '
        Me.What_if_Box_Tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label12, Me.What_if_Name_TextBox, Me.Label5, Me.What_if_Fs_TextBox, Me.Label6, Me.What_if_Qts_TextBox, Me.What_if_Qts_edit_Button, Me.Label8, Me.What_if_Vas_TextBox, Me.What_if_Vas_units_Button, Me.Label9, Me.What_if_Re_TextBox, Me.What_if_Re_edit_Button, Me.Label17, Me.What_if_Sd_TextBox, Me.What_if_Sd_units_Button, Me.Label18, Me.What_if_Xmax_TextBox, Me.Label80, Me.What_if_EBP_TextBox, Me.What_if_EBP_TrackBar, Me.Label21, Me.Driver_database_button})
        Me.What_if_Box_Tab.Name = "What_if_Box_Tab"
        Me.What_if_Box_Tab.Text = "What-if"
        Me.Label12.Location = New System.Drawing.Point(8, 10)
        Me.Label12.Size = New System.Drawing.Size(60, 18)
        Me.Label12.Text = "Name"
        Me.What_if_Name_TextBox.Location = New System.Drawing.Point(70, 7)
        Me.What_if_Name_TextBox.Size = New System.Drawing.Size(250, 20)
        Me.What_if_Name_TextBox.Name = "What_if_Name_TextBox"
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Size = New System.Drawing.Size(60, 18)
        Me.Label5.Text = "Fs (Hz)"
        Me.What_if_Fs_TextBox.Location = New System.Drawing.Point(70, 37)
        Me.What_if_Fs_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Fs_TextBox.Name = "What_if_Fs_TextBox"
        Me.Label6.Location = New System.Drawing.Point(8, 70)
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.Text = "Qts"
        Me.What_if_Qts_TextBox.Location = New System.Drawing.Point(70, 67)
        Me.What_if_Qts_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Qts_TextBox.Name = "What_if_Qts_TextBox"
        Me.What_if_Qts_edit_Button.Location = New System.Drawing.Point(145, 65)
        Me.What_if_Qts_edit_Button.Size = New System.Drawing.Size(55, 24)
        Me.What_if_Qts_edit_Button.Name = "What_if_Qts_edit_Button"
        Me.What_if_Qts_edit_Button.Text = "Edit"
        Me.Label8.Location = New System.Drawing.Point(8, 100)
        Me.Label8.Size = New System.Drawing.Size(60, 18)
        Me.Label8.Text = "Vas"
        Me.What_if_Vas_TextBox.Location = New System.Drawing.Point(70, 97)
        Me.What_if_Vas_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Vas_TextBox.Name = "What_if_Vas_TextBox"
        Me.What_if_Vas_units_Button.Location = New System.Drawing.Point(145, 95)
        Me.What_if_Vas_units_Button.Size = New System.Drawing.Size(55, 24)
        Me.What_if_Vas_units_Button.Name = "What_if_Vas_units_Button"
        Me.Label9.Location = New System.Drawing.Point(8, 130)
        Me.Label9.Size = New System.Drawing.Size(60, 18)
        Me.Label9.Text = "Re (ohm)"
        Me.What_if_Re_TextBox.Location = New System.Drawing.Point(70, 127)
        Me.What_if_Re_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Re_TextBox.Name = "What_if_Re_TextBox"
        Me.What_if_Re_edit_Button.Location = New System.Drawing.Point(145, 125)
        Me.What_if_Re_edit_Button.Size = New System.Drawing.Size(55, 24)
        Me.What_if_Re_edit_Button.Name = "What_if_Re_edit_Button"
        Me.What_if_Re_edit_Button.Text = "DCR"
        Me.Label17.Location = New System.Drawing.Point(8, 160)
        Me.Label17.Size = New System.Drawing.Size(60, 18)
        Me.Label17.Text = "Sd"
        Me.What_if_Sd_TextBox.Location = New System.Drawing.Point(70, 157)
        Me.What_if_Sd_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Sd_TextBox.Name = "What_if_Sd_TextBox"
        Me.What_if_Sd_units_Button.Location = New System.Drawing.Point(145, 155)
        Me.What_if_Sd_units_Button.Size = New System.Drawing.Size(55, 24)
        Me.What_if_Sd_units_Button.Name = "What_if_Sd_units_Button"
        Me.Label18.Location = New System.Drawing.Point(8, 190)
        Me.Label18.Size = New System.Drawing.Size(60, 18)
        Me.Label18.Text = "Xmax (mm)"
        Me.What_if_Xmax_TextBox.Location = New System.Drawing.Point(70, 187)
        Me.What_if_Xmax_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.What_if_Xmax_TextBox.Name = "What_if_Xmax_TextBox"
        Me.Label80.Location = New System.Drawing.Point(230, 40)
        Me.Label80.Size = New System.Drawing.Size(40, 18)
        Me.Label80.Text = "EBP"
        Me.What_if_EBP_TextBox.Location = New System.Drawing.Point(275, 37)
        Me.What_if_EBP_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.What_if_EBP_TextBox.Name = "What_if_EBP_TextBox"
        Me.What_if_EBP_TextBox.ReadOnly = True
        Me.What_if_EBP_TrackBar.Location = New System.Drawing.Point(230, 65)
        Me.What_if_EBP_TrackBar.Size = New System.Drawing.Size(200, 45)
        Me.What_if_EBP_TrackBar.Minimum = 50
        Me.What_if_EBP_TrackBar.Maximum = 90
        Me.What_if_EBP_TrackBar.TickFrequency = 10
        Me.What_if_EBP_TrackBar.Value = 50
        Me.What_if_EBP_TrackBar.Name = "What_if_EBP_TrackBar"
        Me.Label21.Location = New System.Drawing.Point(230, 110)
        Me.Label21.Size = New System.Drawing.Size(200, 18)
        Me.Label21.Text = "50 Sealed          Vented 90"
        Me.Driver_database_button.Location = New System.Drawing.Point(230, 185)
        Me.Driver_database_button.Size = New System.Drawing.Size(120, 24)
        Me.Driver_database_button.Name = "Driver_database_button"
        Me.Driver_database_button.Text = "Driver Database..."
        '
        'Config_image, Enclosure_image (a click steps to the next wiring / box type)
        '
        Me.Config_image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Config_image.Location = New System.Drawing.Point(462, 52)
        Me.Config_image.Size = New System.Drawing.Size(150, 120)
        Me.Config_image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Config_image.Name = "Config_image"
        Me.ToolTip_1.SetToolTip(Me.Config_image, "Driver wiring: click for the next one")
        Me.Enclosure_image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Enclosure_image.Location = New System.Drawing.Point(462, 180)
        Me.Enclosure_image.Size = New System.Drawing.Size(150, 120)
        Me.Enclosure_image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Enclosure_image.Name = "Enclosure_image"
        Me.ToolTip_1.SetToolTip(Me.Enclosure_image, "Box type: click for the next one")
        '
        'Box_type_TabControl: Sealed, Vented and PR pages, in the order Box_Type_Tab_Click reads
        '
        Me.Box_type_TabControl.Controls.Add(Me.Sealed)
        Me.Box_type_TabControl.Controls.Add(Me.Vented)
        Me.Box_type_TabControl.Controls.Add(Me.PR)
        Me.Box_type_TabControl.Location = New System.Drawing.Point(5, 306)
        Me.Box_type_TabControl.Name = "Box_type_TabControl"
        Me.Box_type_TabControl.Size = New System.Drawing.Size(607, 270)
        '
        'Sealed
        '
        Me.Sealed.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label27, Me.Sealed_Vol_TextBox, Me.Sealed_Vol_units_Button, Me.GroupBox1, Me.Label28, Me.Sealed_QB_TextBox, Me.Qb_edit_Button})
        Me.Sealed.Name = "Sealed"
        Me.Sealed.Text = "Sealed"
        Me.Label27.Location = New System.Drawing.Point(8, 15)
        Me.Label27.Size = New System.Drawing.Size(110, 18)
        Me.Label27.Text = "Box Volume"
        Me.Sealed_Vol_TextBox.Location = New System.Drawing.Point(120, 12)
        Me.Sealed_Vol_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Sealed_Vol_TextBox.Name = "Sealed_Vol_TextBox"
        Me.Sealed_Vol_units_Button.Location = New System.Drawing.Point(195, 10)
        Me.Sealed_Vol_units_Button.Size = New System.Drawing.Size(60, 24)
        Me.Sealed_Vol_units_Button.Name = "Sealed_Vol_units_Button"
        'The volume choices act only on a focused click. Mono checks an AutoCheck radio button as
        'focus enters it, before it is focused, which would skip the click; without AutoCheck Mono
        'checks it on the click itself.
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Sealed_Calc_Vol_button, Me.Sealed_Baffle_Vol_button})
        Me.GroupBox1.Location = New System.Drawing.Point(270, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(200, 70)
        Me.GroupBox1.Text = "Volume from"
        Me.Sealed_Calc_Vol_button.Location = New System.Drawing.Point(10, 18)
        Me.Sealed_Calc_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.Sealed_Calc_Vol_button.Name = "Sealed_Calc_Vol_button"
        Me.Sealed_Calc_Vol_button.AutoCheck = False
        Me.Sealed_Calc_Vol_button.Text = "Calculated volume"
        Me.Sealed_Baffle_Vol_button.Location = New System.Drawing.Point(10, 42)
        Me.Sealed_Baffle_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.Sealed_Baffle_Vol_button.Name = "Sealed_Baffle_Vol_button"
        Me.Sealed_Baffle_Vol_button.AutoCheck = False
        Me.Sealed_Baffle_Vol_button.Text = "Baffle net volume"
        Me.Label28.Location = New System.Drawing.Point(8, 85)
        Me.Label28.Size = New System.Drawing.Size(110, 18)
        Me.Label28.Text = "Qb"
        Me.Sealed_QB_TextBox.Location = New System.Drawing.Point(120, 82)
        Me.Sealed_QB_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Sealed_QB_TextBox.ReadOnly = True
        Me.Sealed_QB_TextBox.Name = "Sealed_QB_TextBox"
        Me.Qb_edit_Button.Location = New System.Drawing.Point(195, 80)
        Me.Qb_edit_Button.Size = New System.Drawing.Size(60, 24)
        Me.Qb_edit_Button.Name = "Qb_edit_Button"
        Me.Qb_edit_Button.Text = "Edit"
        '
        'Vented
        '
        Me.Vented.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label71, Me.Vented_Vol_TextBox, Me.Vented_Vol_units_button, Me.GroupBox2, Me.Label74, Me.Vented_Fb_TextBox, Me.Vented_Calc_Fb_button, Me.Label75, Me.Qty_Vents_TextBox, Me.Label76, Me.Diameter_Vents_TextBox, Me.Diam_Vents_Units_Button, Me.Vented_Calc_Diam_button, Me.Label77, Me.Calc_Vent_Len_TextBox, Me.Len_Vents_Units_Button, Me.Vented_Calc_Len_button, Me.Label20, Me.Vented_QB_TextBox, Me.Qb_edit_button_vented})
        Me.Vented.Name = "Vented"
        Me.Vented.Text = "Vented"
        Me.Label71.Location = New System.Drawing.Point(8, 15)
        Me.Label71.Size = New System.Drawing.Size(110, 18)
        Me.Label71.Text = "Box Volume"
        Me.Vented_Vol_TextBox.Location = New System.Drawing.Point(120, 12)
        Me.Vented_Vol_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Vented_Vol_TextBox.Name = "Vented_Vol_TextBox"
        Me.Vented_Vol_units_button.Location = New System.Drawing.Point(195, 10)
        Me.Vented_Vol_units_button.Size = New System.Drawing.Size(60, 24)
        Me.Vented_Vol_units_button.Name = "Vented_Vol_units_button"
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Vented_Calc_Vol_button, Me.Vented_Baffle_Vol_button})
        Me.GroupBox2.Location = New System.Drawing.Point(270, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(200, 70)
        Me.GroupBox2.Text = "Volume from"
        Me.Vented_Calc_Vol_button.Location = New System.Drawing.Point(10, 18)
        Me.Vented_Calc_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.Vented_Calc_Vol_button.Name = "Vented_Calc_Vol_button"
        Me.Vented_Calc_Vol_button.AutoCheck = False
        Me.Vented_Calc_Vol_button.Text = "Calculated volume"
        Me.Vented_Baffle_Vol_button.Location = New System.Drawing.Point(10, 42)
        Me.Vented_Baffle_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.Vented_Baffle_Vol_button.Name = "Vented_Baffle_Vol_button"
        Me.Vented_Baffle_Vol_button.AutoCheck = False
        Me.Vented_Baffle_Vol_button.Text = "Baffle net volume"
        Me.Label74.Location = New System.Drawing.Point(8, 85)
        Me.Label74.Size = New System.Drawing.Size(110, 18)
        Me.Label74.Text = "Fb (Hz)"
        Me.Vented_Fb_TextBox.Location = New System.Drawing.Point(120, 82)
        Me.Vented_Fb_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Vented_Fb_TextBox.Name = "Vented_Fb_TextBox"
        Me.Vented_Calc_Fb_button.Location = New System.Drawing.Point(270, 82)
        Me.Vented_Calc_Fb_button.Size = New System.Drawing.Size(180, 20)
        Me.Vented_Calc_Fb_button.Name = "Vented_Calc_Fb_button"
        Me.Vented_Calc_Fb_button.Text = "Calculated Fb"
        Me.Label75.Location = New System.Drawing.Point(8, 115)
        Me.Label75.Size = New System.Drawing.Size(110, 18)
        Me.Label75.Text = "Number of Vents"
        Me.Qty_Vents_TextBox.Location = New System.Drawing.Point(120, 112)
        Me.Qty_Vents_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Qty_Vents_TextBox.Name = "Qty_Vents_TextBox"
        Me.Label76.Location = New System.Drawing.Point(8, 145)
        Me.Label76.Size = New System.Drawing.Size(110, 18)
        Me.Label76.Text = "Vent Diameter"
        Me.Diameter_Vents_TextBox.Location = New System.Drawing.Point(120, 142)
        Me.Diameter_Vents_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Diameter_Vents_TextBox.Name = "Diameter_Vents_TextBox"
        Me.Diam_Vents_Units_Button.Location = New System.Drawing.Point(195, 140)
        Me.Diam_Vents_Units_Button.Size = New System.Drawing.Size(60, 24)
        Me.Diam_Vents_Units_Button.Name = "Diam_Vents_Units_Button"
        Me.Vented_Calc_Diam_button.Location = New System.Drawing.Point(270, 142)
        Me.Vented_Calc_Diam_button.Size = New System.Drawing.Size(180, 20)
        Me.Vented_Calc_Diam_button.Name = "Vented_Calc_Diam_button"
        Me.Vented_Calc_Diam_button.Text = "Minimum diameter"
        Me.Label77.Location = New System.Drawing.Point(8, 175)
        Me.Label77.Size = New System.Drawing.Size(110, 18)
        Me.Label77.Text = "Vent Length"
        Me.Calc_Vent_Len_TextBox.Location = New System.Drawing.Point(120, 172)
        Me.Calc_Vent_Len_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Calc_Vent_Len_TextBox.ReadOnly = True
        Me.Calc_Vent_Len_TextBox.Name = "Calc_Vent_Len_TextBox"
        Me.Len_Vents_Units_Button.Location = New System.Drawing.Point(195, 170)
        Me.Len_Vents_Units_Button.Size = New System.Drawing.Size(60, 24)
        Me.Len_Vents_Units_Button.Name = "Len_Vents_Units_Button"
        Me.Vented_Calc_Len_button.Location = New System.Drawing.Point(270, 172)
        Me.Vented_Calc_Len_button.Size = New System.Drawing.Size(220, 20)
        Me.Vented_Calc_Len_button.Name = "Vented_Calc_Len_button"
        Me.Vented_Calc_Len_button.Text = "Enter length (Fb from length)"
        Me.Label20.Location = New System.Drawing.Point(8, 205)
        Me.Label20.Size = New System.Drawing.Size(110, 18)
        Me.Label20.Text = "Qb"
        Me.Vented_QB_TextBox.Location = New System.Drawing.Point(120, 202)
        Me.Vented_QB_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.Vented_QB_TextBox.ReadOnly = True
        Me.Vented_QB_TextBox.Name = "Vented_QB_TextBox"
        Me.Qb_edit_button_vented.Location = New System.Drawing.Point(195, 200)
        Me.Qb_edit_button_vented.Size = New System.Drawing.Size(60, 24)
        Me.Qb_edit_button_vented.Name = "Qb_edit_button_vented"
        Me.Qb_edit_button_vented.Text = "Edit"
        '
        'PR
        '
        Me.PR.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label48, Me.PR_Vol_TextBox, Me.PR_Volume_Units_Button, Me.GroupBox4, Me.Label50, Me.PR_Fb_TextBox, Me.PR_Calc_Fb_button, Me.Label51, Me.PR_Qty_TextBox, Me.Label52, Me.PR_AddedMass_TextBox, Me.PR_Calc_Mass_checkbox, Me.Label79, Me.PR_QB_TextBox, Me.Qb_edit_button_PR, Me.Spec_PR_Button})
        Me.PR.Name = "PR"
        Me.PR.Text = "PR"
        Me.Label48.Location = New System.Drawing.Point(8, 15)
        Me.Label48.Size = New System.Drawing.Size(110, 18)
        Me.Label48.Text = "Box Volume"
        Me.PR_Vol_TextBox.Location = New System.Drawing.Point(120, 12)
        Me.PR_Vol_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.PR_Vol_TextBox.Name = "PR_Vol_TextBox"
        Me.PR_Volume_Units_Button.Location = New System.Drawing.Point(195, 10)
        Me.PR_Volume_Units_Button.Size = New System.Drawing.Size(60, 24)
        Me.PR_Volume_Units_Button.Name = "PR_Volume_Units_Button"
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PR_Calc_Vol_button, Me.PR_Baffle_Vol_button})
        Me.GroupBox4.Location = New System.Drawing.Point(270, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(200, 70)
        Me.GroupBox4.Text = "Volume from"
        Me.PR_Calc_Vol_button.Location = New System.Drawing.Point(10, 18)
        Me.PR_Calc_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.PR_Calc_Vol_button.Name = "PR_Calc_Vol_button"
        Me.PR_Calc_Vol_button.AutoCheck = False
        Me.PR_Calc_Vol_button.Text = "Calculated volume"
        Me.PR_Baffle_Vol_button.Location = New System.Drawing.Point(10, 42)
        Me.PR_Baffle_Vol_button.Size = New System.Drawing.Size(180, 20)
        Me.PR_Baffle_Vol_button.Name = "PR_Baffle_Vol_button"
        Me.PR_Baffle_Vol_button.AutoCheck = False
        Me.PR_Baffle_Vol_button.Text = "Baffle net volume"
        Me.Label50.Location = New System.Drawing.Point(8, 85)
        Me.Label50.Size = New System.Drawing.Size(110, 18)
        Me.Label50.Text = "Fb (Hz)"
        Me.PR_Fb_TextBox.Location = New System.Drawing.Point(120, 82)
        Me.PR_Fb_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.PR_Fb_TextBox.Name = "PR_Fb_TextBox"
        Me.PR_Calc_Fb_button.Location = New System.Drawing.Point(270, 82)
        Me.PR_Calc_Fb_button.Size = New System.Drawing.Size(180, 20)
        Me.PR_Calc_Fb_button.Name = "PR_Calc_Fb_button"
        Me.PR_Calc_Fb_button.Text = "Calculated Fb"
        Me.Label51.Location = New System.Drawing.Point(8, 115)
        Me.Label51.Size = New System.Drawing.Size(110, 18)
        Me.Label51.Text = "Number of PRs"
        Me.PR_Qty_TextBox.Location = New System.Drawing.Point(120, 112)
        Me.PR_Qty_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.PR_Qty_TextBox.Name = "PR_Qty_TextBox"
        Me.Label52.Location = New System.Drawing.Point(8, 145)
        Me.Label52.Size = New System.Drawing.Size(110, 18)
        Me.Label52.Text = "Added Mass (g)"
        Me.PR_AddedMass_TextBox.Location = New System.Drawing.Point(120, 142)
        Me.PR_AddedMass_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.PR_AddedMass_TextBox.Name = "PR_AddedMass_TextBox"
        Me.PR_Calc_Mass_checkbox.Location = New System.Drawing.Point(270, 142)
        Me.PR_Calc_Mass_checkbox.Size = New System.Drawing.Size(180, 20)
        Me.PR_Calc_Mass_checkbox.Name = "PR_Calc_Mass_checkbox"
        Me.PR_Calc_Mass_checkbox.Text = "Calculated mass"
        Me.Label79.Location = New System.Drawing.Point(8, 175)
        Me.Label79.Size = New System.Drawing.Size(110, 18)
        Me.Label79.Text = "Qb"
        Me.PR_QB_TextBox.Location = New System.Drawing.Point(120, 172)
        Me.PR_QB_TextBox.Size = New System.Drawing.Size(70, 20)
        Me.PR_QB_TextBox.ReadOnly = True
        Me.PR_QB_TextBox.Name = "PR_QB_TextBox"
        Me.Qb_edit_button_PR.Location = New System.Drawing.Point(195, 170)
        Me.Qb_edit_button_PR.Size = New System.Drawing.Size(60, 24)
        Me.Qb_edit_button_PR.Name = "Qb_edit_button_PR"
        Me.Qb_edit_button_PR.Text = "Edit"
        Me.Spec_PR_Button.Location = New System.Drawing.Point(8, 205)
        Me.Spec_PR_Button.Size = New System.Drawing.Size(120, 24)
        Me.Spec_PR_Button.Name = "Spec_PR_Button"
        Me.Spec_PR_Button.Text = "PR Spec..."
        '
        'Woofer_chart_TabControl: SPL, Excursion, Impedance and Power pages
        '
        Me.Woofer_chart_TabControl.Controls.Add(Me.SPL_tab)
        Me.Woofer_chart_TabControl.Controls.Add(Me.Excursion_tab)
        Me.Woofer_chart_TabControl.Controls.Add(Me.Impedance_tab)
        Me.Woofer_chart_TabControl.Controls.Add(Me.Power_tab)
        Me.Woofer_chart_TabControl.Location = New System.Drawing.Point(618, 30)
        Me.Woofer_chart_TabControl.Name = "Woofer_chart_TabControl"
        Me.Woofer_chart_TabControl.Size = New System.Drawing.Size(640, 546)
        '
        'SPL_tab: series 0 Total, 1 Cone, 2 Vent (Update_SPL_chart)
        '
        Me.SPL_tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Woofer_SPL_Chart, Me.SPL_ScaleButton2, Me.SPL_ScaleButton1, Me.SPL_ScaleButton0, Me.F3_Label, Me.F10_Label, Me.F0_Label})
        Me.SPL_tab.Name = "SPL_tab"
        Me.SPL_tab.Text = "SPL"
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.Maximum = 1000.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.Title = "Frequency (Hz)"
        ChartArea1.AxisY.Title = "SPL (dB)"
        ChartArea1.Name = "ChartArea1"
        Me.Woofer_SPL_Chart.ChartAreas.Add(ChartArea1)
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Woofer_SPL_Chart.Legends.Add(Legend1)
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Legend = "Legend1"
        Series1.Name = "Total SPL"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Legend = "Legend1"
        Series2.Name = "Cone SPL"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Legend = "Legend1"
        Series3.Name = "Vent SPL"
        Me.Woofer_SPL_Chart.Series.Add(Series1)
        Me.Woofer_SPL_Chart.Series.Add(Series2)
        Me.Woofer_SPL_Chart.Series.Add(Series3)
        Me.Woofer_SPL_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Woofer_SPL_Chart.Size = New System.Drawing.Size(626, 470)
        Me.Woofer_SPL_Chart.Name = "Woofer_SPL_Chart"
        Me.SPL_ScaleButton2.Location = New System.Drawing.Point(10, 482)
        Me.SPL_ScaleButton2.Size = New System.Drawing.Size(60, 20)
        Me.SPL_ScaleButton2.Name = "SPL_ScaleButton2"
        Me.SPL_ScaleButton2.Text = "25 dB"
        Me.SPL_ScaleButton1.Location = New System.Drawing.Point(75, 482)
        Me.SPL_ScaleButton1.Size = New System.Drawing.Size(60, 20)
        Me.SPL_ScaleButton1.Name = "SPL_ScaleButton1"
        Me.SPL_ScaleButton1.Text = "50 dB"
        Me.SPL_ScaleButton0.Location = New System.Drawing.Point(140, 482)
        Me.SPL_ScaleButton0.Size = New System.Drawing.Size(60, 20)
        Me.SPL_ScaleButton0.Name = "SPL_ScaleButton0"
        Me.SPL_ScaleButton0.Text = "75 dB"
        Me.F3_Label.Location = New System.Drawing.Point(220, 484)
        Me.F3_Label.Size = New System.Drawing.Size(100, 18)
        Me.F3_Label.Name = "F3_Label"
        Me.F10_Label.Location = New System.Drawing.Point(325, 484)
        Me.F10_Label.Size = New System.Drawing.Size(100, 18)
        Me.F10_Label.Name = "F10_Label"
        Me.F0_Label.Location = New System.Drawing.Point(430, 484)
        Me.F0_Label.Size = New System.Drawing.Size(150, 18)
        Me.F0_Label.Name = "F0_Label"
        '
        'Excursion_tab: series 0 Cone Excursion, 1 Xmax, 2 PR Excursion, 3 PR Xmax, 4 Vent Velocity
        '(on the second Y axis)
        '
        Me.Excursion_tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Excursion_Chart, Me.Peak_Cone_Excursion_label, Me.Peak_PR_Excursion_Label, Me.Peak_Vent_Velocity_Label})
        Me.Excursion_tab.Name = "Excursion_tab"
        Me.Excursion_tab.Text = "Excursion"
        ChartArea2.AxisX.IsLogarithmic = True
        ChartArea2.AxisX.Minimum = 10.0R
        ChartArea2.AxisX.Maximum = 1000.0R
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisX.MinorGrid.Interval = 1.0R
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.Title = "Frequency (Hz)"
        ChartArea2.AxisY.Title = "Distance (mm)"
        ChartArea2.AxisY2.Title = "Vent Velocity (m/s)"
        ChartArea2.Name = "ChartArea1"
        Me.Excursion_Chart.ChartAreas.Add(ChartArea2)
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.Excursion_Chart.Legends.Add(Legend2)
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Legend = "Legend1"
        Series4.Name = "Cone Excursion"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Legend = "Legend1"
        Series5.Name = "Xmax"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Legend = "Legend1"
        Series6.Name = "PR Excursion"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Legend = "Legend1"
        Series7.Name = "PR Xmax"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Legend = "Legend1"
        Series8.Name = "Vent Velocity"
        Series8.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Excursion_Chart.Series.Add(Series4)
        Me.Excursion_Chart.Series.Add(Series5)
        Me.Excursion_Chart.Series.Add(Series6)
        Me.Excursion_Chart.Series.Add(Series7)
        Me.Excursion_Chart.Series.Add(Series8)
        Me.Excursion_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Excursion_Chart.Size = New System.Drawing.Size(626, 470)
        Me.Excursion_Chart.Name = "Excursion_Chart"
        Me.Peak_Cone_Excursion_label.Location = New System.Drawing.Point(10, 484)
        Me.Peak_Cone_Excursion_label.Size = New System.Drawing.Size(180, 18)
        Me.Peak_Cone_Excursion_label.Name = "Peak_Cone_Excursion_label"
        Me.Peak_PR_Excursion_Label.Location = New System.Drawing.Point(200, 484)
        Me.Peak_PR_Excursion_Label.Size = New System.Drawing.Size(180, 18)
        Me.Peak_PR_Excursion_Label.Name = "Peak_PR_Excursion_Label"
        Me.Peak_Vent_Velocity_Label.Location = New System.Drawing.Point(390, 484)
        Me.Peak_Vent_Velocity_Label.Size = New System.Drawing.Size(180, 18)
        Me.Peak_Vent_Velocity_Label.Name = "Peak_Vent_Velocity_Label"
        '
        'Impedance_tab: series 0 Impedance, 1 Phase (on the second Y axis)
        '
        Me.Impedance_tab.Controls.AddRange(New System.Windows.Forms.Control() {Me.Woofer_Impedance_Chart, Me.Impedance_ScaleButton2, Me.Impedance_ScaleButton1, Me.Impedance_ScaleButton0, Me.Min_Imp_Label})
        Me.Impedance_tab.Name = "Impedance_tab"
        Me.Impedance_tab.Text = "Impedance"
        ChartArea3.AxisX.IsLogarithmic = True
        ChartArea3.AxisX.Minimum = 10.0R
        ChartArea3.AxisX.Maximum = 1000.0R
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisX.MinorGrid.Interval = 1.0R
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisX.Title = "Frequency (Hz)"
        ChartArea3.AxisY.Title = "Impedance (ohm)"
        ChartArea3.AxisY2.Title = "Phase (deg)"
        ChartArea3.AxisY2.Minimum = -90.0R
        ChartArea3.AxisY2.Maximum = 90.0R
        ChartArea3.Name = "ChartArea1"
        Me.Woofer_Impedance_Chart.ChartAreas.Add(ChartArea3)
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Name = "Legend1"
        Me.Woofer_Impedance_Chart.Legends.Add(Legend3)
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Legend = "Legend1"
        Series9.Name = "Impedance"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Legend = "Legend1"
        Series10.Name = "Phase"
        Series10.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Woofer_Impedance_Chart.Series.Add(Series9)
        Me.Woofer_Impedance_Chart.Series.Add(Series10)
        Me.Woofer_Impedance_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Woofer_Impedance_Chart.Size = New System.Drawing.Size(626, 470)
        Me.Woofer_Impedance_Chart.Name = "Woofer_Impedance_Chart"
        Me.Impedance_ScaleButton2.Location = New System.Drawing.Point(10, 482)
        Me.Impedance_ScaleButton2.Size = New System.Drawing.Size(60, 20)
        Me.Impedance_ScaleButton2.Name = "Impedance_ScaleButton2"
        Me.Impedance_ScaleButton2.Text = "Full"
        Me.Impedance_ScaleButton1.Location = New System.Drawing.Point(75, 482)
        Me.Impedance_ScaleButton1.Size = New System.Drawing.Size(60, 20)
        Me.Impedance_ScaleButton1.Name = "Impedance_ScaleButton1"
        Me.Impedance_ScaleButton1.Text = "25"
        Me.Impedance_ScaleButton0.Location = New System.Drawing.Point(140, 482)
        Me.Impedance_ScaleButton0.Size = New System.Drawing.Size(60, 20)
        Me.Impedance_ScaleButton0.Name = "Impedance_ScaleButton0"
        Me.Impedance_ScaleButton0.Text = "10"
        Me.Min_Imp_Label.Location = New System.Drawing.Point(220, 484)
        Me.Min_Imp_Label.Size = New System.Drawing.Size(150, 18)
        Me.Min_Imp_Label.Name = "Min_Imp_Label"
        '
        'Power_tab: series 0 Amplifier Power, 1 Power into Impedance
        '
        Me.Power_tab.Controls.Add(Me.Power_Chart)
        Me.Power_tab.Name = "Power_tab"
        Me.Power_tab.Text = "Power"
        ChartArea4.AxisX.IsLogarithmic = True
        ChartArea4.AxisX.Minimum = 10.0R
        ChartArea4.AxisX.Maximum = 1000.0R
        ChartArea4.AxisX.MinorGrid.Enabled = True
        ChartArea4.AxisX.MinorGrid.Interval = 1.0R
        ChartArea4.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea4.AxisX.Title = "Frequency (Hz)"
        ChartArea4.AxisY.Title = "Power (W)"
        ChartArea4.Name = "ChartArea1"
        Me.Power_Chart.ChartAreas.Add(ChartArea4)
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend4.Name = "Legend1"
        Me.Power_Chart.Legends.Add(Legend4)
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Legend = "Legend1"
        Series11.Name = "Amplifier Power"
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Legend = "Legend1"
        Series12.Name = "Power into Impedance"
        Me.Power_Chart.Series.Add(Series11)
        Me.Power_Chart.Series.Add(Series12)
        Me.Power_Chart.Location = New System.Drawing.Point(3, 3)
        Me.Power_Chart.Size = New System.Drawing.Size(626, 500)
        Me.Power_Chart.Name = "Power_Chart"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Woofer Box"
        '
        'Box_model
        '
        Me.ClientSize = New System.Drawing.Size(1264, 582)
        Me.Controls.Add(Me.Woofer_chart_TabControl)
        Me.Controls.Add(Me.Box_type_TabControl)
        Me.Controls.Add(Me.Enclosure_image)
        Me.Controls.Add(Me.Config_image)
        Me.Controls.Add(Me.Woofer_Tab_Control)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Box_model"
        Me.Text = "Design Woofer Box"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Woofer_Tab_Control.ResumeLayout(False)
        Me.Box_type_TabControl.ResumeLayout(False)
        Me.Woofer_chart_TabControl.ResumeLayout(False)
        CType(Me.Woofer_Splicebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mid1_Splicebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.What_if_EBP_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Config_image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Enclosure_image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Woofer_SPL_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Excursion_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Woofer_Impedance_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Power_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
