' A stand-in for SQL Server Compact (System.Data.SqlServerCe), which is a Windows-only native
' engine. It has only the members the program's table adapters call, and hands each call on to
' SQLite through Mono.Data.Sqlite, so the adapters' SQL runs as it is and Fill, Update, Insert and
' Delete really read and write the database file.
'
' The connection string keeps its SQL Server Compact form: "Data Source=|DataDirectory|\x.sdf".
' |DataDirectory| is the AppDomain's "DataDirectory" value when one is set, otherwise the
' program's folder. The .sdf file is an SQLite file. When it does not exist yet and a file of the
' same name ending in .sql sits beside it, the database is created from that schema file.

Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteConnection()
        Private _connectionString As String

        Public Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
                Dim file_name As String = Database_path(value)
                Dim sqlite_string As String = "Data Source=" & file_name & ";Version=3"
                Create_from_schema(file_name, sqlite_string)
                Inner.ConnectionString = sqlite_string
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

        ''' <summary>
        ''' Takes the Data Source of an SQL Server Compact connection string and turns it into a
        ''' full path for this system. Other keys (password, size limits) have no SQLite meaning.
        ''' </summary>
        Private Shared Function Database_path(ByVal connection_string As String) As String
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connection_string
            Dim source As String = CStr(builder("Data Source"))
            Const data_directory As String = "|DataDirectory|"
            If source.StartsWith(data_directory, StringComparison.OrdinalIgnoreCase) Then
                Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                source = Path.Combine(folder, source.Substring(data_directory.Length).TrimStart("\"c, "/"c))
            End If
            Return source.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Shared Sub Create_from_schema(ByVal file_name As String, ByVal sqlite_string As String)
            Dim schema_file As String = Path.ChangeExtension(file_name, ".sql")
            If File.Exists(file_name) OrElse Not File.Exists(schema_file) Then Exit Sub
            Using connection As New SqliteConnection(sqlite_string)
                connection.Open()
                Using command As SqliteCommand = connection.CreateCommand()
                    command.CommandText = File.ReadAllText(schema_file)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Only named by the table adapters; nothing begins a transaction.
    ''' </summary>
    Public NotInheritable Class SqlCeTransaction
        Private Sub New()
        End Sub
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteCommand()
        Private _connection As SqlCeConnection
        Private ReadOnly _parameters As New SqlCeParameterCollection(Me)

        Public Property Connection() As SqlCeConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As SqlCeConnection)
                _connection = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property CommandType() As CommandType
            Get
                Return Inner.CommandType
            End Get
            Set(ByVal value As CommandType)
                Inner.CommandType = value
            End Set
        End Property

        Public Property Transaction() As SqlCeTransaction

        Public ReadOnly Property Parameters() As SqlCeParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly _owner As SqlCeCommand
        Private ReadOnly _items As New List(Of SqlCeParameter)

        Friend Sub New(ByVal owner As SqlCeCommand)
            _owner = owner
        End Sub

        Public Function Add(ByVal parameter As SqlCeParameter) As SqlCeParameter
            _items.Add(parameter)
            _owner.Inner.Parameters.Add(parameter.Inner)
            Return parameter
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class SqlCeParameter
        Friend ReadOnly Inner As SqliteParameter

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Inner = New SqliteParameter(parameterName, To_DbType(dbType), size, direction, isNullable, precision, scale, sourceColumn, sourceVersion, value)
        End Sub

        Public Property Value() As Object
            Get
                Return Inner.Value
            End Get
            Set(ByVal value As Object)
                Inner.Value = value
            End Set
        End Property

        ''' <summary>
        ''' The SQL Server types the adapters use, and String for any other.
        ''' </summary>
        Private Shared Function To_DbType(ByVal type As SqlDbType) As DbType
            Select Case type
                Case SqlDbType.Float
                    Return DbType.Double
                Case SqlDbType.Bit
                    Return DbType.Boolean
                Case SqlDbType.DateTime
                    Return DbType.DateTime
                Case Else
                    Return DbType.String
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Fill and Update are SQLite's own data adapter's, so rows, table mappings and the source
    ''' columns of the parameters work as in any ADO.NET adapter.
    ''' </summary>
    Public Class SqlCeDataAdapter
        Implements IDisposable

        Private ReadOnly Inner As New SqliteDataAdapter()
        Private _selectCommand, _insertCommand, _updateCommand, _deleteCommand As SqlCeCommand

        Public ReadOnly Property TableMappings() As Common.DataTableMappingCollection
            Get
                Return Inner.TableMappings
            End Get
        End Property

        Public Property SelectCommand() As SqlCeCommand
            Get
                Return _selectCommand
            End Get
            Set(ByVal value As SqlCeCommand)
                _selectCommand = value
                Inner.SelectCommand = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property InsertCommand() As SqlCeCommand
            Get
                Return _insertCommand
            End Get
            Set(ByVal value As SqlCeCommand)
                _insertCommand = value
                Inner.InsertCommand = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property UpdateCommand() As SqlCeCommand
            Get
                Return _updateCommand
            End Get
            Set(ByVal value As SqlCeCommand)
                _updateCommand = value
                Inner.UpdateCommand = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property DeleteCommand() As SqlCeCommand
            Get
                Return _deleteCommand
            End Get
            Set(ByVal value As SqlCeCommand)
                _deleteCommand = value
                Inner.DeleteCommand = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataRows() As DataRow) As Integer
            Return Inner.Update(dataRows)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
