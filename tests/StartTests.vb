Imports WindowsApplication1.Module2.GlobalVariables

''' <summary>The start, the target colour lists and the forms that the main window opens.</summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensWithCommodoreColoursAndTheEightTypes()
        ' The default name "Test" from Start skips the startup dialog. The window has to start on
        ' the C64 target, with the same sixteen names in both colour lists and white text on blue.
        Using w = Start()
            Assert.True(w.c64ts_RadioButton.Checked)
            Assert.Equal({"BLACK", "WHITE", "RED", "CYAN", "PURPLE", "GREEN", "BLUE", "YELLOW", "ORANGE", "BROWN", "LIGHTRED", "GRAY1", "GRAY2", "LIGHTGREEN", "LIGHTBLUE", "GRAY3"}, w.color_ListBox.Items.Cast(Of String)())
            Assert.Equal(w.color_ListBox.Items.Cast(Of String)(), w.bgcolor_ListBox.Items.Cast(Of String)())
            Assert.Equal("WHITE", w.color_ListBox.Text)
            Assert.Equal("BLUE", w.bgcolor_ListBox.Text)
            Assert.Equal({"label", "simpletext", "numbox", "listbox", "button", "rectangle", "checkbox", "progressbar"}, w.Object_Types_ListBox.Items.Cast(Of String)())
            Assert.Equal("Test", w.ProjectName_TextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachTargetShowsItsColourLists()
        Using w = Start()
            ' On Atari, the background and fgl lists hold only "0", "6" and "12", and the extra
            ' list and its label appear. The background list has to end above that label so the
            ' two do not overlap.
            w.Atarits_RadioButton.Checked = True
            Assert.Equal(16, w.color_ListBox.Items.Count)
            Assert.Equal({"0", "6", "12"}, w.bgcolor_ListBox.Items.Cast(Of String)())
            Assert.Equal({"0", "6", "12"}, w.fgl_atari_ListBox.Items.Cast(Of String)())
            Assert.True(w.fgl_atari_ListBox.Visible AndAlso w.Label8.Visible)
            Assert.True(w.bgcolor_ListBox.Bottom < w.Label8.Top)
            ' After the switch, every list must have a selection; none may be left at -1.
            Assert.True(w.color_ListBox.SelectedIndex >= 0 AndAlso w.bgcolor_ListBox.SelectedIndex >= 0 AndAlso w.fgl_atari_ListBox.SelectedIndex >= 0)

            ' Moving from Atari to Oric hides the Atari list and its label again.
            w.Oricts_RadioButton.Checked = True
            Assert.Equal({"BLACK", "RED", "GREEN", "YELLOW", "BLUE", "MAGENTA", "CYAN", "WHITE"}, w.color_ListBox.Items.Cast(Of String)())
            Assert.False(w.fgl_atari_ListBox.Visible OrElse w.Label8.Visible)

            ' The Applets target shows none of the colour lists or their labels.
            w.Applets_RadioButton.Checked = True
            Assert.False(w.color_ListBox.Visible OrElse w.bgcolor_ListBox.Visible OrElse w.Label6.Visible OrElse w.Label7.Visible)

            ' Each Commodore target is entered from Atari. Leaving Atari must bring back sixteen
            ' colours, BLUE, the list height and the "Text:" label. The loop ends on C64.
            For Each commodore In {w.plus4ts_RadioButton, w.c128ts_RadioButton, w.c64ts_RadioButton}
                w.Atarits_RadioButton.Checked = True
                commodore.Checked = True
                Assert.Equal(16, w.color_ListBox.Items.Count)
                Assert.Equal("BLUE", w.bgcolor_ListBox.Text)
                Assert.Equal(260, w.bgcolor_ListBox.Height)
                Assert.Equal("Text:", w.Label6.Text)
                Assert.False(w.fgl_atari_ListBox.Visible OrElse w.Label8.Visible)
                Assert.True(w.color_ListBox.Visible AndAlso w.bgcolor_ListBox.Visible)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartupDialogNamesANewProjectAndRefusesAnEmptyOne()
        ' Each answer types a name into the startup form and clicks New Project.
        Dim startup = Function(name As String) New Action(Of Form)(Sub(f)
                                                                 CType(f, Startup_Form).ProjectName_TextBox.Text = name
                                                                 CType(f, Startup_Form).NewProject_Button.PerformClick()
                                                             End Sub)
        ' The Dialogs is created before Start, so its timer is already running when the startup
        ' form opens. The empty name is refused with a message box, the form stays open, and the
        ' second answer, "Fresh", names the project.
        Using d As New Dialogs(startup(""), startup("Fresh")), w = Start("")
            Assert.Equal({"Please enter a project name"}, d.Messages)
            Assert.Equal("Fresh", Project_Name)
            Assert.Equal("Fresh", w.ProjectName_TextBox.Text)
            Assert.Equal(0, w.Objects_ListBox.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StartupDialogClosedLeavesAnUnnamedEmptyProject()
        ' Closing the startup form instead of clicking a button leaves no name and no file to
        ' load.
        Using d As New Dialogs(New Action(Of Form)(Sub(f) f.Close())), w = Start("")
            Assert.Equal("", w.ProjectName_TextBox.Text)
            Assert.Equal("", load_filename)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreKeptAndRefreshTheEmulatorCopies()
        Using w = Start()
            w.ToolStripButton5.PerformClick()
            ' The settings window is not modal, so it is found through OpenForms rather than
            ' answered by Dialogs. Its grid edits the shared settings object itself.
            Dim f = Application.OpenForms.OfType(Of Settings_form)().Single()
            Assert.Same(Settings, f.Settings_PropertyGrid.SelectedObject)
            ' What the grid does when a value is typed into its row.
            ComponentModel.TypeDescriptor.GetProperties(Settings)("c64emulator").SetValue(Settings, "./c64emu")
            ' Save hides the form and copies the value into the global c64_emulator.
            f.Save_Button.PerformClick()
            Assert.False(f.Visible)
            Assert.Equal("./c64emu", c64_emulator)
            Settings.c64emulator = ""
            ' After a Reload, the stored value replaces the blank one, which shows that Save
            ' persisted it. Reset then clears it for later tests.
            Settings.Reload()
            Assert.Equal("./c64emu", Settings.c64emulator)
            Settings.Reset()
        End Using
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheVersion()
        Using w = Start()
            w.AboutRetroCIDEToolStripMenuItem.PerformClick()
            ' The about box is also found through OpenForms. Its labels must show the assembly's
            ' version, prefixed "Version ", and its title.
            Dim f = Application.OpenForms.OfType(Of RCIDE_about)().Single()
            Dim info = Global.WindowsApplication1.My.MyProject.Application.Info
            Assert.Equal("Version " & info.Version.ToString(), f.Version_Label.Text)
            Assert.Equal(info.Title, f.Title_Label.Text)
            f.OK_Button.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CallbackEditorWritesNameTildeCodeAndNothingForAnEmptyName()
        Using w = Start()
            AddMenu(w, "File", "Quit")
            Dim quit = w.TreeView1.Nodes(0).Nodes(0)
            SetCallback(w, quit, "do_quit", "void do_quit(void *p) {" & vbCrLf & "}")
            ' Quit is the only sub item of File. Its Tag holds the name and the code joined by
            ' "~".
            Assert.Equal("do_quit~void do_quit(void *p) {" & vbCrLf & "}", quit.Tag)

            ' Opened again it shows both parts; Cancel changes nothing.
            Dim shown As String = Nothing
            ' Reopening the editor splits the Tag back into the name box and the code box.
            Using New Dialogs(New Action(Of Form)(Sub(f)
                                                      Dim editor = CType(f, CallBackFunctionsForm)
                                                      shown = editor.Name_TextBox.Text & "|" & editor.Code_TextBox.Text
                                                      editor.Cancel_Button.PerformClick()
                                                  End Sub))
                w.CallBack_Button.PerformClick()
            End Using
            Assert.Equal("do_quit|void do_quit(void *p) {" & vbCrLf & "}", shown)
            Assert.Equal("do_quit~void do_quit(void *p) {" & vbCrLf & "}", quit.Tag)

            ' An empty name clears the Tag to Nothing, and the code typed with it is dropped.
            SetCallback(w, quit, "", "ignored")
            Assert.Null(quit.Tag)
        End Using
    End Sub

End Class
