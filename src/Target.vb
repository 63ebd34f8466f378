''' <summary>
''' Initializes the target and textbook crossover
''' </summary>
Public Class Target

#Region "dimensional declarations"

    'Enumeration of output array of measurement
    Enum Target_enum
        LP = 0
        Mid1_HP = 1
        Mid1_LP = 2
        HP = 3
    End Enum

    'target/textbook initialization

    Dim Target1_groupbox_location As New Point(10, 25)
    ''' <summary>
    ''' Shared slots for the visible pair: the target groupbox goes at (10, 25) and the textbook
    ''' groupbox beside it at x = 260. Group_init moves whichever driver's pair it shows into these
    ''' two positions, so the designer positions of the hidden groupboxes do not matter.
    ''' </summary>
    Dim Textbook_Xover1_location As New Point(260, 25)

    ''' <summary>
    ''' The ZMA checkbox sits at y = 92 for the single-section woofer and tweeter layouts (form
    ''' height 150). It sits at y = 120 for the Mid1 layout (height 180), which holds both an LP and
    ''' an HP row.
    ''' </summary>
    Dim ZMA_checkbox_location1 As New Point(290, 92)
    Dim ZMA_checkbox_location2 As New Point(290, 120)

#End Region

    Private temp As Integer

#Region "Initialization/form loading"
    ''' <summary>
    ''' Loads color and groupboxes
    ''' </summary>
    Private Sub Target_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load_XML runs last because assigning the combobox selections raises the target
        ' SelectedIndexChanged handlers. Those handlers compute target curves using
        ' PCD_form.driver_number, the same value Group_init uses to pick the layout.
        Color_Chooser.Color_set(Me)
        Group_init()
        Load_XML()
    End Sub

    ''' <summary>
    ''' Hides all six groupboxes first, so only the pair for the current driver is visible
    ''' afterwards. A driver_number outside 0 to 2 leaves every pair hidden and leaves the form
    ''' height and driver label unchanged.
    ''' </summary>
    Sub Group_init()
        Woofer_Target_Groupbox.Hide()
        Woofer_Textbook_Xover_Groupbox.Hide()
        Tweeter_Target_groupbox.Hide()
        Tweeter_Textbook_Xover_Groupbox.Hide()
        Mid1_Target_groupbox.Hide()
        Mid1_Textbook_Xover_groupbox.Hide()
        ' 0 shows the woofer LP pair with driver1's name. 1 shows the Mid1 pair (LP and HP rows)
        ' with driver2's name. 2 shows the tweeter HP pair with driver3's name.
        Select Case PCD_form.driver_number
            Case 0
                Woofer_Target_Groupbox.Show()
                Woofer_Target_Groupbox.Location = Target1_groupbox_location
                Woofer_Textbook_Xover_Groupbox.Show()
                Woofer_Textbook_Xover_Groupbox.Location = Textbook_Xover1_location
                Me.Height = 150
                Use_ZMA_CheckBox.Location = ZMA_checkbox_location1
                Driver_label.Text = BCD.Spkr.driver1.driver_name
            Case 2
                Tweeter_Target_groupbox.Show()
                Tweeter_Target_groupbox.Location = Target1_groupbox_location
                Tweeter_Textbook_Xover_Groupbox.Show()
                Tweeter_Textbook_Xover_Groupbox.Location = Textbook_Xover1_location
                Me.Height = 150
                Use_ZMA_CheckBox.Location = ZMA_checkbox_location1
                Driver_label.Text = BCD.Spkr.driver3.driver_name
            Case 1
                Mid1_Target_groupbox.Show()
                Mid1_Target_groupbox.Location = Target1_groupbox_location
                Mid1_Textbook_Xover_groupbox.Show()
                Mid1_Textbook_Xover_groupbox.Location = Textbook_Xover1_location
                Use_ZMA_CheckBox.Location = ZMA_checkbox_location2
                Me.Height = 180
                Driver_label.Text = BCD.Spkr.driver2.driver_name
        End Select
    End Sub

    ''' <summary>
    ''' Copies the stored crossover settings into every control, including those in hidden
    ''' groupboxes. Each frequency box is filled before its target combobox, because setting
    ''' SelectedItem raises the combobox handler, which reads the frequency back from the box with
    ''' Val. The textbook controls are not focused here, so their handlers only mirror values into
    ''' PCD_form and do not invoke Update_Textbook.
    ''' </summary>
    Sub Load_XML()
        Target_Freq_LP_TextBox.Text = Str(BCD.Crossover.Woofer.Init_LP.Target_freq)
        LP_Target_combobox.SelectedItem = BCD.Crossover.Woofer.Init_LP.Target_type
        Textbook_Freq_LP_TextBox.Text = Str(BCD.Crossover.Woofer.Init_LP.Textbook_freq)
        Textbook_LP_Filtertype.SelectedItem = BCD.Crossover.Woofer.Init_LP.Textbook_type
        Target_Freq_HP_TextBox.Text = Str(BCD.Crossover.Tweeter.Init_HP.Target_freq)
        HP_Target_combobox.SelectedItem = BCD.Crossover.Tweeter.Init_HP.Target_type
        Textbook_Freq_HP_TextBox.Text = Str(BCD.Crossover.Tweeter.Init_HP.Textbook_freq)
        Textbook_HP_Filtertype.SelectedItem = BCD.Crossover.Tweeter.Init_HP.Textbook_type
        Target_Freq_BP1_LP_Textbox.Text = Str(BCD.Crossover.Mid1.Init_LP.Target_freq)
        BP1_LP_Target_combobox.SelectedItem = BCD.Crossover.Mid1.Init_LP.Target_type
        Textbook_Freq_BP1_LP_Textbox.Text = Str(BCD.Crossover.Mid1.Init_LP.Textbook_freq)
        Textbook_BP1_LP_Filtertype.SelectedItem = BCD.Crossover.Mid1.Init_LP.Textbook_type
        Target_Freq_BP1_HP_Textbox.Text = Str(BCD.Crossover.Mid1.Init_HP.Target_freq)
        BP1_HP_Target_combobox.SelectedItem = BCD.Crossover.Mid1.Init_HP.Target_type
        Textbook_Freq_BP1_HP_Textbox.Text = Str(BCD.Crossover.Mid1.Init_HP.Textbook_freq)
        Textbook_BP1_HP_Filtertype.SelectedItem = BCD.Crossover.Mid1.Init_HP.Textbook_type

    End Sub

#End Region
#Region "LP Target initialization"
    ''' <summary>
    ''' Has no focus check, so it runs both for user selections and for the assignment in Load_XML.
    ''' It writes the shared PCD_form fields that al and the SPL update read: the type, the LP/HP
    ''' side, the row Target_ID in Target_magnitude, and FC.
    ''' </summary>
    Private Sub LP_Target_combobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LP_Target_combobox.SelectedIndexChanged
        PCD_form.Target_type = LP_Target_combobox.SelectedItem
        BCD.Crossover.Woofer.Init_LP.Target_type = PCD_form.Target_type
        ' Selecting "None" only clears the enable flag and refreshes. al is not called, so the
        ' previously computed row in Target_magnitude is left as it was.
        If PCD_form.Target_type = "None" Then
            PCD_form.Target_LP_enabled = False
            Update_Target_SPL.Invoke()
        Else
            PCD_form.Target_LP_enabled = True
            PCD_form.HP_LP_sel = "LP"
            PCD_form.Target_ID = PCD_form.Target_enum.LP
            ' Val reads the leading number of the box text, so " 2500" gives 2500. On this path
            ' the value is not passed through Validate_FC, unlike the TextChanged path.
            PCD_form.Target_FC = Val(Target_Freq_LP_TextBox.Text)
            ' The offset must be set before al runs, because al adds PCD_form.Target_offset to
            ' every point. It is taken from the current driver's Crossover_magnitude row, not from
            ' the target's own row.
            calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
            ' Refills row Target_ID of Target_magnitude with 500 points of the chosen response at
            ' FC, shifted by the offset.
            al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)

            Update_Target_SPL.Invoke()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the target on each keystroke, but only while the box has focus, so text set by
    ''' Load_XML does not reach this path.
    ''' </summary>
    Private Sub Target_Freq_LP_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_Freq_LP_TextBox.TextChanged
        If Target_Freq_LP_TextBox.Focused Then
            ' Out-of-range or non-numeric text gives 0 from Validate_FC. That 0 is stored in
            ' Init_LP.Target_freq before the exit, and no target is recomputed until the text
            ' falls in range again.
            PCD_form.Target_FC = Validate_FC(Target_Freq_LP_TextBox.Text)
            BCD.Crossover.Woofer.Init_LP.Target_freq = PCD_form.Target_FC
            If PCD_form.Target_FC = 0 Then Exit Sub
            PCD_form.Target_type = LP_Target_combobox.SelectedItem
            If PCD_form.Target_type = "None" Then
                PCD_form.Target_LP_enabled = False
                Update_Target_SPL.Invoke()
            Else
                PCD_form.Target_LP_enabled = True
                PCD_form.HP_LP_sel = "LP"
                PCD_form.Target_ID = PCD_form.Target_enum.LP
                calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
                al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
                Update_Target_SPL.Invoke()
            End If
            ' The frequency is written again after the recompute, here always the validated value
            ' between 1 and 20000.
            BCD.Crossover.Woofer.Init_LP.Target_freq = PCD_form.Target_FC
            ' Keeps focus in the box so that later keystrokes keep passing the Focused check
            ' above.
            Target_Freq_LP_TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Steps the stored woofer LP target frequency by the wheel delta through Get_next_value, saves
    ''' it, then writes it to the box. When the box has focus, that Text assignment raises
    ''' TextChanged, which validates and recomputes the target.
    ''' </summary>
    Private Sub Target_Freq_LP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Target_Freq_LP_TextBox.MouseWheel
        PCD_form.Target_LP_Freq = PCD_form.Get_next_value(e.Delta, "F", BCD.Crossover.Woofer.Init_LP.Target_freq)
        BCD.Crossover.Woofer.Init_LP.Target_freq = PCD_form.Target_LP_Freq
        Target_Freq_LP_TextBox.Text = Str(PCD_form.Target_LP_Freq)
    End Sub
#End Region

#Region "LP Textbook Xover"
    ''' <summary>
    ''' The chosen type is always mirrored into PCD_form and the stored crossover. Update_Textbook
    ''' runs only for a choice made in the focused combobox, so filling the selection in Load_XML
    ''' causes no update.
    ''' </summary>
    Private Sub Textbook_LP_Filtertype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_LP_Filtertype.SelectedIndexChanged
        PCD_form.Textbook_LP_type = Textbook_LP_Filtertype.SelectedItem
        BCD.Crossover.Woofer.Init_LP.Textbook_type = PCD_form.Textbook_LP_type
        If Textbook_LP_Filtertype.Focused = True Then
            BCD.Crossover.Woofer.Init_LP.Textbook_type = PCD_form.Textbook_LP_type
            Update_Textbook.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' PCD_form.Textbook_LP_Freq follows the box text on every change. The stored value and the
    ''' update follow only while the user edits the focused box.
    ''' </summary>
    Private Sub Textbook_Freq_LP_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_Freq_LP_TextBox.TextChanged
        PCD_form.Textbook_LP_Freq = Val(Textbook_Freq_LP_TextBox.Text)
        If Textbook_Freq_LP_TextBox.Focused Then
            BCD.Crossover.Woofer.Init_LP.Textbook_freq = PCD_form.Textbook_LP_Freq
            Update_Textbook.Invoke()
            Textbook_Freq_LP_TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts from the stored Init_LP.Textbook_freq and writes the stepped value to PCD_form, then
    ''' the stored crossover, then the box.
    ''' </summary>
    Private Sub Textbook_Freq_LP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Textbook_Freq_LP_TextBox.MouseWheel
        PCD_form.Textbook_LP_Freq = PCD_form.Get_next_value(e.Delta, "F", BCD.Crossover.Woofer.Init_LP.Textbook_freq)
        BCD.Crossover.Woofer.Init_LP.Textbook_freq = PCD_form.Textbook_LP_Freq
        Textbook_Freq_LP_TextBox.Text = Str(PCD_form.Textbook_LP_Freq)
    End Sub

    ''' <summary>
    ''' Runs when Use_ZMA_CheckBox changes. The flag is written first, then the current driver's
    ''' textbook sections are reloaded from the stored frequencies and types; Mid1 reloads both its
    ''' LP and HP sides. Update_Textbook then runs once for any driver number.
    ''' </summary>
    Private Sub Measured_Freq_LP_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Use_ZMA_CheckBox.CheckedChanged
        If Use_ZMA_CheckBox.Checked = True Then
            PCD_form.Driver_impedance_useZMA_flag = True
        Else
            PCD_form.Driver_impedance_useZMA_flag = False
        End If
        Select Case PCD_form.driver_number
            Case 0
                PCD_form.Load_LP_Textbook(Main.driver_enum.Driver1, BCD.Crossover.Woofer.Init_LP.Textbook_freq, BCD.Crossover.Woofer.Init_LP.Textbook_type)
            Case 1
                PCD_form.Load_BP1_LP_Textbook(Main.driver_enum.Driver2, BCD.Crossover.Mid1.Init_LP.Textbook_freq, BCD.Crossover.Mid1.Init_LP.Textbook_type)
                PCD_form.Load_BP1_HP_Textbook(Main.driver_enum.Driver2, BCD.Crossover.Mid1.Init_HP.Textbook_freq, BCD.Crossover.Mid1.Init_HP.Textbook_type)
            Case 2
                PCD_form.Load_HP_Textbook(Main.driver_enum.Driver3, BCD.Crossover.Tweeter.Init_HP.Textbook_freq, BCD.Crossover.Tweeter.Init_HP.Textbook_type)
        End Select
        Update_Textbook.Invoke()
    End Sub

#End Region

#Region "HP Target initialization"
    ''' <summary>
    ''' Tweeter counterpart of the woofer LP handler, with the same steps. It uses HP_LP_sel "HP",
    ''' row Target_enum.HP and the HP box frequency, and "HP" makes al use p = n1 / w.
    ''' </summary>
    Private Sub HP_Target_combobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HP_Target_combobox.SelectedIndexChanged
        PCD_form.Target_type = HP_Target_combobox.SelectedItem
        BCD.Crossover.Tweeter.Init_HP.Target_type = PCD_form.Target_type
        If PCD_form.Target_type = "None" Then
            PCD_form.Target_HP_enabled = False
            Update_Target_SPL.Invoke()
        Else
            PCD_form.Target_HP_enabled = True

            PCD_form.HP_LP_sel = "HP"
            PCD_form.Target_ID = PCD_form.Target_enum.HP
            PCD_form.Target_FC = Val(Target_Freq_HP_TextBox.Text)
            calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
            al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)

            Update_Target_SPL.Invoke()

        End If
    End Sub
    ''' <summary>
    ''' Follows the same flow as the LP box: a value outside 1 to 20000 stores 0 in
    ''' Init_HP.Target_freq and exits before any recompute.
    ''' </summary>
    Private Sub Target_Freq_HP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_Freq_HP_TextBox.TextChanged
        If Target_Freq_HP_TextBox.Focused Then
            PCD_form.Target_FC = Validate_FC(Target_Freq_HP_TextBox.Text)
            BCD.Crossover.Tweeter.Init_HP.Target_freq = PCD_form.Target_FC
            If PCD_form.Target_FC = 0 Then Exit Sub
            PCD_form.Target_type = HP_Target_combobox.SelectedItem
            If PCD_form.Target_type = "None" Then
                PCD_form.Target_HP_enabled = False
                Update_Target_SPL.Invoke()
            Else
                PCD_form.Target_HP_enabled = True
                PCD_form.HP_LP_sel = "HP"
                PCD_form.Target_ID = PCD_form.Target_enum.HP
                calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
                al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
                Update_Target_SPL.Invoke()
            End If
            BCD.Crossover.Tweeter.Init_HP.Target_freq = PCD_form.Target_FC
            Target_Freq_HP_TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Steps from the stored tweeter target frequency. With focus, the Text assignment triggers the
    ''' TextChanged recompute.
    ''' </summary>
    Private Sub Target_Freq_HP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Target_Freq_HP_TextBox.MouseWheel
        PCD_form.Target_HP_Freq = PCD_form.Get_next_value(e.Delta, "F", BCD.Crossover.Tweeter.Init_HP.Target_freq)
        BCD.Crossover.Tweeter.Init_HP.Target_freq = PCD_form.Target_HP_Freq
        Target_Freq_HP_TextBox.Text = Str(PCD_form.Target_HP_Freq)
    End Sub

#End Region

#Region "HP Textbook Xover"

    ''' <summary>
    ''' Stores the tweeter textbook type on every change and updates only for a focused user choice,
    ''' as on the LP side.
    ''' </summary>
    Private Sub Textbook_HP_Filtertype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_HP_Filtertype.SelectedIndexChanged
        PCD_form.Textbook_HP_type = Textbook_HP_Filtertype.SelectedItem
        BCD.Crossover.Tweeter.Init_HP.Textbook_type = PCD_form.Textbook_HP_type
        If Textbook_HP_Filtertype.Focused = True Then
            BCD.Crossover.Tweeter.Init_HP.Textbook_type = PCD_form.Textbook_HP_type
            Update_Textbook.Invoke()
        End If

    End Sub

    ''' <summary>
    ''' The PCD_form copy follows every text change. The stored crossover value and Update_Textbook
    ''' follow only while the box is being edited.
    ''' </summary>
    Private Sub Textbook_Freq_HP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_Freq_HP_TextBox.TextChanged
        PCD_form.Textbook_HP_Freq = Val(Textbook_Freq_HP_TextBox.Text)

        If Textbook_Freq_HP_TextBox.Focused = True Then
            BCD.Crossover.Tweeter.Init_HP.Textbook_freq = PCD_form.Textbook_HP_Freq
            Update_Textbook.Invoke()
            Textbook_Freq_HP_TextBox.Focus()
        End If
    End Sub

    Private Sub Textbook_Freq_HP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Textbook_Freq_HP_TextBox.MouseWheel

        ' Steps from PCD_form.Textbook_HP_Freq, which the TextChanged handler copies from the box
        ' on every change, rather than from the stored crossover value.
        PCD_form.Textbook_HP_Freq = PCD_form.Get_next_value(e.Delta, "F", PCD_form.Textbook_HP_Freq)
        BCD.Crossover.Tweeter.Init_HP.Textbook_freq = PCD_form.Textbook_HP_Freq
        Textbook_Freq_HP_TextBox.Text = Str(PCD_form.Textbook_HP_Freq)


    End Sub

#End Region

#Region "Mid1 HP Target initialization"
    ''' <summary>
    ''' Mid1 HP target, with the same steps as the tweeter handler. It uses the
    ''' Target_BP1_HP_enabled flag and row Target_enum.Mid1_HP, so the Mid1 HP and Mid1 LP curves
    ''' occupy separate rows of Target_magnitude.
    ''' </summary>
    Private Sub BP1_HP_Target_combobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP1_HP_Target_combobox.SelectedIndexChanged
        PCD_form.Target_type = BP1_HP_Target_combobox.SelectedItem
        BCD.Crossover.Mid1.Init_HP.Target_type = PCD_form.Target_type
        If PCD_form.Target_type = "None" Then
            PCD_form.Target_BP1_HP_enabled = False
            Update_Target_SPL.Invoke()
        Else
            PCD_form.Target_BP1_HP_enabled = True
            PCD_form.HP_LP_sel = "HP"
            PCD_form.Target_ID = PCD_form.Target_enum.Mid1_HP
            PCD_form.Target_FC = Val(Target_Freq_BP1_HP_Textbox.Text)
            calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
            al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
            Update_Target_SPL.Invoke()
        End If
    End Sub
    Private Sub Target_Freq_BP1_HP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_Freq_BP1_HP_Textbox.TextChanged
        If Target_Freq_BP1_HP_Textbox.Focused Then
            PCD_form.Target_FC = Validate_FC(Target_Freq_BP1_HP_Textbox.Text)
            ' An invalid value exits here before anything is stored, so Init_HP.Target_freq keeps
            ' its last valid value. A valid value is stored only after the recompute.
            If PCD_form.Target_FC = 0 Then Exit Sub
            PCD_form.Target_type = BP1_HP_Target_combobox.SelectedItem
            If PCD_form.Target_type = "None" Then
                PCD_form.Target_BP1_HP_enabled = False
                Update_Target_SPL.Invoke()
            Else
                PCD_form.Target_BP1_HP_enabled = True
                PCD_form.HP_LP_sel = "HP"
                PCD_form.Target_ID = PCD_form.Target_enum.Mid1_HP
                calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
                al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
                Update_Target_SPL.Invoke()
            End If
            BCD.Crossover.Mid1.Init_HP.Target_freq = PCD_form.Target_FC
            Target_Freq_BP1_HP_Textbox.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Steps from the stored Mid1 HP target frequency and saves the result before changing the box
    ''' text.
    ''' </summary>
    Private Sub Target_Freq_BP1_HP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Target_Freq_BP1_HP_Textbox.MouseWheel
        PCD_form.Target_BP1_HP_Freq = PCD_form.Get_next_value(e.Delta, "F", BCD.Crossover.Mid1.Init_HP.Target_freq)
        BCD.Crossover.Mid1.Init_HP.Target_freq = PCD_form.Target_BP1_HP_Freq 'Update the schematic
        Target_Freq_BP1_HP_Textbox.Text = Str(PCD_form.Target_BP1_HP_Freq)
    End Sub

#End Region

#Region "Mid1 LP Target initialization"
    ''' <summary>
    ''' Mid1 LP target: it uses the "LP" side with row Target_enum.Mid1_LP and reads FC from the
    ''' Mid1 LP box.
    ''' </summary>
    Private Sub BP1_LP_Target_combobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP1_LP_Target_combobox.SelectedIndexChanged
        PCD_form.Target_type = BP1_LP_Target_combobox.SelectedItem
        BCD.Crossover.Mid1.Init_LP.Target_type = PCD_form.Target_type
        If PCD_form.Target_type = "None" Then
            PCD_form.Target_BP1_LP_enabled = False
            Update_Target_SPL.Invoke()
        Else
            PCD_form.Target_BP1_LP_enabled = True
            PCD_form.HP_LP_sel = "LP"
            PCD_form.Target_ID = PCD_form.Target_enum.Mid1_LP
            PCD_form.Target_FC = Val(Target_Freq_BP1_LP_Textbox.Text)
            calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
            al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
            Update_Target_SPL.Invoke()
        End If
    End Sub

    Private Sub Target_Freq_BP1_LP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_Freq_BP1_LP_Textbox.TextChanged
        If Target_Freq_BP1_LP_Textbox.Focused Then
            PCD_form.Target_FC = Validate_FC(Target_Freq_BP1_LP_Textbox.Text)
            ' As with Mid1 HP, a 0 from Validate_FC leaves the stored Init_LP.Target_freq
            ' untouched.
            If PCD_form.Target_FC = 0 Then Exit Sub
            PCD_form.Target_type = BP1_LP_Target_combobox.SelectedItem
            If PCD_form.Target_type = "None" Then
                PCD_form.Target_BP1_LP_enabled = False
                Update_Target_SPL.Invoke()
            Else
                PCD_form.Target_BP1_LP_enabled = True
                PCD_form.HP_LP_sel = "LP"
                PCD_form.Target_ID = PCD_form.Target_enum.Mid1_LP
                calc_target_offset(PCD_form.Crossover_magnitude, PCD_form.driver_number)
                al(PCD_form.Target_type, PCD_form.Target_FC, PCD_form.HP_LP_sel, PCD_form.Target_ID, PCD_form.Target_offset)
                Update_Target_SPL.Invoke()
            End If
            BCD.Crossover.Mid1.Init_LP.Target_freq = PCD_form.Target_FC
            Target_Freq_BP1_LP_Textbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Steps from the stored Mid1 LP target frequency. With focus, the Text assignment raises
    ''' TextChanged and the recompute above.
    ''' </summary>
    Private Sub Target_Freq_BP1_LP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Target_Freq_BP1_LP_Textbox.MouseWheel
        PCD_form.Target_BP1_LP_Freq = PCD_form.Get_next_value(e.Delta, "F", BCD.Crossover.Mid1.Init_LP.Target_freq)
        BCD.Crossover.Mid1.Init_LP.Target_freq = PCD_form.Target_BP1_LP_Freq 'Update the schematic
        Target_Freq_BP1_LP_Textbox.Text = Str(PCD_form.Target_BP1_LP_Freq)
    End Sub

#End Region
#Region "Mid1 HP Textbook Xover"

    ''' <summary>
    ''' The Mid1 HP textbook type is saved on every change. Only a choice made in the focused
    ''' combobox triggers Update_Textbook.
    ''' </summary>
    Private Sub Textbook_BP1_HP_Filtertype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_BP1_HP_Filtertype.SelectedIndexChanged
        PCD_form.Textbook_BP1_HP_type = Textbook_BP1_HP_Filtertype.SelectedItem
        BCD.Crossover.Mid1.Init_HP.Textbook_type = PCD_form.Textbook_BP1_HP_type

        If Textbook_BP1_HP_Filtertype.Focused = True Then
            Update_Textbook.Invoke()
        End If

    End Sub

    ''' <summary>
    ''' Copies the text into PCD_form on every change. It saves the value and updates only while the
    ''' box is being edited, then keeps focus in the box.
    ''' </summary>
    Private Sub Textbook_Freq_BP1_HP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_Freq_BP1_HP_Textbox.TextChanged
        PCD_form.Textbook_BP1_HP_Freq = Val(Textbook_Freq_BP1_HP_Textbox.Text)

        If Textbook_Freq_BP1_HP_Textbox.Focused Then
            BCD.Crossover.Mid1.Init_HP.Textbook_freq = PCD_form.Textbook_BP1_HP_Freq
            Update_Textbook.Invoke()
            Textbook_Freq_BP1_HP_Textbox.Focus()
        End If
    End Sub

    Private Sub Textbook_Freq_BP1_HP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Textbook_Freq_BP1_HP_Textbox.MouseWheel

        ' Like the tweeter textbook wheel handler, steps from the PCD_form copy of the frequency
        ' rather than the stored one.
        PCD_form.Textbook_BP1_HP_Freq = PCD_form.Get_next_value(e.Delta, "F", PCD_form.Textbook_BP1_HP_Freq)
        BCD.Crossover.Mid1.Init_HP.Textbook_freq = PCD_form.Textbook_BP1_HP_Freq
        Textbook_Freq_BP1_HP_Textbox.Text = Str(PCD_form.Textbook_BP1_HP_Freq)
    End Sub
#End Region

#Region "Mid1 LP Textbook Xover"

    ''' <summary>
    ''' The Mid1 LP textbook type is always saved. Update_Textbook runs only for a focused user
    ''' choice.
    ''' </summary>
    Private Sub Textbook_BP1_LP_Filtertype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_BP1_LP_Filtertype.SelectedIndexChanged
        PCD_form.Textbook_BP1_LP_type = Textbook_BP1_LP_Filtertype.SelectedItem
        BCD.Crossover.Mid1.Init_LP.Textbook_type = PCD_form.Textbook_BP1_LP_type
        If Textbook_BP1_LP_Filtertype.Focused Then
            Update_Textbook.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' The PCD_form copy follows every change. The stored value and the update follow only while
    ''' the box is focused.
    ''' </summary>
    Private Sub Textbook_Freq_BP1_LP_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textbook_Freq_BP1_LP_Textbox.TextChanged
        PCD_form.Textbook_BP1_LP_Freq = Val(Textbook_Freq_BP1_LP_Textbox.Text)
        If Textbook_Freq_BP1_LP_Textbox.Focused Then
            BCD.Crossover.Mid1.Init_LP.Textbook_freq = PCD_form.Textbook_BP1_LP_Freq
            Update_Textbook.Invoke()
            Textbook_Freq_BP1_LP_Textbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Steps from PCD_form.Textbook_BP1_LP_Freq, then updates the stored crossover and the box text
    ''' in that order.
    ''' </summary>
    Private Sub Textbook_Freq_BP1_LP_TextBox_Mousewheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Textbook_Freq_BP1_LP_Textbox.MouseWheel

        PCD_form.Textbook_BP1_LP_Freq = PCD_form.Get_next_value(e.Delta, "F", PCD_form.Textbook_BP1_LP_Freq)
        BCD.Crossover.Mid1.Init_LP.Textbook_freq = PCD_form.Textbook_BP1_LP_Freq
        Textbook_Freq_BP1_LP_Textbox.Text = Str(PCD_form.Textbook_BP1_LP_Freq)
    End Sub
#End Region
    ''' <summary>
    ''' Returns Val of the text when it lies in 1 to 20000 inclusive, otherwise 0, which the callers
    ''' treat as invalid. For example, "2500Hz" gives 2500 because Val stops at the first
    ''' non-numeric character, while "25000", "0.5" and "abc" all give 0.
    ''' </summary>
    Public Function Validate_FC(ByVal textbox_data) As Object
        If Val(textbox_data) >= 1 And Val(textbox_data) <= 20000 Then
            Return Val(textbox_data)
        Else
            Return 0

        End If
    End Function
    Private Sub Measured_Freq_HP_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Use_ZMA_CheckBox.Checked = True Then
            PCD_form.Driver_impedance_useZMA_flag = True
        Else
            PCD_form.Driver_impedance_useZMA_flag = False
        End If
        temp = PCD_form.driver_number 'preserve the driver number
        For PCD_form.driver_number = 0 To 2
            Update_Textbook.Invoke()
        Next
        temp = PCD_form.driver_number
    End Sub
#Region "Target array initializers"
#Region "Array initializer"
    ''' <summary>
    ''' Computes a target curve into row target_ID of PCD_form.Target_magnitude. The denominator is
    ''' 1 + a(0)p + a(1)p^2 + ... + a(m-1)p^m, with m and a() picked by target_type and p the
    ''' frequency normalised to FC. Each of the 500 points is -20*log10 of Mag(den) plus offset, so
    ''' where p tends to 0 the curve approaches the offset.
    ''' </summary>
    Sub al(ByVal target_type, ByVal FC, ByVal HP_LP_sel, ByVal target_ID, ByVal offset)
        Dim N, m, n0 As Integer, a(7) As Double, n1, wc, wt, w, den, jw, p As Complex
#Region "Select Target Type"
        ' m is the order, and a(k) multiplies p^(k+1). Entries beyond m-1 are zeroed and are also
        ' outside the range of the denominator loop.
        Select Case target_type
            Case "First Order Butterworth"
                m = 1
                a(0) = 1.0
                a(1) = 0
                a(2) = 0
                a(3) = 0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Second Order Butterworth"
                m = 2
                a(0) = 1.4142
                a(1) = 1.0
                a(2) = 0
                a(3) = 0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "2nd Order Linkwitz-Riley"
                m = 2
                a(0) = 2.0
                a(1) = 1.0
                a(2) = 0
                a(3) = 0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0


            Case "Second Order Bessel"
                m = 2
                a(0) = 1.7321
                a(1) = 1.0
                a(2) = 0
                a(3) = 0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Third Order Butterworth"
                m = 3
                a(0) = 2.0
                a(1) = 2
                a(2) = 1
                a(3) = 0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0


            Case "Fourth Order Butterworth"
                m = 4
                a(0) = 2.6132
                a(1) = 3.4142
                a(2) = 2.6132
                a(3) = 1.0
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Fourth Order Linkwitz-Riley"
                m = 4
                a(0) = 2.82843
                a(1) = 4
                a(2) = 2.82843
                a(3) = 1
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Fourth Order Bessel"
                m = 4
                a(0) = 3.24
                a(1) = 4.5
                a(2) = 3.24
                a(3) = 1.05
                a(4) = 0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Fifth Order Butterworth"
                m = 5
                a(0) = 3.2361
                a(1) = 5.236
                a(2) = 5.236
                a(3) = 3.2361
                a(4) = 1.0
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Fifth Order Bessel"
                m = 5
                a(0) = 3.9363
                a(1) = 6.8864
                a(2) = 6.7767
                a(3) = 3.8107
                a(4) = 1
                a(5) = 0
                a(6) = 0
                a(7) = 0

            Case "Sixth Order Butterworth"
                m = 6
                a(0) = 3.8637
                a(1) = 7.4641
                a(2) = 9.1416
                a(3) = 7.4641
                a(4) = 3.8637
                a(5) = 1.0
                a(6) = 0
                a(7) = 0

            Case "Sixth Order Bessel"
                m = 6
                a(0) = 4.6717
                a(1) = 9.9202
                a(2) = 12.3583
                a(3) = 9.6223
                a(4) = 4.4952
                a(5) = 1.0
                a(6) = 0
                a(7) = 0

            Case "Sixth Order Linkwitz-Riley"
                m = 6
                a(0) = 4
                a(1) = 8
                a(2) = 10
                a(3) = 8
                a(4) = 4
                a(5) = 1
                a(6) = 0
                a(7) = 0

            Case "Eighth Order Linkwitz-Riley"
                m = 8
                a(0) = 5.2263
                a(1) = 13.6569
                a(2) = 23.0698
                a(3) = 27.3137
                a(4) = 23.0698
                a(5) = 13.6569
                a(6) = 5.2263
                a(7) = 1

            ' An unrecognised name gives m = 1 and a(0) = 0, so den = 1 at every point and the
            ' curve is a flat line at the offset.
            Case Else
                m = 1
                a(0) = 0
                a(1) = 1
        End Select
#End Region
        ' wc = 2*pi combined with jw gives w = j*2*pi*Frequency(N) in the loop below.
        wc = toComplex(2 * Math.PI, 0)
        jw = toComplex(0, 1)
        wt = toComplex(2 * Math.PI, 0)
        jw = toComplex(0, 1)

        ' n1 = 2*pi*FC, so p depends only on the ratio of each frequency to FC.
        n1 = toComplex(FC * 2 * Math.PI, 0)
        'goes through all of the frequencies to get the next transfer functions

        For N = 0 To 499
            w = jw * wc * toComplex(Frequency(N), 0)

            ' For LP, p = j*f/FC; for HP, p = FC/(j*f) = -j*FC/f. Using the same polynomial in
            ' either p makes the HP curve the LP curve mirrored about FC on a log-frequency axis.
            If HP_LP_sel = "LP" Then '(since n1/w gets inverted with the LP, invert it here to make both expression the same form)
                p = w / n1
            Else
                p = n1 / w
            End If

            ' Worked case, Second Order Butterworth LP at f = FC: p = j, so den = 1 + 1.4142j - 1
            ' = 1.4142j, about -3.01 dB plus offset if Mag gives its modulus. At f = 10*FC, p =
            ' 10j and den = -99 + 14.142j, modulus about 100, giving about -40 dB plus offset.
            den = toComplex(1.0, 0) + toComplex(a(0), 0) * p
            'Denominator
            For n0 = 1 To m - 1
                ' Terms from a(1)*p^2 upward are added here. For m = 1 the loop does not run and
                ' den stays 1 + a(0)p.
                den = den + toComplex(a(n0), 0) * p ^ (n0 + 1)
            Next n0

            ' Every point of the row is overwritten, so a previous target stored in the same row
            ' is fully replaced.
            PCD_form.Target_magnitude(target_ID, N) = (-20 * Math.Log10(Mag(den))) + offset

        Next N
    End Sub
#End Region
    'Calculates the maxumum of the combined target
    'Sub offset is the amount that the target needs to be moved up or down
    Sub calc_target_offset(ByVal magnitude, ByVal driver)
        ' Finds the maximum of magnitude(driver, N) over the 500 points, starting from 0, so the
        ' result is never negative. Peaks of 87.3 give 87.3, but a row lying entirely below 0
        ' gives 0. Since al adds this value, the target's passband level equals that highest
        ' point.
        PCD_form.Target_offset = 0
        For N_data As Integer = 0 To 499
            If magnitude(driver, N_data) > PCD_form.Target_offset Then PCD_form.Target_offset = magnitude(driver, N_data)
        Next
    End Sub
#End Region
End Class
