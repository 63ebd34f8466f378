' Fetches a frequency-response (FRD) or impedance (ZMA) file from a web address and hands it to
' Select_drivers through shared fields. Each button downloads the address as text and saves it
' under a fixed name in the user's Documents folder. It then opens the saved file for reading,
' records its path and which kind it is in Select_drivers, and closes the form. An embedded
' browser copies a clicked link ending in .FRD or .ZMA into the matching address box.
Imports System.IO
Imports System.Net

Public Class Open_from_Web

    Private Sub Open_from_Web_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies the shared colour scheme to this form when it opens.
        Color_Chooser.Color_set(Me)



    End Sub

    Private Sub FRD_URL_TextBox_TextChanged(sender As Object, e As EventArgs) Handles FRD_URL_TextBox.TextChanged

    End Sub

    Private Sub FRD_URL_button_Click(sender As Object, e As EventArgs) Handles FRD_URL_button.Click

        Dim Home_Dir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        'Download the web page.

        Dim c As WebClient = New WebClient()
        Dim content As String = ""
        ' If the download fails, the message is shown and the handler returns before any file or
        ' Select_drivers field changes, so the form stays open for another attempt.
        Try
            content = c.DownloadString(FRD_URL_TextBox.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try


        ' The name is fixed, so each FRD download overwrites the previous one; the Using block
        ' disposes the writer, flushing the text before the file is reopened below.
        Using W As StreamWriter = New StreamWriter(Home_Dir + "\FRD_from_URL")

            W.Write(content) ' write file here 
            Select_drivers.URL_file_written = True
        End Using

        ' The reader stays open for Select_drivers to consume; this form never closes it.
        Select_drivers.FRD_streamreader = File.OpenText(Home_Dir + "\FRD_from_URL")
        ' True marks the loaded file as FRD; the ZMA handler sets it False.
        Select_drivers.FRD_not_ZMA_flag = True
        Select_drivers.FRD_filename = Home_Dir + "\FRD_from_URL"
        Me.Close()

    End Sub

    Private Sub ZMA_URL_TextBox_TextChanged(sender As Object, e As EventArgs) Handles ZMA_URL_TextBox.TextChanged

    End Sub

    Private Sub ZMA_URL_button_Click(sender As Object, e As EventArgs) Handles ZMA_URL_button.Click
        Dim Home_Dir As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim c As WebClient = New WebClient()
        Dim content As String = ""
        Try
            content = c.DownloadString(ZMA_URL_TextBox.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try


        ' Same fixed-name overwrite and flush-before-reopen order as the FRD handler.
        Using W As StreamWriter = New StreamWriter(Home_Dir + "\ZMA_from_URL")

            W.Write(content) ' write file here 
            Select_drivers.URL_file_written = True
        End Using

        Select_drivers.ZMA_streamreader = File.OpenText(Home_Dir + "\ZMA_from_URL")
        Select_drivers.FRD_not_ZMA_flag = False
        Select_drivers.ZMA_filename = Home_Dir + "\ZMA_from_URL"
        Me.Close()

    End Sub

    Private Sub TS_URL_TextBox_TextChanged(sender As Object, e As EventArgs) Handles TS_URL_TextBox.TextChanged

    End Sub

    Private Sub TS_URL_button_Click(sender As Object, e As EventArgs) Handles TS_URL_button.Click

    End Sub

    Private Sub FRD_WebBrowser_DocumentCompleted(sender As Object, e As WebBrowserNavigatingEventArgs) Handles FRD_WebBrowser.Navigating
        Dim linkup As String

        linkup = FRD_WebBrowser.StatusText

        ' Mid is 1-based, so starting at Len-3 yields the last four characters, compared
        ' upper-cased; for "woofer.frd" that gives ".FRD".
        If Len(linkup) > 4 Then
            If Mid(linkup.ToUpper, Len(linkup) - 3) = ".FRD" Then
                FRD_URL_TextBox.Text = linkup
                ' Stopping cancels the navigation, so the file address is captured instead of
                ' being opened in the browser.
                FRD_WebBrowser.Stop()
            End If

            If Mid(linkup.ToUpper, Len(linkup) - 3) = ".ZMA" Then
                ZMA_URL_TextBox.Text = linkup
                FRD_WebBrowser.Stop()
            End If

        End If


    End Sub
End Class
