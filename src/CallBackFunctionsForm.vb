Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>
''' Edits callback_function, the selected menu item's "name~code": name is the callback argument
''' of addmenu or addmenuitem, code the C function written into the program. OK with an empty
''' name leaves callback_function Nothing, so the item keeps NULL; Cancel changes nothing.
''' </summary>
Public Class CallBackFunctionsForm

    ' The modal form is hidden, not disposed, when it closes, so it is filled each time it shows.
    Private Sub CallBackFunctionsForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim parts() As String = (callback_function + "").Split(New Char() {"~"c}, 2)
        Name_TextBox.Text = parts(0)
        Code_TextBox.Text = If(parts.Length > 1, parts(1), "")
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Name_TextBox.Text = "" Then
            callback_function = Nothing
        Else
            callback_function = Name_TextBox.Text + "~" + Code_TextBox.Text
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
