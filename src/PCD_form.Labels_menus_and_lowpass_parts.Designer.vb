Partial Class PCD_form
    Inherits System.Windows.Forms.Form

#Region "DRIVER TEXTBOXES"
    Friend WithEvents HP_RC2_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_RC1_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_RC1_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_RC2_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Driver_label1 As System.Windows.Forms.Label
    Friend WithEvents Driver_label2 As System.Windows.Forms.Label
    Friend WithEvents Driver_label3 As System.Windows.Forms.Label
#End Region
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Targets_menu_item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Crossover_Chart As System.Windows.Forms.DataVisualization.Charting.Chart
    Public WithEvents LP_RC2_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_RC2_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_RC1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_RC1_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_LR2_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_LR1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_LR1_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_LR2_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Mid1_polarity_minus_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Mid1_polarity_plus_Button As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Tweeter_polarity_minus_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Tweeter_polarity_plus_Button As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents BP1_offset_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Crossover_ScaleButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents Crossover_ScaleButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Crossover_ScaleButton2 As System.Windows.Forms.RadioButton
    Public WithEvents HP_offset_textbox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_S1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_S1_C_TextBox As System.Windows.Forms.TextBox
End Class
