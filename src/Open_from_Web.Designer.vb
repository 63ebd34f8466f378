<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Open_from_Web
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.FRD_URL_TextBox = New System.Windows.Forms.TextBox()
        Me.FRD_URL_button = New System.Windows.Forms.Button()
        Me.ZMA_URL_button = New System.Windows.Forms.Button()
        Me.ZMA_URL_TextBox = New System.Windows.Forms.TextBox()
        Me.TS_URL_button = New System.Windows.Forms.Button()
        Me.TS_URL_TextBox = New System.Windows.Forms.TextBox()
        Me.FRD_WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(689, 34)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "Browse to a site with FRD, ZMA, or T-S data.  Copy the file URL by clicking on th" & _
            "e link.  Then click the ""Get"" button.  By default, the file is saved as ""FRD_fro" & _
            "m_URL"" in the My Documents folder"
        '
        'FRD_URL_TextBox
        '
        Me.FRD_URL_TextBox.Location = New System.Drawing.Point(11, 65)
        Me.FRD_URL_TextBox.Name = "FRD_URL_TextBox"
        Me.FRD_URL_TextBox.Size = New System.Drawing.Size(366, 20)
        Me.FRD_URL_TextBox.TabIndex = 1
        '
        'FRD_URL_button
        '
        Me.FRD_URL_button.Location = New System.Drawing.Point(388, 62)
        Me.FRD_URL_button.Name = "FRD_URL_button"
        Me.FRD_URL_button.Size = New System.Drawing.Size(75, 23)
        Me.FRD_URL_button.TabIndex = 2
        Me.FRD_URL_button.Text = "Get FRD"
        Me.FRD_URL_button.UseVisualStyleBackColor = True
        '
        'ZMA_URL_button
        '
        Me.ZMA_URL_button.Location = New System.Drawing.Point(388, 97)
        Me.ZMA_URL_button.Name = "ZMA_URL_button"
        Me.ZMA_URL_button.Size = New System.Drawing.Size(75, 23)
        Me.ZMA_URL_button.TabIndex = 4
        Me.ZMA_URL_button.Text = "Get ZMA"
        Me.ZMA_URL_button.UseVisualStyleBackColor = True
        '
        'ZMA_URL_TextBox
        '
        Me.ZMA_URL_TextBox.Location = New System.Drawing.Point(11, 100)
        Me.ZMA_URL_TextBox.Name = "ZMA_URL_TextBox"
        Me.ZMA_URL_TextBox.Size = New System.Drawing.Size(366, 20)
        Me.ZMA_URL_TextBox.TabIndex = 3
        '
        'TS_URL_button
        '
        Me.TS_URL_button.Location = New System.Drawing.Point(388, 134)
        Me.TS_URL_button.Name = "TS_URL_button"
        Me.TS_URL_button.Size = New System.Drawing.Size(75, 23)
        Me.TS_URL_button.TabIndex = 6
        Me.TS_URL_button.Text = "Get T-S"
        Me.TS_URL_button.UseVisualStyleBackColor = True
        '
        'TS_URL_TextBox
        '
        Me.TS_URL_TextBox.Location = New System.Drawing.Point(11, 137)
        Me.TS_URL_TextBox.Name = "TS_URL_TextBox"
        Me.TS_URL_TextBox.Size = New System.Drawing.Size(366, 20)
        Me.TS_URL_TextBox.TabIndex = 5
        '
        'FRD_WebBrowser
        '
        Me.FRD_WebBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FRD_WebBrowser.Location = New System.Drawing.Point(2, 170)
        Me.FRD_WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.FRD_WebBrowser.Name = "FRD_WebBrowser"
        Me.FRD_WebBrowser.ScriptErrorsSuppressed = True
        Me.FRD_WebBrowser.Size = New System.Drawing.Size(707, 486)
        Me.FRD_WebBrowser.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(485, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(213, 95)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Starting Location"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(9, 67)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(196, 20)
        Me.TextBox1.TabIndex = 2
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(7, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Other site"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(190, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Calbeno Reference Pages"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Open_from_Web
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(710, 658)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FRD_WebBrowser)
        Me.Controls.Add(Me.TS_URL_button)
        Me.Controls.Add(Me.TS_URL_TextBox)
        Me.Controls.Add(Me.ZMA_URL_button)
        Me.Controls.Add(Me.ZMA_URL_TextBox)
        Me.Controls.Add(Me.FRD_URL_button)
        Me.Controls.Add(Me.FRD_URL_TextBox)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Name = "Open_from_Web"
        Me.Text = "Open_from_Web"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents FRD_URL_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FRD_URL_button As System.Windows.Forms.Button
    Friend WithEvents ZMA_URL_button As System.Windows.Forms.Button
    Friend WithEvents ZMA_URL_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TS_URL_button As System.Windows.Forms.Button
    Friend WithEvents TS_URL_TextBox As System.Windows.Forms.TextBox
    Public WithEvents FRD_WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
End Class
