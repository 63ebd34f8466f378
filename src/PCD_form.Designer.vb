Partial Class PCD_form
    Inherits System.Windows.Forms.Form

    'NOTA BENE: The following procedure is required by the Windows Form Designer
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
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Crossover_Tab_Control = New System.Windows.Forms.TabControl()
        Me.Woofer = New System.Windows.Forms.TabPage()
        Me.LP_S0_C_ESR_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S0_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S0_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S0_L_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S0_R_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LP_offset_textbox = New System.Windows.Forms.TextBox()
        Me.LP_S1_C_ESR_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Woofer_Series0_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Woofer_Parallel_Filter2_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Woofer_Parallel_Filter1_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Woofer_Series_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Woofer_Filter_Order_Combobox = New System.Windows.Forms.ComboBox()
        Me.LP_P2_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_P1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_S1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.Driver_label1 = New System.Windows.Forms.Label()
        Me.LP_RC2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_RC2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_RC1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_RC1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_LR2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_LR1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_LR1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.LP_LR2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.Woofer_schematic = New System.Windows.Forms.PictureBox()
        Me.Midrange = New System.Windows.Forms.TabPage()
        Me.BP1_S0_C_ESR_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S0_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S0_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S0_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S0_R_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BP1_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Mid1_polarity_minus_Button = New System.Windows.Forms.RadioButton()
        Me.Mid1_polarity_plus_Button = New System.Windows.Forms.RadioButton()
        Me.BP1_S1_C_ESR_Textbox = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Mid1_Series0_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Mid1_LPF_Filter_Order_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Mid1_Parallel_Filter2_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Mid1_Parallel_Filter1_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Mid1_Series_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Mid1_HPF_Filter_Order_Combobox = New System.Windows.Forms.ComboBox()
        Me.BP1_P2_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_P1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_S1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.Driver_label2 = New System.Windows.Forms.Label()
        Me.BP1_RC4_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC4_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC3_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC3_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR4_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR3_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR3_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR4_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_LR1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.BP1_RC2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.Mid1_schematic = New System.Windows.Forms.PictureBox()
        Me.Tweeter = New System.Windows.Forms.TabPage()
        Me.HP_S0_C_ESR_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S0_C_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S0_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S0_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S0_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S1_C_ESR_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tweeter_Series0_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Tweeter_Parallel_Filter2_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Tweeter_Parallel_Filter1_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Tweeter_Series_Filter_Combobox = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Tweeter_Filter_Order_Combobox = New System.Windows.Forms.ComboBox()
        Me.HP_S1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_S1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P2_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P1_L_DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_P1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.HP_offset_textbox = New System.Windows.Forms.TextBox()
        Me.Tweeter_polarity_minus_Button = New System.Windows.Forms.RadioButton()
        Me.Tweeter_polarity_plus_Button = New System.Windows.Forms.RadioButton()
        Me.Driver_label3 = New System.Windows.Forms.Label()
        Me.HP_LR2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_LR2_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_LR1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_LR1_L_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_RC2_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_RC1_R_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_RC1_C_TextBox = New System.Windows.Forms.TextBox()
        Me.HP_RC2_C_TextBox = New System.Windows.Forms.TextBox()
        Me.Tweeter_schematic = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSPLAsFRDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadCSPFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmplitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpedanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpedancePhaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Targets_menu_item = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapacitorESRNPEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NPE_Enable_checkbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.DF_percent_textbox = New System.Windows.Forms.ToolStripTextBox()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Crossover_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Crossover_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Crossover_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Crossover_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PCD_Chart_tabcontrol = New System.Windows.Forms.TabControl()
        Me.Output_SPL_tab = New System.Windows.Forms.TabPage()
        Me.Output_Phase_tab = New System.Windows.Forms.TabPage()
        Me.Phase_Tracking_Checkbox = New System.Windows.Forms.CheckBox()
        Me.Crossover_Phase_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Load_Impedance_tab = New System.Windows.Forms.TabPage()
        Me.Impedance_ScaleButton0 = New System.Windows.Forms.RadioButton()
        Me.Impedance_ScaleButton2 = New System.Windows.Forms.RadioButton()
        Me.Impedance_ScaleButton1 = New System.Windows.Forms.RadioButton()
        Me.Impedance_chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Impedance_Phase_tab = New System.Windows.Forms.TabPage()
        Me.Impedance_Phase_Chart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Crossover_Tab_Control.SuspendLayout()
        Me.Woofer.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Woofer_schematic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Midrange.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.Mid1_schematic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tweeter.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Tweeter_schematic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Crossover_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCD_Chart_tabcontrol.SuspendLayout()
        Me.Output_SPL_tab.SuspendLayout()
        Me.Output_Phase_tab.SuspendLayout()
        CType(Me.Crossover_Phase_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Load_Impedance_tab.SuspendLayout()
        CType(Me.Impedance_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Impedance_Phase_tab.SuspendLayout()
        CType(Me.Impedance_Phase_Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Crossover_Tab_Control
        '
        Me.Crossover_Tab_Control.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Crossover_Tab_Control.Controls.Add(Me.Woofer)
        Me.Crossover_Tab_Control.Controls.Add(Me.Midrange)
        Me.Crossover_Tab_Control.Controls.Add(Me.Tweeter)
        Me.Crossover_Tab_Control.Location = New System.Drawing.Point(3, 27)
        Me.Crossover_Tab_Control.Name = "Crossover_Tab_Control"
        Me.Crossover_Tab_Control.SelectedIndex = 0
        Me.Crossover_Tab_Control.Size = New System.Drawing.Size(810, 324)
        Me.Crossover_Tab_Control.TabIndex = 1
        '
        'Woofer
        '
        Me.Woofer.Controls.Add(Me.LP_S0_C_ESR_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S0_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S0_L_DCR_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S0_L_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S0_R_TextBox)
        Me.Woofer.Controls.Add(Me.GroupBox9)
        Me.Woofer.Controls.Add(Me.LP_S1_C_ESR_TextBox)
        Me.Woofer.Controls.Add(Me.GroupBox10)
        Me.Woofer.Controls.Add(Me.LP_P2_L_DCR_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P2_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P2_L_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P2_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P1_L_DCR_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P1_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P1_L_TextBox)
        Me.Woofer.Controls.Add(Me.LP_P1_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S1_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S1_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S1_L_DCR_TextBox)
        Me.Woofer.Controls.Add(Me.LP_S1_L_TextBox)
        Me.Woofer.Controls.Add(Me.Driver_label1)
        Me.Woofer.Controls.Add(Me.LP_RC2_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_RC2_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_RC1_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_RC1_C_TextBox)
        Me.Woofer.Controls.Add(Me.LP_LR2_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_LR1_R_TextBox)
        Me.Woofer.Controls.Add(Me.LP_LR1_L_TextBox)
        Me.Woofer.Controls.Add(Me.LP_LR2_L_TextBox)
        Me.Woofer.Controls.Add(Me.Woofer_schematic)
        Me.Woofer.Location = New System.Drawing.Point(4, 22)
        Me.Woofer.Name = "Woofer"
        Me.Woofer.Padding = New System.Windows.Forms.Padding(3)
        Me.Woofer.Size = New System.Drawing.Size(802, 298)
        Me.Woofer.TabIndex = 0
        Me.Woofer.Text = "Woofer"
        Me.Woofer.UseVisualStyleBackColor = True
        '
        'LP_S0_C_ESR_TextBox
        '
        Me.LP_S0_C_ESR_TextBox.Location = New System.Drawing.Point(196, 245)
        Me.LP_S0_C_ESR_TextBox.Name = "LP_S0_C_ESR_TextBox"
        Me.LP_S0_C_ESR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S0_C_ESR_TextBox.TabIndex = 104
        Me.LP_S0_C_ESR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S0_C_TextBox
        '
        Me.LP_S0_C_TextBox.Location = New System.Drawing.Point(154, 245)
        Me.LP_S0_C_TextBox.Name = "LP_S0_C_TextBox"
        Me.LP_S0_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S0_C_TextBox.TabIndex = 103
        Me.LP_S0_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S0_L_DCR_TextBox
        '
        Me.LP_S0_L_DCR_TextBox.Location = New System.Drawing.Point(110, 245)
        Me.LP_S0_L_DCR_TextBox.Name = "LP_S0_L_DCR_TextBox"
        Me.LP_S0_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S0_L_DCR_TextBox.TabIndex = 102
        Me.LP_S0_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S0_L_TextBox
        '
        Me.LP_S0_L_TextBox.Location = New System.Drawing.Point(68, 245)
        Me.LP_S0_L_TextBox.Name = "LP_S0_L_TextBox"
        Me.LP_S0_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S0_L_TextBox.TabIndex = 101
        Me.LP_S0_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S0_R_TextBox
        '
        Me.LP_S0_R_TextBox.Location = New System.Drawing.Point(26, 245)
        Me.LP_S0_R_TextBox.Name = "LP_S0_R_TextBox"
        Me.LP_S0_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S0_R_TextBox.TabIndex = 100
        Me.LP_S0_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.LP_offset_textbox)
        Me.GroupBox9.Location = New System.Drawing.Point(705, 9)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(91, 65)
        Me.GroupBox9.TabIndex = 97
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Offset"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "MP to driver AC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label5, "Total relative distance from the measurement point to the driver acoustic center ")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.AliceBlue
        Me.Label12.Location = New System.Drawing.Point(57, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 108
        Me.Label12.Text = "In"
        '
        'LP_offset_textbox
        '
        Me.LP_offset_textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LP_offset_textbox.Location = New System.Drawing.Point(10, 34)
        Me.LP_offset_textbox.Name = "LP_offset_textbox"
        Me.LP_offset_textbox.Size = New System.Drawing.Size(45, 20)
        Me.LP_offset_textbox.TabIndex = 107
        Me.LP_offset_textbox.Text = "0"
        Me.LP_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LP_offset_textbox, "This box displays the total offset calculated in the Baffle Module.  Enter a valu" & _
                "e to over-ride the Baffle Module calculation.")
        '
        'LP_S1_C_ESR_TextBox
        '
        Me.LP_S1_C_ESR_TextBox.Location = New System.Drawing.Point(409, 234)
        Me.LP_S1_C_ESR_TextBox.Name = "LP_S1_C_ESR_TextBox"
        Me.LP_S1_C_ESR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S1_C_ESR_TextBox.TabIndex = 99
        Me.LP_S1_C_ESR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Woofer_Series0_Filter_Combobox)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.Woofer_Parallel_Filter2_Combobox)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Woofer_Parallel_Filter1_Combobox)
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.Woofer_Series_Filter_Combobox)
        Me.GroupBox10.Controls.Add(Me.Label25)
        Me.GroupBox10.Controls.Add(Me.Woofer_Filter_Order_Combobox)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 9)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(695, 65)
        Me.GroupBox10.TabIndex = 98
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Crossover Topology"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(126, 13)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "Series Filter Before Xover"
        '
        'Woofer_Series0_Filter_Combobox
        '
        Me.Woofer_Series0_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Series0_Filter_Combobox.FormattingEnabled = True
        Me.Woofer_Series0_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RC", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Woofer_Series0_Filter_Combobox.Location = New System.Drawing.Point(9, 33)
        Me.Woofer_Series0_Filter_Combobox.MaxDropDownItems = 9
        Me.Woofer_Series0_Filter_Combobox.Name = "Woofer_Series0_Filter_Combobox"
        Me.Woofer_Series0_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Woofer_Series0_Filter_Combobox.TabIndex = 76
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(551, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(138, 13)
        Me.Label27.TabIndex = 75
        Me.Label27.Text = "Parallel Filter #2 After Xover"
        '
        'Woofer_Parallel_Filter2_Combobox
        '
        Me.Woofer_Parallel_Filter2_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Parallel_Filter2_Combobox.FormattingEnabled = True
        Me.Woofer_Parallel_Filter2_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Woofer_Parallel_Filter2_Combobox.Location = New System.Drawing.Point(555, 33)
        Me.Woofer_Parallel_Filter2_Combobox.MaxDropDownItems = 9
        Me.Woofer_Parallel_Filter2_Combobox.Name = "Woofer_Parallel_Filter2_Combobox"
        Me.Woofer_Parallel_Filter2_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Woofer_Parallel_Filter2_Combobox.TabIndex = 74
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(409, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(138, 13)
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Parallel Filter #1 After Xover"
        '
        'Woofer_Parallel_Filter1_Combobox
        '
        Me.Woofer_Parallel_Filter1_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Parallel_Filter1_Combobox.FormattingEnabled = True
        Me.Woofer_Parallel_Filter1_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Woofer_Parallel_Filter1_Combobox.Location = New System.Drawing.Point(411, 33)
        Me.Woofer_Parallel_Filter1_Combobox.MaxDropDownItems = 9
        Me.Woofer_Parallel_Filter1_Combobox.Name = "Woofer_Parallel_Filter1_Combobox"
        Me.Woofer_Parallel_Filter1_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Woofer_Parallel_Filter1_Combobox.TabIndex = 72
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(277, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 13)
        Me.Label24.TabIndex = 71
        Me.Label24.Text = "Series Filter After Xover"
        '
        'Woofer_Series_Filter_Combobox
        '
        Me.Woofer_Series_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Series_Filter_Combobox.FormattingEnabled = True
        Me.Woofer_Series_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RC", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Woofer_Series_Filter_Combobox.Location = New System.Drawing.Point(274, 33)
        Me.Woofer_Series_Filter_Combobox.MaxDropDownItems = 9
        Me.Woofer_Series_Filter_Combobox.Name = "Woofer_Series_Filter_Combobox"
        Me.Woofer_Series_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Woofer_Series_Filter_Combobox.TabIndex = 70
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(149, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(107, 13)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Low Pass Filter Order"
        '
        'Woofer_Filter_Order_Combobox
        '
        Me.Woofer_Filter_Order_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Woofer_Filter_Order_Combobox.FormattingEnabled = True
        Me.Woofer_Filter_Order_Combobox.Items.AddRange(New Object() {"None", "1st Order Electrical", "2nd Order Electrical", "3rd Order Electrical", "4th Order Electrical"})
        Me.Woofer_Filter_Order_Combobox.Location = New System.Drawing.Point(143, 33)
        Me.Woofer_Filter_Order_Combobox.MaxDropDownItems = 9
        Me.Woofer_Filter_Order_Combobox.Name = "Woofer_Filter_Order_Combobox"
        Me.Woofer_Filter_Order_Combobox.Size = New System.Drawing.Size(120, 21)
        Me.Woofer_Filter_Order_Combobox.TabIndex = 65
        '
        'LP_P2_L_DCR_TextBox
        '
        Me.LP_P2_L_DCR_TextBox.Location = New System.Drawing.Point(623, 166)
        Me.LP_P2_L_DCR_TextBox.Name = "LP_P2_L_DCR_TextBox"
        Me.LP_P2_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P2_L_DCR_TextBox.TabIndex = 95
        Me.LP_P2_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P2_R_TextBox
        '
        Me.LP_P2_R_TextBox.Location = New System.Drawing.Point(612, 206)
        Me.LP_P2_R_TextBox.Name = "LP_P2_R_TextBox"
        Me.LP_P2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P2_R_TextBox.TabIndex = 94
        Me.LP_P2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P2_L_TextBox
        '
        Me.LP_P2_L_TextBox.Location = New System.Drawing.Point(621, 118)
        Me.LP_P2_L_TextBox.Name = "LP_P2_L_TextBox"
        Me.LP_P2_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P2_L_TextBox.TabIndex = 93
        Me.LP_P2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P2_C_TextBox
        '
        Me.LP_P2_C_TextBox.Location = New System.Drawing.Point(454, 92)
        Me.LP_P2_C_TextBox.Name = "LP_P2_C_TextBox"
        Me.LP_P2_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P2_C_TextBox.TabIndex = 92
        Me.LP_P2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P1_L_DCR_TextBox
        '
        Me.LP_P1_L_DCR_TextBox.Location = New System.Drawing.Point(524, 166)
        Me.LP_P1_L_DCR_TextBox.Name = "LP_P1_L_DCR_TextBox"
        Me.LP_P1_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P1_L_DCR_TextBox.TabIndex = 91
        Me.LP_P1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P1_R_TextBox
        '
        Me.LP_P1_R_TextBox.Location = New System.Drawing.Point(511, 206)
        Me.LP_P1_R_TextBox.Name = "LP_P1_R_TextBox"
        Me.LP_P1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P1_R_TextBox.TabIndex = 90
        Me.LP_P1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P1_L_TextBox
        '
        Me.LP_P1_L_TextBox.Location = New System.Drawing.Point(520, 118)
        Me.LP_P1_L_TextBox.Name = "LP_P1_L_TextBox"
        Me.LP_P1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P1_L_TextBox.TabIndex = 89
        Me.LP_P1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_P1_C_TextBox
        '
        Me.LP_P1_C_TextBox.Location = New System.Drawing.Point(385, 92)
        Me.LP_P1_C_TextBox.Name = "LP_P1_C_TextBox"
        Me.LP_P1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_P1_C_TextBox.TabIndex = 88
        Me.LP_P1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_S1_C_TextBox
        '
        Me.LP_S1_C_TextBox.Location = New System.Drawing.Point(409, 189)
        Me.LP_S1_C_TextBox.Name = "LP_S1_C_TextBox"
        Me.LP_S1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S1_C_TextBox.TabIndex = 87
        Me.LP_S1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S1_R_TextBox
        '
        Me.LP_S1_R_TextBox.Location = New System.Drawing.Point(297, 103)
        Me.LP_S1_R_TextBox.Name = "LP_S1_R_TextBox"
        Me.LP_S1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S1_R_TextBox.TabIndex = 86
        Me.LP_S1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S1_L_DCR_TextBox
        '
        Me.LP_S1_L_DCR_TextBox.Location = New System.Drawing.Point(439, 125)
        Me.LP_S1_L_DCR_TextBox.Name = "LP_S1_L_DCR_TextBox"
        Me.LP_S1_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S1_L_DCR_TextBox.TabIndex = 85
        Me.LP_S1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_S1_L_TextBox
        '
        Me.LP_S1_L_TextBox.Location = New System.Drawing.Point(385, 118)
        Me.LP_S1_L_TextBox.Name = "LP_S1_L_TextBox"
        Me.LP_S1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_S1_L_TextBox.TabIndex = 84
        Me.LP_S1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Driver_label1
        '
        Me.Driver_label1.AutoSize = True
        Me.Driver_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label1.Location = New System.Drawing.Point(521, 261)
        Me.Driver_label1.Name = "Driver_label1"
        Me.Driver_label1.Size = New System.Drawing.Size(49, 16)
        Me.Driver_label1.TabIndex = 70
        Me.Driver_label1.Text = "Label9"
        '
        'LP_RC2_R_TextBox
        '
        Me.LP_RC2_R_TextBox.Location = New System.Drawing.Point(283, 194)
        Me.LP_RC2_R_TextBox.Name = "LP_RC2_R_TextBox"
        Me.LP_RC2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_RC2_R_TextBox.TabIndex = 8
        Me.LP_RC2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_RC2_C_TextBox
        '
        Me.LP_RC2_C_TextBox.Location = New System.Drawing.Point(256, 147)
        Me.LP_RC2_C_TextBox.Name = "LP_RC2_C_TextBox"
        Me.LP_RC2_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_RC2_C_TextBox.TabIndex = 7
        Me.LP_RC2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_RC1_R_TextBox
        '
        Me.LP_RC1_R_TextBox.Location = New System.Drawing.Point(123, 194)
        Me.LP_RC1_R_TextBox.Name = "LP_RC1_R_TextBox"
        Me.LP_RC1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_RC1_R_TextBox.TabIndex = 6
        Me.LP_RC1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LP_RC1_C_TextBox
        '
        Me.LP_RC1_C_TextBox.Location = New System.Drawing.Point(95, 147)
        Me.LP_RC1_C_TextBox.Name = "LP_RC1_C_TextBox"
        Me.LP_RC1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_RC1_C_TextBox.TabIndex = 5
        Me.LP_RC1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.LP_RC1_C_TextBox, "Capacitor units are microFarads (uF)")
        '
        'LP_LR2_R_TextBox
        '
        Me.LP_LR2_R_TextBox.Location = New System.Drawing.Point(218, 103)
        Me.LP_LR2_R_TextBox.Name = "LP_LR2_R_TextBox"
        Me.LP_LR2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_LR2_R_TextBox.TabIndex = 4
        Me.LP_LR2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LP_LR1_R_TextBox
        '
        Me.LP_LR1_R_TextBox.Location = New System.Drawing.Point(105, 100)
        Me.LP_LR1_R_TextBox.Name = "LP_LR1_R_TextBox"
        Me.LP_LR1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_LR1_R_TextBox.TabIndex = 3
        Me.LP_LR1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LP_LR1_R_TextBox, "Resistor units are Ohms")
        '
        'LP_LR1_L_TextBox
        '
        Me.LP_LR1_L_TextBox.CausesValidation = False
        Me.LP_LR1_L_TextBox.Location = New System.Drawing.Point(39, 103)
        Me.LP_LR1_L_TextBox.Name = "LP_LR1_L_TextBox"
        Me.LP_LR1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_LR1_L_TextBox.TabIndex = 2
        Me.LP_LR1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LP_LR1_L_TextBox, "Select from common values using the mouse wheel.  Specify the part by right click" & _
                "ing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All inductors are in milliHenries (mH)." & _
                "")
        '
        'LP_LR2_L_TextBox
        '
        Me.LP_LR2_L_TextBox.Location = New System.Drawing.Point(164, 103)
        Me.LP_LR2_L_TextBox.Name = "LP_LR2_L_TextBox"
        Me.LP_LR2_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.LP_LR2_L_TextBox.TabIndex = 1
        Me.LP_LR2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Woofer_schematic
        '
        Me.Woofer_schematic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Woofer_schematic.Location = New System.Drawing.Point(3, 76)
        Me.Woofer_schematic.Name = "Woofer_schematic"
        Me.Woofer_schematic.Size = New System.Drawing.Size(796, 233)
        Me.Woofer_schematic.TabIndex = 0
        Me.Woofer_schematic.TabStop = False
        '
        'Midrange
        '
        Me.Midrange.Controls.Add(Me.BP1_S0_C_ESR_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S0_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S0_L_DCR_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S0_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S0_R_TextBox)
        Me.Midrange.Controls.Add(Me.GroupBox2)
        Me.Midrange.Controls.Add(Me.BP1_S1_C_ESR_Textbox)
        Me.Midrange.Controls.Add(Me.GroupBox12)
        Me.Midrange.Controls.Add(Me.BP1_P2_L_DCR_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P1_L_DCR_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P2_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P2_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P2_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P1_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P1_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_P1_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S1_L_DCR_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S1_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S1_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_S1_R_TextBox)
        Me.Midrange.Controls.Add(Me.Driver_label2)
        Me.Midrange.Controls.Add(Me.BP1_RC4_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC4_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC3_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC3_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR4_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR3_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR3_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR4_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR2_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR2_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR1_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_LR1_L_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC2_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC1_R_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC1_C_TextBox)
        Me.Midrange.Controls.Add(Me.BP1_RC2_C_TextBox)
        Me.Midrange.Controls.Add(Me.Mid1_schematic)
        Me.Midrange.Location = New System.Drawing.Point(4, 22)
        Me.Midrange.Name = "Midrange"
        Me.Midrange.Padding = New System.Windows.Forms.Padding(3)
        Me.Midrange.Size = New System.Drawing.Size(802, 298)
        Me.Midrange.TabIndex = 1
        Me.Midrange.Text = "Midrange"
        Me.Midrange.UseVisualStyleBackColor = True
        '
        'BP1_S0_C_ESR_TextBox
        '
        Me.BP1_S0_C_ESR_TextBox.Location = New System.Drawing.Point(186, 264)
        Me.BP1_S0_C_ESR_TextBox.Name = "BP1_S0_C_ESR_TextBox"
        Me.BP1_S0_C_ESR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.BP1_S0_C_ESR_TextBox.TabIndex = 111
        Me.BP1_S0_C_ESR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S0_C_TextBox
        '
        Me.BP1_S0_C_TextBox.Location = New System.Drawing.Point(144, 264)
        Me.BP1_S0_C_TextBox.Name = "BP1_S0_C_TextBox"
        Me.BP1_S0_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.BP1_S0_C_TextBox.TabIndex = 110
        Me.BP1_S0_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S0_L_DCR_TextBox
        '
        Me.BP1_S0_L_DCR_TextBox.Location = New System.Drawing.Point(100, 264)
        Me.BP1_S0_L_DCR_TextBox.Name = "BP1_S0_L_DCR_TextBox"
        Me.BP1_S0_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.BP1_S0_L_DCR_TextBox.TabIndex = 109
        Me.BP1_S0_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S0_L_TextBox
        '
        Me.BP1_S0_L_TextBox.Location = New System.Drawing.Point(58, 264)
        Me.BP1_S0_L_TextBox.Name = "BP1_S0_L_TextBox"
        Me.BP1_S0_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.BP1_S0_L_TextBox.TabIndex = 108
        Me.BP1_S0_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S0_R_TextBox
        '
        Me.BP1_S0_R_TextBox.Location = New System.Drawing.Point(16, 264)
        Me.BP1_S0_R_TextBox.Name = "BP1_S0_R_TextBox"
        Me.BP1_S0_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.BP1_S0_R_TextBox.TabIndex = 107
        Me.BP1_S0_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.BP1_offset_textbox)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Mid1_polarity_minus_Button)
        Me.GroupBox2.Controls.Add(Me.Mid1_polarity_plus_Button)
        Me.GroupBox2.Location = New System.Drawing.Point(701, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(92, 86)
        Me.GroupBox2.TabIndex = 85
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Polarity/Offset"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 33)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 27)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "MP to driver AC"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label7, "Total relative distance from the measurement point to the driver acoustic center ")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 88
        '
        'BP1_offset_textbox
        '
        Me.BP1_offset_textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP1_offset_textbox.Location = New System.Drawing.Point(15, 58)
        Me.BP1_offset_textbox.Name = "BP1_offset_textbox"
        Me.BP1_offset_textbox.Size = New System.Drawing.Size(45, 20)
        Me.BP1_offset_textbox.TabIndex = 85
        Me.BP1_offset_textbox.Text = "0"
        Me.BP1_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.BP1_offset_textbox, "Measurement point to driver acoustic center, relative to tweeter")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.AliceBlue
        Me.Label22.Location = New System.Drawing.Point(61, 61)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 13)
        Me.Label22.TabIndex = 87
        Me.Label22.Text = "In"
        '
        'Mid1_polarity_minus_Button
        '
        Me.Mid1_polarity_minus_Button.AutoSize = True
        Me.Mid1_polarity_minus_Button.Location = New System.Drawing.Point(51, 16)
        Me.Mid1_polarity_minus_Button.Name = "Mid1_polarity_minus_Button"
        Me.Mid1_polarity_minus_Button.Size = New System.Drawing.Size(28, 17)
        Me.Mid1_polarity_minus_Button.TabIndex = 1
        Me.Mid1_polarity_minus_Button.Text = "-"
        Me.Mid1_polarity_minus_Button.UseVisualStyleBackColor = True
        '
        'Mid1_polarity_plus_Button
        '
        Me.Mid1_polarity_plus_Button.AutoSize = True
        Me.Mid1_polarity_plus_Button.Checked = True
        Me.Mid1_polarity_plus_Button.Location = New System.Drawing.Point(17, 16)
        Me.Mid1_polarity_plus_Button.Name = "Mid1_polarity_plus_Button"
        Me.Mid1_polarity_plus_Button.Size = New System.Drawing.Size(31, 17)
        Me.Mid1_polarity_plus_Button.TabIndex = 0
        Me.Mid1_polarity_plus_Button.TabStop = True
        Me.Mid1_polarity_plus_Button.Text = "+"
        Me.Mid1_polarity_plus_Button.UseVisualStyleBackColor = True
        '
        'BP1_S1_C_ESR_Textbox
        '
        Me.BP1_S1_C_ESR_Textbox.Location = New System.Drawing.Point(421, 348)
        Me.BP1_S1_C_ESR_Textbox.Name = "BP1_S1_C_ESR_Textbox"
        Me.BP1_S1_C_ESR_Textbox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_S1_C_ESR_Textbox.TabIndex = 106
        Me.BP1_S1_C_ESR_Textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox12.Controls.Add(Me.Label3)
        Me.GroupBox12.Controls.Add(Me.Mid1_Series0_Filter_Combobox)
        Me.GroupBox12.Controls.Add(Me.Label2)
        Me.GroupBox12.Controls.Add(Me.Label1)
        Me.GroupBox12.Controls.Add(Me.Label17)
        Me.GroupBox12.Controls.Add(Me.Mid1_LPF_Filter_Order_Combobox)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Controls.Add(Me.Mid1_Parallel_Filter2_Combobox)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.Mid1_Parallel_Filter1_Combobox)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.Mid1_Series_Filter_Combobox)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.Mid1_HPF_Filter_Order_Combobox)
        Me.GroupBox12.Location = New System.Drawing.Point(4, 9)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(685, 86)
        Me.GroupBox12.TabIndex = 105
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Crossover Topology"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Series Filter Before Xover"
        '
        'Mid1_Series0_Filter_Combobox
        '
        Me.Mid1_Series0_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_Series0_Filter_Combobox.FormattingEnabled = True
        Me.Mid1_Series0_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RC", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Mid1_Series0_Filter_Combobox.Location = New System.Drawing.Point(25, 43)
        Me.Mid1_Series0_Filter_Combobox.MaxDropDownItems = 9
        Me.Mid1_Series0_Filter_Combobox.Name = "Mid1_Series0_Filter_Combobox"
        Me.Mid1_Series0_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Mid1_Series0_Filter_Combobox.TabIndex = 80
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(501, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "#1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(190, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "LP"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(190, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 77
        Me.Label17.Text = "HP"
        '
        'Mid1_LPF_Filter_Order_Combobox
        '
        Me.Mid1_LPF_Filter_Order_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_LPF_Filter_Order_Combobox.FormattingEnabled = True
        Me.Mid1_LPF_Filter_Order_Combobox.Items.AddRange(New Object() {"None", "1st Order Electrical", "2nd Order Electrical", "3rd Order Electrical", "4th Order Electrical"})
        Me.Mid1_LPF_Filter_Order_Combobox.Location = New System.Drawing.Point(213, 57)
        Me.Mid1_LPF_Filter_Order_Combobox.MaxDropDownItems = 9
        Me.Mid1_LPF_Filter_Order_Combobox.Name = "Mid1_LPF_Filter_Order_Combobox"
        Me.Mid1_LPF_Filter_Order_Combobox.Size = New System.Drawing.Size(120, 21)
        Me.Mid1_LPF_Filter_Order_Combobox.TabIndex = 76
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(501, 60)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 13)
        Me.Label32.TabIndex = 75
        Me.Label32.Text = "#2"
        '
        'Mid1_Parallel_Filter2_Combobox
        '
        Me.Mid1_Parallel_Filter2_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_Parallel_Filter2_Combobox.FormattingEnabled = True
        Me.Mid1_Parallel_Filter2_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Mid1_Parallel_Filter2_Combobox.Location = New System.Drawing.Point(523, 57)
        Me.Mid1_Parallel_Filter2_Combobox.MaxDropDownItems = 9
        Me.Mid1_Parallel_Filter2_Combobox.Name = "Mid1_Parallel_Filter2_Combobox"
        Me.Mid1_Parallel_Filter2_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Mid1_Parallel_Filter2_Combobox.TabIndex = 74
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(527, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(122, 13)
        Me.Label33.TabIndex = 73
        Me.Label33.Text = "Parallel Filter After Xover"
        '
        'Mid1_Parallel_Filter1_Combobox
        '
        Me.Mid1_Parallel_Filter1_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_Parallel_Filter1_Combobox.FormattingEnabled = True
        Me.Mid1_Parallel_Filter1_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Mid1_Parallel_Filter1_Combobox.Location = New System.Drawing.Point(523, 29)
        Me.Mid1_Parallel_Filter1_Combobox.MaxDropDownItems = 9
        Me.Mid1_Parallel_Filter1_Combobox.Name = "Mid1_Parallel_Filter1_Combobox"
        Me.Mid1_Parallel_Filter1_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Mid1_Parallel_Filter1_Combobox.TabIndex = 72
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(363, 29)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 13)
        Me.Label34.TabIndex = 71
        Me.Label34.Text = "Series Filter After Xover"
        '
        'Mid1_Series_Filter_Combobox
        '
        Me.Mid1_Series_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_Series_Filter_Combobox.FormattingEnabled = True
        Me.Mid1_Series_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RC", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Mid1_Series_Filter_Combobox.Location = New System.Drawing.Point(360, 43)
        Me.Mid1_Series_Filter_Combobox.MaxDropDownItems = 9
        Me.Mid1_Series_Filter_Combobox.Name = "Mid1_Series_Filter_Combobox"
        Me.Mid1_Series_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Mid1_Series_Filter_Combobox.TabIndex = 70
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(219, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(108, 13)
        Me.Label35.TabIndex = 69
        Me.Label35.Text = "Crossover Filter Order"
        '
        'Mid1_HPF_Filter_Order_Combobox
        '
        Me.Mid1_HPF_Filter_Order_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mid1_HPF_Filter_Order_Combobox.FormattingEnabled = True
        Me.Mid1_HPF_Filter_Order_Combobox.Items.AddRange(New Object() {"None", "1st Order Electrical", "2nd Order Electrical", "3rd Order Electrical", "4th Order Electrical"})
        Me.Mid1_HPF_Filter_Order_Combobox.Location = New System.Drawing.Point(214, 29)
        Me.Mid1_HPF_Filter_Order_Combobox.MaxDropDownItems = 9
        Me.Mid1_HPF_Filter_Order_Combobox.Name = "Mid1_HPF_Filter_Order_Combobox"
        Me.Mid1_HPF_Filter_Order_Combobox.Size = New System.Drawing.Size(120, 21)
        Me.Mid1_HPF_Filter_Order_Combobox.TabIndex = 65
        '
        'BP1_P2_L_DCR_TextBox
        '
        Me.BP1_P2_L_DCR_TextBox.Location = New System.Drawing.Point(695, 273)
        Me.BP1_P2_L_DCR_TextBox.Name = "BP1_P2_L_DCR_TextBox"
        Me.BP1_P2_L_DCR_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P2_L_DCR_TextBox.TabIndex = 102
        Me.BP1_P2_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P1_L_DCR_TextBox
        '
        Me.BP1_P1_L_DCR_TextBox.Location = New System.Drawing.Point(617, 273)
        Me.BP1_P1_L_DCR_TextBox.Name = "BP1_P1_L_DCR_TextBox"
        Me.BP1_P1_L_DCR_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P1_L_DCR_TextBox.TabIndex = 101
        Me.BP1_P1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P2_R_TextBox
        '
        Me.BP1_P2_R_TextBox.Location = New System.Drawing.Point(688, 319)
        Me.BP1_P2_R_TextBox.Name = "BP1_P2_R_TextBox"
        Me.BP1_P2_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P2_R_TextBox.TabIndex = 100
        Me.BP1_P2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P2_L_TextBox
        '
        Me.BP1_P2_L_TextBox.Location = New System.Drawing.Point(694, 249)
        Me.BP1_P2_L_TextBox.Name = "BP1_P2_L_TextBox"
        Me.BP1_P2_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P2_L_TextBox.TabIndex = 99
        Me.BP1_P2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P2_C_TextBox
        '
        Me.BP1_P2_C_TextBox.Location = New System.Drawing.Point(678, 208)
        Me.BP1_P2_C_TextBox.Name = "BP1_P2_C_TextBox"
        Me.BP1_P2_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P2_C_TextBox.TabIndex = 98
        Me.BP1_P2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P1_R_TextBox
        '
        Me.BP1_P1_R_TextBox.Location = New System.Drawing.Point(604, 319)
        Me.BP1_P1_R_TextBox.Name = "BP1_P1_R_TextBox"
        Me.BP1_P1_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P1_R_TextBox.TabIndex = 97
        Me.BP1_P1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P1_L_TextBox
        '
        Me.BP1_P1_L_TextBox.Location = New System.Drawing.Point(610, 249)
        Me.BP1_P1_L_TextBox.Name = "BP1_P1_L_TextBox"
        Me.BP1_P1_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P1_L_TextBox.TabIndex = 96
        Me.BP1_P1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_P1_C_TextBox
        '
        Me.BP1_P1_C_TextBox.Location = New System.Drawing.Point(597, 208)
        Me.BP1_P1_C_TextBox.Name = "BP1_P1_C_TextBox"
        Me.BP1_P1_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_P1_C_TextBox.TabIndex = 95
        Me.BP1_P1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_S1_L_DCR_TextBox
        '
        Me.BP1_S1_L_DCR_TextBox.Location = New System.Drawing.Point(558, 253)
        Me.BP1_S1_L_DCR_TextBox.Name = "BP1_S1_L_DCR_TextBox"
        Me.BP1_S1_L_DCR_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_S1_L_DCR_TextBox.TabIndex = 94
        Me.BP1_S1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S1_C_TextBox
        '
        Me.BP1_S1_C_TextBox.Location = New System.Drawing.Point(524, 305)
        Me.BP1_S1_C_TextBox.Name = "BP1_S1_C_TextBox"
        Me.BP1_S1_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_S1_C_TextBox.TabIndex = 93
        Me.BP1_S1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S1_L_TextBox
        '
        Me.BP1_S1_L_TextBox.Location = New System.Drawing.Point(510, 249)
        Me.BP1_S1_L_TextBox.Name = "BP1_S1_L_TextBox"
        Me.BP1_S1_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_S1_L_TextBox.TabIndex = 92
        Me.BP1_S1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_S1_R_TextBox
        '
        Me.BP1_S1_R_TextBox.Location = New System.Drawing.Point(524, 206)
        Me.BP1_S1_R_TextBox.Name = "BP1_S1_R_TextBox"
        Me.BP1_S1_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_S1_R_TextBox.TabIndex = 91
        Me.BP1_S1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Driver_label2
        '
        Me.Driver_label2.AutoSize = True
        Me.Driver_label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label2.Location = New System.Drawing.Point(740, 230)
        Me.Driver_label2.Name = "Driver_label2"
        Me.Driver_label2.Size = New System.Drawing.Size(45, 15)
        Me.Driver_label2.TabIndex = 64
        Me.Driver_label2.Text = "Label9"
        '
        'BP1_RC4_R_TextBox
        '
        Me.BP1_RC4_R_TextBox.Location = New System.Drawing.Point(421, 307)
        Me.BP1_RC4_R_TextBox.Name = "BP1_RC4_R_TextBox"
        Me.BP1_RC4_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC4_R_TextBox.TabIndex = 24
        Me.BP1_RC4_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_RC4_C_TextBox
        '
        Me.BP1_RC4_C_TextBox.Location = New System.Drawing.Point(370, 159)
        Me.BP1_RC4_C_TextBox.Name = "BP1_RC4_C_TextBox"
        Me.BP1_RC4_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC4_C_TextBox.TabIndex = 23
        Me.BP1_RC4_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_RC3_R_TextBox
        '
        Me.BP1_RC3_R_TextBox.Location = New System.Drawing.Point(292, 307)
        Me.BP1_RC3_R_TextBox.Name = "BP1_RC3_R_TextBox"
        Me.BP1_RC3_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC3_R_TextBox.TabIndex = 22
        Me.BP1_RC3_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_RC3_C_TextBox
        '
        Me.BP1_RC3_C_TextBox.Location = New System.Drawing.Point(315, 159)
        Me.BP1_RC3_C_TextBox.Name = "BP1_RC3_C_TextBox"
        Me.BP1_RC3_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC3_C_TextBox.TabIndex = 21
        Me.BP1_RC3_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_LR4_R_TextBox
        '
        Me.BP1_LR4_R_TextBox.Location = New System.Drawing.Point(370, 133)
        Me.BP1_LR4_R_TextBox.Name = "BP1_LR4_R_TextBox"
        Me.BP1_LR4_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR4_R_TextBox.TabIndex = 20
        Me.BP1_LR4_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_LR3_R_TextBox
        '
        Me.BP1_LR3_R_TextBox.Location = New System.Drawing.Point(275, 133)
        Me.BP1_LR3_R_TextBox.Name = "BP1_LR3_R_TextBox"
        Me.BP1_LR3_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR3_R_TextBox.TabIndex = 19
        Me.BP1_LR3_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_LR3_L_TextBox
        '
        Me.BP1_LR3_L_TextBox.Location = New System.Drawing.Point(226, 133)
        Me.BP1_LR3_L_TextBox.Name = "BP1_LR3_L_TextBox"
        Me.BP1_LR3_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR3_L_TextBox.TabIndex = 18
        Me.BP1_LR3_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_LR4_L_TextBox
        '
        Me.BP1_LR4_L_TextBox.Location = New System.Drawing.Point(315, 133)
        Me.BP1_LR4_L_TextBox.Name = "BP1_LR4_L_TextBox"
        Me.BP1_LR4_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR4_L_TextBox.TabIndex = 17
        Me.BP1_LR4_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_LR2_R_TextBox
        '
        Me.BP1_LR2_R_TextBox.Location = New System.Drawing.Point(169, 305)
        Me.BP1_LR2_R_TextBox.Name = "BP1_LR2_R_TextBox"
        Me.BP1_LR2_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR2_R_TextBox.TabIndex = 16
        Me.BP1_LR2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_LR2_L_TextBox
        '
        Me.BP1_LR2_L_TextBox.Location = New System.Drawing.Point(226, 170)
        Me.BP1_LR2_L_TextBox.Name = "BP1_LR2_L_TextBox"
        Me.BP1_LR2_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR2_L_TextBox.TabIndex = 15
        Me.BP1_LR2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_LR1_R_TextBox
        '
        Me.BP1_LR1_R_TextBox.Location = New System.Drawing.Point(65, 305)
        Me.BP1_LR1_R_TextBox.Name = "BP1_LR1_R_TextBox"
        Me.BP1_LR1_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR1_R_TextBox.TabIndex = 14
        Me.BP1_LR1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_LR1_L_TextBox
        '
        Me.BP1_LR1_L_TextBox.Location = New System.Drawing.Point(88, 170)
        Me.BP1_LR1_L_TextBox.Name = "BP1_LR1_L_TextBox"
        Me.BP1_LR1_L_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_LR1_L_TextBox.TabIndex = 13
        Me.BP1_LR1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BP1_RC2_R_TextBox
        '
        Me.BP1_RC2_R_TextBox.Location = New System.Drawing.Point(180, 133)
        Me.BP1_RC2_R_TextBox.Name = "BP1_RC2_R_TextBox"
        Me.BP1_RC2_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC2_R_TextBox.TabIndex = 12
        Me.BP1_RC2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_RC1_R_TextBox
        '
        Me.BP1_RC1_R_TextBox.Location = New System.Drawing.Point(65, 133)
        Me.BP1_RC1_R_TextBox.Name = "BP1_RC1_R_TextBox"
        Me.BP1_RC1_R_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC1_R_TextBox.TabIndex = 11
        Me.BP1_RC1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_RC1_C_TextBox
        '
        Me.BP1_RC1_C_TextBox.Location = New System.Drawing.Point(16, 133)
        Me.BP1_RC1_C_TextBox.Name = "BP1_RC1_C_TextBox"
        Me.BP1_RC1_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC1_C_TextBox.TabIndex = 10
        Me.BP1_RC1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.BP1_RC1_C_TextBox, "Select from common values using the mouse wheel.  Specify the part by right click" & _
                "ing")
        '
        'BP1_RC2_C_TextBox
        '
        Me.BP1_RC2_C_TextBox.Location = New System.Drawing.Point(122, 133)
        Me.BP1_RC2_C_TextBox.Name = "BP1_RC2_C_TextBox"
        Me.BP1_RC2_C_TextBox.Size = New System.Drawing.Size(34, 20)
        Me.BP1_RC2_C_TextBox.TabIndex = 9
        Me.BP1_RC2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid1_schematic
        '
        Me.Mid1_schematic.Location = New System.Drawing.Point(4, 99)
        Me.Mid1_schematic.Name = "Mid1_schematic"
        Me.Mid1_schematic.Size = New System.Drawing.Size(799, 198)
        Me.Mid1_schematic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mid1_schematic.TabIndex = 1
        Me.Mid1_schematic.TabStop = False
        '
        'Tweeter
        '
        Me.Tweeter.Controls.Add(Me.HP_S0_C_ESR_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S0_C_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S0_L_DCR_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S0_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S0_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S1_C_ESR_TextBox)
        Me.Tweeter.Controls.Add(Me.GroupBox11)
        Me.Tweeter.Controls.Add(Me.HP_S1_L_DCR_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S1_C_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S1_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_S1_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P2_L_DCR_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P2_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P2_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P2_C_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P1_L_DCR_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P1_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P1_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_P1_C_TextBox)
        Me.Tweeter.Controls.Add(Me.GroupBox3)
        Me.Tweeter.Controls.Add(Me.Driver_label3)
        Me.Tweeter.Controls.Add(Me.HP_LR2_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_LR2_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_LR1_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_LR1_L_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_RC2_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_RC1_R_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_RC1_C_TextBox)
        Me.Tweeter.Controls.Add(Me.HP_RC2_C_TextBox)
        Me.Tweeter.Controls.Add(Me.Tweeter_schematic)
        Me.Tweeter.Location = New System.Drawing.Point(4, 22)
        Me.Tweeter.Name = "Tweeter"
        Me.Tweeter.Size = New System.Drawing.Size(802, 298)
        Me.Tweeter.TabIndex = 2
        Me.Tweeter.Text = "Tweeter"
        Me.Tweeter.UseVisualStyleBackColor = True
        '
        'HP_S0_C_ESR_TextBox
        '
        Me.HP_S0_C_ESR_TextBox.Location = New System.Drawing.Point(194, 258)
        Me.HP_S0_C_ESR_TextBox.Name = "HP_S0_C_ESR_TextBox"
        Me.HP_S0_C_ESR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S0_C_ESR_TextBox.TabIndex = 112
        Me.HP_S0_C_ESR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S0_C_TextBox
        '
        Me.HP_S0_C_TextBox.Location = New System.Drawing.Point(152, 258)
        Me.HP_S0_C_TextBox.Name = "HP_S0_C_TextBox"
        Me.HP_S0_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S0_C_TextBox.TabIndex = 111
        Me.HP_S0_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S0_L_DCR_TextBox
        '
        Me.HP_S0_L_DCR_TextBox.Location = New System.Drawing.Point(108, 258)
        Me.HP_S0_L_DCR_TextBox.Name = "HP_S0_L_DCR_TextBox"
        Me.HP_S0_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S0_L_DCR_TextBox.TabIndex = 110
        Me.HP_S0_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S0_L_TextBox
        '
        Me.HP_S0_L_TextBox.Location = New System.Drawing.Point(66, 258)
        Me.HP_S0_L_TextBox.Name = "HP_S0_L_TextBox"
        Me.HP_S0_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S0_L_TextBox.TabIndex = 109
        Me.HP_S0_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S0_R_TextBox
        '
        Me.HP_S0_R_TextBox.Location = New System.Drawing.Point(24, 258)
        Me.HP_S0_R_TextBox.Name = "HP_S0_R_TextBox"
        Me.HP_S0_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S0_R_TextBox.TabIndex = 108
        Me.HP_S0_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S1_C_ESR_TextBox
        '
        Me.HP_S1_C_ESR_TextBox.Location = New System.Drawing.Point(339, 266)
        Me.HP_S1_C_ESR_TextBox.Name = "HP_S1_C_ESR_TextBox"
        Me.HP_S1_C_ESR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S1_C_ESR_TextBox.TabIndex = 107
        Me.HP_S1_C_ESR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox11.Controls.Add(Me.Label4)
        Me.GroupBox11.Controls.Add(Me.Tweeter_Series0_Filter_Combobox)
        Me.GroupBox11.Controls.Add(Me.Label28)
        Me.GroupBox11.Controls.Add(Me.Tweeter_Parallel_Filter2_Combobox)
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.Tweeter_Parallel_Filter1_Combobox)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.Tweeter_Series_Filter_Combobox)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.Tweeter_Filter_Order_Combobox)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 9)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(695, 65)
        Me.GroupBox11.TabIndex = 106
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Crossover Topology"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Series Filter Before Xover"
        '
        'Tweeter_Series0_Filter_Combobox
        '
        Me.Tweeter_Series0_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tweeter_Series0_Filter_Combobox.FormattingEnabled = True
        Me.Tweeter_Series0_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RL", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Tweeter_Series0_Filter_Combobox.Location = New System.Drawing.Point(9, 33)
        Me.Tweeter_Series0_Filter_Combobox.MaxDropDownItems = 9
        Me.Tweeter_Series0_Filter_Combobox.Name = "Tweeter_Series0_Filter_Combobox"
        Me.Tweeter_Series0_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Tweeter_Series0_Filter_Combobox.TabIndex = 78
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(551, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(138, 13)
        Me.Label28.TabIndex = 75
        Me.Label28.Text = "Parallel Filter #2 After Xover"
        '
        'Tweeter_Parallel_Filter2_Combobox
        '
        Me.Tweeter_Parallel_Filter2_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tweeter_Parallel_Filter2_Combobox.FormattingEnabled = True
        Me.Tweeter_Parallel_Filter2_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Tweeter_Parallel_Filter2_Combobox.Location = New System.Drawing.Point(555, 33)
        Me.Tweeter_Parallel_Filter2_Combobox.MaxDropDownItems = 9
        Me.Tweeter_Parallel_Filter2_Combobox.Name = "Tweeter_Parallel_Filter2_Combobox"
        Me.Tweeter_Parallel_Filter2_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Tweeter_Parallel_Filter2_Combobox.TabIndex = 74
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(409, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(138, 13)
        Me.Label29.TabIndex = 73
        Me.Label29.Text = "Parallel Filter #1 After Xover"
        '
        'Tweeter_Parallel_Filter1_Combobox
        '
        Me.Tweeter_Parallel_Filter1_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tweeter_Parallel_Filter1_Combobox.FormattingEnabled = True
        Me.Tweeter_Parallel_Filter1_Combobox.Items.AddRange(New Object() {"None", "Parallel Resistor", "Series RL (Damped L)", "Series RC (Zobel)", "Series RLC"})
        Me.Tweeter_Parallel_Filter1_Combobox.Location = New System.Drawing.Point(411, 33)
        Me.Tweeter_Parallel_Filter1_Combobox.MaxDropDownItems = 9
        Me.Tweeter_Parallel_Filter1_Combobox.Name = "Tweeter_Parallel_Filter1_Combobox"
        Me.Tweeter_Parallel_Filter1_Combobox.Size = New System.Drawing.Size(130, 21)
        Me.Tweeter_Parallel_Filter1_Combobox.TabIndex = 72
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(277, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 13)
        Me.Label30.TabIndex = 71
        Me.Label30.Text = "Series Filter After Xover"
        '
        'Tweeter_Series_Filter_Combobox
        '
        Me.Tweeter_Series_Filter_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tweeter_Series_Filter_Combobox.FormattingEnabled = True
        Me.Tweeter_Series_Filter_Combobox.Items.AddRange(New Object() {"None", "Series Resistor", "Series RL", "Parallel RC Contour", "Parallel RLC Notch", "Parallel RL Contour"})
        Me.Tweeter_Series_Filter_Combobox.Location = New System.Drawing.Point(274, 33)
        Me.Tweeter_Series_Filter_Combobox.MaxDropDownItems = 9
        Me.Tweeter_Series_Filter_Combobox.Name = "Tweeter_Series_Filter_Combobox"
        Me.Tweeter_Series_Filter_Combobox.Size = New System.Drawing.Size(124, 21)
        Me.Tweeter_Series_Filter_Combobox.TabIndex = 70
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(147, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 13)
        Me.Label31.TabIndex = 69
        Me.Label31.Text = "High Pass Filter Order"
        '
        'Tweeter_Filter_Order_Combobox
        '
        Me.Tweeter_Filter_Order_Combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tweeter_Filter_Order_Combobox.FormattingEnabled = True
        Me.Tweeter_Filter_Order_Combobox.Items.AddRange(New Object() {"None", "1st Order Electrical", "2nd Order Electrical", "3rd Order Electrical", "4th Order Electrical"})
        Me.Tweeter_Filter_Order_Combobox.Location = New System.Drawing.Point(143, 33)
        Me.Tweeter_Filter_Order_Combobox.MaxDropDownItems = 9
        Me.Tweeter_Filter_Order_Combobox.Name = "Tweeter_Filter_Order_Combobox"
        Me.Tweeter_Filter_Order_Combobox.Size = New System.Drawing.Size(120, 21)
        Me.Tweeter_Filter_Order_Combobox.TabIndex = 65
        '
        'HP_S1_L_DCR_TextBox
        '
        Me.HP_S1_L_DCR_TextBox.Location = New System.Drawing.Point(372, 189)
        Me.HP_S1_L_DCR_TextBox.Name = "HP_S1_L_DCR_TextBox"
        Me.HP_S1_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S1_L_DCR_TextBox.TabIndex = 103
        Me.HP_S1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S1_C_TextBox
        '
        Me.HP_S1_C_TextBox.Location = New System.Drawing.Point(339, 232)
        Me.HP_S1_C_TextBox.Name = "HP_S1_C_TextBox"
        Me.HP_S1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S1_C_TextBox.TabIndex = 102
        Me.HP_S1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S1_L_TextBox
        '
        Me.HP_S1_L_TextBox.Location = New System.Drawing.Point(322, 181)
        Me.HP_S1_L_TextBox.Name = "HP_S1_L_TextBox"
        Me.HP_S1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S1_L_TextBox.TabIndex = 101
        Me.HP_S1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_S1_R_TextBox
        '
        Me.HP_S1_R_TextBox.Location = New System.Drawing.Point(337, 129)
        Me.HP_S1_R_TextBox.Name = "HP_S1_R_TextBox"
        Me.HP_S1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_S1_R_TextBox.TabIndex = 100
        Me.HP_S1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_P2_L_DCR_TextBox
        '
        Me.HP_P2_L_DCR_TextBox.Location = New System.Drawing.Point(551, 221)
        Me.HP_P2_L_DCR_TextBox.Name = "HP_P2_L_DCR_TextBox"
        Me.HP_P2_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P2_L_DCR_TextBox.TabIndex = 99
        Me.HP_P2_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P2_R_TextBox
        '
        Me.HP_P2_R_TextBox.Location = New System.Drawing.Point(542, 327)
        Me.HP_P2_R_TextBox.Name = "HP_P2_R_TextBox"
        Me.HP_P2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P2_R_TextBox.TabIndex = 98
        Me.HP_P2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P2_L_TextBox
        '
        Me.HP_P2_L_TextBox.Location = New System.Drawing.Point(551, 185)
        Me.HP_P2_L_TextBox.Name = "HP_P2_L_TextBox"
        Me.HP_P2_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P2_L_TextBox.TabIndex = 97
        Me.HP_P2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P2_C_TextBox
        '
        Me.HP_P2_C_TextBox.Location = New System.Drawing.Point(532, 132)
        Me.HP_P2_C_TextBox.Name = "HP_P2_C_TextBox"
        Me.HP_P2_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P2_C_TextBox.TabIndex = 96
        Me.HP_P2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P1_L_DCR_TextBox
        '
        Me.HP_P1_L_DCR_TextBox.Location = New System.Drawing.Point(451, 211)
        Me.HP_P1_L_DCR_TextBox.Name = "HP_P1_L_DCR_TextBox"
        Me.HP_P1_L_DCR_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P1_L_DCR_TextBox.TabIndex = 95
        Me.HP_P1_L_DCR_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P1_R_TextBox
        '
        Me.HP_P1_R_TextBox.Location = New System.Drawing.Point(442, 327)
        Me.HP_P1_R_TextBox.Name = "HP_P1_R_TextBox"
        Me.HP_P1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P1_R_TextBox.TabIndex = 94
        Me.HP_P1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P1_L_TextBox
        '
        Me.HP_P1_L_TextBox.Location = New System.Drawing.Point(451, 185)
        Me.HP_P1_L_TextBox.Name = "HP_P1_L_TextBox"
        Me.HP_P1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P1_L_TextBox.TabIndex = 93
        Me.HP_P1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_P1_C_TextBox
        '
        Me.HP_P1_C_TextBox.Location = New System.Drawing.Point(432, 132)
        Me.HP_P1_C_TextBox.Name = "HP_P1_C_TextBox"
        Me.HP_P1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_P1_C_TextBox.TabIndex = 92
        Me.HP_P1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.HP_offset_textbox)
        Me.GroupBox3.Controls.Add(Me.Tweeter_polarity_minus_Button)
        Me.GroupBox3.Controls.Add(Me.Tweeter_polarity_plus_Button)
        Me.GroupBox3.Location = New System.Drawing.Point(708, 9)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(90, 65)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Polarity/Offset"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.AliceBlue
        Me.Label13.Location = New System.Drawing.Point(56, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "In"
        '
        'HP_offset_textbox
        '
        Me.HP_offset_textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HP_offset_textbox.Location = New System.Drawing.Point(11, 39)
        Me.HP_offset_textbox.Name = "HP_offset_textbox"
        Me.HP_offset_textbox.Size = New System.Drawing.Size(45, 20)
        Me.HP_offset_textbox.TabIndex = 86
        Me.HP_offset_textbox.Text = "0"
        Me.HP_offset_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.HP_offset_textbox, "This should be zero since other distances are measured relative to the tweeter ")
        '
        'Tweeter_polarity_minus_Button
        '
        Me.Tweeter_polarity_minus_Button.AutoSize = True
        Me.Tweeter_polarity_minus_Button.Location = New System.Drawing.Point(50, 18)
        Me.Tweeter_polarity_minus_Button.Name = "Tweeter_polarity_minus_Button"
        Me.Tweeter_polarity_minus_Button.Size = New System.Drawing.Size(28, 17)
        Me.Tweeter_polarity_minus_Button.TabIndex = 1
        Me.Tweeter_polarity_minus_Button.Text = "-"
        Me.Tweeter_polarity_minus_Button.UseVisualStyleBackColor = True
        '
        'Tweeter_polarity_plus_Button
        '
        Me.Tweeter_polarity_plus_Button.AutoSize = True
        Me.Tweeter_polarity_plus_Button.Checked = True
        Me.Tweeter_polarity_plus_Button.Location = New System.Drawing.Point(10, 18)
        Me.Tweeter_polarity_plus_Button.Name = "Tweeter_polarity_plus_Button"
        Me.Tweeter_polarity_plus_Button.Size = New System.Drawing.Size(31, 17)
        Me.Tweeter_polarity_plus_Button.TabIndex = 0
        Me.Tweeter_polarity_plus_Button.TabStop = True
        Me.Tweeter_polarity_plus_Button.Text = "+"
        Me.Tweeter_polarity_plus_Button.UseVisualStyleBackColor = True
        '
        'Driver_label3
        '
        Me.Driver_label3.AutoSize = True
        Me.Driver_label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label3.Location = New System.Drawing.Point(662, 221)
        Me.Driver_label3.Name = "Driver_label3"
        Me.Driver_label3.Size = New System.Drawing.Size(49, 16)
        Me.Driver_label3.TabIndex = 65
        Me.Driver_label3.Text = "Label9"
        '
        'HP_LR2_R_TextBox
        '
        Me.HP_LR2_R_TextBox.Location = New System.Drawing.Point(213, 308)
        Me.HP_LR2_R_TextBox.Name = "HP_LR2_R_TextBox"
        Me.HP_LR2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_LR2_R_TextBox.TabIndex = 16
        Me.HP_LR2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_LR2_L_TextBox
        '
        Me.HP_LR2_L_TextBox.Location = New System.Drawing.Point(210, 194)
        Me.HP_LR2_L_TextBox.Name = "HP_LR2_L_TextBox"
        Me.HP_LR2_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_LR2_L_TextBox.TabIndex = 15
        Me.HP_LR2_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_LR1_R_TextBox
        '
        Me.HP_LR1_R_TextBox.Location = New System.Drawing.Point(84, 308)
        Me.HP_LR1_R_TextBox.Name = "HP_LR1_R_TextBox"
        Me.HP_LR1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_LR1_R_TextBox.TabIndex = 14
        Me.HP_LR1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_LR1_L_TextBox
        '
        Me.HP_LR1_L_TextBox.Location = New System.Drawing.Point(79, 194)
        Me.HP_LR1_L_TextBox.Name = "HP_LR1_L_TextBox"
        Me.HP_LR1_L_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_LR1_L_TextBox.TabIndex = 13
        Me.HP_LR1_L_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HP_RC2_R_TextBox
        '
        Me.HP_RC2_R_TextBox.Location = New System.Drawing.Point(209, 130)
        Me.HP_RC2_R_TextBox.Name = "HP_RC2_R_TextBox"
        Me.HP_RC2_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_RC2_R_TextBox.TabIndex = 12
        Me.HP_RC2_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_RC1_R_TextBox
        '
        Me.HP_RC1_R_TextBox.Location = New System.Drawing.Point(78, 130)
        Me.HP_RC1_R_TextBox.Name = "HP_RC1_R_TextBox"
        Me.HP_RC1_R_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_RC1_R_TextBox.TabIndex = 11
        Me.HP_RC1_R_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HP_RC1_C_TextBox
        '
        Me.HP_RC1_C_TextBox.Location = New System.Drawing.Point(24, 139)
        Me.HP_RC1_C_TextBox.Name = "HP_RC1_C_TextBox"
        Me.HP_RC1_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_RC1_C_TextBox.TabIndex = 10
        Me.HP_RC1_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.HP_RC1_C_TextBox, "Select from common values using the mouse wheel.  Specify the part by right click" & _
                "ing")
        '
        'HP_RC2_C_TextBox
        '
        Me.HP_RC2_C_TextBox.Location = New System.Drawing.Point(156, 139)
        Me.HP_RC2_C_TextBox.Name = "HP_RC2_C_TextBox"
        Me.HP_RC2_C_TextBox.Size = New System.Drawing.Size(36, 20)
        Me.HP_RC2_C_TextBox.TabIndex = 9
        Me.HP_RC2_C_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tweeter_schematic
        '
        Me.Tweeter_schematic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tweeter_schematic.Location = New System.Drawing.Point(0, 81)
        Me.Tweeter_schematic.Name = "Tweeter_schematic"
        Me.Tweeter_schematic.Size = New System.Drawing.Size(802, 217)
        Me.Tweeter_schematic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Tweeter_schematic.TabIndex = 1
        Me.Tweeter_schematic.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.PrintToolStripMenuItem, Me.Targets_menu_item, Me.ToolStripMenuItem2, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(813, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveSPLAsFRDToolStripMenuItem, Me.LoadCSPFileToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'SaveSPLAsFRDToolStripMenuItem
        '
        Me.SaveSPLAsFRDToolStripMenuItem.Name = "SaveSPLAsFRDToolStripMenuItem"
        Me.SaveSPLAsFRDToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SaveSPLAsFRDToolStripMenuItem.Text = "Save SPL as FRD"
        '
        'LoadCSPFileToolStripMenuItem
        '
        Me.LoadCSPFileToolStripMenuItem.Name = "LoadCSPFileToolStripMenuItem"
        Me.LoadCSPFileToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.LoadCSPFileToolStripMenuItem.Text = "Load CSP file"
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
        Me.SaveChartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AmplitudeToolStripMenuItem, Me.PhaseToolStripMenuItem, Me.ImpedanceToolStripMenuItem, Me.ImpedancePhaseToolStripMenuItem})
        Me.SaveChartToolStripMenuItem.Name = "SaveChartToolStripMenuItem"
        Me.SaveChartToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveChartToolStripMenuItem.Text = "Save Chart Image"
        '
        'AmplitudeToolStripMenuItem
        '
        Me.AmplitudeToolStripMenuItem.Name = "AmplitudeToolStripMenuItem"
        Me.AmplitudeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AmplitudeToolStripMenuItem.Text = "Output SPL"
        '
        'PhaseToolStripMenuItem
        '
        Me.PhaseToolStripMenuItem.Name = "PhaseToolStripMenuItem"
        Me.PhaseToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.PhaseToolStripMenuItem.Text = "Output Phase"
        '
        'ImpedanceToolStripMenuItem
        '
        Me.ImpedanceToolStripMenuItem.Name = "ImpedanceToolStripMenuItem"
        Me.ImpedanceToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ImpedanceToolStripMenuItem.Text = "Impedance"
        '
        'ImpedancePhaseToolStripMenuItem
        '
        Me.ImpedancePhaseToolStripMenuItem.Name = "ImpedancePhaseToolStripMenuItem"
        Me.ImpedancePhaseToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ImpedancePhaseToolStripMenuItem.Text = "Impedance Phase"
        '
        'Targets_menu_item
        '
        Me.Targets_menu_item.Name = "Targets_menu_item"
        Me.Targets_menu_item.Size = New System.Drawing.Size(139, 20)
        Me.Targets_menu_item.Text = "Targets/Initialize Filters"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.CapacitorESRNPEToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(61, 20)
        Me.ToolStripMenuItem2.Text = "Options"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "Smoothing"
        '
        'CapacitorESRNPEToolStripMenuItem
        '
        Me.CapacitorESRNPEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NPE_Enable_checkbox, Me.DF_percent_textbox})
        Me.CapacitorESRNPEToolStripMenuItem.Name = "CapacitorESRNPEToolStripMenuItem"
        Me.CapacitorESRNPEToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CapacitorESRNPEToolStripMenuItem.Text = "Capacitor ESR (NPE)"
        '
        'NPE_Enable_checkbox
        '
        Me.NPE_Enable_checkbox.CheckOnClick = True
        Me.NPE_Enable_checkbox.Name = "NPE_Enable_checkbox"
        Me.NPE_Enable_checkbox.Size = New System.Drawing.Size(257, 22)
        Me.NPE_Enable_checkbox.Text = "Check to Enable.  Enter DF% below"
        '
        'DF_percent_textbox
        '
        Me.DF_percent_textbox.Name = "DF_percent_textbox"
        Me.DF_percent_textbox.Size = New System.Drawing.Size(100, 23)
        Me.DF_percent_textbox.Text = "10"
        Me.DF_percent_textbox.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManualToolStripMenuItem, Me.EquationsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManualToolStripMenuItem
        '
        Me.UserManualToolStripMenuItem.Name = "UserManualToolStripMenuItem"
        Me.UserManualToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.UserManualToolStripMenuItem.Text = "User Manual:  Crossover Module"
        '
        'EquationsToolStripMenuItem
        '
        Me.EquationsToolStripMenuItem.Name = "EquationsToolStripMenuItem"
        Me.EquationsToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.EquationsToolStripMenuItem.Text = "Equations"
        '
        'Crossover_Chart
        '
        Me.Crossover_Chart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.IsLogarithmic = True
        ChartArea1.AxisX.Maximum = 20000.0R
        ChartArea1.AxisX.Minimum = 10.0R
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisX.MinorGrid.Interval = 1.0R
        ChartArea1.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.Minimum = 0.0R
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.Name = "ChartArea1"
        Me.Crossover_Chart.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Crossover_Chart.Legends.Add(Legend1)
        Me.Crossover_Chart.Location = New System.Drawing.Point(0, 0)
        Me.Crossover_Chart.Name = "Crossover_Chart"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "Woofer"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Legend = "Legend1"
        Series2.Name = "Midrange1"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Legend = "Legend1"
        Series3.Name = "Tweeter"
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series4.LabelBorderWidth = 2
        Series4.Legend = "Legend1"
        Series4.Name = "Sum"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Legend = "Legend1"
        Series5.Name = "LP Target"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series6.Legend = "Legend1"
        Series6.Name = "Mid_HP Target"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series7.Legend = "Legend1"
        Series7.Name = "Mid_LP Target"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series8.Legend = "Legend1"
        Series8.Name = "HP Target"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series9.Legend = "Legend1"
        Series9.Name = "Crossover + EQ"
        Me.Crossover_Chart.Series.Add(Series1)
        Me.Crossover_Chart.Series.Add(Series2)
        Me.Crossover_Chart.Series.Add(Series3)
        Me.Crossover_Chart.Series.Add(Series4)
        Me.Crossover_Chart.Series.Add(Series5)
        Me.Crossover_Chart.Series.Add(Series6)
        Me.Crossover_Chart.Series.Add(Series7)
        Me.Crossover_Chart.Series.Add(Series8)
        Me.Crossover_Chart.Series.Add(Series9)
        Me.Crossover_Chart.Size = New System.Drawing.Size(802, 272)
        Me.Crossover_Chart.TabIndex = 3
        Me.Crossover_Chart.Text = "Chart1"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 20
        '
        'Crossover_ScaleButton0
        '
        Me.Crossover_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Crossover_ScaleButton0.AutoSize = True
        Me.Crossover_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Crossover_ScaleButton0.Checked = True
        Me.Crossover_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Crossover_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Crossover_ScaleButton0.Location = New System.Drawing.Point(12, 170)
        Me.Crossover_ScaleButton0.Name = "Crossover_ScaleButton0"
        Me.Crossover_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Crossover_ScaleButton0.TabIndex = 34
        Me.Crossover_ScaleButton0.TabStop = True
        Me.ToolTip1.SetToolTip(Me.Crossover_ScaleButton0, "3dB")
        Me.Crossover_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Crossover_ScaleButton1
        '
        Me.Crossover_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Crossover_ScaleButton1.AutoSize = True
        Me.Crossover_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Crossover_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Crossover_ScaleButton1.Location = New System.Drawing.Point(12, 108)
        Me.Crossover_ScaleButton1.Name = "Crossover_ScaleButton1"
        Me.Crossover_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Crossover_ScaleButton1.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.Crossover_ScaleButton1, "2db")
        Me.Crossover_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Crossover_ScaleButton2
        '
        Me.Crossover_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Crossover_ScaleButton2.AutoSize = True
        Me.Crossover_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Crossover_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Crossover_ScaleButton2.Location = New System.Drawing.Point(12, 47)
        Me.Crossover_ScaleButton2.Name = "Crossover_ScaleButton2"
        Me.Crossover_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Crossover_ScaleButton2.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.Crossover_ScaleButton2, "1db")
        Me.Crossover_ScaleButton2.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PCD_Chart_tabcontrol
        '
        Me.PCD_Chart_tabcontrol.Controls.Add(Me.Output_SPL_tab)
        Me.PCD_Chart_tabcontrol.Controls.Add(Me.Output_Phase_tab)
        Me.PCD_Chart_tabcontrol.Controls.Add(Me.Load_Impedance_tab)
        Me.PCD_Chart_tabcontrol.Controls.Add(Me.Impedance_Phase_tab)
        Me.PCD_Chart_tabcontrol.Location = New System.Drawing.Point(3, 351)
        Me.PCD_Chart_tabcontrol.Name = "PCD_Chart_tabcontrol"
        Me.PCD_Chart_tabcontrol.SelectedIndex = 0
        Me.PCD_Chart_tabcontrol.Size = New System.Drawing.Size(810, 298)
        Me.PCD_Chart_tabcontrol.TabIndex = 35
        '
        'Output_SPL_tab
        '
        Me.Output_SPL_tab.Controls.Add(Me.Crossover_ScaleButton0)
        Me.Output_SPL_tab.Controls.Add(Me.Crossover_ScaleButton2)
        Me.Output_SPL_tab.Controls.Add(Me.Crossover_ScaleButton1)
        Me.Output_SPL_tab.Controls.Add(Me.Crossover_Chart)
        Me.Output_SPL_tab.Location = New System.Drawing.Point(4, 22)
        Me.Output_SPL_tab.Name = "Output_SPL_tab"
        Me.Output_SPL_tab.Size = New System.Drawing.Size(802, 272)
        Me.Output_SPL_tab.TabIndex = 0
        Me.Output_SPL_tab.Text = "Output SPL"
        Me.Output_SPL_tab.UseVisualStyleBackColor = True
        '
        'Output_Phase_tab
        '
        Me.Output_Phase_tab.Controls.Add(Me.Phase_Tracking_Checkbox)
        Me.Output_Phase_tab.Controls.Add(Me.Crossover_Phase_Chart)
        Me.Output_Phase_tab.Location = New System.Drawing.Point(4, 22)
        Me.Output_Phase_tab.Name = "Output_Phase_tab"
        Me.Output_Phase_tab.Size = New System.Drawing.Size(802, 272)
        Me.Output_Phase_tab.TabIndex = 1
        Me.Output_Phase_tab.Text = "Output Phase"
        Me.Output_Phase_tab.UseVisualStyleBackColor = True
        '
        'Phase_Tracking_Checkbox
        '
        Me.Phase_Tracking_Checkbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Phase_Tracking_Checkbox.Location = New System.Drawing.Point(689, 229)
        Me.Phase_Tracking_Checkbox.Margin = New System.Windows.Forms.Padding(0)
        Me.Phase_Tracking_Checkbox.Name = "Phase_Tracking_Checkbox"
        Me.Phase_Tracking_Checkbox.Size = New System.Drawing.Size(99, 32)
        Me.Phase_Tracking_Checkbox.TabIndex = 5
        Me.Phase_Tracking_Checkbox.Text = "Show Phase Tracking"
        Me.Phase_Tracking_Checkbox.UseVisualStyleBackColor = True
        '
        'Crossover_Phase_Chart
        '
        ChartArea2.AxisX.IsLogarithmic = True
        ChartArea2.AxisX.Maximum = 20000.0R
        ChartArea2.AxisX.Minimum = 10.0R
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisX.MinorGrid.Interval = 1.0R
        ChartArea2.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisY.MinorGrid.Enabled = True
        ChartArea2.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.Name = "ChartArea1"
        Me.Crossover_Phase_Chart.ChartAreas.Add(ChartArea2)
        Me.Crossover_Phase_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Name = "Legend1"
        Me.Crossover_Phase_Chart.Legends.Add(Legend2)
        Me.Crossover_Phase_Chart.Location = New System.Drawing.Point(0, 0)
        Me.Crossover_Phase_Chart.Name = "Crossover_Phase_Chart"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series10.Legend = "Legend1"
        Series10.Name = "Woofer"
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series11.Legend = "Legend1"
        Series11.Name = "Midrange1"
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series12.Legend = "Legend1"
        Series12.Name = "Tweeter"
        Series13.BorderWidth = 2
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series13.LabelBorderWidth = 2
        Series13.Legend = "Legend1"
        Series13.Name = "Sum"
        Series14.BorderWidth = 3
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series14.Legend = "Legend1"
        Series14.Name = "Woofer-Mid"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series15.Legend = "Legend1"
        Series15.Name = "Mid-Tweeter"
        Me.Crossover_Phase_Chart.Series.Add(Series10)
        Me.Crossover_Phase_Chart.Series.Add(Series11)
        Me.Crossover_Phase_Chart.Series.Add(Series12)
        Me.Crossover_Phase_Chart.Series.Add(Series13)
        Me.Crossover_Phase_Chart.Series.Add(Series14)
        Me.Crossover_Phase_Chart.Series.Add(Series15)
        Me.Crossover_Phase_Chart.Size = New System.Drawing.Size(802, 272)
        Me.Crossover_Phase_Chart.TabIndex = 4
        Me.Crossover_Phase_Chart.Text = "Chart1"
        '
        'Load_Impedance_tab
        '
        Me.Load_Impedance_tab.Controls.Add(Me.Impedance_ScaleButton0)
        Me.Load_Impedance_tab.Controls.Add(Me.Impedance_ScaleButton2)
        Me.Load_Impedance_tab.Controls.Add(Me.Impedance_ScaleButton1)
        Me.Load_Impedance_tab.Controls.Add(Me.Impedance_chart)
        Me.Load_Impedance_tab.Location = New System.Drawing.Point(4, 22)
        Me.Load_Impedance_tab.Name = "Load_Impedance_tab"
        Me.Load_Impedance_tab.Size = New System.Drawing.Size(802, 272)
        Me.Load_Impedance_tab.TabIndex = 2
        Me.Load_Impedance_tab.Text = "Impedance"
        Me.Load_Impedance_tab.UseVisualStyleBackColor = True
        '
        'Impedance_ScaleButton0
        '
        Me.Impedance_ScaleButton0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Impedance_ScaleButton0.AutoSize = True
        Me.Impedance_ScaleButton0.BackColor = System.Drawing.Color.Maroon
        Me.Impedance_ScaleButton0.FlatAppearance.BorderSize = 0
        Me.Impedance_ScaleButton0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Impedance_ScaleButton0.Location = New System.Drawing.Point(12, 170)
        Me.Impedance_ScaleButton0.Name = "Impedance_ScaleButton0"
        Me.Impedance_ScaleButton0.Size = New System.Drawing.Size(6, 6)
        Me.Impedance_ScaleButton0.TabIndex = 37
        Me.Impedance_ScaleButton0.UseVisualStyleBackColor = False
        '
        'Impedance_ScaleButton2
        '
        Me.Impedance_ScaleButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Impedance_ScaleButton2.AutoSize = True
        Me.Impedance_ScaleButton2.BackColor = System.Drawing.Color.Maroon
        Me.Impedance_ScaleButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Impedance_ScaleButton2.Location = New System.Drawing.Point(12, 47)
        Me.Impedance_ScaleButton2.Name = "Impedance_ScaleButton2"
        Me.Impedance_ScaleButton2.Size = New System.Drawing.Size(6, 6)
        Me.Impedance_ScaleButton2.TabIndex = 35
        Me.Impedance_ScaleButton2.UseVisualStyleBackColor = False
        '
        'Impedance_ScaleButton1
        '
        Me.Impedance_ScaleButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Impedance_ScaleButton1.AutoSize = True
        Me.Impedance_ScaleButton1.BackColor = System.Drawing.Color.Maroon
        Me.Impedance_ScaleButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Impedance_ScaleButton1.Location = New System.Drawing.Point(12, 108)
        Me.Impedance_ScaleButton1.Name = "Impedance_ScaleButton1"
        Me.Impedance_ScaleButton1.Size = New System.Drawing.Size(6, 6)
        Me.Impedance_ScaleButton1.TabIndex = 36
        Me.Impedance_ScaleButton1.UseVisualStyleBackColor = False
        '
        'Impedance_chart
        '
        ChartArea3.AxisX.IsLogarithmic = True
        ChartArea3.AxisX.Maximum = 20000.0R
        ChartArea3.AxisX.Minimum = 10.0R
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisX.MinorGrid.Interval = 1.0R
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea3.AxisY.MinorGrid.Enabled = True
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.Name = "ChartArea1"
        Me.Impedance_chart.ChartAreas.Add(ChartArea3)
        Me.Impedance_chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Name = "Legend1"
        Me.Impedance_chart.Legends.Add(Legend3)
        Me.Impedance_chart.Location = New System.Drawing.Point(0, 0)
        Me.Impedance_chart.Name = "Impedance_chart"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series16.Legend = "Legend1"
        Series16.Name = "Woofer"
        Series17.ChartArea = "ChartArea1"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series17.Legend = "Legend1"
        Series17.Name = "Midrange1"
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series18.Legend = "Legend1"
        Series18.Name = "Tweeter"
        Series19.BorderWidth = 2
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series19.LabelBorderWidth = 2
        Series19.Legend = "Legend1"
        Series19.Name = "Sum"
        Me.Impedance_chart.Series.Add(Series16)
        Me.Impedance_chart.Series.Add(Series17)
        Me.Impedance_chart.Series.Add(Series18)
        Me.Impedance_chart.Series.Add(Series19)
        Me.Impedance_chart.Size = New System.Drawing.Size(802, 272)
        Me.Impedance_chart.TabIndex = 4
        Me.Impedance_chart.Text = "Chart1"
        '
        'Impedance_Phase_tab
        '
        Me.Impedance_Phase_tab.Controls.Add(Me.Impedance_Phase_Chart)
        Me.Impedance_Phase_tab.Location = New System.Drawing.Point(4, 22)
        Me.Impedance_Phase_tab.Name = "Impedance_Phase_tab"
        Me.Impedance_Phase_tab.Size = New System.Drawing.Size(802, 272)
        Me.Impedance_Phase_tab.TabIndex = 3
        Me.Impedance_Phase_tab.Text = "Impedance Phase"
        Me.Impedance_Phase_tab.UseVisualStyleBackColor = True
        '
        'Impedance_Phase_Chart
        '
        ChartArea4.AxisX.IsLogarithmic = True
        ChartArea4.AxisX.Maximum = 20000.0R
        ChartArea4.AxisX.Minimum = 10.0R
        ChartArea4.AxisX.MinorGrid.Enabled = True
        ChartArea4.AxisX.MinorGrid.Interval = 1.0R
        ChartArea4.AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea4.AxisY.MinorGrid.Enabled = True
        ChartArea4.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea4.Name = "ChartArea1"
        Me.Impedance_Phase_Chart.ChartAreas.Add(ChartArea4)
        Me.Impedance_Phase_Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Alignment = System.Drawing.StringAlignment.Center
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend4.Name = "Legend1"
        Me.Impedance_Phase_Chart.Legends.Add(Legend4)
        Me.Impedance_Phase_Chart.Location = New System.Drawing.Point(0, 0)
        Me.Impedance_Phase_Chart.Name = "Impedance_Phase_Chart"
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series20.Legend = "Legend1"
        Series20.Name = "Woofer"
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series21.Legend = "Legend1"
        Series21.Name = "Midrange1"
        Series22.ChartArea = "ChartArea1"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series22.Legend = "Legend1"
        Series22.Name = "Tweeter"
        Series23.BorderWidth = 2
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series23.LabelBorderWidth = 2
        Series23.Legend = "Legend1"
        Series23.Name = "Sum"
        Me.Impedance_Phase_Chart.Series.Add(Series20)
        Me.Impedance_Phase_Chart.Series.Add(Series21)
        Me.Impedance_Phase_Chart.Series.Add(Series22)
        Me.Impedance_Phase_Chart.Series.Add(Series23)
        Me.Impedance_Phase_Chart.Size = New System.Drawing.Size(802, 272)
        Me.Impedance_Phase_Chart.TabIndex = 4
        Me.Impedance_Phase_Chart.Text = "Chart1"
        '
        'PrintDocument1
        '
        '
        'PCD_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(813, 649)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PCD_Chart_tabcontrol)
        Me.Controls.Add(Me.Crossover_Tab_Control)
        Me.Name = "PCD_form"
        Me.Text = "Passive Crossover"
        Me.Crossover_Tab_Control.ResumeLayout(False)
        Me.Woofer.ResumeLayout(False)
        Me.Woofer.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.Woofer_schematic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Midrange.ResumeLayout(False)
        Me.Midrange.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.Mid1_schematic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tweeter.ResumeLayout(False)
        Me.Tweeter.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Tweeter_schematic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Crossover_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PCD_Chart_tabcontrol.ResumeLayout(False)
        Me.Output_SPL_tab.ResumeLayout(False)
        Me.Output_SPL_tab.PerformLayout()
        Me.Output_Phase_tab.ResumeLayout(False)
        CType(Me.Crossover_Phase_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Load_Impedance_tab.ResumeLayout(False)
        Me.Load_Impedance_tab.PerformLayout()
        CType(Me.Impedance_chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Impedance_Phase_tab.ResumeLayout(False)
        CType(Me.Impedance_Phase_Chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
