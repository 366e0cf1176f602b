' Drives the object and menu editor on the form. Choosing an object type, or an entry in the
' object list, fills the shared editing controls through one prep routine per type. Edit, Save,
' Cancel and Remove keep the shared objects() array in step with Objects_ListBox, with list entry
' i held at objects(i + 1). Edit mode lives in edit_index and edit_objtype and is shown by
' swapping Add/Edit/Remove for Save/Cancel while both lists are disabled. The shared loading and
' saving flags let other code set controls without some of these handlers reacting. The rest
' starts and saves projects, picks user code and include files, attaches menu callbacks and
' switches the layout for WeeGUI.
Imports WindowsApplication1.Module2.GlobalVariables

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stored values are applied after the defaults, so an existing list box keeps its own size.
    ''' Width's Minimum and Maximum are set before any Value because a NumericUpDown throws
    ''' ArgumentOutOfRangeException for a Value outside Minimum..Maximum. A saved width below 4
    ''' would throw too.
    ''' </summary>
    Private Sub prep_listbox(ByVal index As Integer)
        ' Every field is first reset to the defaults for a new list box; only position, width and
        ' height stay visible for this type.
        Object_TextBox.Text = "list box"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = False
        value_TextBox.Visible = False
        value_TextBox.Text = ""

        width_Label.Visible = True
        width_NumericUpDown.Visible = True
        Height_Label.Visible = True
        Height_NumericUpDown.Visible = True
        width_NumericUpDown.Minimum = 4
        width_NumericUpDown.Maximum = 78

        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        Height_NumericUpDown.Value = 3
        width_NumericUpDown.Value = 4
        ' -1 keeps the defaults for a new object; any other value is an objects() slot, which
        ' callers already pass one above the list position.
        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption
            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            Height_NumericUpDown.Value = objects(index).height
            width_NumericUpDown.Value = objects(index).width
        End If

    End Sub
    ''' <summary>
    ''' The index order must match the type strings used by the edit and selection handlers: 0
    ''' label, 1 simpletext, 2 numbox, 3 listbox, 4 button, 5 rectangle, 6 checkbox, 7 progressbar.
    ''' Passing -1 shows defaults; an index of -1 or above 7 changes nothing.
    ''' </summary>
    Private Sub Object_Types_ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Object_Types_ListBox.SelectedIndexChanged
        If Object_Types_ListBox.SelectedIndex = 0 Then
            prep_label(-1)
        Else
            If Object_Types_ListBox.SelectedIndex = 1 Then
                prep_simpletext(-1)
            Else
                If Object_Types_ListBox.SelectedIndex = 2 Then
                    prep_numberbox(-1)
                Else
                    If Object_Types_ListBox.SelectedIndex = 3 Then
                        prep_listbox(-1)
                    Else
                        If Object_Types_ListBox.SelectedIndex = 4 Then
                            prep_button(-1)
                        Else
                            If Object_Types_ListBox.SelectedIndex = 5 Then
                                prep_rectangle(-1)
                            Else
                                If Object_Types_ListBox.SelectedIndex = 6 Then
                                    prep_checkbox(-1)

                                Else
                                    If Object_Types_ListBox.SelectedIndex = 7 Then
                                        prep_progressbar(-1)

                                    End If
                                End If
                            End If

                        End If
                    End If
                End If

            End If
        End If

    End Sub

    Private Sub width_NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles width_NumericUpDown.ValueChanged
        If Me.Object_Types_ListBox.SelectedIndex = 2 Then
            ' Only for the number box type: the largest number that fits in width digits is 10 ^
            ' width - 1, so width 3 gives a Maximum of 999 and width 4 gives 9999.
            max_NumericUpDown.Maximum = 10 ^ width_NumericUpDown.Value - 1
            ' Pulls the current max value down when a smaller width leaves it above the new limit.
            If max_NumericUpDown.Value > max_NumericUpDown.Maximum Then max_NumericUpDown.Value = max_NumericUpDown.Maximum
        End If

    End Sub
#Region "edit object"

    Private Sub Edit_Object_Button_Click(sender As Object, e As EventArgs) Handles Edit_Object_Button.Click

        ' An empty list and an empty selection are both refused before any control changes, so the
        ' form never enters edit mode without an object.
        If Me.Objects_ListBox.Items.Count = 0 Then
            MsgBox("There are not objects to edit", , "Retro C IDE")
            Exit Sub
        End If
        If Me.Objects_ListBox.SelectedIndex = -1 Then
            MsgBox("Please select an object to edit", , "Retro C IDE")
            Exit Sub
        End If

        ' Save and Cancel become the only way out of edit mode; they restore these buttons and
        ' re-enable both lists.
        Me.Add_Object_Button.Visible = False
        Me.Edit_Object_Button.Visible = False
        Me.Remove_Object_Button.Visible = False
        Me.edit_save_Button.Visible = True
        Me.edit_cancel_Button.Visible = True

        Me.Object_Types_ListBox.Enabled = False
        ' edit_index is the list position and stays set until the next edit or selection; the
        ' matching objects() slot is always edit_index + 1.
        edit_index = Me.Objects_ListBox.SelectedIndex
        edit_objtype = objects(edit_index + 1).type
        ' Setting Object_Types_ListBox.SelectedIndex raises its SelectedIndexChanged when the
        ' index differs, even though the box is disabled, and that runs the prep routine with -1.
        ' The prep call that follows then overwrites those defaults with the stored values, so the
        ' two steps must stay in this order. A type string matching no branch leaves the fields
        ' unchanged.
        If edit_objtype = "label" Then
            Object_Types_ListBox.SelectedIndex = 0
            prep_label(edit_index + 1)
        Else
            If edit_objtype = "simpletext" Then
                Object_Types_ListBox.SelectedIndex = 1
                prep_simpletext(edit_index + 1)
            Else
                If edit_objtype = "numbox" Then
                    Object_Types_ListBox.SelectedIndex = 2
                    prep_numberbox(edit_index + 1)
                Else
                    If edit_objtype = "listbox" Then
                        Object_Types_ListBox.SelectedIndex = 3
                        prep_listbox(edit_index + 1)
                    Else
                        If edit_objtype = "button" Then
                            Object_Types_ListBox.SelectedIndex = 4
                            prep_button(edit_index + 1)
                        Else
                            If edit_objtype = "rectangle" Then
                                Object_Types_ListBox.SelectedIndex = 5
                                prep_rectangle(edit_index + 1)
                            Else
                                If edit_objtype = "checkbox" Then
                                    Object_Types_ListBox.SelectedIndex = 6
                                    prep_checkbox(edit_index + 1)

                                Else
                                    If edit_objtype = "progressbar" Then
                                        Object_Types_ListBox.SelectedIndex = 7
                                        prep_progressbar(edit_index + 1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' With the object list disabled, a click on another entry cannot reload different values
        ' into the fields mid-edit.
        Me.Objects_ListBox.Enabled = False
        Me.Object_TextBox.Focus()
    End Sub

    ''' <summary>
    ''' Cancel copies back only caption, position and, for buttons, the default-quit flag. Other
    ''' fields keep their edited values until the object is shown again. objects() is not written
    ''' here.
    ''' </summary>
    Private Sub edit_cancel_Button_Click(sender As Object, e As EventArgs) Handles edit_cancel_Button.Click
        Object_TextBox.Text = objects(edit_index + 1).caption
        Object_X_NumericUpDown.Value = objects(edit_index + 1).x
        Object_Y_NumericUpDown.Value = objects(edit_index + 1).y
        If edit_objtype = "button" Then
            object_default_quit_CheckBox.Checked = objects(edit_index + 1).def_quit
        End If
        Me.Add_Object_Button.Visible = True
        Me.Edit_Object_Button.Visible = True
        Me.Remove_Object_Button.Visible = True
        Me.edit_save_Button.Visible = False
        Me.edit_cancel_Button.Visible = False
        Me.Object_Types_ListBox.Enabled = True
        Me.Objects_ListBox.Enabled = True

    End Sub
    ''' <summary>
    ''' Ticking fixes the callback to rci_quit and locks the box. Unticking empties it, so any
    ''' callback typed before ticking is not brought back.
    ''' </summary>
    Private Sub object_default_quit_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles object_default_quit_CheckBox.CheckedChanged
        If object_default_quit_CheckBox.Checked = True Then
            callback_TextBox.Text = "rci_quit"
            callback_TextBox.Enabled = False
        Else
            callback_TextBox.Text = ""
            callback_TextBox.Enabled = True

        End If

    End Sub

    Private Sub edit_save_Button_Click(sender As Object, e As EventArgs) Handles edit_save_Button.Click

        ' save_object writes the current fields into slot edit_index + 1. The list entry is then
        ' rebuilt as "type : caption" from the type list's text, so the two stay in step.
        save_object(edit_index + 1)
        Me.Objects_ListBox.Items(edit_index) = Object_Types_ListBox.Text + " : " + Object_TextBox.Text
        Me.Add_Object_Button.Visible = True
        Me.Edit_Object_Button.Visible = True
        Me.Remove_Object_Button.Visible = True
        Me.edit_save_Button.Visible = False
        Me.edit_cancel_Button.Visible = False
        Me.Object_Types_ListBox.Enabled = True
        Me.Objects_ListBox.Enabled = True

    End Sub

    ''' <summary>
    ''' The objects after the removed one move down a slot, so list entry i still stands at
    ''' objects(i + 1).
    ''' </summary>
    Private Sub Remove_Object_Button_Click(sender As Object, e As EventArgs) Handles Remove_Object_Button.Click
        ' For example, with three objects in objects(1..3), removing entry 0 copies objects(2) to
        ' 1 and objects(3) to 2, then empties objects(3). Items.Count is read before RemoveAt, so
        ' it still counts the removed entry.
        Dim index As Integer = Objects_ListBox.SelectedIndex
        If index = -1 Then
            MsgBox("Please select an object to remove", , "Remove Object")
            Exit Sub
        End If
        For i As Integer = index + 1 To Objects_ListBox.Items.Count - 1
            objects(i) = objects(i + 1)
        Next
        objects(Objects_ListBox.Items.Count) = Nothing
        Objects_ListBox.Items.RemoveAt(index)
    End Sub

    Private Sub Objects_ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Objects_ListBox.SelectedIndexChanged

        ' While the shared saving flag is set, selection changes are ignored. Otherwise the chosen
        ' entry is loaded as in Edit, but without entering edit mode or disabling the lists.
        If saving = False Then

            edit_index = Objects_ListBox.SelectedIndex
            edit_objtype = objects(edit_index + 1).type
            If edit_objtype = "label" Then
                Object_Types_ListBox.SelectedIndex = 0
                prep_label(edit_index + 1)
            Else
                If edit_objtype = "simpletext" Then
                    Object_Types_ListBox.SelectedIndex = 1
                    prep_simpletext(edit_index + 1)
                Else
                    If edit_objtype = "numbox" Then
                        Object_Types_ListBox.SelectedIndex = 2
                        prep_numberbox(edit_index + 1)
                    Else
                        If edit_objtype = "listbox" Then
                            Object_Types_ListBox.SelectedIndex = 3
                            prep_listbox(edit_index + 1)
                        Else
                            If edit_objtype = "button" Then
                                Object_Types_ListBox.SelectedIndex = 4
                                prep_button(edit_index + 1)
                            Else
                                If edit_objtype = "rectangle" Then
                                    Object_Types_ListBox.SelectedIndex = 5
                                    prep_rectangle(edit_index + 1)
                                Else
                                    If edit_objtype = "checkbox" Then
                                        Object_Types_ListBox.SelectedIndex = 6
                                        prep_checkbox(edit_index + 1)

                                    Else
                                        If edit_objtype = "progressbar" Then
                                            Object_Types_ListBox.SelectedIndex = 7
                                            prep_progressbar(edit_index + 1)

                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If


                End If

            End If

        End If

    End Sub

#End Region
    ''' <summary>
    ''' Turns a Boolean into "1" or "0"; assigning to the function name sets the value VB returns.
    ''' </summary>
    Private Function TF(ByVal tfvar As Boolean) As String
        If tfvar Then
            TF = "1"
        Else
            TF = "0"
        End If

    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        save_menu_data()
    End Sub
    Private Sub CallBack_Button_Click(sender As Object, e As EventArgs) Handles CallBack_Button.Click
        ' Reading Tag throws when SelectedNode is Nothing, so the Catch is the check for a missing
        ' selection.
        If TreeView1.Nodes.Count = 0 Then
            MsgBox("Please add menu items",, "Retro C Ide")
            Exit Sub
        End If
        Try
            callback_function = TreeView1.SelectedNode.Tag
        Catch ex As Exception
            MsgBox("Please select a menu item to before adding callback function",, "Retro C IDE")
            Exit Sub
        End Try


        ' The node's Tag reaches the modal dialog through the shared callback_function, and the
        ' value left there after ShowDialog returns is written back to the same node.
        CallBackFunctionsForm.ShowDialog()
        TreeView1.SelectedNode.Tag = callback_function
        ' This runs after the Tag is written, so the node can keep Nothing while the shared
        ' variable holds "".
        If callback_function Is Nothing Then callback_function = ""

    End Sub
    ''' <summary>
    ''' Asks the name as the Save handlers do; Cancel leaves "".
    ''' </summary>
    Private Sub get_project_name()
        Project_Name = InputBox("Input Project Name", "New Project")
    End Sub
    ''' <summary>
    ''' Empties every objects() slot, as read_project's ReDim does.
    ''' </summary>
    Private Sub clear_all_objects()
        ReDim objects(120)
    End Sub
    Private Sub new_proj()
        ' The current project stays untouched when the prompt is cancelled or left blank.
        get_project_name()
        If Project_Name <> "" Then
            clear_project()
            ProjectName_TextBox.Text = Project_Name
        End If
    End Sub
    ''' <summary>
    ''' Empties code, scratchpad, object list, menu tree and objects(); the caller sets the new name
    ''' afterwards.
    ''' </summary>
    Private Sub clear_project()
        code_TextBox.Text = ""
        scratchpad_TextBox.Text = ""
        Objects_ListBox.Items.Clear()
        TreeView1.Nodes.Clear()
        clear_all_objects()
    End Sub
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        new_proj()
    End Sub
    Private Sub NewToolStripButton_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click
        new_proj()
    End Sub

    Private Sub User_code_CheckedChanged(sender As Object, e As EventArgs) Handles User_Code_CheckBox.CheckedChanged
        ' Skipped while loading so that restoring a project's checkbox state does not clear code
        ' or open a dialog.
        If loading = True Then Exit Sub

        ' code_TextBox is cleared whether the box was ticked or unticked.
        code_TextBox.Text = ""
        ' The checkbox caption holds the chosen file's full path. Unticking clears it; ticking
        ' asks for a file starting in the sourcedir setting. Cancelling the dialog leaves the box
        ' ticked with its old caption.
        If Me.User_Code_CheckBox.Checked = False Then
            Me.User_Code_CheckBox.Text = ""
            Exit Sub
        End If

        OpenFileDialog1.InitialDirectory = My.Settings.sourcedir
        ' Pre-fills the dialog's name box with *.c.
        OpenFileDialog1.FileName = "*.c"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            User_Code_CheckBox.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub User_Include_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles User_Include_CheckBox.CheckedChanged
        If loading = True Then Exit Sub
        code_TextBox.Text = ""
        If Me.User_Include_CheckBox.Checked = False Then
            Me.User_Include_CheckBox.Text = ""
            Exit Sub
        End If
        OpenFileDialog1.InitialDirectory = My.Settings.includedir
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Uses the file name without its folder, so a chosen gui.h becomes #include <gui.h>.
            ' Cancelling the dialog leaves the box ticked with its old caption.
            User_Include_CheckBox.Text = "#include <" + OpenFileDialog1.SafeFileName + ">"
        End If

    End Sub


    Private Sub WeeGUI_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles WeeGUI_CheckBox.CheckedChanged
        ' Ticking sets the window corners to 1,1 and 78,22, hides the header file, title, sub-item
        ' and callback controls, and splits the space between scratchpad and code. Unticking
        ' restores those controls and gives code_TextBox the freed space. The corner values stay
        ' as they are after unticking.
        If Me.WeeGUI_CheckBox.Checked = True Then
            x1_NumericUpDown.Value = 1
            y1_NumericUpDown.Value = 1
            x2_NumericUpDown.Value = 78
            y2_NumericUpDown.Value = 22

            HeaderFilesGroupBox.Visible = False
            Label5.Visible = False
            title_TextBox.Visible = False
            scratchpad_TextBox.Visible = True
            scratchpad_TextBox.Top = 150
            scratchpad_TextBox.Height = 290
            scratchpad_Label.Visible = True
            scratchpad_TextBox.Update()
            code_TextBox.Top = 445
            code_TextBox.Height = 200
            AddSubItemButton.Visible = False
            CallBack_Button.Visible = False
        Else
            HeaderFilesGroupBox.Visible = True
            Label5.Visible = True
            title_TextBox.Visible = True
            scratchpad_TextBox.Visible = False
            scratchpad_Label.Visible = False
            code_TextBox.Top = 320
            code_TextBox.Height = 320
            AddSubItemButton.Visible = True
            CallBack_Button.Visible = True
        End If

    End Sub

    Private Sub scratchpad_Label_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        SendKeys.Send(ChrW(16) & "-")
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        ' Asks for a name only when none is set; a blank or cancelled answer stops the save before
        ' save_Project runs.
        If Project_Name = "" Then
            Project_Name = InputBox("Input Project Name", "Retro C IDE - Project ")
            If Project_Name = "" Then
                MsgBox("Can Not save project without a Project Name",, "Retro C IDE ")
                Exit Sub
            End If
        End If

        save_Project()
    End Sub
    Private Sub WeeGUIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeeGUIToolStripMenuItem.Click
        ' Shell starts the browser from a fixed install path with the WeeGUI documentation page as
        ' its argument, and returns without waiting for it.
        Shell("C:\Program Files\Internet Explorer\iexplore.exe https://github.com/blondie7575/WeeGUI/blob/master/Documentation.md", AppWinStyle.NormalFocus)

    End Sub

End Class
