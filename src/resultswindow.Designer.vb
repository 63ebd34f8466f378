<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class resultswindow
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
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RTB1
        '
        Me.RTB1.Location = New System.Drawing.Point(12, 12)
        Me.RTB1.Name = "RTB1"
        Me.RTB1.Size = New System.Drawing.Size(403, 541)
        Me.RTB1.TabIndex = 0
        Me.RTB1.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(344, 498)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'resultswindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 565)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RTB1)
        Me.Name = "resultswindow"
        Me.Text = "resultswindow"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
