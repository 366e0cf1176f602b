<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name_Label = New System.Windows.Forms.Label()
        Me.ProjectName_TextBox = New System.Windows.Forms.TextBox()
        Me.NewProject_Button = New System.Windows.Forms.Button()
        Me.OpenProject_Button = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Name_Label
        '
        Me.Name_Label.AutoSize = True
        Me.Name_Label.Location = New System.Drawing.Point(12, 15)
        Me.Name_Label.Name = "Name_Label"
        Me.Name_Label.Size = New System.Drawing.Size(74, 13)
        Me.Name_Label.Text = "Project Name:"
        '
        'ProjectName_TextBox
        '
        Me.ProjectName_TextBox.Location = New System.Drawing.Point(100, 12)
        Me.ProjectName_TextBox.Name = "ProjectName_TextBox"
        Me.ProjectName_TextBox.Size = New System.Drawing.Size(170, 20)
        Me.ProjectName_TextBox.TabIndex = 0
        '
        'NewProject_Button
        '
        Me.NewProject_Button.Location = New System.Drawing.Point(100, 45)
        Me.NewProject_Button.Name = "NewProject_Button"
        Me.NewProject_Button.Size = New System.Drawing.Size(80, 25)
        Me.NewProject_Button.TabIndex = 1
        Me.NewProject_Button.Text = "New Project"
        Me.NewProject_Button.UseVisualStyleBackColor = True
        '
        'OpenProject_Button
        '
        Me.OpenProject_Button.Location = New System.Drawing.Point(190, 45)
        Me.OpenProject_Button.Name = "OpenProject_Button"
        Me.OpenProject_Button.Size = New System.Drawing.Size(80, 25)
        Me.OpenProject_Button.TabIndex = 2
        Me.OpenProject_Button.Text = "Open Project"
        Me.OpenProject_Button.UseVisualStyleBackColor = True
        '
        'Startup_Form
        '
        Me.AcceptButton = Me.NewProject_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 82)
        Me.Controls.Add(Me.Name_Label)
        Me.Controls.Add(Me.ProjectName_TextBox)
        Me.Controls.Add(Me.NewProject_Button)
        Me.Controls.Add(Me.OpenProject_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Startup_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Start"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Name_Label As System.Windows.Forms.Label
    Friend WithEvents ProjectName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewProject_Button As System.Windows.Forms.Button
    Friend WithEvents OpenProject_Button As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
