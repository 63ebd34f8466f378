Public Class PR_dataview

    Private Sub Passive_RadiatorsBindingNavigatorSaveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Passive_RadiatorsBindingNavigatorSaveItem.Click
        ' Commit the cell being edited first, otherwise UpdateAll misses the pending change.
        ' Mono's Validate does nothing, so the grid ends its own edit as well.
        Me.Validate()
        Me.Passive_RadiatorsDataGridView.EndEdit()
        Me.Passive_RadiatorsBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.PR_dataDataSet)

    End Sub

    Private Sub PR_dataview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Passive_RadiatorsTableAdapter.Fill(Me.PR_dataDataSet.Passive_Radiators)

    End Sub

    Private Sub Passive_RadiatorsDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Passive_RadiatorsDataGridView.RowHeaderMouseClick
        ' Rows are added through the navigator only (Mono's grid fails on its new-entry row), so
        ' every grid row holds a part.
        If Passive_RadiatorsDataGridView.SelectedRows.Count = 0 Then Exit Sub
        Dim spec_area As New Box_spec

        'Identify which box we're working on
        Select Case Box_model.Selected_Driver
            Case Box_model.Selected_Woofer_box.woofer
                spec_area = BCD.Spkr.driver1.Enclosure
            Case Box_model.Selected_Woofer_box.mid1
                spec_area = BCD.Spkr.driver2.Enclosure
            Case Box_model.Selected_Woofer_box.what_if
                spec_area = BCD.Cabinet.Box
        End Select

        ' Indexes are column positions in the table. Null Fs, Vas and Sd read as 1; other nulls
        ' read as 0, which the code below treats as missing.
        spec_area.PR.Name = get_PR_data(0, 0)
        spec_area.PR.Fs = get_PR_data(3, 1)
        spec_area.PR.Vas = get_PR_data(4, 1)
        spec_area.PR.Sd = get_PR_data(5, 1)
        spec_area.PR.Rms = get_PR_data(6, 0)
        spec_area.PR.Cms = get_PR_data(7, 0)
        spec_area.PR.Qms = get_PR_data(8, 0)
        spec_area.PR.Mms = get_PR_data(9, 0)
        spec_area.PR.Xmax = get_PR_data(10, 0)

        'Create missing parameters
        If spec_area.PR.Rms = 0 Then
            ' Example: Fs 30, Mms 100, Qms 5 gives Rms about 3770.
            If spec_area.PR.Mms <> 0 And spec_area.PR.Qms <> 0 Then _
                spec_area.PR.Rms = 2 * Math.PI * spec_area.PR.Fs * spec_area.PR.Mms / spec_area.PR.Qms
        End If

        If spec_area.PR.Cms = 0 Then
            ' Cms in mm/N from Mms in grams. Example: Fs 30, Mms 100 gives Cms about 0.28.
            If spec_area.PR.Fs <> 0 And spec_area.PR.Mms <> 0 Then _
            spec_area.PR.Cms = 1000000 / ((2 * Math.PI * spec_area.PR.Fs) ^ 2 * spec_area.PR.Mms)
        End If

        If spec_area.PR.Qms = 0 Then
            If spec_area.PR.Fs <> 0 And spec_area.PR.Mms <> 0 And spec_area.PR.Rms <> 0 Then
                spec_area.PR.Qms = 2 * Math.PI * spec_area.PR.Fs * spec_area.PR.Mms / spec_area.PR.Rms
            Else
                ' Fallback when Fs, Mms or Rms is missing.
                spec_area.PR.Qms = 100
            End If
        End If

        '****Update the form display
        PR_spec.PR_Vas_units_Button.Text = Liters_conv_text(Box_model.PR_vol_Units_Flag)
        ' The flag must be set before the button text is built from it.
        Box_model.PR_SD_Units_Flag = "C"
        PR_spec.PR_Sd_units_Button.Text = SD_conv_text(Box_model.PR_SD_Units_Flag)
        Update_Benson_delegate()

    End Sub

    Public Function get_PR_data(ByVal column, ByVal numeric_default)
        If Passive_RadiatorsDataGridView.SelectedRows(0).DataBoundItem(column).GetType.ToString = "System.DBNull" Then
            Return numeric_default
        Else
            Return Passive_RadiatorsDataGridView.SelectedRows(0).DataBoundItem(column)
        End If

    End Function


    ''' <summary>
    ''' Picks the current row as clicking its row header does. Mono's grid raises no
    ''' RowHeaderMouseClick, so this button is the way to pick there.
    ''' </summary>
    Private Sub Use_PR_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Use_PR_Button.Click
        If Passive_RadiatorsDataGridView.CurrentRow Is Nothing Then Exit Sub
        Me.Validate()
        Me.Passive_RadiatorsDataGridView.EndEdit()
        Me.Passive_RadiatorsBindingSource.EndEdit()
        Passive_RadiatorsDataGridView.ClearSelection()
        Passive_RadiatorsDataGridView.CurrentRow.Selected = True
        Passive_RadiatorsDataGridView_CellContentClick(sender, Nothing)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
        Box_model.Close_PR_data()
    End Sub
End Class
