Namespace Global.System.Data.SqlServerCe
    Public Class SqlCeConnection : Inherits System.Data.Common.DbConnection
        Public Sub New() : End Sub
        Public Sub New(s As String) : End Sub
        Public Overrides Property ConnectionString As String
        Public Overrides ReadOnly Property Database As String
        Public Overrides ReadOnly Property DataSource As String
        Public Overrides ReadOnly Property ServerVersion As String
        Public Overrides ReadOnly Property State As ConnectionState
        Public Overrides Sub ChangeDatabase(databaseName As String) : End Sub
        Public Overrides Sub Close() : End Sub
        Public Overrides Sub Open() : End Sub
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As Common.DbTransaction
            Return Nothing
        End Function
        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return Nothing
        End Function
    End Class
    Public Class SqlCeTransaction
    End Class
    Public Class SqlCeParameter
        Public Sub New(a, b, c, d, e, f, g, h, i, j) : End Sub
        Public Property Value As Object
    End Class
    Public Class SqlCeCommand
        Public Property Connection As SqlCeConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public Property Transaction As SqlCeTransaction
        Public Property Parameters As New Collections.Generic.List(Of SqlCeParameter)
        Public Function ExecuteNonQuery() As Integer
            Return 0
        End Function
    End Class
    Public Class SqlCeDataAdapter
        Inherits System.ComponentModel.Component
        Public ReadOnly Property TableMappings As New Common.DataTableMappingCollection
        Public Property SelectCommand As SqlCeCommand
        Public Property InsertCommand As SqlCeCommand
        Public Property UpdateCommand As SqlCeCommand
        Public Property DeleteCommand As SqlCeCommand
        Public Function Fill(t As DataTable) As Integer
            Return 0
        End Function
        Public Function Update(t As DataTable) As Integer
            Return 0
        End Function
        Public Function Update(t As DataRow()) As Integer
            Return 0
        End Function
        Public Function Update(t As DataSet, s As String) As Integer
            Return 0
        End Function
    End Class
End Namespace
Public Class PR_dataDataSet
    Inherits DataSet
    Public Passive_Radiators As Passive_RadiatorsDataTable
    Public Class Passive_RadiatorsDataTable
        Inherits DataTable
    End Class
End Class
Namespace PR_dataDataSetTableAdapters
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum
        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property Passive_RadiatorsTableAdapter As Passive_RadiatorsTableAdapter
        Public Function UpdateAll(d As PR_dataDataSet) As Integer
            Return 0
        End Function
    End Class
End Namespace
' TEMPORARY compile placeholder: issue 4 replaces everything in this file.
Public Class Driver_dataview
    Inherits Form
    Public Shared CSV_map(31) As Integer
    Public Driver_dataDataSet As New Driver_dataDataSet
End Class
Public Class DB_Copyright
    Inherits Form
End Class
