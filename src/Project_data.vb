''' <summary>
''' Edits the project metadata held in Main.BCD.Project through six text boxes, one per field. On
''' load the form copies each field into its box. After that, each TextChanged handler writes its
''' box's text straight back to the matching field, so every edit takes effect as it is typed and
''' there is no separate save step.
''' </summary>
Public Class Project_data

    ''' <summary>
    ''' Assigning Text here raises each box's TextChanged handler, so loading writes every value
    ''' back to the project once through those handlers.
    ''' </summary>
    Private Sub Project_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Designer_TextBox.Text = Main.BCD.Project.Designer
        Project_Name_TextBox.Text = Main.BCD.Project.Project_name
        Filename_TextBox.Text = Main.BCD.Project.filename
        Init_Date_TextBox.Text = Main.BCD.Project.Initial_Date
        Updated_Date_TextBox.Text = Main.BCD.Project.Update_date
        Release_notes_TextBox.Text = Main.BCD.Project.Release_notes
    End Sub

    ''' <summary>
    ''' Closing needs no commit step because the handlers below have already stored each edit, and
    ''' this form offers no way to revert them.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub Designer_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Designer_TextBox.TextChanged
        Main.BCD.Project.Designer = Designer_TextBox.Text
    End Sub

    Private Sub Project_Name_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Project_Name_TextBox.TextChanged
        Main.BCD.Project.Project_name = Project_Name_TextBox.Text
    End Sub

    Private Sub Filename_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filename_TextBox.TextChanged
        Main.BCD.Project.filename = Filename_TextBox.Text
    End Sub

    Private Sub Init_Date_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Init_Date_TextBox.TextChanged
        Main.BCD.Project.Initial_Date = Init_Date_TextBox.Text
    End Sub

    Private Sub Updated_Date_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Updated_Date_TextBox.TextChanged
        Main.BCD.Project.Update_date = Updated_Date_TextBox.Text
    End Sub

    Private Sub Release_notes_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Release_notes_TextBox.TextChanged
        Main.BCD.Project.Release_notes = Release_notes_TextBox.Text
    End Sub
End Class
