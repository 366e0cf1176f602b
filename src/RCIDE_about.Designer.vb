<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RCIDE_about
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
        Me.Title_Label = New System.Windows.Forms.Label()
        Me.Version_Label = New System.Windows.Forms.Label()
        Me.Copyright_Label = New System.Windows.Forms.Label()
        Me.Description_Label = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Title_Label
        '
        Me.Title_Label.Name = "Title_Label"
        Me.Title_Label.Location = New System.Drawing.Point(12, 12)
        Me.Title_Label.Size = New System.Drawing.Size(310, 20)
        Me.Title_Label.Text = "Title"
        Me.Title_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        '
        'Version_Label
        '
        Me.Version_Label.Name = "Version_Label"
        Me.Version_Label.Location = New System.Drawing.Point(12, 40)
        Me.Version_Label.Size = New System.Drawing.Size(310, 17)
        Me.Version_Label.Text = "Version"
        '
        'Copyright_Label
        '
        Me.Copyright_Label.Name = "Copyright_Label"
        Me.Copyright_Label.Location = New System.Drawing.Point(12, 60)
        Me.Copyright_Label.Size = New System.Drawing.Size(310, 17)
        Me.Copyright_Label.Text = "Copyright"
        '
        'Description_Label
        '
        Me.Description_Label.Name = "Description_Label"
        Me.Description_Label.Location = New System.Drawing.Point(12, 80)
        Me.Description_Label.Size = New System.Drawing.Size(310, 50)
        Me.Description_Label.Text = "Description"
        '
        'OK_Button
        '
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Location = New System.Drawing.Point(247, 135)
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'RCIDE_about
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 172)
        Me.Controls.Add(Me.Title_Label)
        Me.Controls.Add(Me.Version_Label)
        Me.Controls.Add(Me.Copyright_Label)
        Me.Controls.Add(Me.Description_Label)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RCIDE_about"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Title_Label As System.Windows.Forms.Label
    Friend WithEvents Version_Label As System.Windows.Forms.Label
    Friend WithEvents Copyright_Label As System.Windows.Forms.Label
    Friend WithEvents Description_Label As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
