<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenTweeterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TweeterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MidrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WooferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bank1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bank2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TargetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAS3004ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAS3103ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAS5706ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CS4245ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.STA32XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AD1975ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleDriverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwowayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThreewayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DriverOffsetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HintsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionsAndRoadmapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Crossover_design_button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Specify_Drivers_Button = New System.Windows.Forms.Button()
        Me.Drivers_PictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDesignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDesignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessingOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorSchemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Units_default_ComboBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.English_units_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Metric_units_MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_About_Menuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.User_Manual_Main = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSDObjectModelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TutorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Specify_Amp_Button = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Config_3_way_Button = New System.Windows.Forms.RadioButton()
        Me.Config_2_way_Button = New System.Windows.Forms.RadioButton()
        Me.Config_single_driver_Button = New System.Windows.Forms.RadioButton()
        Me.Configuration_group = New System.Windows.Forms.GroupBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Design_Baffle_Button = New System.Windows.Forms.Button()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Cabinet_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Design_Woofer_Box_Button = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Drivers_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Configuration_group.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cabinet_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenProjectToolStripMenuItem, Me.SaveProjectToolStripMenuItem, Me.OpenTweeterToolStripMenuItem, Me.OpToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenProjectToolStripMenuItem
        '
        Me.OpenProjectToolStripMenuItem.Name = "OpenProjectToolStripMenuItem"
        Me.OpenProjectToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.OpenProjectToolStripMenuItem.Text = "Open Project"
        '
        'SaveProjectToolStripMenuItem
        '
        Me.SaveProjectToolStripMenuItem.Name = "SaveProjectToolStripMenuItem"
        Me.SaveProjectToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SaveProjectToolStripMenuItem.Text = "Save Project"
        '
        'OpenTweeterToolStripMenuItem
        '
        Me.OpenTweeterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TweeterToolStripMenuItem, Me.MidrangeToolStripMenuItem, Me.WooferToolStripMenuItem})
        Me.OpenTweeterToolStripMenuItem.Name = "OpenTweeterToolStripMenuItem"
        Me.OpenTweeterToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.OpenTweeterToolStripMenuItem.Text = "Load Driver Data"
        '
        'TweeterToolStripMenuItem
        '
        Me.TweeterToolStripMenuItem.Name = "TweeterToolStripMenuItem"
        Me.TweeterToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TweeterToolStripMenuItem.Text = "Tweeter"
        '
        'MidrangeToolStripMenuItem
        '
        Me.MidrangeToolStripMenuItem.Name = "MidrangeToolStripMenuItem"
        Me.MidrangeToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.MidrangeToolStripMenuItem.Text = "Midrange"
        '
        'WooferToolStripMenuItem
        '
        Me.WooferToolStripMenuItem.Name = "WooferToolStripMenuItem"
        Me.WooferToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.WooferToolStripMenuItem.Text = "Woofer"
        '
        'OpToolStripMenuItem
        '
        Me.OpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bank1ToolStripMenuItem, Me.Bank2ToolStripMenuItem})
        Me.OpToolStripMenuItem.Name = "OpToolStripMenuItem"
        Me.OpToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.OpToolStripMenuItem.Text = "Save Data to Board"
        '
        'Bank1ToolStripMenuItem
        '
        Me.Bank1ToolStripMenuItem.Name = "Bank1ToolStripMenuItem"
        Me.Bank1ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.Bank1ToolStripMenuItem.Text = "into Bank 1"
        '
        'Bank2ToolStripMenuItem
        '
        Me.Bank2ToolStripMenuItem.Name = "Bank2ToolStripMenuItem"
        Me.Bank2ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.Bank2ToolStripMenuItem.Text = "into Bank 2"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem2.Text = "Load Response File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'TargetToolStripMenuItem
        '
        Me.TargetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAS3004ToolStripMenuItem, Me.TAS3103ToolStripMenuItem, Me.TAS5706ToolStripMenuItem, Me.CS4245ToolStripMenuItem, Me.STA32XToolStripMenuItem, Me.AD1975ToolStripMenuItem, Me.CustomSetupToolStripMenuItem})
        Me.TargetToolStripMenuItem.Name = "TargetToolStripMenuItem"
        Me.TargetToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.TargetToolStripMenuItem.Text = "Product Selection"
        '
        'TAS3004ToolStripMenuItem
        '
        Me.TAS3004ToolStripMenuItem.CheckOnClick = True
        Me.TAS3004ToolStripMenuItem.Name = "TAS3004ToolStripMenuItem"
        Me.TAS3004ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.TAS3004ToolStripMenuItem.Text = "BCPA (TAS3004)"
        '
        'TAS3103ToolStripMenuItem
        '
        Me.TAS3103ToolStripMenuItem.Name = "TAS3103ToolStripMenuItem"
        Me.TAS3103ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.TAS3103ToolStripMenuItem.Text = "TAS3103"
        '
        'TAS5706ToolStripMenuItem
        '
        Me.TAS5706ToolStripMenuItem.Name = "TAS5706ToolStripMenuItem"
        Me.TAS5706ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.TAS5706ToolStripMenuItem.Text = "TAS5706"
        '
        'CS4245ToolStripMenuItem
        '
        Me.CS4245ToolStripMenuItem.Name = "CS4245ToolStripMenuItem"
        Me.CS4245ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CS4245ToolStripMenuItem.Text = "CS4245"
        '
        'STA32XToolStripMenuItem
        '
        Me.STA32XToolStripMenuItem.Name = "STA32XToolStripMenuItem"
        Me.STA32XToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.STA32XToolStripMenuItem.Text = "Spherex amp"
        '
        'AD1975ToolStripMenuItem
        '
        Me.AD1975ToolStripMenuItem.Name = "AD1975ToolStripMenuItem"
        Me.AD1975ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AD1975ToolStripMenuItem.Text = "AD1954"
        '
        'CustomSetupToolStripMenuItem
        '
        Me.CustomSetupToolStripMenuItem.Name = "CustomSetupToolStripMenuItem"
        Me.CustomSetupToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CustomSetupToolStripMenuItem.Text = "Custom setup"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SingleDriverToolStripMenuItem, Me.TwowayToolStripMenuItem, Me.ThreewayToolStripMenuItem, Me.CustomToolStripMenuItem, Me.DriverOffsetsToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(83, 20)
        Me.ToolStripMenuItem1.Text = "Driver Setup"
        '
        'SingleDriverToolStripMenuItem
        '
        Me.SingleDriverToolStripMenuItem.CheckOnClick = True
        Me.SingleDriverToolStripMenuItem.Name = "SingleDriverToolStripMenuItem"
        Me.SingleDriverToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SingleDriverToolStripMenuItem.Text = "Single Driver"
        '
        'TwowayToolStripMenuItem
        '
        Me.TwowayToolStripMenuItem.Checked = True
        Me.TwowayToolStripMenuItem.CheckOnClick = True
        Me.TwowayToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TwowayToolStripMenuItem.Name = "TwowayToolStripMenuItem"
        Me.TwowayToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TwowayToolStripMenuItem.Text = "Two-way"
        '
        'ThreewayToolStripMenuItem
        '
        Me.ThreewayToolStripMenuItem.Name = "ThreewayToolStripMenuItem"
        Me.ThreewayToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ThreewayToolStripMenuItem.Text = "Three-way"
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CustomToolStripMenuItem.Text = "Custom"
        '
        'DriverOffsetsToolStripMenuItem
        '
        Me.DriverOffsetsToolStripMenuItem.Name = "DriverOffsetsToolStripMenuItem"
        Me.DriverOffsetsToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.DriverOffsetsToolStripMenuItem.Text = "Driver offsets"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WriteRegisterToolStripMenuItem, Me.ReadRegisterToolStripMenuItem, Me.WriteMemoryToolStripMenuItem, Me.ReadMemoryToolStripMenuItem})
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.ShowShortcutKeys = False
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.DebugToolStripMenuItem.Text = "I2C Debug"
        '
        'WriteRegisterToolStripMenuItem
        '
        Me.WriteRegisterToolStripMenuItem.Name = "WriteRegisterToolStripMenuItem"
        Me.WriteRegisterToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.WriteRegisterToolStripMenuItem.Text = "Echo Test"
        '
        'ReadRegisterToolStripMenuItem
        '
        Me.ReadRegisterToolStripMenuItem.Name = "ReadRegisterToolStripMenuItem"
        Me.ReadRegisterToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ReadRegisterToolStripMenuItem.Text = "I2C Debug"
        '
        'WriteMemoryToolStripMenuItem
        '
        Me.WriteMemoryToolStripMenuItem.Name = "WriteMemoryToolStripMenuItem"
        Me.WriteMemoryToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.WriteMemoryToolStripMenuItem.Text = "Write memory"
        '
        'ReadMemoryToolStripMenuItem
        '
        Me.ReadMemoryToolStripMenuItem.Name = "ReadMemoryToolStripMenuItem"
        Me.ReadMemoryToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ReadMemoryToolStripMenuItem.Text = "Read memory"
        '
        'HintsToolStripMenuItem
        '
        Me.HintsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.VersionsAndRoadmapToolStripMenuItem, Me.InstructionsToolStripMenuItem})
        Me.HintsToolStripMenuItem.Name = "HintsToolStripMenuItem"
        Me.HintsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HintsToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionsAndRoadmapToolStripMenuItem
        '
        Me.VersionsAndRoadmapToolStripMenuItem.Name = "VersionsAndRoadmapToolStripMenuItem"
        Me.VersionsAndRoadmapToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.VersionsAndRoadmapToolStripMenuItem.Text = "Versions and Roadmap"
        '
        'InstructionsToolStripMenuItem
        '
        Me.InstructionsToolStripMenuItem.Name = "InstructionsToolStripMenuItem"
        Me.InstructionsToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.InstructionsToolStripMenuItem.Text = "Instructions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(703, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 31
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox3.Controls.Add(Me.PictureBox17)
        Me.GroupBox3.Controls.Add(Me.Crossover_design_button)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(175, 257)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 159)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Crossover"
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox17.Image = Global.PSD_Lite.My.Resources.Resources.Woofer_xover1
        Me.PictureBox17.Location = New System.Drawing.Point(105, 35)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(153, 95)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 11
        Me.PictureBox17.TabStop = False
        '
        'Crossover_design_button
        '
        Me.Crossover_design_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Crossover_design_button.Location = New System.Drawing.Point(18, 48)
        Me.Crossover_design_button.Name = "Crossover_design_button"
        Me.Crossover_design_button.Size = New System.Drawing.Size(70, 40)
        Me.Crossover_design_button.TabIndex = 14
        Me.Crossover_design_button.Text = "Design Crossover"
        Me.Crossover_design_button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox1.Controls.Add(Me.Specify_Drivers_Button)
        Me.GroupBox1.Controls.Add(Me.Drivers_PictureBox)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(174, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 150)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Drivers"
        '
        'Specify_Drivers_Button
        '
        Me.Specify_Drivers_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Specify_Drivers_Button.Location = New System.Drawing.Point(14, 61)
        Me.Specify_Drivers_Button.Name = "Specify_Drivers_Button"
        Me.Specify_Drivers_Button.Size = New System.Drawing.Size(60, 40)
        Me.Specify_Drivers_Button.TabIndex = 4
        Me.Specify_Drivers_Button.Text = "Specify Drivers"
        Me.Specify_Drivers_Button.UseVisualStyleBackColor = True
        '
        'Drivers_PictureBox
        '
        Me.Drivers_PictureBox.BackColor = System.Drawing.Color.White
        Me.Drivers_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Drivers_PictureBox.Image = Global.PSD_Lite.My.Resources.Resources.Spkr_3_way_alt
        Me.Drivers_PictureBox.Location = New System.Drawing.Point(82, 12)
        Me.Drivers_PictureBox.Name = "Drivers_PictureBox"
        Me.Drivers_PictureBox.Size = New System.Drawing.Size(94, 132)
        Me.Drivers_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Drivers_PictureBox.TabIndex = 1
        Me.Drivers_PictureBox.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLoadToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(763, 24)
        Me.MenuStrip1.TabIndex = 32
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SaveLoadToolStripMenuItem
        '
        Me.SaveLoadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDesignToolStripMenuItem, Me.LoadDesignToolStripMenuItem, Me.ProjectInformationToolStripMenuItem})
        Me.SaveLoadToolStripMenuItem.Name = "SaveLoadToolStripMenuItem"
        Me.SaveLoadToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.SaveLoadToolStripMenuItem.Text = "Save/Load"
        '
        'SaveDesignToolStripMenuItem
        '
        Me.SaveDesignToolStripMenuItem.Name = "SaveDesignToolStripMenuItem"
        Me.SaveDesignToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.SaveDesignToolStripMenuItem.Text = "Save Design"
        '
        'LoadDesignToolStripMenuItem
        '
        Me.LoadDesignToolStripMenuItem.Name = "LoadDesignToolStripMenuItem"
        Me.LoadDesignToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.LoadDesignToolStripMenuItem.Text = "Load Design"
        '
        'ProjectInformationToolStripMenuItem
        '
        Me.ProjectInformationToolStripMenuItem.Name = "ProjectInformationToolStripMenuItem"
        Me.ProjectInformationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ProjectInformationToolStripMenuItem.Text = "Project Information"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProcessingOptionsToolStripMenuItem, Me.ChartDefaultsToolStripMenuItem, Me.ColorSchemeToolStripMenuItem, Me.Units_default_ComboBox})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Tools/Options"
        '
        'ProcessingOptionsToolStripMenuItem
        '
        Me.ProcessingOptionsToolStripMenuItem.Enabled = False
        Me.ProcessingOptionsToolStripMenuItem.Name = "ProcessingOptionsToolStripMenuItem"
        Me.ProcessingOptionsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ProcessingOptionsToolStripMenuItem.Text = "Processing Options"
        '
        'ChartDefaultsToolStripMenuItem
        '
        Me.ChartDefaultsToolStripMenuItem.Name = "ChartDefaultsToolStripMenuItem"
        Me.ChartDefaultsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ChartDefaultsToolStripMenuItem.Text = "Chart Options"
        '
        'ColorSchemeToolStripMenuItem
        '
        Me.ColorSchemeToolStripMenuItem.Name = "ColorSchemeToolStripMenuItem"
        Me.ColorSchemeToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ColorSchemeToolStripMenuItem.Text = "Color Scheme"
        '
        'Units_default_ComboBox
        '
        Me.Units_default_ComboBox.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.English_units_MenuItem, Me.Metric_units_MenuItem})
        Me.Units_default_ComboBox.Name = "Units_default_ComboBox"
        Me.Units_default_ComboBox.Size = New System.Drawing.Size(176, 22)
        Me.Units_default_ComboBox.Text = "Default Units"
        '
        'English_units_MenuItem
        '
        Me.English_units_MenuItem.CheckOnClick = True
        Me.English_units_MenuItem.Name = "English_units_MenuItem"
        Me.English_units_MenuItem.Size = New System.Drawing.Size(211, 22)
        Me.English_units_MenuItem.Text = "English (inches, cuft, etc)"
        '
        'Metric_units_MenuItem
        '
        Me.Metric_units_MenuItem.Name = "Metric_units_MenuItem"
        Me.Metric_units_MenuItem.Size = New System.Drawing.Size(211, 22)
        Me.Metric_units_MenuItem.Text = "Metric (meters, Liters, etc)"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help_About_Menuitem, Me.User_Manual_Main, Me.PSDObjectModelToolStripMenuItem, Me.TutorialToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Help_About_Menuitem
        '
        Me.Help_About_Menuitem.Name = "Help_About_Menuitem"
        Me.Help_About_Menuitem.Size = New System.Drawing.Size(210, 22)
        Me.Help_About_Menuitem.Text = "About"
        '
        'User_Manual_Main
        '
        Me.User_Manual_Main.Name = "User_Manual_Main"
        Me.User_Manual_Main.Size = New System.Drawing.Size(210, 22)
        Me.User_Manual_Main.Text = "User Manual:  Main Menu"
        '
        'PSDObjectModelToolStripMenuItem
        '
        Me.PSDObjectModelToolStripMenuItem.Name = "PSDObjectModelToolStripMenuItem"
        Me.PSDObjectModelToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PSDObjectModelToolStripMenuItem.Text = "ASD/PSD Object Model"
        '
        'TutorialToolStripMenuItem
        '
        Me.TutorialToolStripMenuItem.Name = "TutorialToolStripMenuItem"
        Me.TutorialToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.TutorialToolStripMenuItem.Text = "Tutorial"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox7.Controls.Add(Me.Specify_Amp_Button)
        Me.GroupBox7.Controls.Add(Me.PictureBox6)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(519, 257)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(199, 159)
        Me.GroupBox7.TabIndex = 47
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Amp and EQ"
        '
        'Specify_Amp_Button
        '
        Me.Specify_Amp_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Specify_Amp_Button.Location = New System.Drawing.Point(8, 61)
        Me.Specify_Amp_Button.Name = "Specify_Amp_Button"
        Me.Specify_Amp_Button.Size = New System.Drawing.Size(60, 40)
        Me.Specify_Amp_Button.TabIndex = 4
        Me.Specify_Amp_Button.Text = "Specify Amp"
        Me.Specify_Amp_Button.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Image = Global.PSD_Lite.My.Resources.Resources.Plate_amp
        Me.PictureBox6.Location = New System.Drawing.Point(85, 35)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(104, 105)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'Config_3_way_Button
        '
        Me.Config_3_way_Button.AutoSize = True
        Me.Config_3_way_Button.Location = New System.Drawing.Point(8, 65)
        Me.Config_3_way_Button.Name = "Config_3_way_Button"
        Me.Config_3_way_Button.Size = New System.Drawing.Size(56, 17)
        Me.Config_3_way_Button.TabIndex = 55
        Me.Config_3_way_Button.Text = "3-Way"
        Me.Config_3_way_Button.UseVisualStyleBackColor = True
        '
        'Config_2_way_Button
        '
        Me.Config_2_way_Button.AutoSize = True
        Me.Config_2_way_Button.Location = New System.Drawing.Point(8, 42)
        Me.Config_2_way_Button.Name = "Config_2_way_Button"
        Me.Config_2_way_Button.Size = New System.Drawing.Size(56, 17)
        Me.Config_2_way_Button.TabIndex = 54
        Me.Config_2_way_Button.Text = "2-Way"
        Me.Config_2_way_Button.UseVisualStyleBackColor = True
        '
        'Config_single_driver_Button
        '
        Me.Config_single_driver_Button.AutoSize = True
        Me.Config_single_driver_Button.Location = New System.Drawing.Point(8, 19)
        Me.Config_single_driver_Button.Name = "Config_single_driver_Button"
        Me.Config_single_driver_Button.Size = New System.Drawing.Size(85, 17)
        Me.Config_single_driver_Button.TabIndex = 53
        Me.Config_single_driver_Button.Text = "Single Driver"
        Me.Config_single_driver_Button.UseVisualStyleBackColor = True
        '
        'Configuration_group
        '
        Me.Configuration_group.BackColor = System.Drawing.Color.AliceBlue
        Me.Configuration_group.Controls.Add(Me.Config_single_driver_Button)
        Me.Configuration_group.Controls.Add(Me.Config_3_way_Button)
        Me.Configuration_group.Controls.Add(Me.Config_2_way_Button)
        Me.Configuration_group.Location = New System.Drawing.Point(12, 74)
        Me.Configuration_group.Name = "Configuration_group"
        Me.Configuration_group.Size = New System.Drawing.Size(99, 94)
        Me.Configuration_group.TabIndex = 56
        Me.Configuration_group.TabStop = False
        Me.Configuration_group.Text = "Configuration"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(120, 109)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 24)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 52
        Me.PictureBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(419, 202)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 49)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(264, 202)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 49)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 24
        Me.PictureBox4.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox2.Controls.Add(Me.Design_Baffle_Button)
        Me.GroupBox2.Controls.Add(Me.PictureBox16)
        Me.GroupBox2.Controls.Add(Me.Cabinet_PictureBox)
        Me.GroupBox2.Controls.Add(Me.Design_Woofer_Box_Button)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(418, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 150)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cabinet"
        '
        'Design_Baffle_Button
        '
        Me.Design_Baffle_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Design_Baffle_Button.Location = New System.Drawing.Point(11, 61)
        Me.Design_Baffle_Button.Name = "Design_Baffle_Button"
        Me.Design_Baffle_Button.Size = New System.Drawing.Size(60, 40)
        Me.Design_Baffle_Button.TabIndex = 8
        Me.Design_Baffle_Button.Text = "Design Baffle"
        Me.Design_Baffle_Button.UseVisualStyleBackColor = True
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(77, 12)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(69, 132)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 7
        Me.PictureBox16.TabStop = False
        '
        'Cabinet_PictureBox
        '
        Me.Cabinet_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Cabinet_PictureBox.ErrorImage = Nothing
        Me.Cabinet_PictureBox.Image = Global.PSD_Lite.My.Resources.Resources.PR_box
        Me.Cabinet_PictureBox.Location = New System.Drawing.Point(255, 12)
        Me.Cabinet_PictureBox.Name = "Cabinet_PictureBox"
        Me.Cabinet_PictureBox.Size = New System.Drawing.Size(72, 132)
        Me.Cabinet_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Cabinet_PictureBox.TabIndex = 1
        Me.Cabinet_PictureBox.TabStop = False
        '
        'Design_Woofer_Box_Button
        '
        Me.Design_Woofer_Box_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Design_Woofer_Box_Button.Location = New System.Drawing.Point(176, 61)
        Me.Design_Woofer_Box_Button.Name = "Design_Woofer_Box_Button"
        Me.Design_Woofer_Box_Button.Size = New System.Drawing.Size(73, 40)
        Me.Design_Woofer_Box_Button.TabIndex = 4
        Me.Design_Woofer_Box_Button.Text = "Design Woofer Box"
        Me.Design_Woofer_Box_Button.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.PSD_Lite.My.Resources.Resources.arrow_up
        Me.PictureBox1.Location = New System.Drawing.Point(573, 199)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(603, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 33)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Amplifier Response"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Candara", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(21, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 125)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Passive Speaker Designer ""Lite"""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(366, 116)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 62
        Me.PictureBox5.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(763, 427)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Configuration_group)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Main"
        Me.Text = "Passive Speaker Designer - Lite"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Drivers_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Configuration_group.ResumeLayout(False)
        Me.Configuration_group.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cabinet_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenTweeterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TargetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAS3004ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAS3103ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAS5706ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CS4245ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents STA32XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AD1975ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteMemoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadMemoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HintsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleDriverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwowayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThreewayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Bank1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bank2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TweeterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MidrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WooferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriverOffsetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionsAndRoadmapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstructionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Specify_Drivers_Button As System.Windows.Forms.Button
    Friend WithEvents Drivers_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SaveLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDesignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadDesignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help_About_Menuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents User_Manual_Main As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents ProcessingOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChartDefaultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Specify_Amp_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Crossover_design_button As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Config_3_way_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Config_2_way_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Config_single_driver_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Configuration_group As System.Windows.Forms.GroupBox
    Friend WithEvents PSDObjectModelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TutorialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Cabinet_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Design_Woofer_Box_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorSchemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Design_Baffle_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Units_default_ComboBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents English_units_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Metric_units_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

End Class
