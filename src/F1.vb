' Edits a project's master parameter file held as text lines in ListBox1. When one of the form's
' controls changes, it rewrites one fixed item, so the list is the state that saving and launching
' read. Item 0 holds the project name and description, item 1 the five run settings, item 3 the
' output folder, items 4 to 8 input files 1 to 5, and item 13 file 10; this form's code changes no
' other item. Save_Click writes the list unchanged to master_filename. Start_sim_Click writes a
' temporary copy with paths made absolute and starts the simulator on it.
Imports System.IO
''' <summary>
''' ListBox1 must already hold at least 33 items, because handlers assign items 0 to 13 by index and
''' Start_sim_Click reads items 0 to 32; going past the end throws ArgumentOutOfRangeException.
''' </summary>
Public Class F1
    ''' <summary>
    ''' Proj_path is the project folder without a trailing separator, and each use here appends a
    ''' backslash before a name. proj_name must be set before the form loads, because F1_Load builds
    ''' the default file names from it.
    ''' </summary>
    Public Proj_path, proj_name, proj_des, out_fldr, master_filename As String
    ''' <summary>
    ''' Scratch line shared by line1_change and des_txt_TextChanged; it holds only the last line
    ''' built.
    ''' </summary>
    Dim txt As String
    ''' <summary>
    ''' file1 to file5 keep the bare names of the input files, first the defaults from F1_Load and
    ''' then whatever a file button picks; saving and launching read the list, not these fields.
    ''' </summary>
    Dim file1 As String
    Dim file2 As String
    Dim file3 As String
    Dim file4 As String
    Dim file5 As String
    Dim file10 As String
    Dim resFilestream As Stream
    Dim Exeassembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
    Dim Mynamespace As String = Exeassembly.GetName.Name


    Private Sub sim_time_txt_TextChanged(sender As Object, e As EventArgs) Handles sim_time_txt.TextChanged
        line1_change()
    End Sub

    Private Sub Freq_out_txt1_TextChanged(sender As Object, e As EventArgs) Handles Freq_out_txt1.TextChanged
        line1_change()
    End Sub

    Private Sub Freq_out_txt2_TextChanged(sender As Object, e As EventArgs) Handles Freq_out_txt2.TextChanged
        line1_change()
    End Sub

    Private Sub Rout_op_txt_TextChanged(sender As Object, e As EventArgs) Handles Rout_op_txt.TextChanged
        line1_change()
    End Sub

    Private Sub pause_check_CheckedChanged(sender As Object, e As EventArgs) Handles pause_check.CheckedChanged
        line1_change()
    End Sub

    ''' <summary>
    ''' Rebuilds item 1 from all five run-setting controls, so a change to any one refreshes the
    ''' whole line. IIf returns 1 or 0 as Object, which joins as a digit. For example, 10, 1, 2, 3
    ''' and a ticked pause box give "  10 1 2 3 1" with two leading spaces; Button2_Click splits
    ''' with empty entries removed, so those spaces drop out on reading back.
    ''' </summary>
    Private Sub line1_change()
        txt = "  " & sim_time_txt.Text & " " & Freq_out_txt1.Text & " " & Freq_out_txt2.Text & " " & Rout_op_txt.Text & " " & IIf(pause_check.Checked, 1, 0)
        ListBox1.Items(1) = txt
        ListBox1.SelectedIndex = 1
    End Sub


    ''' <summary>
    ''' Builds default names from proj_name, so "run" gives "run_file_1" and so on. Where setting a
    ''' box changes its text, its TextChanged handler writes items 4 to 8 or 13. Boxes 1 to 5 turn
    ''' red if Proj_path has no such file yet.
    ''' </summary>
    Private Sub F1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        file1 = proj_name & "_file_1"
        file2 = proj_name & "_file_2"
        file3 = proj_name & "_file_3"
        file4 = proj_name & "_file_4"
        file5 = proj_name & "_file_5"
        file10 = proj_name & "_file_10"

        file1_txt.Text = file1
        file2_txt.Text = file2
        file3_txt.Text = file3
        file4_txt.Text = file4
        file5_txt.Text = file5
        file10_txt.Text = file10

    End Sub


    Private Sub file10_txt_TextChanged(sender As Object, e As EventArgs)
        ListBox1.Items(13) = file10_txt.Text
        ListBox1.SelectedIndex = 13
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        dialog.ShowDialog()
        file10_txt.Text = dialog.FileName
    End Sub

    ''' <summary>
    ''' out_fldr keeps the raw text, which Start_sim_Click uses to create the folder. Item 3 gets a
    ''' trailing backslash so that joining item 3 and item 13 gives a path: "out" becomes "out\",
    ''' "out\" stays as it is, and an empty box gives "\".
    ''' </summary>
    Private Sub out_fldr_txt_TextChanged(sender As Object, e As EventArgs) Handles out_fldr_txt.TextChanged
        out_fldr = out_fldr_txt.Text
        Dim sl = "\"
        If out_fldr.EndsWith("\") Then
            sl = ""
        End If
        update_list_file(3, out_fldr + sl)
        ListBox1.SelectedIndex = 3
    End Sub

    ''' <summary>
    ''' Picks a .txt input file and stores only its name, since later uses join the name to
    ''' Proj_path. A file from another folder is first copied into Proj_path. Cancelling the dialog
    ''' changes nothing.
    ''' </summary>
    Private Sub file1_button_Click(sender As Object, e As EventArgs) Handles file1_button.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            Dim chosen_f_path As String
            ' Splits at the last backslash or slash. For "C:\p\in.txt" (length 11) the last
            ' separator is at index 4, which gives the folder "C:\p" and the name "in.txt" of
            ' length 11 - 4 - 1 = 6.
            chosen_f_path = dialog.FileName.Substring(0, dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
            Dim file_name As String
            file_name = dialog.FileName.Substring(dialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1, dialog.FileName.Length - dialog.FileName.LastIndexOfAny({"\"c, "/"c}) - 1)
            ' Plain string equality, so a folder that differs from Proj_path only in letter case
            ' or a trailing separator takes the copy branch.
            If chosen_f_path = Proj_path Then
                file1_txt.Text = file_name
                file1 = file1_txt.Text
            Else
                ' AllDialogs shows the shell's progress and overwrite prompts. With
                ' UICancelOption.DoNothing a cancelled copy throws nothing, so the name below is
                ' still set; the red colour then shows whether the file is in Proj_path.
                My.Computer.FileSystem.CopyFile(dialog.FileName, Proj_path & "\" & file_name, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                ' Setting the box fires file1_txt_TextChanged, which writes item 4 and checks that
                ' the file exists.
                file1_txt.Text = file_name
                file1 = file1_txt.Text
            End If
        End If
    End Sub


    Private Sub file1_button_MouseClick(sender As Object, e As MouseEventArgs) Handles file1_button.MouseClick

    End Sub

    ''' <summary>
    ''' Same steps as file1_button_Click, for input file 2 and item 5.
    ''' </summary>
    Private Sub file2_button_Click(sender As Object, e As EventArgs) Handles file2_button.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            Dim chosen_f_path As String
            chosen_f_path = dialog.FileName.Substring(0, dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
            Dim file_name As String
            file_name = dialog.FileName.Substring(dialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1, dialog.FileName.Length - dialog.FileName.LastIndexOfAny({"\"c, "/"c}) - 1)
            If chosen_f_path = Proj_path Then
                file2_txt.Text = file_name
                file2 = file2_txt.Text
            Else
                My.Computer.FileSystem.CopyFile(dialog.FileName, Proj_path & "\" & file_name, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                file2_txt.Text = file_name
                file2 = file2_txt.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as file1_button_Click, for input file 3 and item 6.
    ''' </summary>
    Private Sub file3_button_Click(sender As Object, e As EventArgs) Handles file3_button.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            Dim chosen_f_path As String
            chosen_f_path = dialog.FileName.Substring(0, dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
            Dim file_name As String
            file_name = dialog.FileName.Substring(dialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1, dialog.FileName.Length - dialog.FileName.LastIndexOfAny({"\"c, "/"c}) - 1)
            If chosen_f_path = Proj_path Then
                file3_txt.Text = file_name
                file3 = file3_txt.Text
            Else
                My.Computer.FileSystem.CopyFile(dialog.FileName, Proj_path & "\" & file_name, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                file3_txt.Text = file_name
                file3 = file3_txt.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as file1_button_Click, for input file 4 and item 7.
    ''' </summary>
    Private Sub file4_button_Click(sender As Object, e As EventArgs) Handles file4_button.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            Dim chosen_f_path As String
            chosen_f_path = dialog.FileName.Substring(0, dialog.FileName.LastIndexOfAny({"\"c, "/"c}))

            Dim file_name As String
            file_name = dialog.FileName.Substring(dialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1, dialog.FileName.Length - dialog.FileName.LastIndexOfAny({"\"c, "/"c}) - 1)
            If chosen_f_path = Proj_path Then
                file4_txt.Text = file_name
                file4 = file4_txt.Text
            Else
                My.Computer.FileSystem.CopyFile(dialog.FileName, Proj_path & "\" & file_name, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                file4_txt.Text = file_name
                file4 = file4_txt.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as file1_button_Click, for input file 5 and item 8.
    ''' </summary>
    Private Sub file5_button_Click(sender As Object, e As EventArgs) Handles file5_button.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "Text Files (*.txt)|*.txt"
        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            Dim chosen_f_path As String
            chosen_f_path = dialog.FileName.Substring(0, dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
            Dim file_name As String
            file_name = dialog.FileName.Substring(dialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1, dialog.FileName.Length - dialog.FileName.LastIndexOfAny({"\"c, "/"c}) - 1)
            If chosen_f_path = Proj_path Then
                file5_txt.Text = file_name
                file5 = file5_txt.Text
            Else
                My.Computer.FileSystem.CopyFile(dialog.FileName, Proj_path & "\" & file_name, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                file5_txt.Text = file_name
                file5 = file5_txt.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces list item i with s and selects it, which highlights the edited line; i must be
    ''' below Items.Count or the assignment throws.
    ''' </summary>
    Private Sub update_list_file(i As Integer, ByVal s As String)
        ListBox1.Items(i) = s
        ListBox1.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Writes the name to item 4 and colours the box red while Proj_path has no file of that name,
    ''' white once it has one. The check runs only when the text changes, so a file created later
    ''' shows only after the next edit.
    ''' </summary>
    Private Sub file1_txt_TextChanged(sender As Object, e As EventArgs) Handles file1_txt.TextChanged
        update_list_file(4, file1_txt.Text)
        If Not System.IO.File.Exists(Proj_path & "\" & file1_txt.Text) Then
            file1_txt.BackColor = Color.Red
        Else
            file1_txt.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same as file1_txt_TextChanged, for file 2 and item 5.
    ''' </summary>
    Private Sub file2_txt_TextChanged(sender As Object, e As EventArgs) Handles file2_txt.TextChanged
        update_list_file(5, file2_txt.Text)
        If Not System.IO.File.Exists(Proj_path & "\" & file2_txt.Text) Then
            file2_txt.BackColor = Color.Red
        Else
            file2_txt.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same as file1_txt_TextChanged, for file 3 and item 6.
    ''' </summary>
    Private Sub file3_txt_TextChanged(sender As Object, e As EventArgs) Handles file3_txt.TextChanged
        update_list_file(6, file3_txt.Text)
        If Not System.IO.File.Exists(Proj_path & "\" & file3_txt.Text) Then
            file3_txt.BackColor = Color.Red
        Else
            file3_txt.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same as file1_txt_TextChanged, for file 4 and item 7.
    ''' </summary>
    Private Sub file4_txt_TextChanged(sender As Object, e As EventArgs) Handles file4_txt.TextChanged
        update_list_file(7, file4_txt.Text)
        If Not System.IO.File.Exists(Proj_path & "\" & file4_txt.Text) Then
            file4_txt.BackColor = Color.Red
        Else
            file4_txt.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same as file1_txt_TextChanged, for file 5 and item 8.
    ''' </summary>
    Private Sub file5_txt_TextChanged(sender As Object, e As EventArgs) Handles file5_txt.TextChanged
        update_list_file(8, file5_txt.Text)
        If Not System.IO.File.Exists(Proj_path & "\" & file5_txt.Text) Then
            file5_txt.BackColor = Color.Red
        Else
            file5_txt.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Unlike files 1 to 5, file 10 gets no existence check here; Start_sim_Click places it inside
    ''' the output folder, not directly in Proj_path.
    ''' </summary>
    Private Sub file10_txt_TextChanged_1(sender As Object, e As EventArgs) Handles file10_txt.TextChanged
        update_list_file(13, file10_txt.Text)
    End Sub


    ''' <summary>
    ''' Deleting first and then opening in append mode gives a new file with exactly one line per
    ''' list item, in list order; File.Delete does not throw when the file is absent.
    ''' </summary>
    Public Sub Save_Click(sender As Object, e As EventArgs) Handles Save.Click
        File.Delete(master_filename)
        Dim writer As StreamWriter
        writer = My.Computer.FileSystem.OpenTextFileWriter(master_filename, True)
        For j = 0 To ListBox1.Items.Count - 1
            writer.WriteLine(ListBox1.Items(j))
        Next
        writer.Close()
    End Sub

    ''' <summary>
    ''' Writes the temporary master file "msfile~" in Proj_path, overwriting any earlier one because
    ''' append is False. It then creates the output folder and starts the simulator. Items are
    ''' copied line for line, except that items 3 to 8 get Proj_path in front.
    ''' </summary>
    Private Sub Start_sim_Click(sender As Object, e As EventArgs) Handles Start_sim.Click
        Dim writer As StreamWriter
        Dim msfile As String = Proj_path & "\msfile~"
        writer = My.Computer.FileSystem.OpenTextFileWriter(msfile, False)
        writer.WriteLine(ListBox1.Items(0))
        writer.WriteLine(ListBox1.Items(1))
        writer.WriteLine(ListBox1.Items(2))
        ' Item 3 already ends in a backslash, so "out" in project "C:\p" is written as
        ' "C:\p\out\".
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(3))
        ' Input file names become full paths, so "in.txt" is written as "C:\p\in.txt".
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(4))
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(5))
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(6))
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(7))
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(8))
        writer.WriteLine(ListBox1.Items(9))
        writer.WriteLine(ListBox1.Items(10))
        writer.WriteLine(ListBox1.Items(11))
        writer.WriteLine(ListBox1.Items(12))
        ' Item 13 is joined to Proj_path and item 3, the output folder with its trailing
        ' backslash, so the file 10 name is placed inside the output folder.
        writer.WriteLine(Proj_path & "\" & ListBox1.Items(3) & ListBox1.Items(13))
        ' Items 14 to 32 are copied unchanged, which is why the list needs at least 33 items.
        writer.WriteLine(ListBox1.Items(14))
        writer.WriteLine(ListBox1.Items(15))
        writer.WriteLine(ListBox1.Items(16))
        writer.WriteLine(ListBox1.Items(17))
        writer.WriteLine(ListBox1.Items(18))
        writer.WriteLine(ListBox1.Items(19))
        writer.WriteLine(ListBox1.Items(20))
        writer.WriteLine(ListBox1.Items(21))
        writer.WriteLine(ListBox1.Items(22))
        writer.WriteLine(ListBox1.Items(23))
        writer.WriteLine(ListBox1.Items(24))
        writer.WriteLine(ListBox1.Items(25))
        writer.WriteLine(ListBox1.Items(26))
        writer.WriteLine(ListBox1.Items(27))
        writer.WriteLine(ListBox1.Items(28))
        writer.WriteLine(ListBox1.Items(29))
        writer.WriteLine(ListBox1.Items(30))
        writer.WriteLine(ListBox1.Items(31))
        writer.WriteLine(ListBox1.Items(32))
        writer.Close()

        Try
            ' Uses the raw out_fldr text. CreateDirectory succeeds when the folder already exists,
            ' and an IOException is only shown in a message box, so the simulator is launched
            ' either way.
            My.Computer.FileSystem.CreateDirectory(Proj_path & "\" & out_fldr)
        Catch ex As IO.IOException
            MsgBox(ex.Message)

        End Try

        ' Runs the executable "int" from Proj_path, passing the temporary master file as its
        ' argument, both quoted for folders with spaces. Shell is called with Wait set to False,
        ' so this handler returns straight away while the simulator runs.
        Dim path As String = """" & Proj_path & "\" & "int"" """ & Proj_path & "\msfile~"""
        Dim retval As Double
        retval = Shell(path, AppWinStyle.MaximizedFocus, False)
    End Sub

    Private Sub des_txt_TextChanged(sender As Object, e As EventArgs) Handles des_txt.TextChanged
        ' Item 0 is the project name, a colon, a space and the description, for example "run: test
        ' case".
        txt = proj_name & ": " & des_txt.Text
        ListBox1.Items(0) = txt
        ListBox1.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Loads settings from a chosen text file by putting each line into a control, whose
    ''' TextChanged handler then rewrites the matching list item. Lines are read strictly in order,
    ''' so the file's line positions decide which control each line reaches.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim fdialog As New OpenFileDialog()
        fdialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        fdialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If fdialog.ShowDialog(Me) = DialogResult.OK Then
            Dim FileName As String
            FileName = fdialog.FileName

            Dim reader As StreamReader
            reader = My.Computer.FileSystem.OpenTextFileReader(FileName)

            Dim s As String
            ' The first line becomes the description, which des_txt_TextChanged stores in item 0
            ' after proj_name and ": ".
            s = reader.ReadLine()   'description
            des_txt.Text = s

            s = reader.ReadLine()  'line 1
            Dim d() As String
            ' The line needs at least five space-separated fields or d(4) throws, and a missing
            ' line (Nothing) makes Split throw. Each assignment below fires line1_change, so item
            ' 1 is rebuilt field by field.
            d = s.Split(New String() {" "}, StringSplitOptions.RemoveEmptyEntries)
            sim_time_txt.Text = d(0)
            Freq_out_txt1.Text = d(1)
            Freq_out_txt2.Text = d(2)
            Rout_op_txt.Text = d(3)
            ' Int turns the text into a number, and any nonzero result ticks the box, so "1"
            ' checks it and "0" clears it; text that is not numeric throws.
            pause_check.Checked = Int(d(4))

            out_fldr_txt.Text = reader.ReadLine()

            out_fldr_txt.Text = reader.ReadLine()

            file1_txt.Text = reader.ReadLine()
            file2_txt.Text = reader.ReadLine()
            file3_txt.Text = reader.ReadLine()
            file4_txt.Text = reader.ReadLine()
            file5_txt.Text = reader.ReadLine()

            file10_txt.Text = reader.ReadLine()
            file10_txt.Text = reader.ReadLine()
            file10_txt.Text = reader.ReadLine()
            file10_txt.Text = reader.ReadLine()
            file10_txt.Text = reader.ReadLine()
            Me.Visible = True
            reader.Close()

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        F2.edit_file(master_filename)
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs)
    End Sub
End Class
