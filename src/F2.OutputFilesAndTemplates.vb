' Handles the F2 form's output-file buttons, file 28's name box, routing-grid refreshes, the
' advanced-coding column toggle and a per-file row template. Output paths are built from out_fldr
' plus names held in ListBox1, and the list index is shifted by routing_lines. wf picks which
' file's grid (1 to 5) the template actions apply to. SAT_Click records the current row, and the
' reset menu item restores the default template or clears the recorded index.
Imports System
Imports System.Windows.Forms

Partial Public Class F2
    Inherits System.Windows.Forms.Form

#Region "Output Folder selection"

    Private Sub open_out_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_out_file.Click
        Try
            ' The path to open comes from the button's Tag, and any failure is shown in a message
            ' box instead of propagating.
            edit_file(open_out_file.Tag)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub open_out_file_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_out_file.LostFocus

    End Sub

    Private Sub open_file10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_file10.Click
        Try
            ' The name's position moves with routing_lines: with routing_lines = 2 the name is
            ' read from item 15.
            edit_file(out_fldr & ListBox1.Items(13 + routing_lines))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub delete_out_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_out_file.Click
        ' Deletes only when the Tag path exists, but the button is disabled either way, so it must
        ' be re-enabled elsewhere before another delete.
        If (System.IO.File.Exists(delete_out_file.Tag)) Then
            System.IO.File.Delete(delete_out_file.Tag)
        End If
        delete_out_file.Enabled = False
    End Sub

#End Region

    Private Sub File28_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File28_txt.TextChanged
        ' The list is updated before the empty check, so an empty name is written first and then
        ' overwritten when the default below triggers this handler again.
        update_list_file(31, File28_txt.Text)
        If File28_txt.Text = "" Then
            MsgBox("File name can not be empty")
            ' With proj_name "demo" the restored name is "demo_28.out".
            File28_txt.Text = proj_name & "_28.out"
            File28_txt.Select()
        End If
    End Sub

    Private Sub open_file28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_file28.Click
        Try
            ' Same offset rule as file 10, starting from item 31.
            edit_file(out_fldr & ListBox1.Items(31 + routing_lines))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub routing_grid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles routing_grid.CellEndEdit
        ' Committing the edit first lets routing_lines_update see the new cell value.
        routing_grid.EndEdit()
        routing_lines_update()
    End Sub

    Private Sub routing_grid_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles routing_grid.LostFocus
        routing_lines_update()
    End Sub





#Region "Advcoding checked"
    Private Sub advcoding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles advcoding.CheckedChanged
        ' Column 18 is not part of this toggle, so its visibility is left as it was.
        If advcoding.Checked Then
            File2_Grid.Columns(17).Visible = True
            File2_Grid.Columns(19).Visible = True
            File2_Grid.Columns(20).Visible = True
            File2_Grid.Columns(21).Visible = True
            File2_Grid.Columns(22).Visible = True
            File2_Grid.Columns(23).Visible = True
        Else
            File2_Grid.Columns(17).Visible = False
            File2_Grid.Columns(19).Visible = False
            File2_Grid.Columns(20).Visible = False
            File2_Grid.Columns(21).Visible = False
            File2_Grid.Columns(22).Visible = False
            File2_Grid.Columns(23).Visible = False
        End If
    End Sub


    Private Sub SAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAT.Click
        ' For files 1 and 2, every cell of the current row from column 1 onward is copied into the
        ' template array, and column 0 is skipped. For files 3 to 5, only the row index is kept.
        Select Case wf
            Case 1
                file1_grid_temp_idx = File1_Grid.CurrentRow.Index
                For i = 1 To File1_Grid.ColumnCount - 1
                    file1_temp(i) = File1_Grid.Rows(file1_grid_temp_idx).Cells(i).Value
                Next
            Case 2
                file2_grid_temp_idx = File2_Grid.CurrentRow.Index
                For i = 1 To File2_Grid.ColumnCount - 1
                    file2_temp(i) = File2_Grid.Rows(file2_grid_temp_idx).Cells(i).Value
                Next
            Case 3
                file3_grid_temp_idx = File3_Grid.CurrentRow.Index

            Case 4
                file4_grid_temp_idx = File4_Grid.CurrentRow.Index
            Case 5
                file5_grid_temp_idx = File5_Grid.CurrentRow.Index
        End Select
    End Sub
#End Region

    Private Sub ResetRowTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetRowTemplateToolStripMenuItem.Click
        Select Case wf
            Case 1
                ' Clone gives the template its own copy, so reset copies of a File1 or File2 row
                ' don't come from the default array itself.
                file1_temp = file1_default_temp.Clone()
            Case 2
                file2_temp = file2_default_temp.Clone()
            Case 3
                ' An index of -1 means no row is recorded for this file.
                file3_grid_temp_idx = -1
            Case 4
                file4_grid_temp_idx = -1
            Case 5
                file5_grid_temp_idx = -1
        End Select
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

    End Sub
End Class
