<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DCR_calc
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Series_res = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Driver_res = New System.Windows.Forms.TextBox()
        Me.Total_DCR = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(157, 65)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(43, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(259, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "= Total DCR"
        '
        'Series_res
        '
        Me.Series_res.Location = New System.Drawing.Point(128, 33)
        Me.Series_res.Name = "Series_res"
        Me.Series_res.Size = New System.Drawing.Size(100, 20)
        Me.Series_res.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(125, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "+  Series Resistance"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Driver(s) Resistance"
        '
        'Driver_res
        '
        Me.Driver_res.Location = New System.Drawing.Point(12, 34)
        Me.Driver_res.Name = "Driver_res"
        Me.Driver_res.ReadOnly = True
        Me.Driver_res.Size = New System.Drawing.Size(100, 20)
        Me.Driver_res.TabIndex = 8
        '
        'Total_DCR
        '
        Me.Total_DCR.Location = New System.Drawing.Point(244, 34)
        Me.Total_DCR.Name = "Total_DCR"
        Me.Total_DCR.ReadOnly = True
        Me.Total_DCR.Size = New System.Drawing.Size(100, 20)
        Me.Total_DCR.TabIndex = 7
        '
        'DCR_calc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 95)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Series_res)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Driver_res)
        Me.Controls.Add(Me.Total_DCR)
        Me.Name = "DCR_calc"
        Me.Text = "DCR_calc"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Series_res As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Driver_res As System.Windows.Forms.TextBox
    Friend WithEvents Total_DCR As System.Windows.Forms.TextBox
End Class
