<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class optionfrm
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
        Me.exe_txt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OKbtn = New System.Windows.Forms.Button()
        Me.cancelbtn = New System.Windows.Forms.Button()
        Me.add_cmd_txt = New System.Windows.Forms.TextBox()
        Me.Run_Add_cmd = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'exe_txt
        '
        Me.exe_txt.Location = New System.Drawing.Point(141, 12)
        Me.exe_txt.Name = "exe_txt"
        Me.exe_txt.Size = New System.Drawing.Size(199, 20)
        Me.exe_txt.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Zallavan exe file name"
        '
        'OKbtn
        '
        Me.OKbtn.Location = New System.Drawing.Point(164, 233)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(85, 28)
        Me.OKbtn.TabIndex = 2
        Me.OKbtn.Text = "OK"
        Me.OKbtn.UseVisualStyleBackColor = True
        '
        'cancelbtn
        '
        Me.cancelbtn.Location = New System.Drawing.Point(255, 233)
        Me.cancelbtn.Name = "cancelbtn"
        Me.cancelbtn.Size = New System.Drawing.Size(85, 28)
        Me.cancelbtn.TabIndex = 3
        Me.cancelbtn.Text = "Cancel"
        Me.cancelbtn.UseVisualStyleBackColor = True
        '
        'add_cmd_txt
        '
        Me.add_cmd_txt.Enabled = False
        Me.add_cmd_txt.Location = New System.Drawing.Point(18, 122)
        Me.add_cmd_txt.Multiline = True
        Me.add_cmd_txt.Name = "add_cmd_txt"
        Me.add_cmd_txt.Size = New System.Drawing.Size(322, 83)
        Me.add_cmd_txt.TabIndex = 4
        '
        'Run_Add_cmd
        '
        Me.Run_Add_cmd.AutoSize = True
        Me.Run_Add_cmd.Location = New System.Drawing.Point(12, 99)
        Me.Run_Add_cmd.Name = "Run_Add_cmd"
        Me.Run_Add_cmd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Run_Add_cmd.Size = New System.Drawing.Size(145, 17)
        Me.Run_Add_cmd.TabIndex = 6
        Me.Run_Add_cmd.Text = "Run Additional Command"
        Me.Run_Add_cmd.UseVisualStyleBackColor = True
        '
        'optionfrm
        '
        Me.AcceptButton = Me.OKbtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 270)
        Me.Controls.Add(Me.Run_Add_cmd)
        Me.Controls.Add(Me.add_cmd_txt)
        Me.Controls.Add(Me.cancelbtn)
        Me.Controls.Add(Me.OKbtn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.exe_txt)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "optionfrm"
        Me.Text = "Project Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents exe_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OKbtn As System.Windows.Forms.Button
    Friend WithEvents cancelbtn As System.Windows.Forms.Button
    Friend WithEvents add_cmd_txt As System.Windows.Forms.TextBox
    Friend WithEvents Run_Add_cmd As System.Windows.Forms.CheckBox
End Class
