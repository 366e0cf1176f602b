' Handles the main form's menu, toolbar and control events for building a text-screen user
' interface and its C code. The target radio buttons reconfigure the header choice, the 80-column
' option, the coordinate ranges and the colour lists. The toolbar and menu commands hand off to
' generate_code, save_code, code_clipboard, run_compiler, run_emulator and do_all. The menu-tree
' buttons edit TreeView1 directly. The object editor moves values between the shared objects array
' and the editing controls: the prep_ routines show only the controls a type uses and reload a
' stored object when given an index other than -1, and save_object writes the controls back.
Imports WindowsApplication1.Module2.GlobalVariables


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    
    Private Sub CiderPressWebSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CiderPressWebSiteToolStripMenuItem.Click

        ' Shell starts the browser executable at a fixed path and passes the address as its
        ' command-line argument, with the new window focused; the other link handlers below work
        ' the same way.
        Call Shell("C:\Program Files\Internet Explorer\iexplore.exe www.a2ciderpress.com", AppWinStyle.NormalFocus)
    End Sub

    Private Sub AppleWinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppleWinToolStripMenuItem.Click

        Call Shell("C:\Program Files\Internet Explorer\iexplore.exe https://github.com/AppleWin/AppleWin", AppWinStyle.NormalFocus)
    End Sub

    Private Sub AltirraAtariEmulatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AltirraAtariEmulatorToolStripMenuItem.Click

        Call Shell("C:\Program Files\Internet Explorer\iexplore.exe http://www.virtualdub.org/altirra.html", AppWinStyle.NormalFocus)
    End Sub

    Private Sub ViceCommodoreEmulatorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViceCommodoreEmulatorsToolStripMenuItem.Click

        Call Shell("C:\Program Files\Internet Explorer\iexplore.exe http://vice-emu.sourceforge.net/index.html#vice", AppWinStyle.NormalFocus)

    End Sub

    Private Sub AboutRetroCIDEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutRetroCIDEToolStripMenuItem.Click

        ' Show opens the about form modeless, so the main form stays usable while it is open.
        RCIDE_about.Show()
    End Sub

    Private Sub SaveProjectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveProjectToolStripMenuItem.Click
        'save project in ini

        If Project_Name = "" Then
            ' A name is asked for only when none is set yet; a cancelled InputBox returns an empty
            ' string, so cancelling is treated like a blank entry.
            Project_Name = InputBox("Input Project Name", "Retro C IDE - Project ")
            If Project_Name = "" Then
                MsgBox("Can Not save project without a Project Name", , "Retro C IDE ")
                Exit Sub
            End If
        End If

        ' Reached only with a non-empty Project_Name, either the existing one or the one just
        ' entered.
        save_Project()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click


        ' Close still raises the form's closing events, so any closing handling runs after the Yes
        ' answer.
        If MsgBox("Do you want to quit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Me.Close()

    End Sub
    
    ''' <summary>
    ''' The Handles list makes the menu item and the toolbar button share this one handler.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click

        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' later relative paths are unaffected by where the user browsed.
        OpenFileDialog1.InitialDirectory = My.Settings.sourcedir
        ' Pre-filling the name box with a wildcard starts the listing filtered to .rci project
        ' files.
        OpenFileDialog1.FileName = ("*.rci")
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The current project is cleared as new_proj does, and read from the start's target, C64,
            ' so that every target handler finds the colour lists it expects.
            clear_project()
            ' Setting Checked raises CheckedChanged only when the value actually changes, so if
            ' this target was already checked its handler does not run again here.
            c64ts_RadioButton.Checked = True
            load_filename = OpenFileDialog1.FileName
            ' read_project takes its path from the shared load_filename rather than from a
            ' parameter, so the name is set first.
            read_project()

        End If

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click

        Settings_form.Show()

    End Sub

    Private Sub c64ts_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles c64ts_RadioButton.CheckedChanged

        ' CheckedChanged also fires when a target is unchecked; only the newly checked target
        ' reconfigures the form.
        If c64ts_RadioButton.Checked = True Then
            c64_hdr_RadioButton.Checked = True
            c64_hdr_RadioButton.Text = "#include <tuilib.h>"
            Cols80_CheckBox.Checked = False
            ' This target allows 40 columns only; clearing a checked box fires
            ' Cols80_CheckBox_CheckedChanged, which brings the x maxima back to 35 and 39.
            Cols80_CheckBox.Enabled = False
            ' Code generated for the previous target is cleared.
            code_TextBox.Text = ""
            Call commodore_colorbox()
        End If


    End Sub

    Private Sub c128ts_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles c128ts_RadioButton.CheckedChanged

        If c128ts_RadioButton.Checked = True Then
            c64_hdr_RadioButton.Checked = True
            ' Checking the box fires Cols80_CheckBox_CheckedChanged only if it was unchecked; the
            ' next two lines set the same 75 and 79 maxima so they hold even when no event fires.
            Cols80_CheckBox.Checked = True
            Cols80_CheckBox.Enabled = True

            x1_NumericUpDown.Maximum = 75
            x2_NumericUpDown.Maximum = 79

            Call commodore_colorbox()
            ' The c64_hdr_RadioButton option is reused for this target, with only its label
            ' changed to the 128 include.
            c64_hdr_RadioButton.Text = "#include <tuilib128.h>"
            code_TextBox.Text = ""
        End If

    End Sub

    Private Sub plus4ts_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles plus4ts_RadioButton.CheckedChanged

        If plus4ts_RadioButton.Checked = True Then
            ' This target has its own header option and stays at 40 columns.
            cplus4_hdr_RadioButton.Checked = True
            Cols80_CheckBox.Checked = False
            Cols80_CheckBox.Enabled = False


            Call commodore_colorbox()
            code_TextBox.Text = ""
        End If

    End Sub

    Private Sub Applets_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Applets_RadioButton.CheckedChanged

        If Applets_RadioButton.Checked = True Then
            ' Checking this target allows and checks 80 columns and shows WeeGUI_CheckBox;
            ' unchecking it only hides that check box.
            apple_hdr_RadioButton.Checked = True
            Cols80_CheckBox.Checked = True
            Cols80_CheckBox.Enabled = True

            x1_NumericUpDown.Maximum = 75
            x2_NumericUpDown.Maximum = 79
            WeeGUI_CheckBox.Visible = True

            code_TextBox.Text = "" 'remove earlier code to prevent duplication of lib header in code
        Else
            WeeGUI_CheckBox.Visible = False

        End If

        ' These lines run on both check and uncheck, so the colour lists and their labels are
        ' hidden either way; the Atarits and Oricts handlers set them visible again.
        color_ListBox.Visible = False
        bgcolor_ListBox.Visible = False
        fgl_atari_ListBox.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False

    End Sub

    Private Sub Atarits_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Atarits_RadioButton.CheckedChanged

        If Atarits_RadioButton.Checked = True Then
            atari_hdr_RadioButton.Checked = True
            Cols80_CheckBox.Checked = False
            Cols80_CheckBox.Enabled = False
            code_TextBox.Text = ""
            x1_NumericUpDown.Minimum = 0   'for atari fist column is 0. But in tuilib, treeview active colour is 1  to 38
            ' Row limits for this target; when Oricts_RadioButton is unchecked, its Else branch
            ' puts y1's maximum back to 20.
            y1_NumericUpDown.Maximum = 21
            y2_NumericUpDown.Maximum = 24


            Call atari_colorbox()
        Else
            ' SelectedIndex is reset before Clear so no stale selection remains, and Update
            ' repaints the emptied list at once.
            fgl_atari_ListBox.SelectedIndex = -1
            fgl_atari_ListBox.Items.Clear()
            fgl_atari_ListBox.Update()

        End If

        ' These lines run in both branches, undoing the hiding done by the Applets handler.
        color_ListBox.Visible = True
        bgcolor_ListBox.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label8.Visible = True

    End Sub

    ''' <summary>
    ''' The Atari's 16 hues go into the text list, and its luminances into both background lists:
    ''' generate_code multiplies the luminance index by 6, so the three steps are 0, 6 and 12.
    ''' </summary>
    Private Sub atari_colorbox()
        ' One array feeds both the background and the foreground lists, so their indices line up.
        Dim luminances() As String = {"0", "6", "12"}
        color_ListBox.Items.Clear()
        bgcolor_ListBox.Items.Clear()
        fgl_atari_ListBox.Items.Clear()
        color_ListBox.Items.AddRange(New Object() {"GRAY", "GOLD", "ORANGE", "RED-ORANGE", "PINK", "PURPLE", "PURPLE-BLUE", "BLUE", "BLUE 2", "LIGHT BLUE", "TURQUOISE", "GREEN-BLUE", "GREEN", "YELLOW-GREEN", "ORANGE-GREEN", "LIGHT ORANGE"})
        bgcolor_ListBox.Items.AddRange(luminances)
        fgl_atari_ListBox.Items.AddRange(luminances)
        color_ListBox.SelectedIndex = 9 ' default hue is light blue
        bgcolor_ListBox.SelectedIndex = 1
        ' The defaults pick the middle entry for the background and the last for the foreground.
        fgl_atari_ListBox.SelectedIndex = 2

        Label6.Text = "Hue:"
        bgcolor_ListBox.Height = 100 ' shortened so that the foreground list shows beneath it
        fgl_atari_ListBox.Visible = True
        Label8.Visible = True
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        'save code if wee gui not click else save for clipboard paste

        If WeeGUI_CheckBox.Checked = True Then
            code_clipboard()
        Else
            save_code()
            Exit Sub

        End If




    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        'compile
        run_compiler()


    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        'run emulator 
        run_emulator()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        'generate code
        generate_code()
    End Sub

    Private Sub GenerateCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenerateCodeToolStripMenuItem.Click

        generate_code()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click

        Settings_form.Show()

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click

        'run ciderpress
        If My.Settings.CiderPress = Nothing Then
            MsgBox("CiderPress needs to be set up in Settings", , "CiderPress Settings")
            Exit Sub
        End If
        ' The command line is the configured program followed by the configured file as its
        ' argument.
        Call Shell(My.Settings.CiderPress & " " & My.Settings.CiderPressFile, AppWinStyle.NormalFocus)


    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click

        'run filezilla
        If My.Settings.FileZilla = Nothing Then
            MsgBox("FileZilla needs to be set up in Settings", , "FileZilla Settings")
            Exit Sub
        End If

        Call Shell(My.Settings.FileZilla & " " & My.Settings.FileZillaFile, AppWinStyle.NormalFocus)


    End Sub

    Private Sub TUICLibraryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TUICLibraryToolStripMenuItem.Click

        Call Shell("C:\Program Files\Internet Explorer\iexplore.exe https://sites.google.com/site/tuiclibrary/", AppWinStyle.NormalFocus)

    End Sub

    Private Sub SaveCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveCodeToolStripMenuItem.Click

        save_code()
    End Sub

    Private Sub AddMenu_Button_Click(sender As Object, e As EventArgs) Handles AddMenu_Button.Click
        'add menu treeview
        Dim my_text As String

        my_text = InputBox("Input main menu item", "Retro C IDE - Add Menu ")

        ' A cancelled or blank entry adds nothing.
        If my_text = "" Then
            Exit Sub
        Else

            ' Nodes.Add on the tree itself creates a top-level node, which is a main menu item.
            TreeView1.Nodes.Add(my_text)

        End If


    End Sub

    Private Sub AddSubItemButton_Click(sender As Object, e As EventArgs) Handles AddSubItemButton.Click

        Dim my_text As String

        If TreeView1.Nodes.Count = 0 Then
            MsgBox("There are no nodes to add a child menu", , "Retro C IDE")

            Exit Sub
        End If


        my_text = InputBox("Input sub-menu item", "Retro C IDE")

        If my_text = "" Then
            Exit Sub
        Else
            Try
                ' SelectedNode is Nothing when no node is selected, and the exception from that is
                ' turned into the prompt below. A selected sub-item also accepts children, so
                ' nesting can go deeper than two levels.
                TreeView1.SelectedNode.Nodes.Add(my_text)
                ' ExpandAll makes the new child visible.
                TreeView1.ExpandAll()

            Catch ex As Exception

                MsgBox("Please select a main menu item to add submenu item to", , "Retro C IDE Message")
            End Try
        End If


    End Sub

    Private Sub RemoveMenuButton_Click(sender As Object, e As EventArgs) Handles RemoveMenuButton.Click

        If TreeView1.Nodes.Count = 0 Then

            MsgBox("Please add menu items", , "Retro C Ide")
            Exit Sub
        End If


        Try
            ' Removing a node also removes all of its children. With nothing selected the call
            ' fails and the Catch shows the prompt.
            TreeView1.SelectedNode.Remove()


        Catch ex As Exception

            MsgBox("Please select a menu item to remove", , "Retro C IDE Message")
        End Try


    End Sub

    Private Sub RenameMenuButton_Click(sender As Object, e As EventArgs) Handles RenameMenuButton.Click

        Dim my_text As String

        If TreeView1.Nodes.Count = 0 Then

            MsgBox("Please add menu items", , "Retro C Ide")
            Exit Sub
        End If


        ' The new text is asked for before the selection is checked, so with no node selected the
        ' user types a name and only then sees the prompt.
        my_text = InputBox("Rename menu text", "")
        If my_text = "" Then
            Exit Sub
        Else
            Try
                TreeView1.SelectedNode.Text = my_text
            Catch ex As Exception
                MsgBox("Please select a menu item to rename")
            End Try
        End If

    End Sub

    Private Sub Cols80_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles Cols80_CheckBox.CheckedChanged

        If Cols80_CheckBox.Checked = True Then
            x1_NumericUpDown.Maximum = 75
            x2_NumericUpDown.Maximum = 79

        Else
            ' Lowering Maximum also lowers a larger current Value to it; for example, x2 at 79
            ' becomes 39.
            x1_NumericUpDown.Maximum = 35
            x2_NumericUpDown.Maximum = 39

            If x2_NumericUpDown.Value > 39 Then
                x2_NumericUpDown.Value = 39
            End If
        End If
    End Sub

    Private Sub Button1_Click_4(sender As Object, e As EventArgs)
        'for testing and debigging purposes
        TreeView1.Nodes.Add("Edit")
        TreeView1.Nodes.Add("Settings")
        TreeView1.Nodes.Add("Help")
        TreeView1.Nodes.Add("Quit")


    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        'button to do it all
        ' generate_code(), save code in clipboard, run compiler, and run emulator
        ' for wee gui. else generate code, save to file, run compiler, and run emulator.

        If WeeGUI_CheckBox.Checked = True Then
            generate_code()
            ' Update repaints the text box with the freshly generated code before the clipboard
            ' copy and the emulator start, which run on the same UI thread.
            code_TextBox.Update()
            code_clipboard()
            run_emulator()
        Else
            do_all() 'generate code, save code, compile and run emulator
        End If

    End Sub

    Private Sub Oricts_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles Oricts_RadioButton.CheckedChanged

        If Oricts_RadioButton.Checked = True Then
            Oric_hdr_RadioButton.Checked = True
            Cols80_CheckBox.Checked = False
            Cols80_CheckBox.Enabled = False
            fgl_atari_ListBox.Visible = False
            ' With the foreground luminance list hidden, the background list is lengthened and
            ' moved to a fixed point on the form.
            bgcolor_ListBox.Height = 260 ' adjust length of background box to fit into ide
            bgcolor_ListBox.Location = New System.Drawing.Point(365, 40)
            Label6.Text = "Text:"
            Label8.Visible = False
            color_ListBox.Visible = True ' refresh colour list boxes
            bgcolor_ListBox.Visible = True
            Label6.Visible = True
            Label7.Visible = True

            color_ListBox.Items.Clear()
            bgcolor_ListBox.Items.Clear()

            color_ListBox.Items.Add("BLACK")
            color_ListBox.Items.Add("RED")
            color_ListBox.Items.Add("GREEN")
            color_ListBox.Items.Add("YELLOW")
            color_ListBox.Items.Add("BLUE")
            color_ListBox.Items.Add("MAGENTA")
            color_ListBox.Items.Add("CYAN")
            color_ListBox.Items.Add("WHITE")
            color_ListBox.SelectedIndex = 7 ' default text is white


            bgcolor_ListBox.Items.Add("BLACK")
            bgcolor_ListBox.Items.Add("RED")
            bgcolor_ListBox.Items.Add("GREEN")
            bgcolor_ListBox.Items.Add("YELLOW")
            bgcolor_ListBox.Items.Add("BLUE")
            bgcolor_ListBox.Items.Add("MAGENTA")
            bgcolor_ListBox.Items.Add("CYAN")
            bgcolor_ListBox.Items.Add("WHITE")
            bgcolor_ListBox.SelectedIndex = 4 'default bg is blue

            ' For this target positions start at column 2 and row 1; for example, x1 = 0 becomes 2
            ' and y1 = 0 becomes 1 before the new minimums are set.
            If x1_NumericUpDown.Value < 2 Then
                x1_NumericUpDown.Value = 2
            End If
            x1_NumericUpDown.Minimum = 2

            If y1_NumericUpDown.Value < 1 Then
                y1_NumericUpDown.Value = 1
            End If

            y1_NumericUpDown.Minimum = 1
            ' Row limits for this target are y1 up to 24 and y2 up to 27.
            y1_NumericUpDown.Maximum = 24
            y2_NumericUpDown.Maximum = 27

            code_TextBox.Text = ""
        Else
            ' Leaving this target removes its column and row floors and sets x1 and y1 to 0, so
            ' the window's start position is reset.
            x1_NumericUpDown.Minimum = 0
            x1_NumericUpDown.Value = 0
            y1_NumericUpDown.Minimum = 0
            y1_NumericUpDown.Value = 0
            y1_NumericUpDown.Maximum = 20
            y2_NumericUpDown.Maximum = 24


        End If
    End Sub

    Private Sub EasyBuildToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EasyBuildToolStripMenuItem.Click
        do_all()
    End Sub

    Public Sub treeView1_NodeMouseDoubleClick(ByVal sender As Object,
                                          ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseDoubleClick

        ' A double-click on a menu node is routed to CallBack_Button_Click, passing the tree's
        ' event arguments along.
        CallBack_Button_Click(sender, e)


    End Sub

    Private Sub save_object(index As Integer)

        ' The editor controls are copied into objects(index); nothing here resizes the array, so
        ' the index must already be within it.
        objects(index).x = Object_X_NumericUpDown.Value
        objects(index).y = Object_Y_NumericUpDown.Value
        objects(index).height = Height_NumericUpDown.Value
        objects(index).width = width_NumericUpDown.Value
        ' Colour is always stored as 1; state starts at 0 and is overwritten only for number
        ' boxes.
        objects(index).color = 1
        objects(index).state = 0

        ' Number boxes (type index 2) reuse state for the minimum and height for the maximum, and
        ' prep_numberbox reads them back the same way; for example, a range of 0 to 99 stores
        ' state 0 and height 99.
        If Object_Types_ListBox.SelectedIndex = 2 Then
            objects(index).state = Min_NumericUpDown.Value
            objects(index).height = max_NumericUpDown.Value
        End If

        objects(index).caption = Object_TextBox.Text

        If value_TextBox.Text = "" Then
            objects(index).data = ""
        Else
            objects(index).data = value_TextBox.Text
        End If


        ' The type string depends on the position in Object_Types_ListBox, so that list's order
        ' must match label through progressbar at 0 to 7; any other index leaves the previous type
        ' in place.
        If Object_Types_ListBox.SelectedIndex = 0 Then
            objects(index).type = "label"
        ElseIf Object_Types_ListBox.SelectedIndex = 1 Then
            objects(index).type = "simpletext"
        ElseIf Object_Types_ListBox.SelectedIndex = 2 Then
            objects(index).type = "numbox"
        ElseIf Object_Types_ListBox.SelectedIndex = 3 Then
            objects(index).type = "listbox"
        ElseIf Object_Types_ListBox.SelectedIndex = 4 Then
            objects(index).type = "button"
        ElseIf Object_Types_ListBox.SelectedIndex = 5 Then
            objects(index).type = "rectangle"
        ElseIf Object_Types_ListBox.SelectedIndex = 6 Then
            objects(index).type = "checkbox"
        ElseIf Object_Types_ListBox.SelectedIndex = 7 Then
            objects(index).type = "progressbar"
        End If


        ' Every object is placed in window win1.
        objects(index).window = "win1"

        ' The callback defaults to the literal text NULL. Only a button with a non-empty callback
        ' name stores that name and its default-quit flag; other objects keep whatever def_quit
        ' they had before.
        objects(index).callback = "NULL"
        If Object_Types_ListBox.SelectedIndex = 4 Then
            If callback_TextBox.Text <> "" Then
                objects(index).callback = callback_TextBox.Text
                objects(index).def_quit = object_default_quit_CheckBox.Checked
            End If
        End If

    End Sub

    Private Sub Add_Object_Button_Click(sender As Object, e As EventArgs) Handles Add_Object_Button.Click

        ' Text is empty when no type is selected.
        If Object_Types_ListBox.Text = "" Then
            MsgBox("Please select an object type", , "Retro C IDE add object")
            Exit Sub
        Else
            Objects_ListBox.Items.Add(Object_Types_ListBox.Text & " : " & Object_TextBox.Text)
            Dim index As Integer

            ' The index is the list's Count taken after the Add, so the first object is saved to
            ' objects(1) and the second to objects(2).
            index = Objects_ListBox.Items.Count
            save_object(index)
        End If
    End Sub

    Private Sub prep_label(index As Integer)
        ' A label edits only its caption and position; the width of 0 and height of 1 set below
        ' are what save_object stores for it.
        Object_TextBox.Text = "label"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = False
        value_TextBox.Visible = False
        value_TextBox.Text = ""
        width_Label.Visible = False
        width_NumericUpDown.Visible = False
        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        Height_NumericUpDown.Value = 1
        ' Minimum is lowered before Value is set to 0, because a Value below Minimum throws.
        width_NumericUpDown.Minimum = 0
        width_NumericUpDown.Value = 0
        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False
        ' An index of -1 means a new object with defaults; any other index loads the stored
        ' caption and position.
        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption
            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
        End If
    End Sub

    Private Sub prep_simpletext(index As Integer)


        Object_TextBox.Text = "text"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = True
        value_Label.Update()
        value_TextBox.Visible = True

        width_Label.Visible = True
        ' Width may not exceed the window's inner width, x2 - x1 - 2; for example, x1 = 0 and x2 =
        ' 39 give 37.
        width_NumericUpDown.Maximum = x2_NumericUpDown.Value - x1_NumericUpDown.Value - 2
        width_NumericUpDown.Visible = True


        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        Height_NumericUpDown.Value = 1

        width_NumericUpDown.Minimum = 1
        width_NumericUpDown.Maximum = x2_NumericUpDown.Value - x1_NumericUpDown.Value - 2
        ' The default width is 5 unless the window is narrower; for example, a maximum of 3 gives
        ' 3.
        width_NumericUpDown.Value = Math.Min(5, width_NumericUpDown.Maximum)

        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption
            value_TextBox.Text = objects(index).data
            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            ' The stored width must lie between 1 and the current inner width, or the assignment
            ' throws.
            width_NumericUpDown.Value = objects(index).width
            ' The default-quit flag and the callback are loaded even though their controls stay
            ' hidden for this type.
            object_default_quit_CheckBox.Checked = objects(index).def_quit
            callback_TextBox.Text = objects(index).callback
        End If

    End Sub

    Private Sub prep_numberbox(index As Integer)
        Object_TextBox.Text = "numbox"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = True
        value_TextBox.Visible = True
        width_Label.Visible = True
        width_NumericUpDown.Visible = True
        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        Height_NumericUpDown.Value = 1
        width_NumericUpDown.Minimum = 1
        ' Width is the number of digits, from 1 to 4.
        width_NumericUpDown.Maximum = 4
        width_NumericUpDown.Value = 2
        Min_Label.Visible = True
        Min_NumericUpDown.Visible = True
        max_Label.Visible = True
        max_NumericUpDown.Visible = True

        If Object_Types_ListBox.SelectedIndex = 2 Then
            ' The largest value allowed is the largest number with that many digits; the default
            ' width of 2 gives 10^2 - 1 = 99.
            max_NumericUpDown.Maximum = (10 ^ width_NumericUpDown.Value) - 1

        End If


        ' An unset maximum of 0 is replaced by the largest value allowed.
        If max_NumericUpDown.Value = 0 Then
            max_NumericUpDown.Value = max_NumericUpDown.Maximum
        End If
        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption
            value_TextBox.Text = objects(index).data
            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            width_NumericUpDown.Value = objects(index).width
            ' The stored state and height hold the minimum and maximum, matching save_object.
            Min_NumericUpDown.Value = objects(index).state
            max_NumericUpDown.Value = objects(index).height
        End If


    End Sub

    Private Sub prep_button(index As Integer)
        callback_Label.Visible = True
        callback_TextBox.Visible = True
        callback_TextBox.Text = ""
        object_default_quit_CheckBox.Visible = True
        object_default_quit_CheckBox.Checked = False
        value_Label.Visible = False
        value_TextBox.Visible = False
        Object_TextBox.Text = "Button"
        ' Width is offered for buttons only when WeeGUI_CheckBox is checked.
        width_Label.Visible = WeeGUI_CheckBox.Checked
        width_NumericUpDown.Visible = WeeGUI_CheckBox.Checked
        width_NumericUpDown.Maximum = 78

        width_NumericUpDown.Minimum = 1

        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        Height_NumericUpDown.Value = 1
        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption

            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            width_NumericUpDown.Value = objects(index).width
            callback_TextBox.Text = objects(index).callback
            object_default_quit_CheckBox.Checked = objects(index).def_quit
        End If
    End Sub

    Private Sub prep_rectangle(index As Integer)
        Object_TextBox.Text = "rectangle    "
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
        Height_NumericUpDown.Value = 2
        ' A rectangle is at least 3 wide and defaults to 3 by 2, with height allowed up to 22.
        width_NumericUpDown.Minimum = 3
        width_NumericUpDown.Maximum = 78
        Height_NumericUpDown.Maximum = 22
        width_NumericUpDown.Value = 3
        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption
            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            width_NumericUpDown.Value = objects(index).width
            Height_NumericUpDown.Value = objects(index).height
        End If
    End Sub

    Private Sub prep_progressbar(index As Integer)
        Object_TextBox.Text = "progressbar"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = False
        value_TextBox.Visible = False
        value_TextBox.Text = ""
        width_Label.Visible = True
        width_NumericUpDown.Visible = True
        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        width_NumericUpDown.Minimum = 3
        width_NumericUpDown.Maximum = 78
        ' The default width is 10, within 3 to 78; the hidden height control keeps whatever value
        ' the previous type left in it.
        width_NumericUpDown.Value = 10
        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption

            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
            width_NumericUpDown.Value = objects(index).width
            ' Height is loaded even though its control is hidden, so save_object writes the stored
            ' value back unchanged.
            Height_NumericUpDown.Value = objects(index).height
        End If

    End Sub

    Private Sub prep_checkbox(index As Integer)
        Object_TextBox.Text = "check box"
        callback_Label.Visible = False
        callback_TextBox.Visible = False
        object_default_quit_CheckBox.Visible = False
        value_Label.Visible = False
        value_TextBox.Visible = False
        value_TextBox.Text = ""
        width_Label.Visible = False
        width_NumericUpDown.Visible = False
        Height_Label.Visible = False
        Height_NumericUpDown.Visible = False
        Height_NumericUpDown.Value = 1
        ' As for labels, Minimum drops to 0 before Value is set to 0, and only the caption and
        ' position are edited.
        width_NumericUpDown.Minimum = 0
        width_NumericUpDown.Value = 0
        Min_Label.Visible = False
        Min_NumericUpDown.Visible = False
        max_Label.Visible = False
        max_NumericUpDown.Visible = False

        If index <> -1 Then
            Object_TextBox.Text = objects(index).caption

            Object_X_NumericUpDown.Value = objects(index).x
            Object_Y_NumericUpDown.Value = objects(index).y
        End If

    End Sub
End Class
