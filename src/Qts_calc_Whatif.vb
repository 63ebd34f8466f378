''' <summary>
''' Lets the user try other Qes and Qms values and see the resulting Qts. Load fills the three boxes
''' from Derived, and editing Qes or Qms recomputes Qts and writes the new values back to Derived.
''' </summary>
Public Class Qts_calc_Whatif


    ''' <summary>
    ''' Writing the boxes here also raises the TextChanged handlers, but they do nothing because
    ''' neither box has focus while the form loads.
    ''' </summary>
    Private Sub Qts_Calc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Qts.Text = Str(Math.Round(Derived.Qts, 3))
        Qes.Text = Str(Math.Round(Derived.Qes, 3))
        Qms.Text = Str(Math.Round(Derived.Qms, 3))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub Qes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qes.TextChanged
        ' if both Qes and Qms defined then Qts can be calculated.
        If Val(Qes.Text) > 0 And Val(Qms.Text) > 0 And Qes.Focused Then
            Dim Qts_ As Double
            Qts_ = Val(Qes.Text) * Val(Qms.Text) / (Val(Qes.Text) + Val(Qms.Text))
            Derived.Qts = Math.Round(Qts_, 3)
            Derived.Qes = Val(Qes.Text)
            Qts.Text = Str(Math.Round(Qts_, 3))
        End If
    End Sub

    Private Sub Qms_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qms.TextChanged
        '  if both Qes and Qms defined then Qts can be calculated
        If Val(Qes.Text) > 0 And Val(Qms.Text) > 0 And Qms.Focused Then
            Dim Qts_ As Double
            Qts_ = Val(Qes.Text) * Val(Qms.Text) / (Val(Qes.Text) + Val(Qms.Text))
            Derived.Qts = Math.Round(Qts_, 3)
            Derived.Qms = Val(Qms.Text)
            Qts.Text = Str(Math.Round(Qts_, 3))
        End If
    End Sub

End Class
