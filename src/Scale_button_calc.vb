' Works out plot axis limits from a peak value. Find_min_max_SPL returns three max/min pairs with
' each max snapped up to a step of 5 or 10, while Find_min_max_Imp snaps only the first pair and
' fixes the others. All results go back through ByRef arguments.
Option Strict Off
Option Explicit On 
Imports System
Imports System.Math
Imports System.Console
Module Scale_button_calc

    Public Sub Find_min_max_SPL(ByVal max_value, ByRef max1db, ByRef min1db, ByRef max2db, ByRef min2db, ByRef max3db, ByRef min3db)


        Dim c = 0
        Dim c2 = 0

        ' Adding 0.9999 before rounding lifts any fractional value to the next integer, for
        ' example 87.3 becomes 88.
        max1db = System.Math.Round(max_value + 0.9999)

        ' Only one offset from 0 to 4 reaches a multiple of 5, so c ends as that step; 88 gives c
        ' = 2, a max of 90 and a min of 65.
        For i = 0 To 4
            If (((max1db + i) / 5) = (System.Math.Round((max1db + i) / 5))) Then

                c = i

            End If
        Next
        max1db = max1db + c
        min1db = max1db - 25

        '#################################################
        max2db = System.Math.Round(max_value + 0.9999)

        For i = 0 To 9
            If (((max2db + i) / 10) = (System.Math.Round((max2db + i) / 10))) Then

                c2 = i

            End If
        Next
        max2db = max2db + c2
        min2db = max2db - 50
        '###################################################
        max3db = System.Math.Round(max_value + 0.9999)

        ' c2 still holds the previous loop's result, but exactly one i from 0 to 9 matches, so it
        ' is always overwritten.
        For i = 0 To 9
            If (((max3db + i) / 10) = (System.Math.Round((max3db + i) / 10))) Then

                c2 = i

            End If
        Next
        ' Ends 5 above the ten-step max, so 88 gives 95.
        max3db = max3db + c2 + 5
        min3db = max2db - 70

    End Sub



    Public Sub Find_min_max_Imp(ByVal max_value, ByRef max1db, ByRef min1db, ByRef max2db, ByRef min2db, ByRef max3db, ByRef min3db)


        Dim c = 0
        Dim c2 = 0

        ' Snaps the first max up to a multiple of 5 as in Find_min_max_SPL, but its minimum is
        ' fixed at 0.
        max1db = System.Math.Round(max_value + 0.9999)

        For i = 0 To 4
            If (((max1db + i) / 5) = (System.Math.Round((max1db + i) / 5))) Then

                c = i

            End If
        Next
        max1db = max1db + c
        min1db = 0

        '#################################################
        max2db = 25

        min2db = 0
        '###################################################
        max3db = 10

        min3db = 0

    End Sub

End Module
