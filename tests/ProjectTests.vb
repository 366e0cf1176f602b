Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>Projects saved with Save Project open again with everything they had.</summary>
Public Class ProjectTests

    ''' <summary>
    ''' Lines of a snapshot, and the scratchpad and callback text, are joined with CRLF, so the
    ''' saved and reopened strings compare with the same line endings.
    ''' </summary>
    Private Shared ReadOnly NL As String = vbCrLf

    ''' <summary>Every value the project keeps, the menu tree, the objects and the generated code.</summary>
    Private Shared Function Snapshot(w As Form1) As String
        ' Everything goes into one string so that a single Assert.Equal catches a change in any
        ' control, menu node or object.
        Dim s As New List(Of String)
        ' The array is typed Object, so Name, Checked and Text are read by late binding. Radio
        ' buttons and check boxes then share one loop.
        For Each c As Object In {w.c64ts_RadioButton, w.c128ts_RadioButton, w.plus4ts_RadioButton, w.Applets_RadioButton, w.Atarits_RadioButton, w.Oricts_RadioButton,
                                 w.basetype_CheckBox, w.menu_CheckBox, w.Cols80_CheckBox, w.menu_RadioButton, w.window_RadioButton, w.User_Include_CheckBox,
                                 w.User_Code_CheckBox, w.stdio_CheckBox, w.conio_CheckBox, w.string_CheckBox, w.WeeGUI_CheckBox}
            ' Both the checked state and the caption are kept, so a box that is restored with the
            ' wrong text also fails the comparison.
            s.Add(c.Name & "=" & c.Checked & " " & c.Text)
        Next
        ' Only Text is kept here, so a list box is compared by the entry it shows rather than by
        ' its index.
        For Each c As Object In {w.x1_NumericUpDown, w.y1_NumericUpDown, w.x2_NumericUpDown, w.y2_NumericUpDown, w.color_ListBox, w.bgcolor_ListBox, w.fgl_atari_ListBox}
            s.Add(c.Name & "=" & c.Text)
        Next
        s.AddRange({w.ProjectName_TextBox.Text, w.title_TextBox.Text, w.scratchpad_TextBox.Text})
        ' A node's Tag holds its callback as name~code, or Nothing, which concatenates as empty
        ' (for example "File$"). Sub items get a "#" prefix, so an item that reopens under the
        ' wrong parent changes the string.
        For Each node As TreeNode In w.TreeView1.Nodes
            s.Add(node.Text & "$" & CStr(node.Tag))
            s.AddRange(node.Nodes.Cast(Of TreeNode)().Select(Function(n) "#" & n.Text & "$" & CStr(n.Tag)))
        Next
        ' List entry i is paired with objects(i + 1). The first entry matches objects(1), and
        ' objects(0) is never read.
        For i = 0 To w.Objects_ListBox.Items.Count - 1
            Dim o = objects(i + 1)
            s.Add(String.Join("|", w.Objects_ListBox.Items(i), o.x, o.y, o.width, o.height, o.color, o.state, o.caption, o.data, o.type, o.window, o.callback, o.def_quit))
        Next
        ' The text in code_TextBox is read only after this click, so the reopened project has to
        ' produce the same code as well as the same controls.
        w.ToolStripButton4.PerformClick()
        s.Add(w.code_TextBox.Text)
        Return String.Join(NL, s)
    End Function

    Private Shared Function Save(w As Form1, name As String) As String
        Dim file = IO.Path.GetFullPath(name)
        ' The save dialog is answered with the full path. Exactly one message box is expected, and
        ' it must name that same path.
        Using d As New Dialogs(file)
            w.SaveProjectToolStripMenuItem.PerformClick()
            Assert.Equal({"Project : " & file & " saved"}, d.Messages)
        End Using
        ' The global saving flag has to be back to False once the save returns.
        Assert.False(saving)
        Return file
    End Function

    Private Shared Function OpenAtStart(file As String) As Form1
        ' The first answer clicks Open Project on the startup form, and the file dialog that opens
        ' from it takes the path. An empty name makes Start show the startup form, and the current
        ' work folder is kept.
        Using New Dialogs(New Action(Of Form)(Sub(f) CType(f, Startup_Form).OpenProject_Button.PerformClick()), file)
            Return Start("", newFolder:=False)
        End Using
    End Function

    ''' <summary>File > Open Project into a window that holds another Atari project with a menu and an object.</summary>
    Private Shared Function OpenOverAnother(file As String) As Form1
        ' The window already holds a different target, a menu and an object. If the reopened
        ' snapshot still matches, the file replaced them instead of merging with them.
        Dim w = Start("Other", newFolder:=False)
        w.Atarits_RadioButton.Checked = True
        AddMenu(w, "Edit", "Copy")
        AddObject(w, "rectangle", "R", 1, 1, width:=3, height:=2)
        Using New Dialogs(file)
            w.OpenToolStripMenuItem.PerformClick()
        End Using
        Return w
    End Function

    <Fact>
    Public Sub ProjectWithMenusCallbacksAndObjectsOpensAgain()
        Dim saved, file As String
        Using w = Start("Full")
            w.x1_NumericUpDown.Value = 2
            w.y1_NumericUpDown.Value = 1
            w.x2_NumericUpDown.Value = 30
            w.y2_NumericUpDown.Value = 20
            w.title_TextBox.Text = "Main"
            w.color_ListBox.SelectedIndex = 7
            w.bgcolor_ListBox.SelectedIndex = 0
            w.string_CheckBox.Checked = False
            ' Checking each box opens a file dialog. The answers are taken in order: mylib.h for
            ' User Include, then extra.c for User Code. Both files must exist.
            IO.File.WriteAllText("mylib.h", "")
            IO.File.WriteAllText("extra.c", "")
            Using New Dialogs(IO.Path.GetFullPath("mylib.h"), IO.Path.GetFullPath("extra.c"))
                w.User_Include_CheckBox.Checked = True
                w.User_Code_CheckBox.Checked = True
            End Using
            AddDesign(w)
            AddMenu(w, "Help", "About")
            ' Nodes(0) is the File menu that AddDesign added first. A top-level node now has a
            ' callback as well as its Quit item.
            SetCallback(w, w.TreeView1.Nodes(0), "on_file", "void on_file(void *p) {" & NL & "    p = p;" & NL & "}")
            AddObject(w, "checkbox", "Sound", 10, 11)
            saved = Snapshot(w)
            file = Save(w, "Full.rci")
        End Using
        ' The same file has to reopen identically both from the startup form and over another
        ' project.
        Using w = OpenAtStart(file)
            Assert.Equal(saved, Snapshot(w))
        End Using
        Using w = OpenOverAnother(file)
            Assert.Equal(saved, Snapshot(w))
        End Using
    End Sub

    <Fact>
    Public Sub ProjectWithoutMenusOpensAgainWithAndWithoutObjects()
        Dim saved, file, savedObjects, fileObjects As String
        Using w = Start("Plain")
            w.title_TextBox.Text = "Bare"
            ' A cancelled save writes nothing and says nothing.
            Using d As New Dialogs()
                w.SaveProjectToolStripMenuItem.PerformClick()
                Assert.Empty(d.Messages)
            End Using
            Assert.False(saving)
            saved = Snapshot(w)
            file = Save(w, "Plain.rci")
            ' After the save, selecting an object loads it into the editor again.
            AddObject(w, "label", "A", 1, 1)
            AddObject(w, "button", "B", 2, 2)
            ' Index 0 is "A", not the last object typed ("B"), so this shows that the editor
            ' really reloads the selected object.
            w.Objects_ListBox.SelectedIndex = 0
            Assert.Equal("A", w.Object_TextBox.Text)
            savedObjects = Snapshot(w)
            fileObjects = Save(w, "Objects.rci")
        End Using
        Using w = OpenAtStart(file)
            Assert.Equal(saved, Snapshot(w))
        End Using
        ' The file saved with objects is checked only through the startup form.
        Using w = OpenAtStart(fileObjects)
            Assert.Equal(savedObjects, Snapshot(w))
        End Using
        Using w = OpenOverAnother(file)
            Assert.Equal(saved, Snapshot(w))
        End Using
    End Sub

    <Fact>
    Public Sub WeeGUIProjectKeepsItsScratchpad()
        Dim saved, file As String
        Using w = Start("Wee")
            w.Applets_RadioButton.Checked = True
            w.WeeGUI_CheckBox.Checked = True
            w.scratchpad_TextBox.Text = "11000 rem file" & NL & "11010 print ""hi"""
            ' A menu with no sub items.
            AddMenu(w, "File")
            AddObject(w, "label", "Hello", 2, 3)
            saved = Snapshot(w)
            file = Save(w, "Wee.rci")
        End Using
        ' The scratchpad is written beside the project, with the same base name and a .scp
        ' extension, and its CRLF line breaks are kept exactly.
        Assert.Equal("11000 rem file" & NL & "11010 print ""hi""", IO.File.ReadAllText(IO.Path.ChangeExtension(file, ".scp")))
        Using w = OpenOverAnother(file)
            Assert.Equal(saved, Snapshot(w))
        End Using
    End Sub

End Class
