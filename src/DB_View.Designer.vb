<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_View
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
        Me.Size_checkbox = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Mfg_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Part_Number_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Link_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Imp_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Power_CheckBox = New System.Windows.Forms.CheckBox()
        Me.SPL_1W_1M_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Xmax_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Fs_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Vas_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Qts_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Qes_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Qms_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Sd_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Re_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Le_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Mms_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Cms_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Rms_CheckBox = New System.Windows.Forms.CheckBox()
        Me.BL_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Author_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Last_Ver_Date_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Prod_Status_CheckBox = New System.Windows.Forms.CheckBox()
        Me.My_entry_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Description_1_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Description_2_CheckBox = New System.Windows.Forms.CheckBox()
        Me.FRD_File_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Vendor_Link_CheckBox = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Size_checkbox
        '
        Me.Size_checkbox.AutoSize = True
        Me.Size_checkbox.Location = New System.Drawing.Point(3, 31)
        Me.Size_checkbox.Name = "Size_checkbox"
        Me.Size_checkbox.Size = New System.Drawing.Size(46, 17)
        Me.Size_checkbox.TabIndex = 2
        Me.Size_checkbox.Text = "Size"
        Me.Size_checkbox.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 672)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Columns"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Size_checkbox, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Mfg_CheckBox, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Part_Number_CheckBox, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Link_CheckBox, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Imp_CheckBox, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Power_CheckBox, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.SPL_1W_1M_CheckBox, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Xmax_CheckBox, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Fs_CheckBox, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Vas_CheckBox, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Qts_CheckBox, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Qes_CheckBox, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Qms_CheckBox, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Sd_CheckBox, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Re_CheckBox, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Le_CheckBox, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Mms_CheckBox, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Cms_CheckBox, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Rms_CheckBox, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.BL_CheckBox, 0, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Author_CheckBox, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Last_Ver_Date_CheckBox, 0, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Prod_Status_CheckBox, 0, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.My_entry_CheckBox, 0, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.Description_1_CheckBox, 0, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Description_2_CheckBox, 0, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.FRD_File_CheckBox, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.Vendor_Link_CheckBox, 0, 28)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 28
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(137, 676)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Mfg_CheckBox
        '
        Me.Mfg_CheckBox.AutoSize = True
        Me.Mfg_CheckBox.Location = New System.Drawing.Point(3, 54)
        Me.Mfg_CheckBox.Name = "Mfg_CheckBox"
        Me.Mfg_CheckBox.Size = New System.Drawing.Size(44, 17)
        Me.Mfg_CheckBox.TabIndex = 4
        Me.Mfg_CheckBox.Text = "Mfg"
        Me.Mfg_CheckBox.UseVisualStyleBackColor = True
        '
        'Part_Number_CheckBox
        '
        Me.Part_Number_CheckBox.AutoSize = True
        Me.Part_Number_CheckBox.Location = New System.Drawing.Point(3, 77)
        Me.Part_Number_CheckBox.Name = "Part_Number_CheckBox"
        Me.Part_Number_CheckBox.Size = New System.Drawing.Size(88, 17)
        Me.Part_Number_CheckBox.TabIndex = 5
        Me.Part_Number_CheckBox.Text = "Part_Number"
        Me.Part_Number_CheckBox.UseVisualStyleBackColor = True
        '
        'Link_CheckBox
        '
        Me.Link_CheckBox.AutoSize = True
        Me.Link_CheckBox.Location = New System.Drawing.Point(3, 100)
        Me.Link_CheckBox.Name = "Link_CheckBox"
        Me.Link_CheckBox.Size = New System.Drawing.Size(46, 17)
        Me.Link_CheckBox.TabIndex = 6
        Me.Link_CheckBox.Text = "Link"
        Me.Link_CheckBox.UseVisualStyleBackColor = True
        '
        'Imp_CheckBox
        '
        Me.Imp_CheckBox.AutoSize = True
        Me.Imp_CheckBox.Location = New System.Drawing.Point(3, 146)
        Me.Imp_CheckBox.Name = "Imp_CheckBox"
        Me.Imp_CheckBox.Size = New System.Drawing.Size(79, 17)
        Me.Imp_CheckBox.TabIndex = 7
        Me.Imp_CheckBox.Text = "Impedance"
        Me.Imp_CheckBox.UseVisualStyleBackColor = True
        '
        'Power_CheckBox
        '
        Me.Power_CheckBox.AutoSize = True
        Me.Power_CheckBox.Location = New System.Drawing.Point(3, 169)
        Me.Power_CheckBox.Name = "Power_CheckBox"
        Me.Power_CheckBox.Size = New System.Drawing.Size(56, 17)
        Me.Power_CheckBox.TabIndex = 8
        Me.Power_CheckBox.Text = "Power"
        Me.Power_CheckBox.UseVisualStyleBackColor = True
        '
        'SPL_1W_1M_CheckBox
        '
        Me.SPL_1W_1M_CheckBox.AutoSize = True
        Me.SPL_1W_1M_CheckBox.Location = New System.Drawing.Point(3, 192)
        Me.SPL_1W_1M_CheckBox.Name = "SPL_1W_1M_CheckBox"
        Me.SPL_1W_1M_CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.SPL_1W_1M_CheckBox.TabIndex = 9
        Me.SPL_1W_1M_CheckBox.Text = "SPL_1W_1M"
        Me.SPL_1W_1M_CheckBox.UseVisualStyleBackColor = True
        '
        'Xmax_CheckBox
        '
        Me.Xmax_CheckBox.AutoSize = True
        Me.Xmax_CheckBox.Location = New System.Drawing.Point(3, 215)
        Me.Xmax_CheckBox.Name = "Xmax_CheckBox"
        Me.Xmax_CheckBox.Size = New System.Drawing.Size(52, 17)
        Me.Xmax_CheckBox.TabIndex = 10
        Me.Xmax_CheckBox.Text = "Xmax"
        Me.Xmax_CheckBox.UseVisualStyleBackColor = True
        '
        'Fs_CheckBox
        '
        Me.Fs_CheckBox.AutoSize = True
        Me.Fs_CheckBox.Location = New System.Drawing.Point(3, 238)
        Me.Fs_CheckBox.Name = "Fs_CheckBox"
        Me.Fs_CheckBox.Size = New System.Drawing.Size(37, 17)
        Me.Fs_CheckBox.TabIndex = 11
        Me.Fs_CheckBox.Text = "Fs"
        Me.Fs_CheckBox.UseVisualStyleBackColor = True
        '
        'Vas_CheckBox
        '
        Me.Vas_CheckBox.AutoSize = True
        Me.Vas_CheckBox.Location = New System.Drawing.Point(3, 261)
        Me.Vas_CheckBox.Name = "Vas_CheckBox"
        Me.Vas_CheckBox.Size = New System.Drawing.Size(44, 17)
        Me.Vas_CheckBox.TabIndex = 12
        Me.Vas_CheckBox.Text = "Vas"
        Me.Vas_CheckBox.UseVisualStyleBackColor = True
        '
        'Qts_CheckBox
        '
        Me.Qts_CheckBox.AutoSize = True
        Me.Qts_CheckBox.Location = New System.Drawing.Point(3, 284)
        Me.Qts_CheckBox.Name = "Qts_CheckBox"
        Me.Qts_CheckBox.Size = New System.Drawing.Size(42, 17)
        Me.Qts_CheckBox.TabIndex = 13
        Me.Qts_CheckBox.Text = "Qts"
        Me.Qts_CheckBox.UseVisualStyleBackColor = True
        '
        'Qes_CheckBox
        '
        Me.Qes_CheckBox.AutoSize = True
        Me.Qes_CheckBox.Location = New System.Drawing.Point(3, 307)
        Me.Qes_CheckBox.Name = "Qes_CheckBox"
        Me.Qes_CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.Qes_CheckBox.TabIndex = 14
        Me.Qes_CheckBox.Text = "Qes"
        Me.Qes_CheckBox.UseVisualStyleBackColor = True
        '
        'Qms_CheckBox
        '
        Me.Qms_CheckBox.AutoSize = True
        Me.Qms_CheckBox.Location = New System.Drawing.Point(3, 330)
        Me.Qms_CheckBox.Name = "Qms_CheckBox"
        Me.Qms_CheckBox.Size = New System.Drawing.Size(47, 17)
        Me.Qms_CheckBox.TabIndex = 15
        Me.Qms_CheckBox.Text = "Qms"
        Me.Qms_CheckBox.UseVisualStyleBackColor = True
        '
        'Sd_CheckBox
        '
        Me.Sd_CheckBox.AutoSize = True
        Me.Sd_CheckBox.Location = New System.Drawing.Point(3, 353)
        Me.Sd_CheckBox.Name = "Sd_CheckBox"
        Me.Sd_CheckBox.Size = New System.Drawing.Size(39, 17)
        Me.Sd_CheckBox.TabIndex = 16
        Me.Sd_CheckBox.Text = "Sd"
        Me.Sd_CheckBox.UseVisualStyleBackColor = True
        '
        'Re_CheckBox
        '
        Me.Re_CheckBox.AutoSize = True
        Me.Re_CheckBox.Location = New System.Drawing.Point(3, 376)
        Me.Re_CheckBox.Name = "Re_CheckBox"
        Me.Re_CheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Re_CheckBox.TabIndex = 17
        Me.Re_CheckBox.Text = "Re"
        Me.Re_CheckBox.UseVisualStyleBackColor = True
        '
        'Le_CheckBox
        '
        Me.Le_CheckBox.AutoSize = True
        Me.Le_CheckBox.Location = New System.Drawing.Point(3, 399)
        Me.Le_CheckBox.Name = "Le_CheckBox"
        Me.Le_CheckBox.Size = New System.Drawing.Size(38, 17)
        Me.Le_CheckBox.TabIndex = 18
        Me.Le_CheckBox.Text = "Le"
        Me.Le_CheckBox.UseVisualStyleBackColor = True
        '
        'Mms_CheckBox
        '
        Me.Mms_CheckBox.AutoSize = True
        Me.Mms_CheckBox.Location = New System.Drawing.Point(3, 422)
        Me.Mms_CheckBox.Name = "Mms_CheckBox"
        Me.Mms_CheckBox.Size = New System.Drawing.Size(48, 17)
        Me.Mms_CheckBox.TabIndex = 19
        Me.Mms_CheckBox.Text = "Mms"
        Me.Mms_CheckBox.UseVisualStyleBackColor = True
        '
        'Cms_CheckBox
        '
        Me.Cms_CheckBox.AutoSize = True
        Me.Cms_CheckBox.Location = New System.Drawing.Point(3, 445)
        Me.Cms_CheckBox.Name = "Cms_CheckBox"
        Me.Cms_CheckBox.Size = New System.Drawing.Size(46, 17)
        Me.Cms_CheckBox.TabIndex = 20
        Me.Cms_CheckBox.Text = "Cms"
        Me.Cms_CheckBox.UseVisualStyleBackColor = True
        '
        'Rms_CheckBox
        '
        Me.Rms_CheckBox.AutoSize = True
        Me.Rms_CheckBox.Location = New System.Drawing.Point(3, 468)
        Me.Rms_CheckBox.Name = "Rms_CheckBox"
        Me.Rms_CheckBox.Size = New System.Drawing.Size(47, 17)
        Me.Rms_CheckBox.TabIndex = 21
        Me.Rms_CheckBox.Text = "Rms"
        Me.Rms_CheckBox.UseVisualStyleBackColor = True
        '
        'BL_CheckBox
        '
        Me.BL_CheckBox.AutoSize = True
        Me.BL_CheckBox.Location = New System.Drawing.Point(3, 491)
        Me.BL_CheckBox.Name = "BL_CheckBox"
        Me.BL_CheckBox.Size = New System.Drawing.Size(39, 17)
        Me.BL_CheckBox.TabIndex = 22
        Me.BL_CheckBox.Text = "BL"
        Me.BL_CheckBox.UseVisualStyleBackColor = True
        '
        'Author_CheckBox
        '
        Me.Author_CheckBox.AutoSize = True
        Me.Author_CheckBox.Location = New System.Drawing.Point(3, 514)
        Me.Author_CheckBox.Name = "Author_CheckBox"
        Me.Author_CheckBox.Size = New System.Drawing.Size(57, 17)
        Me.Author_CheckBox.TabIndex = 23
        Me.Author_CheckBox.Text = "Author"
        Me.Author_CheckBox.UseVisualStyleBackColor = True
        '
        'Last_Ver_Date_CheckBox
        '
        Me.Last_Ver_Date_CheckBox.AutoSize = True
        Me.Last_Ver_Date_CheckBox.Location = New System.Drawing.Point(3, 537)
        Me.Last_Ver_Date_CheckBox.Name = "Last_Ver_Date_CheckBox"
        Me.Last_Ver_Date_CheckBox.Size = New System.Drawing.Size(97, 17)
        Me.Last_Ver_Date_CheckBox.TabIndex = 24
        Me.Last_Ver_Date_CheckBox.Text = "Last_Ver_Date"
        Me.Last_Ver_Date_CheckBox.UseVisualStyleBackColor = True
        '
        'Prod_Status_CheckBox
        '
        Me.Prod_Status_CheckBox.AutoSize = True
        Me.Prod_Status_CheckBox.Location = New System.Drawing.Point(3, 560)
        Me.Prod_Status_CheckBox.Name = "Prod_Status_CheckBox"
        Me.Prod_Status_CheckBox.Size = New System.Drawing.Size(84, 17)
        Me.Prod_Status_CheckBox.TabIndex = 25
        Me.Prod_Status_CheckBox.Text = "Prod_Status"
        Me.Prod_Status_CheckBox.UseVisualStyleBackColor = True
        '
        'My_entry_CheckBox
        '
        Me.My_entry_CheckBox.AutoSize = True
        Me.My_entry_CheckBox.Location = New System.Drawing.Point(3, 583)
        Me.My_entry_CheckBox.Name = "My_entry_CheckBox"
        Me.My_entry_CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.My_entry_CheckBox.TabIndex = 26
        Me.My_entry_CheckBox.Text = "My_entry"
        Me.My_entry_CheckBox.UseVisualStyleBackColor = True
        '
        'Description_1_CheckBox
        '
        Me.Description_1_CheckBox.AutoSize = True
        Me.Description_1_CheckBox.Location = New System.Drawing.Point(3, 606)
        Me.Description_1_CheckBox.Name = "Description_1_CheckBox"
        Me.Description_1_CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.Description_1_CheckBox.TabIndex = 27
        Me.Description_1_CheckBox.Text = "Description_1"
        Me.Description_1_CheckBox.UseVisualStyleBackColor = True
        '
        'Description_2_CheckBox
        '
        Me.Description_2_CheckBox.AutoSize = True
        Me.Description_2_CheckBox.Location = New System.Drawing.Point(3, 629)
        Me.Description_2_CheckBox.Name = "Description_2_CheckBox"
        Me.Description_2_CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.Description_2_CheckBox.TabIndex = 28
        Me.Description_2_CheckBox.Text = "Description_2"
        Me.Description_2_CheckBox.UseVisualStyleBackColor = True
        '
        'FRD_File_CheckBox
        '
        Me.FRD_File_CheckBox.AutoSize = True
        Me.FRD_File_CheckBox.Location = New System.Drawing.Point(3, 123)
        Me.FRD_File_CheckBox.Name = "FRD_File_CheckBox"
        Me.FRD_File_CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.FRD_File_CheckBox.TabIndex = 29
        Me.FRD_File_CheckBox.Text = "FRD_File"
        Me.FRD_File_CheckBox.UseVisualStyleBackColor = True
        '
        'Vendor_Link_CheckBox
        '
        Me.Vendor_Link_CheckBox.AutoSize = True
        Me.Vendor_Link_CheckBox.Location = New System.Drawing.Point(3, 652)
        Me.Vendor_Link_CheckBox.Name = "Vendor_Link_CheckBox"
        Me.Vendor_Link_CheckBox.Size = New System.Drawing.Size(86, 17)
        Me.Vendor_Link_CheckBox.TabIndex = 30
        Me.Vendor_Link_CheckBox.Text = "Vendor_Link"
        Me.Vendor_Link_CheckBox.UseVisualStyleBackColor = True
        '
        'DB_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(157, 691)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DB_View"
        Me.Text = "Database_View"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Size_checkbox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Mfg_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Part_Number_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Link_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Imp_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Power_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SPL_1W_1M_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Xmax_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Fs_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Vas_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Qts_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Qes_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Qms_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Sd_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Re_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Le_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mms_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Cms_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Rms_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BL_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Author_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Last_Ver_Date_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Prod_Status_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents My_entry_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Description_1_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Description_2_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FRD_File_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Vendor_Link_CheckBox As System.Windows.Forms.CheckBox
End Class
