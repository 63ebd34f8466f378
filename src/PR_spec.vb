''' <summary>
''' Lets the user view and edit the passive radiator parameters for the currently selected driver.
''' Form_init fills each box from Derived.enclosure.PR, showing Vas and Sd in the units chosen by
''' Box_model's shared flags. Each TextChanged handler parses its box and stores the value only
''' while the user has focus there. The value goes into driver1, driver2 or the what-if cabinet,
''' according to Box_model.Selected_Driver, and then Derived.Calc_derived runs. The unit buttons
''' advance the shared flags and redisplay the stored value, so the model keeps Vas in liters and Sd
''' in cm2 and only the display changes.
''' </summary>
Public Class PR_spec

    Private Sub PR_spec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form_init()

    End Sub

    ''' <summary>
    ''' Browses the PR database in a modal PR_dataview. A form shown with ShowDialog is hidden
    ''' rather than disposed when it closes, so it is disposed here once the dialog returns.
    ''' </summary>
    Private Sub PR_database_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Database_Browse_Button.Click
        Dim dview As PR_dataview = New PR_dataview
        dview.ShowDialog()
        dview.Dispose()

    End Sub

    Private Sub PR_close_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_close_button.Click
        Close_me()
    End Sub
    Public Sub Close_me()
        ' Called while PR_dataview's dialog still runs: ending this dialog through its result leaves
        ' the windows under it enabled under Mono, where hiding it doesn't
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Load fires only once per instance, and Done only ends its dialog. Showing it again keeps old
    ''' values unless this is called.
    ''' </summary>
    Public Sub Form_init()
        ' Str puts a leading space before non-negative numbers and always uses a period as decimal
        ' point, and Val reads both back, so text set here parses correctly later. Setting Text
        ' raises the TextChanged handlers, but they only write to the model from a focused box.
        PR_Vas_units_Button.Text = Units.Liters_conv_text(Box_model.PR_vol_Units_Flag)
        PR_Sd_units_Button.Text = Units.SD_conv_text(Box_model.PR_SD_Units_Flag)
        Name_TextBox.Text = Derived.enclosure.PR.Name
        Fs_TextBox.Text = Str(Derived.enclosure.PR.Fs)
        PR_Vas_TextBox.Text = Units.Liters_to_units(Derived.enclosure.PR.Vas, Box_model.PR_vol_Units_Flag)
        Rms_TextBox.Text = Str(Derived.enclosure.PR.Rms)
        PR_Sd_TextBox.Text = Units.SD_to_units(Derived.enclosure.PR.Sd, Box_model.PR_SD_Units_Flag)
        Mms_TextBox.Text = Str(Derived.enclosure.PR.Mms)
        Cms_TextBox.Text = Str(Derived.enclosure.PR.Cms)
        Qms_TextBox.Text = Str(Derived.enclosure.PR.Qms)
        Mms_TextBox.Text = Str(Derived.enclosure.PR.Mms)
        Xmax_TextBox.Text = Str(Derived.enclosure.PR.Xmax)
    End Sub

    Private Sub Vas_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Vas_TextBox.TextChanged
        ' Val reads only the leading number, so "40 L" gives 40, and empty or non-numeric text
        ' gives 0. That 0 is then stored like any typed value.
        Dim vas As Double = Val(PR_Vas_TextBox.Text)
        ' The Focused test tells typing apart from code. Form_init and the unit buttons also set
        ' Text, and without this test their converted, rounded display would be written back into
        ' the model.
        If (PR_Vas_TextBox.Focused) Then
            ' The box shows Vas in the unit picked by PR_vol_Units_Flag while the model holds
            ' liters, so the typed figure is converted before it is stored.
            vas = Units.Convert_to_Liters(vas, Box_model.PR_vol_Units_Flag)
            ' Only the record for the selected driver changes. For a Selected_Driver outside these
            ' three cases nothing is stored, yet Calc_derived still runs.
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Vas = vas
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Vas = vas
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Vas = vas
            End Select
            ' Runs on every keystroke, so partial input is computed too: typing "12" first stores
            ' and computes with 1.
            Derived.Calc_derived()
        End If
    End Sub

    Private Sub Name_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Name_TextBox.TextChanged
        ' Same focus rule as the other handlers. The name is stored exactly as typed, and no
        ' recalculation follows.
        If (Name_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Name = Name_TextBox.Text
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Name = Name_TextBox.Text
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Name = Name_TextBox.Text
            End Select
        End If

    End Sub

    Private Sub Fs_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fs_TextBox.TextChanged

        ' Fs is stored as typed, with no unit conversion, unlike Vas and Sd.
        Dim Fs As Double = Val(Fs_TextBox.Text)
        If (Fs_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Fs = Fs
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Fs = Fs
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Fs = Fs
            End Select
            Derived.Calc_derived()
        End If
    End Sub

    Private Sub Sd_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Sd_TextBox.TextChanged
        Dim sd As Double = Val(PR_Sd_TextBox.Text)
        If (PR_Sd_TextBox.Focused) Then
            ' Sd is shown in the unit of PR_SD_Units_Flag but stored in cm2, so the typed figure
            ' is converted first.
            sd = Units.Convert_to_cm2(sd, Box_model.PR_SD_Units_Flag)
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Sd = sd
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Sd = sd
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Sd = sd
            End Select
            Derived.Calc_derived()
        End If
    End Sub

    ''' <summary>
    ''' Rms, Cms, Qms, Mms and Xmax follow the same pattern as Fs: parse with Val, store only when
    ''' focused, write into the selected record, then recalculate.
    ''' </summary>
    Private Sub Rms_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rms_TextBox.TextChanged
        Dim Rms As Double = Val(Rms_TextBox.Text)
        If (Rms_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Rms = Rms
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Rms = Rms
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Rms = Rms
            End Select
            Derived.Calc_derived()
        End If
    End Sub

    Private Sub Cms_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cms_TextBox.TextChanged

        Dim cms As Double = Val(Cms_TextBox.Text)
        If (Cms_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Cms = cms
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Cms = cms
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Cms = cms
            End Select

            Derived.Calc_derived()
        End If
    End Sub

    Private Sub Qms_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qms_TextBox.TextChanged

        Dim qms As Double = Val(Qms_TextBox.Text)
        If (Qms_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Qms = qms
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Qms = qms
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Qms = qms
            End Select
            Derived.Calc_derived()
        End If
    End Sub


    Private Sub Mms_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mms_TextBox.TextChanged

        Dim Mms As Double = Val(Mms_TextBox.Text)
        If (Mms_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Mms = Mms
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Mms = Mms
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Mms = Mms
            End Select
            Derived.Calc_derived()
        End If
    End Sub

    Private Sub Xmax_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xmax_TextBox.TextChanged
        Dim xmax As Double = Val(Xmax_TextBox.Text)
        If (Xmax_TextBox.Focused) Then
            Select Case Box_model.Selected_Driver
                Case Box_model.Selected_Woofer_box.woofer
                    BCD.Spkr.driver1.Enclosure.PR.Xmax = xmax
                Case Box_model.Selected_Woofer_box.mid1
                    BCD.Spkr.driver2.Enclosure.PR.Xmax = xmax
                Case Box_model.Selected_Woofer_box.what_if
                    BCD.Cabinet.Box.PR.Xmax = xmax
            End Select
            Derived.Calc_derived()
        End If
    End Sub

    Private Sub PR_Vas_units_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Vas_units_Button.Click

        ' Runs before the flag advances, so it still sees the old volume unit.
        Box_model.Update_Volume_textboxes()

        ' Next_Liters_conv_flag gives the unit that follows the current one. The label and the box
        ' then follow the new flag, while Vas itself stays in liters in the model.
        Box_model.PR_vol_Units_Flag = Units.Next_Liters_conv_flag(Box_model.PR_vol_Units_Flag)
        PR_Vas_units_Button.Text = Units.Liters_conv_text(Box_model.PR_vol_Units_Flag)
        ' The button holds focus during its click, so the TextChanged raised here does not store
        ' the converted, possibly rounded text.
        PR_Vas_TextBox.Text = Units.Liters_to_units(Derived.enclosure.PR.Vas, Box_model.PR_vol_Units_Flag)

    End Sub

    Private Sub PR_Sd_units_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PR_Sd_units_Button.Click

        ' Same cycle as for Vas: the stored cm2 value is read, converted to the new unit and
        ' shown, and the model is left unchanged.
        Box_model.PR_SD_Units_Flag = Units.Next_SD_conv_flag(Box_model.PR_SD_Units_Flag)
        PR_Sd_units_Button.Text = Units.SD_conv_text(Box_model.PR_SD_Units_Flag)
        PR_Sd_TextBox.Text = Units.SD_to_units(Derived.enclosure.PR.Sd, Box_model.PR_SD_Units_Flag)
    End Sub

End Class
