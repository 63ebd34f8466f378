''' <summary>
''' Empties RTB1 whenever Button1 is clicked, discarding everything it held.
''' </summary>
Public Class resultswindow

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RTB1.Clear()
    End Sub
End Class
