''' <summary>
''' Lets the user choose which spreadsheet column letter feeds each driver field, and loads a
''' comma-separated file into the Drivers table of the data set held by Driver_dataview. On load,
''' each mapping textbox is filled from Driver_dataview.CSV_map through convert_to_col. Typing in a
''' focused textbox writes back through Change_mapping and convert_to_index, with 32 meaning no
''' column. Import runs from the menu: a file dialog picks the file, then getCSVdata clears Drivers
''' and adds one row per line. getCSVdata splits each line on commas into 29 fields by fixed
''' position in CSV_field_enum order, without consulting CSV_map.
''' </summary>
Public Class DB_Manage

    ''' <summary>
    ''' The colours are set first and the textboxes filled last. The textboxes are not focused while
    ''' Initialize_form sets their Text, so the TextChanged handlers fire but Change_mapping leaves
    ''' the map alone.
    ''' </summary>
    Private Sub DB_Manage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Color_Chooser.Color_set(Me)
        Preset_Column_Mapping = preset_enum.All
        Initialize_form()


    End Sub
    Public Enum preset_enum
        Minimal_TS_data
        TS_and_metadata
        TS_data_and_Links
        All
    End Enum
    ''' <summary>
    ''' Shared, so one value serves every instance of the form; each Load sets it back to All.
    ''' </summary>
    Public Shared Preset_Column_Mapping As preset_enum
    ''' <summary>
    ''' Members run from 0 (Size) to 28 (Vendor_Link), matching the field positions getCSVdata reads
    ''' from a line; for example, Mfg = 2 is the third comma-separated field. The mapping textboxes
    ''' use their own 0 to 27 order, which has no Name slot, so their indices are not these values.
    ''' </summary>
    Public Enum CSV_field_enum
        Size
        Name
        Mfg
        Part_Number
        Link
        FRD_File
        Imp
        Power
        SPL_1W_1M
        Xmax
        Fs
        Vas
        Qts
        Qes
        Qms
        Sd
        Re
        Le
        Mms
        Cms
        Rms
        BL
        Author
        Last_Ver_Date
        Prod_Status
        My_entry
        Description_1
        Description_2
        Vendor_Link
    End Enum
    Public Shared CSV_field As CSV_field_enum


    ''' <summary>
    ''' Writes slots 0 to 31, so CSV_map must hold at least 32 entries. Slot k gets column k, so
    ''' slot 3 shows as "D". Slots 28 to 31 have no textbox, and convert_to_col turns them into
    ''' blanks. This form's Load does not call it; the map keeps whatever values it already holds.
    ''' </summary>
    Public Sub Initialize_mapping()
        ' initialize CSV_map so each field maps to its own column
        Dim t_count As Integer
        For t_count = 0 To 31

            Driver_dataview.CSV_map(t_count) = t_count
        Next





    End Sub

    ''' <summary>
    ''' Reads slots 0 to 27 in textbox order (Size, Mfg, Part number, and so on), so slot 1 is Mfg
    ''' here. A slot holding 32 or any value outside 0 to 27 shows as an empty box. For example,
    ''' after typing "zz", the map holds 32 but the box still shows "zz" until this runs again and
    ''' blanks it.
    ''' </summary>
    Public Sub Initialize_form()
        Size_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(0))
        Mfg_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(1))
        Part_number_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(2))
        Link_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(3))
        FRD_File_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(4))
        Imp_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(5))
        Power_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(6))
        SPL_1W_1M_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(7))
        Xmax_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(8))
        Fs_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(9))
        Vas_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(10))
        Qts_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(11))
        Qes_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(12))
        Qms_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(13))
        Sd_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(14))
        Re_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(15))
        Le_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(16))
        Mms_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(17))
        Cms_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(18))
        Rms_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(19))
        BL_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(20))
        Author_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(21))
        Last_Ver_Date_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(22))
        Prod_Status_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(23))
        My_entry_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(24))
        Description_1_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(25))
        Description_2_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(26))
        Vendor_Link_map_textbox.Text = convert_to_col(Driver_dataview.CSV_map(27))
    End Sub
   
    ''' <summary>
    ''' The parameter is an untyped Object, so Select Case compares it late-bound against integers.
    ''' 0 to 25 give single letters and 26 and 27 give "AA" and "AB"; for example, CSV_map(9) = 9
    ''' gives "J". Every other value, including the 32 no-column value, gives "".
    ''' </summary>
    Public Function convert_to_col(ByVal field) As String

        Select Case field
            Case 0
                Return "A"
            Case 1
                Return "B"
            Case 2
                Return "C"
            Case 3
                Return "D"
            Case 4
                Return "E"
            Case 5
                Return "F"
            Case 6
                Return "G"
            Case 7
                Return "H"
            Case 8
                Return "I"
            Case 9
                Return "J"
            Case 10
                Return "K"
            Case 11
                Return "L"
            Case 12
                Return "M"
            Case 13
                Return "N"
            Case 14
                Return "O"
            Case 15
                Return "P"
            Case 16
                Return "Q"
            Case 17
                Return "R"
            Case 18
                Return "S"
            Case 19
                Return "T"
            Case 20
                Return "U"
            Case 21
                Return "V"
            Case 22
                Return "W"
            Case 23
                Return "X"
            Case 24
                Return "Y"
            Case 25
                Return "Z"
            Case 26
                Return "AA"
            Case 27
                Return "AB"
            Case 32 ' empty field
                Return ""
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' The reverse of convert_to_col for A to AB. Only all-upper or all-lower text matches, and
    ''' nothing is trimmed, so "ab" gives 27 but "Ab" or " B" falls through to 32. Empty and unknown
    ''' text both return 32, which convert_to_col turns back into "".
    ''' </summary>
    Public Function convert_to_index(ByVal text) As Integer

        Select Case text
            Case "A", "a"
                Return 0
            Case "B", "b"
                Return 1
            Case "C", "c"
                Return 2
            Case "D", "d"
                Return 3
            Case "E", "e"
                Return 4
            Case "F", "f"
                Return 5
            Case "G", "g"
                Return 6
            Case "H", "h"
                Return 7
            Case "I", "i"
                Return 8
            Case "J", "j"
                Return 9
            Case "K", "k"
                Return 10
            Case "L", "l"
                Return 11
            Case "M", "m"
                Return 12
            Case "N", "n"
                Return 13
            Case "O", "o"
                Return 14
            Case "P", "p"
                Return 15
            Case "Q", "q"
                Return 16
            Case "R", "r"
                Return 17
            Case "S", "s"
                Return 18
            Case "T", "t"
                Return 19
            Case "U", "u"
                Return 20
            Case "V", "v"
                Return 21
            Case "W", "w"
                Return 22
            Case "X", "x"
                Return 23
            Case "Y", "y"
                Return 24
            Case "Z", "z"
                Return 25
            Case "AA", "aa"
                Return 26
            Case "AB", "ab"
                Return 27
            Case ""
                Return 32
            Case Else
                Return 32
        End Select

    End Function

    ''' <summary>
    ''' Creates a new instance on each click and blocks this form until it is closed.
    ''' </summary>
    Private Sub Copyright_MenuItem_Click(sender As Object, e As EventArgs) Handles Copyright_MenuItem.Click
        Dim copyright_form As New DB_Copyright
        copyright_form.ShowDialog()
    End Sub

    Private Sub CreateNew_MenuItem_Click(sender As Object, e As EventArgs) Handles CreateNew_MenuItem.Click
    End Sub

    ''' <summary>
    ''' Each handler below passes a fixed slot index that must equal the index Initialize_form reads
    ''' for the same textbox; changing one without the other shows one slot and edits another.
    ''' </summary>
    Private Sub Size_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Size_map_textbox.TextChanged
        Change_mapping(Size_map_textbox, Size_map_textbox.Text, 0)
    End Sub

    Private Sub Mfg_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Mfg_map_textbox.TextChanged
        Change_mapping(Mfg_map_textbox, Mfg_map_textbox.Text, 1)
    End Sub

    Private Sub Part_number_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Part_number_map_textbox.TextChanged
        Change_mapping(Part_number_map_textbox, Part_number_map_textbox.Text, 2)
    End Sub

    Private Sub Link_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Link_map_textbox.TextChanged
        Change_mapping(Link_map_textbox, Link_map_textbox.Text, 3)
    End Sub

    Private Sub FRD_File_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles FRD_File_map_textbox.TextChanged
        Change_mapping(FRD_File_map_textbox, FRD_File_map_textbox.Text, 4)
    End Sub

    Private Sub Imp_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Imp_map_textbox.TextChanged
        Change_mapping(Imp_map_textbox, Imp_map_textbox.Text, 5)
    End Sub

    Private Sub Power_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Power_map_textbox.TextChanged
        Change_mapping(Power_map_textbox, Power_map_textbox.Text, 6)
    End Sub

    Private Sub SPL_1W_1M_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles SPL_1W_1M_map_textbox.TextChanged
        Change_mapping(SPL_1W_1M_map_textbox, SPL_1W_1M_map_textbox.Text, 7)
    End Sub

    Private Sub Xmax_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Xmax_map_textbox.TextChanged
        Change_mapping(Xmax_map_textbox, Xmax_map_textbox.Text, 8)
    End Sub

    Private Sub Fs_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Fs_map_textbox.TextChanged
        Change_mapping(Fs_map_textbox, Fs_map_textbox.Text, 9)
    End Sub

    Private Sub Vas_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Vas_map_textbox.TextChanged
        Change_mapping(Vas_map_textbox, Vas_map_textbox.Text, 10)
    End Sub

    Private Sub Qts_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Qts_map_textbox.TextChanged
        Change_mapping(Qts_map_textbox, Qts_map_textbox.Text, 11)
    End Sub

    Private Sub Qes_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Qes_map_textbox.TextChanged
        Change_mapping(Qes_map_textbox, Qes_map_textbox.Text, 12)
    End Sub

    Private Sub Qms_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Qms_map_textbox.TextChanged
        Change_mapping(Qms_map_textbox, Qms_map_textbox.Text, 13)
    End Sub

    Private Sub Sd_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Sd_map_textbox.TextChanged
        Change_mapping(Sd_map_textbox, Sd_map_textbox.Text, 14)
    End Sub

    Private Sub Re_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Re_map_textbox.TextChanged
        Change_mapping(Re_map_textbox, Re_map_textbox.Text, 15)
    End Sub

    Private Sub Le_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Le_map_textbox.TextChanged
        Change_mapping(Le_map_textbox, Le_map_textbox.Text, 16)
    End Sub

    Private Sub Mms_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Mms_map_textbox.TextChanged
        Change_mapping(Mms_map_textbox, Mms_map_textbox.Text, 17)
    End Sub

    Private Sub Cms_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Cms_map_textbox.TextChanged
        Change_mapping(Cms_map_textbox, Cms_map_textbox.Text, 18)
    End Sub

    Private Sub Rms_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Rms_map_textbox.TextChanged
        Change_mapping(Rms_map_textbox, Rms_map_textbox.Text, 19)
    End Sub

    Private Sub BL_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles BL_map_textbox.TextChanged
        Change_mapping(BL_map_textbox, BL_map_textbox.Text, 20)
    End Sub

    Private Sub Author_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Author_map_textbox.TextChanged
        Change_mapping(Author_map_textbox, Author_map_textbox.Text, 21)
    End Sub

    Private Sub Last_Ver_Date_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Last_Ver_Date_map_textbox.TextChanged
        Change_mapping(Last_Ver_Date_map_textbox, Last_Ver_Date_map_textbox.Text, 22)
    End Sub

    Private Sub Prod_Status_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Prod_Status_map_textbox.TextChanged
        Change_mapping(Prod_Status_map_textbox, Prod_Status_map_textbox.Text, 23)
    End Sub

    Private Sub My_entry_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles My_entry_map_textbox.TextChanged
        Change_mapping(My_entry_map_textbox, My_entry_map_textbox.Text, 24)
    End Sub

    Private Sub Description_1_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Description_1_map_textbox.TextChanged
        Change_mapping(Description_1_map_textbox, Description_1_map_textbox.Text, 25)
    End Sub

    Private Sub Description_2_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Description_2_map_textbox.TextChanged
        Change_mapping(Description_2_map_textbox, Description_2_map_textbox.Text, 26)
    End Sub

    Private Sub Vendor_Link_map_textbox_TextChanged(sender As Object, e As EventArgs) Handles Vendor_Link_map_textbox.TextChanged
        Change_mapping(Vendor_Link_map_textbox, Vendor_Link_map_textbox.Text, 27)
    End Sub
    ''' <summary>
    ''' The parameters are untyped, so textbox.focused and the comparisons are late-bound. The focus
    ''' check keeps programmatic Text updates from writing back, so only user typing reaches the
    ''' map. Each keystroke updates the slot: typing "AB" first stores 0 for "A", then 27.
    ''' </summary>
    Sub Change_mapping(ByVal textbox, ByVal text, ByVal index)
        If textbox.focused Then
        ' Empty text maps straight to 32, the value convert_to_col shows as a blank box.
        If text = "" Then
            Driver_dataview.CSV_map(index) = 32
        Else
            Driver_dataview.CSV_map(index) = convert_to_index(text)
            End If
        End If
    End Sub

    Private Sub Refresh_Button_Click(sender As Object, e As EventArgs) Handles Refresh_Button.Click
        Initialize_form()
    End Sub
    
    ''' <summary>
    ''' Cancelling the dialog leaves Drivers untouched. The stream from OpenFile is not read; it
    ''' stays open while getCSVdata reads the same file by name. The Finally closes it even if the
    ''' import throws, and the exception still leaves this handler.
    ''' </summary>
    Private Sub Import_CSV_MenuItem_Click(sender As Object, e As EventArgs) Handles Import_CSV_MenuItem.Click
        Dim myStream As System.IO.Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        Dim str_file As String
            openFileDialog1.Filter = "CSV Files (*.csv)|*.csv|Text Files (*.txt)|*.txt"
            openFileDialog1.Title = "Select Comma Separated Variable (CSV) File"
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    Try
                    str_file = openFileDialog1.FileName
                    getCSVdata(str_file)
                    Finally
                    myStream.Close()
                    End Try
                End If
            End If
       
    End Sub

    ''' <summary>
    ''' Reads the file line by line and turns each line into one Drivers row, taking field n from
    ''' the n-th comma-separated piece. Every line becomes a row, including any header line, whose
    ''' numeric fields come out as 0.
    ''' </summary>
    Public Sub getCSVdata(ByVal filename)
        Dim temp_value As String
        ' Bound 28 gives 29 elements, indices 0 to 28, one per CSV_field_enum member.
        Dim data_array(28) As String
        ' Positions are 1-based because InStr and Mid count from 1.
        Dim last_comma As Integer = 1
        Dim this_comma As Integer = 0
        Dim driver_row As Driver_dataDataSet.DriversRow

        Dim file_reader As System.IO.StreamReader
        ' The Finally closes the reader whether or not parsing succeeds.
        file_reader = System.IO.File.OpenText(filename)
        Try

        ' Existing rows are removed before any line is read. If a later line throws, the table
        ' holds only the rows added so far, still in Added state, because AcceptChanges is not
        ' reached.
        Driver_dataview.Driver_dataDataSet.Drivers.Clear()
        Do While file_reader.EndOfStream = False
            temp_value = file_reader.ReadLine
            last_comma = 1
            ' Trace for "10,Woof,Acme": field 0 spans positions 1 to 2 ("10"), and field 1 starts
            ' at 4 and ends before the comma at 8 ("Woof"). Field 2 starts at 9, finds no comma
            ' and ends at length+1 = 13 ("Acme"). Fields 3 to 28 are "". Commas are the only
            ' delimiter, quote characters stay in the text, and text after a 29th comma is not
            ' read.
            For index = 0 To 28

                this_comma = InStr(last_comma, temp_value, ",")
                ' With no comma left, the field runs to the end of the line. Math.Max keeps the
                ' end from falling before last_comma once the line is used up, so the length below
                ' is zero rather than negative.
                If this_comma = 0 Then this_comma = Math.Max(Len(temp_value) + 1, last_comma)
                ' A zero length, or a start past the end of the line, makes Mid return "".
                data_array(index) = Mid(temp_value, last_comma, this_comma - last_comma)
                last_comma = this_comma + 1
            Next
            ' The new row is detached until Rows.Add, so a failure while filling it adds nothing.
            driver_row = Driver_dataview.Driver_dataDataSet.Drivers.NewDriversRow
            ' Val reads the leading number and ignores the rest: "8 ohm" gives 8, and "" or text
            ' gives 0. It always uses "." as the decimal point, whatever the culture.
            driver_row.Driver_Size = Val(data_array(0))
            driver_row.Driver_Name = data_array(1)
            driver_row.Mfg = data_array(2)
            driver_row.Part_Number = data_array(3)
            driver_row.Link = data_array(4)
            driver_row.FRD_Filename = data_array(5)
            driver_row.Impedance = Val(data_array(6))
            driver_row.Power_Rating = Val(data_array(7))
            driver_row._SPL__1W_1M = Val(data_array(8))
            driver_row.Xmax = Val(data_array(9))
            driver_row.Fs = Val(data_array(10))
            driver_row.Vas = Val(data_array(11))
            driver_row.Qts = Val(data_array(12))
            driver_row.Qes = Val(data_array(13))
            driver_row.Qms = Val(data_array(14))
            driver_row.Sd = Val(data_array(15))
            driver_row.Re = Val(data_array(16))
            driver_row.Le = Val(data_array(17))
            driver_row.Mms = Val(data_array(18))
            driver_row.Cms = Val(data_array(19))
            driver_row.Rms = Val(data_array(20))
            driver_row.BL = Val(data_array(21))
            driver_row.Author = data_array(22)
            ' Stored as read; the date text is not parsed.
            driver_row.Last_Verified_Date = data_array(23)
            driver_row.Production_Status = data_array(24)
            driver_row.My_entry = data_array(25)
            driver_row.Description1 = data_array(26)
            driver_row.Description2 = data_array(27)
            driver_row.Vendor_Link = data_array(28)
            Driver_dataview.Driver_dataDataSet.Drivers.Rows.Add(driver_row)
        Loop
        ' Marks every loaded row Unchanged, so the imported rows carry no pending Added state.
        Driver_dataview.Driver_dataDataSet.Drivers.AcceptChanges()
        Finally
            file_reader.Close()
        End Try
    End Sub
End Class
