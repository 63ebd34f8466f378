<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Color_Chooser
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Color_TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Color_TableLayoutPanel
        '
        Me.Color_TableLayoutPanel.AutoScroll = True
        Me.Color_TableLayoutPanel.ColumnCount = 2
        Me.Color_TableLayoutPanel.Location = New System.Drawing.Point(12, 12)
        Me.Color_TableLayoutPanel.Name = "Color_TableLayoutPanel"
        Me.Color_TableLayoutPanel.Size = New System.Drawing.Size(300, 480)
        Me.Color_TableLayoutPanel.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(237, 500)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Color_Chooser
        '
        Me.AcceptButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(324, 535)
        Me.Controls.Add(Me.Color_TableLayoutPanel)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Color_Chooser"
        Me.Text = "Color Scheme"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Color_TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
