<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_Manage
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.IleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Driverdata_menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRData_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Inductors_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Capacitors_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Resistors_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlateAmps_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNew_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Merge__SDF_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Import_CSV_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_As_CSV_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserManual_Databases_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Copyright_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Vendor_Link_map_textbox = New System.Windows.Forms.TextBox()
        Me.Description_2_map_textbox = New System.Windows.Forms.TextBox()
        Me.Description_1_map_textbox = New System.Windows.Forms.TextBox()
        Me.My_entry_map_textbox = New System.Windows.Forms.TextBox()
        Me.Prod_Status_map_textbox = New System.Windows.Forms.TextBox()
        Me.Last_Ver_Date_map_textbox = New System.Windows.Forms.TextBox()
        Me.Author_map_textbox = New System.Windows.Forms.TextBox()
        Me.BL_map_textbox = New System.Windows.Forms.TextBox()
        Me.Rms_map_textbox = New System.Windows.Forms.TextBox()
        Me.Cms_map_textbox = New System.Windows.Forms.TextBox()
        Me.Mms_map_textbox = New System.Windows.Forms.TextBox()
        Me.Le_map_textbox = New System.Windows.Forms.TextBox()
        Me.Re_map_textbox = New System.Windows.Forms.TextBox()
        Me.Sd_map_textbox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Imp_map_textbox = New System.Windows.Forms.TextBox()
        Me.FRD_File_map_textbox = New System.Windows.Forms.TextBox()
        Me.Link_map_textbox = New System.Windows.Forms.TextBox()
        Me.Part_number_map_textbox = New System.Windows.Forms.TextBox()
        Me.Mfg_map_textbox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Size_map_textbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Power_map_textbox = New System.Windows.Forms.TextBox()
        Me.SPL_1W_1M_map_textbox = New System.Windows.Forms.TextBox()
        Me.Xmax_map_textbox = New System.Windows.Forms.TextBox()
        Me.Fs_map_textbox = New System.Windows.Forms.TextBox()
        Me.Vas_map_textbox = New System.Windows.Forms.TextBox()
        Me.Qts_map_textbox = New System.Windows.Forms.TextBox()
        Me.Qes_map_textbox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Qms_map_textbox = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TS_all_button = New System.Windows.Forms.RadioButton()
        Me.TS_data_and_Links = New System.Windows.Forms.RadioButton()
        Me.TS_and_metadata_button = New System.Windows.Forms.RadioButton()
        Me.Minimal_TS_button = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IleToolStripMenuItem, Me.ActionToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(383, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'IleToolStripMenuItem
        '
        Me.IleToolStripMenuItem.CheckOnClick = True
        Me.IleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Driverdata_menuitem, Me.PRData_MenuItem, Me.Inductors_MenuItem, Me.Capacitors_MenuItem, Me.Resistors_MenuItem, Me.PlateAmps_MenuItem})
        Me.IleToolStripMenuItem.Name = "IleToolStripMenuItem"
        Me.IleToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.IleToolStripMenuItem.Text = "Database"
        '
        'Driverdata_menuitem
        '
        Me.Driverdata_menuitem.Name = "Driverdata_menuitem"
        Me.Driverdata_menuitem.Size = New System.Drawing.Size(136, 22)
        Me.Driverdata_menuitem.Text = "Driver_Data"
        '
        'PRData_MenuItem
        '
        Me.PRData_MenuItem.Name = "PRData_MenuItem"
        Me.PRData_MenuItem.Size = New System.Drawing.Size(136, 22)
        Me.PRData_MenuItem.Text = "PR_Data"
        '
        'Inductors_MenuItem
        '
        Me.Inductors_MenuItem.Name = "Inductors_MenuItem"
        Me.Inductors_MenuItem.Size = New System.Drawing.Size(136, 22)
        Me.Inductors_MenuItem.Text = "Inductors"
        '
        'Capacitors_MenuItem
        '
        Me.Capacitors_MenuItem.Name = "Capacitors_MenuItem"
        Me.Capacitors_MenuItem.Size = New System.Drawing.Size(136, 22)
        Me.Capacitors_MenuItem.Text = "Capacitors"
        '
        'Resistors_MenuItem
        '
        Me.Resistors_MenuItem.Name = "Resistors_MenuItem"
        Me.Resistors_MenuItem.Size = New System.Drawing.Size(136, 22)
        Me.Resistors_MenuItem.Text = "Resistors"
        '
        'PlateAmps_MenuItem
        '
        Me.PlateAmps_MenuItem.Name = "PlateAmps_MenuItem"
        Me.PlateAmps_MenuItem.Size = New System.Drawing.Size(136, 22)
        Me.PlateAmps_MenuItem.Text = "Plate_Amps"
        '
        'ActionToolStripMenuItem
        '
        Me.ActionToolStripMenuItem.CheckOnClick = True
        Me.ActionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNew_MenuItem, Me.Merge__SDF_MenuItem, Me.Import_CSV_MenuItem, Me.Save_As_CSV_MenuItem})
        Me.ActionToolStripMenuItem.Name = "ActionToolStripMenuItem"
        Me.ActionToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.ActionToolStripMenuItem.Text = "Action"
        '
        'CreateNew_MenuItem
        '
        Me.CreateNew_MenuItem.Name = "CreateNew_MenuItem"
        Me.CreateNew_MenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CreateNew_MenuItem.Text = "Create New"
        '
        'Merge__SDF_MenuItem
        '
        Me.Merge__SDF_MenuItem.Name = "Merge__SDF_MenuItem"
        Me.Merge__SDF_MenuItem.Size = New System.Drawing.Size(163, 22)
        Me.Merge__SDF_MenuItem.Text = "Merge SDF Files"
        '
        'Import_CSV_MenuItem
        '
        Me.Import_CSV_MenuItem.Name = "Import_CSV_MenuItem"
        Me.Import_CSV_MenuItem.Size = New System.Drawing.Size(163, 22)
        Me.Import_CSV_MenuItem.Text = "Import from CSV"
        '
        'Save_As_CSV_MenuItem
        '
        Me.Save_As_CSV_MenuItem.Name = "Save_As_CSV_MenuItem"
        Me.Save_As_CSV_MenuItem.Size = New System.Drawing.Size(163, 22)
        Me.Save_As_CSV_MenuItem.Text = "Save as CSV"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserManual_Databases_MenuItem, Me.Copyright_MenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserManual_Databases_MenuItem
        '
        Me.UserManual_Databases_MenuItem.Name = "UserManual_Databases_MenuItem"
        Me.UserManual_Databases_MenuItem.Size = New System.Drawing.Size(202, 22)
        Me.UserManual_Databases_MenuItem.Text = "User Manual:  Databases"
        '
        'Copyright_MenuItem
        '
        Me.Copyright_MenuItem.Name = "Copyright_MenuItem"
        Me.Copyright_MenuItem.Size = New System.Drawing.Size(202, 22)
        Me.Copyright_MenuItem.Text = "Copyright"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.3871!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.6129!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox29, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox30, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox31, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(203, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.27273!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.24242!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.24242!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.24242!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(155, 96)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(3, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Duplicate Rows"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(3, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Rows Added"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(3, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Rows"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 26)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Merge/Import Results"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(109, 29)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(43, 20)
        Me.TextBox29.TabIndex = 4
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(109, 52)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(43, 20)
        Me.TextBox30.TabIndex = 5
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(109, 75)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(43, 20)
        Me.TextBox31.TabIndex = 6
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.40298!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.59702!))
        Me.TableLayoutPanel2.Controls.Add(Me.Vendor_Link_map_textbox, 1, 28)
        Me.TableLayoutPanel2.Controls.Add(Me.Description_2_map_textbox, 1, 27)
        Me.TableLayoutPanel2.Controls.Add(Me.Description_1_map_textbox, 1, 26)
        Me.TableLayoutPanel2.Controls.Add(Me.My_entry_map_textbox, 1, 25)
        Me.TableLayoutPanel2.Controls.Add(Me.Prod_Status_map_textbox, 1, 24)
        Me.TableLayoutPanel2.Controls.Add(Me.Last_Ver_Date_map_textbox, 1, 23)
        Me.TableLayoutPanel2.Controls.Add(Me.Author_map_textbox, 1, 22)
        Me.TableLayoutPanel2.Controls.Add(Me.BL_map_textbox, 1, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.Rms_map_textbox, 1, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.Cms_map_textbox, 1, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.Mms_map_textbox, 1, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.Le_map_textbox, 1, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Re_map_textbox, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Sd_map_textbox, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 28)
        Me.TableLayoutPanel2.Controls.Add(Me.Imp_map_textbox, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.FRD_File_map_textbox, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Link_map_textbox, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Part_number_map_textbox, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Mfg_map_textbox, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 0, 24)
        Me.TableLayoutPanel2.Controls.Add(Me.Label50, 0, 23)
        Me.TableLayoutPanel2.Controls.Add(Me.Label48, 0, 22)
        Me.TableLayoutPanel2.Controls.Add(Me.Label46, 0, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 0, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.Label42, 0, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.Label40, 0, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 0, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.Label36, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Size_map_textbox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 25)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 26)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 27)
        Me.TableLayoutPanel2.Controls.Add(Me.Power_map_textbox, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.SPL_1W_1M_map_textbox, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Xmax_map_textbox, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Fs_map_textbox, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Vas_map_textbox, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.Qts_map_textbox, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Qes_map_textbox, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label31, 0, 29)
        Me.TableLayoutPanel2.Controls.Add(Me.Qms_map_textbox, 1, 14)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(15, 39)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 30
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(153, 586)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Vendor_Link_map_textbox
        '
        Me.Vendor_Link_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vendor_Link_map_textbox.CausesValidation = False
        Me.Vendor_Link_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vendor_Link_map_textbox.Location = New System.Drawing.Point(107, 563)
        Me.Vendor_Link_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Vendor_Link_map_textbox.Name = "Vendor_Link_map_textbox"
        Me.Vendor_Link_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Vendor_Link_map_textbox.TabIndex = 79
        Me.Vendor_Link_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Description_2_map_textbox
        '
        Me.Description_2_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Description_2_map_textbox.CausesValidation = False
        Me.Description_2_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description_2_map_textbox.Location = New System.Drawing.Point(107, 543)
        Me.Description_2_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Description_2_map_textbox.Name = "Description_2_map_textbox"
        Me.Description_2_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Description_2_map_textbox.TabIndex = 78
        Me.Description_2_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Description_1_map_textbox
        '
        Me.Description_1_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Description_1_map_textbox.CausesValidation = False
        Me.Description_1_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description_1_map_textbox.Location = New System.Drawing.Point(107, 523)
        Me.Description_1_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Description_1_map_textbox.Name = "Description_1_map_textbox"
        Me.Description_1_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Description_1_map_textbox.TabIndex = 77
        Me.Description_1_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'My_entry_map_textbox
        '
        Me.My_entry_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.My_entry_map_textbox.CausesValidation = False
        Me.My_entry_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.My_entry_map_textbox.Location = New System.Drawing.Point(107, 503)
        Me.My_entry_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.My_entry_map_textbox.Name = "My_entry_map_textbox"
        Me.My_entry_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.My_entry_map_textbox.TabIndex = 76
        Me.My_entry_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Prod_Status_map_textbox
        '
        Me.Prod_Status_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Prod_Status_map_textbox.CausesValidation = False
        Me.Prod_Status_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prod_Status_map_textbox.Location = New System.Drawing.Point(107, 483)
        Me.Prod_Status_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Prod_Status_map_textbox.Name = "Prod_Status_map_textbox"
        Me.Prod_Status_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Prod_Status_map_textbox.TabIndex = 75
        Me.Prod_Status_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Last_Ver_Date_map_textbox
        '
        Me.Last_Ver_Date_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Last_Ver_Date_map_textbox.CausesValidation = False
        Me.Last_Ver_Date_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Last_Ver_Date_map_textbox.Location = New System.Drawing.Point(107, 463)
        Me.Last_Ver_Date_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Last_Ver_Date_map_textbox.Name = "Last_Ver_Date_map_textbox"
        Me.Last_Ver_Date_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Last_Ver_Date_map_textbox.TabIndex = 74
        Me.Last_Ver_Date_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Author_map_textbox
        '
        Me.Author_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Author_map_textbox.CausesValidation = False
        Me.Author_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Author_map_textbox.Location = New System.Drawing.Point(107, 443)
        Me.Author_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Author_map_textbox.Name = "Author_map_textbox"
        Me.Author_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Author_map_textbox.TabIndex = 73
        Me.Author_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BL_map_textbox
        '
        Me.BL_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BL_map_textbox.CausesValidation = False
        Me.BL_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BL_map_textbox.Location = New System.Drawing.Point(107, 423)
        Me.BL_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.BL_map_textbox.Name = "BL_map_textbox"
        Me.BL_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.BL_map_textbox.TabIndex = 72
        Me.BL_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rms_map_textbox
        '
        Me.Rms_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Rms_map_textbox.CausesValidation = False
        Me.Rms_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rms_map_textbox.Location = New System.Drawing.Point(107, 403)
        Me.Rms_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Rms_map_textbox.Name = "Rms_map_textbox"
        Me.Rms_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Rms_map_textbox.TabIndex = 71
        Me.Rms_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cms_map_textbox
        '
        Me.Cms_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cms_map_textbox.CausesValidation = False
        Me.Cms_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cms_map_textbox.Location = New System.Drawing.Point(107, 383)
        Me.Cms_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Cms_map_textbox.Name = "Cms_map_textbox"
        Me.Cms_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Cms_map_textbox.TabIndex = 70
        Me.Cms_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mms_map_textbox
        '
        Me.Mms_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mms_map_textbox.CausesValidation = False
        Me.Mms_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mms_map_textbox.Location = New System.Drawing.Point(107, 363)
        Me.Mms_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Mms_map_textbox.Name = "Mms_map_textbox"
        Me.Mms_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Mms_map_textbox.TabIndex = 69
        Me.Mms_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Le_map_textbox
        '
        Me.Le_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Le_map_textbox.CausesValidation = False
        Me.Le_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Le_map_textbox.Location = New System.Drawing.Point(107, 343)
        Me.Le_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Le_map_textbox.Name = "Le_map_textbox"
        Me.Le_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Le_map_textbox.TabIndex = 68
        Me.Le_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Re_map_textbox
        '
        Me.Re_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Re_map_textbox.CausesValidation = False
        Me.Re_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Re_map_textbox.Location = New System.Drawing.Point(107, 323)
        Me.Re_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Re_map_textbox.Name = "Re_map_textbox"
        Me.Re_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Re_map_textbox.TabIndex = 67
        Me.Re_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sd_map_textbox
        '
        Me.Sd_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sd_map_textbox.CausesValidation = False
        Me.Sd_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sd_map_textbox.Location = New System.Drawing.Point(107, 303)
        Me.Sd_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Sd_map_textbox.Name = "Sd_map_textbox"
        Me.Sd_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Sd_map_textbox.TabIndex = 66
        Me.Sd_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(3, 562)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 20)
        Me.Label20.TabIndex = 58
        Me.Label20.Text = "Vendor_Link"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Imp_map_textbox
        '
        Me.Imp_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Imp_map_textbox.CausesValidation = False
        Me.Imp_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Imp_map_textbox.Location = New System.Drawing.Point(107, 123)
        Me.Imp_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Imp_map_textbox.Name = "Imp_map_textbox"
        Me.Imp_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Imp_map_textbox.TabIndex = 54
        Me.Imp_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FRD_File_map_textbox
        '
        Me.FRD_File_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRD_File_map_textbox.CausesValidation = False
        Me.FRD_File_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FRD_File_map_textbox.Location = New System.Drawing.Point(107, 103)
        Me.FRD_File_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.FRD_File_map_textbox.Name = "FRD_File_map_textbox"
        Me.FRD_File_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.FRD_File_map_textbox.TabIndex = 53
        Me.FRD_File_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Link_map_textbox
        '
        Me.Link_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Link_map_textbox.CausesValidation = False
        Me.Link_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Link_map_textbox.Location = New System.Drawing.Point(107, 83)
        Me.Link_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Link_map_textbox.Name = "Link_map_textbox"
        Me.Link_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Link_map_textbox.TabIndex = 52
        Me.Link_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Part_number_map_textbox
        '
        Me.Part_number_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Part_number_map_textbox.CausesValidation = False
        Me.Part_number_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Part_number_map_textbox.Location = New System.Drawing.Point(107, 63)
        Me.Part_number_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Part_number_map_textbox.Name = "Part_number_map_textbox"
        Me.Part_number_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Part_number_map_textbox.TabIndex = 51
        Me.Part_number_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mfg_map_textbox
        '
        Me.Mfg_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mfg_map_textbox.CausesValidation = False
        Me.Mfg_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mfg_map_textbox.Location = New System.Drawing.Point(107, 43)
        Me.Mfg_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Mfg_map_textbox.Name = "Mfg_map_textbox"
        Me.Mfg_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Mfg_map_textbox.TabIndex = 50
        Me.Mfg_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Location = New System.Drawing.Point(3, 482)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 20)
        Me.Label52.TabIndex = 47
        Me.Label52.Text = "Prod_Status"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Location = New System.Drawing.Point(3, 462)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 20)
        Me.Label50.TabIndex = 45
        Me.Label50.Text = "Last_Ver_Date"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Location = New System.Drawing.Point(3, 442)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 20)
        Me.Label48.TabIndex = 43
        Me.Label48.Text = "Author"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Location = New System.Drawing.Point(3, 422)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "BL"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Location = New System.Drawing.Point(3, 402)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 20)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "Rms"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Location = New System.Drawing.Point(3, 382)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 20)
        Me.Label42.TabIndex = 37
        Me.Label42.Text = "Cms"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Location = New System.Drawing.Point(3, 362)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 20)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "Mms"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Location = New System.Drawing.Point(3, 342)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "Le"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(3, 322)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "Re"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Location = New System.Drawing.Point(3, 302)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 20)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "Sd"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(3, 282)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "Qms"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(3, 262)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 20)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Qes"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(3, 242)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 20)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Qts"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 22)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Column Mapping"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(3, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Size"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(3, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Mfg"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(3, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Part_Number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(3, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Link"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(3, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "FRD_File"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(3, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Imp"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(3, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Power"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(3, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "SPL_1W_1M"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(3, 182)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Xmax"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(3, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Fs"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(3, 222)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 20)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Vas (L)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Size_map_textbox
        '
        Me.Size_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Size_map_textbox.CausesValidation = False
        Me.Size_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Size_map_textbox.Location = New System.Drawing.Point(107, 23)
        Me.Size_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Size_map_textbox.Name = "Size_map_textbox"
        Me.Size_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Size_map_textbox.TabIndex = 49
        Me.Size_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(3, 502)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 55
        Me.Label17.Text = "My_entry"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(3, 522)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "Description_1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(3, 542)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 20)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "Description_2"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Power_map_textbox
        '
        Me.Power_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Power_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Power_map_textbox.Location = New System.Drawing.Point(107, 143)
        Me.Power_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Power_map_textbox.Name = "Power_map_textbox"
        Me.Power_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Power_map_textbox.TabIndex = 59
        Me.Power_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SPL_1W_1M_map_textbox
        '
        Me.SPL_1W_1M_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SPL_1W_1M_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SPL_1W_1M_map_textbox.Location = New System.Drawing.Point(107, 163)
        Me.SPL_1W_1M_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.SPL_1W_1M_map_textbox.Name = "SPL_1W_1M_map_textbox"
        Me.SPL_1W_1M_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.SPL_1W_1M_map_textbox.TabIndex = 60
        Me.SPL_1W_1M_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Xmax_map_textbox
        '
        Me.Xmax_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Xmax_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Xmax_map_textbox.Location = New System.Drawing.Point(107, 183)
        Me.Xmax_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Xmax_map_textbox.Name = "Xmax_map_textbox"
        Me.Xmax_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Xmax_map_textbox.TabIndex = 61
        Me.Xmax_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Fs_map_textbox
        '
        Me.Fs_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fs_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fs_map_textbox.Location = New System.Drawing.Point(107, 203)
        Me.Fs_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Fs_map_textbox.Name = "Fs_map_textbox"
        Me.Fs_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Fs_map_textbox.TabIndex = 62
        Me.Fs_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Vas_map_textbox
        '
        Me.Vas_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vas_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vas_map_textbox.Location = New System.Drawing.Point(107, 223)
        Me.Vas_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Vas_map_textbox.Name = "Vas_map_textbox"
        Me.Vas_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Vas_map_textbox.TabIndex = 63
        Me.Vas_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Qts_map_textbox
        '
        Me.Qts_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Qts_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Qts_map_textbox.Location = New System.Drawing.Point(107, 243)
        Me.Qts_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Qts_map_textbox.Name = "Qts_map_textbox"
        Me.Qts_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Qts_map_textbox.TabIndex = 64
        Me.Qts_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Qes_map_textbox
        '
        Me.Qes_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Qes_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Qes_map_textbox.Location = New System.Drawing.Point(107, 263)
        Me.Qes_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Qes_map_textbox.Name = "Qes_map_textbox"
        Me.Qes_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Qes_map_textbox.TabIndex = 80
        Me.Qes_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 582)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(0, 13)
        Me.Label31.TabIndex = 26
        '
        'Qms_map_textbox
        '
        Me.Qms_map_textbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Qms_map_textbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Qms_map_textbox.Location = New System.Drawing.Point(107, 283)
        Me.Qms_map_textbox.Margin = New System.Windows.Forms.Padding(1)
        Me.Qms_map_textbox.Name = "Qms_map_textbox"
        Me.Qms_map_textbox.Size = New System.Drawing.Size(45, 20)
        Me.Qms_map_textbox.TabIndex = 81
        Me.Qms_map_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TS_all_button)
        Me.GroupBox1.Controls.Add(Me.TS_data_and_Links)
        Me.GroupBox1.Controls.Add(Me.TS_and_metadata_button)
        Me.GroupBox1.Controls.Add(Me.Minimal_TS_button)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Location = New System.Drawing.Point(203, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(155, 120)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preset Column Mapping"
        '
        'TS_all_button
        '
        Me.TS_all_button.AutoSize = True
        Me.TS_all_button.Location = New System.Drawing.Point(6, 95)
        Me.TS_all_button.Name = "TS_all_button"
        Me.TS_all_button.Size = New System.Drawing.Size(36, 17)
        Me.TS_all_button.TabIndex = 4
        Me.TS_all_button.TabStop = True
        Me.TS_all_button.Text = "All"
        Me.TS_all_button.UseVisualStyleBackColor = True
        '
        'TS_data_and_Links
        '
        Me.TS_data_and_Links.AutoSize = True
        Me.TS_data_and_Links.Location = New System.Drawing.Point(6, 71)
        Me.TS_data_and_Links.Name = "TS_data_and_Links"
        Me.TS_data_and_Links.Size = New System.Drawing.Size(112, 17)
        Me.TS_data_and_Links.TabIndex = 3
        Me.TS_data_and_Links.TabStop = True
        Me.TS_data_and_Links.Text = "TS data and Links"
        Me.TS_data_and_Links.UseVisualStyleBackColor = True
        '
        'TS_and_metadata_button
        '
        Me.TS_and_metadata_button.AutoSize = True
        Me.TS_and_metadata_button.Location = New System.Drawing.Point(6, 47)
        Me.TS_and_metadata_button.Name = "TS_and_metadata_button"
        Me.TS_and_metadata_button.Size = New System.Drawing.Size(131, 17)
        Me.TS_and_metadata_button.TabIndex = 2
        Me.TS_and_metadata_button.TabStop = True
        Me.TS_and_metadata_button.Text = "TS data and metadata"
        Me.TS_and_metadata_button.UseVisualStyleBackColor = True
        '
        'Minimal_TS_button
        '
        Me.Minimal_TS_button.AutoSize = True
        Me.Minimal_TS_button.Location = New System.Drawing.Point(6, 23)
        Me.Minimal_TS_button.Name = "Minimal_TS_button"
        Me.Minimal_TS_button.Size = New System.Drawing.Size(101, 17)
        Me.Minimal_TS_button.TabIndex = 1
        Me.Minimal_TS_button.TabStop = True
        Me.Minimal_TS_button.Text = "Minimal TS data"
        Me.Minimal_TS_button.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 13)
        Me.Label21.TabIndex = 0
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(209, 521)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(131, 23)
        Me.Refresh_Button.TabIndex = 4
        Me.Refresh_Button.Text = "Refresh Column Map"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'DB_Manage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 634)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "DB_Manage"
        Me.Text = "Manage_Database"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents IleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Driverdata_menuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRData_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Inductors_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Capacitors_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Resistors_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlateAmps_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNew_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Merge__SDF_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Import_CSV_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Save_As_CSV_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserManual_Databases_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Copyright_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Size_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Imp_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents FRD_File_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Link_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Part_number_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Mfg_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Vendor_Link_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Description_2_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Description_1_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents My_entry_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Prod_Status_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Last_Ver_Date_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Author_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents BL_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Rms_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Cms_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Mms_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Le_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Re_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Sd_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Power_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents SPL_1W_1M_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Xmax_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Fs_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Vas_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Qts_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Qes_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Qms_map_textbox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TS_all_button As System.Windows.Forms.RadioButton
    Friend WithEvents TS_data_and_Links As System.Windows.Forms.RadioButton
    Friend WithEvents TS_and_metadata_button As System.Windows.Forms.RadioButton
    Friend WithEvents Minimal_TS_button As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
End Class
