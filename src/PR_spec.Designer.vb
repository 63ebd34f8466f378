<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PR_spec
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
        Me.Driver_table = New System.Windows.Forms.TableLayoutPanel()
        Me.Name_TextBox = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Fs_TextBox = New System.Windows.Forms.TextBox()
        Me.PR_Vas_TextBox = New System.Windows.Forms.TextBox()
        Me.Rms_TextBox = New System.Windows.Forms.TextBox()
        Me.Cms_TextBox = New System.Windows.Forms.TextBox()
        Me.Qms_TextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Mms_TextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PR_Sd_TextBox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Xmax_TextBox = New System.Windows.Forms.TextBox()
        Me.PR_Vas_units_Button = New System.Windows.Forms.Button()
        Me.PR_Sd_units_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PR_close_button = New System.Windows.Forms.Button()
        Me.PR_Database_Browse_Button = New System.Windows.Forms.Button()
        Me.Driver_table.SuspendLayout()
        Me.SuspendLayout()
        '
        'Driver_table
        '
        Me.Driver_table.ColumnCount = 4
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Driver_table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.Driver_table.Controls.Add(Me.Name_TextBox, 1, 1)
        Me.Driver_table.Controls.Add(Me.Label24, 0, 1)
        Me.Driver_table.Controls.Add(Me.Label7, 0, 0)
        Me.Driver_table.Controls.Add(Me.Label10, 0, 2)
        Me.Driver_table.Controls.Add(Me.Fs_TextBox, 1, 2)
        Me.Driver_table.Controls.Add(Me.PR_Vas_TextBox, 1, 3)
        Me.Driver_table.Controls.Add(Me.Rms_TextBox, 1, 5)
        Me.Driver_table.Controls.Add(Me.Cms_TextBox, 1, 6)
        Me.Driver_table.Controls.Add(Me.Qms_TextBox, 2, 7)
        Me.Driver_table.Controls.Add(Me.Label13, 0, 3)
        Me.Driver_table.Controls.Add(Me.Label14, 0, 5)
        Me.Driver_table.Controls.Add(Me.Label12, 0, 7)
        Me.Driver_table.Controls.Add(Me.Label11, 0, 6)
        Me.Driver_table.Controls.Add(Me.Mms_TextBox, 1, 8)
        Me.Driver_table.Controls.Add(Me.Label19, 0, 4)
        Me.Driver_table.Controls.Add(Me.PR_Sd_TextBox, 1, 4)
        Me.Driver_table.Controls.Add(Me.Label15, 0, 9)
        Me.Driver_table.Controls.Add(Me.Label1, 0, 8)
        Me.Driver_table.Controls.Add(Me.Xmax_TextBox, 1, 9)
        Me.Driver_table.Controls.Add(Me.PR_Vas_units_Button, 3, 3)
        Me.Driver_table.Controls.Add(Me.PR_Sd_units_Button, 3, 4)
        Me.Driver_table.Controls.Add(Me.Label2, 3, 6)
        Me.Driver_table.Location = New System.Drawing.Point(36, 12)
        Me.Driver_table.Name = "Driver_table"
        Me.Driver_table.RowCount = 10
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Driver_table.Size = New System.Drawing.Size(266, 243)
        Me.Driver_table.TabIndex = 10
        '
        'Name_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.Name_TextBox, 3)
        Me.Name_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name_TextBox.Location = New System.Drawing.Point(76, 25)
        Me.Name_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Name_TextBox.Name = "Name_TextBox"
        Me.Name_TextBox.Size = New System.Drawing.Size(189, 20)
        Me.Name_TextBox.TabIndex = 19
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Location = New System.Drawing.Point(1, 25)
        Me.Label24.Margin = New System.Windows.Forms.Padding(1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 22)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "Name"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Driver_table.SetColumnSpan(Me.Label7, 4)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(266, 24)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Passive Radiator Parameters"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(1, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 22)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Fs (Hz)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fs_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.Fs_TextBox, 2)
        Me.Fs_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fs_TextBox.Location = New System.Drawing.Point(76, 49)
        Me.Fs_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Fs_TextBox.Name = "Fs_TextBox"
        Me.Fs_TextBox.Size = New System.Drawing.Size(118, 20)
        Me.Fs_TextBox.TabIndex = 4
        '
        'PR_Vas_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.PR_Vas_TextBox, 2)
        Me.PR_Vas_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PR_Vas_TextBox.Location = New System.Drawing.Point(76, 73)
        Me.PR_Vas_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.PR_Vas_TextBox.Name = "PR_Vas_TextBox"
        Me.PR_Vas_TextBox.Size = New System.Drawing.Size(118, 20)
        Me.PR_Vas_TextBox.TabIndex = 5
        '
        'Rms_TextBox
        '
        Me.Rms_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rms_TextBox.Location = New System.Drawing.Point(76, 121)
        Me.Rms_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Rms_TextBox.Name = "Rms_TextBox"
        Me.Rms_TextBox.Size = New System.Drawing.Size(58, 20)
        Me.Rms_TextBox.TabIndex = 8
        '
        'Cms_TextBox
        '
        Me.Cms_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cms_TextBox.Location = New System.Drawing.Point(76, 145)
        Me.Cms_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Cms_TextBox.Name = "Cms_TextBox"
        Me.Cms_TextBox.Size = New System.Drawing.Size(58, 20)
        Me.Cms_TextBox.TabIndex = 10
        '
        'Qms_TextBox
        '
        Me.Qms_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Qms_TextBox.Location = New System.Drawing.Point(136, 169)
        Me.Qms_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Qms_TextBox.Name = "Qms_TextBox"
        Me.Qms_TextBox.Size = New System.Drawing.Size(58, 20)
        Me.Qms_TextBox.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(1, 73)
        Me.Label13.Margin = New System.Windows.Forms.Padding(1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 22)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Vasp"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(1, 121)
        Me.Label14.Margin = New System.Windows.Forms.Padding(1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 22)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Rmp"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(1, 169)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 22)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Qmp"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(1, 145)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 22)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Cmp"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Mms_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.Mms_TextBox, 2)
        Me.Mms_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mms_TextBox.Location = New System.Drawing.Point(76, 193)
        Me.Mms_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Mms_TextBox.Name = "Mms_TextBox"
        Me.Mms_TextBox.Size = New System.Drawing.Size(118, 20)
        Me.Mms_TextBox.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(1, 97)
        Me.Label19.Margin = New System.Windows.Forms.Padding(1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 22)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Sd"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PR_Sd_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.PR_Sd_TextBox, 2)
        Me.PR_Sd_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PR_Sd_TextBox.Location = New System.Drawing.Point(76, 97)
        Me.PR_Sd_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.PR_Sd_TextBox.Name = "PR_Sd_TextBox"
        Me.PR_Sd_TextBox.Size = New System.Drawing.Size(118, 20)
        Me.PR_Sd_TextBox.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(1, 217)
        Me.Label15.Margin = New System.Windows.Forms.Padding(1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 25)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Xmax (mm)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(1, 193)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 22)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Mmp (grams)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Xmax_TextBox
        '
        Me.Driver_table.SetColumnSpan(Me.Xmax_TextBox, 2)
        Me.Xmax_TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Xmax_TextBox.Location = New System.Drawing.Point(76, 217)
        Me.Xmax_TextBox.Margin = New System.Windows.Forms.Padding(1)
        Me.Xmax_TextBox.Name = "Xmax_TextBox"
        Me.Xmax_TextBox.Size = New System.Drawing.Size(118, 20)
        Me.Xmax_TextBox.TabIndex = 24
        '
        'PR_Vas_units_Button
        '
        Me.PR_Vas_units_Button.Location = New System.Drawing.Point(195, 72)
        Me.PR_Vas_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.PR_Vas_units_Button.Name = "PR_Vas_units_Button"
        Me.PR_Vas_units_Button.Size = New System.Drawing.Size(48, 21)
        Me.PR_Vas_units_Button.TabIndex = 14
        Me.PR_Vas_units_Button.Text = "Liters"
        Me.PR_Vas_units_Button.UseVisualStyleBackColor = True
        '
        'PR_Sd_units_Button
        '
        Me.PR_Sd_units_Button.Location = New System.Drawing.Point(195, 96)
        Me.PR_Sd_units_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.PR_Sd_units_Button.Name = "PR_Sd_units_Button"
        Me.PR_Sd_units_Button.Size = New System.Drawing.Size(48, 21)
        Me.PR_Sd_units_Button.TabIndex = 22
        Me.PR_Sd_units_Button.Text = "cm^2"
        Me.PR_Sd_units_Button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.Location = New System.Drawing.Point(206, 146)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "mm/N"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PR_close_button
        '
        Me.PR_close_button.Location = New System.Drawing.Point(117, 319)
        Me.PR_close_button.Name = "PR_close_button"
        Me.PR_close_button.Size = New System.Drawing.Size(53, 23)
        Me.PR_close_button.TabIndex = 12
        Me.PR_close_button.Text = "Done"
        Me.PR_close_button.UseVisualStyleBackColor = True
        '
        'PR_Database_Browse_Button
        '
        Me.PR_Database_Browse_Button.Location = New System.Drawing.Point(96, 279)
        Me.PR_Database_Browse_Button.Name = "PR_Database_Browse_Button"
        Me.PR_Database_Browse_Button.Size = New System.Drawing.Size(101, 23)
        Me.PR_Database_Browse_Button.TabIndex = 13
        Me.PR_Database_Browse_Button.Text = "PR Database"
        Me.PR_Database_Browse_Button.UseVisualStyleBackColor = True
        '
        'PR_spec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(360, 365)
        Me.Controls.Add(Me.PR_Database_Browse_Button)
        Me.Controls.Add(Me.PR_close_button)
        Me.Controls.Add(Me.Driver_table)
        Me.Name = "PR_spec"
        Me.Text = "Passive_Radiator"
        Me.Driver_table.ResumeLayout(False)
        Me.Driver_table.PerformLayout()
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents Driver_table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Name_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Fs_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PR_Vas_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PR_Vas_units_Button As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Mms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PR_Sd_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PR_Sd_units_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Xmax_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PR_close_button As System.Windows.Forms.Button
    Friend WithEvents PR_Database_Browse_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
