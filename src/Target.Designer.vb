<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Target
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Target_Freq_LP_TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LP_Target_combobox = New System.Windows.Forms.ComboBox()
        Me.Woofer_Target_Groupbox = New System.Windows.Forms.GroupBox()
        Me.Textbook_Freq_LP_TextBox = New System.Windows.Forms.TextBox()
        Me.Textbook_LP_Filtertype = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Use_ZMA_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Woofer_Textbook_Xover_Groupbox = New System.Windows.Forms.GroupBox()
        Me.Target_Freq_HP_TextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HP_Target_combobox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tweeter_Target_groupbox = New System.Windows.Forms.GroupBox()
        Me.Textbook_Freq_HP_TextBox = New System.Windows.Forms.TextBox()
        Me.Textbook_HP_Filtertype = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tweeter_Textbook_Xover_Groupbox = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Driver_label = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Target_Freq_BP1_HP_Textbox = New System.Windows.Forms.TextBox()
        Me.BP1_LP_Target_combobox = New System.Windows.Forms.ComboBox()
        Me.BP1_HP_Target_combobox = New System.Windows.Forms.ComboBox()
        Me.Target_Freq_BP1_LP_Textbox = New System.Windows.Forms.TextBox()
        Me.Mid1_Target_groupbox = New System.Windows.Forms.GroupBox()
        Me.Textbook_BP1_HP_Filtertype = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Textbook_BP1_LP_Filtertype = New System.Windows.Forms.ComboBox()
        Me.Textbook_Freq_BP1_LP_Textbox = New System.Windows.Forms.TextBox()
        Me.Textbook_Freq_BP1_HP_Textbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Mid1_Textbook_Xover_groupbox = New System.Windows.Forms.GroupBox()
        Me.Woofer_Target_Groupbox.SuspendLayout()
        Me.Woofer_Textbook_Xover_Groupbox.SuspendLayout()
        Me.Tweeter_Target_groupbox.SuspendLayout()
        Me.Tweeter_Textbook_Xover_Groupbox.SuspendLayout()
        Me.Mid1_Target_groupbox.SuspendLayout()
        Me.Mid1_Textbook_Xover_groupbox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(163, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Target Freq"
        '
        'Target_Freq_LP_TextBox
        '
        Me.Target_Freq_LP_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Target_Freq_LP_TextBox.Location = New System.Drawing.Point(172, 33)
        Me.Target_Freq_LP_TextBox.Name = "Target_Freq_LP_TextBox"
        Me.Target_Freq_LP_TextBox.Size = New System.Drawing.Size(43, 20)
        Me.Target_Freq_LP_TextBox.TabIndex = 66
        Me.Target_Freq_LP_TextBox.Text = "2000"
        Me.Target_Freq_LP_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 13)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Lowpass Target Filter Type"
        '
        'LP_Target_combobox
        '
        Me.LP_Target_combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LP_Target_combobox.FormattingEnabled = True
        Me.LP_Target_combobox.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley", "None"})
        Me.LP_Target_combobox.Location = New System.Drawing.Point(10, 33)
        Me.LP_Target_combobox.MaxDropDownItems = 9
        Me.LP_Target_combobox.Name = "LP_Target_combobox"
        Me.LP_Target_combobox.Size = New System.Drawing.Size(148, 21)
        Me.LP_Target_combobox.TabIndex = 65
        '
        'Woofer_Target_Groupbox
        '
        Me.Woofer_Target_Groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Woofer_Target_Groupbox.Controls.Add(Me.Label1)
        Me.Woofer_Target_Groupbox.Controls.Add(Me.Target_Freq_LP_TextBox)
        Me.Woofer_Target_Groupbox.Controls.Add(Me.Label2)
        Me.Woofer_Target_Groupbox.Controls.Add(Me.LP_Target_combobox)
        Me.Woofer_Target_Groupbox.Location = New System.Drawing.Point(11, 29)
        Me.Woofer_Target_Groupbox.Name = "Woofer_Target_Groupbox"
        Me.Woofer_Target_Groupbox.Size = New System.Drawing.Size(237, 61)
        Me.Woofer_Target_Groupbox.TabIndex = 82
        Me.Woofer_Target_Groupbox.TabStop = False
        Me.Woofer_Target_Groupbox.Text = "Target (Reference)"
        '
        'Textbook_Freq_LP_TextBox
        '
        Me.Textbook_Freq_LP_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_Freq_LP_TextBox.Location = New System.Drawing.Point(175, 33)
        Me.Textbook_Freq_LP_TextBox.Name = "Textbook_Freq_LP_TextBox"
        Me.Textbook_Freq_LP_TextBox.Size = New System.Drawing.Size(43, 20)
        Me.Textbook_Freq_LP_TextBox.TabIndex = 76
        Me.Textbook_Freq_LP_TextBox.Text = "2000"
        Me.Textbook_Freq_LP_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textbook_LP_Filtertype
        '
        Me.Textbook_LP_Filtertype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_LP_Filtertype.FormattingEnabled = True
        Me.Textbook_LP_Filtertype.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "None"})
        Me.Textbook_LP_Filtertype.Location = New System.Drawing.Point(6, 33)
        Me.Textbook_LP_Filtertype.MaxDropDownItems = 9
        Me.Textbook_LP_Filtertype.Name = "Textbook_LP_Filtertype"
        Me.Textbook_LP_Filtertype.Size = New System.Drawing.Size(148, 21)
        Me.Textbook_LP_Filtertype.TabIndex = 74
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Load Textbook Filter"
        '
        'Use_ZMA_CheckBox
        '
        Me.Use_ZMA_CheckBox.AutoSize = True
        Me.Use_ZMA_CheckBox.Location = New System.Drawing.Point(335, 278)
        Me.Use_ZMA_CheckBox.Name = "Use_ZMA_CheckBox"
        Me.Use_ZMA_CheckBox.Size = New System.Drawing.Size(127, 17)
        Me.Use_ZMA_CheckBox.TabIndex = 78
        Me.Use_ZMA_CheckBox.Text = "Use ZMA Impedance"
        Me.Use_ZMA_CheckBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Use_ZMA_CheckBox, "Check this to calculate the textbook filter values at the actual driver impedance " &
        "at the crossover frequency." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Otherwise, the calculations a" &
        "ssume the driver impedance is 8ohms.")
        Me.Use_ZMA_CheckBox.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Freq"
        '
        'Woofer_Textbook_Xover_Groupbox
        '
        Me.Woofer_Textbook_Xover_Groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Woofer_Textbook_Xover_Groupbox.Controls.Add(Me.Textbook_Freq_LP_TextBox)
        Me.Woofer_Textbook_Xover_Groupbox.Controls.Add(Me.Textbook_LP_Filtertype)
        Me.Woofer_Textbook_Xover_Groupbox.Controls.Add(Me.Label3)
        Me.Woofer_Textbook_Xover_Groupbox.Controls.Add(Me.Label4)
        Me.Woofer_Textbook_Xover_Groupbox.Location = New System.Drawing.Point(11, 96)
        Me.Woofer_Textbook_Xover_Groupbox.Name = "Woofer_Textbook_Xover_Groupbox"
        Me.Woofer_Textbook_Xover_Groupbox.Size = New System.Drawing.Size(237, 61)
        Me.Woofer_Textbook_Xover_Groupbox.TabIndex = 83
        Me.Woofer_Textbook_Xover_Groupbox.TabStop = False
        Me.Woofer_Textbook_Xover_Groupbox.Text = " Textbook Crossover (Initialize the schematic)"
        '
        'Target_Freq_HP_TextBox
        '
        Me.Target_Freq_HP_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Target_Freq_HP_TextBox.Location = New System.Drawing.Point(174, 35)
        Me.Target_Freq_HP_TextBox.Name = "Target_Freq_HP_TextBox"
        Me.Target_Freq_HP_TextBox.Size = New System.Drawing.Size(43, 20)
        Me.Target_Freq_HP_TextBox.TabIndex = 59
        Me.Target_Freq_HP_TextBox.Text = "2000"
        Me.Target_Freq_HP_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(165, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Target Freq"
        '
        'HP_Target_combobox
        '
        Me.HP_Target_combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HP_Target_combobox.FormattingEnabled = True
        Me.HP_Target_combobox.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley", "None"})
        Me.HP_Target_combobox.Location = New System.Drawing.Point(13, 35)
        Me.HP_Target_combobox.MaxDropDownItems = 9
        Me.HP_Target_combobox.Name = "HP_Target_combobox"
        Me.HP_Target_combobox.Size = New System.Drawing.Size(148, 21)
        Me.HP_Target_combobox.TabIndex = 58
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 13)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Highpass Target Filter Type"
        '
        'Tweeter_Target_groupbox
        '
        Me.Tweeter_Target_groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Tweeter_Target_groupbox.Controls.Add(Me.Target_Freq_HP_TextBox)
        Me.Tweeter_Target_groupbox.Controls.Add(Me.Label5)
        Me.Tweeter_Target_groupbox.Controls.Add(Me.HP_Target_combobox)
        Me.Tweeter_Target_groupbox.Controls.Add(Me.Label6)
        Me.Tweeter_Target_groupbox.Location = New System.Drawing.Point(260, 25)
        Me.Tweeter_Target_groupbox.Name = "Tweeter_Target_groupbox"
        Me.Tweeter_Target_groupbox.Size = New System.Drawing.Size(237, 65)
        Me.Tweeter_Target_groupbox.TabIndex = 35
        Me.Tweeter_Target_groupbox.TabStop = False
        Me.Tweeter_Target_groupbox.Text = "Target (Reference)"
        '
        'Textbook_Freq_HP_TextBox
        '
        Me.Textbook_Freq_HP_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_Freq_HP_TextBox.Location = New System.Drawing.Point(174, 36)
        Me.Textbook_Freq_HP_TextBox.Name = "Textbook_Freq_HP_TextBox"
        Me.Textbook_Freq_HP_TextBox.Size = New System.Drawing.Size(43, 20)
        Me.Textbook_Freq_HP_TextBox.TabIndex = 79
        Me.Textbook_Freq_HP_TextBox.Text = "2000"
        Me.Textbook_Freq_HP_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textbook_HP_Filtertype
        '
        Me.Textbook_HP_Filtertype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_HP_Filtertype.FormattingEnabled = True
        Me.Textbook_HP_Filtertype.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "None"})
        Me.Textbook_HP_Filtertype.Location = New System.Drawing.Point(14, 35)
        Me.Textbook_HP_Filtertype.MaxDropDownItems = 9
        Me.Textbook_HP_Filtertype.Name = "Textbook_HP_Filtertype"
        Me.Textbook_HP_Filtertype.Size = New System.Drawing.Size(148, 21)
        Me.Textbook_HP_Filtertype.TabIndex = 76
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(39, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "Load Textbook Filter"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(179, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Freq"
        '
        'Tweeter_Textbook_Xover_Groupbox
        '
        Me.Tweeter_Textbook_Xover_Groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Tweeter_Textbook_Xover_Groupbox.Controls.Add(Me.Textbook_Freq_HP_TextBox)
        Me.Tweeter_Textbook_Xover_Groupbox.Controls.Add(Me.Textbook_HP_Filtertype)
        Me.Tweeter_Textbook_Xover_Groupbox.Controls.Add(Me.Label7)
        Me.Tweeter_Textbook_Xover_Groupbox.Controls.Add(Me.Label8)
        Me.Tweeter_Textbook_Xover_Groupbox.Location = New System.Drawing.Point(260, 96)
        Me.Tweeter_Textbook_Xover_Groupbox.Name = "Tweeter_Textbook_Xover_Groupbox"
        Me.Tweeter_Textbook_Xover_Groupbox.Size = New System.Drawing.Size(237, 65)
        Me.Tweeter_Textbook_Xover_Groupbox.TabIndex = 36
        Me.Tweeter_Textbook_Xover_Groupbox.TabStop = False
        Me.Tweeter_Textbook_Xover_Groupbox.Text = "Textbook Crossover"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 20
        '
        'Driver_label
        '
        Me.Driver_label.AutoSize = True
        Me.Driver_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Driver_label.Location = New System.Drawing.Point(19, 2)
        Me.Driver_label.Name = "Driver_label"
        Me.Driver_label.Size = New System.Drawing.Size(55, 16)
        Me.Driver_label.TabIndex = 84
        Me.Driver_label.Text = "Label9"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "LP"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "HP"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(74, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Target Filter Type"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(195, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Freq"
        '
        'Target_Freq_BP1_HP_Textbox
        '
        Me.Target_Freq_BP1_HP_Textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Target_Freq_BP1_HP_Textbox.Location = New System.Drawing.Point(187, 34)
        Me.Target_Freq_BP1_HP_Textbox.Name = "Target_Freq_BP1_HP_Textbox"
        Me.Target_Freq_BP1_HP_Textbox.Size = New System.Drawing.Size(43, 20)
        Me.Target_Freq_BP1_HP_Textbox.TabIndex = 54
        Me.Target_Freq_BP1_HP_Textbox.Text = "2000"
        Me.Target_Freq_BP1_HP_Textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP1_LP_Target_combobox
        '
        Me.BP1_LP_Target_combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP1_LP_Target_combobox.FormattingEnabled = True
        Me.BP1_LP_Target_combobox.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley", "None"})
        Me.BP1_LP_Target_combobox.Location = New System.Drawing.Point(30, 61)
        Me.BP1_LP_Target_combobox.MaxDropDownItems = 9
        Me.BP1_LP_Target_combobox.Name = "BP1_LP_Target_combobox"
        Me.BP1_LP_Target_combobox.Size = New System.Drawing.Size(148, 21)
        Me.BP1_LP_Target_combobox.TabIndex = 58
        '
        'BP1_HP_Target_combobox
        '
        Me.BP1_HP_Target_combobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP1_HP_Target_combobox.FormattingEnabled = True
        Me.BP1_HP_Target_combobox.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "Fifth Order Butterworth", "Fifth Order Bessel", "Sixth Order Butterworth", "Sixth Order Bessel", "Sixth Order Linkwitz-Riley", "Eighth Order Linkwitz-Riley", "None"})
        Me.BP1_HP_Target_combobox.Location = New System.Drawing.Point(30, 34)
        Me.BP1_HP_Target_combobox.MaxDropDownItems = 9
        Me.BP1_HP_Target_combobox.Name = "BP1_HP_Target_combobox"
        Me.BP1_HP_Target_combobox.Size = New System.Drawing.Size(148, 21)
        Me.BP1_HP_Target_combobox.TabIndex = 53
        '
        'Target_Freq_BP1_LP_Textbox
        '
        Me.Target_Freq_BP1_LP_Textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Target_Freq_BP1_LP_Textbox.Location = New System.Drawing.Point(187, 61)
        Me.Target_Freq_BP1_LP_Textbox.Name = "Target_Freq_BP1_LP_Textbox"
        Me.Target_Freq_BP1_LP_Textbox.Size = New System.Drawing.Size(43, 20)
        Me.Target_Freq_BP1_LP_Textbox.TabIndex = 59
        Me.Target_Freq_BP1_LP_Textbox.Text = "2000"
        Me.Target_Freq_BP1_LP_Textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mid1_Target_groupbox
        '
        Me.Mid1_Target_groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Mid1_Target_groupbox.Controls.Add(Me.Label9)
        Me.Mid1_Target_groupbox.Controls.Add(Me.Label10)
        Me.Mid1_Target_groupbox.Controls.Add(Me.Label11)
        Me.Mid1_Target_groupbox.Controls.Add(Me.Label12)
        Me.Mid1_Target_groupbox.Controls.Add(Me.Target_Freq_BP1_HP_Textbox)
        Me.Mid1_Target_groupbox.Controls.Add(Me.BP1_LP_Target_combobox)
        Me.Mid1_Target_groupbox.Controls.Add(Me.BP1_HP_Target_combobox)
        Me.Mid1_Target_groupbox.Controls.Add(Me.Target_Freq_BP1_LP_Textbox)
        Me.Mid1_Target_groupbox.Location = New System.Drawing.Point(11, 167)
        Me.Mid1_Target_groupbox.Name = "Mid1_Target_groupbox"
        Me.Mid1_Target_groupbox.Size = New System.Drawing.Size(237, 91)
        Me.Mid1_Target_groupbox.TabIndex = 4
        Me.Mid1_Target_groupbox.TabStop = False
        Me.Mid1_Target_groupbox.Text = "Target (Reference)"
        '
        'Textbook_BP1_HP_Filtertype
        '
        Me.Textbook_BP1_HP_Filtertype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_BP1_HP_Filtertype.FormattingEnabled = True
        Me.Textbook_BP1_HP_Filtertype.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "None"})
        Me.Textbook_BP1_HP_Filtertype.Location = New System.Drawing.Point(12, 34)
        Me.Textbook_BP1_HP_Filtertype.MaxDropDownItems = 9
        Me.Textbook_BP1_HP_Filtertype.Name = "Textbook_BP1_HP_Filtertype"
        Me.Textbook_BP1_HP_Filtertype.Size = New System.Drawing.Size(148, 21)
        Me.Textbook_BP1_HP_Filtertype.TabIndex = 76
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 13)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Load Textbook Filter"
        '
        'Textbook_BP1_LP_Filtertype
        '
        Me.Textbook_BP1_LP_Filtertype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_BP1_LP_Filtertype.FormattingEnabled = True
        Me.Textbook_BP1_LP_Filtertype.Items.AddRange(New Object() {"First Order Butterworth", "Second Order Butterworth", "2nd Order Linkwitz-Riley", "Second Order Bessel", "Third Order Butterworth", "Fourth Order Butterworth", "Fourth Order Linkwitz-Riley", "Fourth Order Bessel", "None"})
        Me.Textbook_BP1_LP_Filtertype.Location = New System.Drawing.Point(12, 62)
        Me.Textbook_BP1_LP_Filtertype.MaxDropDownItems = 9
        Me.Textbook_BP1_LP_Filtertype.Name = "Textbook_BP1_LP_Filtertype"
        Me.Textbook_BP1_LP_Filtertype.Size = New System.Drawing.Size(148, 21)
        Me.Textbook_BP1_LP_Filtertype.TabIndex = 78
        '
        'Textbook_Freq_BP1_LP_Textbox
        '
        Me.Textbook_Freq_BP1_LP_Textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_Freq_BP1_LP_Textbox.Location = New System.Drawing.Point(174, 61)
        Me.Textbook_Freq_BP1_LP_Textbox.Name = "Textbook_Freq_BP1_LP_Textbox"
        Me.Textbook_Freq_BP1_LP_Textbox.Size = New System.Drawing.Size(43, 20)
        Me.Textbook_Freq_BP1_LP_Textbox.TabIndex = 83
        Me.Textbook_Freq_BP1_LP_Textbox.Text = "2000"
        Me.Textbook_Freq_BP1_LP_Textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textbook_Freq_BP1_HP_Textbox
        '
        Me.Textbook_Freq_BP1_HP_Textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textbook_Freq_BP1_HP_Textbox.Location = New System.Drawing.Point(174, 34)
        Me.Textbook_Freq_BP1_HP_Textbox.Name = "Textbook_Freq_BP1_HP_Textbox"
        Me.Textbook_Freq_BP1_HP_Textbox.Size = New System.Drawing.Size(43, 20)
        Me.Textbook_Freq_BP1_HP_Textbox.TabIndex = 80
        Me.Textbook_Freq_BP1_HP_Textbox.Text = "2000"
        Me.Textbook_Freq_BP1_HP_Textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(182, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Freq"
        '
        'Mid1_Textbook_Xover_groupbox
        '
        Me.Mid1_Textbook_Xover_groupbox.BackColor = System.Drawing.Color.AliceBlue
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Textbook_BP1_HP_Filtertype)
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Label13)
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Textbook_BP1_LP_Filtertype)
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Textbook_Freq_BP1_LP_Textbox)
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Textbook_Freq_BP1_HP_Textbox)
        Me.Mid1_Textbook_Xover_groupbox.Controls.Add(Me.Label14)
        Me.Mid1_Textbook_Xover_groupbox.Location = New System.Drawing.Point(260, 167)
        Me.Mid1_Textbook_Xover_groupbox.Name = "Mid1_Textbook_Xover_groupbox"
        Me.Mid1_Textbook_Xover_groupbox.Size = New System.Drawing.Size(237, 91)
        Me.Mid1_Textbook_Xover_groupbox.TabIndex = 4
        Me.Mid1_Textbook_Xover_groupbox.TabStop = False
        Me.Mid1_Textbook_Xover_groupbox.Text = "Textbook Crossover"
        '
        'Target
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(508, 323)
        Me.Controls.Add(Me.Mid1_Textbook_Xover_groupbox)
        Me.Controls.Add(Me.Mid1_Target_groupbox)
        Me.Controls.Add(Me.Driver_label)
        Me.Controls.Add(Me.Woofer_Target_Groupbox)
        Me.Controls.Add(Me.Woofer_Textbook_Xover_Groupbox)
        Me.Controls.Add(Me.Tweeter_Target_groupbox)
        Me.Controls.Add(Me.Use_ZMA_CheckBox)
        Me.Controls.Add(Me.Tweeter_Textbook_Xover_Groupbox)
        Me.Name = "Target"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Target and Initialization"
        Me.Woofer_Target_Groupbox.ResumeLayout(False)
        Me.Woofer_Target_Groupbox.PerformLayout()
        Me.Woofer_Textbook_Xover_Groupbox.ResumeLayout(False)
        Me.Woofer_Textbook_Xover_Groupbox.PerformLayout()
        Me.Tweeter_Target_groupbox.ResumeLayout(False)
        Me.Tweeter_Target_groupbox.PerformLayout()
        Me.Tweeter_Textbook_Xover_Groupbox.ResumeLayout(False)
        Me.Tweeter_Textbook_Xover_Groupbox.PerformLayout()
        Me.Mid1_Target_groupbox.ResumeLayout(False)
        Me.Mid1_Target_groupbox.PerformLayout()
        Me.Mid1_Textbook_Xover_groupbox.ResumeLayout(False)
        Me.Mid1_Textbook_Xover_groupbox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Target_Freq_LP_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LP_Target_combobox As System.Windows.Forms.ComboBox
    Friend WithEvents Woofer_Target_Groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents Textbook_Freq_LP_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Textbook_LP_Filtertype As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Use_ZMA_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Woofer_Textbook_Xover_Groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents Target_Freq_HP_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HP_Target_combobox As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tweeter_Target_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents Textbook_Freq_HP_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Textbook_HP_Filtertype As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Tweeter_Textbook_Xover_Groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Driver_label As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Target_Freq_BP1_HP_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents BP1_LP_Target_combobox As System.Windows.Forms.ComboBox
    Friend WithEvents BP1_HP_Target_combobox As System.Windows.Forms.ComboBox
    Friend WithEvents Target_Freq_BP1_LP_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Mid1_Target_groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents Textbook_BP1_HP_Filtertype As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Textbook_BP1_LP_Filtertype As System.Windows.Forms.ComboBox
    Friend WithEvents Textbook_Freq_BP1_LP_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Textbook_Freq_BP1_HP_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Mid1_Textbook_Xover_groupbox As System.Windows.Forms.GroupBox
End Class
