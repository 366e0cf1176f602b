Imports WindowsApplication1.Module2.GlobalVariables

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does, in a new work folder that serves as the source
''' folder ("."), with every setting blank unless a test sets it; and the steps a user takes often.
''' </summary>
Friend Module Program

    Public ReadOnly Property Settings As Global.WindowsApplication1.My.MySettings
        Get
            Return Global.WindowsApplication1.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' A project name skips the startup dialog, as one typed into it does; setup enters settings
    ''' before the window takes its copies of them.
    ''' </summary>
    Public Function Start(Optional name As String = "Test", Optional newFolder As Boolean = True, Optional setup As Action = Nothing) As Form1
        If newFolder Then Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "rci-" & Guid.NewGuid().ToString("N"))).FullName
        For Each p As Configuration.SettingsProperty In Settings.Properties
            Settings(p.Name) = ""
        Next
        Settings.sourcedir = "."
        If setup IsNot Nothing Then setup()
        Project_Name = name
        load_filename = ""
        callback_function = Nothing
        saving = False
        ReDim objects(120)
        Dim w As New Form1()
        w.Show()
        Application.DoEvents()
        Return w
    End Function

    Public Sub AddObject(w As Form1, type As String, caption As String, x As Integer, y As Integer, Optional width As Integer = -1, Optional height As Integer = -1)
        w.Object_Types_ListBox.SelectedItem = type
        w.Object_TextBox.Text = caption
        w.Object_X_NumericUpDown.Value = x
        w.Object_Y_NumericUpDown.Value = y
        If width >= 0 Then w.width_NumericUpDown.Value = width
        If height >= 0 Then w.Height_NumericUpDown.Value = height
        w.Add_Object_Button.PerformClick()
    End Sub

    ''' <summary>Adds a menu with its sub items through the Menu Definition buttons.</summary>
    Public Sub AddMenu(w As Form1, name As String, ParamArray items() As String)
        w.menu_CheckBox.Checked = True
        Using New Dialogs({name}.Concat(items).ToArray())
            w.AddMenu_Button.PerformClick()
            w.TreeView1.SelectedNode = w.TreeView1.Nodes(w.TreeView1.Nodes.Count - 1)
            For Each item In items
                w.AddSubItemButton.PerformClick()
            Next
        End Using
    End Sub

    ''' <summary>The answer that fills the callback editor and clicks OK.</summary>
    Public Function Callback(name As String, code As String) As Action(Of Form)
        Return Sub(f)
                   Dim editor = CType(f, CallBackFunctionsForm)
                   editor.Name_TextBox.Text = name
                   editor.Code_TextBox.Text = code
                   editor.OK_Button.PerformClick()
               End Sub
    End Function

    Public Sub SetCallback(w As Form1, node As TreeNode, name As String, code As String)
        w.TreeView1.SelectedNode = node
        Using New Dialogs(Callback(name, code))
            w.CallBack_Button.PerformClick()
        End Using
    End Sub

    ''' <summary>A menu with a callback over several lines, and objects of four types.</summary>
    Public Sub AddDesign(w As Form1)
        AddMenu(w, "File", "Open", "Quit")
        SetCallback(w, w.TreeView1.Nodes(0).Nodes(1), "do_quit", "void do_quit(void *p) {" & vbCrLf & "    ((tgui_Window *)p)->quitflag = 1;" & vbCrLf & "}")
        AddObject(w, "label", "Hello", 2, 3)
        w.Object_Types_ListBox.SelectedItem = "button"
        w.object_default_quit_CheckBox.Checked = True
        AddObject(w, "button", "OK", 4, 5)
        AddObject(w, "numbox", "n", 6, 7, width:=3)
        AddObject(w, "listbox", "list", 8, 9, width:=4, height:=4)
    End Sub

    ''' <summary>The repository's root, where start.sh and stubs/ are.</summary>
    Public Function Root() As String
        Dim d = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not IO.File.Exists(IO.Path.Combine(d.FullName, "start.sh"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>Prepares the current folder as the start script prepares its work folder.</summary>
    Public Sub PrepareWork()
        Dim info As New ProcessStartInfo("sh", "start.sh --prepare") With {.UseShellExecute = False, .WorkingDirectory = Root()}
        info.EnvironmentVariables("WORK") = Environment.CurrentDirectory
        Using p = Process.Start(info)
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>What the stand-ins wrote to stubs.log, once it holds the text or ten seconds pass.</summary>
    Public Function StubsLog(text As String) As String
        Dim log As String = ""
        For i = 1 To 200
            If IO.File.Exists("stubs.log") Then log = IO.File.ReadAllText("stubs.log")
            If log.Contains(text) Then Exit For
            Threading.Thread.Sleep(50)
            Application.DoEvents()
        Next
        Return log
    End Function

End Module
