''' <summary>
''' Settings of the Response Editor's minimum phase processing (Extract Phase), opened modally
''' from its Options menu. OK writes them into Response_Editor's Shared settings, which the next
''' Extract Phase reads; Cancel leaves them as they were.
''' </summary>
Public Class Cepstrum_dialogue

    Private Sub Cepstrum_dialogue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Color_Chooser.Color_set(Me)

        Low_extension_TextBox.Text = Str(Response_Editor.Low_extension)
        High_extension_TextBox.Text = Str(Response_Editor.High_extension)
        ' The list orders follow Smooth_type and interp_type, so the index is the setting.
        Smooth_method_ComboBox.SelectedIndex = Response_Editor.Smooth_method
        interp_input_ComboBox.SelectedIndex = Response_Editor.interp_input
        interp_output_ComboBox.SelectedIndex = Response_Editor.interp_output
        cepstral_fold_CheckBox.Checked = Response_Editor.cepstral_fold

        Plot_Resample_CheckBox.Checked = Response_Editor.Plot_Resample
        Plot_Log_CheckBox.Checked = Response_Editor.Plot_Log
        Plot_IFFT_CheckBox.Checked = Response_Editor.Plot_IFFT
        Plot_Fold_CheckBox.Checked = Response_Editor.Plot_Fold
        Plot_FFT_CheckBox.Checked = Response_Editor.Plot_FFT
        Plot_Exp_CheckBox.Checked = Response_Editor.Plot_Exp
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Val gives 0 for text without a leading number.
        Response_Editor.Low_extension = Val(Low_extension_TextBox.Text)
        Response_Editor.High_extension = Val(High_extension_TextBox.Text)
        Response_Editor.Smooth_method = Smooth_method_ComboBox.SelectedIndex
        Response_Editor.interp_input = interp_input_ComboBox.SelectedIndex
        Response_Editor.interp_output = interp_output_ComboBox.SelectedIndex
        Response_Editor.cepstral_fold = cepstral_fold_CheckBox.Checked

        Response_Editor.Plot_Resample = Plot_Resample_CheckBox.Checked
        Response_Editor.Plot_Log = Plot_Log_CheckBox.Checked
        Response_Editor.Plot_IFFT = Plot_IFFT_CheckBox.Checked
        Response_Editor.Plot_Fold = Plot_Fold_CheckBox.Checked
        Response_Editor.Plot_FFT = Plot_FFT_CheckBox.Checked
        Response_Editor.Plot_Exp = Plot_Exp_CheckBox.Checked

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
