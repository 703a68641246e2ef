' Manages a form's file panels: loading and viewing a table file (File5), saving a node grid
' (File1), saving a master list of file names, and building, sizing and saving a set of per-plan
' grids (File3). The File3 grids share state through file3_grids, file3_num_grids and each grid's
' Tag, which holds the largest phase count in that grid. Changing the plan count creates grids
' copied from the designer grid's columns and attaches edit_file3_grids to each one. Changing the
' signal count sets the row count and trims phase columns, and edits to column 5 grow or shrink
' them. Each save deletes its target file and rewrites it as tab-separated lines.
Partial Class F2
    Inherits System.Windows.Forms.Form

    Private Sub File5_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_load_menu.Click
        Try
            ' An empty name from the picker skips loading, and any error from picking or loading
            ' is shown in a message box.
            Dim fn As String = pick_table("Select File_5")
            If fn <> "" Then Load_File5(fn)
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub
    Private Sub Load_File5(ByVal FileName As String)
        ' load_table fills the description box, the grid and the numeric control for this panel
        ' from the chosen file.
        load_table(FileName, File5_Des_txt, File5_Grid, File5_num_incident)
    End Sub
    Private Sub File5_view_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_view_menu.Click
        edit_file(Proj_path & "\" & File5_name_txt.Text)
    End Sub

    Private Sub File5_load_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_load_button.Click
        ' The button and its menu item share one handler, so both behave the same.
        File5_load_menu_Click(sender, e)
    End Sub

    Private Sub File5_view_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File5_view_button.Click
        File5_view_menu_Click(sender, e)
    End Sub

    Private Sub File5_Frame_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles File5_Frame.Resize
        File5_Grid.Width = File5_Frame.Width - 10
    End Sub

    Private Sub File3_Frame_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_Frame.Resize
        File3_tab.Width = File3_Frame.Width - 25
    End Sub

    Private Sub File3_name_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_name_txt.TextChanged
        ' Every edit to the name box is passed on at once, so the list is updated on each
        ' keystroke.
        update_list_file(6, File3_name_txt.Text)
    End Sub

    Private Sub File1_Save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File1_Save_menu.Click, File1_save_Button.Click
        Dim i, j As Integer
        Dim file_stream As IO.StreamWriter
        Dim Node_stream As String
        Try
            ' EndEdit commits a cell still being typed so that the check below sees its value.
            File1_Grid.EndEdit()

            For i = 0 To File1_Grid.Rows.Count - 1
                ' Every column but the last must be filled. A single empty cell shows its row and
                ' column and stops the save before the file is touched.
                For j = 0 To File1_Grid.ColumnCount - 2
                    If File1_Grid.Item(j, i).Value Is Nothing Then MsgBox("Empty Cell at " & i.ToString & "," & j.ToString & "." & vbLf & vbLf & "Data will not be saved", MsgBoxStyle.OkOnly, "Error:") : Exit Sub

                Next
            Next

        Catch err As Exception
            MsgBox(err.Message & vbLf & vbLf & "Data will not be saved", MsgBoxStyle.OkOnly, "Error:")
            Exit Sub
        End Try
        Try
            Dim path As String
            path = Proj_path & "\" & file1_name_txt.Text
            ' The old file is deleted first, so opening in append mode below writes a fresh file.
            If IO.File.Exists(path) = True Then IO.File.Delete(path)
            file_stream = My.Computer.FileSystem.OpenTextFileWriter(path, True)
            file_stream.WriteLine(File1_Des_txt.Text)
            ' The header line holds the node count and the two scales, separated by tabs.
            file_stream.WriteLine(File1_Nu_nodes.Value.ToString & vbTab & File1_scale_X.Text & vbTab & File1_scale_y.Text)

            For Each line As DataGridViewRow In File1_Grid.Rows
                ' Each row becomes one tab-separated line. Empty cells after the first are left
                ' out, so a row with an empty last column is one field shorter.
                Node_stream = line.Cells(0).Value.ToString
                For j = 1 To File1_Grid.Columns.Count - 1
                    If Not line.Cells(j).Value Is Nothing Then Node_stream = Node_stream & vbTab & line.Cells(j).Value.ToString
                Next
                file_stream.WriteLine(Node_stream)
            Next

        Catch err As Exception
            MsgBox(err.Message)
        End Try
        ' The writer stays Nothing if the save failed before it was opened, so the close is
        ' guarded.
        If Not file_stream Is Nothing Then file_stream.Close()

    End Sub

    Private Sub File3_num_plans_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_num_plans.ValueChanged
        Dim plan As Integer
        Dim current As Integer
        Dim k As Integer
        Dim mypage As TabPage
        ' The tab count stands for the number of plans that exist now, and the new control value
        ' is the number wanted.
        current = File3_tab.TabCount
        plan = Convert.ToInt32(File3_num_plans.Value)

        Try
            ' The designer's first tab page already exists, so the first plan only needs its grid
            ' built there.
            If plan > 0 And file3_num_grids = 0 And current = 1 Then
                Call new_File3_grid(0)
                File3_tab.TabPages.Item(0).Controls.Add(file3_grids(0))
                file3_num_grids = 1
                ' Tag 2 is the starting phase count that edit_file3_grids compares new column 5
                ' values against.
                file3_grids(0).Tag = 2
                AddHandler file3_grids(0).CellValueChanged, AddressOf edit_file3_grids
            End If
            ' Going from 1 tab to 3 plans builds grid 0 above if it is missing, then adds pages
            ' and grids for indexes 1 and 2 here.
            If current < plan Then
                For k = current To plan - 1
                    Call new_File3_grid(k)
                    mypage = New TabPage
                    mypage.Text = "Plan # " & (k + 1).ToString
                    File3_tab.TabPages.Add(mypage)
                    mypage.Controls.Add(file3_grids(k))
                    File3_tab.SelectedIndex = k
                    File3_tab.Appearance = TabAppearance.Normal

                    ' The count goes up before the signal-count handler runs, so that handler
                    ' gives the new grid its rows. The cell-change handler is attached only
                    ' afterwards, so filling in those rows does not run edit_file3_grids.
                    file3_num_grids = file3_num_grids + 1
                    File3_num_sig_ValueChanged(sender, e)
                    AddHandler file3_grids(k).CellValueChanged, AddressOf edit_file3_grids
                Next
            ElseIf current > plan Then
                ' Pages are removed from the last one down to index plan. The grid objects stay in
                ' file3_grids but are no longer counted.
                For k = current - 1 To plan Step -1
                    File3_tab.TabPages.RemoveAt(k)
                    File3_tab.SelectedIndex = k - 1
                    file3_num_grids = file3_num_grids - 1
                Next
            End If

            If plan = 0 Then
                ' With no plans, the signal count goes to 0 and is locked. Its change handler then
                ' returns early because file3_num_grids is already 0.
                File3_num_sig.Value = 0
                File3_num_sig.Enabled = False
            End If
            If plan > 0 Then File3_num_sig.Enabled = True
        Catch err As Exception

            MsgBox(err.Message)
        End Try
    End Sub
    Private Sub new_File3_grid(ByVal i As Short)
        Try
            ' Replaces whatever grid was in slot i with a new, empty grid.
            file3_grids(i) = New DataGridView
            Dim CellStyle_Col_Head As New DataGridViewCellStyle

            file3_grids(i).AllowUserToAddRows = False
            file3_grids(i).AllowUserToAddRows = False
            file3_grids(i).CausesValidation = False
            CellStyle_Col_Head.Alignment = DataGridViewContentAlignment.MiddleCenter
            CellStyle_Col_Head.BackColor = SystemColors.Control
            CellStyle_Col_Head.Font = New Drawing.Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            CellStyle_Col_Head.ForeColor = SystemColors.WindowText
            CellStyle_Col_Head.SelectionBackColor = SystemColors.Highlight
            CellStyle_Col_Head.SelectionForeColor = SystemColors.HighlightText
            CellStyle_Col_Head.WrapMode = DataGridViewTriState.True
            file3_grids(i).ColumnHeadersDefaultCellStyle = CellStyle_Col_Head
            file3_grids(i).ColumnHeadersHeight = 50
            ' Tag starts at 2, the phase count that a freshly copied grid is treated as having.
            file3_grids(i).Tag = 2
            file3_grids(i).Visible = True

            Dim column As DataGridViewColumn = Nothing

            ' Each column copies the cell template, header and name of the designer grid
            ' File3_Grid, so every plan grid has the same layout as the template.
            For Each item In File3_Grid.Columns
                column = New DataGridViewColumn(item.CellTemplate)
                column.HeaderText = item.HeaderText
                column.Name = item.Name
                column.Width = 50
                file3_grids(i).Columns.Add(column)
            Next

            ' The first column stays frozen while scrolling, and the last column is given extra
            ' width.
            file3_grids(i).Columns(0).Frozen = True
            file3_grids(i).Columns(file3_grids(i).Columns.Count - 1).Width = 70

            file3_grids(i).Location = New Point(12, 7)
            file3_grids(i).Name = "File3_Grid_" & i.ToString
            file3_grids(i).RowHeadersWidth = 25
            ' The size follows the tab control, so grids created after a resize still fit.
            file3_grids(i).Size = New Drawing.Size(File3_tab.Width - 25, File3_tab.Height - 40)
            file3_grids(i).Top = 10
            file3_grids(i).Left = 10
            file3_grids(i).Tag = 2

        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub edit_file3_grids(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim e_cell As DataGridViewCellEventArgs = CType(e, DataGridViewCellEventArgs)
        Dim current As Integer = File3_tab.SelectedIndex
        Dim init_sig, max_sig, Del_sig, min_sig, i, j, k, l, m As Integer
        Try
            ' Column 5 holds the row's phase count. Columns 6 up to the second-to-last hold two
            ' cells per phase, and the last column holds one more value.
            If e_cell.ColumnIndex = 5 Then 'col 5 contains the num_sig
                init_sig = Int(file3_grids(current).Tag)
                max_sig = file3_grids(current).Rows(e_cell.RowIndex).Cells(e_cell.ColumnIndex).Value
                ' Writing 2 into the cell raises CellValueChanged again, so a nested call does the
                ' fill for the corrected value and this call stops.
                If max_sig < 2 Then
                    file3_grids(current).Rows(e_cell.RowIndex).Cells(e_cell.ColumnIndex).Value = 2
                    max_sig = 2
                    Exit Sub
                ElseIf max_sig > init_sig Then
                    ' Del_sig is the index of the last column. With Tag 2 and 11 columns, raising
                    ' a row to 4 calls add_columns with 3 and 2, and Tag becomes 4.
                    Del_sig = file3_grids(current).ColumnCount - 1


                    Call add_columns(current, Del_sig - 7, max_sig - init_sig)
                    file3_grids(current).Tag = max_sig
                ElseIf max_sig < init_sig Then
                    ' In spite of its name, min_sig ends up as the largest phase count over all
                    ' rows, the most the grid still needs.
                    min_sig = 0

                    For i = 0 To file3_grids(current).Rows.Count - 1
                        If file3_grids(current).Rows(i).Cells(5).Value > min_sig Then
                            min_sig = file3_grids(current).Rows(i).Cells(5).Value
                        End If
                    Next
                    ' Two columns per unneeded phase are removed just before the last column. If
                    ' Tag is 4 and the rows now peak at 3, two columns go and Tag becomes 3. If
                    ' another row still has 4, nothing is removed.
                    For j = 0 To 2 * (init_sig - min_sig) - 1

                        file3_grids(current).Columns.RemoveAt(file3_grids(current).Columns.Count - 2)

                    Next
                    file3_grids(current).Tag = min_sig
                End If

            End If


            For j = 0 To file3_grids(current).Rows.Count - 1

                For k = 0 To 4
                    If IsNothing(file3_grids(current).Rows(j).Cells(k).Value) Then
                        file3_grids(current).Rows(j).Cells(k).Value = 0
                        file3_grids(current).Rows(j).Cells(k).ReadOnly = False
                    End If
                    ' A zero phase count is set to 1. That write re-enters this handler, and its
                    ' check below 2 raises the count to 2.
                    If file3_grids(current).Rows(j).Cells(5).Value = 0 Then
                        file3_grids(current).Rows(j).Cells(5).Value = 1
                        file3_grids(current).Rows(j).Cells(5).ReadOnly = False
                    End If
                Next

                m = file3_grids(current).Rows(j).Cells(5).Value
                ' For a row with m phases, cells 6 to 5+2m are active. Empty or "**" cells become
                ' 0 and take the column's own colors again.
                For l = 6 To 6 + 2 * m - 1

                    If IsNothing(file3_grids(current).Rows(j).Cells(l).Value) Then
                        file3_grids(current).Rows(j).Cells(l).Value = 0
                    ElseIf file3_grids(current).Rows(j).Cells(l).Value.ToString = "**" Then
                        file3_grids(current).Rows(j).Cells(l).Value = 0
                    End If
                    file3_grids(current).Rows(j).Cells(l).ReadOnly = False
                    file3_grids(current).Rows(j).Cells(l).Style.BackColor = file3_grids(current).Rows(j).Cells(l).OwningColumn.DefaultCellStyle.BackColor
                    file3_grids(current).Rows(j).Cells(l).Style.ForeColor = file3_grids(current).Rows(j).Cells(l).OwningColumn.DefaultCellStyle.ForeColor

                Next

                ' Phase cells beyond the row's count are filled with "**", made read-only and
                ' greyed. With m = 2 in a 15-column grid, cells 10 to 13 are masked.
                For l = 6 + 2 * m To file3_grids(current).Columns.Count - 2
                    file3_grids(current).Rows(j).Cells(l).Value = "**"
                    file3_grids(current).Rows(j).Cells(l).ReadOnly = True
                    file3_grids(current).Rows(j).Cells(l).Style.BackColor = Color.LightGray
                    file3_grids(current).Rows(j).Cells(l).Style.ForeColor = Color.DarkGray
                Next
                ' The last column is filled with 0 only when it is empty, so an existing value is
                ' kept.
                If IsNothing(file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).Value) Then
                    file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).Value = 0
                    file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).ReadOnly = False
                    file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).Style.BackColor = file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).OwningColumn.DefaultCellStyle.BackColor
                    file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).Style.ForeColor = file3_grids(current).Rows(j).Cells(file3_grids(current).Columns.Count - 1).OwningColumn.DefaultCellStyle.ForeColor
                End If
            Next
        Catch err As Exception
            ' Recovery depends on the exact message text. Any other exception here is shown.
            If err.Message.StartsWith("Operation is not valid because it results in a reentrant call to the SetCurrentCellAddressCore function") Then
                ' The recovery clears the selection and puts the current cell back on the cell
                ' whose change started this call.
                file3_grids(File3_tab.SelectedIndex).ClearSelection()
                file3_grids(File3_tab.SelectedIndex).CurrentCell = file3_grids(File3_tab.SelectedIndex)(e_cell.ColumnIndex, e_cell.RowIndex)
            Else
                MsgBox(err.Message)
            End If
        End Try
    End Sub


    Private Sub Common_save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Common_save_menu.Click
        Dim file_stream As IO.StreamWriter
        Dim i As Integer
        Try
            ' The master file is deleted and then written with one line for each list entry, in
            ' list order.
            If IO.File.Exists(Proj_path & "\" & master_filename) = True Then IO.File.Delete(Proj_path & "\" & master_filename)
            file_stream = My.Computer.FileSystem.OpenTextFileWriter(Proj_path & "\" & master_filename, True)
            For i = 0 To ListBox1.Items.Count - 1
                file_stream.WriteLine(ListBox1.Items(i))
            Next
            file_stream.Close()
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub Common_save_as_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Common_save_as_menu.Click
        Dim file_stream As IO.StreamWriter
        Dim i As Integer
        Try
            ' An empty name from the picker writes nothing.
            Dim fn As String = pick_save_as()
            If fn <> "" Then
                ' Opened without append, so an existing file is replaced by the list.
                file_stream = My.Computer.FileSystem.OpenTextFileWriter(fn, False)
                For i = 0 To ListBox1.Items.Count - 1
                    file_stream.WriteLine(ListBox1.Items(i))
                Next
                file_stream.Close()
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub Common_view_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Common_view_menu.Click
        edit_file(Proj_path & "\" & master_filename)
    End Sub

    Private Sub File3_num_sig_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_num_sig.ValueChanged
        ' With no plan grids there are no rows to size, so nothing happens.
        If file3_num_grids = 0 Then Exit Sub
        Dim max_sig, i, j, k, l, m As Integer
        Try
            For i = 0 To file3_num_grids - 1
                ' Selecting each tab in turn leaves the last plan grid selected, and only that
                ' grid is measured and trimmed below.
                File3_tab.SelectedIndex = i
                ' Setting RowCount adds empty rows at the end or drops rows from the end to match
                ' the signal count.
                file3_grids(i).RowCount = Convert.ToInt32(File3_num_sig.Value)
                For j = 0 To file3_grids(i).Rows.Count - 1
                    For k = 0 To file3_grids(i).ColumnCount - 1
                        ' A phase count that is 0 or not yet set takes the grid's Tag as its
                        ' default. Any other empty cell becomes 0. These writes also run
                        ' edit_file3_grids on grids that have it attached.
                        If file3_grids(i).Rows(j).Cells(5).Value = 0 Then
                            file3_grids(i).Rows(j).Cells(5).Value = file3_grids(i).Tag 'the default values
                        End If
                        If IsNothing(file3_grids(i).Rows(j).Cells(k).Value) Then
                            file3_grids(i).Rows(j).Cells(k).Value = 0
                        End If
                    Next

                Next
            Next
            ' Starts at 2, the fewest phases a row holds, so a grid with no rows still keeps the
            ' two phase pairs that add_columns and edit_file3_grids expect.
            max_sig = 2

            For l = 0 To file3_grids(File3_tab.SelectedIndex).Rows.Count - 1
                If file3_grids(File3_tab.SelectedIndex).Rows(l).Cells(5).Value > max_sig Then
                    max_sig = file3_grids(File3_tab.SelectedIndex).Rows(l).Cells(5).Value
                End If
            Next
            file3_grids(File3_tab.SelectedIndex).Tag = max_sig
            ' Extra phase columns before the last column are removed until 7 + 2 × max_sig remain.
            ' A 15-column grid whose rows peak at 3 loses 2 columns.
            If file3_grids(File3_tab.SelectedIndex).Columns.Count > 7 + 2 * max_sig Then

                For m = 0 To file3_grids(File3_tab.SelectedIndex).Columns.Count - (7 + 2 * max_sig) - 1
                    file3_grids(File3_tab.SelectedIndex).Columns.RemoveAt(file3_grids(File3_tab.SelectedIndex).Columns.Count - 2)
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub File3_tab_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles File3_tab.Resize
        Dim i, old_width As Integer
        Dim rate As Double

        For i = 0 To file3_num_grids - 1
            old_width = file3_grids(i).Width
            ' The columns are scaled by the same ratio as the grid. Going from 500 to 600 pixels
            ' gives a ratio of 1.2, so a 50-wide column becomes 60.
            file3_grids(i).Width = File3_tab.Width - 20
            rate = file3_grids(i).Width / old_width
            For Each item In file3_grids(i).Columns
                item.width *= rate
            Next

        Next

    End Sub

    Private Sub File3_grids_cellendedit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles File3_Grid.CellEndEdit
        ' Runs on the designer grid's CellEndEdit but reports the current column of plan grid 0.
        MsgBox(file3_grids(0).CurrentCell.ColumnIndex)
    End Sub

    Private Sub File3_save_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_save_menu.Click
        Dim path As String
        Dim file_stream As IO.StreamWriter
        Dim f_grid As DataGridView
        Dim i, j As Integer
        Dim k, l As Integer
        Dim line As DataGridViewRow
        Dim data As String
        Try
            File3_Grid.EndEdit()
            path = Proj_path & "\" & File3_name_txt.Text
            If IO.File.Exists(path) Then

                IO.File.Delete(path)
            End If
            ' The old file was deleted above, so appending here starts a fresh file. The second
            ' line holds the signal count, the plan count and the duration.
            file_stream = My.Computer.FileSystem.OpenTextFileWriter(path, True)
            file_stream.WriteLine(File3_Des_txt.Text)
            file_stream.WriteLine(File3_num_sig.Value.ToString & vbTab & File3_num_plans.Value.ToString & vbTab & File3_duration_txt.Text)

            For i = 0 To file3_num_grids - 1
                ' Each plan's rows come after a line holding its 1-based plan number.
                file_stream.WriteLine((i + 1).ToString)
                f_grid = file3_grids(i)
                f_grid.EndEdit()
                For Each line In f_grid.Rows
                    data = line.Cells(0).Value.ToString
                    For j = 1 To 5
                        data = data & vbTab & line.Cells(j).Value.ToString
                    Next

                    ' Only the row's own 2k phase cells are written, so masked "**" cells are
                    ' never saved. A row with k = 2 gives 6 + 4 + 1 = 11 fields.
                    k = line.Cells(5).Value.ToString
                    For l = 0 To 2 * k - 1
                        data = data & vbTab & line.Cells(6 + l).Value.ToString
                    Next
                    data = data & vbTab & line.Cells(f_grid.Columns.Count - 1).Value.ToString
                    file_stream.WriteLine(data)

                Next
            Next

            file_stream.Close()
        Catch err As Exception
            ' The writer is closed on failure too, so the file is not left open, and what was
            ' written before the error stays in the file.
            If Not file_stream Is Nothing Then file_stream.Close()
            MsgBox(err.Message)
        End Try
    End Sub
End Class
