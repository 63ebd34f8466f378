<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Driver_dataview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Driver_dataDataSet = New PSD_Lite.Driver_dataDataSet()
        Me.DriversBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DriversTableAdapter = New PSD_Lite.Driver_dataDataSetTableAdapters.DriversTableAdapter()
        Me.DriversBindingNavigator = New System.Windows.Forms.BindingNavigator(True)
        Me.DriversBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.Use_driver_Button = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.DriversDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.Driver_dataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriversBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DriversBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DriversBindingNavigator.SuspendLayout()
        CType(Me.DriversDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Driver_dataDataSet
        '
        Me.Driver_dataDataSet.DataSetName = "Driver_dataDataSet"
        Me.Driver_dataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DriversBindingSource
        '
        Me.DriversBindingSource.DataMember = "Drivers"
        Me.DriversBindingSource.DataSource = Me.Driver_dataDataSet
        '
        'DriversTableAdapter
        '
        Me.DriversTableAdapter.ClearBeforeFill = True
        '
        'DriversBindingNavigator
        '
        Me.DriversBindingNavigator.BindingSource = Me.DriversBindingSource
        Me.DriversBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DriversBindingNavigatorSaveItem, Me.Use_driver_Button, Me.ToolStripButton1})
        Me.DriversBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.DriversBindingNavigator.Name = "DriversBindingNavigator"
        Me.DriversBindingNavigator.Size = New System.Drawing.Size(912, 25)
        Me.DriversBindingNavigator.TabIndex = 0
        Me.DriversBindingNavigator.Text = "BindingNavigator1"
        '
        'DriversBindingNavigatorSaveItem
        '
        Me.DriversBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DriversBindingNavigatorSaveItem.Name = "DriversBindingNavigatorSaveItem"
        Me.DriversBindingNavigatorSaveItem.Size = New System.Drawing.Size(35, 22)
        Me.DriversBindingNavigatorSaveItem.Text = "Save"
        Me.DriversBindingNavigatorSaveItem.ToolTipText = "Save Data"
        '
        'Use_driver_Button
        '
        Me.Use_driver_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Use_driver_Button.Name = "Use_driver_Button"
        Me.Use_driver_Button.Size = New System.Drawing.Size(70, 22)
        Me.Use_driver_Button.Text = "Use driver"
        Me.Use_driver_Button.ToolTipText = "Use the current row's driver"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.DarkRed
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripButton1.Text = "Done"
        '
        'DriversDataGridView
        '
        Me.DriversDataGridView.AllowUserToAddRows = False
        Me.DriversDataGridView.AutoGenerateColumns = True
        Me.DriversDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DriversDataGridView.DataSource = Me.DriversBindingSource
        Me.DriversDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DriversDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.DriversDataGridView.Name = "DriversDataGridView"
        Me.DriversDataGridView.Size = New System.Drawing.Size(912, 388)
        Me.DriversDataGridView.TabIndex = 1
        '
        'Driver_dataview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 413)
        Me.Controls.Add(Me.DriversDataGridView)
        Me.Controls.Add(Me.DriversBindingNavigator)
        Me.Name = "Driver_dataview"
        Me.Text = "Driver database"
        CType(Me.Driver_dataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriversBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DriversBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DriversBindingNavigator.ResumeLayout(False)
        Me.DriversBindingNavigator.PerformLayout()
        CType(Me.DriversDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Driver_dataDataSet As PSD_Lite.Driver_dataDataSet
    Friend WithEvents DriversBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DriversTableAdapter As PSD_Lite.Driver_dataDataSetTableAdapters.DriversTableAdapter
    Friend WithEvents DriversBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents DriversBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Use_driver_Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DriversDataGridView As System.Windows.Forms.DataGridView
End Class
