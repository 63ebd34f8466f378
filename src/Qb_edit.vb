' Lets the user edit the three loss factors Ql, Qa and Qp on the shared enclosure record and shows
' the combined Qb that results. Each factor has a trackbar and a textbox that mirror each other,
' and every edit writes straight into enclosure before calling Update_Qb. The load handler fills
' both kinds of control from enclosure and then computes Qb once.
Imports PSD_Lite.Derived
Imports PSD_Lite.Box_model
Public Class Qb_edit

    Private Sub Ql_TrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ql_TrackBar.Scroll
        ' A trackbar value is always a whole number, so a factor set by dragging is an integer.
        ' Writing the textbox here raises its TextChanged handler, but that handler ignores the
        ' change because the textbox does not have focus.
        enclosure.Ql = Val(Ql_TrackBar.Value)
        Ql_textbox.Text = enclosure.Ql
        Update_Qb()
    End Sub

    Private Sub Ql_textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ql_textbox.TextChanged
        ' The Focused test limits this handler to typing by the user, so text set by code does not
        ' loop back into the trackbar.
        If Ql_textbox.Focused Then
            enclosure.Ql = Val(Ql_textbox.Text)
            ' The typed value is kept in enclosure even when it lies outside the slider's range.
            ' Only the slider is clamped to its Minimum or Maximum, because WinForms throws if
            ' Value is set outside that range.
            If enclosure.Ql > Ql_TrackBar.Maximum Then
                Ql_TrackBar.Value = Ql_TrackBar.Maximum
            ElseIf enclosure.Ql < Ql_TrackBar.Minimum Then
                Ql_TrackBar.Value = Ql_TrackBar.Minimum
            Else
                Ql_TrackBar.Value = enclosure.Ql
            End If
            Update_Qb()
        End If
    End Sub

    Private Sub Qa_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qa_TrackBar.Scroll
        enclosure.Qa = Val(Qa_TrackBar.Value)
        Qa_textBox.Text = enclosure.Qa
        Update_Qb()
    End Sub

    Private Sub Qa_textBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qa_textBox.TextChanged
        If Qa_textBox.Focused Then
            enclosure.Qa = Val(Qa_textBox.Text)
            If enclosure.Qa > Qa_TrackBar.Maximum Then
                Qa_TrackBar.Value = Qa_TrackBar.Maximum
            ElseIf enclosure.Qa < Qa_TrackBar.Minimum Then
                Qa_TrackBar.Value = Qa_TrackBar.Minimum
            Else
                Qa_TrackBar.Value = enclosure.Qa
            End If
            Update_Qb()
        End If

    End Sub

    Private Sub Qp_Trackbar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qp_Trackbar.Scroll
        enclosure.Qp = Val(Qp_Trackbar.Value)
        Qp_textBox2.Text = enclosure.Qp
        Update_Qb()
    End Sub

    Private Sub Qp_textBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Qp_textBox2.TextChanged
        If Qp_textBox2.Focused Then
            enclosure.Qp = Val(Qp_textBox2.Text)
            If enclosure.Qp > Qp_Trackbar.Maximum Then
                Qp_Trackbar.Value = Qp_Trackbar.Maximum
            ElseIf enclosure.Qp < Qp_Trackbar.Minimum Then
                Qp_Trackbar.Value = Qp_Trackbar.Minimum
            Else
                Qp_Trackbar.Value = enclosure.Qp
            End If
            Update_Qb()
        End If
    End Sub

    Private Sub Qb_edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' For "PR" boxes, Qp cannot be edited and its box stays blank. The trackbar is still
        ' positioned from enclosure.Qp below.
        If enclosure.Box_Type = "PR" Then
            Qp_Trackbar.Enabled = False
            Qp_textBox2.ReadOnly = True
            Qp_textBox2.Text = ""
        End If

        Ql_textbox.Text = enclosure.Ql
        If enclosure.Ql > Ql_TrackBar.Maximum Then
            Ql_TrackBar.Value = Ql_TrackBar.Maximum
        ElseIf enclosure.Ql < Ql_TrackBar.Minimum Then
            Ql_TrackBar.Value = Ql_TrackBar.Minimum
        Else
            Ql_TrackBar.Value = enclosure.Ql
        End If

        Qa_textBox.Text = enclosure.Qa
        enclosure.Qa = Val(Qa_textBox.Text)
        If enclosure.Qa > Qa_TrackBar.Maximum Then
            Qa_TrackBar.Value = Qa_TrackBar.Maximum
        ElseIf enclosure.Qa < Qa_TrackBar.Minimum Then
            Qa_TrackBar.Value = Qa_TrackBar.Minimum
        Else
            Qa_TrackBar.Value = enclosure.Qa
        End If

        If enclosure.Box_Type <> "PR" Then Qp_textBox2.Text = enclosure.Qp
        If enclosure.Qp > Qp_Trackbar.Maximum Then
            Qp_Trackbar.Value = Qp_Trackbar.Maximum
        ElseIf enclosure.Qp < Qp_Trackbar.Minimum Then
            Qp_Trackbar.Value = Qp_Trackbar.Minimum
        Else
            Qp_Trackbar.Value = enclosure.Qp
        End If

        Update_Qb()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Sub Update_Qb()
        ' The loss factors combine as reciprocals. For example, Ql=7 and Qa=100 give
        ' 1/(0.1429+0.01)≈6.54, so a sealed box shows 7. Adding Qp=20 gives 1/0.2029≈4.93, so a
        ' vented box shows 5.
        Sealed_QB = 1 / (1 / enclosure.Ql + 1 / enclosure.Qa)
        Vented_QB = 1 / (1 / enclosure.Ql + 1 / enclosure.Qa + 1 / enclosure.Qp)
        ' "PR" uses the vented formula, so Qp still counts even though it cannot be edited. Str
        ' adds a leading space before positive numbers.
        If enclosure.Box_Type = "vented" Or enclosure.Box_Type = "PR" Then
            Qb_TextBox2.Text = Str(Math.Round(Vented_QB, 0))
        Else
            Qb_TextBox2.Text = Str(Math.Round(Sealed_QB, 0))
        End If
    End Sub
End Class
