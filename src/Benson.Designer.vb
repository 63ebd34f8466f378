<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Benson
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
        Me.qlppa_TextBox = New System.Windows.Forms.TextBox()
        Me.qalpa_TextBox = New System.Windows.Forms.TextBox()
        Me.qpa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.b0pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.b1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.b2pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.d0pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.d3pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.d2pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.d1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Qaspa_TextBox = New System.Windows.Forms.TextBox()
        Me.Qlspa_TextBox = New System.Windows.Forms.TextBox()
        Me.Qpspa_TextBox = New System.Windows.Forms.TextBox()
        Me.Qbspa_TextBox = New System.Windows.Forms.TextBox()
        Me.a0pa_TextBox = New System.Windows.Forms.TextBox()
        Me.a1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.a2pa_TextBox = New System.Windows.Forms.TextBox()
        Me.a3pa_TextBox = New System.Windows.Forms.TextBox()
        Me.a4pa_TextBox = New System.Windows.Forms.TextBox()
        Me.a5pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Qbsa_TextBox = New System.Windows.Forms.TextBox()
        Me.e0pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.e1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.g3pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.g2pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.g1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.h3pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.h2pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.h1pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.h0pa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.a2paz_TextBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.a1paz_TextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.a3paz_TextBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.a4paz_TextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.a5paz_TextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.a0paz_TextBox = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Qmp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Sdp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Xpmax_TextBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Cmp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Rmp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Vasp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Fsp_TextBox = New System.Windows.Forms.TextBox()
        Me.Gammapa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.deltapa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.apa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Map_TextBox = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Catp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Fbtp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Vbpa_TextBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Mmp_TextBox = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.hpa_TextBox = New System.Windows.Forms.TextBox()
        Me.myp_TextBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.qlppa_TextBox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.qalpa_TextBox, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.qpa_TextBox, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.b0pa_TextBox, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.b1pa_TextBox, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.b2pa_TextBox, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.d0pa_TextBox, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.d3pa_TextBox, 1, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.d2pa_TextBox, 1, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.d1pa_TextBox, 1, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Qaspa_TextBox, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Qlspa_TextBox, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Qpspa_TextBox, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Qbspa_TextBox, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.a0pa_TextBox, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.a1pa_TextBox, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.a2pa_TextBox, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.a3pa_TextBox, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.a4pa_TextBox, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.a5pa_TextBox, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Qbsa_TextBox, 1, 8)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(196, 15)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 24
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(162, 516)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'qlppa_TextBox
        '
        Me.qlppa_TextBox.Location = New System.Drawing.Point(63, 47)
        Me.qlppa_TextBox.Name = "qlppa_TextBox"
        Me.qlppa_TextBox.ReadOnly = True
        Me.qlppa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.qlppa_TextBox.TabIndex = 41
        '
        'qalpa_TextBox
        '
        Me.qalpa_TextBox.Location = New System.Drawing.Point(63, 25)
        Me.qalpa_TextBox.Name = "qalpa_TextBox"
        Me.qalpa_TextBox.ReadOnly = True
        Me.qalpa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.qalpa_TextBox.TabIndex = 40
        '
        'qpa_TextBox
        '
        Me.qpa_TextBox.Location = New System.Drawing.Point(63, 3)
        Me.qpa_TextBox.Name = "qpa_TextBox"
        Me.qpa_TextBox.ReadOnly = True
        Me.qpa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.qpa_TextBox.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 22)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "qpa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b0pa_TextBox
        '
        Me.b0pa_TextBox.Location = New System.Drawing.Point(63, 333)
        Me.b0pa_TextBox.Name = "b0pa_TextBox"
        Me.b0pa_TextBox.ReadOnly = True
        Me.b0pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.b0pa_TextBox.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 330)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 22)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "b0pa"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b1pa_TextBox
        '
        Me.b1pa_TextBox.Location = New System.Drawing.Point(63, 355)
        Me.b1pa_TextBox.Name = "b1pa_TextBox"
        Me.b1pa_TextBox.ReadOnly = True
        Me.b1pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.b1pa_TextBox.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 352)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 22)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "b1pa"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b2pa_TextBox
        '
        Me.b2pa_TextBox.Location = New System.Drawing.Point(63, 377)
        Me.b2pa_TextBox.Name = "b2pa_TextBox"
        Me.b2pa_TextBox.ReadOnly = True
        Me.b2pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.b2pa_TextBox.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 374)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 22)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "b2pa"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd0pa_TextBox
        '
        Me.d0pa_TextBox.Location = New System.Drawing.Point(63, 421)
        Me.d0pa_TextBox.Name = "d0pa_TextBox"
        Me.d0pa_TextBox.ReadOnly = True
        Me.d0pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.d0pa_TextBox.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 418)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 22)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "d0pa"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd3pa_TextBox
        '
        Me.d3pa_TextBox.Location = New System.Drawing.Point(63, 487)
        Me.d3pa_TextBox.Name = "d3pa_TextBox"
        Me.d3pa_TextBox.ReadOnly = True
        Me.d3pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.d3pa_TextBox.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 484)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 22)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "d3pa"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd2pa_TextBox
        '
        Me.d2pa_TextBox.Location = New System.Drawing.Point(63, 465)
        Me.d2pa_TextBox.Name = "d2pa_TextBox"
        Me.d2pa_TextBox.ReadOnly = True
        Me.d2pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.d2pa_TextBox.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 462)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 22)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "d2pa"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd1pa_TextBox
        '
        Me.d1pa_TextBox.Location = New System.Drawing.Point(63, 443)
        Me.d1pa_TextBox.Name = "d1pa_TextBox"
        Me.d1pa_TextBox.ReadOnly = True
        Me.d1pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.d1pa_TextBox.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 506)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 22)
        Me.Label10.TabIndex = 19
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 440)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 22)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "d1pa"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 22)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "qalpa"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 22)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "qlppa"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 22)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Qaspa"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 22)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Qlspa"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 22)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Qpspa"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 22)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Qbspa"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 198)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 22)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "a0pa"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 22)
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "a1pa"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 242)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 22)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "a2pa"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 22)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "a3pa"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 286)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(31, 22)
        Me.Label35.TabIndex = 37
        Me.Label35.Text = "a4pa"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 308)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(31, 22)
        Me.Label36.TabIndex = 38
        Me.Label36.Text = "a5pa"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qaspa_TextBox
        '
        Me.Qaspa_TextBox.Location = New System.Drawing.Point(63, 91)
        Me.Qaspa_TextBox.Name = "Qaspa_TextBox"
        Me.Qaspa_TextBox.ReadOnly = True
        Me.Qaspa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.Qaspa_TextBox.TabIndex = 43
        '
        'Qlspa_TextBox
        '
        Me.Qlspa_TextBox.Location = New System.Drawing.Point(63, 113)
        Me.Qlspa_TextBox.Name = "Qlspa_TextBox"
        Me.Qlspa_TextBox.ReadOnly = True
        Me.Qlspa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.Qlspa_TextBox.TabIndex = 44
        '
        'Qpspa_TextBox
        '
        Me.Qpspa_TextBox.Location = New System.Drawing.Point(63, 135)
        Me.Qpspa_TextBox.Name = "Qpspa_TextBox"
        Me.Qpspa_TextBox.ReadOnly = True
        Me.Qpspa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.Qpspa_TextBox.TabIndex = 45
        '
        'Qbspa_TextBox
        '
        Me.Qbspa_TextBox.Location = New System.Drawing.Point(63, 157)
        Me.Qbspa_TextBox.Name = "Qbspa_TextBox"
        Me.Qbspa_TextBox.ReadOnly = True
        Me.Qbspa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.Qbspa_TextBox.TabIndex = 42
        '
        'a0pa_TextBox
        '
        Me.a0pa_TextBox.Location = New System.Drawing.Point(63, 201)
        Me.a0pa_TextBox.Name = "a0pa_TextBox"
        Me.a0pa_TextBox.ReadOnly = True
        Me.a0pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a0pa_TextBox.TabIndex = 46
        '
        'a1pa_TextBox
        '
        Me.a1pa_TextBox.Location = New System.Drawing.Point(63, 223)
        Me.a1pa_TextBox.Name = "a1pa_TextBox"
        Me.a1pa_TextBox.ReadOnly = True
        Me.a1pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a1pa_TextBox.TabIndex = 47
        '
        'a2pa_TextBox
        '
        Me.a2pa_TextBox.Location = New System.Drawing.Point(63, 245)
        Me.a2pa_TextBox.Name = "a2pa_TextBox"
        Me.a2pa_TextBox.ReadOnly = True
        Me.a2pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a2pa_TextBox.TabIndex = 48
        '
        'a3pa_TextBox
        '
        Me.a3pa_TextBox.Location = New System.Drawing.Point(63, 267)
        Me.a3pa_TextBox.Name = "a3pa_TextBox"
        Me.a3pa_TextBox.ReadOnly = True
        Me.a3pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a3pa_TextBox.TabIndex = 49
        '
        'a4pa_TextBox
        '
        Me.a4pa_TextBox.Location = New System.Drawing.Point(63, 289)
        Me.a4pa_TextBox.Name = "a4pa_TextBox"
        Me.a4pa_TextBox.ReadOnly = True
        Me.a4pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a4pa_TextBox.TabIndex = 50
        '
        'a5pa_TextBox
        '
        Me.a5pa_TextBox.Location = New System.Drawing.Point(63, 311)
        Me.a5pa_TextBox.Name = "a5pa_TextBox"
        Me.a5pa_TextBox.ReadOnly = True
        Me.a5pa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.a5pa_TextBox.TabIndex = 51
        '
        'Label38
        '
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 176)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 22)
        Me.Label38.TabIndex = 52
        Me.Label38.Text = "Qbsa"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qbsa_TextBox
        '
        Me.Qbsa_TextBox.Location = New System.Drawing.Point(63, 179)
        Me.Qbsa_TextBox.Name = "Qbsa_TextBox"
        Me.Qbsa_TextBox.ReadOnly = True
        Me.Qbsa_TextBox.Size = New System.Drawing.Size(96, 20)
        Me.Qbsa_TextBox.TabIndex = 53
        '
        'e0pa_TextBox
        '
        Me.e0pa_TextBox.Location = New System.Drawing.Point(61, 3)
        Me.e0pa_TextBox.Name = "e0pa_TextBox"
        Me.e0pa_TextBox.ReadOnly = True
        Me.e0pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.e0pa_TextBox.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 22)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "e0pa"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'e1pa_TextBox
        '
        Me.e1pa_TextBox.Location = New System.Drawing.Point(61, 25)
        Me.e1pa_TextBox.Name = "e1pa_TextBox"
        Me.e1pa_TextBox.ReadOnly = True
        Me.e1pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.e1pa_TextBox.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 22)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "e1pa"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.g3pa_TextBox, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.g2pa_TextBox, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.g1pa_TextBox, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label20, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.h3pa_TextBox, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.h2pa_TextBox, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.h1pa_TextBox, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.e1pa_TextBox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.e0pa_TextBox, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.h0pa_TextBox, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label24, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.a2paz_TextBox, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.a1paz_TextBox, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.Label27, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.a3paz_TextBox, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.Label28, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.a4paz_TextBox, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.Label29, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.a5paz_TextBox, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.a0paz_TextBox, 1, 11)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(393, 15)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 18
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(162, 382)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'g3pa_TextBox
        '
        Me.g3pa_TextBox.Location = New System.Drawing.Point(61, 69)
        Me.g3pa_TextBox.Name = "g3pa_TextBox"
        Me.g3pa_TextBox.ReadOnly = True
        Me.g3pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.g3pa_TextBox.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 22)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "g3pa"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'g2pa_TextBox
        '
        Me.g2pa_TextBox.Location = New System.Drawing.Point(61, 91)
        Me.g2pa_TextBox.Name = "g2pa_TextBox"
        Me.g2pa_TextBox.ReadOnly = True
        Me.g2pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.g2pa_TextBox.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 22)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "g2pa"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'g1pa_TextBox
        '
        Me.g1pa_TextBox.Location = New System.Drawing.Point(61, 113)
        Me.g1pa_TextBox.Name = "g1pa_TextBox"
        Me.g1pa_TextBox.ReadOnly = True
        Me.g1pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.g1pa_TextBox.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 22)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "g1pa"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'h3pa_TextBox
        '
        Me.h3pa_TextBox.Location = New System.Drawing.Point(61, 135)
        Me.h3pa_TextBox.Name = "h3pa_TextBox"
        Me.h3pa_TextBox.ReadOnly = True
        Me.h3pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.h3pa_TextBox.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 22)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "h3pa"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'h2pa_TextBox
        '
        Me.h2pa_TextBox.Location = New System.Drawing.Point(61, 157)
        Me.h2pa_TextBox.Name = "h2pa_TextBox"
        Me.h2pa_TextBox.ReadOnly = True
        Me.h2pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.h2pa_TextBox.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 154)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 22)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "h2pa"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'h1pa_TextBox
        '
        Me.h1pa_TextBox.Location = New System.Drawing.Point(61, 179)
        Me.h1pa_TextBox.Name = "h1pa_TextBox"
        Me.h1pa_TextBox.ReadOnly = True
        Me.h1pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.h1pa_TextBox.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 176)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 22)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "h1pa"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'h0pa_TextBox
        '
        Me.h0pa_TextBox.Location = New System.Drawing.Point(61, 201)
        Me.h0pa_TextBox.Name = "h0pa_TextBox"
        Me.h0pa_TextBox.ReadOnly = True
        Me.h0pa_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.h0pa_TextBox.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 198)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 22)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "h0pa"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 220)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(0, 22)
        Me.Label25.TabIndex = 19
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a2paz_TextBox
        '
        Me.a2paz_TextBox.Location = New System.Drawing.Point(61, 289)
        Me.a2paz_TextBox.Name = "a2paz_TextBox"
        Me.a2paz_TextBox.ReadOnly = True
        Me.a2paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a2paz_TextBox.TabIndex = 22
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 286)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(36, 22)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "a2paz"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a1paz_TextBox
        '
        Me.a1paz_TextBox.Location = New System.Drawing.Point(61, 267)
        Me.a1paz_TextBox.Name = "a1paz_TextBox"
        Me.a1paz_TextBox.ReadOnly = True
        Me.a1paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a1paz_TextBox.TabIndex = 20
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 264)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 22)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "a1paz"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a3paz_TextBox
        '
        Me.a3paz_TextBox.Location = New System.Drawing.Point(61, 311)
        Me.a3paz_TextBox.Name = "a3paz_TextBox"
        Me.a3paz_TextBox.ReadOnly = True
        Me.a3paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a3paz_TextBox.TabIndex = 24
        '
        'Label28
        '
        Me.Label28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 308)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 22)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "a3paz"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a4paz_TextBox
        '
        Me.a4paz_TextBox.Location = New System.Drawing.Point(61, 333)
        Me.a4paz_TextBox.Name = "a4paz_TextBox"
        Me.a4paz_TextBox.ReadOnly = True
        Me.a4paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a4paz_TextBox.TabIndex = 26
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 330)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 22)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "a4paz"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a5paz_TextBox
        '
        Me.a5paz_TextBox.Location = New System.Drawing.Point(61, 355)
        Me.a5paz_TextBox.Name = "a5paz_TextBox"
        Me.a5paz_TextBox.ReadOnly = True
        Me.a5paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a5paz_TextBox.TabIndex = 28
        '
        'Label30
        '
        Me.Label30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 352)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 22)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "a5paz"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 242)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 22)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "a0paz"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a0paz_TextBox
        '
        Me.a0paz_TextBox.Location = New System.Drawing.Point(61, 245)
        Me.a0paz_TextBox.Name = "a0paz_TextBox"
        Me.a0paz_TextBox.ReadOnly = True
        Me.a0paz_TextBox.Size = New System.Drawing.Size(98, 20)
        Me.a0paz_TextBox.TabIndex = 31
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Qmp_TextBox, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label39, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Sdp_TextBox, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label40, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Xpmax_TextBox, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label41, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Cmp_TextBox, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label42, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Rmp_TextBox, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label43, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Vasp_TextBox, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Label44, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.Fsp_TextBox, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Gammapa_TextBox, 1, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.Label45, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label46, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 0, 9)
        Me.TableLayoutPanel3.Controls.Add(Me.Label48, 0, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.deltapa_TextBox, 1, 13)
        Me.TableLayoutPanel3.Controls.Add(Me.Label49, 0, 13)
        Me.TableLayoutPanel3.Controls.Add(Me.apa_TextBox, 1, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 0, 12)
        Me.TableLayoutPanel3.Controls.Add(Me.Map_TextBox, 1, 14)
        Me.TableLayoutPanel3.Controls.Add(Me.Label51, 0, 14)
        Me.TableLayoutPanel3.Controls.Add(Me.Catp_TextBox, 1, 15)
        Me.TableLayoutPanel3.Controls.Add(Me.Label52, 0, 15)
        Me.TableLayoutPanel3.Controls.Add(Me.Fbtp_TextBox, 1, 16)
        Me.TableLayoutPanel3.Controls.Add(Me.Label53, 0, 16)
        Me.TableLayoutPanel3.Controls.Add(Me.Label54, 0, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.Vbpa_TextBox, 1, 11)
        Me.TableLayoutPanel3.Controls.Add(Me.Label55, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Mmp_TextBox, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label56, 0, 17)
        Me.TableLayoutPanel3.Controls.Add(Me.Label57, 0, 18)
        Me.TableLayoutPanel3.Controls.Add(Me.hpa_TextBox, 1, 17)
        Me.TableLayoutPanel3.Controls.Add(Me.myp_TextBox, 1, 18)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(12, 15)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 20
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(162, 430)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'Qmp_TextBox
        '
        Me.Qmp_TextBox.Location = New System.Drawing.Point(65, 77)
        Me.Qmp_TextBox.Name = "Qmp_TextBox"
        Me.Qmp_TextBox.ReadOnly = True
        Me.Qmp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Qmp_TextBox.TabIndex = 4
        '
        'Label39
        '
        Me.Label39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 74)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 22)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Qmp"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sdp_TextBox
        '
        Me.Sdp_TextBox.Location = New System.Drawing.Point(65, 99)
        Me.Sdp_TextBox.Name = "Sdp_TextBox"
        Me.Sdp_TextBox.ReadOnly = True
        Me.Sdp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Sdp_TextBox.TabIndex = 6
        '
        'Label40
        '
        Me.Label40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 22)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "Sdp"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Xpmax_TextBox
        '
        Me.Xpmax_TextBox.Location = New System.Drawing.Point(65, 121)
        Me.Xpmax_TextBox.Name = "Xpmax_TextBox"
        Me.Xpmax_TextBox.ReadOnly = True
        Me.Xpmax_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Xpmax_TextBox.TabIndex = 8
        '
        'Label41
        '
        Me.Label41.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(3, 118)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 22)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "Xpmax"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmp_TextBox
        '
        Me.Cmp_TextBox.Location = New System.Drawing.Point(65, 143)
        Me.Cmp_TextBox.Name = "Cmp_TextBox"
        Me.Cmp_TextBox.ReadOnly = True
        Me.Cmp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Cmp_TextBox.TabIndex = 10
        '
        'Label42
        '
        Me.Label42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 140)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 22)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "Cmp"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rmp_TextBox
        '
        Me.Rmp_TextBox.Location = New System.Drawing.Point(65, 165)
        Me.Rmp_TextBox.Name = "Rmp_TextBox"
        Me.Rmp_TextBox.ReadOnly = True
        Me.Rmp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Rmp_TextBox.TabIndex = 12
        '
        'Label43
        '
        Me.Label43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 162)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 22)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Rmp"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vasp_TextBox
        '
        Me.Vasp_TextBox.Location = New System.Drawing.Point(65, 187)
        Me.Vasp_TextBox.Name = "Vasp_TextBox"
        Me.Vasp_TextBox.ReadOnly = True
        Me.Vasp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Vasp_TextBox.TabIndex = 14
        '
        'Label44
        '
        Me.Label44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(31, 22)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "Vasp"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fsp_TextBox
        '
        Me.Fsp_TextBox.Location = New System.Drawing.Point(65, 33)
        Me.Fsp_TextBox.Name = "Fsp_TextBox"
        Me.Fsp_TextBox.ReadOnly = True
        Me.Fsp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Fsp_TextBox.TabIndex = 28
        '
        'Gammapa_TextBox
        '
        Me.Gammapa_TextBox.Location = New System.Drawing.Point(65, 209)
        Me.Gammapa_TextBox.Name = "Gammapa_TextBox"
        Me.Gammapa_TextBox.ReadOnly = True
        Me.Gammapa_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Gammapa_TextBox.TabIndex = 16
        '
        'Label45
        '
        Me.Label45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label45, 2)
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(3, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(156, 30)
        Me.Label45.TabIndex = 27
        Me.Label45.Text = "Standardized Parameters"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 30)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 22)
        Me.Label46.TabIndex = 29
        Me.Label46.Text = "Fsp"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 206)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(55, 22)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Gammapa"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 228)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(0, 22)
        Me.Label48.TabIndex = 19
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'deltapa_TextBox
        '
        Me.deltapa_TextBox.Location = New System.Drawing.Point(65, 297)
        Me.deltapa_TextBox.Name = "deltapa_TextBox"
        Me.deltapa_TextBox.ReadOnly = True
        Me.deltapa_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.deltapa_TextBox.TabIndex = 22
        '
        'Label49
        '
        Me.Label49.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 294)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(42, 22)
        Me.Label49.TabIndex = 21
        Me.Label49.Text = "deltapa"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'apa_TextBox
        '
        Me.apa_TextBox.Location = New System.Drawing.Point(65, 275)
        Me.apa_TextBox.Name = "apa_TextBox"
        Me.apa_TextBox.ReadOnly = True
        Me.apa_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.apa_TextBox.TabIndex = 20
        '
        'Label50
        '
        Me.Label50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 272)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(25, 22)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "apa"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Map_TextBox
        '
        Me.Map_TextBox.Location = New System.Drawing.Point(65, 319)
        Me.Map_TextBox.Name = "Map_TextBox"
        Me.Map_TextBox.ReadOnly = True
        Me.Map_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Map_TextBox.TabIndex = 24
        '
        'Label51
        '
        Me.Label51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 316)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(28, 22)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "Map"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Catp_TextBox
        '
        Me.Catp_TextBox.Location = New System.Drawing.Point(65, 341)
        Me.Catp_TextBox.Name = "Catp_TextBox"
        Me.Catp_TextBox.ReadOnly = True
        Me.Catp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Catp_TextBox.TabIndex = 26
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 338)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 22)
        Me.Label52.TabIndex = 27
        Me.Label52.Text = "Catp"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fbtp_TextBox
        '
        Me.Fbtp_TextBox.Location = New System.Drawing.Point(65, 363)
        Me.Fbtp_TextBox.Name = "Fbtp_TextBox"
        Me.Fbtp_TextBox.ReadOnly = True
        Me.Fbtp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Fbtp_TextBox.TabIndex = 28
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 360)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(28, 22)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "Fbtp"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 250)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(32, 22)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "Vbpa"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vbpa_TextBox
        '
        Me.Vbpa_TextBox.Location = New System.Drawing.Point(65, 253)
        Me.Vbpa_TextBox.Name = "Vbpa_TextBox"
        Me.Vbpa_TextBox.ReadOnly = True
        Me.Vbpa_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Vbpa_TextBox.TabIndex = 31
        '
        'Label55
        '
        Me.Label55.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 52)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(30, 22)
        Me.Label55.TabIndex = 32
        Me.Label55.Text = "Mmp"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Mmp_TextBox
        '
        Me.Mmp_TextBox.Location = New System.Drawing.Point(65, 55)
        Me.Mmp_TextBox.Name = "Mmp_TextBox"
        Me.Mmp_TextBox.ReadOnly = True
        Me.Mmp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.Mmp_TextBox.TabIndex = 33
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(3, 382)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(25, 22)
        Me.Label56.TabIndex = 34
        Me.Label56.Text = "hpa"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(3, 404)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(26, 22)
        Me.Label57.TabIndex = 35
        Me.Label57.Text = "myp"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hpa_TextBox
        '
        Me.hpa_TextBox.Location = New System.Drawing.Point(65, 385)
        Me.hpa_TextBox.Name = "hpa_TextBox"
        Me.hpa_TextBox.ReadOnly = True
        Me.hpa_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.hpa_TextBox.TabIndex = 36
        '
        'myp_TextBox
        '
        Me.myp_TextBox.Location = New System.Drawing.Point(65, 407)
        Me.myp_TextBox.Name = "myp_TextBox"
        Me.myp_TextBox.ReadOnly = True
        Me.myp_TextBox.Size = New System.Drawing.Size(94, 20)
        Me.myp_TextBox.TabIndex = 37
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(408, 458)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Refresh"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Benson
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 540)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Benson"
        Me.Text = "Benson Coefficients"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents e1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents e0pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents d1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents d3pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents d2pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents b0pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents b1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents b2pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents d0pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents g3pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents g2pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents g1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents h3pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents h2pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents h1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents h0pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents a2paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents a1paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents a3paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents a4paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents a5paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents qalpa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents qpa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents qlppa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qaspa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qlspa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qpspa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Qbspa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a0pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a1pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a2pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a3pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a4pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents a5pa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents a0paz_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Qbsa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Qmp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Sdp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Xpmax_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Cmp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Rmp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Vasp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Fsp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gammapa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents deltapa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents apa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Map_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Catp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Fbtp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Vbpa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mmp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents hpa_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents myp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
