Partial Class PCD_form
    Inherits System.Windows.Forms.Form

    Friend WithEvents Crossover_Tab_Control As System.Windows.Forms.TabControl
    Friend WithEvents Woofer As System.Windows.Forms.TabPage
    Friend WithEvents Midrange As System.Windows.Forms.TabPage
    Friend WithEvents Mid1_schematic As System.Windows.Forms.PictureBox
    Friend WithEvents Tweeter As System.Windows.Forms.TabPage
    Friend WithEvents Tweeter_schematic As System.Windows.Forms.PictureBox
    Friend WithEvents BP1_RC4_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC4_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC3_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC3_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR4_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR3_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR3_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR4_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR2_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR2_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR1_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LR1_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC2_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC1_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC1_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_RC2_C_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_LR2_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_LR2_L_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_LR1_R_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents HP_LR1_L_TextBox As System.Windows.Forms.TextBox
End Class
