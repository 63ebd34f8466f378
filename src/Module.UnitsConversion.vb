''' <summary>
''' Converts between stored base values and display units for three quantities: volume is stored in
''' liters, area in square centimetres and length in inches. Volume, area and length each have a
''' cycler that returns the next unit flag, a label function for that flag, a formatter that rounds
''' the stored value into a display string, and a converter that turns an entered value back into
''' the base unit. The module holds no state. The caller keeps the current flag and passes it to
''' each call.
''' </summary>
Module Units

    Function Next_Liters_conv_flag(ByVal Vas_Units_Flag) As String
        ' This will step through the various unit possibilities
        Select Case Vas_Units_Flag
            Case "L"
                Vas_Units_Flag = "M"
            Case "M"
                Vas_Units_Flag = "I"
            Case "I"
                Vas_Units_Flag = "F"
            Case "F"
                Vas_Units_Flag = "L"
            Case Else
                Vas_Units_Flag = "L"
        End Select
        Return CStr(Vas_Units_Flag)
    End Function

    ''' <summary>
    ''' Any flag not listed is labelled as Liters, matching the cycler's fallback.
    ''' </summary>
    Function Liters_conv_text(ByVal Vas_Units_Flag)
        Dim word As String
        Select Case Vas_Units_Flag
            Case "M"
                word = "M^3"
            Case "I"
                word = "In^3"
            Case "F"
                word = "Ft^3"
            Case "L"
                word = "Liters"
            Case Else
                word = "Liters"
        End Select
        Return CStr(word)
    End Function


'#### Volume ####

    Function Liters_to_units(ByVal stored_value, ByVal Units_Flag)
        Dim length As String
        ' Each branch multiplies liters by a fixed factor and rounds to a different number of
        ' decimals. Math.Round uses banker's rounding by default.
        Select Case Units_Flag
            Case "L"
                ' Str adds a leading space before non-negative numbers, so the returned text
                ' starts with a space.
                length = Str(Math.Round(stored_value, 3))
            Case "M"
                length = Str(Math.Round(stored_value * 0.001, 3))
            Case "I"
                ' For example, 2 liters gives 2 * 61.02374 = 122.04748, which rounds to 0 decimals
                ' and returns " 122".
                length = Str(Math.Round(stored_value * 61.02374, 0))
            Case "F"
                length = Str(Math.Round(stored_value * 0.0353147, 2))
            Case Else
                ' An unknown flag yields an empty string rather than a number.
                length = ""
        End Select
        Return CStr(length)
    End Function

    Function Convert_to_Liters(ByVal displayed_value, ByVal units_flag)
        Select Case units_flag
            Case "M"
                Convert_to_Liters = displayed_value / 0.001
            Case "I"
                Convert_to_Liters = displayed_value / 61.02374
            Case "F"
                Convert_to_Liters = displayed_value / 0.0353147
            Case Else 'L
                Convert_to_Liters = displayed_value
        End Select
    End Function

    Function Next_SD_conv_flag(ByVal SD_Units_Flag)

        ' This will step through the various unit possibilities

        Select Case SD_Units_Flag
            Case "M"
                SD_Units_Flag = "C"
            Case "C"
                SD_Units_Flag = "I"
            Case "I"
                SD_Units_Flag = "M"
        End Select
        Return SD_Units_Flag
    End Function


    Function SD_conv_text(ByVal SD_Units_Flag)
        Dim word As String
        Select Case SD_Units_Flag
            Case "M"
                word = "M^2"
            Case "I"
                word = "In^2"
            Case "C"
                word = "Cm^2"
            Case Else
                word = "M^2"
        End Select
        Return word
    End Function

    Function SD_to_units(ByVal stored_value, ByVal Units_Flag)
        Dim length As String
        Select Case Units_Flag
            Case "M"
                ' The stored value is square centimetres, so dividing by 10000 gives square
                ' metres. For example, 25000 returns " 2.5".
                length = Str(Math.Round(stored_value / 10000, 3))
            Case "C"
                length = Str(Math.Round(stored_value, 1))
            Case "I"
                length = Str(Math.Round(stored_value * 0.15500031, 1))
            Case Else
                length = ""
        End Select
        Return length
    End Function
    ''' <summary>
    ''' The inverse of SD_to_units. An unknown flag leaves area at the Double default of 0.
    ''' </summary>
    Function Convert_to_cm2(ByVal entered_value, ByVal Units_flag)
        Dim area As Double
        Select Case Units_flag
            Case "M"
                area = entered_value * 10000
            Case "C"
                area = entered_value
            Case "I"
                area = entered_value * 6.452
        End Select
        Return area
    End Function
    Function Next_Len_conv_flag(ByVal SD_Units_Flag)

        ' This will step through the various unit possibilities

        Select Case SD_Units_Flag
            Case "I"
                SD_Units_Flag = "M"
            Case "M"
                SD_Units_Flag = "C"
            Case "C"
                SD_Units_Flag = "I"
        End Select
        Return SD_Units_Flag
    End Function


    Function Len_conv_text(ByVal SD_Units_Flag)
        Dim word As String
        Select Case SD_Units_Flag
            Case "I"
                word = "inches"
            Case "M"
                word = "Meters"
            Case "C"
                word = "cm"
            Case Else
                word = "Inches"
        End Select
        Return word
    End Function

    ''' <summary>
    ''' The stored value is inches. Centimetres are computed as inches * 100 / 39.37, so 39.37
    ''' returns " 100".
    ''' </summary>
    Function Len_to_units(ByVal stored_value, ByVal Units_Flag)
        Dim length As String
        Select Case Units_Flag
            Case "I"
                length = Str(Math.Round(stored_value, 2))
            Case "M"
                length = Str(Math.Round(stored_value / 39.37, 3))
            Case "C"
                length = Str(Math.Round((stored_value * 100) / 39.37, 1))
            Case Else
                length = ""
        End Select

        Return length
    End Function


    ''' <summary>
    ''' Uses the same factors as Len_to_units but returns an unrounded number instead of text, and 0
    ''' for an unknown flag.
    ''' </summary>
    Function Len_to_units_double(ByVal stored_value, ByVal Units_Flag)
        Select Case Units_Flag
            Case "I"
                Return stored_value
            Case "M"
                Return stored_value / 39.37
            Case "C"
                Return (stored_value * 100) / 39.37
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' The inverse of the length formatters. An unknown flag leaves inches at 0.
    ''' </summary>
    Function Convert_to_inches(ByVal entered_value, ByVal Units_flag)
        Dim inches As Double
        Select Case Units_flag
            Case "I"
                inches = entered_value
            Case "M"
                inches = entered_value * 39.37
            Case "C"
                inches = entered_value * 39.37 / 100
        End Select
        Return inches
    End Function

    Function Convert_time_to_inches(ByVal entered_value, ByVal Units_flag)
        Dim inches As Double
        Select Case Units_flag
            Case "I"
                inches = entered_value
            Case "M"
                inches = entered_value * 39.37
            Case "C"
                inches = entered_value * 39.37 / 100
            ' T uses the centimetre factor, so a T value is converted exactly like a C value.
            Case "T"
                inches = entered_value * 39.37 / 100
        End Select
        Return inches
    End Function


    ''' <summary>
    ''' Returns the entered value unchanged. The flag is ignored.
    ''' </summary>
    Function Convert_to_Grams(ByVal entered_value, ByVal Units_flag)
        Return entered_value
    End Function


End Module
