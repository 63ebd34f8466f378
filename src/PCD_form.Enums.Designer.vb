Partial Class PCD_form
    Inherits System.Windows.Forms.Form

    Enum Component_enum As Integer
        LP_LR1_L = 0
        LP_LR1_R = 1
        LP_RC1_C = 2
        LP_RC1_R = 3
        LP_LR2_L = 4
        LP_LR2_R = 5
        LP_RC2_C = 6
        LP_RC2_R = 7
        LP_S1_R = 8
        LP_S1_L = 9
        LP_S1_L_DCR = 10
        LP_S1_C = 11
        LP_S1_C_ESR = 12
        LP_S0_R = 13
        LP_S0_L = 14
        LP_S0_C = 15
        LP_S0_L_DCR = 16
        LP_S0_C_ESR = 17
        LP_P1_C = 18
        LP_P1_L = 19
        LP_P1_L_DCR = 20
        LP_P1_R = 21
        LP_P2_C = 22
        LP_P2_L = 23
        LP_P2_L_DCR = 24
        LP_P2_R = 25

        HP_LR1_L = 26
        HP_LR1_R = 27
        HP_RC1_C = 28
        HP_RC1_R = 29
        HP_LR2_L = 30
        HP_LR2_R = 31
        HP_RC2_C = 32
        HP_RC2_R = 33
        HP_S1_R = 34
        HP_S1_L = 35
        HP_S1_L_DCR = 36
        HP_S1_C = 37
        HP_S1_C_ESR = 38
        HP_S0_R = 39
        HP_S0_L = 40
        HP_S0_C = 42
        HP_S0_L_DCR = 43
        HP_S0_C_ESR = 44
        HP_P1_C = 45
        HP_P1_L = 46
        HP_P1_L_DCR = 47
        HP_P1_R = 48
        HP_P2_C = 49
        HP_P2_L = 50
        HP_P2_L_DCR = 51
        HP_P2_R = 52

        BP1_LR1_L = 52
        BP1_LR1_R = 54
        BP1_RC1_C = 55
        BP1_RC1_R = 56
        BP1_LR2_L = 57
        BP1_LR2_R = 58
        BP1_RC2_C = 59
        BP1_RC2_R = 60
        BP1_LR3_L = 61
        BP1_LR3_R = 62
        BP1_RC3_C = 63
        BP1_RC3_R = 64
        BP1_LR4_L = 65
        BP1_LR4_R = 66
        BP1_RC4_C = 67
        BP1_RC4_R = 68
        BP1_S1_R = 69
        BP1_S1_L = 70
        BP1_S1_L_DCR = 71
        BP1_S1_C = 72
        BP1_S1_C_ESR = 73
        BP1_S0_R = 74
        BP1_S0_L = 75
        BP1_S0_L_DCR = 76
        BP1_S0_C = 77
        BP1_S0_C_ESR = 78
        BP1_P1_C = 79
        BP1_P1_L = 80
        BP1_P1_L_DCR = 81
        BP1_P1_R = 82
        BP1_P2_C = 83
        BP1_P2_L = 84
        BP1_P2_L_DCR = 85
        BP1_P2_R = 86

    End Enum

    Enum Target_enum As Integer
        LP
        Mid1_HP
        Mid1_LP
        HP
    End Enum
End Class
