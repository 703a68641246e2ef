<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Batch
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
        Me.items_list = New System.Windows.Forms.ListBox()
        Me.Add = New System.Windows.Forms.Button()
        Me.Del = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.Run = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'items_list
        '
        Me.items_list.FormattingEnabled = True
        Me.items_list.HorizontalScrollbar = True
        Me.items_list.Location = New System.Drawing.Point(12, 12)
        Me.items_list.Name = "items_list"
        Me.items_list.Size = New System.Drawing.Size(461, 173)
        Me.items_list.TabIndex = 0
        '
        'Add
        '
        Me.Add.Location = New System.Drawing.Point(12, 196)
        Me.Add.Name = "Add"
        Me.Add.Size = New System.Drawing.Size(75, 30)
        Me.Add.TabIndex = 1
        Me.Add.Text = "Add"
        Me.Add.UseVisualStyleBackColor = True
        '
        'Del
        '
        Me.Del.Location = New System.Drawing.Point(93, 196)
        Me.Del.Enabled = False
        Me.Del.Name = "Del"
        Me.Del.Size = New System.Drawing.Size(75, 30)
        Me.Del.TabIndex = 2
        Me.Del.Text = "Delete"
        Me.Del.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Location = New System.Drawing.Point(174, 196)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(75, 30)
        Me.Save.TabIndex = 3
        Me.Save.Text = "Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'Run
        '
        Me.Run.Location = New System.Drawing.Point(317, 196)
        Me.Run.Name = "Run"
        Me.Run.Size = New System.Drawing.Size(75, 30)
        Me.Run.TabIndex = 4
        Me.Run.Text = "Run"
        Me.Run.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(398, 196)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 30)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "Close"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Batch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(485, 238)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Run)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.Del)
        Me.Controls.Add(Me.Add)
        Me.Controls.Add(Me.items_list)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Batch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Batch File"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents items_list As System.Windows.Forms.ListBox
    Friend WithEvents Add As System.Windows.Forms.Button
    Friend WithEvents Del As System.Windows.Forms.Button
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Run As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
End Class
