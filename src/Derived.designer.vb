<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Derived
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Max_Out_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SPLW_TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplV_TextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DCR_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AP_TextBox = New System.Windows.Forms.TextBox()
        Me.Eff_TextBox = New System.Windows.Forms.TextBox()
        Me.Qts_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Cms_TextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Rms_TextBox = New System.Windows.Forms.TextBox()
        Me.Mms_TextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BL_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Align_textbox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.h_textbox = New System.Windows.Forms.TextBox()
        Me.alpha_textbox = New System.Windows.Forms.TextBox()
        Me.Port_min_textbox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.derived_done_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Fsp_textbox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Vasp_textbox = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Mmp_textbox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Qmp_textbox = New System.Windows.Forms.TextBox()
        Me.Cmp_calculated_textbox = New System.Windows.Forms.TextBox()
        Me.Rmp_textbox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Cmp_mass_added_TextBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Fsp_withmass_TextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Fb_withmass_TextBox = New System.Windows.Forms.TextBox()
        Me.Qmp_withmass_TextBox = New System.Windows.Forms.TextBox()
        Me.Vab_withabsorbtion_TextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Max_Out_TextBox, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SPLW_TextBox, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.SplV_TextBox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.DCR_TextBox, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.AP_TextBox, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Eff_TextBox, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Qts_TextBox, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Cms_TextBox, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Rms_TextBox, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Mms_TextBox, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.BL_TextBox, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 10)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 29)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 287)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 260)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 27)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Max Output (dB)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Max_Out_TextBox
        '
        Me.Max_Out_TextBox.Location = New System.Drawing.Point(126, 263)
        Me.Max_Out_TextBox.Name = "Max_Out_TextBox"
        Me.Max_Out_TextBox.ReadOnly = True
        Me.Max_Out_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Max_Out_TextBox.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Driver Parameters"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SPLW_TextBox
        '
        Me.SPLW_TextBox.Location = New System.Drawing.Point(126, 23)
        Me.SPLW_TextBox.Name = "SPLW_TextBox"
        Me.SPLW_TextBox.ReadOnly = True
        Me.SPLW_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.SPLW_TextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "SPL 1 W / Meter (dB)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "SPL 2.83V /Meter (dB)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplV_TextBox
        '
        Me.SplV_TextBox.Location = New System.Drawing.Point(126, 47)
        Me.SplV_TextBox.Name = "SplV_TextBox"
        Me.SplV_TextBox.ReadOnly = True
        Me.SplV_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.SplV_TextBox.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "System DCR (Ohms)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DCR_TextBox
        '
        Me.DCR_TextBox.Location = New System.Drawing.Point(126, 71)
        Me.DCR_TextBox.Name = "DCR_TextBox"
        Me.DCR_TextBox.ReadOnly = True
        Me.DCR_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.DCR_TextBox.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 24)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Applied Voltage (V)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 24)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Efficiency No (%)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AP_TextBox
        '
        Me.AP_TextBox.Location = New System.Drawing.Point(126, 95)
        Me.AP_TextBox.Name = "AP_TextBox"
        Me.AP_TextBox.ReadOnly = True
        Me.AP_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.AP_TextBox.TabIndex = 7
        '
        'Eff_TextBox
        '
        Me.Eff_TextBox.Location = New System.Drawing.Point(126, 119)
        Me.Eff_TextBox.Name = "Eff_TextBox"
        Me.Eff_TextBox.ReadOnly = True
        Me.Eff_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Eff_TextBox.TabIndex = 9
        '
        'Qts_TextBox
        '
        Me.Qts_TextBox.Location = New System.Drawing.Point(126, 143)
        Me.Qts_TextBox.Name = "Qts_TextBox"
        Me.Qts_TextBox.ReadOnly = True
        Me.Qts_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Qts_TextBox.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 24)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Qts (with series R)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cms_TextBox
        '
        Me.Cms_TextBox.Location = New System.Drawing.Point(126, 167)
        Me.Cms_TextBox.Name = "Cms_TextBox"
        Me.Cms_TextBox.ReadOnly = True
        Me.Cms_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Cms_TextBox.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 24)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Cms (mm/N)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.UseMnemonic = False
        '
        'Rms_TextBox
        '
        Me.Rms_TextBox.Location = New System.Drawing.Point(126, 215)
        Me.Rms_TextBox.Name = "Rms_TextBox"
        Me.Rms_TextBox.ReadOnly = True
        Me.Rms_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Rms_TextBox.TabIndex = 17
        '
        'Mms_TextBox
        '
        Me.Mms_TextBox.Location = New System.Drawing.Point(126, 191)
        Me.Mms_TextBox.Name = "Mms_TextBox"
        Me.Mms_TextBox.ReadOnly = True
        Me.Mms_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Mms_TextBox.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 24)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Mms (kg)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 212)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Rms (kg/s)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BL_TextBox
        '
        Me.BL_TextBox.Location = New System.Drawing.Point(126, 239)
        Me.BL_TextBox.Name = "BL_TextBox"
        Me.BL_TextBox.ReadOnly = True
        Me.BL_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.BL_TextBox.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 236)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 24)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "BL (kgm/sq)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Align_textbox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.h_textbox, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.alpha_textbox, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Port_min_textbox, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(234, 17)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(157, 119)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label14, 2)
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Enclosure Parameters"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 24)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Alignment Value"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Align_textbox
        '
        Me.Align_textbox.Location = New System.Drawing.Point(100, 23)
        Me.Align_textbox.Name = "Align_textbox"
        Me.Align_textbox.ReadOnly = True
        Me.Align_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Align_textbox.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 24)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "h (Vas/Vab)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(91, 24)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "alpha"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'h_textbox
        '
        Me.h_textbox.Location = New System.Drawing.Point(100, 47)
        Me.h_textbox.Name = "h_textbox"
        Me.h_textbox.ReadOnly = True
        Me.h_textbox.Size = New System.Drawing.Size(54, 20)
        Me.h_textbox.TabIndex = 7
        '
        'alpha_textbox
        '
        Me.alpha_textbox.Location = New System.Drawing.Point(100, 71)
        Me.alpha_textbox.Name = "alpha_textbox"
        Me.alpha_textbox.ReadOnly = True
        Me.alpha_textbox.Size = New System.Drawing.Size(54, 20)
        Me.alpha_textbox.TabIndex = 9
        '
        'Port_min_textbox
        '
        Me.Port_min_textbox.Location = New System.Drawing.Point(100, 95)
        Me.Port_min_textbox.Name = "Port_min_textbox"
        Me.Port_min_textbox.ReadOnly = True
        Me.Port_min_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Port_min_textbox.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 27)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Port Min Diam (in)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'derived_done_Button
        '
        Me.derived_done_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.derived_done_Button.Location = New System.Drawing.Point(77, 388)
        Me.derived_done_Button.Name = "derived_done_Button"
        Me.derived_done_Button.Size = New System.Drawing.Size(77, 34)
        Me.derived_done_Button.TabIndex = 2
        Me.derived_done_Button.Text = "Done"
        Me.derived_done_Button.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.11111!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.88889!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 100)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Enclosure Parameters"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(67, 23)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(47, 20)
        Me.TextBox12.TabIndex = 1
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.Label16, 0, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Fsp_textbox, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label23, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Vasp_textbox, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label24, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Mmp_textbox, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Qmp_textbox, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Cmp_calculated_textbox, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Rmp_textbox, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label27, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Cmp_mass_added_TextBox, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label28, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Fsp_withmass_TextBox, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label29, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Fb_withmass_TextBox, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Qmp_withmass_TextBox, 1, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.Vab_withabsorbtion_TextBox, 1, 11)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(234, 169)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 13
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(157, 291)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 260)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(91, 24)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Vab'"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 236)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 24)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Qmp'"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label21, 2)
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(151, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Radiator Parameters"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fsp_textbox
        '
        Me.Fsp_textbox.Location = New System.Drawing.Point(100, 23)
        Me.Fsp_textbox.Name = "Fsp_textbox"
        Me.Fsp_textbox.ReadOnly = True
        Me.Fsp_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Fsp_textbox.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 24)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Fsp (Hz)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 24)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Vasp (L)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vasp_textbox
        '
        Me.Vasp_textbox.Location = New System.Drawing.Point(100, 47)
        Me.Vasp_textbox.Name = "Vasp_textbox"
        Me.Vasp_textbox.ReadOnly = True
        Me.Vasp_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Vasp_textbox.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 24)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Mmp (gms)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Mmp_textbox
        '
        Me.Mmp_textbox.Location = New System.Drawing.Point(100, 71)
        Me.Mmp_textbox.Name = "Mmp_textbox"
        Me.Mmp_textbox.ReadOnly = True
        Me.Mmp_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Mmp_textbox.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 92)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 24)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Qmp"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 116)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 24)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Cmp calc (m/N)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qmp_textbox
        '
        Me.Qmp_textbox.Location = New System.Drawing.Point(100, 95)
        Me.Qmp_textbox.Name = "Qmp_textbox"
        Me.Qmp_textbox.ReadOnly = True
        Me.Qmp_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Qmp_textbox.TabIndex = 7
        '
        'Cmp_calculated_textbox
        '
        Me.Cmp_calculated_textbox.Location = New System.Drawing.Point(100, 119)
        Me.Cmp_calculated_textbox.Name = "Cmp_calculated_textbox"
        Me.Cmp_calculated_textbox.ReadOnly = True
        Me.Cmp_calculated_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Cmp_calculated_textbox.TabIndex = 9
        '
        'Rmp_textbox
        '
        Me.Rmp_textbox.Location = New System.Drawing.Point(100, 143)
        Me.Rmp_textbox.Name = "Rmp_textbox"
        Me.Rmp_textbox.ReadOnly = True
        Me.Rmp_textbox.Size = New System.Drawing.Size(54, 20)
        Me.Rmp_textbox.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 140)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 24)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Rmp (kg/S)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmp_mass_added_TextBox
        '
        Me.Cmp_mass_added_TextBox.Location = New System.Drawing.Point(100, 167)
        Me.Cmp_mass_added_TextBox.Name = "Cmp_mass_added_TextBox"
        Me.Cmp_mass_added_TextBox.ReadOnly = True
        Me.Cmp_mass_added_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Cmp_mass_added_TextBox.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 24)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Cmp' (mm/N)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fsp_withmass_TextBox
        '
        Me.Fsp_withmass_TextBox.Location = New System.Drawing.Point(100, 191)
        Me.Fsp_withmass_TextBox.Name = "Fsp_withmass_TextBox"
        Me.Fsp_withmass_TextBox.ReadOnly = True
        Me.Fsp_withmass_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Fsp_withmass_TextBox.TabIndex = 15
        '
        'Label29
        '
        Me.Label29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 188)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 24)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Fsp' (kg/S)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 212)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 24)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Fb'"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fb_withmass_TextBox
        '
        Me.Fb_withmass_TextBox.Location = New System.Drawing.Point(100, 215)
        Me.Fb_withmass_TextBox.Name = "Fb_withmass_TextBox"
        Me.Fb_withmass_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Fb_withmass_TextBox.TabIndex = 18
        '
        'Qmp_withmass_TextBox
        '
        Me.Qmp_withmass_TextBox.Location = New System.Drawing.Point(100, 239)
        Me.Qmp_withmass_TextBox.Name = "Qmp_withmass_TextBox"
        Me.Qmp_withmass_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Qmp_withmass_TextBox.TabIndex = 19
        '
        'Vab_withabsorbtion_TextBox
        '
        Me.Vab_withabsorbtion_TextBox.Location = New System.Drawing.Point(100, 263)
        Me.Vab_withabsorbtion_TextBox.Name = "Vab_withabsorbtion_TextBox"
        Me.Vab_withabsorbtion_TextBox.Size = New System.Drawing.Size(54, 20)
        Me.Vab_withabsorbtion_TextBox.TabIndex = 20
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(32, 348)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Benson Model Parameters"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Derived
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(408, 501)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.derived_done_Button)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Derived"
        Me.Text = "Derived_Parameters"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SPLW_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplV_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DCR_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AP_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Eff_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Qts_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Mms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Max_Out_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Rms_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BL_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Align_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents h_textbox As System.Windows.Forms.TextBox
    Friend WithEvents alpha_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Port_min_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents derived_done_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Fsp_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Vasp_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Mmp_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Qmp_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Cmp_calculated_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Rmp_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Cmp_mass_added_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Fsp_withmass_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Fb_withmass_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qmp_withmass_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Vab_withabsorbtion_TextBox As System.Windows.Forms.TextBox
End Class
