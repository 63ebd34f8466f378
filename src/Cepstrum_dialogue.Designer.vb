<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cepstrum_dialogue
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Low_extension_TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.High_extension_TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Smooth_method_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.interp_input_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.interp_output_ComboBox = New System.Windows.Forms.ComboBox()
        Me.cepstral_fold_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Plot_Resample_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Plot_Log_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Plot_IFFT_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Plot_Fold_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Plot_FFT_CheckBox = New System.Windows.Forms.CheckBox()
        Me.Plot_Exp_CheckBox = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Level added below the data (dB)"
        '
        'Low_extension_TextBox
        '
        Me.Low_extension_TextBox.Location = New System.Drawing.Point(200, 12)
        Me.Low_extension_TextBox.Name = "Low_extension_TextBox"
        Me.Low_extension_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.Low_extension_TextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Level added above the data (dB)"
        '
        'High_extension_TextBox
        '
        Me.High_extension_TextBox.Location = New System.Drawing.Point(200, 38)
        Me.High_extension_TextBox.Name = "High_extension_TextBox"
        Me.High_extension_TextBox.Size = New System.Drawing.Size(60, 20)
        Me.High_extension_TextBox.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Smoothing"
        '
        'Smooth_method_ComboBox
        '
        Me.Smooth_method_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Smooth_method_ComboBox.FormattingEnabled = True
        Me.Smooth_method_ComboBox.Items.AddRange(New Object() {"None", "Average", "Hann (3 point)"})
        Me.Smooth_method_ComboBox.Location = New System.Drawing.Point(200, 65)
        Me.Smooth_method_ComboBox.Name = "Smooth_method_ComboBox"
        Me.Smooth_method_ComboBox.Size = New System.Drawing.Size(120, 21)
        Me.Smooth_method_ComboBox.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Fill between input points"
        '
        'interp_input_ComboBox
        '
        Me.interp_input_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.interp_input_ComboBox.FormattingEnabled = True
        Me.interp_input_ComboBox.Items.AddRange(New Object() {"Zero fill", "Line fill", "Cubic"})
        Me.interp_input_ComboBox.Location = New System.Drawing.Point(200, 92)
        Me.interp_input_ComboBox.Name = "interp_input_ComboBox"
        Me.interp_input_ComboBox.Size = New System.Drawing.Size(120, 21)
        Me.interp_input_ComboBox.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Fill between output points"
        '
        'interp_output_ComboBox
        '
        Me.interp_output_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.interp_output_ComboBox.FormattingEnabled = True
        Me.interp_output_ComboBox.Items.AddRange(New Object() {"Nearest neighbor", "Linear", "Cubic"})
        Me.interp_output_ComboBox.Location = New System.Drawing.Point(200, 119)
        Me.interp_output_ComboBox.Name = "interp_output_ComboBox"
        Me.interp_output_ComboBox.Size = New System.Drawing.Size(120, 21)
        Me.interp_output_ComboBox.TabIndex = 9
        '
        'cepstral_fold_CheckBox
        '
        Me.cepstral_fold_CheckBox.AutoSize = True
        Me.cepstral_fold_CheckBox.Location = New System.Drawing.Point(15, 148)
        Me.cepstral_fold_CheckBox.Name = "cepstral_fold_CheckBox"
        Me.cepstral_fold_CheckBox.Size = New System.Drawing.Size(212, 17)
        Me.cepstral_fold_CheckBox.TabIndex = 10
        Me.cepstral_fold_CheckBox.Text = "Fold the mirrored half of the cepstrum"
        Me.cepstral_fold_CheckBox.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Plot the steps:"
        '
        'Plot_Resample_CheckBox
        '
        Me.Plot_Resample_CheckBox.AutoSize = True
        Me.Plot_Resample_CheckBox.Location = New System.Drawing.Point(15, 195)
        Me.Plot_Resample_CheckBox.Name = "Plot_Resample_CheckBox"
        Me.Plot_Resample_CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.Plot_Resample_CheckBox.TabIndex = 12
        Me.Plot_Resample_CheckBox.Text = "Resample"
        Me.Plot_Resample_CheckBox.UseVisualStyleBackColor = True
        '
        'Plot_Log_CheckBox
        '
        Me.Plot_Log_CheckBox.AutoSize = True
        Me.Plot_Log_CheckBox.Location = New System.Drawing.Point(110, 195)
        Me.Plot_Log_CheckBox.Name = "Plot_Log_CheckBox"
        Me.Plot_Log_CheckBox.Size = New System.Drawing.Size(44, 17)
        Me.Plot_Log_CheckBox.TabIndex = 13
        Me.Plot_Log_CheckBox.Text = "Log"
        Me.Plot_Log_CheckBox.UseVisualStyleBackColor = True
        '
        'Plot_IFFT_CheckBox
        '
        Me.Plot_IFFT_CheckBox.AutoSize = True
        Me.Plot_IFFT_CheckBox.Location = New System.Drawing.Point(205, 195)
        Me.Plot_IFFT_CheckBox.Name = "Plot_IFFT_CheckBox"
        Me.Plot_IFFT_CheckBox.Size = New System.Drawing.Size(47, 17)
        Me.Plot_IFFT_CheckBox.TabIndex = 14
        Me.Plot_IFFT_CheckBox.Text = "IFFT"
        Me.Plot_IFFT_CheckBox.UseVisualStyleBackColor = True
        '
        'Plot_Fold_CheckBox
        '
        Me.Plot_Fold_CheckBox.AutoSize = True
        Me.Plot_Fold_CheckBox.Location = New System.Drawing.Point(15, 218)
        Me.Plot_Fold_CheckBox.Name = "Plot_Fold_CheckBox"
        Me.Plot_Fold_CheckBox.Size = New System.Drawing.Size(46, 17)
        Me.Plot_Fold_CheckBox.TabIndex = 15
        Me.Plot_Fold_CheckBox.Text = "Fold"
        Me.Plot_Fold_CheckBox.UseVisualStyleBackColor = True
        '
        'Plot_FFT_CheckBox
        '
        Me.Plot_FFT_CheckBox.AutoSize = True
        Me.Plot_FFT_CheckBox.Location = New System.Drawing.Point(110, 218)
        Me.Plot_FFT_CheckBox.Name = "Plot_FFT_CheckBox"
        Me.Plot_FFT_CheckBox.Size = New System.Drawing.Size(46, 17)
        Me.Plot_FFT_CheckBox.TabIndex = 16
        Me.Plot_FFT_CheckBox.Text = "FFT"
        Me.Plot_FFT_CheckBox.UseVisualStyleBackColor = True
        '
        'Plot_Exp_CheckBox
        '
        Me.Plot_Exp_CheckBox.AutoSize = True
        Me.Plot_Exp_CheckBox.Location = New System.Drawing.Point(205, 218)
        Me.Plot_Exp_CheckBox.Name = "Plot_Exp_CheckBox"
        Me.Plot_Exp_CheckBox.Size = New System.Drawing.Size(44, 17)
        Me.Plot_Exp_CheckBox.TabIndex = 17
        Me.Plot_Exp_CheckBox.Text = "Exp"
        Me.Plot_Exp_CheckBox.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(172, 250)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 18
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(253, 250)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 19
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Cepstrum_dialogue
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(340, 285)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Low_extension_TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.High_extension_TextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Smooth_method_ComboBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.interp_input_ComboBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.interp_output_ComboBox)
        Me.Controls.Add(Me.cepstral_fold_CheckBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Plot_Resample_CheckBox)
        Me.Controls.Add(Me.Plot_Log_CheckBox)
        Me.Controls.Add(Me.Plot_IFFT_CheckBox)
        Me.Controls.Add(Me.Plot_Fold_CheckBox)
        Me.Controls.Add(Me.Plot_FFT_CheckBox)
        Me.Controls.Add(Me.Plot_Exp_CheckBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Cepstrum_dialogue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Minimum Phase Processing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Low_extension_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents High_extension_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Smooth_method_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents interp_input_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents interp_output_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cepstral_fold_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Plot_Resample_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Plot_Log_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Plot_IFFT_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Plot_Fold_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Plot_FFT_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Plot_Exp_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
