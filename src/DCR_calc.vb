Imports PSD_Lite.Derived
Public Class DCR_calc

    Private Sub DCR_calc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Re and Rs are taken from the speaker being edited, the way Derived.Calc_derived takes
        ' them, so they don't show another driver's values.
        Re = speaker.Re * speaker.Config.ReX
        Rs = speaker.Rs
        Driver_res.Text = Str(Re)
        Series_res.Text = Rs.ToString
        Total_DCR.Text = Box_model.DCR
    End Sub
    Public Sub Series_res_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Series_res.TextChanged
        ' Val gives 0 for text without a leading number. The total is recomputed on every
        ' keystroke.
        speaker.Rs = Val(Series_res.Text)
        Box_model.DCR = Re + speaker.Rs
        Total_DCR.Text = Box_model.DCR
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
