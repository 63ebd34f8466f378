' Click handlers for the driver selection form. Each units button advances a shared units flag,
' relabels itself with the new unit and redisplays the stored Sd or Vas value in that unit: tab1
' shows driver1 and tab2 shows driver2. The help menu item opens the online help page in a browser
' window. The FRDRow members name the rows of the per-frequency driver arrays.
Partial Public Class Select_drivers
    Inherits System.Windows.Forms.Form

    'variables
    ''' <summary>
    ''' Members are numbered 0 to 4 in declaration order and serve as row indices into the
    ''' per-frequency data arrays, so inserting or reordering members changes which row every caller
    ''' reads.
    ''' </summary>
    Public Enum FRDRow As Integer
        Ampl = 0
        Phase
        Phase_unwrap
        Min_phase
        Min_phase_unwrap
    End Enum

#Region "Events"
    Private Sub Sd_units_Button_tab1_Click(sender As System.Object, e As System.EventArgs) Handles Sd_units_Button_tab1.Click
        ' Only the display text is converted, and it is always rebuilt from the stored value, so
        ' cycling through the units never accumulates rounding.
        SD_Units_Flag = Next_SD_conv_flag(SD_Units_Flag)
        Sd_units_Button_tab1.Text = SD_conv_text(SD_Units_Flag)
        Sd_TextBox_tab1.Text = SD_to_units(BCD.Spkr.driver1.TS_Parameters.Sd, SD_Units_Flag)
    End Sub
    Private Sub Vas_units_Button_tab1_Click(sender As System.Object, e As System.EventArgs) Handles Vas_units_Button_tab1.Click
        Vas_Units_Flag = Next_Liters_conv_flag(Vas_Units_Flag)
        Vas_units_Button_tab1.Text = Liters_conv_text(Vas_Units_Flag)
        Vas_TextBox_tab1.Text = Liters_to_units(BCD.Spkr.driver1.TS_Parameters.Vas, Vas_Units_Flag)
    End Sub
    ''' <summary>
    ''' This is the same flag the tab1 Sd button uses, so the unit advances from wherever either tab
    ''' left it. The other tab's button label and text box keep their old unit.
    ''' </summary>
    Private Sub Sd_units_Button_tab2_Click(sender As System.Object, e As System.EventArgs) Handles Sd_units_Button_tab2.Click
        SD_Units_Flag = Next_SD_conv_flag(SD_Units_Flag)
        Sd_units_Button_tab2.Text = SD_conv_text(SD_Units_Flag)
        Sd_TextBox_tab2.Text = SD_to_units(BCD.Spkr.driver2.TS_Parameters.Sd, SD_Units_Flag)
    End Sub
    Private Sub Vas_units_Button_tab2_Click(sender As System.Object, e As System.EventArgs) Handles Vas_units_Button_tab2.Click
        Vas_Units_Flag = Next_Liters_conv_flag(Vas_Units_Flag)
        Vas_units_Button_tab2.Text = Liters_conv_text(Vas_Units_Flag)
        Vas_TextBox_tab2.Text = Liters_to_units(BCD.Spkr.driver2.TS_Parameters.Vas, Vas_Units_Flag)
    End Sub
    ''' <summary>
    ''' A new Web_browser is created on every click, so each click opens another window. The window
    ''' is shown before navigation starts.
    ''' </summary>
    Private Sub UserManualSelectDriversToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UserManualSelectDriversToolStripMenuItem.Click
        Dim help_doc As New Web_browser
        help_doc.Show()
        help_doc.WebBrowser1.Navigate("http://www.speaker-help.example/Software/Online_help/Shared/Drivers.htm")
    End Sub
#End Region
End Class
