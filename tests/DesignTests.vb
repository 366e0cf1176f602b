Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>The design jobs of the main window, run through its controls.</summary>
Public Class DesignTests

    ''' <summary>
    ''' The generated text is compared with its line ends included, so every expected fragment is
    ''' joined with vbCrLf.
    ''' </summary>
    Private Shared ReadOnly NL As String = vbCrLf

    <Fact>
    Public Sub GenerateCodeWritesTheCProgramOfMenusCallbacksAndObjects()
        ' Generating from the menu and from ToolStripButton4 must give the same text. The box is
        ' emptied between the two runs, so the equality cannot come from the first one.
        Using w = Start()
            AddDesign(w)
            w.GenerateCodeToolStripMenuItem.PerformClick()
            Dim code = w.code_TextBox.Text
            w.code_TextBox.Text = ""
            w.ToolStripButton4.PerformClick()
            Assert.Equal(code, w.code_TextBox.Text)

            Assert.StartsWith("#include <stdio.h>" & NL & "#include <conio.h>" & NL & "#include <string.h>" & NL & "#include <stdlib.h>" & NL & "#include <tuilib.h>" & NL, code)
            Assert.Contains("void do_quit(void *p) {" & NL & "    ((tgui_Window *)p)->quitflag = 1;" & NL & "}" & NL, code)
            ' C needs a function declared before it is used, so do_quit and rci_quit must come
            ' before main for main to reference them without prototypes.
            Assert.True(code.IndexOf("void do_quit") < code.IndexOf("void rci_quit") AndAlso code.IndexOf("void rci_quit") < code.IndexOf("void main()"))
            ' The window arguments are x1, y1, x2, y2, the colour, 1 for the checked base type,
            ' and the title. Every caption is written as a C literal ending in an explicit \0.
            Assert.Contains("    bgcolor(COLOR_BLUE);" & NL & "    win1=newwindow(0, 0, 39, 23, COLOR_WHITE, 1, ""Window\0"");", code)
            Assert.Contains("    addmenu(win1, ""File\0"",NULL);" & NL & "    addmenuitem(win1, 0, ""Open \0"", NULL);" & NL & "    addmenuitem(win1, 0, ""Quit \0"", do_quit);" & NL & "    showmenu(win1);", code)
            ' The fields after x and y are width and height. The label gets 0 and 1, the OK button
            ' 1 and 1, and the numbox 3 and 99, where 99 is its maximum kept in height. Then come
            ' the colour, caption, an empty string, the type, the window and the callback or NULL.
            Assert.Contains("    newobject( 2, 3, 0, 1, COLOR_WHITE, 0, ""Hello\0"", ""\0"", label, win1, NULL);" & NL &
                            "    newobject( 4, 5, 1, 1, COLOR_WHITE, 0, ""OK\0"", ""\0"", button, win1, rci_quit);" & NL &
                            "    newobject( 6, 7, 3, 99, COLOR_WHITE, 0, ""n\0"", ""\0"", numbox, win1, NULL);" & NL &
                            "    newobject( 8, 9, 4, 5, COLOR_WHITE, 0, ""list\0"", ""\0"", listbox, win1, NULL);" & NL &
                            "    showallobjects(win1);", code)
            Assert.Contains("    do {" & NL & "        processmenu(win1);" & NL & "    } while(win1->quitflag==0);" & NL & "    closewindow(win1);", code)
            ' The text ends at this marker, with no line break after it.
            Assert.EndsWith("}  //End Of main", code)

            ' A project saved without the base type (the box is hidden) gives 0 in its place.
            w.basetype_CheckBox.Checked = False
            ' Unchecking basetype alone empties the code box, so the code is generated again here,
            ' and the base-type argument becomes 0.
            w.ToolStripButton4.PerformClick()
            Assert.Contains("win1=newwindow(0, 0, 39, 23, COLOR_WHITE, 0, ""Window\0"");", w.code_TextBox.Text)

            ' Callback code that holds "~" itself is written whole.
            SetCallback(w, w.TreeView1.Nodes(0).Nodes(0), "do_open", "void do_open(void *p) { mask = ~mask; }")
            ' A tag holds name~code, as the double-click test shows, so a "~" inside the body must
            ' not split it; the whole body comes out intact.
            w.ToolStripButton4.PerformClick()
            Assert.Contains("void do_open(void *p) { mask = ~mask; }" & NL, w.code_TextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WeeGUIGeneratesApplesoftBasic()
        Using w = Start()
            w.Applets_RadioButton.Checked = True
            w.WeeGUI_CheckBox.Checked = True
            AddMenu(w, "File")
            AddObject(w, "label", "Hello", 2, 3)
            AddObject(w, "checkbox", "Sound", 4, 5)
            ' BASIC lines appear in build order, not number order: views in the 60100s, labels in
            ' the 60300s, menu buttons calling back from 11000, and controls from 12000. Each
            ' block ends in a RETURN line. The window is pinned to 1, 1, 78, 22, and the checkbox
            ' callback flips VC between 0 and 1.
            w.ToolStripButton4.PerformClick()
            Assert.Equal("10  print chr$(4)""brun weegui""" & NL &
                         "15 gosub 60000 : gosub 60300" & NL &
                         "60000 REM VIEWS (controls)" & NL &
                         "60101 & sel(0)" & NL &
                         "60300 REM LABELS" & NL &
                         "60301 & sel(0)" & NL &
                         "60005 &WINDW(0,1,1, 1, 78, 22, 78, 22)" & NL &
                         "60020 &BUTTN(1, 1, 1, 15, 11000,""File"")" & NL &
                         "11000 rem callback view 1" & NL &
                         "11999 RETURN" & NL &
                         "60302 & cursr(2, 3) : & PRINT(""Hello"")" & NL &
                         "60102 & chkbx(2, 4, 5, ""Sound"")" & NL &
                         "60103 &sel(2): &STACT(12000)" & NL &
                         "12000 rem view callback toggle chkbx value2" & NL &
                         "12010if VC= 0 then VC= 1 :goto12030" & NL &
                         "12020VC=0" & NL &
                         "12030rem add user beginning code here" & NL &
                         "12999 Return" & NL &
                         "60113 return" & NL &
                         "60312 RETURN" & NL &
                         "100  REM RUN LOOP" & NL &
                         "110  & GET(A%)" & NL &
                         "160  IF A% = 27 THEN  & FOCP" & NL &
                         "170  If A% = 9 Then  & FOCN" & NL &
                         "180  IF A% = 13 THEN  & ACT" & NL &
                         "199 GOTO 100" & NL & NL, w.code_TextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ObjectsAreAddedSelectedEditedCancelledAndRemoved()
        Using w = Start()
            ' Objects_ListBox shows "type : caption". objects is 1-based, so list index i is
            ' objects(i+1); index 1 is objects(2) below.
            AddObject(w, "label", "A", 1, 1)
            AddObject(w, "rectangle", "B", 2, 2, width:=5, height:=3)
            AddObject(w, "simpletext", "C", 3, 3)
            Assert.Equal({"label : A", "rectangle : B", "simpletext : C"}, w.Objects_ListBox.Items.Cast(Of String)())

            w.Objects_ListBox.SelectedIndex = 1
            Assert.Equal("rectangle", w.Object_Types_ListBox.Text)
            Assert.Equal("B", w.Object_TextBox.Text)
            Assert.Equal(5D, w.width_NumericUpDown.Value)
            Assert.Equal(3D, w.Height_NumericUpDown.Value)

            ' While editing, the add, edit and remove buttons are hidden and both lists are
            ' disabled. Saving writes the inputs into objects(2) and the list entry, then restores
            ' the buttons and lists.
            w.Edit_Object_Button.PerformClick()
            Assert.False(w.Add_Object_Button.Visible OrElse w.Edit_Object_Button.Visible OrElse w.Remove_Object_Button.Visible)
            Assert.False(w.Objects_ListBox.Enabled OrElse w.Object_Types_ListBox.Enabled)
            w.Object_TextBox.Text = "B2"
            w.width_NumericUpDown.Value = 7
            w.edit_save_Button.PerformClick()
            Assert.Equal("rectangle : B2", w.Objects_ListBox.Items(1))
            Assert.Equal("B2", objects(2).caption)
            Assert.Equal(7, objects(2).width)
            Assert.True(w.Add_Object_Button.Visible AndAlso w.Objects_ListBox.Enabled)

            ' Cancel reloads the inputs from the stored object, so x goes back to 2 and the
            ' caption to B2. The stored object keeps its values.
            w.Edit_Object_Button.PerformClick()
            w.Object_TextBox.Text = "lost"
            w.Object_X_NumericUpDown.Value = 9
            w.edit_cancel_Button.PerformClick()
            Assert.Equal("B2", w.Object_TextBox.Text)
            Assert.Equal(2D, w.Object_X_NumericUpDown.Value)
            Assert.Equal("B2", objects(2).caption)
            Assert.True(w.Remove_Object_Button.Visible)

            ' With no selection, each button only shows its message. The edit button stays
            ' visible, so edit mode was never entered.
            w.Objects_ListBox.SelectedIndex = -1
            Using d As New Dialogs()
                w.Remove_Object_Button.PerformClick()
                w.Edit_Object_Button.PerformClick()
                Assert.Equal({"Please select an object to remove", "Please select an object to edit"}, d.Messages)
            End Using
            Assert.True(w.Edit_Object_Button.Visible)
            ' Removing the first entry shifts the later ones down a slot: the rectangle moves to
            ' objects(1), the simpletext to objects(2), and the freed objects(3) has type Nothing.
            w.Objects_ListBox.SelectedIndex = 0
            w.Remove_Object_Button.PerformClick()
            Assert.Equal({"rectangle : B2", "simpletext : C"}, w.Objects_ListBox.Items.Cast(Of String)())
            Assert.Equal({"rectangle", "simpletext", Nothing}, {objects(1).type, objects(2).type, objects(3).type})
            w.Objects_ListBox.SelectedIndex = 1
            Assert.Equal("C", w.Object_TextBox.Text)
            w.ToolStripButton4.PerformClick()
            ' The simpletext gets width 5 and height 1 although its AddObject call gave no size,
            ' while the rectangle keeps the width 7 saved by the edit.
            Assert.Contains("    newobject( 2, 2, 7, 3, COLOR_WHITE, 0, ""B2\0"", ""\0"", rectangle, win1, NULL);" & NL &
                            "    newobject( 3, 3, 5, 1, COLOR_WHITE, 0, ""C\0"", ""\0"", simpletext, win1, NULL);" & NL &
                            "    showallobjects(win1);", w.code_TextBox.Text)

            ' After edit and cancel, the list is emptied directly. The edit button then reports
            ' that there are no objects instead of asking for a selection.
            Using d As New Dialogs()
                w.Edit_Object_Button.PerformClick()
                w.edit_cancel_Button.PerformClick()
                w.Objects_ListBox.Items.Clear()
                w.Edit_Object_Button.PerformClick()
                Assert.Equal({"There are not objects to edit"}, d.Messages)
            End Using
            Using d As New Dialogs()
                ' Adding with no type selected only shows a message.
                w.Object_Types_ListBox.SelectedIndex = -1
                w.Add_Object_Button.PerformClick()
                Assert.Equal({"Please select an object type"}, d.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DefaultQuitFunctionGivesTheButtonRciQuit()
        Using w = Start()
            ' Only a button shows the callback box and the default-quit checkbox. Checking the box
            ' fills in rci_quit and locks the callback box; unchecking it empties and unlocks the
            ' callback box.
            w.Object_Types_ListBox.SelectedItem = "button"
            Assert.True(w.callback_TextBox.Visible AndAlso w.object_default_quit_CheckBox.Visible)
            w.object_default_quit_CheckBox.Checked = True
            Assert.Equal("rci_quit", w.callback_TextBox.Text)
            Assert.False(w.callback_TextBox.Enabled)
            AddObject(w, "button", "Quit", 1, 1)
            Assert.Equal("rci_quit", objects(1).callback)
            Assert.True(objects(1).def_quit)
            w.object_default_quit_CheckBox.Checked = False
            Assert.Equal("", w.callback_TextBox.Text)
            Assert.True(w.callback_TextBox.Enabled)
            w.callback_TextBox.Text = "my_press"
            AddObject(w, "button", "Press", 1, 2)
            Assert.Equal("my_press", objects(2).callback)
            ' Selecting the stored Quit button sets the checkbox again from its def_quit.
            w.Objects_ListBox.SelectedIndex = 0
            Assert.True(w.object_default_quit_CheckBox.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxMaximumFollowsItsWidth()
        Using w = Start()
            ' The numbox maximum's upper limit is 10^width − 1: width 2 gives 99 and width 4 gives
            ' 9999. Narrowing to width 3 clamps the value 5000 down to 999. On add, the minimum is
            ' stored in state and the maximum in height.
            w.Object_Types_ListBox.SelectedItem = "numbox"
            Assert.True(w.max_NumericUpDown.Visible AndAlso w.Min_NumericUpDown.Visible)
            Assert.Equal(99D, w.max_NumericUpDown.Maximum)
            Assert.Equal(99D, w.max_NumericUpDown.Value)
            w.width_NumericUpDown.Value = 4
            Assert.Equal(9999D, w.max_NumericUpDown.Maximum)
            w.max_NumericUpDown.Value = 5000
            w.width_NumericUpDown.Value = 3
            Assert.Equal(999D, w.max_NumericUpDown.Value)
            w.Min_NumericUpDown.Value = 2
            AddObject(w, "numbox", "n", 1, 1)
            Assert.Equal({2, 999, 3}, {objects(1).state, objects(1).height, objects(1).width})
        End Using
    End Sub

    <Fact>
    Public Sub ListBoxAndNumberBoxSetTheWidthRangeBeforeTheWidth()
        Using w = Start()
            ' Moving to numbox resets width to 2 and max to 99. Later, selecting the stored
            ' listbox must give back width 6 and the numbox 2 and 99, so each selection sets the
            ' allowed range before the value.
            w.Object_Types_ListBox.SelectedItem = "listbox"
            w.Object_Types_ListBox.SelectedItem = "numbox"
            Assert.Equal({2D, 99D}, {w.width_NumericUpDown.Value, w.max_NumericUpDown.Value})
            AddObject(w, "listbox", "list", 1, 1, width:=6)
            AddObject(w, "numbox", "n", 1, 2)
            Assert.Equal(6, objects(1).width)
            w.Objects_ListBox.SelectedIndex = 1
            w.Objects_ListBox.SelectedIndex = 0
            Assert.Equal(6D, w.width_NumericUpDown.Value)
            w.Objects_ListBox.SelectedIndex = 1
            Assert.Equal({2D, 99D}, {w.width_NumericUpDown.Value, w.max_NumericUpDown.Value})
        End Using
    End Sub

    <Fact>
    Public Sub MenuTreeAddsSubItemsRenamesAndRemovesWithItsMessages()
        Using w = Start()
            ' With no menus, each button gives only its message, and the four messages arrive in
            ' click order.
            w.menu_CheckBox.Checked = True
            Assert.True(w.MenuGroupBox.Visible)
            Using d As New Dialogs()
                w.AddSubItemButton.PerformClick()
                w.RenameMenuButton.PerformClick()
                w.RemoveMenuButton.PerformClick()
                w.CallBack_Button.PerformClick()
                Assert.Equal({"There are no nodes to add a child menu", "Please add menu items", "Please add menu items", "Please add menu items"}, d.Messages)
            End Using
            ' The answers File and Help name the two top menus. With no node selected, the subitem
            ' add stops at its message, and no child named Open appears.
            Using d As New Dialogs("File", "Help", "Open")
                w.AddMenu_Button.PerformClick()
                w.AddMenu_Button.PerformClick()
                w.TreeView1.SelectedNode = Nothing
                w.AddSubItemButton.PerformClick()
                Assert.Equal({"Please select a main menu item to add submenu item to"}, d.Messages)
            End Using
            ' Removing and setting a callback with no selection give their messages. With File
            ' selected, the subitem add takes Load as the child's name.
            Using d As New Dialogs("Load", "")
                w.TreeView1.SelectedNode = Nothing
                w.RemoveMenuButton.PerformClick()
                w.CallBack_Button.PerformClick()
                w.TreeView1.SelectedNode = w.TreeView1.Nodes(0)
                w.AddSubItemButton.PerformClick()
                Assert.Equal({"Please select a menu item to remove", "Please select a menu item to before adding callback function"}, d.Messages)
            End Using
            Assert.Equal({"File", "Help"}, w.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Equal("Load", w.TreeView1.Nodes(0).Nodes(0).Text)
            ' The first rename takes Save. The second gets the empty answer, and the text stays
            ' Save, so an empty name is not applied.
            Using New Dialogs("Save", "")
                w.TreeView1.SelectedNode = w.TreeView1.Nodes(0).Nodes(0)
                w.RenameMenuButton.PerformClick()
                w.RenameMenuButton.PerformClick()
            End Using
            Assert.Equal("Save", w.TreeView1.Nodes(0).Nodes(0).Text)
            w.TreeView1.SelectedNode = w.TreeView1.Nodes(0)
            ' Removing a top node removes its children with it, leaving only Help.
            w.RemoveMenuButton.PerformClick()
            Assert.Equal({"Help"}, w.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            w.menu_CheckBox.Checked = False
            Assert.False(w.MenuGroupBox.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnAMenuItemOpensTheCallbackEditor()
        Using w = Start()
            AddMenu(w, "File")
            Dim node = w.TreeView1.Nodes(0)
            w.TreeView1.SelectedNode = node
            Using New Dialogs(Callback("on_file", "void on_file(void *p) {}"))
                ' The double click is raised by reflection through TreeView's protected
                ' OnNodeMouseDoubleClick, which has no public trigger. The editor's answer ends up
                ' in the node's Tag as name~code.
                GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w.TreeView1, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
            End Using
            Assert.Equal("on_file~void on_file(void *p) {}", node.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub TargetSwitchingSetsHeadersColumnsAndLimits()
        Using w = Start()
            ' C128 puts tuilib128.h in the C64 header slot and starts in 80 columns, with x limits
            ' 75 and 79 and videomode(1) in the code. Unchecking 80 columns lowers the limits to
            ' 35 and 39 and clamps x2 from 79 to 39.
            w.c128ts_RadioButton.Checked = True
            Assert.True(w.c64_hdr_RadioButton.Checked)
            Assert.Equal("#include <tuilib128.h>", w.c64_hdr_RadioButton.Text)
            Assert.True(w.Cols80_CheckBox.Checked AndAlso w.Cols80_CheckBox.Enabled)
            Assert.Equal({75D, 79D}, {w.x1_NumericUpDown.Maximum, w.x2_NumericUpDown.Maximum})
            w.x2_NumericUpDown.Value = 79
            w.ToolStripButton4.PerformClick()
            Assert.Contains("#include <tuilib128.h>", w.code_TextBox.Text)
            Assert.Contains("    videomode(1);" & NL & "    clrscr();", w.code_TextBox.Text)
            w.Cols80_CheckBox.Checked = False
            Assert.Equal({35D, 39D, 39D}, {w.x1_NumericUpDown.Maximum, w.x2_NumericUpDown.Maximum, w.x2_NumericUpDown.Value})

            ' Plus/4 disables the 80-column box and wraps the background colour in p4color.
            w.plus4ts_RadioButton.Checked = True
            Assert.True(w.cplus4_hdr_RadioButton.Checked)
            Assert.False(w.Cols80_CheckBox.Enabled)
            w.ToolStripButton4.PerformClick()
            Assert.Contains("    bgcolor(p4color(COLOR_BLUE));", w.code_TextBox.Text)

            ' Atari lowers the y limits to 21 and 24 and sets colours with _setcolor. The Replace
            ' lets the window colour be written either as 0 or as COLOR_BLACK.
            w.Atarits_RadioButton.Checked = True
            Assert.True(w.atari_hdr_RadioButton.Checked)
            Assert.Equal({21D, 24D}, {w.y1_NumericUpDown.Maximum, w.y2_NumericUpDown.Maximum})
            w.ToolStripButton4.PerformClick()
            Assert.Contains("    _setcolor(2,9,6);" & NL & "    _setcolor(1,0,12);", w.code_TextBox.Text)
            Assert.Contains("COLOR_BLACK, 1, ""Window\0"");", w.code_TextBox.Text.Replace("0, 0, 39, 23, 0, ", "0, 0, 39, 23, COLOR_BLACK, "))

            ' Oric raises the x1 and y1 minimums to 2 and 1, which pushes their values up with
            ' them, and sets colours through bgc and fgc.
            w.Oricts_RadioButton.Checked = True
            Assert.True(w.Oric_hdr_RadioButton.Checked)
            Assert.Equal({2D, 1D, 24D, 27D}, {w.x1_NumericUpDown.Minimum, w.y1_NumericUpDown.Minimum, w.y1_NumericUpDown.Maximum, w.y2_NumericUpDown.Maximum})
            Assert.Equal({2D, 1D}, {w.x1_NumericUpDown.Value, w.y1_NumericUpDown.Value})
            w.ToolStripButton4.PerformClick()
            Assert.Contains("    bgc(20);" & NL & "    fgc(7);", w.code_TextBox.Text)

            ' Apple turns 80 columns on and shows the WeeGUI box, and the x1 minimum and value
            ' fall back to 0. Returning to C64 restores tuilib.h, turns 80 columns off and hides
            ' WeeGUI.
            w.Applets_RadioButton.Checked = True
            Assert.True(w.apple_hdr_RadioButton.Checked AndAlso w.Cols80_CheckBox.Checked AndAlso w.WeeGUI_CheckBox.Visible)
            Assert.Equal({0D, 0D}, {w.x1_NumericUpDown.Minimum, w.x1_NumericUpDown.Value})

            w.c64ts_RadioButton.Checked = True
            Assert.True(w.c64_hdr_RadioButton.Checked)
            Assert.Equal("#include <tuilib.h>", w.c64_hdr_RadioButton.Text)
            Assert.False(w.Cols80_CheckBox.Checked OrElse w.WeeGUI_CheckBox.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WeeGUIFixesTheWindowAndShowsTheScratchpad()
        Using w = Start()
            w.menu_CheckBox.Checked = True
            w.Applets_RadioButton.Checked = True
            w.WeeGUI_CheckBox.Checked = True
            ' WeeGUI pins the window to 1, 1, 78, 22. It hides the headers, the title and the
            ' subitem and callback buttons, and shows the scratchpad. Turning WeeGUI off brings
            ' those controls back and puts the code box at top 320.
            Assert.Equal({1D, 1D, 78D, 22D}, {w.x1_NumericUpDown.Value, w.y1_NumericUpDown.Value, w.x2_NumericUpDown.Value, w.y2_NumericUpDown.Value})
            Assert.False(w.HeaderFilesGroupBox.Visible OrElse w.title_TextBox.Visible OrElse w.AddSubItemButton.Visible OrElse w.CallBack_Button.Visible)
            Assert.True(w.scratchpad_TextBox.Visible AndAlso w.scratchpad_Label.Visible)
            w.Object_Types_ListBox.SelectedItem = "button"
            Assert.True(w.width_NumericUpDown.Visible)
            w.WeeGUI_CheckBox.Checked = False
            Assert.True(w.HeaderFilesGroupBox.Visible AndAlso w.title_TextBox.Visible AndAlso w.AddSubItemButton.Visible AndAlso w.CallBack_Button.Visible)
            Assert.False(w.scratchpad_TextBox.Visible)
            Assert.Equal(320, w.code_TextBox.Top)
        End Using
    End Sub

    <Fact>
    Public Sub DesignChangesClearTheGeneratedCode()
        Using w = Start()
            ' The changes run in turn on one form, so each starts from the values left by the ones
            ' before it. Code is generated before every change, so an already empty box cannot
            ' pass the check.
            Dim changes As Action() = {
                Sub() w.x1_NumericUpDown.Value = 1, Sub() w.y1_NumericUpDown.Value = 1,
                Sub() w.x2_NumericUpDown.Value = 30, Sub() w.y2_NumericUpDown.Value = 20,
                Sub() w.title_TextBox.Text = "Other", Sub() w.color_ListBox.SelectedIndex = 3,
                Sub() w.basetype_CheckBox.Checked = False, Sub() w.menu_CheckBox.Checked = True,
                Sub() w.window_RadioButton.Checked = True, Sub() w.menu_RadioButton.Checked = True,
                Sub() w.c128ts_RadioButton.Checked = True}
            For Each change In changes
                w.ToolStripButton4.PerformClick()
                Assert.NotEqual("", w.code_TextBox.Text)
                change()
                Assert.Equal("", w.code_TextBox.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub HeaderFilesGiveTheIncludeLinesAndTheUserFiles()
        Using w = Start()
            ' Both files are created before the dialogs answer with their full paths. The include
            ' box then shows the file name in angle brackets, and the code box shows the full
            ' path.
            IO.File.WriteAllText("mylib.h", "")
            IO.File.WriteAllText("extra.c", "")
            Using New Dialogs(IO.Path.GetFullPath("mylib.h"), IO.Path.GetFullPath("extra.c"))
                w.User_Include_CheckBox.Checked = True
                w.User_Code_CheckBox.Checked = True
            End Using
            Assert.Equal("#include <mylib.h>", w.User_Include_CheckBox.Text)
            Assert.Equal(IO.Path.GetFullPath("extra.c"), w.User_Code_CheckBox.Text)
            w.stdio_CheckBox.Checked = False
            w.string_CheckBox.Checked = False
            w.ToolStripButton4.PerformClick()
            ' With stdio and string off, only the checked headers remain, and the user include
            ' follows tuilib.h. Unchecking the user include empties the code; unchecking either
            ' box clears its text.
            Assert.StartsWith("#include <conio.h>" & NL & "#include <stdlib.h>" & NL & "#include <tuilib.h>" & NL & "#include <mylib.h>" & NL, w.code_TextBox.Text)
            w.User_Include_CheckBox.Checked = False
            Assert.Equal("", w.code_TextBox.Text)
            w.User_Code_CheckBox.Checked = False
            Assert.Equal({"", ""}, {w.User_Include_CheckBox.Text, w.User_Code_CheckBox.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NewClearsTheProjectUnlessTheNameIsCancelled()
        Using w = Start()
            AddMenu(w, "File")
            AddObject(w, "label", "A", 1, 1)
            w.ToolStripButton4.PerformClick()
            ' An answer of Nothing to the name prompt cancels New: the object stays and
            ' Project_Name stays empty.
            Using New Dialogs(New Object() {Nothing})
                w.NewToolStripButton.PerformClick()
            End Using
            Assert.Equal(1, w.Objects_ListBox.Items.Count)
            Assert.Equal("", Project_Name)
            w.scratchpad_TextBox.Text = "1000 rem"
            ' A named New clears objects, menus, code, scratchpad and objects(1), and shows the
            ' new name in ProjectName_TextBox.
            Using New Dialogs("Second")
                w.NewToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal("Second", w.ProjectName_TextBox.Text)
            Assert.Equal({0, 0}, {w.Objects_ListBox.Items.Count, w.TreeView1.Nodes.Count})
            Assert.Equal({"", ""}, {w.code_TextBox.Text, w.scratchpad_TextBox.Text})
            Assert.Null(objects(1).type)
        End Using
    End Sub

    <Fact>
    Public Sub SaveCodeWritesTheFileOrCopiesTheWeeGUICode()
        Using w = Start()
            ' Saving with an empty code box only shows a message. After generating, the file is
            ' written with exactly the box's text.
            Using d As New Dialogs()
                w.SaveCodeToolStripMenuItem.PerformClick()
                Assert.Equal({"There is no code in the code box"}, d.Messages)
            End Using
            w.ToolStripButton4.PerformClick()
            Using New Dialogs(IO.Path.GetFullPath("Test.c"))
                w.SaveCodeToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal(w.code_TextBox.Text, IO.File.ReadAllText("Test.c"))

            w.Applets_RadioButton.Checked = True
            w.WeeGUI_CheckBox.Checked = True
            w.scratchpad_TextBox.Text = "11000 rem file"
            w.ToolStripButton4.PerformClick()
            Dim basic = w.code_TextBox.Text
            ' In WeeGUI mode the save button copies instead of writing a file: the clipboard gets
            ' the code, then the scratchpad, then run. After two clicks the box is unchanged, so
            ' nothing is appended to it.
            w.ToolStripButton1.PerformClick()
            w.ToolStripButton1.PerformClick()
            Assert.Equal(basic, w.code_TextBox.Text)
            Assert.Equal(basic & "11000 rem file" & NL & "run" & NL, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub BlankSettingsGiveTheirMessages()
        Using w = Start()
            ' With blank settings, each tool gives its Settings message in click order. Run names
            ' the C64 emulator for the default target and the Atari one after the switch, and no
            ' comprci.bat is written.
            Using d As New Dialogs()
                w.CompileToolStripMenuItem.PerformClick()
                w.RunInEmulatorToolStripMenuItem.PerformClick()
                w.ToolStripButton6.PerformClick()
                w.ToolStripButton7.PerformClick()
                w.Atarits_RadioButton.Checked = True
                w.ToolStripButton3.PerformClick()
                Assert.Equal({"CC65 needs to be set up in Settings", "C64 emulator needs to be set up in Settings", "CiderPress needs to be set up in Settings", "FileZilla needs to be set up in Settings", "Atari emulator needs to be set up in Settings"}, d.Messages)
            End Using
            Assert.False(IO.File.Exists(".\comprci.bat"))
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksAndClosesTheWindow()
        ' Exit shows its question, and the window ends up hidden.
        Using w = Start()
            Using d As New Dialogs()
                w.ExitToolStripMenuItem.PerformClick()
                Assert.Equal({"Do you want to quit?"}, d.Messages)
            End Using
            Assert.False(w.Visible)
        End Using
    End Sub

End Class
