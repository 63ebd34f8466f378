' Loads a crossover design from a line-oriented text stream into the shared design state.
' parse_CSP reads every value by its position alone, so the order of lines in the file is the only
' schema. Numbers pass through Val into component values under Main.BCD.Crossover and into driver
' data under Main.BCD.Spkr. Topology codes are stored raw in PCD_config and are also translated
' into Schematic_config enum values under Main.BCD.Crossover.Schematic. Lines that carry nothing
' used are still read, so that each later read lands on its own field. Nothing is validated:
' unparsable numbers become zero, and codes with no matching case leave schematic fields as they
' were.
Partial Public Class PCD_form
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Takes the stream untyped, so every ReadLine is a late-bound call, and any object with a
  ''' ReadLine method that returns text will work. Reads 140 lines in a single forward pass, with no
  ''' lookahead or rewinding, and does not close the stream. Adding, removing or reordering even one
  ''' ReadLine shifts every following field by a line. Any change to the format must therefore keep
  ''' the count and order of reads matched to the file exactly.
  ''' </summary>
  Public Sub parse_CSP(ByVal CSP_stream)
    Dim Xover As Crossover_spec
    Dim i As Integer

    ' Holds the raw text of each filter-order line, so it can be both stored as a number and
    ' mapped to a schematic enum. It is also used to swallow lines that are skipped.
    Dim configuration As String = ""

    ' The first two lines are read and thrown away as a header.
    CSP_stream.ReadLine()
    CSP_stream.ReadLine()
    ' Driver names come in the file order 1, 3, 2 of the Main.BCD.Spkr slots. The acoustic centres
    ' below use the order 3, 1, 2, and the polarity flags use 1, 3, 2 again.
    Main.BCD.Spkr.driver1.driver_name = CSP_stream.ReadLine()
    Main.BCD.Spkr.driver3.driver_name = CSP_stream.ReadLine()
    Main.BCD.Spkr.driver2.driver_name = CSP_stream.ReadLine()

    ' Val parses only the leading numeric part of a line and uses a period as the decimal point
    ' whatever the system culture. A blank or non-numeric line yields 0 rather than an error, so a
    ' malformed value silently becomes zero.
    Main.BCD.Cabinet.Baffle.Measurement_height = Val(CSP_stream.ReadLine())
    CSP_stream.ReadLine()  'driver 3 face_width
    CSP_stream.ReadLine()  'driver 3 face_height
    CSP_stream.ReadLine()  'reserved
    ' The stored centre is the file value times -39.37, which also flips its sign: 0.05 in the
    ' file becomes -1.9685. The face width and height lines around each centre are read only to
    ' keep the position in the stream.
    Main.BCD.Spkr.driver3.acoustic_center = -39.37 * Val(CSP_stream.ReadLine())
    CSP_stream.ReadLine()  'driver 1 face_width
    CSP_stream.ReadLine()  'driver 1 face_height
    Main.BCD.Spkr.driver1.acoustic_center = -39.37 * Val(CSP_stream.ReadLine())
    CSP_stream.ReadLine()  'driver 2 face_width
    CSP_stream.ReadLine()  'driver 2 face_height
    Main.BCD.Spkr.driver2.acoustic_center = -39.37 * Val(CSP_stream.ReadLine())

    ' Woofer low-pass setup: a target frequency, then a skipped shelf line, then the textbook
    ' frequency.
    Main.BCD.Crossover.Woofer.Init_LP.Target_freq = Val(CSP_stream.ReadLine())  'low pass initialize
    CSP_stream.ReadLine()  'shelf frequency
    ' Textbook_freq is written again from a later line, so after the method returns it holds that
    ' later value.
    Main.BCD.Crossover.Woofer.Init_LP.Textbook_freq = Val(CSP_stream.ReadLine())

    ' Each RC or LR network takes two lines, but the order within a block changes per driver: the
    ' woofer lists LR before RC, while the tweeter lists RC before LR. Only the file positions
    ' matter.
    Main.BCD.Crossover.Woofer.LR1.L = Val(CSP_stream.ReadLine())  'woofer LR1 elements
    Main.BCD.Crossover.Woofer.LR1.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Woofer.RC1.C = Val(CSP_stream.ReadLine())  'woofer RC1 elements
    Main.BCD.Crossover.Woofer.RC1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Woofer.LR2.L = Val(CSP_stream.ReadLine())  'woofer LR2 elements
    Main.BCD.Crossover.Woofer.LR2.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Woofer.RC2.C = Val(CSP_stream.ReadLine())  'woofer RC2 elements
    Main.BCD.Crossover.Woofer.RC2.R = Val(CSP_stream.ReadLine())

    ' Every S and P group, here and further down (S0, P1, P2), takes three lines in L, C, R order.
    Main.BCD.Crossover.Woofer.S1.L = Val(CSP_stream.ReadLine())  'woofer series 1 elements
    Main.BCD.Crossover.Woofer.S1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Woofer.S1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Woofer.P1.L = Val(CSP_stream.ReadLine())  'woofer parallel 1 elements
    Main.BCD.Crossover.Woofer.P1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Woofer.P1.R = Val(CSP_stream.ReadLine())
    ' Two reserved lines keep the tweeter block aligned.
    CSP_stream.ReadLine()  'Reserved
    CSP_stream.ReadLine()  'Reserved

    Main.BCD.Crossover.Woofer.Init_LP.Textbook_freq = Val(CSP_stream.ReadLine())  'woofer low pass shelf frequency
    ' The tweeter block starts with RC1 before LR1, the opposite of the woofer block.
    Main.BCD.Crossover.Tweeter.RC1.C = Val(CSP_stream.ReadLine())  'tweeter RC1
    Main.BCD.Crossover.Tweeter.RC1.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Tweeter.LR1.L = Val(CSP_stream.ReadLine())  'tweeter LR1
    Main.BCD.Crossover.Tweeter.LR1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Tweeter.RC2.C = Val(CSP_stream.ReadLine())  'tweeter RC2
    Main.BCD.Crossover.Tweeter.RC2.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Tweeter.LR2.L = Val(CSP_stream.ReadLine())  'tweeter LR2
    Main.BCD.Crossover.Tweeter.LR2.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Tweeter.S1.L = Val(CSP_stream.ReadLine())  'tweeter S1
    Main.BCD.Crossover.Tweeter.S1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Tweeter.S1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Tweeter.P1.L = Val(CSP_stream.ReadLine())  'tweeter P1
    Main.BCD.Crossover.Tweeter.P1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Tweeter.P1.R = Val(CSP_stream.ReadLine())

    CSP_stream.ReadLine()  'Reserved
    CSP_stream.ReadLine()  'Reserved

    ' This line is discarded; mid1's high-pass textbook frequency is taken from the line after it.
    CSP_stream.ReadLine()  'mid 1 highpass frequency
    Main.BCD.Crossover.Mid1.Init_HP.Textbook_freq = Val(CSP_stream.ReadLine())  'mid1 HP frequency
    Main.BCD.Crossover.Mid1.Init_LP.Textbook_freq = Val(CSP_stream.ReadLine())  'mid1 LP freq

    ' Mid1 has four network pairs. Pairs 1 and 2 list RC first, and pairs 3 and 4 list LR first.
    Main.BCD.Crossover.Mid1.RC1.C = Val(CSP_stream.ReadLine())  'Mid1 RC1
    Main.BCD.Crossover.Mid1.RC1.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.LR1.L = Val(CSP_stream.ReadLine())  'mid1 LR1
    Main.BCD.Crossover.Mid1.LR1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Mid1.RC2.C = Val(CSP_stream.ReadLine())  'Mid1 RC2
    Main.BCD.Crossover.Mid1.RC2.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.LR2.L = Val(CSP_stream.ReadLine())  'mid1 LR2
    Main.BCD.Crossover.Mid1.LR2.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Mid1.LR3.L = Val(CSP_stream.ReadLine())  'mid1 LR3
    Main.BCD.Crossover.Mid1.LR3.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.RC3.C = Val(CSP_stream.ReadLine())  'Mid1 RC3
    Main.BCD.Crossover.Mid1.RC3.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Mid1.LR4.L = Val(CSP_stream.ReadLine())  'mid1 LR4
    Main.BCD.Crossover.Mid1.LR4.R = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.RC4.C = Val(CSP_stream.ReadLine())  'Mid1 RC4
    Main.BCD.Crossover.Mid1.RC4.R = Val(CSP_stream.ReadLine())

    ' Mid1's series and parallel groups follow the same three-line L, C, R layout as the other
    ' drivers.
    Main.BCD.Crossover.Mid1.S1.L = Val(CSP_stream.ReadLine())  'Mid1 S1
    Main.BCD.Crossover.Mid1.S1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.S1.R = Val(CSP_stream.ReadLine())

    Main.BCD.Crossover.Mid1.P1.L = Val(CSP_stream.ReadLine())  'mid1 P1
    Main.BCD.Crossover.Mid1.P1.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.P1.R = Val(CSP_stream.ReadLine())

    ' Only a line reading exactly True marks the driver as reversed, storing vbFalse. Any other
    ' text, including lower-case true or an empty line, stores vbTrue. Under the default Option
    ' Compare Binary, the comparison is case-sensitive.
    If CSP_stream.ReadLine() = "True" Then
      Main.BCD.Spkr.driver1.normal_polarity = vbFalse
    Else
      Main.BCD.Spkr.driver1.normal_polarity = vbTrue    ' polarity,woofer
    End If
    If CSP_stream.ReadLine() = "True" Then
      Main.BCD.Spkr.driver3.normal_polarity = vbFalse
    Else
      Main.BCD.Spkr.driver3.normal_polarity = vbTrue    ' polarity,tweeter
    End If
    If CSP_stream.ReadLine() = "True" Then
      Main.BCD.Spkr.driver2.normal_polarity = vbFalse
    Else
      Main.BCD.Spkr.driver2.normal_polarity = vbTrue    ' polarity,mid1
    End If

    ' File codes 1 to 5 map to no filter through fourth order, so the file value is one more than
    ' the order: a line of 3 gives Second_order. The raw number is kept in PCD_config too. A code
    ' outside 1 to 5 is stored there but leaves the schematic order unchanged.
    configuration = CSP_stream.ReadLine()
    PCD_config.Woofer.filter_order = Val(configuration) 'Filter order,woofer

    Select Case Val(configuration)
      Case 1
        Main.BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.None
      Case 2
        Main.BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.First_order
      Case 3
        Main.BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.Second_order
      Case 4
        Main.BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.Third_order
      Case 5
        Main.BCD.Crossover.Schematic.Woofer.LowPass_Filter_Order = Schematic_config.Filter_enum.Fourth_order
    End Select

    ' Series codes are matched against Series_spec.filter_s members. A code with no case here,
    ' such as Series_RC, is still stored in PCD_config but leaves Schematic Series1 unchanged.
    PCD_config.Woofer.Series_after.series_elements = Val(CSP_stream.ReadLine) 'Series1 definition,woofer
    Select Case PCD_config.Woofer.Series_after.series_elements
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.Series_R
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.Parallel_RC
      Case Series_spec.filter_s.Parallel_RL
        Main.BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.Parallel_RL
      Case Series_spec.filter_s.Parallel_RLC
        Main.BCD.Crossover.Schematic.Woofer.Series1 = Schematic_config.Series_enum.Parallel_RLC
    End Select

    ' Parallel codes are matched against Parallel_spec.filter_p. None, Resistor, Series_RC and
    ' Series_RLC each have a case; any other value leaves Parallel1 unchanged.
    PCD_config.Woofer.Par1_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel1 definition,woofer
    Select Case PCD_config.Woofer.Par1_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Woofer.Parallel1 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Woofer.Parallel1 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Woofer.Parallel1 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Woofer.Parallel1 = Schematic_config.Parallel_enum.RLC
    End Select

    ' The first of these two reads is overwritten at once and so is discarded. Only the second
    ' line holds the tweeter filter order.
    configuration = CSP_stream.ReadLine()
    configuration = CSP_stream.ReadLine()   'filter configuration
    PCD_config.Tweeter.filter_order = Val(configuration) 'Filter order,tweeter
    ' The same 1-to-5 mapping is used, but it targets the tweeter's high-pass order rather than a
    ' low-pass one.
    Select Case Val(configuration)
      Case 1
        Main.BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = Schematic_config.Filter_enum.None
      Case 2
        Main.BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = Schematic_config.Filter_enum.First_order
      Case 3
        Main.BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = Schematic_config.Filter_enum.Second_order
      Case 4
        Main.BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = Schematic_config.Filter_enum.Third_order
      Case 5
        Main.BCD.Crossover.Schematic.Tweeter.HighPass_Filter_Order = Schematic_config.Filter_enum.Fourth_order
    End Select

    PCD_config.Tweeter.Series_after.series_elements = Val(CSP_stream.ReadLine) 'Series1 definition,tweeter
    Select Case PCD_config.Tweeter.Series_after.series_elements
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.Series_R
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.Parallel_RC
      Case Series_spec.filter_s.Parallel_RL
        Main.BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.Parallel_RL
      Case Series_spec.filter_s.Parallel_RLC
        Main.BCD.Crossover.Schematic.Tweeter.Series1 = Schematic_config.Series_enum.Parallel_RLC
    End Select

    PCD_config.Tweeter.Par1_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel1 definition,tweeter
    Select Case PCD_config.Tweeter.Par1_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Tweeter.Parallel1 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Tweeter.Parallel1 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Tweeter.Parallel1 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Tweeter.Parallel1 = Schematic_config.Parallel_enum.RLC
    End Select
    ' A line between the tweeter and mid1 blocks is consumed and ignored.
    CSP_stream.ReadLine()   'filter configuration

    ' Mid1's low-pass order uses the same mapping as the woofer, including keeping the raw code.
    configuration = CSP_stream.ReadLine()
    PCD_config.Mid1.filter_order = Val(configuration) 'Filter order,mid1
    Select Case Val(configuration)
      Case 1
        Main.BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = Schematic_config.Filter_enum.None
      Case 2
        Main.BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = Schematic_config.Filter_enum.First_order
      Case 3
        Main.BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = Schematic_config.Filter_enum.Second_order
      Case 4
        Main.BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = Schematic_config.Filter_enum.Third_order
      Case 5
        Main.BCD.Crossover.Schematic.Mid1.LowPass_Filter_Order = Schematic_config.Filter_enum.Fourth_order
    End Select
    PCD_config.Mid1.Series_after.series_elements = Val(CSP_stream.ReadLine) 'Series1 definition,mid1 (low-pass)
    Select Case PCD_config.Mid1.Series_after.series_elements
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.Series_R
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.Parallel_RC
      Case Series_spec.filter_s.Parallel_RL
        Main.BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.Parallel_RL
      Case Series_spec.filter_s.Parallel_RLC
        Main.BCD.Crossover.Schematic.Mid1.Series1 = Schematic_config.Series_enum.Parallel_RLC
    End Select
    PCD_config.Mid1.Par1_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel1 definition,mid1 (low-pass)
    Select Case PCD_config.Mid1.Par1_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Mid1.Parallel1 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Mid1.Parallel1 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Mid1.Parallel1 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Mid1.Parallel1 = Schematic_config.Parallel_enum.RLC
    End Select

    ' This code is stored in PCD_config.Mid2, yet it is mid1's high-pass order and is mapped to
    ' Schematic Mid1.HighPass_Filter_Order. Nothing else in PCD_config.Mid2 is set here.
    configuration = CSP_stream.ReadLine()
    PCD_config.Mid2.filter_order = Val(configuration) 'Filter order,mid1 (high-pass)
    Select Case Val(configuration)
      Case 1
        Main.BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = Schematic_config.Filter_enum.None
      Case 2
        Main.BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = Schematic_config.Filter_enum.First_order
      Case 3
        Main.BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = Schematic_config.Filter_enum.Second_order
      Case 4
        Main.BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = Schematic_config.Filter_enum.Third_order
      Case 5
        Main.BCD.Crossover.Schematic.Mid1.HighPass_Filter_Order = Schematic_config.Filter_enum.Fourth_order
    End Select

    ' Two more lines are read into configuration and never used.
    configuration = CSP_stream.ReadLine()
    configuration = CSP_stream.ReadLine()   'filter configuration (mid1)

    ' Ten reserved lines are skipped in total; splitting them across two loops does not change
    ' what is read.
    For i = 1 To 6
      CSP_stream.ReadLine()  'reserved
    Next i
    For i = 1 To 4
      CSP_stream.ReadLine()  'reserved
    Next i

    ' Each driver's P2 group is three lines in L, C, R order, followed by three reserved lines, so
    ' each driver takes six lines here.
    Main.BCD.Crossover.Woofer.P2.L = Val(CSP_stream.ReadLine())  'woofer P2
    Main.BCD.Crossover.Woofer.P2.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Woofer.P2.R = Val(CSP_stream.ReadLine())
    For i = 1 To 3
      CSP_stream.ReadLine()  'reserved
    Next i

    Main.BCD.Crossover.Tweeter.P2.L = Val(CSP_stream.ReadLine())  'tweeter P2
    Main.BCD.Crossover.Tweeter.P2.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Tweeter.P2.R = Val(CSP_stream.ReadLine())
    For i = 1 To 3
      CSP_stream.ReadLine()  'reserved
    Next i

    Main.BCD.Crossover.Mid1.P2.L = Val(CSP_stream.ReadLine())  'mid1 P2
    Main.BCD.Crossover.Mid1.P2.C = Val(CSP_stream.ReadLine())
    Main.BCD.Crossover.Mid1.P2.R = Val(CSP_stream.ReadLine())
    For i = 1 To 3
      CSP_stream.ReadLine()  'reserved
    Next i

    ' Woofer Parallel2 uses the same parallel-code mapping as Parallel1.
    PCD_config.Woofer.Par2_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 2 definition,woofer
    Select Case PCD_config.Woofer.Par2_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Woofer.Parallel2 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Woofer.Parallel2 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Woofer.Parallel2 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Woofer.Parallel2 = Schematic_config.Parallel_enum.RLC
    End Select

    ' Par3 codes are stored only in PCD_config; no schematic field receives them here. The reads
    ' still have to happen, because the tweeter's Par2 code follows immediately.
    PCD_config.Woofer.Par3_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 3 definition,woofer
    PCD_config.Tweeter.Par2_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 2 definition,tweeter
    Select Case PCD_config.Tweeter.Par2_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Tweeter.Parallel2 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Tweeter.Parallel2 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Tweeter.Parallel2 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Tweeter.Parallel2 = Schematic_config.Parallel_enum.RLC
    End Select

    PCD_config.Tweeter.Par3_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 3 definition,tweeter
    ' Mid1 Parallel2 comes after the tweeter's Par3 line, so the three drivers interleave Par2 and
    ' Par3 codes.
    PCD_config.Mid1.Par2_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 2 definition,mid1
    Select Case PCD_config.Mid1.Par2_after.parallel_elements
      Case Parallel_spec.filter_p.None
        Main.BCD.Crossover.Schematic.Mid1.Parallel2 = Schematic_config.Parallel_enum.None
      Case Parallel_spec.filter_p.Resistor
        Main.BCD.Crossover.Schematic.Mid1.Parallel2 = Schematic_config.Parallel_enum.R
      Case Parallel_spec.filter_p.Series_RC
        Main.BCD.Crossover.Schematic.Mid1.Parallel2 = Schematic_config.Parallel_enum.RC
      Case Parallel_spec.filter_p.Series_RLC
        Main.BCD.Crossover.Schematic.Mid1.Parallel2 = Schematic_config.Parallel_enum.RLC
    End Select

    PCD_config.Mid1.Par3_after.parallel_elements = Val(CSP_stream.ReadLine) 'Parallel 3 definition,Mid1

    ' S0 component values for all three drivers, nine lines in all, come before any of the S0
    ' topology codes.
    Main.BCD.Crossover.Woofer.S0.L = Val(CSP_stream.ReadLine)   'Series 0 L,woofer
    Main.BCD.Crossover.Woofer.S0.C = Val(CSP_stream.ReadLine)   'Series 0 C,woofer
    Main.BCD.Crossover.Woofer.S0.R = Val(CSP_stream.ReadLine)   'Series 0 R,woofer

    Main.BCD.Crossover.Tweeter.S0.L = Val(CSP_stream.ReadLine)   'Series 0 L,tweeter
    Main.BCD.Crossover.Tweeter.S0.C = Val(CSP_stream.ReadLine)   'Series 0 C,tweeter
    Main.BCD.Crossover.Tweeter.S0.R = Val(CSP_stream.ReadLine)   'Series 0 R,tweeter

    Main.BCD.Crossover.Mid1.S0.L = Val(CSP_stream.ReadLine)   'Series 0 L,mid1
    Main.BCD.Crossover.Mid1.S0.C = Val(CSP_stream.ReadLine)   'Series 0 C,mid1
    Main.BCD.Crossover.Mid1.S0.R = Val(CSP_stream.ReadLine)   'Series 0 R,mid1

    ' Series0 is given Parallel_enum values, so the series codes are translated onto the parallel
    ' list: None to None, Resistor to R, Series_RC to RC, and Parallel_RC to RLC. Parallel_RL and
    ' Parallel_RLC have no case here and leave Series0 unchanged, even though Series1 accepts
    ' them.
    PCD_config.Woofer.Series_before.series_elements = Val(CSP_stream.ReadLine) 'Series 0,woofer
    Select Case PCD_config.Woofer.Series_before.series_elements   'Filter element list is different from schematic element list
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Woofer.Series0 = Schematic_config.Parallel_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Woofer.Series0 = Schematic_config.Parallel_enum.R
      Case Series_spec.filter_s.Series_RC
        Main.BCD.Crossover.Schematic.Woofer.Series0 = Schematic_config.Parallel_enum.RC
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Woofer.Series0 = Schematic_config.Parallel_enum.RLC
    End Select

    ' The tweeter uses the same series-to-parallel translation as the woofer's Series0.
    PCD_config.Tweeter.Series_before.series_elements = Val(CSP_stream.ReadLine) 'Series 0,tweeter
    Select Case PCD_config.Tweeter.Series_before.series_elements       'Filter element list is different from schematic element list
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Tweeter.Series0 = Schematic_config.Parallel_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Tweeter.Series0 = Schematic_config.Parallel_enum.R
      Case Series_spec.filter_s.Series_RC
        Main.BCD.Crossover.Schematic.Tweeter.Series0 = Schematic_config.Parallel_enum.RC
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Tweeter.Series0 = Schematic_config.Parallel_enum.RLC
    End Select

    ' This is the last line read. The method returns without checking for more text, so anything
    ' after it stays unread in the stream.
    PCD_config.Mid1.Series_before.series_elements = Val(CSP_stream.ReadLine)
    Select Case PCD_config.Mid1.Series_before.series_elements       'Filter element list is different from schematic element list
      Case Series_spec.filter_s.None
        Main.BCD.Crossover.Schematic.Mid1.Series0 = Schematic_config.Parallel_enum.None
      Case Series_spec.filter_s.Resistor
        Main.BCD.Crossover.Schematic.Mid1.Series0 = Schematic_config.Parallel_enum.R
      Case Series_spec.filter_s.Series_RC
        Main.BCD.Crossover.Schematic.Mid1.Series0 = Schematic_config.Parallel_enum.RC
      Case Series_spec.filter_s.Parallel_RC
        Main.BCD.Crossover.Schematic.Mid1.Series0 = Schematic_config.Parallel_enum.RLC
    End Select

  End Sub

End Class
