Public Class Driver_dataview

    ''' <summary>
    ''' The CSV import's column for each database field, set by DB_Manage. 32 means no column.
    ''' </summary>
    Public Shared CSV_map(31) As Integer

    Private Sub DriversBindingNavigatorSaveItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DriversBindingNavigatorSaveItem.Click
        ' Commit the cell being edited first, otherwise Update misses the pending change.
        If Not Commit_edit() Then Exit Sub
        Me.DriversTableAdapter.Update(Me.Driver_dataDataSet.Drivers)

    End Sub

    Private Sub Driver_dataview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DriversTableAdapter.Fill(Me.Driver_dataDataSet.Drivers)

        ' The grid's columns follow the table's, in the same order as the view flags.
        Dim view As TS_Database_view = BCD.Project.TS_Database
        Dim shown() As Boolean = {view.Size, view.Name, view.Mfg, view.Part_Number, view.Link, view.FRD_File, _
            view.Imp, view.Power, view.SPL_1W_1M, view.Xmax, view.Fs, view.Vas, view.Qts, view.Qes, view.Qms, _
            view.Sd, view.Re, view.Le, view.Mms, view.Cms, view.Rms, view.BL, view.Author, view.Last_Ver_Date, _
            view.Prod_Status, view.My_entry, view.Description_1, view.Description_2, view.Vendor_Link}
        For i As Integer = 0 To Math.Min(shown.Length, DriversDataGridView.Columns.Count) - 1
            DriversDataGridView.Columns(i).Visible = shown(i)
        Next
        If DriversDataGridView.Columns.Count > 1 Then
            DriversDataGridView.Columns(0).HeaderText = "Size"
            DriversDataGridView.Columns(1).HeaderText = "Name"
        End If

    End Sub

    Private Sub DriversDataGridView_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DriversDataGridView.RowHeaderMouseClick
        If e.RowIndex < 0 Then Exit Sub
        Me.DriversBindingSource.Position = e.RowIndex
        Use_driver_Button_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Picks the current row. Mono's grid raises no RowHeaderMouseClick, so this button is the way
    ''' to pick there.
    ''' </summary>
    Private Sub Use_driver_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Use_driver_Button.Click
        If Me.DriversBindingSource.Current Is Nothing OrElse Not Commit_edit() Then Exit Sub
        Pick_driver(CType(Me.DriversBindingSource.Current, DataRowView).Row)

    End Sub

    ''' <summary>
    ''' Ends the edit of the current row. A row without a name, Fs, Vas or Qts cannot be kept, and
    ''' the user is told why.
    ''' </summary>
    Private Function Commit_edit() As Boolean
        Try
            ' Mono's Validate does nothing, so the grid ends its own edit as well.
            Me.Validate()
            Me.DriversDataGridView.EndEdit()
            Me.DriversBindingSource.EndEdit()
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies the driver's name, maker, part number and T/S parameters to whichever driver
    ''' Who_Called_the_Database names, then refreshes that window. A missing Sd reads as 1 and
    ''' other missing values as 0, as in PR_dataview.
    ''' </summary>
    Public Sub Pick_driver(ByVal driver As Driver_dataDataSet.DriversRow)
        Select Case Who_Called_the_Database
            Case Caller_enum.Driver1, Caller_enum.Driver2
                Dim spec As Driver_spec = If(Who_Called_the_Database = Caller_enum.Driver1, BCD.Spkr.driver1, BCD.Spkr.driver2)
                spec.driver_name = driver.Driver_Name
                spec.Manufacturer = If(driver.IsMfgNull, "", driver.Mfg)
                spec.Model = If(driver.IsPart_NumberNull, "", driver.Part_Number)
                Copy_TS(driver, spec.TS_Parameters)
                If Update_TS_textboxes IsNot Nothing Then Update_TS_textboxes()
            Case Caller_enum.What_if
                Copy_TS(driver, BCD.Cabinet.Woofer)
                If Update_Derived_delegate IsNot Nothing Then Update_Derived_delegate()
        End Select

    End Sub

    Private Sub Copy_TS(ByVal driver As Driver_dataDataSet.DriversRow, ByVal TS As Woofer_spec)
        TS.Name = driver.Driver_Name
        TS.Fs = driver.Fs
        TS.Vas = driver.Vas
        TS.Qts = driver.Qts
        TS.Qes = If(driver.IsQesNull, 0, driver.Qes)
        TS.Qms = If(driver.IsQmsNull, 0, driver.Qms)
        TS.Re = If(driver.IsReNull, 0, driver.Re)
        TS.Sd = If(driver.IsSdNull, 1, driver.Sd)
        TS.Le = If(driver.IsLeNull, 0, driver.Le)
        TS.Xmax = If(driver.IsXmaxNull, 0, driver.Xmax)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
End Class
