Partial Class PCD_form
    Inherits System.Windows.Forms.Form

    Public WithEvents HP_P1_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P1_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P2_L_DCR_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P2_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P2_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P2_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P1_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P1_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_P1_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrintPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveChartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmplitudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PCD_Chart_tabcontrol As System.Windows.Forms.TabControl
    Friend WithEvents Output_Phase_tab As System.Windows.Forms.TabPage
    Friend WithEvents Output_SPL_tab As System.Windows.Forms.TabPage
    Friend WithEvents Load_Impedance_tab As System.Windows.Forms.TabPage
    Friend WithEvents Crossover_Phase_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Impedance_chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Impedance_Phase_tab As System.Windows.Forms.TabPage
    Friend WithEvents Impedance_Phase_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ImpedanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpedancePhaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSPLAsFRDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents LP_offset_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Impedance_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Impedance_ScaleButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Impedance_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents UserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Woofer_schematic As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Woofer_Parallel_Filter2_Combobox As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label

End Class
