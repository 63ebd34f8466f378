<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Qb_edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Qb_edit))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Ql_textbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Qa_textBox = New System.Windows.Forms.TextBox()
        Me.Qb_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Qp_textBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Qp_textbox = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ql_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Qa_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Qp_Trackbar = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.Ql_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qa_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qp_Trackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(468, 64)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Ql_textbox
        '
        Me.Ql_textbox.Location = New System.Drawing.Point(54, 110)
        Me.Ql_textbox.Name = "Ql_textbox"
        Me.Ql_textbox.Size = New System.Drawing.Size(63, 20)
        Me.Ql_textbox.TabIndex = 2
        Me.Ql_textbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Ql_textbox, "This includes box, driver gasket and dust cap leakage ")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ql (Box losses)"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 50
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 10
        '
        'Qa_textBox
        '
        Me.Qa_textBox.Location = New System.Drawing.Point(54, 168)
        Me.Qa_textBox.Name = "Qa_textBox"
        Me.Qa_textBox.Size = New System.Drawing.Size(63, 20)
        Me.Qa_textBox.TabIndex = 4
        Me.Qa_textBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Qa_textBox, "This is the Q due to box absortion losses, including wall lining, stuffing and ot" & _
                "her damping. ")
        '
        'Qb_TextBox2
        '
        Me.Qb_TextBox2.Location = New System.Drawing.Point(382, 168)
        Me.Qb_TextBox2.Name = "Qb_TextBox2"
        Me.Qb_TextBox2.ReadOnly = True
        Me.Qb_TextBox2.Size = New System.Drawing.Size(68, 20)
        Me.Qb_TextBox2.TabIndex = 6
        Me.Qb_TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Qb_TextBox2, "This is the Q at Fb due to box losses from leakage and vent friction for vented s" & _
                "ystems.  As Ql approaches infinity losses will approach 0.")
        '
        'Qp_textBox2
        '
        Me.Qp_textBox2.Location = New System.Drawing.Point(54, 225)
        Me.Qp_textBox2.Name = "Qp_textBox2"
        Me.Qp_textBox2.Size = New System.Drawing.Size(63, 20)
        Me.Qp_textBox2.TabIndex = 8
        Me.Qp_textBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Qp_textBox2, "This is the port resistance--including port lining and grill cloth")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Qa (Absorption losses)"
        '
        'Qp_textbox
        '
        Me.Qp_textbox.AutoSize = True
        Me.Qp_textbox.Location = New System.Drawing.Point(360, 152)
        Me.Qp_textbox.Name = "Qp_textbox"
        Me.Qp_textbox.Size = New System.Drawing.Size(106, 13)
        Me.Qp_textbox.TabIndex = 7
        Me.Qp_textbox.Text = "Qb (Total box losses)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Qp (Port losses)"
        '
        'Ql_TrackBar
        '
        Me.Ql_TrackBar.Location = New System.Drawing.Point(172, 94)
        Me.Ql_TrackBar.Maximum = 50
        Me.Ql_TrackBar.Minimum = 5
        Me.Ql_TrackBar.Name = "Ql_TrackBar"
        Me.Ql_TrackBar.Size = New System.Drawing.Size(104, 45)
        Me.Ql_TrackBar.SmallChange = 5
        Me.Ql_TrackBar.TabIndex = 10
        Me.Ql_TrackBar.TickFrequency = 5
        Me.Ql_TrackBar.Value = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(169, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "lossy"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(252, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "no loss"
        '
        'Qa_TrackBar
        '
        Me.Qa_TrackBar.Location = New System.Drawing.Point(172, 152)
        Me.Qa_TrackBar.Maximum = 100
        Me.Qa_TrackBar.Minimum = 10
        Me.Qa_TrackBar.Name = "Qa_TrackBar"
        Me.Qa_TrackBar.Size = New System.Drawing.Size(104, 45)
        Me.Qa_TrackBar.SmallChange = 10
        Me.Qa_TrackBar.TabIndex = 13
        Me.Qa_TrackBar.TickFrequency = 10
        Me.Qa_TrackBar.Value = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(256, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "unlined"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(146, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "heavy lining"
        '
        'Qp_Trackbar
        '
        Me.Qp_Trackbar.Location = New System.Drawing.Point(172, 213)
        Me.Qp_Trackbar.Maximum = 100
        Me.Qp_Trackbar.Minimum = 10
        Me.Qp_Trackbar.Name = "Qp_Trackbar"
        Me.Qp_Trackbar.Size = New System.Drawing.Size(104, 45)
        Me.Qp_Trackbar.SmallChange = 10
        Me.Qp_Trackbar.TabIndex = 16
        Me.Qp_Trackbar.TickFrequency = 10
        Me.Qp_Trackbar.Value = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "unobstructed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(159, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "lined/blocked"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(382, 209)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Qb_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 280)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Qp_Trackbar)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Qa_TrackBar)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ql_TrackBar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Qp_textBox2)
        Me.Controls.Add(Me.Qp_textbox)
        Me.Controls.Add(Me.Qb_TextBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Qa_textBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ql_textbox)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Qb_edit"
        Me.Text = "Qb_edit"
        CType(Me.Ql_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Qa_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Qp_Trackbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Ql_textbox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Qa_textBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Qp_textbox As System.Windows.Forms.Label
    Friend WithEvents Qb_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Qp_textBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ql_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Qa_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Qp_Trackbar As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
