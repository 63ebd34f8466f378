<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Driver_displacement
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
        Me.Driver_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Driver_label1 = New System.Windows.Forms.Label()
        Me.Driver_label2 = New System.Windows.Forms.Label()
        Me.Driver_label3 = New System.Windows.Forms.Label()
        Me.woofer_radiating_diam_textbox = New System.Windows.Forms.TextBox()
        Me.Mid1_radiating_diam_textbox = New System.Windows.Forms.TextBox()
        Me.tweeter_radiating_diam_textbox = New System.Windows.Forms.TextBox()
        Me.tweeter_frame_diam_textbox = New System.Windows.Forms.TextBox()
        Me.mid1_frame_diam_textbox = New System.Windows.Forms.TextBox()
        Me.woofer_frame_diam_textbox = New System.Windows.Forms.TextBox()
        Me.tweeter_depth_textbox = New System.Windows.Forms.TextBox()
        Me.mid1_depth_textbox = New System.Windows.Forms.TextBox()
        Me.woofer_depth_textbox = New System.Windows.Forms.TextBox()
        Me.tweeter_magnet_thickness_textbox = New System.Windows.Forms.TextBox()
        Me.mid1_magnet_thickness_textbox = New System.Windows.Forms.TextBox()
        Me.woofer_magnet_thickness_textbox = New System.Windows.Forms.TextBox()
        Me.tweeter_magnet_diameter_textbox = New System.Windows.Forms.TextBox()
        Me.mid1_magnet_diameter_textbox = New System.Windows.Forms.TextBox()
        Me.woofer_magnet_diameter_textbox = New System.Windows.Forms.TextBox()
        Me.Total_Volume_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Acoustic_Offset_TextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Driver_Style_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cone = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dome = New System.Windows.Forms.ToolStripMenuItem()
        Me.Waveguide = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ribbon = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Flushmount1_CheckBox = New System.Windows.Forms.CheckBox()
        Me.face_plate_thickness_textbox = New System.Windows.Forms.TextBox()
        Me.Flushmount2_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Flushmount3_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Length_units_label = New System.Windows.Forms.Label()
        Me.Volume_units_label = New System.Windows.Forms.Label()
        CType(Me.Driver_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Driver_PictureBox
        '
        Me.Driver_PictureBox.Location = New System.Drawing.Point(12, 31)
        Me.Driver_PictureBox.Name = "Driver_PictureBox"
        Me.Driver_PictureBox.Size = New System.Drawing.Size(322, 296)
        Me.Driver_PictureBox.TabIndex = 0
        Me.Driver_PictureBox.TabStop = False
        '
        'Driver_label1
        '
        Me.Driver_label1.AutoSize = True
        Me.Driver_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label1.Location = New System.Drawing.Point(32, 43)
        Me.Driver_label1.Name = "Driver_label1"
        Me.Driver_label1.Size = New System.Drawing.Size(55, 16)
        Me.Driver_label1.TabIndex = 1
        Me.Driver_label1.Text = "Label1"
        '
        'Driver_label2
        '
        Me.Driver_label2.AutoSize = True
        Me.Driver_label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label2.Location = New System.Drawing.Point(32, 59)
        Me.Driver_label2.Name = "Driver_label2"
        Me.Driver_label2.Size = New System.Drawing.Size(55, 16)
        Me.Driver_label2.TabIndex = 2
        Me.Driver_label2.Text = "Label2"
        '
        'Driver_label3
        '
        Me.Driver_label3.AutoSize = True
        Me.Driver_label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label3.Location = New System.Drawing.Point(32, 75)
        Me.Driver_label3.Name = "Driver_label3"
        Me.Driver_label3.Size = New System.Drawing.Size(55, 16)
        Me.Driver_label3.TabIndex = 3
        Me.Driver_label3.Text = "Label3"
        '
        'woofer_radiating_diam_textbox
        '
        Me.woofer_radiating_diam_textbox.Location = New System.Drawing.Point(51, 153)
        Me.woofer_radiating_diam_textbox.Name = "woofer_radiating_diam_textbox"
        Me.woofer_radiating_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.woofer_radiating_diam_textbox.TabIndex = 4
        Me.woofer_radiating_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid1_radiating_diam_textbox
        '
        Me.Mid1_radiating_diam_textbox.Location = New System.Drawing.Point(51, 172)
        Me.Mid1_radiating_diam_textbox.Name = "Mid1_radiating_diam_textbox"
        Me.Mid1_radiating_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.Mid1_radiating_diam_textbox.TabIndex = 5
        Me.Mid1_radiating_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tweeter_radiating_diam_textbox
        '
        Me.tweeter_radiating_diam_textbox.Location = New System.Drawing.Point(51, 191)
        Me.tweeter_radiating_diam_textbox.Name = "tweeter_radiating_diam_textbox"
        Me.tweeter_radiating_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.tweeter_radiating_diam_textbox.TabIndex = 6
        Me.tweeter_radiating_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tweeter_frame_diam_textbox
        '
        Me.tweeter_frame_diam_textbox.Location = New System.Drawing.Point(93, 191)
        Me.tweeter_frame_diam_textbox.Name = "tweeter_frame_diam_textbox"
        Me.tweeter_frame_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.tweeter_frame_diam_textbox.TabIndex = 9
        Me.tweeter_frame_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mid1_frame_diam_textbox
        '
        Me.mid1_frame_diam_textbox.Location = New System.Drawing.Point(93, 172)
        Me.mid1_frame_diam_textbox.Name = "mid1_frame_diam_textbox"
        Me.mid1_frame_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.mid1_frame_diam_textbox.TabIndex = 8
        Me.mid1_frame_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'woofer_frame_diam_textbox
        '
        Me.woofer_frame_diam_textbox.Location = New System.Drawing.Point(93, 153)
        Me.woofer_frame_diam_textbox.Name = "woofer_frame_diam_textbox"
        Me.woofer_frame_diam_textbox.Size = New System.Drawing.Size(36, 20)
        Me.woofer_frame_diam_textbox.TabIndex = 7
        Me.woofer_frame_diam_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tweeter_depth_textbox
        '
        Me.tweeter_depth_textbox.Location = New System.Drawing.Point(135, 191)
        Me.tweeter_depth_textbox.Name = "tweeter_depth_textbox"
        Me.tweeter_depth_textbox.Size = New System.Drawing.Size(36, 20)
        Me.tweeter_depth_textbox.TabIndex = 12
        Me.tweeter_depth_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mid1_depth_textbox
        '
        Me.mid1_depth_textbox.Location = New System.Drawing.Point(135, 172)
        Me.mid1_depth_textbox.Name = "mid1_depth_textbox"
        Me.mid1_depth_textbox.Size = New System.Drawing.Size(36, 20)
        Me.mid1_depth_textbox.TabIndex = 11
        Me.mid1_depth_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'woofer_depth_textbox
        '
        Me.woofer_depth_textbox.Location = New System.Drawing.Point(135, 153)
        Me.woofer_depth_textbox.Name = "woofer_depth_textbox"
        Me.woofer_depth_textbox.Size = New System.Drawing.Size(36, 20)
        Me.woofer_depth_textbox.TabIndex = 10
        Me.woofer_depth_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tweeter_magnet_thickness_textbox
        '
        Me.tweeter_magnet_thickness_textbox.Location = New System.Drawing.Point(177, 191)
        Me.tweeter_magnet_thickness_textbox.Name = "tweeter_magnet_thickness_textbox"
        Me.tweeter_magnet_thickness_textbox.Size = New System.Drawing.Size(36, 20)
        Me.tweeter_magnet_thickness_textbox.TabIndex = 15
        Me.tweeter_magnet_thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mid1_magnet_thickness_textbox
        '
        Me.mid1_magnet_thickness_textbox.Location = New System.Drawing.Point(177, 172)
        Me.mid1_magnet_thickness_textbox.Name = "mid1_magnet_thickness_textbox"
        Me.mid1_magnet_thickness_textbox.Size = New System.Drawing.Size(36, 20)
        Me.mid1_magnet_thickness_textbox.TabIndex = 14
        Me.mid1_magnet_thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'woofer_magnet_thickness_textbox
        '
        Me.woofer_magnet_thickness_textbox.Location = New System.Drawing.Point(177, 153)
        Me.woofer_magnet_thickness_textbox.Name = "woofer_magnet_thickness_textbox"
        Me.woofer_magnet_thickness_textbox.Size = New System.Drawing.Size(36, 20)
        Me.woofer_magnet_thickness_textbox.TabIndex = 13
        Me.woofer_magnet_thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tweeter_magnet_diameter_textbox
        '
        Me.tweeter_magnet_diameter_textbox.Location = New System.Drawing.Point(219, 191)
        Me.tweeter_magnet_diameter_textbox.Name = "tweeter_magnet_diameter_textbox"
        Me.tweeter_magnet_diameter_textbox.Size = New System.Drawing.Size(36, 20)
        Me.tweeter_magnet_diameter_textbox.TabIndex = 18
        Me.tweeter_magnet_diameter_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mid1_magnet_diameter_textbox
        '
        Me.mid1_magnet_diameter_textbox.Location = New System.Drawing.Point(219, 172)
        Me.mid1_magnet_diameter_textbox.Name = "mid1_magnet_diameter_textbox"
        Me.mid1_magnet_diameter_textbox.Size = New System.Drawing.Size(36, 20)
        Me.mid1_magnet_diameter_textbox.TabIndex = 17
        Me.mid1_magnet_diameter_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'woofer_magnet_diameter_textbox
        '
        Me.woofer_magnet_diameter_textbox.Location = New System.Drawing.Point(219, 153)
        Me.woofer_magnet_diameter_textbox.Name = "woofer_magnet_diameter_textbox"
        Me.woofer_magnet_diameter_textbox.Size = New System.Drawing.Size(36, 20)
        Me.woofer_magnet_diameter_textbox.TabIndex = 16
        Me.woofer_magnet_diameter_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Total_Volume_TextBox
        '
        Me.Total_Volume_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Total_Volume_TextBox.Location = New System.Drawing.Point(99, 349)
        Me.Total_Volume_TextBox.Name = "Total_Volume_TextBox"
        Me.Total_Volume_TextBox.ReadOnly = True
        Me.Total_Volume_TextBox.Size = New System.Drawing.Size(36, 13)
        Me.Total_Volume_TextBox.TabIndex = 19
        Me.Total_Volume_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 349)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Total Volume:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(185, 349)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Acoustic Center:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Acoustic_Offset_TextBox
        '
        Me.Acoustic_Offset_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Acoustic_Offset_TextBox.Location = New System.Drawing.Point(284, 349)
        Me.Acoustic_Offset_TextBox.Name = "Acoustic_Offset_TextBox"
        Me.Acoustic_Offset_TextBox.ReadOnly = True
        Me.Acoustic_Offset_TextBox.Size = New System.Drawing.Size(36, 13)
        Me.Acoustic_Offset_TextBox.TabIndex = 21
        Me.Acoustic_Offset_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Driver_Style_menu, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(346, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Driver_Style_menu
        '
        Me.Driver_Style_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Cone, Me.Dome, Me.Waveguide, Me.Ribbon})
        Me.Driver_Style_menu.Name = "Driver_Style_menu"
        Me.Driver_Style_menu.Size = New System.Drawing.Size(78, 20)
        Me.Driver_Style_menu.Text = "Driver Style"
        '
        'Cone
        '
        Me.Cone.Checked = True
        Me.Cone.CheckOnClick = True
        Me.Cone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Cone.Name = "Cone"
        Me.Cone.Size = New System.Drawing.Size(133, 22)
        Me.Cone.Text = "Cone"
        '
        'Dome
        '
        Me.Dome.CheckOnClick = True
        Me.Dome.Name = "Dome"
        Me.Dome.Size = New System.Drawing.Size(133, 22)
        Me.Dome.Text = "Dome"
        '
        'Waveguide
        '
        Me.Waveguide.Enabled = False
        Me.Waveguide.Name = "Waveguide"
        Me.Waveguide.Size = New System.Drawing.Size(133, 22)
        Me.Waveguide.Text = "Waveguide"
        '
        'Ribbon
        '
        Me.Ribbon.Enabled = False
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.Size = New System.Drawing.Size(133, 22)
        Me.Ribbon.Text = "Ribbon"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Flushmount1_CheckBox
        '
        Me.Flushmount1_CheckBox.AutoSize = True
        Me.Flushmount1_CheckBox.Location = New System.Drawing.Point(236, 42)
        Me.Flushmount1_CheckBox.Name = "Flushmount1_CheckBox"
        Me.Flushmount1_CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.Flushmount1_CheckBox.TabIndex = 24
        Me.Flushmount1_CheckBox.Text = "Flushmount"
        Me.Flushmount1_CheckBox.UseVisualStyleBackColor = True
        '
        'face_plate_thickness_textbox
        '
        Me.face_plate_thickness_textbox.Location = New System.Drawing.Point(264, 153)
        Me.face_plate_thickness_textbox.Name = "face_plate_thickness_textbox"
        Me.face_plate_thickness_textbox.Size = New System.Drawing.Size(36, 20)
        Me.face_plate_thickness_textbox.TabIndex = 25
        Me.face_plate_thickness_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Flushmount2_CheckBox
        '
        Me.Flushmount2_CheckBox.AutoSize = True
        Me.Flushmount2_CheckBox.Location = New System.Drawing.Point(236, 42)
        Me.Flushmount2_CheckBox.Name = "Flushmount2_CheckBox"
        Me.Flushmount2_CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.Flushmount2_CheckBox.TabIndex = 26
        Me.Flushmount2_CheckBox.Text = "Flushmount"
        Me.Flushmount2_CheckBox.UseVisualStyleBackColor = True
        '
        'Flushmount3_CheckBox
        '
        Me.Flushmount3_CheckBox.AutoSize = True
        Me.Flushmount3_CheckBox.Location = New System.Drawing.Point(236, 42)
        Me.Flushmount3_CheckBox.Name = "Flushmount3_CheckBox"
        Me.Flushmount3_CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.Flushmount3_CheckBox.TabIndex = 27
        Me.Flushmount3_CheckBox.Text = "Flushmount"
        Me.Flushmount3_CheckBox.UseVisualStyleBackColor = True
        '
        'Length_units_label
        '
        Me.Length_units_label.AutoSize = True
        Me.Length_units_label.Location = New System.Drawing.Point(16, 273)
        Me.Length_units_label.Name = "Length_units_label"
        Me.Length_units_label.Size = New System.Drawing.Size(40, 13)
        Me.Length_units_label.TabIndex = 28
        Me.Length_units_label.Text = "Length"
        '
        'Volume_units_label
        '
        Me.Volume_units_label.AutoSize = True
        Me.Volume_units_label.Location = New System.Drawing.Point(16, 289)
        Me.Volume_units_label.Name = "Volume_units_label"
        Me.Volume_units_label.Size = New System.Drawing.Size(42, 13)
        Me.Volume_units_label.TabIndex = 29
        Me.Volume_units_label.Text = "Volume"
        '
        'Driver_displacement
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 380)
        Me.Controls.Add(Me.Volume_units_label)
        Me.Controls.Add(Me.Length_units_label)
        Me.Controls.Add(Me.Flushmount3_CheckBox)
        Me.Controls.Add(Me.Flushmount2_CheckBox)
        Me.Controls.Add(Me.face_plate_thickness_textbox)
        Me.Controls.Add(Me.Flushmount1_CheckBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Acoustic_Offset_TextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Total_Volume_TextBox)
        Me.Controls.Add(Me.tweeter_magnet_diameter_textbox)
        Me.Controls.Add(Me.mid1_magnet_diameter_textbox)
        Me.Controls.Add(Me.woofer_magnet_diameter_textbox)
        Me.Controls.Add(Me.tweeter_magnet_thickness_textbox)
        Me.Controls.Add(Me.mid1_magnet_thickness_textbox)
        Me.Controls.Add(Me.woofer_magnet_thickness_textbox)
        Me.Controls.Add(Me.tweeter_depth_textbox)
        Me.Controls.Add(Me.mid1_depth_textbox)
        Me.Controls.Add(Me.woofer_depth_textbox)
        Me.Controls.Add(Me.tweeter_frame_diam_textbox)
        Me.Controls.Add(Me.mid1_frame_diam_textbox)
        Me.Controls.Add(Me.woofer_frame_diam_textbox)
        Me.Controls.Add(Me.tweeter_radiating_diam_textbox)
        Me.Controls.Add(Me.Mid1_radiating_diam_textbox)
        Me.Controls.Add(Me.woofer_radiating_diam_textbox)
        Me.Controls.Add(Me.Driver_label3)
        Me.Controls.Add(Me.Driver_label2)
        Me.Controls.Add(Me.Driver_label1)
        Me.Controls.Add(Me.Driver_PictureBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Location = New System.Drawing.Point(220, 20)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Driver_displacement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Driver_displacement"
        CType(Me.Driver_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Driver_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Driver_label1 As System.Windows.Forms.Label
    Friend WithEvents Driver_label2 As System.Windows.Forms.Label
    Friend WithEvents Driver_label3 As System.Windows.Forms.Label
    Friend WithEvents woofer_radiating_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Mid1_radiating_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents tweeter_radiating_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents tweeter_frame_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents mid1_frame_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents woofer_frame_diam_textbox As System.Windows.Forms.TextBox
    Friend WithEvents tweeter_depth_textbox As System.Windows.Forms.TextBox
    Friend WithEvents mid1_depth_textbox As System.Windows.Forms.TextBox
    Friend WithEvents woofer_depth_textbox As System.Windows.Forms.TextBox
    Friend WithEvents tweeter_magnet_thickness_textbox As System.Windows.Forms.TextBox
    Friend WithEvents mid1_magnet_thickness_textbox As System.Windows.Forms.TextBox
    Friend WithEvents woofer_magnet_thickness_textbox As System.Windows.Forms.TextBox
    Friend WithEvents tweeter_magnet_diameter_textbox As System.Windows.Forms.TextBox
    Friend WithEvents mid1_magnet_diameter_textbox As System.Windows.Forms.TextBox
    Friend WithEvents woofer_magnet_diameter_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Total_Volume_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Acoustic_Offset_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Flushmount1_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Driver_Style_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Waveguide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ribbon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents face_plate_thickness_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Flushmount2_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Flushmount3_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Length_units_label As System.Windows.Forms.Label
    Friend WithEvents Volume_units_label As System.Windows.Forms.Label
End Class
