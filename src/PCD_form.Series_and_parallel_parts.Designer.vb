Partial Class PCD_form
    Inherits System.Windows.Forms.Form

    Friend WithEvents BP1_S1_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_S1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P2_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P2_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P2_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P2_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P1_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_P1_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_S1_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_S1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_S1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents LP_S1_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S1_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S1_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_S1_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P2_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P2_R_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P2_L_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P2_C_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P1_L_DCR_TextBox As System.Windows.Forms.TextBox
    Public WithEvents HP_P1_R_TextBox As System.Windows.Forms.TextBox
End Class
