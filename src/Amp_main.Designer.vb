Partial Class Amp_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents HP_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LP_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Rumble_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LT_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EQ_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Re_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Eff_Power_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Amp_name_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Rated8_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Rated4_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents R1_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents R2_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents C1_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents C2_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GainText1 As System.Windows.Forms.TextBox
    Friend WithEvents GainText2 As System.Windows.Forms.TextBox
    Friend WithEvents GainText3 As System.Windows.Forms.TextBox
    Friend WithEvents GainText4 As System.Windows.Forms.TextBox
    Friend WithEvents GainText5 As System.Windows.Forms.TextBox
    Friend WithEvents FreqText1 As System.Windows.Forms.TextBox
    Friend WithEvents FreqText2 As System.Windows.Forms.TextBox
    Friend WithEvents FreqText3 As System.Windows.Forms.TextBox
    Friend WithEvents FreqText4 As System.Windows.Forms.TextBox
    Friend WithEvents FreqText5 As System.Windows.Forms.TextBox
    Friend WithEvents QText5 As System.Windows.Forms.TextBox
    Friend WithEvents QText4 As System.Windows.Forms.TextBox
    Friend WithEvents QText3 As System.Windows.Forms.TextBox
    Friend WithEvents QText2 As System.Windows.Forms.TextBox
    Friend WithEvents QText1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
