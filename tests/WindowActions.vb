''' <summary>
''' What the window tests do as the user's hand: type into a box, answer a modal dialog, and close
''' every window when done.
''' </summary>
Module WindowActions

    Sub Close_all()
        For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) Not TypeOf x Is Main).ToList()
            f.Close()
        Next
        Global.PSD_Lite.My.MyProject.Forms.Main.Close()
        Application.DoEvents()
    End Sub

    ' The handlers take only focused edits.
    Sub Type(ByVal box As Control, ByVal text As String)
        box.Focus()
        box.Text = text
        Application.DoEvents()
    End Sub

    ' Runs act on the first open form that matches once it is shown, then closes it; the timer runs
    ' inside the dialog's own message loop.
    Sub On_dialog(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                                   If dialog Is Nothing Then Exit Sub
                                   timer.Stop()
                                   act(dialog)
                                   If dialog.Visible Then dialog.Close()
                               End Sub
        timer.Start()
    End Sub

    ' Answers Mono's file dialog once it is shown: the file name box gets path, then Open or Save.
    Sub Answer_file_dialog(ByVal path As String)
        On_dialog(Function(f) f.GetType().FullName.Contains("DialogForm"),
                  Sub(f)
                      Descendants(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                      Descendants(f).OfType(Of Button).First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Save")).PerformClick()
                  End Sub)
    End Sub

    ' Every control inside c, at any depth.
    Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Module
