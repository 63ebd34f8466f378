''' <summary>
''' About box that fills its caption and labels from the assembly's metadata when it loads. Its OK
''' button opens the program's own Web_browser form on a change-log page, and its link label opens
''' the default browser.
''' </summary>
Public NotInheritable Class AboutBox_PSD_Lite

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim ApplicationTitle As String
        ' When the title is empty, the assembly name is used instead, with any text after its last
        ' dot removed.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path. _
                GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = My.Application.Info.Version.ToString
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Each click creates a new, non-modal browser window, so repeated clicks open separate
        ' windows.
        Dim browse_web As New Web_browser
        browse_web.Show()
        browse_web.WebBrowser1.Navigate("http://www.vendor.example/Software/Online_help/PSD_Lite/Change_log.htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Marks the link as visited so it is drawn in the visited colour. The shell then opens the
        ' address in the default browser.
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.vendor.example")

    End Sub

End Class
