''' <summary>
''' Shows and edits the Q factors of the speaker held by Select_drivers: loading fills the three
''' boxes, and editing either Qes or Qms writes both back and recomputes Qts.
''' </summary>
Public Class Qts_calc

    Private Sub Qts_Calc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Qts.Text = Str(Math.Round(Select_drivers.speaker.Qts, 3))
        ' Assigning Qes and Qms here also raises their TextChanged handlers.
        Qes.Text = Str(Math.Round(Select_drivers.speaker.Qes, 3))
        Qms.Text = Str(Math.Round(Select_drivers.speaker.Qms, 3))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Qes_TextChanged(sender As Object, e As EventArgs) Handles Qes.TextChanged
        ' Val gives 0 for blank or non-numeric text, so partial entries leave the speaker
        ' unchanged and the denominator below can't be zero.
        If Val(Qes.Text) > 0 And Val(Qms.Text) > 0 Then
            ' Qts combines Qes and Qms in parallel; e.g. Qes 0.4, Qms 4 gives 1.6/4.4 ≈ 0.364.
            Dim i As Double = Val(Qes.Text) * Val(Qms.Text) / (Val(Qes.Text) + Val(Qms.Text))
            Select_drivers.speaker.Qts = Math.Round(i, 3)
            Select_drivers.speaker.Qes = Val(Qes.Text)
            Select_drivers.speaker.Qms = Val(Qms.Text)
            Qts.Text = Str(Math.Round(i, 3))
        End If
    End Sub

    ''' <summary>
    ''' Same logic as the Qes handler, so editing either box refreshes Qts.
    ''' </summary>
    Private Sub Qms_TextChanged(sender As Object, e As EventArgs) Handles Qms.TextChanged
        If Val(Qes.Text) > 0 And Val(Qms.Text) > 0 Then
            Dim i As Double = Val(Qes.Text) * Val(Qms.Text) / (Val(Qes.Text) + Val(Qms.Text))
            Select_drivers.speaker.Qts = Math.Round(i, 3)
            Select_drivers.speaker.Qes = Val(Qes.Text)
            Select_drivers.speaker.Qms = Val(Qms.Text)
            Qts.Text = Str(Math.Round(i, 3))
        End If
    End Sub
End Class
