''' <summary>
''' Shows a set of boolean options held on Main.BCD.Project.TS_Database as checkboxes and keeps the
''' two in step in both directions. Initialize_form copies the flags into their checkboxes. Each
''' CheckedChanged handler copies its own checkbox back into the flag of the same name as soon as it
''' changes. The form keeps no local copy, so the shared project object is the only state, and edits
''' take effect at once rather than on close. Loading the form only applies colors, so callers
''' should run Initialize_form before the user works with the boxes.
''' </summary>
Public Class DB_View

    ''' <summary>
    ''' Applies the shared color scheme to this form through Color_Chooser.Color_set. It reads no
    ''' flags, so until Initialize_form runs the checkboxes keep their designer defaults. A click in
    ''' that state would write the toggled default into the project.
    ''' </summary>
    Private Sub Driver_View_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Color_Chooser.Color_set(Me)
    End Sub

    ''' <summary>
    ''' Nothing needs saving here, because every handler below has already written its change
    ''' through to TS_Database.
    ''' </summary>
    Private Sub Driver_View_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
    End Sub

    ''' <summary>
    ''' Copies each listed flag from TS_Database into its checkbox. WinForms raises CheckedChanged
    ''' only when the value actually changes, so any assignment that flips a box also runs that
    ''' box's handler, which writes the same value straight back. For example, if Fs_CheckBox is
    ''' unchecked and the Fs flag is True, the assignment checks the box, Fs_CheckBox_CheckedChanged
    ''' fires and sets Fs to True again, and the flag ends as it was.
    ''' </summary>
    Public Sub Initialize_form()
        Size_checkbox.Checked = Main.BCD.Project.TS_Database.Size
        Mfg_CheckBox.Checked = Main.BCD.Project.TS_Database.Mfg
        Part_Number_CheckBox.Checked = Main.BCD.Project.TS_Database.Part_Number
        Link_CheckBox.Checked = Main.BCD.Project.TS_Database.Link
        FRD_File_CheckBox.Checked = Main.BCD.Project.TS_Database.FRD_File

        ' Each line pairs a checkbox with the flag of the same name. A new flag needs both a line
        ' here and a handler below; otherwise its box would neither show the stored value nor save
        ' the user's choice.
        Imp_CheckBox.Checked = Main.BCD.Project.TS_Database.Imp
        Power_CheckBox.Checked = Main.BCD.Project.TS_Database.Power
        SPL_1W_1M_CheckBox.Checked = Main.BCD.Project.TS_Database.SPL_1W_1M
        Xmax_CheckBox.Checked = Main.BCD.Project.TS_Database.Xmax
        Fs_CheckBox.Checked = Main.BCD.Project.TS_Database.Fs
        Vas_CheckBox.Checked = Main.BCD.Project.TS_Database.Vas
        Qts_CheckBox.Checked = Main.BCD.Project.TS_Database.Qts
        Qes_CheckBox.Checked = Main.BCD.Project.TS_Database.Qes
        Qms_CheckBox.Checked = Main.BCD.Project.TS_Database.Qms
        Sd_CheckBox.Checked = Main.BCD.Project.TS_Database.Sd
        Re_CheckBox.Checked = Main.BCD.Project.TS_Database.Re
        Le_CheckBox.Checked = Main.BCD.Project.TS_Database.Le
        Mms_CheckBox.Checked = Main.BCD.Project.TS_Database.Mms
        Cms_CheckBox.Checked = Main.BCD.Project.TS_Database.Cms
        Rms_CheckBox.Checked = Main.BCD.Project.TS_Database.Rms
        BL_CheckBox.Checked = Main.BCD.Project.TS_Database.BL

        ' The order of the three blocks does not matter, since each assignment touches only its
        ' own box and flag.
        Author_CheckBox.Checked = Main.BCD.Project.TS_Database.Author
        Last_Ver_Date_CheckBox.Checked = Main.BCD.Project.TS_Database.Last_Ver_Date
        Prod_Status_CheckBox.Checked = Main.BCD.Project.TS_Database.Prod_Status
        My_entry_CheckBox.Checked = Main.BCD.Project.TS_Database.My_entry
        Description_1_CheckBox.Checked = Main.BCD.Project.TS_Database.Description_1
        Description_2_CheckBox.Checked = Main.BCD.Project.TS_Database.Description_2
        Vendor_Link_CheckBox.Checked = Main.BCD.Project.TS_Database.Vendor_Link
    End Sub


    ''' <summary>
    ''' Writes the box's state into the Size flag. The If/Else stores exactly the Checked value, so
    ''' True maps to True and False to False. It runs on user clicks and also on programmatic
    ''' changes made by Initialize_form.
    ''' </summary>
    Private Sub Size_checkbox_CheckedChanged(sender As Object, e As EventArgs) Handles Size_checkbox.CheckedChanged

        If Size_checkbox.Checked Then
            Main.BCD.Project.TS_Database.Size = True
        Else
            Main.BCD.Project.TS_Database.Size = False
        End If

    End Sub


    ''' <summary>
    ''' Same write-through as the Size handler, for Mfg. No handler reads any other box or flag, so
    ''' toggles are independent of one another.
    ''' </summary>
    Private Sub Mfg_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Mfg_CheckBox.CheckedChanged

        If Mfg_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Mfg = True
        Else
            Main.BCD.Project.TS_Database.Mfg = False
        End If

    End Sub


    Private Sub Part_Number_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Part_Number_CheckBox.CheckedChanged
        If Part_Number_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Part_Number = True
        Else
            Main.BCD.Project.TS_Database.Part_Number = False
        End If
    End Sub

    Private Sub Link_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Link_CheckBox.CheckedChanged
        If Link_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Link = True
        Else
            Main.BCD.Project.TS_Database.Link = False
        End If
    End Sub


    Private Sub FRD_File_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles FRD_File_CheckBox.CheckedChanged
        If FRD_File_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.FRD_File = True
        Else
            Main.BCD.Project.TS_Database.FRD_File = False
        End If
    End Sub


    ''' <summary>
    ''' The handlers from Imp through BL match the second block of Initialize_form one for one.
    ''' Keeping the two lists aligned is what keeps each box and its flag in sync.
    ''' </summary>
    Private Sub Imp_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Imp_CheckBox.CheckedChanged
        If Imp_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Imp = True
        Else
            Main.BCD.Project.TS_Database.Imp = False
        End If
    End Sub

    Private Sub Power_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Power_CheckBox.CheckedChanged
        If Power_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Power = True
        Else
            Main.BCD.Project.TS_Database.Power = False
        End If
    End Sub

    Private Sub SPL_1W_1M_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SPL_1W_1M_CheckBox.CheckedChanged
        If SPL_1W_1M_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.SPL_1W_1M = True
        Else
            Main.BCD.Project.TS_Database.SPL_1W_1M = False
        End If
    End Sub

    Private Sub Xmax_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Xmax_CheckBox.CheckedChanged
        If Xmax_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Xmax = True
        Else
            Main.BCD.Project.TS_Database.Xmax = False
        End If
    End Sub

    Private Sub Fs_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Fs_CheckBox.CheckedChanged
        If Fs_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Fs = True
        Else
            Main.BCD.Project.TS_Database.Fs = False
        End If
    End Sub

    Private Sub Vas_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Vas_CheckBox.CheckedChanged
        If Vas_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Vas = True
        Else
            Main.BCD.Project.TS_Database.Vas = False
        End If
    End Sub

    Private Sub Qts_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Qts_CheckBox.CheckedChanged
        If Qts_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Qts = True
        Else
            Main.BCD.Project.TS_Database.Qts = False
        End If
    End Sub

    Private Sub Qes_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Qes_CheckBox.CheckedChanged
        If Qes_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Qes = True
        Else
            Main.BCD.Project.TS_Database.Qes = False
        End If
    End Sub

    Private Sub Qms_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Qms_CheckBox.CheckedChanged
        If Qms_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Qms = True
        Else
            Main.BCD.Project.TS_Database.Qms = False
        End If
    End Sub

    Private Sub Sd_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Sd_CheckBox.CheckedChanged
        If Sd_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Sd = True
        Else
            Main.BCD.Project.TS_Database.Sd = False
        End If
    End Sub

    Private Sub Re_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Re_CheckBox.CheckedChanged
        If Re_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Re = True
        Else
            Main.BCD.Project.TS_Database.Re = False
        End If
    End Sub

    Private Sub Le_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Le_CheckBox.CheckedChanged
        If Le_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Le = True
        Else
            Main.BCD.Project.TS_Database.Le = False
        End If
    End Sub

    ''' <summary>
    ''' Writes Mms. Like every handler, it changes the shared project object directly, so any other
    ''' code reading TS_Database sees the new value at once, without waiting for the form to close.
    ''' </summary>
    Private Sub Mms_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Mms_CheckBox.CheckedChanged
        If Mms_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Mms= True
        Else
            Main.BCD.Project.TS_Database.Mms= False
        End If
    End Sub

    Private Sub Cms_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Cms_CheckBox.CheckedChanged
        If Cms_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Cms = True
        Else
            Main.BCD.Project.TS_Database.Cms = False
        End If
    End Sub

    Private Sub Rms_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Rms_CheckBox.CheckedChanged
        If Rms_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Rms = True
        Else
            Main.BCD.Project.TS_Database.Rms = False
        End If
    End Sub

    Private Sub BL_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles BL_CheckBox.CheckedChanged
        If BL_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.BL = True
        Else
            Main.BCD.Project.TS_Database.BL = False
        End If
    End Sub

    ''' <summary>
    ''' Handlers from here to the end match the third block of Initialize_form, Author through
    ''' Vendor_Link.
    ''' </summary>
    Private Sub Author_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Author_CheckBox.CheckedChanged
        If Author_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Author = True
        Else
            Main.BCD.Project.TS_Database.Author = False
        End If
    End Sub

    Private Sub Last_Ver_Date_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Last_Ver_Date_CheckBox.CheckedChanged
        If Last_Ver_Date_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Last_Ver_Date = True
        Else
            Main.BCD.Project.TS_Database.Last_Ver_Date = False
        End If
    End Sub

    Private Sub Prod_Status_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Prod_Status_CheckBox.CheckedChanged
        If Prod_Status_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Prod_Status = True
        Else
            Main.BCD.Project.TS_Database.Prod_Status = False
        End If
    End Sub

    Private Sub My_entry_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles My_entry_CheckBox.CheckedChanged
        If My_entry_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.My_entry = True
        Else
            Main.BCD.Project.TS_Database.My_entry = False
        End If
    End Sub


    Private Sub Description_1_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Description_1_CheckBox.CheckedChanged
        If Description_1_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Description_1 = True
        Else
            Main.BCD.Project.TS_Database.Description_1 = False
        End If
    End Sub

    Private Sub Description_2_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Description_2_CheckBox.CheckedChanged
        If Description_2_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Description_2 = True
        Else
            Main.BCD.Project.TS_Database.Description_2 = False
        End If
    End Sub

    ''' <summary>
    ''' Last handler, matching the final flag read in Initialize_form. A flag added after
    ''' Vendor_Link needs its own handler appended after this one.
    ''' </summary>
    Private Sub Vendor_Link_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Vendor_Link_CheckBox.CheckedChanged
        If Vendor_Link_CheckBox.Checked Then
            Main.BCD.Project.TS_Database.Vendor_Link = True
        Else
            Main.BCD.Project.TS_Database.Vendor_Link = False
        End If
    End Sub


End Class
