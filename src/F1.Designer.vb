<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F1))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.des_txt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pause_check = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Freq_out_txt2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.out_fldr_txt = New System.Windows.Forms.TextBox()
        Me.Rout_op_txt = New System.Windows.Forms.TextBox()
        Me.Freq_out_txt1 = New System.Windows.Forms.TextBox()
        Me.sim_time_txt = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.file10_txt = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.file5_button = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.file5_txt = New System.Windows.Forms.TextBox()
        Me.file4_button = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.file4_txt = New System.Windows.Forms.TextBox()
        Me.file3_button = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.file3_txt = New System.Windows.Forms.TextBox()
        Me.file2_button = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.file2_txt = New System.Windows.Forms.TextBox()
        Me.file1_button = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.file1_txt = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.Start_sim = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Items.AddRange(New Object() {"Sample Input File", "3600.001 900  900   1   0", "", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none"})
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(496, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(227, 433)
        Me.ListBox1.TabIndex = 3
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(14, 12)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(463, 383)
        Me.TabControl2.TabIndex = 4
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.des_txt)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.pause_check)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Freq_out_txt2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.out_fldr_txt)
        Me.TabPage3.Controls.Add(Me.Rout_op_txt)
        Me.TabPage3.Controls.Add(Me.Freq_out_txt1)
        Me.TabPage3.Controls.Add(Me.sim_time_txt)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(455, 357)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Common "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Description"
        '
        'des_txt
        '
        Me.des_txt.Location = New System.Drawing.Point(121, 25)
        Me.des_txt.Name = "des_txt"
        Me.des_txt.Size = New System.Drawing.Size(267, 20)
        Me.des_txt.TabIndex = 36
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Default Output Folder"
        '
        'pause_check
        '
        Me.pause_check.AutoSize = True
        Me.pause_check.Location = New System.Drawing.Point(9, 129)
        Me.pause_check.Name = "pause_check"
        Me.pause_check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pause_check.Size = New System.Drawing.Size(166, 17)
        Me.pause_check.TabIndex = 33
        Me.pause_check.Text = "PAUSE when simulation ends"
        Me.pause_check.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.pause_check.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 106)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Routing Option"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "&&"
        '
        'Freq_out_txt2
        '
        Me.Freq_out_txt2.Location = New System.Drawing.Point(196, 77)
        Me.Freq_out_txt2.Name = "Freq_out_txt2"
        Me.Freq_out_txt2.Size = New System.Drawing.Size(56, 20)
        Me.Freq_out_txt2.TabIndex = 30
        Me.Freq_out_txt2.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(262, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Sec."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(183, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Sec."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Frequency of Outputs"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Simulation Time"
        '
        'out_fldr_txt
        '
        Me.out_fldr_txt.Location = New System.Drawing.Point(121, 152)
        Me.out_fldr_txt.Name = "out_fldr_txt"
        Me.out_fldr_txt.Size = New System.Drawing.Size(267, 20)
        Me.out_fldr_txt.TabIndex = 25
        '
        'Rout_op_txt
        '
        Me.Rout_op_txt.Location = New System.Drawing.Point(121, 103)
        Me.Rout_op_txt.Name = "Rout_op_txt"
        Me.Rout_op_txt.Size = New System.Drawing.Size(56, 20)
        Me.Rout_op_txt.TabIndex = 24
        Me.Rout_op_txt.Text = "1"
        '
        'Freq_out_txt1
        '
        Me.Freq_out_txt1.Location = New System.Drawing.Point(121, 77)
        Me.Freq_out_txt1.Name = "Freq_out_txt1"
        Me.Freq_out_txt1.Size = New System.Drawing.Size(56, 20)
        Me.Freq_out_txt1.TabIndex = 23
        Me.Freq_out_txt1.Text = "10"
        '
        'sim_time_txt
        '
        Me.sim_time_txt.Location = New System.Drawing.Point(121, 51)
        Me.sim_time_txt.Name = "sim_time_txt"
        Me.sim_time_txt.Size = New System.Drawing.Size(56, 20)
        Me.sim_time_txt.TabIndex = 22
        Me.sim_time_txt.Text = "3600.001"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(455, 357)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Required Files"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.file10_txt)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(427, 121)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Required Output Files"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 13)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "File 10: Standard output"
        '
        'file10_txt
        '
        Me.file10_txt.Location = New System.Drawing.Point(137, 19)
        Me.file10_txt.Name = "file10_txt"
        Me.file10_txt.Size = New System.Drawing.Size(252, 20)
        Me.file10_txt.TabIndex = 68
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.file5_button)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.file5_txt)
        Me.GroupBox1.Controls.Add(Me.file4_button)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.file4_txt)
        Me.GroupBox1.Controls.Add(Me.file3_button)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.file3_txt)
        Me.GroupBox1.Controls.Add(Me.file2_button)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.file2_txt)
        Me.GroupBox1.Controls.Add(Me.file1_button)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.file1_txt)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 149)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Required Input Files"
        '
        'file5_button
        '
        Me.file5_button.Location = New System.Drawing.Point(396, 123)
        Me.file5_button.Name = "file5_button"
        Me.file5_button.Size = New System.Drawing.Size(28, 19)
        Me.file5_button.TabIndex = 81
        Me.file5_button.Text = "..."
        Me.file5_button.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 13)
        Me.Label13.TabIndex = 80
        Me.Label13.Text = "File 5: Incident "
        '
        'file5_txt
        '
        Me.file5_txt.Location = New System.Drawing.Point(138, 122)
        Me.file5_txt.Name = "file5_txt"
        Me.file5_txt.Size = New System.Drawing.Size(252, 20)
        Me.file5_txt.TabIndex = 79
        '
        'file4_button
        '
        Me.file4_button.Location = New System.Drawing.Point(396, 97)
        Me.file4_button.Name = "file4_button"
        Me.file4_button.Size = New System.Drawing.Size(28, 19)
        Me.file4_button.TabIndex = 78
        Me.file4_button.Text = "..."
        Me.file4_button.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(2, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 13)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "File 4: O-D demand"
        '
        'file4_txt
        '
        Me.file4_txt.Location = New System.Drawing.Point(138, 96)
        Me.file4_txt.Name = "file4_txt"
        Me.file4_txt.Size = New System.Drawing.Size(252, 20)
        Me.file4_txt.TabIndex = 76
        '
        'file3_button
        '
        Me.file3_button.Location = New System.Drawing.Point(396, 71)
        Me.file3_button.Name = "file3_button"
        Me.file3_button.Size = New System.Drawing.Size(28, 19)
        Me.file3_button.TabIndex = 75
        Me.file3_button.Text = "..."
        Me.file3_button.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "File 3: Traffic signal timing"
        '
        'file3_txt
        '
        Me.file3_txt.Location = New System.Drawing.Point(138, 70)
        Me.file3_txt.Name = "file3_txt"
        Me.file3_txt.Size = New System.Drawing.Size(252, 20)
        Me.file3_txt.TabIndex = 73
        '
        'file2_button
        '
        Me.file2_button.Location = New System.Drawing.Point(396, 46)
        Me.file2_button.Name = "file2_button"
        Me.file2_button.Size = New System.Drawing.Size(28, 19)
        Me.file2_button.TabIndex = 72
        Me.file2_button.Text = "..."
        Me.file2_button.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "File 2: Link characteristic"
        '
        'file2_txt
        '
        Me.file2_txt.Location = New System.Drawing.Point(138, 45)
        Me.file2_txt.Name = "file2_txt"
        Me.file2_txt.Size = New System.Drawing.Size(252, 20)
        Me.file2_txt.TabIndex = 70
        '
        'file1_button
        '
        Me.file1_button.Location = New System.Drawing.Point(396, 20)
        Me.file1_button.Name = "file1_button"
        Me.file1_button.Size = New System.Drawing.Size(28, 19)
        Me.file1_button.TabIndex = 69
        Me.file1_button.Text = "..."
        Me.file1_button.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 13)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "File 1: Node characteristic"
        '
        'file1_txt
        '
        Me.file1_txt.Location = New System.Drawing.Point(138, 19)
        Me.file1_txt.Name = "file1_txt"
        Me.file1_txt.Size = New System.Drawing.Size(252, 20)
        Me.file1_txt.TabIndex = 67
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(455, 357)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Optional Files"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button2.Location = New System.Drawing.Point(214, 431)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 27)
        Me.Button2.TabIndex = 38
        Me.Button2.Text = "Copy from another  master file"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Save.Location = New System.Drawing.Point(12, 431)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(92, 27)
        Me.Save.TabIndex = 5
        Me.Save.Text = "Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'Start_sim
        '
        Me.Start_sim.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Start_sim.Location = New System.Drawing.Point(368, 431)
        Me.Start_sim.Name = "Start_sim"
        Me.Start_sim.Size = New System.Drawing.Size(102, 27)
        Me.Start_sim.TabIndex = 7
        Me.Start_sim.Text = "Start Simulation"
        Me.Start_sim.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button3.Location = New System.Drawing.Point(112, 431)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 27)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "View/Edit Master File"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'F1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(735, 489)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Start_sim)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "F1"
        Me.Text = "Name"
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pause_check As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Freq_out_txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents out_fldr_txt As System.Windows.Forms.TextBox
    Friend WithEvents Rout_op_txt As System.Windows.Forms.TextBox
    Friend WithEvents Freq_out_txt1 As System.Windows.Forms.TextBox
    Friend WithEvents sim_time_txt As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Start_sim As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents file10_txt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents file5_button As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents file5_txt As System.Windows.Forms.TextBox
    Friend WithEvents file4_button As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents file4_txt As System.Windows.Forms.TextBox
    Friend WithEvents file3_button As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents file3_txt As System.Windows.Forms.TextBox
    Friend WithEvents file2_button As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents file2_txt As System.Windows.Forms.TextBox
    Friend WithEvents file1_button As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents file1_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents des_txt As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
