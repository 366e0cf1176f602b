' Partial class that declares the form's controls and handles the form's construction and
' disposal. The constructor calls InitializeComponent. Dispose releases the designer's component
' container before handing cleanup to the base Form. Every control field is declared WithEvents.
' Assigning a WithEvents field attaches that object's events to any handler in the class declared
' with a matching Handles clause, and reassigning the field detaches them from the previous
' object.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent is the only step here. Every control field below stays Nothing until it
    ''' runs, so any setup added to this constructor must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form cleanup still runs if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer and other managed objects
            ' may already be finalized, so the container is only touched on an explicit Dispose.
            ' The Nothing check covers a container field that was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' The same flag is passed on unchanged so the Form's own teardown of its handle and
            ' child controls matches the managed or finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields can be referenced by Handles clauses; a field declared without it could
    ''' not be.
    ''' </summary>
    Friend WithEvents code_TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A file dialog's FileName is only meaningful after ShowDialog returns DialogResult.OK; on
    ''' Cancel it keeps whatever value it held before.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents stdio_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents conio_CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so code that uses these four values as integer coordinates
    ''' must convert them explicitly.
    ''' </summary>
    Friend WithEvents x1_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents HeaderFilesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents x2_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents y1_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents y2_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents WindowGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents title_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is selected, so
    ''' readers of this and bgcolor_ListBox must handle that case.
    ''' </summary>
    Friend WithEvents color_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents basetype_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents User_Code_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents bgcolor_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents menu_CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButtons only exclude each other among siblings in the same parent control, so which
    ''' buttons act as alternatives depends on the container each is added to.
    ''' </summary>
    Friend WithEvents window_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents menu_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents File_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunInEmulatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EasyBuildToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RetroCIDEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CC65FunctionRefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CiderPressWebSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppleWinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViceCommodoreEmulatorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltirraAtariEmulatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutRetroCIDEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like SaveFileDialog1, this dialog's FileName is only valid when ShowDialog returns
    ''' DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TargetSystemGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These five target buttons, and the four header buttons after them, follow the same sibling
    ''' rule: checking one clears only the others that share its parent.
    ''' </summary>
    Friend WithEvents Applets_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Atarits_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents plus4ts_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents c128ts_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents c64ts_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents atari_hdr_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents apple_hdr_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents cplus4_hdr_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents c64_hdr_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenerateCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TUICLibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RemoveMenuButton As System.Windows.Forms.Button
    Friend WithEvents RenameMenuButton As System.Windows.Forms.Button
    Friend WithEvents AddSubItemButton As System.Windows.Forms.Button
    Friend WithEvents AddMenu_Button As System.Windows.Forms.Button
    ''' <summary>
    ''' TreeView nodes nest through each node's Nodes collection, and SelectedNode is Nothing when
    ''' no node is selected. Code that works on the selected node must check for that first.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Cols80_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Oric_hdr_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Oricts_RadioButton As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Like the other ListBoxes, this one yields SelectedIndex -1 when nothing is chosen.
    ''' </summary>
    Friend WithEvents fgl_atari_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a NumericUpDown Value outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException. For example, with Maximum 79, assigning 80 fails, so values
    ''' loaded from a file should be checked or clamped first.
    ''' </summary>
    Friend WithEvents Object_Y_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Object_X_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Object_Types_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' ListBox Items holds objects and displays each one's ToString. Removing an item shifts the
    ''' indexes of every later item down by one.
    ''' </summary>
    Friend WithEvents Objects_ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Object_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Add_Object_Button As System.Windows.Forms.Button
    Friend WithEvents Edit_Object_Button As System.Windows.Forms.Button
    Friend WithEvents Remove_Object_Button As System.Windows.Forms.Button
    Friend WithEvents value_Label As System.Windows.Forms.Label
    Friend WithEvents value_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' The same range rule as the coordinate controls applies to height, width, maximum and
    ''' minimum. Changing Minimum or Maximum first adjusts Value so it stays inside the new range.
    ''' </summary>
    Friend WithEvents Height_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents width_Label As System.Windows.Forms.Label
    Friend WithEvents width_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents max_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' If Maximum is set below the current Minimum, NumericUpDown lowers Minimum to match. For
    ''' example, Minimum 10 then Maximum 5 leaves both at 5, so the order of assignment matters.
    ''' </summary>
    Friend WithEvents max_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Min_Label As System.Windows.Forms.Label
    Friend WithEvents Min_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents callback_Label As System.Windows.Forms.Label
    Friend WithEvents callback_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents edit_cancel_Button As System.Windows.Forms.Button
    Friend WithEvents edit_save_Button As System.Windows.Forms.Button
    Friend WithEvents object_default_quit_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CallBack_Button As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox's Checked is True or False unless ThreeState is enabled, in which case CheckState
    ''' can also be Indeterminate while Checked still reads True.
    ''' </summary>
    Friend WithEvents User_Include_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents string_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WeeGUI_CheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TextBox's Lines property splits Text at line breaks, and an empty box gives an empty array
    ''' rather than Nothing.
    ''' </summary>
    Friend WithEvents scratchpad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents scratchpad_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Text of an untouched TextBox is an empty string, not Nothing, so a check for no project name
    ''' has to test for emptiness.
    ''' </summary>
    Friend WithEvents ProjectName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Project_Name_Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every ToolStripMenuItem here, its Click event reaches only handlers wired by Handles or
    ''' AddHandler.
    ''' </summary>
    Friend WithEvents WeeGUIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
