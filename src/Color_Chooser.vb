''' <summary>
''' Colour scheme dialog. Each row shows one colour of Main.BCD.Project.Color_options; clicking it
''' picks a new colour, which is stored at once, like Project_data's edits. Color_set applies the
''' scheme to a form and every control on it.
''' </summary>
Public Class Color_Chooser

    Private Sub Color_Chooser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Color_set(Me)
        For Each field In GetType(Color_scheme).GetFields()
            ' The Tag holds the field itself, so Swatch_Click can write the chosen colour back to
            ' the same member of Color_options.
            Dim Swatch As New Button With {.Width = 60, .Tag = field, .FlatStyle = FlatStyle.Flat,
                                           .BackColor = get_color_from_XML(field.GetValue(Main.BCD.Project.Color_options))}
            AddHandler Swatch.Click, AddressOf Swatch_Click
            Color_TableLayoutPanel.Controls.Add(New Label With {.AutoSize = True, .Anchor = AnchorStyles.Left,
                                                               .Text = field.Name.Replace("_HTML", "").Replace("_", " ")})
            Color_TableLayoutPanel.Controls.Add(Swatch)
        Next
    End Sub

    Private Sub Swatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim colorGetter As New ColorDialog()
        ' sender is typed Object, so BackColor and Tag here are resolved by late binding at run
        ' time.
        colorGetter.Color = sender.BackColor
        If colorGetter.ShowDialog() = DialogResult.OK Then
            sender.BackColor = colorGetter.Color
            ' The new value goes straight into the shared Color_options, and OK only closes the
            ' dialog, so there is nothing to undo. This dialog itself is not repainted with the
            ' new scheme.
            sender.Tag.SetValue(Main.BCD.Project.Color_options, set_color_to_HTML(colorGetter.Color))
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Public Shared Function set_color_to_HTML(ByVal color_value As Color) As String
        ' Named colours come out as names, so Color.Red gives "Red", and other colours give
        ' "#RRGGBB". FromHtml reads both forms back.
        Return ColorTranslator.ToHtml(color_value)
    End Function

    Public Shared Function get_color_from_XML(ByVal html As String) As Color
        Return ColorTranslator.FromHtml(html)
    End Function

    ''' <summary>
    ''' Applies Color_options to the form and, by kind, to every control it holds.
    ''' </summary>
    Public Shared Sub Color_set(ByVal target As Control)
        Dim scheme As Color_scheme = Main.BCD.Project.Color_options
        ' Only a Form target gets the window colours. Any other target keeps its own, and only its
        ' children are painted.
        If TypeOf target Is Form Then
            Paint_control(target, scheme.window_color_fore_HTML, scheme.window_color_back_HTML)
        End If
        For Each item As Control In target.Controls
            ' Select Case True runs the first case that matches. A control that matches none keeps
            ' its colours, but its children are still visited.
            Select Case True
                Case TypeOf item Is GroupBox, TypeOf item Is TabPage, TypeOf item Is Panel
                    Paint_control(item, scheme.group_color_fore_HTML, scheme.group_color_back_HTML)
                Case TypeOf item Is DataGridView, TypeOf item Is ListBox
                    Paint_control(item, scheme.table_color_fore_HTML, scheme.table_color_back_HTML)
                Case TypeOf item Is Button
                    Paint_control(item, scheme.button_color_fore_HTML, scheme.button_color_back_HTML)
                Case TypeOf item Is ComboBox
                    Paint_control(item, scheme.combo_color_fore_HTML, scheme.combo_color_back_HTML)
                Case TypeOf item Is TextBoxBase
                    Paint_control(item, scheme.textbox_color_fore_HTML, scheme.textbox_color_back_HTML)
                Case TypeOf item Is MenuStrip
                    Paint_control(item, scheme.menustrip_color_fore_HTML, scheme.menustrip_color_back_HTML)
                Case TypeOf item Is CheckBox, TypeOf item Is RadioButton
                    Paint_control(item, scheme.checkbox_color_fore_HTML, scheme.checkbox_color_back_HTML)
            End Select
            ' Every child is visited, whatever its kind, so controls nested in group boxes, tabs
            ' or panels also get painted.
            Color_set(item)
        Next
    End Sub

    Private Shared Sub Paint_control(ByVal item As Control, ByVal fore_HTML As String, ByVal back_HTML As String)
        ' ForeColor is set before the Try, so it still applies when the background is refused.
        item.ForeColor = get_color_from_XML(fore_HTML)
        ' A control that can't show a transparent background keeps its own
        Try
            item.BackColor = get_color_from_XML(back_HTML)
        Catch ex As ArgumentException
        End Try
    End Sub

End Class
