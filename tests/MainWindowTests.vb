''' <summary>
''' The Main window, started the way the program starts: My.Application runs it as the main form.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Main's default instance from My.Forms. Every test in this class shares it and the global
    ''' design state.
    ''' </summary>
    Private ReadOnly main_form As PSD_Lite.Main = Global.PSD_Lite.My.MyProject.Forms.Main

    ''' <summary>
    ''' Closes the first open window of type T once it shows, which ends its ShowDialog.
    ''' </summary>
    Private Shared Sub Close_when_shown(Of T As Form)()
        ' The handler must be registered before the click that shows the dialog.
        On_dialog(Function(window) TypeOf window Is T, Sub(window) window.Close())
    End Sub

    <Fact>
    Public Sub Start_opens_the_3_way_default()
        ' Starts at -1 so the assertion fails if the timer never fires before Run returns.
        Dim shown_config As Integer = -1
        ' A 500 ms tick lets Run show Main and apply its start configuration before the handler
        ' reads it.
        Dim closer As New Timer With {.Interval = 500}
        AddHandler closer.Tick, Sub()
                                    ' Stopping first makes the handler run only once. Closing
                                    ' Main, the main form, then ends Application.Run.
                                    closer.Stop()
                                    shown_config = BCD.Spkr.Configuration
                                    Global.PSD_Lite.My.MyProject.Forms.Main.Close()
                                End Sub
        closer.Start()
        ' Other tests may have shown Main already: the start builds it anew
        Global.PSD_Lite.My.MyProject.Forms.Main = Nothing
        ' Blocks on Main's message loop until the timer closes the window.
        Global.PSD_Lite.My.MyProject.Application.Run(New String() {})
        Assert.Equal(CInt(Sys_config_type.Sys_3_way), shown_config)
    End Sub

    <Fact>
    Public Sub Configuration_buttons_set_the_drivers_and_crossover_defaults()
        main_form.Show()
        ' Single driver is set first, so each later switch starts from a known layout.
        main_form.Config_single_driver_Button.Checked = True
        Assert.Equal(Sys_config_type.Sys_other, BCD.Spkr.Configuration)
        Assert.False(BCD.Spkr.driver3.active)
        Assert.Equal(1000.0, BCD.Crossover.Woofer.Init_LP.Textbook_freq)

        main_form.Config_2_way_Button.Checked = True
        Assert.Equal(Sys_config_type.Sys_2_way, BCD.Spkr.Configuration)
        Assert.False(BCD.Spkr.driver2.active)
        Assert.True(BCD.Spkr.driver3.active)
        Assert.Equal("Tweeter", BCD.Spkr.driver3.driver_name)
        Assert.Equal(2000.0, BCD.Crossover.Tweeter.Init_HP.Textbook_freq)

        main_form.Config_3_way_Button.Checked = True
        Assert.Equal(3, BCD.Spkr.number_of_drivers)
        Assert.False(BCD.Spkr.driver2.normal_polarity)                 ' the mid starts inverted
        Assert.True(BCD.Spkr.driver3.normal_polarity)
        Assert.True(BCD.Spkr.driver2.active)
        Assert.Equal("Midrange", BCD.Spkr.driver2.driver_name)
        Assert.Equal(300.0, BCD.Crossover.Mid1.Init_HP.Textbook_freq)
    End Sub

    <Fact>
    Public Sub A_design_saved_in_2_way_loads_into_a_3_way_window()
        main_form.Show()
        main_form.Config_2_way_Button.Checked = True
        BCD.Project.Project_name = "saved 2-way"
        BCD.Project.Units_default = "M"
        BCD.Crossover.Woofer.Init_LP.Target_freq = 1800
        ' A distinctive corner that a layout switch would be unlikely to produce, so a reset would
        ' be noticed.
        BCD.Cabinet.Box.Front_Dimensions.corners(1) = New Point(210, 40)
        BCD.Spkr.driver3.normal_polarity = False
        ' A GUID-named temp path, so parallel or repeated runs never collide.
        Dim saved = Path.Combine(Path.GetTempPath(), "design_" & Guid.NewGuid().ToString("N") & ".xml")
        Try
            ' Each menu item opens its own file dialog, so an answer is queued before each click.
            Answer_file_dialog(saved)
            main_form.SaveDesignToolStripMenuItem.PerformClick()

            ' Switching to 3-way before loading forces the load to restore the saved 2-way layout.
            main_form.Config_3_way_Button.Checked = True
            Answer_file_dialog(saved)
            main_form.LoadDesignToolStripMenuItem.PerformClick()

            Assert.True(main_form.Config_2_way_Button.Checked)
            Assert.Equal(Sys_config_type.Sys_2_way, BCD.Spkr.Configuration)
            Assert.Equal("saved 2-way", BCD.Project.Project_name)
            Assert.True(main_form.Metric_units_MenuItem.Checked)
            ' The layout switch leaves the loaded crossover, baffle and polarity as saved.
            Assert.Equal(1800.0, BCD.Crossover.Woofer.Init_LP.Target_freq)
            Assert.Equal(New Point(210, 40), BCD.Cabinet.Box.Front_Dimensions.corners(1))
            Assert.False(BCD.Spkr.driver3.normal_polarity)

            ' A file that is no design shows the error and keeps the loaded one.
            File.WriteAllText(saved, "no design")
            ' The message box is matched by type name and closed, letting the load return after
            ' its error.
            On_dialog(Function(f) f.GetType().Name = "MessageBoxForm", Sub(f) f.Close())
            Answer_file_dialog(saved)
            main_form.LoadDesignToolStripMenuItem.PerformClick()
            Assert.Equal("saved 2-way", BCD.Project.Project_name)
        Finally
            File.Delete(saved)
            ' The loaded design turned metric units on; switching back leaves later tests in
            ' English units.
            main_form.English_units_MenuItem.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Color_scheme_applies_to_the_main_window()
        main_form.Show()
        ' Set before the dialog opens. The dialog is closed unchanged, so this stored scheme is
        ' what gets applied to Main.
        BCD.Project.Color_options.group_color_back_HTML = Color_Chooser.set_color_to_HTML(Color.Khaki)
        Close_when_shown(Of Color_Chooser)()
        main_form.ColorSchemeToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Khaki.ToArgb(), main_form.Configuration_group.BackColor.ToArgb())
        ' Restores the default scheme for later tests.
        BCD.Project.Color_options = New Color_scheme
    End Sub

    <Fact>
    Public Sub Default_units_switch_between_english_and_metric()
        ' Each units item sets the default and unchecks the other item.
        main_form.Metric_units_MenuItem.PerformClick()
        Assert.Equal("M", BCD.Project.Units_default)
        Assert.False(main_form.English_units_MenuItem.Checked)
        main_form.English_units_MenuItem.PerformClick()
        Assert.Equal("E", BCD.Project.Units_default)
        Assert.False(main_form.Metric_units_MenuItem.Checked)
    End Sub

    ''' <summary>
    ''' Closes what other tests left open, so each window's one-at-a-time flag starts clear.
    ''' </summary>
    Private Sub Close_other_windows()
        main_form.Show()
        ' ToList takes a snapshot, because closing forms changes OpenForms during the loop.
        For Each window In Application.OpenForms.OfType(Of Form)().Where(Function(open) open.Visible AndAlso open IsNot main_form).ToList()
            window.Close()
        Next
        ' Lets the close messages finish before the next window is opened.
        Application.DoEvents()
    End Sub

    Private Shared Function Open_windows(Of T As Form)() As List(Of T)
        ' Only visible forms count, so closed or hidden instances still in OpenForms are ignored.
        Return Application.OpenForms.OfType(Of T)().Where(Function(window) window.Visible).ToList()
    End Function

    Private Shared Sub Opens_one_at_a_time(Of T As Form)(ByVal button As Button)
        ' A second click while the window is open must not add another window.
        button.PerformClick()
        button.PerformClick()
        Application.DoEvents()
        Dim first = Open_windows(Of T)()
        Assert.Equal(1, first.Count)
        first(0).Close()
        Application.DoEvents()
        Assert.Empty(Open_windows(Of T)())
        ' After closing, the button must open the window again, which shows its open flag was
        ' cleared.
        button.PerformClick()
        Application.DoEvents()
        Dim again = Open_windows(Of T)()
        Assert.Equal(1, again.Count)
        again(0).Close()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Each_design_window_opens_once_and_again_after_closing()
        Close_other_windows()
        main_form.Config_3_way_Button.Checked = True
        Opens_one_at_a_time(Of Select_drivers)(main_form.Specify_Drivers_Button)
        Opens_one_at_a_time(Of PCD_form)(main_form.Crossover_design_button)
        Opens_one_at_a_time(Of Amp_EQ)(main_form.Specify_Amp_Button)
        Opens_one_at_a_time(Of Box_and_Baffle_draw)(main_form.Design_Baffle_Button)
        Opens_one_at_a_time(Of Box_model)(main_form.Design_Woofer_Box_Button)
    End Sub

    <Fact>
    Public Sub Chart_options_redraw_the_open_windows()
        Close_other_windows()
        ' Both windows are open before the options change, so the redraw must reach windows
        ' already shown.
        main_form.Crossover_design_button.PerformClick()
        main_form.Design_Baffle_Button.PerformClick()
        Application.DoEvents()
        Dim crossover = Open_windows(Of PCD_form)().Single()
        Dim baffle = Open_windows(Of Box_and_Baffle_draw)().Single()
        ' Stored before the options dialog opens; closing the dialog at once applies this value.
        BCD.Project.Chart_options.Background_color_HTML = Color_Chooser.set_color_to_HTML(Color.Khaki)
        Close_when_shown(Of chart_options)()
        main_form.ChartDefaultsToolStripMenuItem.PerformClick()
        For Each window As Form In {crossover, baffle}
            ' Descendants walks the window's nested controls. At least one chart must carry the
            ' new background colour.
            Dim charts = Descendants(window).OfType(Of DataVisualization.Charting.Chart)()
            Assert.Contains(charts, Function(chart) chart.BackColor.ToArgb() = Color.Khaki.ToArgb())
            window.Close()
        Next
        ' Restores default chart options for later tests.
        BCD.Project.Chart_options = New chart_spec
    End Sub

End Class
