<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CallBackFunctionsForm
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
        Me.Name_TextBox = New System.Windows.Forms.TextBox()
        Me.Code_Label = New System.Windows.Forms.Label()
        Me.Code_TextBox = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Name_Label
        '
        Me.Name_Label.Name = "Name_Label"
        Me.Name_Label.Location = New System.Drawing.Point(12, 15)
        Me.Name_Label.Size = New System.Drawing.Size(80, 13)
        Me.Name_Label.Text = "Function name:"
        '
        'Name_TextBox
        '
        Me.Name_TextBox.Name = "Name_TextBox"
        Me.Name_TextBox.Location = New System.Drawing.Point(100, 12)
        Me.Name_TextBox.Size = New System.Drawing.Size(372, 20)
        Me.Name_TextBox.TabIndex = 0
        '
        'Code_Label
        '
        Me.Code_Label.Name = "Code_Label"
        Me.Code_Label.Location = New System.Drawing.Point(12, 40)
        Me.Code_Label.Size = New System.Drawing.Size(80, 13)
        Me.Code_Label.Text = "Function code:"
        '
        'Code_TextBox
        '
        Me.Code_TextBox.Name = "Code_TextBox"
        Me.Code_TextBox.Font = New System.Drawing.Font("Lucida Console", 9.0!)
        Me.Code_TextBox.Location = New System.Drawing.Point(12, 58)
        Me.Code_TextBox.Multiline = True
        Me.Code_TextBox.AcceptsReturn = True
        Me.Code_TextBox.AcceptsTab = True
        Me.Code_TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Code_TextBox.Size = New System.Drawing.Size(460, 260)
        Me.Code_TextBox.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Location = New System.Drawing.Point(316, 326)
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Location = New System.Drawing.Point(397, 326)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'CallBackFunctionsForm
        '
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 363)
        Me.Controls.Add(Me.Name_Label)
        Me.Controls.Add(Me.Name_TextBox)
        Me.Controls.Add(Me.Code_Label)
        Me.Controls.Add(Me.Code_TextBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CallBackFunctionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Call Back Function"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Name_Label As System.Windows.Forms.Label
    Friend WithEvents Name_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Code_Label As System.Windows.Forms.Label
    Friend WithEvents Code_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
