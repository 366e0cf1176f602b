' Builds a C program for the chosen retro target from the form's settings, saves and reloads the
' project, and starts the build and the emulator. generate_code writes the program into
' code_TextBox piece by piece. do_all writes that text to a .c file in the source folder, calls
' run_compiler and then launches the emulator. save_Project writes a line-based file of
' ^-separated fields: one header line, then a menu block and an object block, each ended by a ^%
' line. read_project reads these back in the same order, with the shared loading flag held True
' while it fills the controls.
Option Explicit On

Imports System.IO
Imports WindowsApplication1.Module2.GlobalVariables

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces the whole C source in one pass, in the order headers, menu functions, the two
    ''' window callbacks, then main. Each section is built in local_code and appended to
    ''' code_TextBox, so the box holds the finished program only after the last append.
    ''' </summary>
    Private Sub generate_code()
        ' The WeeGUI option produces a different program through generate_basic, so none of the C
        ' steps below run.
        If WeeGUI_CheckBox.Checked Then
            generate_basic()
            Exit Sub
        End If

        Dim local_code As String
        Dim crlf As String = vbCrLf
        Dim sep As String = ", "
        Dim TAB4 As String = "    "

        local_code = ""
        code_TextBox.Text = ""

        ' Each header checkbox's caption is the #include line itself, so the text shown on the
        ' form is what lands in the source; stdlib.h is always added after the optional headers.
        If stdio_CheckBox.Checked Then
            local_code = local_code & stdio_CheckBox.Text & crlf
        End If

        If conio_CheckBox.Checked Then
            local_code = local_code & conio_CheckBox.Text & crlf
        End If

        If string_CheckBox.Checked Then
            local_code = local_code & string_CheckBox.Text & crlf
        End If
        local_code = local_code & "#include <stdlib.h>" & crlf

        ' At most one target header radio button is checked, so only one platform include is
        ' written.
        If c64_hdr_RadioButton.Checked Then
            local_code = local_code & c64_hdr_RadioButton.Text & crlf
        End If

        If cplus4_hdr_RadioButton.Checked Then
            local_code = local_code & cplus4_hdr_RadioButton.Text & crlf
        End If

        If apple_hdr_RadioButton.Checked Then
            local_code = local_code & apple_hdr_RadioButton.Text & crlf
        End If

        If atari_hdr_RadioButton.Checked Then
            local_code = local_code & atari_hdr_RadioButton.Text & crlf
        End If

        If Oric_hdr_RadioButton.Checked Then
            local_code = local_code & Oric_hdr_RadioButton.Text & crlf
        End If

        ' The user include checkbox's caption holds the user's own include line, which
        ' read_project restores from the project file.
        If User_Include_CheckBox.Checked = True Then
            local_code = local_code & User_Include_CheckBox.Text & crlf
        End If

        ' The extra crlf leaves a blank line between the include block and the code that follows.
        code_TextBox.Text = code_TextBox.Text & local_code & crlf

        'Generate Menu code if any

        local_code = ""

        ' The menu functions are placed before rci_quit. local_code is emptied before this call,
        ' so the crlf added next starts the rci_quit block.
        generate_menu_functions()

        local_code &= crlf

        'Add close window proc 

        local_code = local_code & "void rci_quit(void *ptr) {" & crlf
        local_code = local_code & "tgui_Window *win;" & crlf
        local_code = local_code & TAB4 & "win = ptr;" & crlf
        local_code = local_code & TAB4 & "win->quitflag=1;" & crlf

        local_code = local_code & "}" & crlf & crlf

        code_TextBox.Text = code_TextBox.Text & local_code

        'Add process all windows proc 

        local_code = ""

        local_code &= crlf

        ' rci_process_all runs the window's object handling from its first object, then clears
        ' quitflag so the main loop keeps going after the objects return.
        local_code = local_code & "void rci_process_all(void *ptr) {" & crlf
        local_code = local_code & "tgui_Window *win;" & crlf
        local_code = local_code & TAB4 & "win = ptr;" & crlf
        local_code = local_code & TAB4 & "processobj(win, win->firstobj);" & crlf
        local_code = local_code & TAB4 & "win->quitflag=0;" & crlf

        local_code = local_code & "}" & crlf & crlf

        code_TextBox.Text = code_TextBox.Text & local_code

        local_code = crlf & crlf & crlf

        ' main is built in stages: the declarations and screen set-up first, then the colours,
        ' window, menu, objects, the event loop and the exit text.
        local_code = local_code & "void main() {" & crlf & crlf 'Start of main

        local_code = local_code & "tgui_Window *win1;" & crlf & crlf

        ' With 80 columns checked, videomode(1) is written ahead of clrscr so the screen is
        ' cleared in the new mode.
        If Cols80_CheckBox.Checked = True Then
            local_code = local_code & TAB4 & "videomode(1);" & crlf
        End If

        local_code = local_code & TAB4 & "clrscr();" & crlf & crlf

        code_TextBox.Text = code_TextBox.Text & local_code

        local_code = ""

        'Set Colour Stuff

        If c64_hdr_RadioButton.Checked = True Or c128ts_RadioButton.Checked Then
            local_code = local_code & TAB4 & "bgcolor(COLOR_" & bgcolor_ListBox.Text & ");" & crlf
        ElseIf cplus4_hdr_RadioButton.Checked = True Then
            local_code = local_code & TAB4 & "bgcolor(p4color(COLOR_" & bgcolor_ListBox.Text & "));" & crlf
        ElseIf atari_hdr_RadioButton.Checked = True Then
            ' The Atari takes numeric values built from list indexes. For example, a background
            ' index of 6 gives _setcolor(2, text index, 36), and the luminance list index is
            ' scaled by 6 the same way for register 1.
            local_code = local_code & TAB4 & "_setcolor(2," & color_ListBox.SelectedIndex & "," & bgcolor_ListBox.SelectedIndex * 6 & ");" & crlf
            local_code = local_code & TAB4 & "_setcolor(1,0," & fgl_atari_ListBox.SelectedIndex * 6 & ");" & crlf
        ElseIf Oric_hdr_RadioButton.Checked = True Then
            ' For the Oric, the background code is the list index plus 16, so index 6 writes
            ' bgc(22); the text colour uses the index unchanged.
            local_code = local_code & TAB4 & "bgc(" & bgcolor_ListBox.SelectedIndex + 16 & ");" & crlf
            local_code = local_code & TAB4 & "fgc(" & color_ListBox.SelectedIndex & ");" & crlf
        End If

        code_TextBox.Text = code_TextBox.Text & local_code

        ' newwindow gets the two corners from the four spinners, then a colour, the base type and
        ' the title.
        local_code = TAB4 & "win1=newwindow(" & x1_NumericUpDown.Value & sep & y1_NumericUpDown.Value & sep & x2_NumericUpDown.Value & sep & y2_NumericUpDown.Value & sep

        ' Apple and Atari get a fixed number instead of a COLOR_ name: 0 in 40 columns and 16 when
        ' 80 columns is checked.
        If apple_hdr_RadioButton.Checked = True Or atari_hdr_RadioButton.Checked = True Then
            If Cols80_CheckBox.Checked = False Then
                local_code = local_code & "0" & sep
            Else
                local_code = local_code & "16" & sep
            End If
        Else
            local_code = local_code & "COLOR_" & color_ListBox.Text & sep
        End If

        If basetype_CheckBox.Checked = True Then
            local_code = local_code & "1"
        Else
            local_code = local_code & "0"
        End If

        ' Chr(92) is a backslash, so the emitted C literal ends with an explicit \0. A title of
        ' Main is written as "Main\0".
        local_code = local_code & sep & ControlChars.Quote & title_TextBox.Text & Chr(92) & "0" & ControlChars.Quote & ");" & crlf & crlf

        code_TextBox.Text = code_TextBox.Text & local_code

        local_code = ""

        ' The menu set-up code goes after newwindow, so it can refer to win1.
        If menu_CheckBox.Checked = True Then generate_menu_code()

        'Generate any objects

        If Objects_ListBox.Items.Count > 0 Then
            ' objects is indexed from 1 while the list box is indexed from 0, so list row k is
            ' objects(k + 1).
            Dim obj_num, obj_height As Integer

            For obj_num = 1 To Objects_ListBox.Items.Count
                local_code = ""
                obj_height = objects(obj_num).height
                ' A listbox object is given one extra row of height in the generated call. A
                ' stored height of 5 produces 6.
                If objects(obj_num).type = "listbox" Then obj_height = obj_height + 1
                local_code = local_code & TAB4 & "newobject( " & objects(obj_num).x & ", "
                local_code = local_code & objects(obj_num).y & ", "
                local_code = local_code & objects(obj_num).width & ", "
                local_code = local_code & obj_height & ", "
                ' The colour argument is chosen by target: the COLOR_ name for these targets, a
                ' fixed black for Apple and Atari, and the p4color form for the Plus/4.
                If c64_hdr_RadioButton.Checked = True Or c128ts_RadioButton.Checked = True Or Oricts_RadioButton.Checked Then
                    local_code = local_code & "COLOR_" & color_ListBox.Text & ", "
                ElseIf apple_hdr_RadioButton.Checked = True Or Atarits_RadioButton.Checked = True Then
                    local_code = local_code & "COLOR_BLACK, "
                ElseIf cplus4_hdr_RadioButton.Checked = True Then
                    local_code = local_code & "p4color(COLOR_" & color_ListBox.Text & "), "
                End If
                local_code = local_code & objects(obj_num).state & ", "
                ' Caption and data are written as C string literals ending in \0, like the window
                ' title. The type, window and callback fields are written raw, so they must
                ' already be valid C identifiers or expressions.
                local_code = local_code & ControlChars.Quote & objects(obj_num).caption & Chr(92) & "0" & ControlChars.Quote & ", "
                local_code = local_code & ControlChars.Quote & objects(obj_num).data & Chr(92) & "0" & ControlChars.Quote & ", "
                local_code = local_code & objects(obj_num).type & ", "
                local_code = local_code & objects(obj_num).window & ", "
                local_code = local_code & objects(obj_num).callback
                local_code = local_code & ");" & crlf

                code_TextBox.Text = code_TextBox.Text & local_code
            Next

            ' showallobjects is written only when at least one object exists, after every
            ' newobject call.
            code_TextBox.Text = code_TextBox.Text & TAB4 & "showallobjects(win1);" & crlf
            local_code = ""
        End If

        local_code = local_code & crlf
        local_code = local_code & TAB4 & "do {" & crlf

        ' Menu mode only polls the menu. Window mode first runs the objects, clears quitflag so an
        ' object's return does not end the loop, and then polls the menu.
        If menu_RadioButton.Checked = True Then
            local_code = local_code & TAB4 & TAB4 & "processmenu(win1);" & crlf
        ElseIf window_RadioButton.Checked = True Then
            local_code = local_code & TAB4 & TAB4 & "processobj(win1, win1->firstobj);" & crlf
            local_code = local_code & TAB4 & TAB4 & TAB4 & "win1->quitflag=0;" & crlf
            local_code = local_code & TAB4 & TAB4 & "processmenu(win1);" & crlf
        End If

        ' The loop runs until something sets quitflag to non-zero, for example the rci_quit
        ' callback.
        local_code = local_code & TAB4 & "} while(win1->quitflag==0);" & crlf

        ' Without a menu nothing in the loop waits for input, so cgetc holds the window on screen
        ' until a key is pressed.
        If menu_CheckBox.Checked = False Then
            local_code = local_code & TAB4 & "cgetc();" & crlf & crlf
        End If

        local_code = local_code & TAB4 & "closewindow(win1);" & crlf
        local_code = local_code & TAB4 & "clrscr();" & crlf & crlf

        code_TextBox.Text = code_TextBox.Text & local_code

        local_code = ""

        ' After the window closes, the Commodore targets get their colours set for the closing
        ' text.
        If c64ts_RadioButton.Checked Or c128ts_RadioButton.Checked Then
            local_code = local_code & TAB4 & "bgcolor(COLOR_BLUE);" & crlf
            local_code = local_code & TAB4 & "textcolor(COLOR_WHITE);" & crlf
        ElseIf plus4ts_RadioButton.Checked Then
            local_code = local_code & TAB4 & "bgcolor(p4color(COLOR_WHITE));" & crlf
            local_code = local_code & TAB4 & "textcolor(p4color(COLOR_BLACK));" & crlf
        End If

        local_code = local_code & TAB4 & "cputsxy(0,4,""Thanks For Using a program built With"");" & crlf
        local_code = local_code & TAB4 & "cputsxy(0,6,""             Retro C IDE"");" & crlf & crlf

        local_code = local_code & TAB4 & "cputsxy(0, 8, ""retrocide.example For more info"");"

        If c64ts_RadioButton.Checked Or c128ts_RadioButton.Checked Then
            local_code = local_code & TAB4 & "textcolor(COLOR_LIGHTBLUE);" & crlf
        End If

        If Atarits_RadioButton.Checked Then
            local_code = local_code & TAB4 & "cgetc();" & crlf
        End If

        ' The closing brace of main is the last text appended, so code_TextBox now holds a
        ' complete program.
        local_code = local_code & "}" & "  //End Of main"

        code_TextBox.Text = code_TextBox.Text & local_code

    End Sub

    ''' <summary>
    ''' Serialises the menu tree as lines. A header line is ^text$tag, a child line is ^#text$tag,
    ''' and the block ends with ^%. For example, header File with child Quit tagged q gives
    ''' ^File$NULL, ^#Quit$q and ^%.
    ''' </summary>
    Private Function save_menu_data() As String
        code_TextBox.Text = ""

        Dim s As String
        Dim j, i, m, n As Integer
        Dim node, child As TreeNode

        Dim crlf As String = vbCrLf

        s = ""

        ' Only two levels are stored: top-level items and their direct children. The nodes are
        ' walked through NextNode rather than by index.
        n = TreeView1.Nodes.Count 'Get number of main items

        If n > 0 Then
            node = TreeView1.Nodes(0)
            child = Nothing
            ' The first ^ begins the first record, and each later ^ is written right after a line
            ' break. Every record line therefore starts with ^, which read_project uses to tell
            ' records from tag continuation lines.
            s = "^" 'set sub menu delimiter

            For i = 1 To n
                s = s & node.Text & "$" 'Add header to menu_data
                If node.Tag Is Nothing Then
                    ' A missing tag is written as NULL, and read_project turns it back into Nothing.
                    s = s & "NULL"
                Else
                    ' A tag that contains line breaks spills onto following lines without a
                    ' leading ^, and read_project appends those lines back to the tag.
                    s = s + node.Tag ' Header tag
                End If

                ' The crlf closes the current record and the ^ opens the next one. After the last
                ' child, that ^ is completed by the % added below.
                s = s & crlf & "^" 'Add End of sub menu
                m = node.Nodes.Count 'Count children
                If m > 0 Then 'Yes, children      
                    child = node.FirstNode 'get first child
                    For j = 1 To m
                        s = s & "#" & child.Text & "$" 'Add child to menu_data

                        If child.Tag Is Nothing Then
                            s = s & "NULL"
                        Else
                            s = s & child.Tag ' Child tag
                        End If

                        s = s & crlf & "^" 'Add End of sub menu
                        child = child.NextNode 'Move to next child
                    Next
                End If


                node = node.NextNode
            Next
            s = s & "%" & crlf 'Add end of menus
        End If

        save_menu_data = s

    End Function

    ''' <summary>
    ''' Returns one object line for the zero-based list row i. Its thirteen fields are read back by
    ''' read_project as menuln1(0) to menuln1(12).
    ''' </summary>
    Private Function save_object_data(i As Integer) As String
        Dim L As String
        Dim index As Integer
        Dim crlf As String = vbCrLf

        ' Converts the list row to the 1-based objects index. Row 0 reads objects(1).
        index = i + 1

        L = ""

        ' Selecting the row makes Objects_ListBox.Text return that row's name, which becomes the
        ' first field.
        Objects_ListBox.SelectedIndex = i

        L = L & Objects_ListBox.Text & "^"
        L = L & objects(index).x & "^"
        L = L & objects(index).y & "^"
        L = L & objects(index).width & "^"
        L = L & objects(index).height & "^"
        L = L & objects(index).color & "^"
        L = L & objects(index).state & "^"
        L = L & objects(index).caption & "^"
        L = L & objects(index).data & "^"
        L = L & objects(index).type & "^"
        L = L & objects(index).window & "^"
        L = L & objects(index).callback & "^"
        ' def_quit is written through TF and read back with cnvtoTF, which treats only "1" as
        ' True.
        L = L & TF(objects(index).def_quit) & "^"
        ' The trailing ^ before crlf makes a fourteenth, empty field when the line is split, which
        ' the reader ignores.
        L = L & crlf

        save_object_data = L

    End Function

    ''' <summary>
    ''' Writes the project in three blocks to the .rci file chosen in the dialog. While it runs,
    ''' saving is True, and it is reset both on cancel and at the end.
    ''' </summary>
    Private Sub save_Project()
        Dim i, n As Integer
        Dim L, S As String
        Dim crlf As String = vbCrLf

        saving = True

        SaveFileDialog1.FileName = My.Settings.sourcedir & "\" & Project_Name & ".rci"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            code_TextBox.Text = ""

            L = ""

            ' Field order is the file format. read_project reads these fields back by position,
            ' parts(0) to parts(27), so new fields may only be appended. Text fields must not
            ' contain ^ or the positions shift.
            L = L & Project_Name & "^"
            ' The target flags fill parts(1) to parts(6), the window corners parts(7) to
            ' parts(10), and the title parts(11).
            L = L & TF(c64ts_RadioButton.Checked) & "^"
            L = L & TF(c128ts_RadioButton.Checked) & "^"
            L = L & TF(plus4ts_RadioButton.Checked) & "^"
            L = L & TF(Applets_RadioButton.Checked) & "^"
            L = L & TF(Atarits_RadioButton.Checked) & "^"
            L = L & TF(Oricts_RadioButton.Checked) & "^"
            L = L & x1_NumericUpDown.Value & "^" & y1_NumericUpDown.Value & "^"
            L = L & x2_NumericUpDown.Value & "^" & y2_NumericUpDown.Value & "^" & title_TextBox.Text & "^"
            L = L & TF(basetype_CheckBox.Checked) & "^"
            L = L & TF(menu_CheckBox.Checked) & "^"
            L = L & TF(Cols80_CheckBox.Checked) & "^"
            L = L & TF(menu_RadioButton.Checked) & "^"
            L = L & TF(window_RadioButton.Checked) & "^" 'ado

            ' The colour lists are stored by selected index, not by name, so they depend on the
            ' list contents staying in the same order.
            L = L & color_ListBox.SelectedIndex & "^"
            L = L & bgcolor_ListBox.SelectedIndex & "^"
            L = L & fgl_atari_ListBox.SelectedIndex & "^"
            L = L & TF(User_Include_CheckBox.Checked) & "^"
            L = L & User_Include_CheckBox.Text & "^"
            L = L & TF(User_Code_CheckBox.Checked) & "^"
            L = L & User_Code_CheckBox.Text & "^"

            L = L & TF(stdio_CheckBox.Checked) & "^"
            L = L & TF(conio_CheckBox.Checked) & "^"
            L = L & TF(string_CheckBox.Checked) & "^"

            L = L & TF(WeeGUI_CheckBox.Checked) & crlf

            code_TextBox.Text = L
            ' WriteAllText replaces any existing file, so the later AppendAllText calls build on a
            ' fresh header rather than an old project.
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, L)

        Else
            saving = False
            Exit Sub
        End If

        Dim m As String
        m = ""

        ' A disabled menu is not saved even if the tree still has items.
        If menu_CheckBox.Checked = True Then
            m = save_menu_data()
        End If
        ' The reader always expects a menu block ending in ^%, so a project without menus gets an
        ' empty one.
        If m = "" Then m = "^%" & crlf
        System.IO.File.AppendAllText(SaveFileDialog1.FileName, m)

        n = Objects_ListBox.Items.Count
        S = ""

        If n < 1 Then

            ' The object block's closing ^% is written with no line break. It is the file's last
            ' line, which ReadAllLines still returns.
            System.IO.File.AppendAllText(SaveFileDialog1.FileName, "^%")

            If WeeGUI_CheckBox.Checked Then
                ' The WeeGUI scratchpad goes into a companion file named after the project with
                ' .scp, which read_project loads when the WeeGUI flag is set.
                System.IO.File.WriteAllText(SaveFileDialog1.FileName.Replace(".rci", ".scp"), scratchpad_TextBox.Text)
            End If

        Else

            For i = 0 To n - 1
                ' save_object_data selects the same row itself, so this selection repeats it.
                Objects_ListBox.SelectedIndex = i

                S = save_object_data(i) 'Save Each Object

                System.IO.File.AppendAllText(SaveFileDialog1.FileName, S)
            Next

            System.IO.File.AppendAllText(SaveFileDialog1.FileName, "^%")

            If WeeGUI_CheckBox.Checked Then
                System.IO.File.WriteAllText(SaveFileDialog1.FileName.Replace(".rci", ".scp"), scratchpad_TextBox.Text)
            End If

        End If

        MsgBox("Project : " & SaveFileDialog1.FileName & " saved")
        saving = False

    End Sub
    ''' <summary>
    ''' Runs the full build in order: generate, write the .c file, compile, the Apple disk-image
    ''' step, then the emulator.
    ''' </summary>
    Private Sub do_all()
        generate_code()
        ' Update repaints the text box before the blocking file write and compile start.
        code_TextBox.Update()
        System.IO.File.WriteAllText(My.Settings.sourcedir & "\" & Project_Name & ".c", code_TextBox.Text)

        run_compiler()

        If apple_hdr_RadioButton.Checked = True Then

            ' A String compared with Nothing in VB is also True for an empty string, so an unset
            ' path stops here before the emulator starts.
            If My.Settings.CiderPress = Nothing Then
                MsgBox("CiderPress needs to be set up in Settings", , "CiderPress Settings")
                Exit Sub
            Else
                ' The final True makes Shell wait for the disk-image tool to exit, so the emulator
                ' is not started before the image is written.
                Shell(My.Settings.CiderPress & " " & My.Settings.CiderPressFile, vbNormalFocus, True)
            End If

        End If

        run_emulator()

    End Sub
    ''' <summary>
    ''' Starts the checked target's emulator, without waiting, on the file the compile line wrote;
    ''' the Apple's emulator gets the disk image that the CiderPress step filled.
    ''' </summary>
    Private Sub run_emulator()
        Dim emulator, prefix, program, machine As String
        ' The program path is sourcedir\Project. plus the target's extension and postfix settings.
        ' With sourcedir C:\src, project demo and extension prg, it is C:\src\demo.prg.
        program = My.Settings.sourcedir + "\" + Project_Name + "."
        If c64ts_RadioButton.Checked = True Then
            ' The targets are checked in order, and the Oric is the fallback when none of the
            ' others is checked.
            machine = "C64" : emulator = c64_emulator : prefix = My.Settings.c64prefix
            program = program + My.Settings.c64ext + My.Settings.c64postfix
        ElseIf c128ts_RadioButton.Checked = True Then
            machine = "C128" : emulator = c128_emulator : prefix = My.Settings.c128prefix
            program = program + My.Settings.c128ext + My.Settings.c128postfix
        ElseIf plus4ts_RadioButton.Checked = True Then
            machine = "Plus/4" : emulator = cplus4_emulator : prefix = My.Settings.cplus4prefix
            program = program + My.Settings.cplus4ext + My.Settings.cplus4postfix
        ElseIf Applets_RadioButton.Checked = True Then
            machine = "Apple" : emulator = apple_emulator : prefix = My.Settings.Appleprefix
            program = My.Settings.CiderPressFile + My.Settings.Applepostfix
        ElseIf Atarits_RadioButton.Checked = True Then
            machine = "Atari" : emulator = atari_emulator : prefix = My.Settings.Atariprefix
            program = program + My.Settings.Atariext + My.Settings.Ataripostfix
        Else
            ' The Oric emulator path comes straight from settings, while the others use the copies
            ' Form1_Load stored at start-up.
            machine = "Oric" : emulator = My.Settings.Oricemulator : prefix = My.Settings.Oricprefix
            program = program + My.Settings.Oricext + My.Settings.Oricpostfix
        End If
        ' As in do_all, comparing with Nothing also catches an empty setting.
        If emulator = Nothing Then
            MsgBox(machine + " emulator needs to be set up in Settings", MsgBoxStyle.OkOnly, "Emulator Settings")
            Return
        End If
        ' Shell is not told to wait, so the IDE stays usable while the emulator runs.
        Shell(emulator + " " + prefix + " " + program, AppWinStyle.NormalFocus)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        generate_code()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        save_code()
    End Sub

    Private Sub compile_Button_Click(sender As Object, e As EventArgs)
        run_compiler()
    End Sub

    Private Sub emulator_Button_Click(sender As Object, e As EventArgs)
        run_emulator()
    End Sub

    ''' <summary>
    ''' Only the exact text "1" counts as True; "0", an empty field or "True" all give False.
    ''' </summary>
    Private Function cnvtoTF(tf As String) As Boolean

        If tf = "1" Then
            cnvtoTF = True
        Else
            cnvtoTF = False
        End If

    End Function

    ''' <summary>
    ''' The order is the one save_object and the selection handlers rely on.
    ''' </summary>
    Private Sub load_object_types()
        Object_Types_ListBox.Items.Clear()
        Object_Types_ListBox.Items.AddRange(New Object() {"label", "simpletext", "numbox", "listbox", "button", "rectangle", "checkbox", "progressbar"})
    End Sub

    ''' <summary>
    ''' The Commodore colours are cc65's COLOR_ names in colour-code order, so the name selected is
    ''' the one written into the code. The colour area is put back as the Oric handler does it.
    ''' </summary>
    Private Sub commodore_colorbox()
        Dim colours() As String = {"BLACK", "WHITE", "RED", "CYAN", "PURPLE", "GREEN", "BLUE", "YELLOW", "ORANGE", "BROWN", "LIGHTRED", "GRAY1", "GRAY2", "LIGHTGREEN", "LIGHTBLUE", "GRAY3"}
        fgl_atari_ListBox.Visible = False
        ' The background list is enlarged and moved into the space left by the hidden Atari
        ' luminance list.
        bgcolor_ListBox.Height = 260
        bgcolor_ListBox.Location = New System.Drawing.Point(365, 40)
        Label6.Text = "Text:"
        Label8.Visible = False
        color_ListBox.Visible = True
        bgcolor_ListBox.Visible = True
        Label6.Visible = True
        Label7.Visible = True

        ' The lists are cleared before filling, so calling this again does not duplicate the
        ' colours.
        color_ListBox.Items.Clear()
        bgcolor_ListBox.Items.Clear()
        color_ListBox.Items.AddRange(colours)
        bgcolor_ListBox.Items.AddRange(colours)
        color_ListBox.SelectedIndex = 1 ' default text is white
        bgcolor_ListBox.SelectedIndex = 6 ' default bg is blue
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' loading stays True until the whole file has been read.
        loading = True

        commodore_colorbox()

        ' The emulator paths are copied once at start-up. A change in settings reaches
        ' run_emulator only after these are reloaded.
        c64_emulator = My.Settings.c64emulator
        c128_emulator = My.Settings.c128emulator
        cplus4_emulator = My.Settings.cplus4emulator
        apple_emulator = My.Settings.appleemulator
        atari_emulator = My.Settings.atariemulator

        load_object_types()

        ' With no project name yet, the startup dialog runs first and may supply a project to
        ' open.
        If Project_Name = "" Then
            Startup_Form.ShowDialog()
        End If

        ' With no file to load, the form opens as a new project and loading is released here
        ' rather than by read_project.
        If load_filename = "" Then
            loading = False
            ProjectName_TextBox.Text = Project_Name
            Exit Sub
        End If

        read_project()

    End Sub

    ''' <summary>
    ''' Reads the project in load_filename into the window: Form1_Load and File > Open Project both
    ''' use it.
    ''' </summary>
    Private Sub read_project()
        Dim parts() As String = Nothing

        Dim l1 As String
        Dim crlf As String = vbCrLf
        Dim is_node As Boolean
        Dim node As TreeNode = Nothing

        loading = True

        Dim allLines() As String = File.ReadAllLines(load_filename) ' Read file into an array

        ' Kept in loaded_proj_data. An empty header line leaves all controls as they are, and
        ' parsing moves straight on to the menus.
        loaded_proj_data = allLines(0)

        If loaded_proj_data <> "" Then
            parts = loaded_proj_data.Split("^")
        End If

        If loaded_proj_data <> "" Then
            ' The 80-column flag in parts(14) is read first so that y2's maximum is raised to 79
            ' before parts(10) is assigned. NumericUpDown throws if Value exceeds Maximum.
            Cols80_CheckBox.Checked = cnvtoTF(parts(14))
            If Cols80_CheckBox.Checked = True Then y2_NumericUpDown.Maximum = 79
            Project_Name = parts(0)

            ProjectName_TextBox.Text = parts(0)
            c64ts_RadioButton.Checked = cnvtoTF(parts(1))
            c128ts_RadioButton.Checked = cnvtoTF(parts(2))
            plus4ts_RadioButton.Checked = cnvtoTF(parts(3))
            Applets_RadioButton.Checked = cnvtoTF(parts(4))
            Atarits_RadioButton.Checked = cnvtoTF(parts(5))
            Oricts_RadioButton.Checked = cnvtoTF(parts(6))
            ' CInt throws on a non-numeric field, and a header with fewer than 28 fields fails on
            ' a missing index.
            x1_NumericUpDown.Value = CInt(parts(7))
            y1_NumericUpDown.Value = CInt(parts(8))
            x2_NumericUpDown.Value = CInt(parts(9))
            y2_NumericUpDown.Value = CInt(parts(10))
            title_TextBox.Text = parts(11)
            basetype_CheckBox.Checked = cnvtoTF(parts(12))
            menu_CheckBox.Checked = cnvtoTF(parts(13))

            menu_RadioButton.Checked = cnvtoTF(parts(15)) 'ado
            window_RadioButton.Checked = cnvtoTF(parts(16))

            color_ListBox.SelectedIndex = CInt(parts(17))
            bgcolor_ListBox.SelectedIndex = CInt(parts(18))
            fgl_atari_ListBox.SelectedIndex = CInt(parts(19))

            ' The user include and user code texts are restored only when their flag is "1";
            ' otherwise the caption is blanked.
            If parts(20) = "1" Then
                User_Include_CheckBox.Checked = True
                User_Include_CheckBox.Text = parts(21)
            Else
                User_Include_CheckBox.Checked = False
                User_Include_CheckBox.Text = ""

            End If

            If parts(22) = "1" Then
                User_Code_CheckBox.Checked = True
                User_Code_CheckBox.Text = parts(23)
            Else
                User_Code_CheckBox.Checked = False
                User_Code_CheckBox.Text = ""

            End If

            stdio_CheckBox.Checked = cnvtoTF(parts(24))
            conio_CheckBox.Checked = cnvtoTF(parts(25))
            string_CheckBox.Checked = cnvtoTF(parts(26))
            WeeGUI_CheckBox.Checked = cnvtoTF(parts(27))

            If WeeGUI_CheckBox.Checked Then
                ' Replace changes every .rci in the path, not only the extension, when naming the
                ' scratchpad file.
                scratchpad_TextBox.Text = System.IO.File.ReadAllText(load_filename.Replace(".rci", ".scp")) 'load scratchpad_file
            End If

        End If


        Dim n As Integer
        Dim menuln1(), menuln2(), menuln3() As String

        Dim i As Integer
        Dim quitflag As Boolean

        menuln1 = Nothing
        menuln2 = Nothing
        menuln3 = Nothing

        i = 1

        l1 = allLines(i)

        menuln1 = l1.Split("^")

        If menuln1(1) = "%" Then
            quitflag = True
        End If

        While quitflag = False

            ' A line beginning with ^ is a record. Any other line continues the tag of the
            ' previous record.
            If menuln1(0) = "" Then

                menuln2 = menuln1(1).Split("$")

                ' Splitting on # tells headers from children. In "File", menuln3(0) is File; in
                ' "#Quit", menuln3(0) is empty and menuln3(1) is Quit.
                menuln3 = menuln2(0).Split("#")

                If menuln2(1) = "NULL" Then
                    menuln2(1) = Nothing
                End If

                If menuln3(0) <> "" Then


                    ' A new header becomes the selected node, so the child lines that follow
                    ' attach to it.
                    TreeView1.Nodes.Add(menuln2(0))
                    TreeView1.SelectedNode = TreeView1.Nodes(TreeView1.Nodes.Count - 1)
                    TreeView1.SelectedNode.Tag = menuln2(1)
                    is_node = True

                Else

                    TreeView1.SelectedNode.Nodes.Add(menuln3(1))
                    TreeView1.SelectedNode = TreeView1.Nodes(TreeView1.Nodes.Count - 1)

                    ' node keeps the newest child so that continuation lines can extend its tag.
                    node = TreeView1.SelectedNode.LastNode

                    node.Tag = menuln2(1)
                    is_node = False

                End If
            Else
                TreeView1.SelectedNode = TreeView1.Nodes(TreeView1.Nodes.Count - 1)
                If menuln2(1) = "NULL" Then menuln2(1) = Nothing
                ' is_node records whether the last record was a header or a child, so a
                ' continuation line goes to the right tag. Each continuation is joined with crlf,
                ' restoring a tag saved with line breaks.
                If is_node = True Then
                    TreeView1.SelectedNode.Tag = TreeView1.SelectedNode.Tag + crlf + menuln1(0)
                Else
                    node.Tag = node.Tag + crlf + menuln1(0)
                End If

            End If

            i += 1

            l1 = allLines(i) 'Read Next Line

            ' An empty line is made a single space so it splits into a non-empty first field and
            ' is treated as a continuation line.
            If l1 = "" Then l1 = " "

            menuln1 = l1.Split("^")

            If menuln1(0) <> "" Then
                quitflag = False 'continue

            ElseIf menuln1(1) = "%" Then
                quitflag = True 'end of menus

            End If
        End While

        ' Moves past the menu block's ^% line to the first object line.
        i += 1

        l1 = allLines(i) 'Read Next Line

        quitflag = False
        menuln1 = l1.Split("^")

        If menuln1(1) = "%" Then ' THus no objects
            quitflag = True
        Else
            Objects_ListBox.Items.Clear() ' Reset Listbox so no dups
        End If

        n = 1
        ' ReDim without Preserve empties the array. Objects fill indices 1 to 120, and index 0
        ' stays unused to match generate_code and save_object_data.
        ReDim objects(120)

        While quitflag = False

            If menuln1(0) <> "" Then

                ' Fields are read by position in the order save_object_data writes them. The list
                ' row name is field 0, and def_quit is field 12.
                Objects_ListBox.Items.Add(menuln1(0))
                objects(n).x = CInt(menuln1(1))
                objects(n).y = CInt(menuln1(2))
                objects(n).width = CInt(menuln1(3))
                objects(n).height = CInt(menuln1(4))
                objects(n).color = CInt(menuln1(5))
                objects(n).state = CInt(menuln1(6))
                objects(n).caption = menuln1(7)
                objects(n).data = menuln1(8)
                objects(n).type = menuln1(9)
                objects(n).window = menuln1(10)
                objects(n).callback = menuln1(11)
                objects(n).def_quit = cnvtoTF(menuln1(12))
                n += 1

            End If

            i += 1

            l1 = allLines(i) 'Read Next Line

            menuln1 = l1.Split("^")

            If menuln1(0) <> "" Then
                quitflag = False 'continue

            ElseIf menuln1(1) = "%" Then
                quitflag = True 'end of objects

            End If

        End While


        'Reading Objects is complete

        title_TextBox.Focus()
        ' Loading ends only after the header, menus and objects have all been read, as Form1_Load
        ' relies on.
        loading = False

    End Sub
    Private Sub x1_NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles x1_NumericUpDown.ValueChanged
        ' Each window setting's change handler empties code_TextBox, so the generated code is
        ' never shown out of date with the form.
        code_TextBox.Text = ""
    End Sub

    Private Sub y1_NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles y1_NumericUpDown.ValueChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub x2_NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles x2_NumericUpDown.ValueChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub y2_NumericUpDown_ValueChanged(sender As Object, e As EventArgs) Handles y2_NumericUpDown.ValueChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub title_TextBox_TextChanged(sender As Object, e As EventArgs) Handles title_TextBox.TextChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub basetype_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles basetype_CheckBox.CheckedChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub color_ListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles color_ListBox.SelectedIndexChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub menu_CheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles menu_CheckBox.CheckedChanged
        ' Showing or hiding the menu group follows the checkbox. The menu tree is kept, but
        ' save_Project skips it while the box is unchecked.
        If menu_CheckBox.Checked = True Then
            MenuGroupBox.Visible = True
        Else
            MenuGroupBox.Visible = False
        End If
        code_TextBox.Text = ""
    End Sub

    Private Sub menu1_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu2_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu3_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu1_TextBox_TextChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu2_TextBox_TextChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu3_TextBox_TextChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu4_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu4_TextBox_TextChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu5_CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu5_TextBox_TextChanged(sender As Object, e As EventArgs)
        code_TextBox.Text = ""
    End Sub

    Private Sub menu_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles menu_RadioButton.CheckedChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub window_RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles window_RadioButton.CheckedChanged
        code_TextBox.Text = ""
    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs)
        InputBox("enter text")
    End Sub

    Private Sub RunInEmulatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunInEmulatorToolStripMenuItem.Click
        run_emulator()
    End Sub

    Private Sub CompileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompileToolStripMenuItem.Click
        run_compiler()
    End Sub

    Private Sub CC65FunctionRefToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CC65FunctionRefToolStripMenuItem.Click
        Shell("C:\Program Files\Internet Explorer\iexplore.exe http://cc65.github.io/doc/funcref.html", AppWinStyle.NormalFocus)
    End Sub
End Class
