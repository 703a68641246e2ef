Partial Public Class F2
    Inherits System.Windows.Forms.Form

#Region "Master file list and common parameters"

    ''' <summary>
    ''' Item i of the master file stands at list index i + routing_lines, since the routing lines
    ''' stand at list index 2 on.
    ''' </summary>
    Private Sub update_list_file(ByVal i As Integer, ByVal s As String)
        ListBox1.Items(i + routing_lines) = s
        ListBox1.SelectedIndex = i + routing_lines
    End Sub

    Private Sub line1_change() Handles sim_time_txt.TextChanged, Freq_out_txt1.TextChanged, Freq_out_txt2.TextChanged, pause_check.CheckedChanged
        ListBox1.Items(1) = "  " & sim_time_txt.Text & " " & Freq_out_txt1.Text & " " & Freq_out_txt2.Text & " " & route_opt.Text & " " & IIf(pause_check.Checked, 1, 0)
        ListBox1.SelectedIndex = 1
    End Sub

    Private Sub des_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles des_txt.TextChanged
        proj_des = des_txt.Text
        ListBox1.Items(0) = proj_name & ": " & des_txt.Text
        ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Item 3 keeps the folder as written, ending in "\"; out_fldr holds it made full against
    ''' the program's folder, as the file calls need it.
    ''' </summary>
    Private Sub out_fldr_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles out_fldr_txt.TextChanged
        Dim sl As String = "\"
        If out_fldr_txt.Text.EndsWith("\") Then sl = ""
        update_list_file(3, out_fldr_txt.Text & sl)
        out_fldr = IO.Path.Combine(Application.StartupPath, out_fldr_txt.Text & sl)
    End Sub

    ''' <summary>
    ''' Routing option 1, 2 or 3 holds 0, 2 or 8 routing lines after line 1 of the master file.
    ''' </summary>
    Private Sub route_opt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles route_opt.TextChanged
        Dim n As Integer
        Select Case route_opt.Text
            Case "1"
                n = 0
            Case "2"
                n = 2
            Case "3"
                n = 8
            Case Else
                Exit Sub
        End Select
        ' The list's own length tells how many routing lines it holds now.
        Do While ListBox1.Items.Count - 35 < n
            ListBox1.Items.Insert(2, "")
        Loop
        Do While ListBox1.Items.Count - 35 > n
            ListBox1.Items.RemoveAt(2)
        Loop
        routing_lines = n
        routing_grid.RowCount = n
        routing_lines_update()
        line1_change()
    End Sub

    Private Sub routing_lines_update()
        For i As Integer = 0 To routing_grid.RowCount - 1
            Dim line As String = If(routing_grid(1, i).Value, 0).ToString
            For j As Integer = 2 To 5
                line = line & " " & If(routing_grid(j, i).Value, 0).ToString
            Next
            ListBox1.Items(2 + i) = line
        Next
    End Sub

#End Region

#Region "Tree navigation and frames"

    ''' <summary>
    ''' Brings the node's frame to the front and sets wf, the table that save, SAT_Click and
    ''' ResetRowTemplate act on: 0 common, 1 to 5 the files, 6 Required Input Files, 7 Output Files.
    ''' </summary>
    Private Sub TV_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        Select Case e.Node.Name
            Case "Project", "Common_Parameters"
                wf = 0
                Common_frame.BringToFront()
            Case "File1", "File2", "File3", "File4", "File5"
                wf = Int(e.Node.Name.Substring(4))
                Dim frames() As GroupBox = {File1_frame, File2_Frame, File3_Frame, File4_frame, File5_Frame}
                frames(wf - 1).BringToFront()
            Case "Required_Input_Files"
                wf = 6
            Case "Output_Files"
                wf = 7
                Out_files_frame.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Fits the frames to the panel once the window is made. While InitializeComponent lays it
    ''' out, or while Mono shrinks an MDI child to its title bar, the panel has no room, and a
    ''' plan grid sized to nothing can't be scaled back.
    ''' </summary>
    Private Sub F2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not IsHandleCreated OrElse SplitContainer1.Panel2.Height <= 10 Then Exit Sub
        For Each frame As Control In SplitContainer1.Panel2.Controls
            frame.Size = New Size(SplitContainer1.Panel2.Width - 10, SplitContainer1.Panel2.Height - 10)
        Next
    End Sub

    ''' <summary>
    ''' Opens the file with the program the desktop gives for it. Mono does not hand a document
    ''' to the desktop's opener, so there xdg-open is called with the path itself.
    ''' </summary>
    Friend Shared Sub edit_file(ByVal path As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                System.Diagnostics.Process.Start("xdg-open", """" & path.Replace("\", "/") & """")
            Else
                System.Diagnostics.Process.Start(path)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads each of the five input tables named in the file name boxes that exists in folder.
    ''' </summary>
    Public Sub load_files(ByVal folder As String)
        If IO.File.Exists(folder & file1_name_txt.Text) Then Load_File1(folder & file1_name_txt.Text)
        If IO.File.Exists(folder & File2_name_txt.Text) Then Load_File2(folder & File2_name_txt.Text)
        If IO.File.Exists(folder & File3_name_txt.Text) Then Load_File3(folder & File3_name_txt.Text)
        If IO.File.Exists(folder & File4_name_txt.Text) Then load_file4(folder & File4_name_txt.Text)
        If IO.File.Exists(folder & File5_name_txt.Text) Then Load_File5(folder & File5_name_txt.Text)
    End Sub

    ''' <summary>
    ''' Main's Load From File: the load handler of the table that wf names.
    ''' </summary>
    Public Sub load_from_file()
        Select Case wf
            Case 0
                Common_load_menu_Click(Nothing, Nothing)
            Case 1
                File1_load_menu_Click(Nothing, Nothing)
            Case 2
                File2_load_menu_Click(Nothing, Nothing)
            Case 3
                File3_load_menu_Click(Nothing, Nothing)
            Case 4
                File4_load_menu_Click(Nothing, Nothing)
            Case 5
                File5_load_menu_Click(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Main's View/Edit Text: the view handler of the table that wf names.
    ''' </summary>
    Public Sub viewedit_text()
        Select Case wf
            Case 0
                Common_view_menu_Click(Nothing, Nothing)
            Case 1
                File1_View_menu_Click(Nothing, Nothing)
            Case 2
                file2_view_menu_Click(Nothing, Nothing)
            Case 3
                File3_view_menu_Click(Nothing, Nothing)
            Case 4
                File4_view_menu_Click(Nothing, Nothing)
            Case 5
                File5_view_menu_Click(Nothing, Nothing)
        End Select
    End Sub

#End Region

End Class
