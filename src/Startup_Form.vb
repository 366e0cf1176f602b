Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>
''' Shown by Form1_Load while there is no project name: a new project's name goes into
''' Project_Name, an opened project's file into load_filename. Closed without either, the
''' project stays unnamed and empty.
''' </summary>
Public Class Startup_Form

    Private Sub NewProject_Button_Click(sender As Object, e As EventArgs) Handles NewProject_Button.Click
        If ProjectName_TextBox.Text = "" Then
            MsgBox("Please enter a project name", , "New Project")
            Exit Sub
        End If
        Project_Name = ProjectName_TextBox.Text
        Me.Close()
    End Sub

    Private Sub OpenProject_Button_Click(sender As Object, e As EventArgs) Handles OpenProject_Button.Click
        OpenFileDialog1.InitialDirectory = My.Settings.sourcedir
        OpenFileDialog1.FileName = "*.rci"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            load_filename = OpenFileDialog1.FileName
            Me.Close()
        End If
    End Sub

End Class
