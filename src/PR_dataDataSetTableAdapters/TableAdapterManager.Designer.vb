Option Strict Off
Option Explicit On

Namespace PR_dataDataSetTableAdapters
    
    '''<summary>
    '''Writes the changed rows of a PR_dataDataSet back to the database through its table adapter.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _updateOrder As UpdateOrderOption
        
        Private _passive_RadiatorsTableAdapter As Passive_RadiatorsTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property
        
        Public Property Passive_RadiatorsTableAdapter() As Passive_RadiatorsTableAdapter
            Get
                Return Me._passive_RadiatorsTableAdapter
            End Get
            Set
                Me._passive_RadiatorsTableAdapter = value
            End Set
        End Property
        
        '''<summary>
        '''Kept for the designer; no copy of the data set is made here.
        '''</summary>
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        '''<summary>
        '''Writes added, changed and deleted rows, added and changed ones in UpdateOrder, deleted
        '''ones last. Returns the number of rows written.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As PR_dataDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim table As Global.System.Data.DataTable = dataSet.Passive_Radiators
            Dim added() As Global.System.Data.DataRow = table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
            Dim changed() As Global.System.Data.DataRow = table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
            Dim deleted() As Global.System.Data.DataRow = table.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
            Dim result As Integer = 0
            If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                result = (result + Me.Update_rows(changed))
                result = (result + Me.Update_rows(added))
            Else
                result = (result + Me.Update_rows(added))
                result = (result + Me.Update_rows(changed))
            End If
            result = (result + Me.Update_rows(deleted))
            Return result
        End Function
        
        Private Function Update_rows(ByVal rows() As Global.System.Data.DataRow) As Integer
            If (rows.Length = 0) Then
                Return 0
            End If
            Return Me._passive_RadiatorsTableAdapter.Update(rows)
        End Function
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        Public Enum UpdateOrderOption
            
            InsertUpdateDelete = 0
            
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
