Partial Public Class PCD_form
    Inherits System.Windows.Forms.Form

#Region "Part textbox helpers"
    ''' <summary>
    ''' Typing in a part box. Only an edit made while the box has focus is taken, as in the offset
    ''' boxes, so text written by code (textbook loads, "Open", "Short") leaves the stored value as
    ''' it is. A number is stored in the field of part named by kind ("R", "L", "C", "L_DCR",
    ''' "C_ESR") and the response is recomputed; anything else turns the box yellow and changes
    ''' nothing.
    ''' </summary>
    Sub Textbox_Changed(ByVal box As TextBox, ByVal part As Object, ByVal kind As String)
        If box.Focused Then
            If IsNumeric(box.Text) Then
                part.GetType().GetField(kind).SetValue(part, CDbl(Val(box.Text)))
                validated_flag = True
                box.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
                Update_Passive_Response(driver_number)
            Else
                validated_flag = False
                box.BackColor = Color.Yellow
            End If
        End If
    End Sub

    ''' <summary>
    ''' One wheel notch steps the part to the next value of its table (Get_next_value) up or down.
    ''' </summary>
    Sub Textbox_Mousewheel(ByVal box As TextBox, ByVal part As Object, ByVal kind As String, ByVal e As MouseEventArgs)
        Component_value = Get_next_value(e.Delta, kind, part.GetType().GetField(kind).GetValue(part))
        box.Text = Str(Component_value)
        part.GetType().GetField(kind).SetValue(part, Component_value)
        box.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
        Update_Passive_Response(driver_number)
    End Sub

    ''' <summary>
    ''' When the pointer leaves a box, a number (or the "Open" / "Short" a textbook writes) shows
    ''' in the textbox colour and anything else in yellow; the stored value is then shown again
    ''' when the text was not a number, so the box never shows a value the response doesn't use.
    ''' </summary>
    Sub Textbox_validate(ByVal box As TextBox, ByVal part As Object, ByVal kind As String)
        If IsNumeric(box.Text) Or box.Text = "Open" Or box.Text = "Short" Then
            validated_flag = True
            box.BackColor = Color_Chooser.get_color_from_XML(BCD.Project.Color_options.textbox_color_back_HTML)
        Else
            validated_flag = False
            box.BackColor = Color.Yellow
            box.Text = Str(Math.Round(CDbl(part.GetType().GetField(kind).GetValue(part)), 2))
        End If
    End Sub

    ''' <summary>
    ''' Resting the pointer on a part box selects that part: the box takes the focus (so the wheel
    ''' and the keyboard act on it) and the part, its kind and value are kept in Selected_*.
    ''' </summary>
    Sub Textbox_Mousehover(ByVal box As TextBox, ByVal kind As String, ByVal component As Component_enum)
        Selected_component = component
        Selected_component_type = kind
        Selected_component_value = Val(box.Text)
        box.Focus()
        box.SelectAll()
    End Sub

    ''' <summary>
    ''' The next value above (delta &gt; 0) or below (delta &lt; 0) value in the table of kind:
    ''' "L" inductors, "C" capacitors, "R" resistors, "L_DCR" / "C_ESR" losses, "DF", "F"
    ''' frequencies, "offset" offsets. At either end of a table the value is returned unchanged.
    ''' </summary>
    Public Shared Function Get_next_value(ByVal delta As Integer, ByVal kind As String, ByVal value As Double) As Double
        Dim table() As Double
        Select Case kind
            Case "L"
                table = inductor_values
            Case "C"
                table = capacitor_values
            Case "R"
                table = resistor_values
            Case "L_DCR", "C_ESR"
                table = DCR_values
            Case "DF"
                table = DF_values
            Case "F"
                table = frequency_values
            Case Else
                table = Offset_values
        End Select
        If delta > 0 Then
            For i As Integer = 0 To table.Length - 1
                If table(i) > value * 1.000001 + 0.000001 Then Return table(i)
            Next
        Else
            For i As Integer = table.Length - 1 To 0 Step -1
                If table(i) < value * 0.999999 - 0.000001 Then Return table(i)
            Next
        End If
        Return value
    End Function

    ''' <summary>
    ''' The E12 values (1.0, 1.2 ... 8.2 per decade) from low to high.
    ''' </summary>
    Shared Function E12_values(ByVal low As Double, ByVal high As Double) As Double()
        Dim E12() As Double = {1.0, 1.2, 1.5, 1.8, 2.2, 2.7, 3.3, 3.9, 4.7, 5.6, 6.8, 8.2}
        Dim values As New List(Of Double)
        Dim decade As Double = low
        Do While decade <= high
            For Each v As Double In E12
                If Math.Round(v * decade, 6) <= high Then values.Add(Math.Round(v * decade, 6))
            Next
            decade *= 10
        Loop
        Return values.ToArray()
    End Function

    Shared Function Step_values(ByVal low As Double, ByVal high As Double, ByVal step_size As Double) As Double()
        Dim values As New List(Of Double)
        For i As Integer = 0 To CInt((high - low) / step_size)
            values.Add(Math.Round(low + i * step_size, 6))
        Next
        Return values.ToArray()
    End Function
#End Region

End Class
