''' <summary>
''' The driver and passive-radiator databases, each test on fresh files: the shipped schemas are
''' copied to a folder of its own, which |DataDirectory| then names.
''' </summary>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance gets its own GUID-named folder. xUnit builds a new instance for
    ''' every test, so no two tests share database files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "psd_db_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Copies the two shipped .sql schemas from the test output directory into the private folder.
    ''' It then points the DataDirectory slot at that folder, so connection strings built on
    ''' |DataDirectory| resolve there.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(folder)
        For Each schema As String In {"Driver_data.sql", "PR_data.sql"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, schema), Path.Combine(folder, schema))
        Next
        ' This has to run before any table adapter opens a connection, or the adapters would
        ' resolve the path to another folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
    End Sub

    ''' <summary>
    ''' Clears the DataDirectory slot, then deletes the folder recursively. That also removes the
    ''' .sdf files the adapters created next to the schemas.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Fills the row's required columns and leaves the others, such as Sd, as null. It then adds
    ''' the row to the table, so the row is in the Added state. An adapter Update inserts it, and
    ''' callers that never save can still use it in memory.
    ''' </summary>
    Private Shared Function New_driver(ByVal table As Driver_dataDataSet.DriversDataTable) As Driver_dataDataSet.DriversRow
        Dim driver As Driver_dataDataSet.DriversRow = table.NewDriversRow
        driver.Driver_Name = "Test 10 inch"
        driver.Mfg = "Test maker"
        driver.Part_Number = "T-10"
        driver.Fs = 28.5
        driver.Vas = 61.2
        driver.Qts = 0.37
        driver.Qes = 0.41
        driver.Re = 5.6
        driver.Xmax = 8
        driver.My_entry = True
        table.AddDriversRow(driver)
        Return driver
    End Function

    <Fact>
    Public Sub A_saved_driver_is_read_back_by_a_new_adapter()
        Dim data As New Driver_dataDataSet
        Dim adapter As New Driver_dataDataSetTableAdapters.DriversTableAdapter
        adapter.Fill(data.Drivers)
        ' A fresh copy of the schema starts empty, so the one row read back later can only be the
        ' one saved here.
        Assert.Equal(0, data.Drivers.Count)
        New_driver(data.Drivers)
        Assert.Equal(1, adapter.Update(data.Drivers))

        ' A second, new adapter reads from the file, not from the first adapter's data set. This
        ' shows the row was written to disk.
        Dim read_back As Driver_dataDataSet.DriversDataTable = New Driver_dataDataSetTableAdapters.DriversTableAdapter().GetData()
        Assert.Equal(1, read_back.Count)
        Assert.Equal("Test 10 inch", read_back(0).Driver_Name)
        Assert.Equal("T-10", read_back(0).Part_Number)
        Assert.Equal(28.5, read_back(0).Fs)
        Assert.Equal(0.37, read_back(0).Qts)
        Assert.True(read_back(0).My_entry)
        Assert.True(read_back(0).IsSdNull)
        Assert.True(File.Exists(Path.Combine(folder, "Driver_data.sdf")))
    End Sub

    <Fact>
    Public Sub A_passive_radiator_saved_through_the_manager_is_read_back()
        Dim data As New PR_dataDataSet
        Dim adapter As New PR_dataDataSetTableAdapters.Passive_RadiatorsTableAdapter
        Dim manager As New PR_dataDataSetTableAdapters.TableAdapterManager
        manager.Passive_RadiatorsTableAdapter = adapter
        adapter.Fill(data.Passive_Radiators)
        ' Values go in the table's column order; the two DBNull.Value entries leave those columns
        ' empty.
        data.Passive_Radiators.Rows.Add("Test PR", "Test maker", "P-12", 19.5, 80.0, 480.0, DBNull.Value, DBNull.Value, 6.0, 120.0, 14.0)
        ' UpdateAll only reaches the table through the adapter assigned to the manager above. The
        ' result is the count of rows written, here the single insert.
        Assert.Equal(1, manager.UpdateAll(data))

        Dim read_back As PR_dataDataSet.Passive_RadiatorsDataTable = New PR_dataDataSetTableAdapters.Passive_RadiatorsTableAdapter().GetData()
        Assert.Equal(1, read_back.Rows.Count)
        Assert.Equal("Test PR", read_back.Rows(0)("PR_name"))
        Assert.Equal(19.5, read_back.Rows(0)("Fs"))
        Assert.Equal(120.0, read_back.Rows(0)("Mms"))
        Assert.Equal(DBNull.Value, read_back.Rows(0)("Rms"))
    End Sub

    <Fact>
    Public Sub Picking_a_driver_for_driver1_copies_its_name_and_parameters()
        Dim data As New Driver_dataDataSet
        Dim driver As Driver_dataDataSet.DriversRow = New_driver(data.Drivers)
        ' Must be set before Pick_driver, which uses it to choose the driver that receives the
        ' row. The row is never saved, so only the in-memory values are used.
        Who_Called_the_Database = Caller_enum.Driver1
        Using view As New Driver_dataview
            view.Pick_driver(driver)
        End Using

        Assert.Equal("Test 10 inch", BCD.Spkr.driver1.driver_name)
        Assert.Equal("Test maker", BCD.Spkr.driver1.Manufacturer)
        Assert.Equal("T-10", BCD.Spkr.driver1.Model)
        Assert.Equal(28.5, BCD.Spkr.driver1.TS_Parameters.Fs)
        Assert.Equal(61.2, BCD.Spkr.driver1.TS_Parameters.Vas)
        Assert.Equal(0.37, BCD.Spkr.driver1.TS_Parameters.Qts)
        Assert.Equal(5.6, BCD.Spkr.driver1.TS_Parameters.Re)
        Assert.Equal(8.0, BCD.Spkr.driver1.TS_Parameters.Xmax)
    End Sub

End Class
