<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings_form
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
        Me.Settings_PropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.Save_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Settings_PropertyGrid
        '
        Me.Settings_PropertyGrid.Name = "Settings_PropertyGrid"
        Me.Settings_PropertyGrid.Location = New System.Drawing.Point(12, 12)
        Me.Settings_PropertyGrid.Size = New System.Drawing.Size(460, 400)
        Me.Settings_PropertyGrid.TabIndex = 0
        Me.Settings_PropertyGrid.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        'Save_Button
        '
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Location = New System.Drawing.Point(397, 420)
        Me.Save_Button.Size = New System.Drawing.Size(75, 25)
        Me.Save_Button.TabIndex = 1
        Me.Save_Button.Text = "Save"
        Me.Save_Button.UseVisualStyleBackColor = True
        Me.Save_Button.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        'Settings_form
        '
        Me.AcceptButton = Me.Save_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 457)
        Me.Controls.Add(Me.Settings_PropertyGrid)
        Me.Controls.Add(Me.Save_Button)
        Me.Name = "Settings_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Compiler and Emulator Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Settings_PropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents Save_Button As System.Windows.Forms.Button
End Class
