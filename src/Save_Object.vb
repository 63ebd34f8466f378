''' <summary>
''' Holds three parallel comparison sets, numbered 1 to 3. Each set has a description, a chart
''' label, six Single figures and three curve arrays. The constructor gives every curve array 500
''' elements, so code can index 0 to 499 without a null check. The strings start as Nothing and the
''' Single figures start at zero until they are assigned.
''' </summary>
Public Class Save_Object
    Inherits Object

    ' Contains data for saving files
    ' Use new setup for loading and saving parameters.

    ' 3 objects are saved for compare
    ' Constructors
    Public Sub New()
        ' Single(499) sets the upper bound, not the length, so each array holds 500 points.
        Me.SPL_Compare_1 = New Single(499) {}
        Me.SPL_Compare_2 = New Single(499) {}
        Me.SPL_Compare_3 = New Single(499) {}

        Me.Excursion_Compare_1 = New Single(499) {}
        Me.Excursion_Compare_2 = New Single(499) {}
        Me.Excursion_Compare_3 = New Single(499) {}

        Me.Power_Compare_1 = New Single(499) {}
        Me.Power_Compare_2 = New Single(499) {}
        Me.Power_Compare_3 = New Single(499) {}
    End Sub

    ' Save parameters
    ' Object 1
    Public Description_1 As String
    Public Chart_Label_1 As String
    Public Rumble_FC_1 As Single
    Public MFBP_FC_1 As Single
    Public Max_SPL_1 As Single
    Public Excursion_1 As Single
    Public F3_1 As Single
    Public F10_1 As Single

    Public SPL_Compare_1() As Single
    Public Excursion_Compare_1() As Single
    Public Power_Compare_1() As Single

    ' Object 2
    Public Description_2 As String
    Public Chart_Label_2 As String
    Public Rumble_FC_2 As Single
    Public MFBP_FC_2 As Single
    Public Max_SPL_2 As Single
    Public F3_2 As Single
    Public F10_2 As Single
    Public Excursion_2 As Single

    Public SPL_Compare_2() As Single
    Public Excursion_Compare_2() As Single
    Public Power_Compare_2() As Single

    ' Object 3
    Public Description_3 As String
    Public Chart_Label_3 As String
    ''' <summary>
    ''' Because of the trailing As Single, all six names on this line are typed Single, matching
    ''' sets 1 and 2.
    ''' </summary>
    Public Rumble_FC_3, MFBP_FC_3, Max_SPL_3, F3_3, F10_3, Excursion_3 As Single


    Public SPL_Compare_3() As Single
    Public Excursion_Compare_3() As Single
    Public Power_Compare_3() As Single

End Class
