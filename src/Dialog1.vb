' Collects a project name, folder and master file name, then writes a nine-line .iproj text file
' and creates an empty master file in a subfolder named after the project. The folder is taken
' under the application's startup path or as typed, depending on relative_path, and leaving
' TextBox2 can switch that mode and enables or disables OK. Typing a project name refills the
' master file name. The public fields carry the results out; opt_run_add_cmd and opt_add_cmd are
' written unchanged, so they must be set before OK is pressed.
Imports System.IO
Public Class Dialog1
    Dim master_filename As String
    Public proj_folder As String
    Public proj_file As String
    ''' <summary>
    ''' Is 1-based (combo index + 1), and the default of 1 matches zero routing lines.
    ''' </summary>
    Public prog_format As Integer = 1
    Public num_routing_lines As Integer = 0
    Public opt_run_add_cmd As String
    Public opt_add_cmd As String

    ''' <summary>
    ''' Me.Close does not end this handler, so once the project file is written, execution continues
    ''' to the master-file step below.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Bx As MessageBoxButtons
        Dim MsgQuery As String
        Dim Caption As String
        Dim MsgResult As DialogResult
        If relative_path.Checked = True Then
            ' Relative mode joins the text onto the startup path, e.g. "C:\app" and "proj" give
            ' "C:\app\proj".
            proj_folder = Application.StartupPath + "\" + TextBox2.Text
            ' A trailing backslash is trimmed so the join below doesn't double it: "C:\work\"
            ' becomes "C:\work", giving "C:\work\demo.iproj".
            If proj_folder.EndsWith("\") Then proj_folder = proj_folder.Substring(0, proj_folder.Length - 1)
            proj_file = proj_folder + "\" + TextBox1.Text + ".iproj"
        Else
            proj_folder = TextBox2.Text
            If proj_folder.EndsWith("\") Then proj_folder = proj_folder.Substring(0, proj_folder.Length - 1)
            proj_file = proj_folder + "\" + TextBox1.Text + ".iproj"
        End If
        ' The folder is created first so File.Create cannot fail on a missing directory.
        If Not (Directory.Exists(proj_folder)) Then
            My.Computer.FileSystem.CreateDirectory(proj_folder)
        End If

        If System.IO.File.Exists(proj_file) = True Then
            MsgQuery = "  The file   " + proj_file + " aready exists.    " + vbNewLine + vbNewLine + "             Overwrite It ?"
            Caption = "Overwrite a File?"
            Bx = MessageBoxButtons.YesNo
            MsgResult = MessageBox.Show(MsgQuery, Caption, Bx)
            If MsgResult = DialogResult.Yes Then
                System.IO.File.Delete(proj_file)
                ' The file is created and its handle closed before OpenTextFileWriter reopens it
                ' in append mode; being empty, it fills from the start.
                Dim fs As FileStream = File.Create(proj_file)
                fs.Close()
                Dim sw As System.IO.StreamWriter
                sw = My.Computer.FileSystem.OpenTextFileWriter(proj_file, True)
                ' Fixed line order: relative flag as True/False, project name, a blank line,
                ' master file name, TextBox3's text, "false", the executable name, then both opt_
                ' strings.
                sw.WriteLine(relative_path.Checked)
                sw.WriteLine(TextBox1.Text)
                sw.WriteLine("")
                sw.WriteLine(msf.Text)
                sw.WriteLine(TextBox3.Text)
                sw.WriteLine("false")
                sw.WriteLine("lorriros.exe")
                sw.WriteLine(opt_run_add_cmd)
                sw.WriteLine(opt_add_cmd)
                sw.Close()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' Answering No writes nothing, skips the master file and keeps the dialog open.
                Exit Sub
            End If
        Else
            Dim fs As FileStream = File.Create(proj_file)
            fs.Close()
            Dim sw As System.IO.StreamWriter
            sw = My.Computer.FileSystem.OpenTextFileWriter(proj_file, True)
            sw.WriteLine(relative_path.Checked)
            sw.WriteLine(TextBox1.Text)
            sw.WriteLine("")
            sw.WriteLine(msf.Text)
            sw.WriteLine(TextBox3.Text)
            sw.WriteLine("false")
            sw.WriteLine("lorriros.exe")
            sw.WriteLine(opt_run_add_cmd)
            sw.WriteLine(opt_add_cmd)
            sw.Close()

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        ' Recomputed from the resolved folder, replacing the value msf_TextChanged built from raw
        ' TextBox2, e.g. "C:\work\demo\demo.int".
        master_filename = proj_folder + "\" + TextBox1.Text + "\" + msf.Text
        System.IO.Directory.CreateDirectory(proj_folder + "\" + TextBox1.Text)
        If System.IO.File.Exists(master_filename) = True Then
            MsgQuery = "  The master file  " + vbNewLine + master_filename + vbNewLine + " aready exists.    " + vbNewLine + vbNewLine + "             Overwrite It ?"
            Caption = "Overwrite a File?"
            Bx = MessageBoxButtons.YesNo
            MsgResult = MessageBox.Show(MsgQuery, Caption, Bx)
            If MsgResult = DialogResult.Yes Then
                ' Yes replaces the master file with an empty one; No keeps the old file, though
                ' the project file is already written.
                System.IO.File.Delete(master_filename)

                Dim fs As FileStream = File.Create(master_filename)
                fs.Close()

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            Dim fs As FileStream = File.Create(master_filename)
            fs.Close()

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel creates and changes no files.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fbd As New FolderBrowserDialog
        ' Browsing starts at Main.dial_init_path.
        fbd.SelectedPath = Main.dial_init_path
        If fbd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TextBox2.Text = fbd.SelectedPath
            ' Focus moves to the name box with its text selected, ready to be typed over.
            TextBox1.SelectAll()
            TextBox1.Select()
            ' A picked folder is absolute; a cancelled browser leaves the mode as it was.
            relative_path.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Only checks for a drive letter: at least three characters with a colon second, so "C:\x"
    ''' passes while "C:" and "\\server\share" fail.
    ''' </summary>
    Function validpath(ByVal p As String) As Boolean


        If p.Length > 2 Then
            If p.Substring(1, 1) = ":" Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Sub TextBox2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        Dim Bx As MessageBoxButtons
        Dim MsgQuery As String
        Dim Caption As String
        Dim MsgResult As DialogResult


        Dim sp As String = Application.StartupPath
        Dim path As String = TextBox2.Text
        If path.StartsWith(sp) AndAlso path.Length > sp.Length Then
            path = path.Substring(sp.Length + 1, path.Length - sp.Length - 1)

        End If

        ' A non-drive path in absolute mode prompts a switch to relative; No returns focus to the
        ' box and leaves OK as it was. A drive path forces absolute mode.
        If validpath(TextBox2.Text) = False Then
            If relative_path.Checked = False Then

                MsgQuery = "  The path   " + TextBox2.Text + " is not a valid absolute  path.    " + vbNewLine + vbNewLine + "             Use relative path?"
                Caption = "Invalid Absolute  Path"
                Bx = MessageBoxButtons.YesNo
                MsgResult = MessageBox.Show(MsgQuery, Caption, Bx)
                If MsgResult = DialogResult.Yes Then
                    relative_path.Checked = True
                Else
                    TextBox2.Select()
                    Exit Sub
                End If

            End If
        Else
            relative_path.Checked = False
        End If
        ' OK is enabled when the typed folder exists, or in relative mode, where OK creates the
        ' folder anyway.
        If Directory.Exists(TextBox2.Text) Then
            OK_Button.Enabled = True
        ElseIf Not (Directory.Exists(TextBox2.Text)) And relative_path.Checked Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub



    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Each change to the name rewrites the master file name as name + ".int", discarding any
        ' manual edit to msf.
        msf.Text = TextBox1.Text + ".int"
    End Sub

    Private Sub msf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msf.TextChanged
        ' Uses TextBox2's raw text, not the resolved folder; OK_Button_Click rebuilds this value
        ' before using it.
        master_filename = TextBox2.Text + "\" + TextBox1.Text + "\" + msf.Text
    End Sub


    Private Sub relative_path_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles relative_path.CheckedChanged


    End Sub


    Private Sub Format_cb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Format_cb.SelectedIndexChanged
        ' Index 2 gives format 3 and 8 routing lines; with no selection the index is -1, giving 0,
        ' which matches no case and leaves num_routing_lines unchanged.
        prog_format = Format_cb.SelectedIndex + 1
        Select Case prog_format
            Case 1
                num_routing_lines = 0
            Case 2
                num_routing_lines = 2
            Case 3
                num_routing_lines = 8
        End Select
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
