' Loads loudspeaker driver measurement files: frequency-response files and impedance files, chosen
' from a file dialog, fetched through a web-page dialog, or re-read from the path shown in a tab's
' textbox. Every path acts on the driver picked by the shared driver_index, writing into that
' driver's slot of Main.Arrays and Main.BCD.Spkr and into the matching tab textbox. An impedance
' file goes through header skipping, parsing, unwrapping and then resample_ZMA, which turns the
' shared FRD_data table into 500 complex impedance points. Initialize_output_arrays separately
' applies a per-driver phase shift to the stored response and then refreshes whichever dependent
' windows are open.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.Math
Imports System.Windows.Forms

Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared by Open_from_URL_menuitem_Click before the web dialog is shown; a downloaded file is
    ''' parsed afterwards only if this has become True by the time the dialog closes.
    ''' </summary>
    Public Shared URL_file_written As Boolean
    ''' <summary>
    ''' After a web download, True sends the shared FRD reader and filename through getFRDdata;
    ''' False sends the ZMA reader and filename through getZMAdata.
    ''' </summary>
    Public Shared FRD_not_ZMA_flag As Boolean

    ''' <summary>
    ''' Builds With_AC_offset for driver_index by multiplying each of the 500 complex response
    ''' points by a pure phase term taken from that driver's z offset, then either hands off to the
    ''' woofer-box update or copies the result straight into With_AC_offset_and_splice.
    ''' </summary>
    Public Sub Initialize_output_arrays()
        For index = 0 To 499
            Main.Arrays.Driver_response.With_AC_offset(driver_index, index) = Main.Arrays.Driver_response.SPL_complex_no_offset(driver_index, index)

            ' Only driver indices 0 to 2 set the offset; any other index keeps whatever value
            ' Offset_in_inches already held.
            Select Case driver_index
                Case 0
                    Offset_in_inches = Main.BCD.Cabinet.Baffle.Driver1.relative_z_offset_to_meas_pt
                Case 1
                    Offset_in_inches = Main.BCD.Cabinet.Baffle.Driver2.relative_z_offset_to_meas_pt
                Case 2
                    Offset_in_inches = Main.BCD.Cabinet.Baffle.Driver3.relative_z_offset_to_meas_pt
            End Select
            ' Unit-magnitude rotation by frequency*2*Pi*offset/13560 radians, so only phase
            ' changes; for example 1 inch at 1000 Hz gives about 0.463 rad (about 26.5 degrees).
            calc_offset = Exp(toComplex(0, Main.Frequency(index) * 2 * Pi * Offset_in_inches / 13560))
            Main.Arrays.Driver_response.With_AC_offset(driver_index, index) = Main.Arrays.Driver_response.SPL_complex_no_offset(driver_index, index) * calc_offset

        Next
        ' When the woofer box window is open the splice array is left to the delegate; otherwise
        ' the offset response is copied over unchanged so later stages still see current data.
        If Main.Woofer_box_window_open_flag = True Then
            Main.Update_Benson_delegate()
        Else
            For index = 0 To 499
                Main.Arrays.Driver_response.With_AC_offset_and_splice(driver_index, index) = Main.Arrays.Driver_response.With_AC_offset(driver_index, index)
            Next
        End If
        ' Runs after the splice array is filled, so the crossover recalculation sees the new
        ' response.
        If Main.PCD_window_open_flag = True Then
            Main.Recalc_Crossover()
        End If
    End Sub
    ''' <summary>
    ''' The order matters: resample_ZMA reads FRD_data columns 0, 1 and 3 and numberofsamples, which
    ''' the three earlier calls must leave filled for the current file. The driver argument is not
    ''' read here; the target is driver_index.
    ''' </summary>
    Public Sub getZMAdata(driver, ZMA_streamreader)
        get_past_header(ZMA_streamreader)
        Parse_FRD(ZMA_streamreader)
        Unwrap_FRD()
        resample_ZMA()

    End Sub

    ''' <summary>
    ''' Maps the parsed impedance table onto 5000 log-spaced frequencies by nearest-point lookup,
    ''' smooths them, averages each run of 10 into 500 points, wraps the phase and stores magnitude,
    ''' phase and a complex value for driver_index.
    ''' </summary>
    Public Sub resample_ZMA()
        Dim index_1 As Integer
        Dim index_2 As Integer
        Dim ratio As Double
        Dim test_ratio As Double
        Dim with_correction(65000) As Double
        Dim frequency_increment As Double
        Dim output_freq(4999) As Double
        Dim SPL_sum As Double
        Dim phase_sum As Double
        Dim magnitude(4999) As Double
        Dim phase(4999) As Double
        Dim real_with_correction As Double
        Dim imag_with_correction As Double


        ' Log step for 5000 points from 10 Hz: Log10(2000)/5000 is about 0.00066, so index 0 gives
        ' 10 Hz and index 4999 gives about 19970 Hz, just short of 20000.
        frequency_increment = Log10(20000.0 / 10) / 5000
        For index = 0 To 4999
            output_freq(index) = 10 * (10 ^ (index * frequency_increment))
        Next
        ' The table is searched from index 1, and because output frequencies only rise, each
        ' search resumes near the previous match instead of rescanning.
        startnumber = 1
        For index = 0 To 4999
            ' Walks forward while the distance to the target frequency does not grow; the first
            ' increase means the previous point was nearest. If even the first tested point is
            ' more than 40000 away, the else branch picks the point just before startnumber.
            ratio = 40000
            For index_1 = startnumber To numberofsamples + 1
                test_ratio = Abs(output_freq(index) - FRD_data(index_1, 0))
                ' The <= means that of two equally distant points the later one wins, e.g. target
                ' 15 between table entries 10 and 20 picks 20.
                If test_ratio <= ratio Then
                    ratio = test_ratio
                    index_2 = index_1
                Else
                    index_2 = index_1 - 1
                    Exit For
                End If
            Next
            ' After an early exit index_1 is the first worse point, so the next search starts at
            ' the match; if the loop ran to its end, index_1 is numberofsamples+2 and later
            ' targets all start at the last point.
            If index_1 > 1 Then startnumber = index_1 - 1
            magnitude(index) = FRD_data(index_2, 1)
            ' Column 3 of FRD_data supplies phase, while column 1 supplies magnitude.
            phase(index) = FRD_data(index_2, 3)
        Next
        ' Three-point 1/4, 1/2, 1/4 smoothing done in place, so the left neighbour is the value
        ' already smoothed on the previous step. Points 0 and 4999 stay unsmoothed.
        For index = 1 To 4998
            magnitude(index) = (magnitude(index - 1) / 4) + (magnitude(index) / 2) + (magnitude(index + 1) / 4)
            phase(index) = (phase(index - 1) / 4) + (phase(index) / 2) + (phase(index + 1) / 4)
        Next

        ' Output point k is the mean of smoothed points 10k to 10k+9, giving 500 points spanning
        ' the same 10 Hz to 20 kHz range.
        For index = 0 To 499
            SPL_sum = 0
            phase_sum = 0
            For index_1 = 0 To 9
                SPL_sum += magnitude(index * 10 + index_1)
                phase_sum += phase(index * 10 + index_1)
            Next
            Main.impedance_data(driver_index, 0, index) = SPL_sum / 10
            Main.impedance_data(driver_index, 2, index) = phase_sum / 10
            ' Slot 2 keeps the averaged phase as is; slot 1 gets a copy that the two loops below
            ' wrap into (-180, 180].
            Main.impedance_data(driver_index, 1, index) = Main.impedance_data(driver_index, 2, index)
            Do While Main.impedance_data(driver_index, 1, index) > 180
                Main.impedance_data(driver_index, 1, index) = Main.impedance_data(driver_index, 1, index) - 360
            Loop
            ' Adds 360 until the value is strictly above -180, so -180 becomes 180 and 350 (after
            ' the first loop) becomes -10.
            Do Until Main.impedance_data(driver_index, 1, index) > -180
                Main.impedance_data(driver_index, 1, index) = Main.impedance_data(driver_index, 1, index) + 360
            Loop
        Next
        ' Converts magnitude and wrapped phase in degrees to a complex impedance, e.g. magnitude 8
        ' at 90 degrees gives about (0, 8).
        For index = 0 To 499
            with_correction(index) = Main.impedance_data(driver_index, 0, index)
            real_with_correction = Cos(Main.impedance_data(driver_index, 1, index) / 360 * 2 * PI)
            imag_with_correction = Sin(Main.impedance_data(driver_index, 1, index) / 360 * 2 * PI)
            real_with_correction = real_with_correction * with_correction(index)
            imag_with_correction = imag_with_correction * with_correction(index)
            Main.Arrays.Driver_response.Impedance(driver_index, index) = toComplex(real_with_correction, imag_with_correction)
        Next

    End Sub

    ''' <summary>
    ''' Menu path for a frequency-response file; the chosen path is stored for driver_index and
    ''' shown on that driver's tab.
    ''' </summary>
    Public Sub OpenFRDTXTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFRDTXTToolStripMenuItem.Click
        Dim OpenFrdFileDiag As New OpenFileDialog
        OpenFrdFileDiag.Filter = "FRD Files (*.frd)|*.frd|Text Files (*.txt)|*.txt"
        OpenFrdFileDiag.Title = "Select " & drivername & " Response File"
        If OpenFrdFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The dialog's stream is only opened to confirm a file was returned, then closed and
            ' the path reopened as a text reader for parsing.
            FRD_file = OpenFrdFileDiag.OpenFile()
            If (FRD_file IsNot Nothing) Then
                FRD_filename = OpenFrdFileDiag.FileName
                FRD_file.Close()
                FRD_streamreader = IO.File.OpenText(FRD_filename)
                getFRDdata(drivername, FRD_streamreader)
                ' Indices 0 to 5 each have their own spkr field and textbox; any other index still
                ' parses the file but stores no path.
                Select Case driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab1.Text = FRD_filename
                    Case 1
                        Main.BCD.Spkr.driver2.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab2.Text = FRD_filename
                    Case 2
                        Main.BCD.Spkr.driver3.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab3.Text = FRD_filename
                    Case 3
                        Main.BCD.Spkr.driver4.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab4.Text = FRD_filename
                    Case 4
                        Main.BCD.Spkr.driver5.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab5.Text = FRD_filename
                    Case 5
                        Main.BCD.Spkr.driver6.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab6.Text = FRD_filename
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the FRD menu item but for an impedance file, routing through getZMAdata and the
    ''' Imp_File textboxes.
    ''' </summary>
    Private Sub Open_ZMA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File_Open_ZMA_Menuitem.Click
        Dim OpenZMAFileDiag As New OpenFileDialog
        OpenZMAFileDiag.Filter = "ZMA Files (*.zma)|*.zma|Text Files (*.txt)|*.txt"
        OpenZMAFileDiag.Title = "Select " & drivername & " Response File"
        If OpenZMAFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ZMA_file = OpenZMAFileDiag.OpenFile()
            If (ZMA_file IsNot Nothing) Then
                ZMA_filename = OpenZMAFileDiag.FileName
                ZMA_file.Close()
                ZMA_streamreader = IO.File.OpenText(ZMA_filename)
                getZMAdata(drivername, ZMA_streamreader)
                Select Case driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab1.Text = ZMA_filename
                    Case 1
                        Main.BCD.Spkr.driver2.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab2.Text = ZMA_filename
                    Case 2
                        Main.BCD.Spkr.driver3.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab3.Text = ZMA_filename
                    Case 3
                        Main.BCD.Spkr.driver4.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab4.Text = ZMA_filename
                    Case 4
                        Main.BCD.Spkr.driver5.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab5.Text = ZMA_filename
                    Case 5
                        Main.BCD.Spkr.driver6.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab6.Text = ZMA_filename
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' A new FRD_page is made for each use. The shared readers and filenames it leaves behind are
    ''' what get parsed after the modal dialog closes.
    ''' </summary>
    Private Sub Open_from_URL_menuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open_from_URL_menuitem.Click
        Dim CLIENT As New Net.WebClient

        FRD_page = New Open_from_Web
        ' Reset before each use so a result flag left by an earlier download cannot trigger a
        ' parse when the user closes the dialog without fetching anything.
        URL_file_written = False

        FRD_page.FRD_WebBrowser.Navigate("http://www.frd-library.example/Reference/FRD_data/FRD.php")
        ' ShowDialog blocks until the web dialog closes, so the checks below see its final state.
        FRD_page.ShowDialog()
        If URL_file_written = True Then
            ' Each branch then records the filename exactly as the matching file-menu handler
            ' does.
            If FRD_not_ZMA_flag = True Then
                getFRDdata(drivername, FRD_streamreader)
                Select Case driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab1.Text = FRD_filename
                    Case 1
                        Main.BCD.Spkr.driver2.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab2.Text = FRD_filename
                    Case 2
                        Main.BCD.Spkr.driver3.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab3.Text = FRD_filename
                    Case 3
                        Main.BCD.Spkr.driver4.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab4.Text = FRD_filename
                    Case 4
                        Main.BCD.Spkr.driver5.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab5.Text = FRD_filename
                    Case 5
                        Main.BCD.Spkr.driver6.FRD_file = FRD_filename
                        Me.Meas_File_textbox_tab6.Text = FRD_filename
                End Select
            Else
                getZMAdata(drivername, ZMA_streamreader)
                Select Case driver_index
                    Case 0
                        Main.BCD.Spkr.driver1.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab1.Text = ZMA_filename
                    Case 1
                        Main.BCD.Spkr.driver2.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab2.Text = ZMA_filename
                    Case 2
                        Main.BCD.Spkr.driver3.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab3.Text = ZMA_filename
                    Case 3
                        Main.BCD.Spkr.driver4.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab4.Text = ZMA_filename
                    Case 4
                        Main.BCD.Spkr.driver5.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab5.Text = ZMA_filename
                    Case 5
                        Main.BCD.Spkr.driver6.ZMA_file = ZMA_filename
                        Me.Imp_File_textbox_tab6.Text = ZMA_filename
                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' On double-click, an empty box opens a file dialog and stores the chosen file for driver 1; a
    ''' filled box re-reads the file named in the box without changing the stored path.
    ''' </summary>
    Private Sub Meas_File_textbox_tab1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Meas_File_textbox_tab1.DoubleClick
        If Meas_File_textbox_tab1.Text = "" Then
            Dim OpenFrdFileDiag As New OpenFileDialog
            OpenFrdFileDiag.Filter = "FRD Files (*.frd)|*.frd|Text Files (*.txt)|*.txt"
            OpenFrdFileDiag.Title = "Select " & drivername & " Response File"
            If OpenFrdFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FRD_file = OpenFrdFileDiag.OpenFile()
                If (FRD_file IsNot Nothing) Then
                    FRD_filename = OpenFrdFileDiag.FileName
                    FRD_file.Close()
                    FRD_streamreader = IO.File.OpenText(FRD_filename)
                    getFRDdata(drivername, FRD_streamreader)
                    Main.BCD.Spkr.driver1.FRD_file = FRD_filename
                    Me.Meas_File_textbox_tab1.Text = FRD_filename
                End If
            End If
        Else
            ' The path comes straight from the textbox; StreamReader throws if that file cannot be
            ' opened.
            FRD_filename = Me.Meas_File_textbox_tab1.Text
            If FRD_filename <> "" Then
                FRD_streamreader = New IO.StreamReader(FRD_filename)
                getFRDdata(Main.driver_enum.Driver1, FRD_streamreader)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs on double-click, not on text change: an empty box prompts for a driver 1 impedance
    ''' file, a filled one re-parses the named file.
    ''' </summary>
    Private Sub Imp_File_textbox_tab1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imp_File_textbox_tab1.DoubleClick
        If Imp_File_textbox_tab1.Text = "" Then
            Dim OpenZMAFileDiag As New OpenFileDialog
            OpenZMAFileDiag.Filter = "ZMA Files (*.zma)|*.zma|Text Files (*.txt)|*.txt"
            OpenZMAFileDiag.Title = "Select " & drivername & " Response File"
            If OpenZMAFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ZMA_file = OpenZMAFileDiag.OpenFile()
                If (ZMA_file IsNot Nothing) Then
                    ZMA_filename = OpenZMAFileDiag.FileName
                    ZMA_file.Close()
                    ZMA_streamreader = IO.File.OpenText(ZMA_filename)
                    getZMAdata(drivername, ZMA_streamreader)
                    Main.BCD.Spkr.driver1.ZMA_file = ZMA_filename
                    Me.Imp_File_textbox_tab1.Text = ZMA_filename
                End If
            End If
        Else
            ZMA_filename = Me.Imp_File_textbox_tab1.Text
            If ZMA_filename <> "" Then
                ZMA_streamreader = New IO.StreamReader(ZMA_filename)
                getZMAdata(Main.driver_enum.Driver1, ZMA_streamreader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Driver 2 frequency-response version of the double-click handler: prompt when the box is
    ''' empty, otherwise reload from its path.
    ''' </summary>
    Private Sub Meas_File_textbox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_File_textbox_tab2.DoubleClick
        If Meas_File_textbox_tab2.Text = "" Then
            Dim OpenFrdFileDiag As New OpenFileDialog
            OpenFrdFileDiag.Filter = "FRD Files (*.frd)|*.frd|Text Files (*.txt)|*.txt"
            OpenFrdFileDiag.Title = "Select " & drivername & " Response File"
            If OpenFrdFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FRD_file = OpenFrdFileDiag.OpenFile()
                If (FRD_file IsNot Nothing) Then
                    FRD_filename = OpenFrdFileDiag.FileName
                    FRD_file.Close()
                    FRD_streamreader = IO.File.OpenText(FRD_filename)
                    getFRDdata(drivername, FRD_streamreader)
                    Main.BCD.Spkr.driver2.FRD_file = FRD_filename
                    Me.Meas_File_textbox_tab2.Text = FRD_filename
                End If
            End If
        Else
            FRD_filename = Me.Meas_File_textbox_tab2.Text
            If FRD_filename <> "" Then
                FRD_streamreader = New IO.StreamReader(FRD_filename)
                getFRDdata(Main.driver_enum.Driver2, FRD_streamreader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Driver 2 impedance version: an empty box prompts for a file, a filled box re-reads the path
    ''' it shows.
    ''' </summary>
    Private Sub Imp_File_textbox_tab2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imp_File_textbox_tab2.DoubleClick
        If Imp_File_textbox_tab2.Text = "" Then
            Dim OpenZMAFileDiag As New OpenFileDialog
            OpenZMAFileDiag.Filter = "ZMA Files (*.zma)|*.zma|Text Files (*.txt)|*.txt"
            OpenZMAFileDiag.Title = "Select " & drivername & " Response File"
            If OpenZMAFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ZMA_file = OpenZMAFileDiag.OpenFile()
                If (ZMA_file IsNot Nothing) Then
                    ZMA_filename = OpenZMAFileDiag.FileName
                    ZMA_file.Close()
                    ZMA_streamreader = IO.File.OpenText(ZMA_filename)
                    getZMAdata(drivername, ZMA_streamreader)
                    Main.BCD.Spkr.driver2.ZMA_file = ZMA_filename
                    Me.Imp_File_textbox_tab2.Text = ZMA_filename
                End If
            End If
        Else
            ZMA_filename = Me.Imp_File_textbox_tab2.Text
            If ZMA_filename <> "" Then
                ZMA_streamreader = New IO.StreamReader(ZMA_filename)
                getZMAdata(Main.driver_enum.Driver2, ZMA_streamreader)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Driver 3 frequency-response version; the reload branch passes Main.driver_enum.Driver3 while
    ''' the dialog branch passes drivername.
    ''' </summary>
    Private Sub Meas_File_textbox_tab3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meas_File_textbox_tab3.DoubleClick
        If Meas_File_textbox_tab3.Text = "" Then
            Dim OpenFrdFileDiag As New OpenFileDialog
            OpenFrdFileDiag.Filter = "FRD Files (*.frd)|*.frd|Text Files (*.txt)|*.txt"
            OpenFrdFileDiag.Title = "Select " & drivername & " Response File"
            If OpenFrdFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FRD_file = OpenFrdFileDiag.OpenFile()
                If (FRD_file IsNot Nothing) Then
                    FRD_filename = OpenFrdFileDiag.FileName
                    FRD_file.Close()
                    FRD_streamreader = IO.File.OpenText(FRD_filename)
                    getFRDdata(drivername, FRD_streamreader)
                    Main.BCD.Spkr.driver3.FRD_file = FRD_filename
                    Me.Meas_File_textbox_tab3.Text = FRD_filename
                End If
            End If
        Else
            FRD_filename = Me.Meas_File_textbox_tab3.Text
            If FRD_filename <> "" Then
                FRD_streamreader = New IO.StreamReader(FRD_filename)
                getFRDdata(Main.driver_enum.Driver3, FRD_streamreader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Driver 3 impedance version, storing a newly chosen path in driver3.ZMA_file and the tab 3
    ''' textbox.
    ''' </summary>
    Private Sub Imp_File_textbox_tab3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imp_File_textbox_tab3.DoubleClick
        If Imp_File_textbox_tab3.Text = "" Then
            Dim OpenZMAFileDiag As New OpenFileDialog
            OpenZMAFileDiag.Filter = "ZMA Files (*.zma)|*.zma|Text Files (*.txt)|*.txt"
            OpenZMAFileDiag.Title = "Select " & drivername & " Response File"
            If OpenZMAFileDiag.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ZMA_file = OpenZMAFileDiag.OpenFile()
                If (ZMA_file IsNot Nothing) Then
                    ZMA_filename = OpenZMAFileDiag.FileName
                    ZMA_file.Close()
                    ZMA_streamreader = IO.File.OpenText(ZMA_filename)
                    getZMAdata(drivername, ZMA_streamreader)
                    Main.BCD.Spkr.driver3.ZMA_file = ZMA_filename
                    Me.Imp_File_textbox_tab3.Text = ZMA_filename
                End If
            End If
        Else
            ZMA_filename = Me.Imp_File_textbox_tab3.Text
            If ZMA_filename <> "" Then
                ZMA_streamreader = New IO.StreamReader(ZMA_filename)
                getZMAdata(Main.driver_enum.Driver3, ZMA_streamreader)
            End If
        End If
    End Sub


End Class
