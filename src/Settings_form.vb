Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>
''' Edits every setting of My.Settings in place through the property grid. Save keeps them and
''' refreshes the emulator copies that Form1_Load took, so a changed emulator is used at once.
''' </summary>
Public Class Settings_form

    Private Sub Settings_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Settings_PropertyGrid.SelectedObject = My.Settings
    End Sub

    Private Sub Save_Button_Click(sender As Object, e As EventArgs) Handles Save_Button.Click
        My.Settings.Save()
        c64_emulator = My.Settings.c64emulator
        c128_emulator = My.Settings.c128emulator
        cplus4_emulator = My.Settings.cplus4emulator
        apple_emulator = My.Settings.appleemulator
        atari_emulator = My.Settings.atariemulator
        Me.Close()
    End Sub

End Class
