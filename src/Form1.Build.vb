' Turns the form's design into program text and hands it to a compiler or the user. run_compiler
' builds one command line for the selected target, has comp_batchfile write it to comprci.bat in
' the source folder, then runs that batch file and waits for it. generate_menu_code and
' generate_menu_functions render the two top levels of TreeView1 as C menu calls, reading node
' tags as "argument~code". generate_basic rebuilds code_TextBox as a line-numbered BASIC program
' and calls generate_basicmenu_code; the two share the viewctr counter, so view and callback
' numbers follow one sequence. save_code and code_clipboard export the code box.
Imports WindowsApplication1.Module2.GlobalVariables

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub run_compiler()
        ' Comparing a String to Nothing in VB also matches an empty string, so an unset or blank
        ' compiler path stops here.
        If My.Settings.CC65 = Nothing Then
            MsgBox("CC65 needs to be set up in Settings", MsgBoxStyle.OkOnly, "CC65 Settings")
            Return
        Else
            ' The checked radio button picks the target. If none is checked, no batch file is
            ' written and nothing runs.
            If c64ts_RadioButton.Checked = True Then
                Dim compline As String
                ' Example with Project_Name "demo": CC65, c64switch, sourcedir\demo.c, the
                ' checkbox text, sourcedir\tuilib.O, -o sourcedir\demo.<c64ext><c64postfix>. The
                ' postfix is joined to the extension with no space.
                compline = My.Settings.CC65 + " " + My.Settings.c64switch + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuilib.O -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.c64ext + My.Settings.c64postfix
                ' The batch file must be rewritten before Shell runs it, or the previous target's
                ' command would run. Wait=True blocks the form until the batch ends.
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)

            ElseIf c128ts_RadioButton.Checked = True Then
                Dim compline As String
                compline = My.Settings.CC65 + " " + My.Settings.c128switch + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuilib128.o -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.c128ext + My.Settings.c128postfix
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)
            ElseIf plus4ts_RadioButton.Checked = True Then
                Dim compline As String
                ' Unlike the other targets, the plus4 switch goes last, after the output name, and
                ' no postfix is used.
                compline = My.Settings.CC65 + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuilibp4.o -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.cplus4ext + " " + My.Settings.cplus4switch
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)
            ElseIf Applets_RadioButton.Checked = True Then
                Dim compline As String
                compline = My.Settings.CC65 + " " + My.Settings.Appleswitch + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuilibap.o -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.Appleext
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)
            ElseIf Atarits_RadioButton.Checked = True Then
                Dim compline As String
                compline = My.Settings.CC65 + " " + My.Settings.Atariswitch + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuilibat.O -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.Atariext
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)
            ElseIf Oricts_RadioButton.Checked = True Then
                Dim compline As String
                compline = My.Settings.CC65 + " " + My.Settings.Oricswitch + " " + My.Settings.sourcedir + "\" + Project_Name + ".c " + User_Code_CheckBox.Text + " " + My.Settings.sourcedir + "\" + "tuiliboa.O -o " + My.Settings.sourcedir + "\" + Project_Name + "." + My.Settings.Oricext
                comp_batchfile(compline)
                Shell(My.Settings.sourcedir + "\" + "comprci.bat", AppWinStyle.NormalFocus, True)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the compile line as comprci.bat in the source folder, replacing the last one; this is
    ''' the batch file run_compiler runs.
    ''' </summary>
    Private Sub comp_batchfile(ByVal compline As String)
        System.IO.File.WriteAllText(My.Settings.sourcedir + "\" + "comprci.bat", compline)
    End Sub
    Private Sub save_code()
        ' An empty code box also equals Nothing here, so nothing is saved.
        If code_TextBox.Text = Nothing Then
            MsgBox("There is no code in the code box", MsgBoxStyle.OkOnly, "Code Message")
            Exit Sub
        End If
        ' The project name is only the suggested file name. The file is written only when the
        ' dialog returns OK.
        SaveFileDialog1.FileName = Project_Name + ".c"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, Me.code_TextBox.Text)
        End If

    End Sub
    Private Sub code_clipboard()
        ' The text set below always ends with the run line, so it is never empty.
        Clipboard.Clear()
        ' The scratchpad text and a "run" line follow the code on the clipboard only; the code box
        ' keeps the code alone, so each copy is the same.
        Clipboard.SetText(code_TextBox.Text + scratchpad_TextBox.Text + ControlChars.NewLine + "run" + ControlChars.NewLine)

    End Sub
    ''' <summary>
    ''' Appends the code part of each node's tag to the code box, taking each top-level node and
    ''' then its direct children in tree order. Deeper nodes are not visited.
    ''' </summary>
    Private Sub generate_menu_functions()
        Dim crlf As String
        Dim i As Integer
        Dim cnt As Integer
        Dim myTreenode As TreeNode
        Dim cNode As TreeNode
        Dim sa() As String
        Dim totalnodes As Integer
        crlf = ControlChars.NewLine

        totalnodes = TreeView1.Nodes.Count
        If totalnodes <= 0 Then
            Exit Sub
        End If
        cnt = totalnodes
        myTreenode = TreeView1.Nodes(0)
        cNode = Nothing
        ' A VB For loop evaluates its end value once, so reusing cnt for the child count below
        ' does not change how many top-level nodes are walked.
        For i = 1 To cnt
            If Not myTreenode.Tag Is Nothing Then
                ' A tag holds two fields split on the first "~". Field 0 is the argument written into
                ' addmenu and addmenuitem, and field 1 is code appended here. A tag without "~"
                ' has no sa(1) and throws.
                sa = myTreenode.Tag.Split(New Char() {"~"c}, 2)
                If Not sa(1) = "" Then
                    code_TextBox.Text = code_TextBox.Text + sa(1)
                End If

            End If
            totalnodes = myTreenode.Nodes.Count
            If totalnodes > 0 Then
                ' cNode is reassigned only when children exist. With none, the inner loop runs
                ' zero times, so a stale cNode from an earlier node is never read.
                cNode = myTreenode.FirstNode
            End If
            cnt = totalnodes
            For j As Integer = 1 To cnt
                If Not cNode.Tag Is Nothing Then
                    Dim sa2() As String = cNode.Tag.Split(New Char() {"~"c}, 2)
                    If Not sa2(1) = "" Then
                        ' Item code is followed by a line break, while top-level code above is
                        ' appended without one.
                        code_TextBox.Text = code_TextBox.Text + sa2(1) + crlf
                    End If
                End If

                cNode = cNode.NextNode
            Next
            myTreenode = myTreenode.NextNode
        Next
        ' A blank line ends the appended functions block.
        code_TextBox.Text = code_TextBox.Text + crlf
    End Sub
    ''' <summary>
    ''' Emits one addmenu per top-level node and one addmenuitem per direct child, then showmenu,
    ''' all appended to the existing code box text.
    ''' </summary>
    Private Sub generate_menu_code()
        Dim str, crlf, TAB4 As String
        Dim i As Integer
        Dim cnt As Integer
        Dim myTreenode As TreeNode
        Dim cNode As TreeNode
        Dim totalnodes As Integer
        Dim viewname As String
        crlf = ControlChars.NewLine
        TAB4 = "    "
        str = ""
        totalnodes = TreeView1.Nodes.Count
        If totalnodes <= 0 Then
            Exit Sub
        End If
        cnt = totalnodes
        myTreenode = TreeView1.Nodes(0)
        cNode = Nothing
        For i = 1 To cnt
            viewname = myTreenode.Text
            ' Example: a node "File" with tag "openfn~x" produces `    addmenu(win1,
            ' "File\0",openfn);`. An untagged node passes NULL.
            str = str + TAB4 + "addmenu(win1, """ + viewname + "\0"","

            If myTreenode.Tag Is Nothing Then
                str = str + "NULL);" + crlf
            Else
                ' Splitting on every "~" still leaves field 0 equal to the text before the first
                ' "~". A tag with no "~" is used whole here and does not throw.
                Dim sa() As String = myTreenode.Tag.Split("~")
                str = str + sa(0) + ");" + crlf
            End If
            totalnodes = myTreenode.Nodes.Count
            If totalnodes > 0 Then
                cNode = myTreenode.FirstNode
            End If
            cnt = totalnodes
            For j As Integer = 1 To cnt
                ' The menu index is the parent's zero-based position, i - 1, so the children of
                ' the second top node get index 1. Item text gets a space before the \0.
                str = str + TAB4 + "addmenuitem(win1, " & i - 1 & ", """ + cNode.Text + " \0"", "
                If cNode.Tag Is Nothing Then
                    str = str + "NULL);" + crlf
                Else
                    Dim sa2() As String = cNode.Tag.Split("~")
                    str = str + sa2(0) + ");" + crlf
                End If
                cNode = cNode.NextNode
            Next
            myTreenode = myTreenode.NextNode
        Next
        code_TextBox.Text = code_TextBox.Text + str
        ' showmenu is emitted once, after all menus and items are added.
        str = TAB4 + "showmenu(win1);" + crlf
        str = str + crlf
        code_TextBox.Text = code_TextBox.Text + str
    End Sub

    ''' <summary>
    ''' Emits one BASIC button per top-level node, each with a stub callback block. It relies on the
    ''' caller having reset viewctr.
    ''' </summary>
    Private Sub generate_basicmenu_code()
        Dim str, crlf, sep As String
        Dim i As Integer
        Dim cnt As Integer
        Dim myTreenode As TreeNode
        Dim totalnodes As Integer
        Dim vstart As Integer = 15
        Dim vinc As Integer = 20
        Dim vcbnumber As Integer
        crlf = ControlChars.NewLine
        sep = ", "
        str = ""
        totalnodes = TreeView1.Nodes.Count
        If totalnodes < 1 Then
            Exit Sub
        End If
        cnt = totalnodes
        myTreenode = TreeView1.Nodes(0)
        For i = 1 To cnt
            ' From the fifth node on, the fourth &BUTTN argument becomes 18 instead of 15.
            If i = 5 Then
                vstart = 18
            End If
            viewctr += 1
            ' Each view owns callback lines vcbnumber to vcbnumber+999. Views are 1000 apart, so
            ' view 1 uses 11000–11999 and view 2 uses 12000–12999.
            vcbnumber = 10000 + (1000 * viewctr)
            ' For the first node "File" (viewctr 1) the line is `60020 &BUTTN(1, 1, <y1>, 15,
            ' 11000,"File")`. The x value grows by 15 per node (1, 16, 31...), and line numbers
            ' run 60020, 60021... Line-numbered BASIC orders lines by number, so these can be
            ' emitted after higher numbers.
            str += (60000 + vinc).ToString + " &BUTTN(" + viewctr.ToString + sep + ((vinc - 20) * 15 + 1).ToString + sep + y1_NumericUpDown.Value.ToString + sep + vstart.ToString + sep + vcbnumber.ToString + ",""" + myTreenode.Text + """)" + crlf
            vinc += 1
            str += vcbnumber.ToString + " rem callback view " + viewctr.ToString + crlf
            str += (vcbnumber + 999).ToString + " RETURN" + crlf
            myTreenode = myTreenode.NextNode
        Next
        code_TextBox.Text = code_TextBox.Text + str
    End Sub
    ''' <summary>
    ''' Maps a view number to one character from code 65 upward: 1 gives "B" and 3 gives "D".
    ''' Callers prefix "V" to form a variable name.
    ''' </summary>
    Private Function create_var(ByVal view As Integer)
        create_var = Chr(65 + view)
    End Function
    Private Sub generate_basic()
        Dim str, crlf, sep As String
        Dim i, j As Integer
        Dim labelline As Integer
        Dim elementline, vcbnumber As Integer
        Dim returnblank As Boolean = False
        Dim vararray As String = ""
        sep = ", "
        crlf = ControlChars.NewLine
        str = ""

        str += "10  print chr$(4)" + """brun weegui""" + crlf
        str += "15 gosub 60000 : gosub 60300" + crlf

        'line 60000 top of the elements locations
        str += "60000 REM VIEWS (controls)" + crlf
        ' Both blocks start with view 0 selected. The counters below continue just past these
        ' lines.
        str += "60101 & sel(0)" + crlf

        'line 60300 top of the labels locations
        str += "60300 REM LABELS" + crlf
        str += "60301 & sel(0)" + crlf

        labelline = 60005

        ' Width and height are inclusive spans: x1=2 and x2=11 give 10. Both pairs are passed
        ' twice.
        str += labelline.ToString + " &WINDW(0,1," + x1_NumericUpDown.Value.ToString + sep + y1_NumericUpDown.Value.ToString + sep + (x2_NumericUpDown.Value - x1_NumericUpDown.Value + 1).ToString + sep + (y2_NumericUpDown.Value - y1_NumericUpDown.Value + 1).ToString + sep + (x2_NumericUpDown.Value - x1_NumericUpDown.Value + 1).ToString + sep + (y2_NumericUpDown.Value - y1_NumericUpDown.Value + 1).ToString + ")" + crlf

        ' Assignment, not append, so each generate_basic run starts from an empty program.
        code_TextBox.Text = str
        str = ""

        ' viewctr restarts at 0, so menu buttons take view numbers 1 onward and form elements
        ' continue after them.
        viewctr = 0
        ' basicmenu code here
        generate_basicmenu_code()
        'end basicmenu code here
        labelline = 60101
        elementline = 60301

        If Objects_ListBox.Items.Count > 0 Then
            ' objects is read from index 1 to the list box count, so it must hold one entry per
            ' list item, in the same order.
            For j = 1 To Objects_ListBox.Items.Count
                If objects(j).type = "label" Then
                    ' returnblank is set after a checkbox, progress bar or number box. The next
                    ' element then first emits "& sel(0)" in its own block, and the flag clears.
                    If returnblank = True Then
                        elementline = elementline + 1
                        str = str + elementline.ToString + " & sel(0)" + crlf
                        returnblank = False
                    End If
                    elementline = elementline + 1
                    str = str + elementline.ToString + " & cursr(" + objects(j).x.ToString + sep + objects(j).y.ToString + ") : "
                    str = str + "& PRINT(""" + objects(j).caption + """)" + crlf
                    code_TextBox.Text += str
                    str = ""

                ElseIf objects(j).type = "rectangle" Then
                    If returnblank = True Then
                        elementline = elementline + 1
                        str = str + elementline.ToString + " & sel(0)" + crlf
                        returnblank = False
                    End If
                    elementline = elementline + 1
                    str = str + elementline.ToString + " & draw(" + objects(j).x.ToString + sep + objects(j).y.ToString + sep + objects(j).width.ToString + sep + objects(j).height.ToString + ")" + crlf
                    code_TextBox.Text += str
                    str = ""
                ElseIf objects(j).type = "checkbox" Then
                    ' A checkbox takes the next view number, a chkbx line and a line that selects
                    ' it and sets its callback to vcbnumber.
                    viewctr += 1
                    vcbnumber = 10000 + (viewctr * 1000)
                    If returnblank = True Then
                        labelline = labelline + 1
                        str = str + labelline.ToString + " & sel(0)" + crlf
                        returnblank = False

                    End If
                    labelline = labelline + 1
                    str += labelline.ToString + " & chkbx(" + viewctr.ToString + sep + objects(j).x.ToString + sep + objects(j).y.ToString + sep + """" + objects(j).caption + """)" + crlf
                    labelline = labelline + 1
                    str += labelline.ToString + " &sel(" + viewctr.ToString + "): &STACT(" + vcbnumber.ToString + ")" + crlf
                    code_TextBox.Text += str
                    str = ""
                    ' Example: viewctr 2 gives vcbnumber 12000 and variable "VC". The callback
                    ' flips VC between 0 and 1: 12010 sets it to 1 and jumps to 12030, while 12020
                    ' sets it to 0.
                    vararray = "V" + create_var(viewctr)

                    str += vcbnumber.ToString + " rem view callback toggle chkbx value" + viewctr.ToString + crlf
                    str += (vcbnumber + 10).ToString + "if " + vararray + "= 0 then " + vararray + "= 1 :goto" + (vcbnumber + 30).ToString + crlf
                    str += (vcbnumber + 20).ToString + vararray + "=0" + crlf
                    str += (vcbnumber + 30).ToString + "rem add user beginning code here" + crlf
                    str += (vcbnumber + 999).ToString + " Return" + crlf
                    code_TextBox.Text += str
                    str = ""

                    returnblank = True
                ElseIf objects(j).type = "progressbar" Then
                    ' A progress bar takes a view number but gets no callback lines.
                    viewctr += 1
                    labelline = labelline + 1
                    str += labelline.ToString + " & prog(" + viewctr.ToString + sep + objects(j).x.ToString + sep + objects(j).y.ToString + sep + objects(j).width.ToString + ")" + crlf
                    code_TextBox.Text += str
                    str = ""
                    returnblank = True
                ElseIf objects(j).type = "button" Then
                    viewctr += 1
                    vcbnumber = 10000 + (viewctr * 1000)

                    ' Buttons sit one row below the object's y and start width+3 columns right of
                    ' its x. The callback is a stub of a REM line and a return at +999.
                    i = objects(j).y + 1
                    labelline = labelline + 1
                    str += labelline.ToString + " &BUTTN(" + viewctr.ToString + sep + (objects(j).x + objects(j).width + 3).ToString + sep + i.ToString + sep + objects(j).width.ToString + sep + vcbnumber.ToString + sep + """" + objects(j).caption + """)" + crlf
                    str += vcbnumber.ToString + " REM view callback " + viewctr.ToString + crlf
                    str += (vcbnumber + 999).ToString + " RETUrn" + crlf
                    code_TextBox.Text += str
                    str = ""
                ElseIf objects(j).type = "numbox" Then
                    ' A number box uses two views, a "<" button and a ">" button, at x+width+3 and
                    ' x+width+6 on row y+1. Both drive one variable, named from the first view
                    ' number.
                    viewctr += 1
                    vcbnumber = 10000 + (viewctr * 1000)

                    i = objects(j).y + 1
                    labelline = labelline + 1
                    str += labelline.ToString + " &BUTTN(" + viewctr.ToString + sep + (objects(j).x + objects(j).width + 3).ToString + sep + i.ToString + sep + "1," + vcbnumber.ToString + sep + """" + "<" + """)" + crlf
                    vararray = "V" + create_var(viewctr)
                    ' The "<" callback returns without change when the value equals state.
                    ' Otherwise it subtracts 1 and reprints the value at (x, y).
                    str += vcbnumber.ToString + " IF " + vararray + "=" + objects(j).state.ToString + " THEN " + (vcbnumber + 10).ToString + crlf
                    str += (vcbnumber + 5).ToString + " " + vararray + " = " + vararray + "-1: &sel(0) : &cursr(" + objects(j).x.ToString + sep + (i - 1).ToString + ") :" + vararray + "$=str$(" + vararray + ")+" + """ """ + " :   & print(" + vararray + "$)" + crlf
                    str += (vcbnumber + 10).ToString + " RETURN" + crlf
                    ' The ">" button takes the next view number and its own callback block.
                    viewctr += 1
                    vcbnumber = 10000 + (viewctr * 1000)

                    labelline = labelline + 1
                    str += labelline.ToString + " &BUTTN(" + viewctr.ToString + sep + (objects(j).x + objects(j).width + 6).ToString + sep + i.ToString + sep + "1," + vcbnumber.ToString + sep + """" + ">" + """)" + crlf
                    returnblank = True

                    labelline = labelline + 1

                    ' This line in the views block sets the starting value from data and prints it
                    ' once.
                    str += labelline.ToString + vararray + "=" + objects(j).data + ": &sel(0) : &cursr(" + objects(j).x.ToString + sep + (i - 1).ToString + ") :" + vararray + "$= str$(" + vararray + ")+" + """ """ + " : & print(" + vararray + "$)" + crlf

                    ' The ">" callback stops at height and otherwise adds 1 and reprints.
                    str += vcbnumber.ToString + " IF " + vararray + "=" + objects(j).height.ToString + " THEN " + (vcbnumber + 10).ToString + crlf
                    str += (vcbnumber + 5).ToString + " " + vararray + " = " + vararray + "+1: &sel(0) : &cursr(" + objects(j).x.ToString + sep + (i - 1).ToString + ") : " + vararray + "$= str$(" + vararray + ")+" + """ """ + " : & print(" + vararray + "$)" + crlf

                    str += (vcbnumber + 10).ToString + " RETURN" + crlf

                    code_TextBox.Text += str
                    str = ""

                End If
            Next
        End If

        ' Each block ends 10 lines past its last entry. With no objects and no menu nodes, that is
        ' 60111 return and 60311 RETURN.
        labelline = labelline + 10
        str = labelline.ToString + " return" + crlf
        str += (elementline + 10).ToString + " RETURN" + crlf
        code_TextBox.Text += str
        str = ""
        ' The run loop reads a key into A%. Key codes 27, 9 and 13 call FOCP, FOCN and ACT, then
        ' it loops back to 100.
        str += "100  REM RUN LOOP" + crlf
        str += "110  & GET(A%)" + crlf
        str += "160  IF A% = 27 THEN  & FOCP" + crlf
        str += "170  If A% = 9 Then  & FOCN" + crlf
        str += "180  IF A% = 13 THEN  & ACT" + crlf
        str += "199 GOTO 100" + crlf
        code_TextBox.Text += str + crlf

    End Sub

End Class
