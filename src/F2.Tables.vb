Partial Public Class F2
    Inherits System.Windows.Forms.Form

#Region "Input tables 1, 2, 4 and 5"

    ''' <summary>
    ''' Reads a table file: line 1 the description, line 2 the count and then the values of
    ''' header_boxes in their order, then one row per line. Fields are split on tabs or spaces.
    ''' </summary>
    Private Sub load_table(ByVal FileName As String, ByVal des As TextBox, ByVal grid As DataGridView, ByVal count As NumericUpDown, ByVal ParamArray header_boxes() As TextBox)
        Dim file_stream As IO.StreamReader
        Dim data() As String
        Try
            file_stream = My.Computer.FileSystem.OpenTextFileReader(FileName)
            des.Text = file_stream.ReadLine
            data = file_stream.ReadLine.Split(New String() {vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)
            For k As Integer = 0 To header_boxes.Length - 1
                header_boxes(k).Text = data(k + 1)
            Next
            count.Value = Int(data(0))
            grid.RowCount = count.Value
            For i As Integer = 0 To grid.RowCount - 1
                data = file_stream.ReadLine.Split(New String() {vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)
                For j As Integer = 0 To data.Length - 1
                    grid.Rows(i).Cells(j).Value = data(j)
                Next
            Next
            file_stream.Close()
        Catch err As Exception
            If Not file_stream Is Nothing Then file_stream.Close()
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the layout load_table reads. The writer opens in append mode, so an old file is
    ''' deleted first. Empty cells are skipped, as File1_Save_menu_Click does.
    ''' </summary>
    Private Sub write_table(ByVal path As String, ByVal des As TextBox, ByVal grid As DataGridView, ByVal count As NumericUpDown, ByVal ParamArray header_boxes() As TextBox)
        Dim file_stream As IO.StreamWriter
        Dim data As String
        Try
            grid.EndEdit()
            If IO.File.Exists(path) Then IO.File.Delete(path)
            file_stream = My.Computer.FileSystem.OpenTextFileWriter(path, True)
            file_stream.WriteLine(des.Text)
            data = count.Value.ToString
            For Each box As TextBox In header_boxes
                data = data & vbTab & box.Text
            Next
            file_stream.WriteLine(data)
            For Each line As DataGridViewRow In grid.Rows
                data = CStr(line.Cells(0).Value)
                For j As Integer = 1 To grid.ColumnCount - 1
                    If Not line.Cells(j).Value Is Nothing Then data = data & vbTab & line.Cells(j).Value.ToString
                Next
                file_stream.WriteLine(data)
            Next
            file_stream.Close()
        Catch err As Exception
            If Not file_stream Is Nothing Then file_stream.Close()
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a file to load, starting in the project folder. Returns "" when cancelled.
    ''' </summary>
    Private Function pick_table(ByVal title As String) As String
        Dim file_dialog As New OpenFileDialog
        file_dialog.InitialDirectory = Proj_path
        file_dialog.Title = title
        file_dialog.Filter = file_pattern
        If file_dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return ""
        Main.dial_init_path = file_dialog.FileName.Substring(0, file_dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
        Return file_dialog.FileName
    End Function

    ''' <summary>
    ''' Asks for a file to save into, starting in the last folder used. Returns "" when cancelled.
    ''' </summary>
    Private Function pick_save_as() As String
        Dim file_dialog As New SaveFileDialog
        file_dialog.InitialDirectory = Main.dial_init_path
        file_dialog.Filter = file_pattern
        If file_dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return ""
        Main.dial_init_path = file_dialog.FileName.Substring(0, file_dialog.FileName.LastIndexOfAny({"\"c, "/"c}))
        Return file_dialog.FileName
    End Function

    ''' <summary>
    ''' Sets the grid's row count. Each new row gets first + its index in column 0 and its other
    ''' cells from the row at temp_idx, when one is marked, else from temp ("0" past its end).
    ''' </summary>
    Private Sub set_rows(ByVal grid As DataGridView, ByVal n As Integer, ByVal first As Integer, ByVal temp() As String, ByVal temp_idx As Integer)
        Dim old As Integer = grid.RowCount
        grid.RowCount = n
        For i As Integer = old To n - 1
            grid.Rows(i).Cells(0).Value = (first + i).ToString
            For j As Integer = 1 To grid.ColumnCount - 1
                If temp_idx >= 0 AndAlso temp_idx < old Then
                    grid.Rows(i).Cells(j).Value = grid.Rows(temp_idx).Cells(j).Value
                ElseIf j < temp.Length Then
                    grid.Rows(i).Cells(j).Value = temp(j)
                Else
                    grid.Rows(i).Cells(j).Value = "0"
                End If
            Next
        Next
    End Sub

    Private Sub Load_File1(ByVal FileName As String)
        load_table(FileName, File1_Des_txt, File1_Grid, File1_Nu_nodes, File1_scale_X, File1_scale_y)
    End Sub

    Private Sub File1_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1_load_menu.Click, File1_Load_button.Click
        Dim fn As String = pick_table("Select File_1")
        If fn <> "" Then Load_File1(fn)
    End Sub

    Private Sub File1_Save_As_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1_Save_As.Click
        Dim fn As String = pick_save_as()
        If fn <> "" Then write_table(fn, File1_Des_txt, File1_Grid, File1_Nu_nodes, File1_scale_X, File1_scale_y)
    End Sub

    Private Sub File1_View_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1_View_menu.Click, view_edit.Click
        edit_file(Proj_path & "\" & file1_name_txt.Text)
    End Sub

    Private Sub File1_Nu_nodes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1_Nu_nodes.ValueChanged
        set_rows(File1_Grid, File1_Nu_nodes.Value, 1, file1_temp, -1)
    End Sub

    Private Sub file1_name_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file1_name_txt.TextChanged
        update_list_file(4, file1_name_txt.Text)
    End Sub

    Private Sub File1_frame_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles File1_frame.Resize
        File1_Grid.Width = File1_frame.Width - 10
    End Sub

    Private Sub Load_File2(ByVal FileName As String)
        load_table(FileName, File2_des_txt, File2_Grid, File2_num_links, File2SF_Len_SF_txt, file2SF_FS_txt, File2SF_SFR_txt, File2SF_SC_txt, File2SF_JD_txt)
    End Sub

    Private Sub File2_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File2_load_menu.Click, File2_load_button.Click
        Dim fn As String = pick_table("Select File_2")
        If fn <> "" Then Load_File2(fn)
    End Sub

    Private Sub File2_save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File2_save_menu.Click, File2_save_button.Click
        write_table(Proj_path & "\" & File2_name_txt.Text, File2_des_txt, File2_Grid, File2_num_links, File2SF_Len_SF_txt, file2SF_FS_txt, File2SF_SFR_txt, File2SF_SC_txt, File2SF_JD_txt)
    End Sub

    Private Sub file2_save_as_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file2_save_as_menu.Click
        Dim fn As String = pick_save_as()
        If fn <> "" Then write_table(fn, File2_des_txt, File2_Grid, File2_num_links, File2SF_Len_SF_txt, file2SF_FS_txt, File2SF_SFR_txt, File2SF_SC_txt, File2SF_JD_txt)
    End Sub

    Private Sub file2_view_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file2_view_menu.Click, Button1.Click
        edit_file(Proj_path & "\" & File2_name_txt.Text)
    End Sub

    Private Sub File2_num_links_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File2_num_links.ValueChanged
        set_rows(File2_Grid, File2_num_links.Value, 1, file2_temp, -1)
    End Sub

    Private Sub File2_name_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File2_name_txt.TextChanged
        update_list_file(5, File2_name_txt.Text)
    End Sub

    Private Sub File2_Frame_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles File2_Frame.Resize
        File2_Grid.Width = File2_Frame.Width - 10
    End Sub

    Private Sub load_file4(ByVal FileName As String)
        load_table(FileName, file4_Des_txt, File4_Grid, File4_num_OD, File4_First_OD_txt, File4_SF_txt)
    End Sub

    Private Sub File4_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_load_menu.Click, File4_load.Click
        Dim fn As String = pick_table("Select File_4")
        If fn <> "" Then load_file4(fn)
    End Sub

    Private Sub File4_Save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_Save_menu.Click, File4_Save_button.Click
        write_table(Proj_path & "\" & File4_name_txt.Text, file4_Des_txt, File4_Grid, File4_num_OD, File4_First_OD_txt, File4_SF_txt)
    End Sub

    Private Sub File4_save_as_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_save_as.Click
        Dim fn As String = pick_save_as()
        If fn <> "" Then write_table(fn, file4_Des_txt, File4_Grid, File4_num_OD, File4_First_OD_txt, File4_SF_txt)
    End Sub

    Private Sub File4_view_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_view_menu.Click, File4_view.Click
        edit_file(Proj_path & "\" & File4_name_txt.Text)
    End Sub

    Private Sub File4_num_OD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_num_OD.ValueChanged
        set_rows(File4_Grid, File4_num_OD.Value, Val(File4_First_OD_txt.Text), file4_default_temp, file4_grid_temp_idx)
        File4_First_OD_txt_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Keeps Last O-D at First O-D + No. of Demands - 1 and renumbers the O-D column.
    ''' </summary>
    Private Sub File4_First_OD_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_First_OD_txt.TextChanged, File4_First_OD_txt.LostFocus
        File4_Last_OD_txt.Text = (Val(File4_First_OD_txt.Text) + File4_num_OD.Value - 1).ToString
        For i As Integer = 0 To File4_Grid.RowCount - 1
            File4_Grid.Rows(i).Cells(0).Value = (Val(File4_First_OD_txt.Text) + i).ToString
        Next
    End Sub

    Private Sub File4_name_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File4_name_txt.TextChanged
        update_list_file(7, File4_name_txt.Text)
    End Sub

    Private Sub File4_frame_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles File4_frame.Resize
        File4_Grid.Width = File4_frame.Width - 10
    End Sub

    Private Sub File5_save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_save_menu.Click, File5_save_button.Click
        write_table(Proj_path & "\" & File5_name_txt.Text, File5_Des_txt, File5_Grid, File5_num_incident)
    End Sub

    Private Sub File5_save_as_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_save_as_menu.Click
        Dim fn As String = pick_save_as()
        If fn <> "" Then write_table(fn, File5_Des_txt, File5_Grid, File5_num_incident)
    End Sub

    Private Sub File5_num_incident_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_num_incident.ValueChanged
        set_rows(File5_Grid, File5_num_incident.Value, 1, file5_default_temp, file5_grid_temp_idx)
    End Sub

    Private Sub File5_name_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_name_txt.TextChanged
        update_list_file(8, File5_name_txt.Text)
    End Sub

#End Region

End Class
