Public NotInheritable Class RCIDE_about

    Private Sub RCIDE_about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.
        Title_Label.Text = My.Application.Info.Title
        Version_Label.Text = "Version " + My.Application.Info.Version.ToString()
        Copyright_Label.Text = My.Application.Info.Copyright
        Description_Label.Text = My.Application.Info.Description
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
