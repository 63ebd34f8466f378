' Computes a driver's spliced response and provides the helpers that map between bin indexes,
' frequencies and graph positions. For driver 1 or 2, Splice fills Spliced_SPL from Total_SPL plus
' offsets. It also builds With_AC_offset_and_splice: below the splice bin it uses the modeled
' response, scaled to meet the offset level at that bin, and above it the AC-offset response. It
' then asks the crossover code to recalculate. Menu handlers save charts as JPEG files and print a
' screen capture of the form; the capture must happen before printing because the print handler
' draws the stored bitmap.
Partial Public Class Box_model
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These values are used as the first index into the per-driver response arrays.
    ''' </summary>
    Enum Selected_Woofer_box
        woofer = 0
        mid1 = 1
        what_if = 2
    End Enum
    ' The row of driver_data that holds the measured SPL
    Private Enum measure_type
        spl = driver_FRDdata.Ampl
    End Enum
    Public Delegate Sub Update_Delegate()


    ''' <summary>
    ''' Driver_number is untyped; only values 0 and 1 do any work, while 2 (what_if) skips the
    ''' Select but still triggers the crossover recalculation.
    ''' </summary>
    Public Sub Splice(ByVal Driver_number)

        Dim Unspliced_shifted_SPL_in_watts_per_meter As Complex
        Dim temp_offset As Double
        Dim splice_index As Integer

        Select Case Driver_number
            Case Selected_Woofer_box.woofer
                ' Each of the 500 bins gets the driver's calculated offset plus the user-added
                ' splice offset.
                For j = 0 To 499
                    Spliced_SPL(Driver_number, j) = Total_SPL(Driver_number, j) + Driver1_calculated_offset + Main.BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added
                Next
                ' Both offsets are in dB; dividing by 20 turns their sum into an amplitude ratio,
                ' e.g. 6 dB gives 10^0.3, about 1.995.
                temp_offset = Main.BCD.Spkr.driver1.TS_Parameters.Splice_Offset_added + Main.BCD.Spkr.driver1.TS_Parameters.Splice_Offset_meas
                Unspliced_shifted_SPL_in_watts_per_meter = toComplex((10 ^ (temp_offset / 20)), 0)
                splice_index = Math.Round(get_splice_index_from_freq(Main.BCD.Spkr.driver1.TS_Parameters.Splice_Freq))
                ' Dividing by the modeled value at the splice bin makes scaled model ×
                ' Modeled_Response(k) equal exactly 10^(offset/20) at bin k, so the modeled part
                ' lands on the offset level there.
                Unspliced_shifted_SPL_in_watts_per_meter /= Main.Arrays.Woofer.Modeled_Response(Driver_number, splice_index)
                If Main.BCD.Spkr.driver1.TS_Parameters.Spliced = True Then
                    ' The splice bin itself belongs to the modeled segment; measured data starts
                    ' at the next bin.
                    For j = 0 To splice_index
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Unspliced_shifted_SPL_in_watts_per_meter * Main.Arrays.Woofer.Modeled_Response(Driver_number, j)
                    Next
                    For j = splice_index + 1 To 499
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Main.Arrays.Driver_response.With_AC_offset(Driver_number, j)
                    Next
                Else
                    ' With splicing off, the whole AC-offset response is copied, so the output
                    ' array is always fully written for drivers 1 and 2.
                    For j = 0 To 499
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Main.Arrays.Driver_response.With_AC_offset(Driver_number, j)
                    Next
                End If

            ' Same steps as the woofer case, using driver2's parameters and offset.
            Case Selected_Woofer_box.mid1
                For j = 0 To 499
                    Spliced_SPL(Driver_number, j) = Total_SPL(Driver_number, j) + Driver2_calculated_offset + Main.BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added
                Next
                temp_offset = Main.BCD.Spkr.driver2.TS_Parameters.Splice_Offset_added + Main.BCD.Spkr.driver2.TS_Parameters.Splice_Offset_meas
                Unspliced_shifted_SPL_in_watts_per_meter = toComplex((10 ^ (temp_offset / 20)), 0)
                splice_index = Math.Round(get_splice_index_from_freq(Main.BCD.Spkr.driver2.TS_Parameters.Splice_Freq))
                Unspliced_shifted_SPL_in_watts_per_meter /= Main.Arrays.Woofer.Modeled_Response(Driver_number, splice_index)
                If Main.BCD.Spkr.driver2.TS_Parameters.Spliced = True Then
                    For j = 0 To splice_index
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Unspliced_shifted_SPL_in_watts_per_meter * Main.Arrays.Woofer.Modeled_Response(Driver_number, j)
                    Next
                    For j = splice_index + 1 To 499
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Main.Arrays.Driver_response.With_AC_offset(Driver_number, j)
                    Next
                Else
                    For j = 0 To 499
                        Main.Arrays.Driver_response.With_AC_offset_and_splice(Driver_number, j) = Main.Arrays.Driver_response.With_AC_offset(Driver_number, j)
                    Next
                End If

        End Select
        ' The crossover is only recalculated when its window is open, so it sees the new spliced
        ' arrays.
        If Main.PCD_window_open_flag = True Then
            Main.Recalc_Crossover.Invoke()
        End If

    End Sub
    ''' <summary>
    ''' The index is scaled by Horiz_scalefactor and rounded to a Frequency bin; Math.Round rounds
    ''' halves to even, so with a scale of 2.5 an index of 1 gives bin 2.
    ''' </summary>
    Public Function get_splice_freq_from_index(ByVal index)
        Dim location As Integer = 0
        location = Math.Round(index * Horiz_scalefactor)
        Return Main.Frequency(location)
    End Function
    ''' <summary>
    ''' Returns the bin just before the first bin above freq. It gives 499 if no bin exceeds freq, and
    ''' 0 if bin 0 already does.
    ''' </summary>
    Public Function get_splice_index_from_freq(ByVal freq)
        ' For example, if Frequency(10) = 100 and Frequency(11) = 105, a freq of 102 first fails
        ' at j = 11 and returns 10.
        Dim index As Integer = 499
        For j = 0 To 499
            If Main.Frequency(j) > freq Then
                index = Math.Max(j - 1, 0)
                Exit For
            End If
        Next
        Return index
    End Function
    ''' <summary>
    ''' Y is measured down from the top of Woofer_Splicebox, so it is flipped to measure up from the
    ''' bottom. For example, height 400, Y 100, Vert_scalefactor 10 and max_height_of_graph 40 give
    ''' 300/10 − 40 = −10.
    ''' </summary>
    Public Function get_splice_offset_from_index(ByVal Y)
        Return (Woofer_Splicebox.Height - Y) / Vert_scalefactor - max_height_of_graph
    End Function

    ''' <summary>
    ''' Cancelling the dialog exits before anything is written; the chart is always saved as JPEG.
    ''' </summary>
    Private Sub SPLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SPLToolStripMenuItem.Click
        Dim File_name As String
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        File_name = saveFileDialogue1.FileName

        Woofer_SPL_Chart.SaveImage(File_name, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
    End Sub

    Private Sub ExcursionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcursionToolStripMenuItem.Click
        Dim File_name As String
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        File_name = saveFileDialogue1.FileName

        Excursion_Chart.SaveImage(File_name, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
    End Sub

    Private Sub ImpedanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpedanceToolStripMenuItem.Click
        Dim File_name As String
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        File_name = saveFileDialogue1.FileName

        Woofer_Impedance_Chart.SaveImage(File_name, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
    End Sub

    Private Sub AmplifierPowerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmplifierPowerToolStripMenuItem.Click
        Dim File_name As String
        Dim saveFileDialogue1 As New SaveFileDialog()
        saveFileDialogue1.Filter = "JPG image |*.jpg"
        If saveFileDialogue1.ShowDialog() <> DialogResult.OK Then Exit Sub
        File_name = saveFileDialogue1.FileName

        Power_Chart.SaveImage(File_name, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
    End Sub

    ''' <summary>
    ''' CaptureScreen must run first, because the PrintPage handler draws whatever memoryImage
    ''' holds.
    ''' </summary>
    Private Sub PrintFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFormToolStripMenuItem.Click
        CaptureScreen()
        PrintDocument1.Print()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The capture is drawn at the page origin without scaling, so a form larger than the
        ' printable area is cut off.
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

    Public Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The previous capture is disposed before it is replaced, so repeated prints don't keep
        ' old bitmaps alive.
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        myGraphics.Dispose()
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' This copies screen pixels from the form's location at its full size, so any window
        ' covering the form is captured as well.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
    End Sub

    Private Sub Driver_database_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Driver_database_button.Click
        Dim New_Dialog As New Driver_dataview
        ' The caller is recorded before the modal dialog opens, so the database dialog can tell it
        ' was opened from here.
        Main.Who_Called_the_Database = Main.Caller_enum.What_if
        New_Dialog.ShowDialog()
    End Sub
End Class
