<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Project_data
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
        Me.Designer_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Filename_TextBox = New System.Windows.Forms.TextBox()
        Me.Init_Date_TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Updated_Date_TextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Project_Name_TextBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Release_notes_TextBox = New System.Windows.Forms.RichTextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Designer_TextBox
        '
        Me.Designer_TextBox.Location = New System.Drawing.Point(116, 25)
        Me.Designer_TextBox.Name = "Designer_TextBox"
        Me.Designer_TextBox.Size = New System.Drawing.Size(219, 20)
        Me.Designer_TextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Designer"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Filename (last save)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Filename_TextBox
        '
        Me.Filename_TextBox.Location = New System.Drawing.Point(116, 85)
        Me.Filename_TextBox.Name = "Filename_TextBox"
        Me.Filename_TextBox.Size = New System.Drawing.Size(219, 20)
        Me.Filename_TextBox.TabIndex = 3
        '
        'Init_Date_TextBox
        '
        Me.Init_Date_TextBox.Location = New System.Drawing.Point(116, 115)
        Me.Init_Date_TextBox.Name = "Init_Date_TextBox"
        Me.Init_Date_TextBox.Size = New System.Drawing.Size(219, 20)
        Me.Init_Date_TextBox.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Initial Date"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Updated_Date_TextBox
        '
        Me.Updated_Date_TextBox.Location = New System.Drawing.Point(116, 145)
        Me.Updated_Date_TextBox.Name = "Updated_Date_TextBox"
        Me.Updated_Date_TextBox.Size = New System.Drawing.Size(219, 20)
        Me.Updated_Date_TextBox.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Last Updated"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Project Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Project_Name_TextBox
        '
        Me.Project_Name_TextBox.Location = New System.Drawing.Point(116, 55)
        Me.Project_Name_TextBox.Name = "Project_Name_TextBox"
        Me.Project_Name_TextBox.Size = New System.Drawing.Size(219, 20)
        Me.Project_Name_TextBox.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 219)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Release Notes"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Release_notes_TextBox
        '
        Me.Release_notes_TextBox.Location = New System.Drawing.Point(116, 183)
        Me.Release_notes_TextBox.Name = "Release_notes_TextBox"
        Me.Release_notes_TextBox.Size = New System.Drawing.Size(219, 96)
        Me.Release_notes_TextBox.TabIndex = 12
        Me.Release_notes_TextBox.Text = ""
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(161, 302)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "and To-Do List"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Project_data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(358, 347)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Release_notes_TextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Project_Name_TextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Updated_Date_TextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Init_Date_TextBox)
        Me.Controls.Add(Me.Filename_TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Designer_TextBox)
        Me.Name = "Project_data"
        Me.Text = "Project_data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Designer_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Filename_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Init_Date_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Updated_Date_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Project_Name_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Release_notes_TextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
