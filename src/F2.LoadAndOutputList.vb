' Loads and saves the per-plan signal timing grid file, reads master files that fill the form's
' settings and can chain into loading the five data files, and manages the ListView of output
' files. The grid file is tab- or space-separated: a description line, a header line giving signal
' count, plan count and duration, then for each plan a line holding its 1-based plan number
' followed by one line per signal. Saving walks file3_grids in the order that Load_File3 expects,
' and get_max_phase reads the same layout a first time before Load_File3 reads it again. The
' output-file names are mirrored into ListBox1 at slot item number + 3 + routing_lines, which
' ListView2's check, click and edit handlers all share. Double-clicking, or pressing F2, lays
' TextBox1 over a sub-item, and its LostFocus handler writes the edit back.
Partial Public Class F2
    Inherits System.Windows.Forms.Form

    Private Sub File3_save_as_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_save_as_menu.Click

        Try

            File3_Grid.EndEdit()

            ' Calling cl.Value.ToString on every cell of every plan grid works as a check: a cell
            ' whose Value is Nothing throws, and the Catch below reports it and exits before any
            ' file is deleted or written.
            For file_i As Integer = 0 To file3_num_grids - 1
                file3_grids(file_i).EndEdit()
                For Each row As DataGridViewRow In file3_grids(file_i).Rows
                    For Each cl As DataGridViewCell In row.Cells
                        Dim str As String = cl.Value.ToString
                        If String.IsNullOrEmpty(str) Then

                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            ' Exit Sub here means a grid with an empty cell is never written, not even partially.
            MsgBox(ex.Message & vbLf & vbLf & "Empty Cells may result in such error." & vbLf & vbLf & "Data will not be saved", , "Error:")
            Exit Sub
        End Try


        Try
            Dim fn As String = pick_save_as()
            ' An empty name from pick_save_as skips saving entirely.
            If fn <> "" Then

                ' The writer below opens in append mode (True), so without this delete the new
                ' content would be appended after the old file's content.
                If IO.File.Exists(fn) Then
                    IO.File.Delete(fn)
                End If

                Dim save_f3_port As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(fn, True)

                save_f3_port.WriteLine(File3_Des_txt.Text)

                ' Header order is signals, plans, duration, matching data(0), data(1) and data(2)
                ' in Load_File3.
                save_f3_port.WriteLine(File3_num_sig.Value.ToString & vbTab & File3_num_plans.Value.ToString & vbTab & File3_duration_txt.Text)

                Dim local_grid As DataGridView

                For file_i As Integer = 0 To file3_num_grids - 1
                    ' The 1-based plan number line is what Load_File3 compares against its loop
                    ' index, so plans must be written in grid order.
                    save_f3_port.WriteLine((file_i + 1).ToString)

                    local_grid = file3_grids(file_i)

                    ' Each row becomes columns 0 to 5, then 2 × (phase count in column 5) cells
                    ' from column 6, then the last column; e.g. a phase count of 2 writes columns
                    ' 6 to 9, giving 6 + 4 + 1 = 11 fields.
                    For Each row As DataGridViewRow In local_grid.Rows
                        Dim cell_num As Integer

                        Dim write_str As String = row.Cells(0).Value.ToString

                        For cell_i = 1 To 5
                            write_str += vbTab & row.Cells(cell_i).Value.ToString
                        Next

                        ' Column 5 is read as the number of Green/Y+AR column pairs to write for
                        ' this row; non-numeric text throws into the Catch below.
                        cell_num = CInt(row.Cells(5).Value.ToString)

                        For i = 0 To 2 * cell_num - 1
                            write_str += vbTab & row.Cells(6 + i).Value.ToString
                        Next


                        ' The last column is always written last, because Load_File3 puts the
                        ' final field of a line into the grid's last column whatever the line's
                        ' length.
                        write_str += vbTab & row.Cells(file3_grids(file_i).Columns.Count - 1).Value.ToString


                        save_f3_port.WriteLine(write_str)
                    Next
                Next

                ' Closing the writer flushes the buffered lines to disk.
                save_f3_port.Close()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub File3_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_load_menu.Click
        Try
            Dim fn As String = pick_table("Select File_3")
            If fn <> "" Then
                ' The file is scanned once here for the largest phase count of each plan, then
                ' read again in full by Load_File3.
                Dim maxphase() As Short = get_max_phase(fn)
                Load_File3(fn)

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the layout written by the save handler into file3_grids in place; the grids must
    ''' already exist with at least the plan count of grids, the signal count of rows and enough
    ''' columns, since no rows or columns are added here and a missing one throws to the caller.
    ''' </summary>
    Private Sub Load_File3(ByVal FileName As String)
        Dim file3_port As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)

        File3_Des_txt.Text = file3_port.ReadLine()

        Dim line As String = file3_port.ReadLine()

        Dim data() As String

        ' Splitting on both tab and space with RemoveEmptyEntries treats any run of separators as
        ' one, so the duration keeps only its first word.
        data = line.Split({vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)

        ' Int truncates the parsed number, e.g. "3.7" gives 3; a value outside the control's range
        ' throws.
        File3_num_plans.Value = Int(data(1))

        File3_num_sig.Value = Int(data(0))


        File3_duration_txt.Text = data(2)


        ' The grid count comes from the plans control, so a later save writes the same number of
        ' plans that were loaded.
        file3_num_grids = Convert.ToInt32(File3_num_plans.Value)

        Dim s_tmp() As String
        For plan_i = 0 To Int(data(1)) - 1
            ' Only a zero signal count clears a plan's rows; otherwise existing rows are
            ' overwritten in place.
            If File3_num_sig.Value = 0 Then
                file3_grids(plan_i).RowCount = 0
            End If
            line = file3_port.ReadLine()
            s_tmp = line.Split({vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)

            ' A plan header line must hold exactly one token; otherwise loading stops, leaving
            ' earlier plans filled and the rest unchanged.
            If s_tmp.Length > 1 Then
                MsgBox("Error reading file. " & vbLf & _
                       " will stop loafing file.")
                file3_port.Close()
                Exit Sub
            End If

            Dim plan_num As Short = Int(s_tmp(0))
            ' Plan numbers must run 1, 2, 3 in file order; e.g. the second header must read "2".
            If (plan_num - 1) <> plan_i Then
                MsgBox("Error reading file. None matched plan number " & vbLf & _
                       " will stop loafing file.")
                file3_port.Close()
                Exit Sub
            End If
            ' Each plan's tab is selected as it is filled, so the last plan's tab is the one shown
            ' when loading ends.
            File3_tab.SelectedIndex = plan_i
            For sig_num = 0 To Int(data(0)) - 1
                line = file3_port.ReadLine()
                s_tmp = line.Split({vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)

                For j As Integer = 0 To 5
                    file3_grids(plan_i).Rows(sig_num).Cells(j).Value = s_tmp(j)
                    ' UpdateCellValue makes the grid repaint the cell just set.
                    file3_grids(plan_i).UpdateCellValue(j, sig_num)
                Next

                ' Fields 6 to the second-to-last go to the columns with the same index, and the
                ' final field goes to the last column; e.g. 11 fields fill columns 6 to 9 and then
                ' the last column.
                For j As Integer = 6 To s_tmp.Length - 2
                    file3_grids(plan_i).Rows(sig_num).Cells(j).Value = s_tmp(j)
                Next
                file3_grids(plan_i).Rows(sig_num).Cells(file3_grids(plan_i).Columns.Count - 1).Value = s_tmp(s_tmp.Length - 1)
            Next


        Next
        file3_port.Close()


    End Sub
    ''' <summary>
    ''' Returns, per plan, the largest value in field 5 (the phase count) over that plan's signal
    ''' lines, with a floor of 1; e.g. signals with 2, 3 and 1 phases give 3. The array has 201
    ''' slots (0 to 200), so more plans than that raise an index error.
    ''' </summary>
    Private Function get_max_phase(ByVal fn As String) As Short()
        Dim max_phases(200) As Short

        Dim file3_port As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(fn)

        Dim line As String = file3_port.ReadLine
        ' The first ReadLine skips the description; this one is the header with signal and plan
        ' counts.
        line = file3_port.ReadLine

        Dim fields() As String = line.Split({vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)
        Dim num_sig As Integer = Int(fields(0))

        ' The For bound is evaluated once, so reassigning fields inside the loop does not change
        ' the number of plans read; the signal count is kept in num_sig for the same reason.
        For i = 0 To Int(fields(1)) - 1
            ' Skips the plan-number line without checking it.
            line = file3_port.ReadLine

            ' A plan with no signals, or only zero-phase signals, still reports 1.
            max_phases(i) = 1
            For j = 0 To num_sig - 1
                line = file3_port.ReadLine
                fields = line.Split({vbTab, " "}, StringSplitOptions.RemoveEmptyEntries)
                If max_phases(i) < Int(fields(5)) Then max_phases(i) = Int(fields(5))
            Next
        Next

        file3_port.Close()

        Return max_phases

    End Function
    ''' <summary>
    ''' For each new phase, inserts a Green and a Y+AR column just before the grid's last column,
    ''' copying cell template and width from File3_Grid's columns 6 and 7; the target grid needs at
    ''' least 10 columns, since columns 6 to 9 are renamed on every pass.
    ''' </summary>
    Private Sub add_columns(ByVal grid_index As Integer, ByVal phase_num_offset As Integer, ByVal num_new_phases As Integer)
        For new_increment = 0 To num_new_phases - 1


            file3_grids(grid_index).Columns(6).HeaderText = "Green 1"
            file3_grids(grid_index).Columns(7).HeaderText = "Y+AR 1"

            file3_grids(grid_index).Columns(6).Width = 80
            file3_grids(grid_index).Columns(7).Width = 80

            file3_grids(grid_index).Columns(8).HeaderText = "Green 2"
            file3_grids(grid_index).Columns(9).HeaderText = "Y+AR 2"

            file3_grids(grid_index).Columns(8).Width = 80
            file3_grids(grid_index).Columns(9).Width = 80

            Dim PG As DataGridViewColumn = File3_Grid.Columns(6)
            Dim PAR As DataGridViewColumn = File3_Grid.Columns(7)

            Dim pg_n_col As DataGridViewColumn = Nothing

            Dim par_n_col As DataGridViewColumn = Nothing

            Dim p_num As Double

            pg_n_col = New DataGridViewColumn(PG.CellTemplate)

            par_n_col = New DataGridViewColumn(PAR.CellTemplate)

            ' With phase_num_offset 3 and new_increment 0 this gives 0.5 × 4 + 0 + 1 = 3; an even
            ' offset gives a half value, e.g. offset 2 gives 2.5.
            p_num = 0.5 * (phase_num_offset + 1) + new_increment + 1

            ' The template header loses its last two characters before the number is added, so a
            ' header such as "Green 1" with p_num 3 becomes "Green 3".
            pg_n_col.HeaderText = PG.HeaderText.Substring(0, PG.HeaderText.Length - 2) & " " & p_num.ToString()
            par_n_col.HeaderText = PAR.HeaderText.Substring(0, PAR.HeaderText.Length - 2) & " " & p_num.ToString()

            ' Column names take the suffix phase_num_offset + 1 + new_increment, e.g. offset 3
            ' gives suffix 4, which differs from the header number above.
            pg_n_col.Name = PG.Name & (phase_num_offset + 1 + new_increment).ToString()
            par_n_col.Name = PAR.Name & (phase_num_offset + 1 + new_increment).ToString()

            pg_n_col.Width = PG.Width
            par_n_col.Width = PAR.Width

            ' Both inserts use the current ColumnCount - 1, so the Green column, then the Y+AR
            ' column, land just before the last column, which stays last.
            file3_grids(grid_index).Columns.Insert(file3_grids(grid_index).ColumnCount - 1, pg_n_col)
            file3_grids(grid_index).Columns.Insert(file3_grids(grid_index).ColumnCount - 1, par_n_col)

        Next
    End Sub

    Private Sub File3_tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_tab.SelectedIndexChanged

    End Sub

    Private Sub F2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub File3_view_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File3_view_menu.Click
        ' Opens the file named in File3_name_txt inside Proj_path through edit_file.
        edit_file(Proj_path & "\" & File3_name_txt.Text)
    End Sub

    ''' <summary>
    ''' Reads a master file whose layout is a description, a five-field settings line, routing_lines
    ''' routing lines, then optionally a project name, an output folder and the five data file names
    ''' in File1 to File5 order.
    ''' </summary>
    Private Sub Common_load_menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Common_load_menu.Click
        Try
            Dim fn As String = pick_table("Select Master File")
            If fn <> "" Then
                ' fpath is the master file's folder without a trailing separator; a name with no
                ' separator makes Substring throw, which the Catch reports.
                Dim fpath As String = fn.Substring(0, fn.LastIndexOfAny({"\"c, "/"c}))

                Dim File0_port As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(fn)

                Dim tmp_str As String

                Dim tmp_str_arr() As String

                des_txt.Text = File0_port.ReadLine

                tmp_str = File0_port.ReadLine

                tmp_str_arr = tmp_str.Split({" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)

                sim_time_txt.Text = tmp_str_arr(0)
                Freq_out_txt1.Text = tmp_str_arr(1)
                Freq_out_txt2.Text = tmp_str_arr(2)

                ' The fourth field is 1-based; e.g. "2" selects index 1, after which the combo's
                ' text is set to the raw field.
                route_opt.SelectedIndex = tmp_str_arr(3) - 1
                route_opt.Text = tmp_str_arr(3)

                ' Int gives a number that converts to Boolean: 0 unchecks, any other value checks.
                pause_check.Checked = Int(tmp_str_arr(4))

                ' Each routing line is kept raw in ListBox1 slots 2 to 1 + routing_lines, and its
                ' first five fields fill routing_grid entries 1 to 5 of row i.
                For i As Integer = 0 To routing_lines - 1
                    tmp_str = File0_port.ReadLine
                    ListBox1.Items(2 + i) = tmp_str

                    tmp_str_arr = tmp_str.Split({" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)

                    For j As Integer = 1 To 5
                        routing_grid(j, i).Value = tmp_str_arr(j - 1)
                    Next

                Next


                ' Declining leaves the file names unread and only closes the reader.
                If MsgBox("Would you link to load the data based on this master file", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    Dim tmp_proj_name As String = File0_port.ReadLine

                    If Not fpath.EndsWith("\") Then
                        fpath = fpath & "\"
                    End If

                    Dim tmp_out_folder As String = File0_port.ReadLine()

                    tmp_str = File0_port.ReadLine

                    ' If File1's name exists next to the master file, all five files load from
                    ' that folder; otherwise, after OK, they load from a subfolder named by the
                    ' project name line, e.g. master folder "runs" and project "A" give "runs\A\".
                    If IO.File.Exists(fpath & tmp_str) Then
                        Load_File1(fpath & tmp_str)
                        ' Each file name is read inline as its loader is called, so these calls
                        ' must stay in the master file's order.
                        Load_File2(fpath & File0_port.ReadLine)
                        Load_File3(fpath & File0_port.ReadLine)
                        load_file4(fpath & File0_port.ReadLine)
                        Load_File5(fpath & File0_port.ReadLine)
                        File0_port.Close()
                    Else
                        If MsgBox("The path of the spcified file does not match the Luancher path structure." & vbNewLine & _
                                  "Luancher will use the pathes in the mater file.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then


                            fpath = fpath & tmp_proj_name
                            If Not fpath.EndsWith("\") Then fpath = fpath & "\"

                            Load_File1(fpath & tmp_str)
                            Load_File2(fpath & File0_port.ReadLine)
                            Load_File3(fpath & File0_port.ReadLine)
                            load_file4(fpath & File0_port.ReadLine)
                            Load_File5(fpath & File0_port.ReadLine)

                            File0_port.Close()

                        Else
                            File0_port.Close()
                        End If

                    End If

                Else
                    File0_port.Close()
                End If


                TV.SelectedNode = TV.Nodes(0)

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads another master layout: the settings line is followed directly by input folder, output
    ''' folder and the five file names, then 30 option lines stored in ListBox1 slots 9 +
    ''' routing_lines to 38 + routing_lines; every slot must already exist, because assigning
    ''' Items(index) replaces an item and cannot add one.
    ''' </summary>
    Private Sub load_master_file(ByVal fn As String)

        Dim tmp_str As String

        Dim tmp_str_arr() As String

        Dim File0_port As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(fn)

        des_txt.Text = File0_port.ReadLine

        tmp_str = File0_port.ReadLine

        tmp_str_arr = tmp_str.Split({" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)

        sim_time_txt.Text = tmp_str_arr(0)
        Freq_out_txt1.Text = tmp_str_arr(1)
        Freq_out_txt2.Text = tmp_str_arr(2)
        route_opt.SelectedValue = tmp_str_arr(3)
        pause_check.Checked = Int(tmp_str_arr(4))
        in_fldr = File0_port.ReadLine

        ' The input folder goes to the slot just after the routing lines, which occupy slots 2 to
        ' 1 + routing_lines.
        ListBox1.Items(2 + routing_lines) = in_fldr

        out_fldr_txt.Text = File0_port.ReadLine
        ' out_fldr is the prefix that ListView2_MouseClick joins to output file names.
        out_fldr = out_fldr_txt.Text


        file1_name_txt.Text = File0_port.ReadLine
        File2_name_txt.Text = File0_port.ReadLine
        File3_name_txt.Text = File0_port.ReadLine
        File4_name_txt.Text = File0_port.ReadLine
        File5_name_txt.Text = File0_port.ReadLine


        ListBox1.Items(9 + routing_lines) = File0_port.ReadLine '11  'Junc_grid: 1=[Balance/Fix Ratio] 2.Balance/Fix Volume 3.Balance Ratio
        ListBox1.Items(10 + routing_lines) = File0_port.ReadLine '10  'print_sig: 1=printed 0.not
        ListBox1.Items(11 + routing_lines) = File0_port.ReadLine '2  'Detector use: 0=[if-else] 1=[Same Plan] 2=[if-elseif-else] 
        ListBox1.Items(12 + routing_lines) = File0_port.ReadLine '0  'Phase sequentially:
        ListBox1.Items(13 + routing_lines) = File0_port.ReadLine '0  'Include startup time:
        ListBox1.Items(14 + routing_lines) = File0_port.ReadLine '0  'If over-saturated, report: 0=[no report] 1=[while congestion] 2 =[Veh/hr]
        ListBox1.Items(15 + routing_lines) = File0_port.ReadLine '2000  'restraint: 
        ListBox1.Items(16 + routing_lines) = File0_port.ReadLine '0  'Intergratctl: 0=[All phases:minimum&maximum] 1=[fixed cycle] 2=[algorithm]
        ListBox1.Items(17 + routing_lines) = File0_port.ReadLine '.9  'incrase volume: 
        ListBox1.Items(18 + routing_lines) = File0_port.ReadLine '1  'intervals: 
        ListBox1.Items(19 + routing_lines) = File0_port.ReadLine '8  'cycle length: 
        ListBox1.Items(20 + routing_lines) = File0_port.ReadLine '1  'minimum green time for one phase: 
        ListBox1.Items(21 + routing_lines) = File0_port.ReadLine '8  'maximum green time for one phase: 
        ListBox1.Items(22 + routing_lines) = File0_port.ReadLine '0.9  'allowed over-saturated ratio: 
        ListBox1.Items(23 + routing_lines) = File0_port.ReadLine '0.9  'minimum over-saturated ratio: 
        ListBox1.Items(24 + routing_lines) = File0_port.ReadLine '0.85  'patial/Average Movement Saturation Ratio Adopted when determining left turn mode[0.85]:
        ListBox1.Items(25 + routing_lines) = File0_port.ReadLine '0  'Evaluate volume spill using: 0 = [Arterial] 1 = [Genera]
        ListBox1.Items(26 + routing_lines) = File0_port.ReadLine '0  'Additional detector needed for protected left turn: 0 = [Only serving two way left turn] 1 = [all left turn]
        ListBox1.Items(27 + routing_lines) = File0_port.ReadLine '000000  'bottom of grid: [min_green]-[unit_ext]-[head_way]-[start l/n]-[end l/n]-[clean time]
        ListBox1.Items(28 + routing_lines) = File0_port.ReadLine '4  'number of added detectors to bottom of grid: 
        ListBox1.Items(29 + routing_lines) = File0_port.ReadLine '000000  'bottom of grid for Added detectors: [min_green]-[unit_ext]-[head_way]-[start l/n]-[end l/n]-[clean time] 
        ListBox1.Items(30 + routing_lines) = File0_port.ReadLine '0  'Produce Output File according to output condition file? 0 = no 1 = yes
        ListBox1.Items(31 + routing_lines) = File0_port.ReadLine '0  'Execute other System BAT file before Lorriro:
        ListBox1.Items(32 + routing_lines) = File0_port.ReadLine '1  'Allowed saturated traffic volume in f2:
        ListBox1.Items(33 + routing_lines) = File0_port.ReadLine '1  'f10_header:
        ListBox1.Items(34 + routing_lines) = File0_port.ReadLine
        ListBox1.Items(35 + routing_lines) = File0_port.ReadLine
        ListBox1.Items(36 + routing_lines) = File0_port.ReadLine
        ListBox1.Items(37 + routing_lines) = File0_port.ReadLine
        ListBox1.Items(38 + routing_lines) = File0_port.ReadLine


        File0_port.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dial As New FolderBrowserDialog
        If dial.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the text box changes here; out_fldr keeps its value until it is set elsewhere.
            out_fldr_txt.Text = dial.SelectedPath
        End If

    End Sub

    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.Click

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so Checked still holds the old value. Item 0
    ''' acts as select-all: the others get the opposite of item 0's old state, which is its new
    ''' state. Each of those changes fires this handler again for that item.
    ''' </summary>
    Private Sub ListView2_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView2.ItemCheck
        Dim Item As ListViewItem = ListView2.Items(e.Index)

        If e.Index = 0 Then
            For i As Integer = 1 To ListView2.Items.Count - 1
                ListView2.Items(i).Checked = Not (ListView2.Items(0).Checked)
            Next i
        Else

            ' The item number is the two characters after the last space; e.g. text ending " 07"
            ' gives 7, slot 7 + 3 + routing_lines. Shorter text makes Substring throw.
            Dim item_i As Short = CShort(Item.Text.Substring(Item.Text.LastIndexOf(" ") + 1, 2))


            ' Because Checked is the old state, an item being unchecked stores "none" and an item
            ' being checked stores its file name from sub-item 2.
            If Item.Checked = True Then
                ListBox1.Items(item_i + 3 + routing_lines) = "none"
            Else
                ListBox1.Items(item_i + 3 + routing_lines) = Item.SubItems(2).Text
            End If

        End If
    End Sub

    Private Sub ListView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyDown
        If ListView2.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Select Case e.KeyCode

            Case Keys.F2

                e.Handled = True

                ' F2 starts editing sub-item 2 of the first selected item through the same path as
                ' a double-click.
                BeginEditListItem(ListView2.SelectedItems(0), 2)
        End Select

    End Sub

    ''' <summary>
    ''' Places the open and delete buttons just right of sub-item 2 on the clicked row, tags both
    ''' with out_fldr plus the slot's file name, and enables them only when the name is not "none"
    ''' and the file exists; the path is plain concatenation, so it is joined correctly only when
    ''' out_fldr ends with a separator.
    ''' </summary>
    Private Sub ListView2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseClick
        CurrentItem = ListView2.GetItemAt(e.X, e.Y)
        If CurrentItem Is Nothing Then Exit Sub
        CurrentSB = CurrentItem.GetSubItemAt(e.X, e.Y)

        ' Item 0 is the select-all row and has no file, so no buttons are shown for it.
        If CurrentItem.Index = 0 Then Exit Sub

        Dim item_i As Short = CShort(CDbl(CurrentItem.Text.Substring(CurrentItem.Text.LastIndexOf(" ") + 1, 2)) + 3 + routing_lines)

        ' Sub-item bounds are relative to ListView2, so ListView2.Left and Top are added to place
        ' the buttons in the coordinates of ListView2's parent.
        Dim open_out_file_left As Integer = CurrentItem.SubItems(2).Bounds.Left + CurrentItem.SubItems(2).Bounds.Width + 2
        Dim open_out_file_w As Integer = open_out_file.Width


        With open_out_file
            .SetBounds(open_out_file_left + ListView2.Left, CurrentSB.Bounds.Top + ListView2.Top, open_out_file_w, _
                                CurrentSB.Bounds.Height + 2)
            .Tag = out_fldr + ListBox1.Items(item_i)

            If ListBox1.Items(item_i) <> "none" Then
                If IO.File.Exists(out_fldr + ListBox1.Items(item_i)) Then
                    .Enabled = True
                Else
                    .Enabled = False
                End If
            Else
                .Enabled = False
            End If

            .Show()
        End With


        With delete_out_file
            ' The delete button sits 5 pixels right of the open button, with the same top and
            ' height.
            .Left = open_out_file.Left + open_out_file.Width + 5
            .Top = open_out_file.Top
            .Height = open_out_file.Height

            .Tag = out_fldr + ListBox1.Items(item_i)

            If ListBox1.Items(item_i) <> "none" Then
                If IO.File.Exists(out_fldr + ListBox1.Items(item_i)) Then
                    .Enabled = True
                Else
                    .Enabled = False
                End If
            Else
                .Enabled = False
            End If

            .Show()
        End With


        open_out_file.Focus()

    End Sub
    ''' <summary>
    ''' Double-clicking sub-item 2 or 3 lays TextBox1 over it, seeded with its text; any other
    ''' column, or a point with no sub-item (IndexOf gives -1), does nothing.
    ''' </summary>
    Private Sub ListView2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseDoubleClick

        CurrentItem = ListView2.GetItemAt(e.X, e.Y)
        If CurrentItem Is Nothing Then Exit Sub
        CurrentSB = CurrentItem.GetSubItemAt(e.X, e.Y)

        Dim sb_index As Integer = CurrentItem.SubItems.IndexOf(CurrentSB)
        Select Case sb_index
            Case 2, 3
                If sb_index = 0 Then
                    CurrentItem.BeginEdit()
                    Exit Sub
                End If
                Dim left_margin As Integer = CurrentSB.Bounds.Left + 2
                Dim Width As Integer = CurrentSB.Bounds.Width


                With TextBox1
                    .SetBounds(left_margin + ListView2.Left, CurrentSB.Bounds.Top + ListView2.Top, Width, CurrentSB.Bounds.Height)
                    .Text = CurrentSB.Text
                    .Show()
                    .Focus()
                End With


        End Select


    End Sub
    ''' <summary>
    ''' Builds a double-click at the sub-item's top-left corner, so the keyboard path reuses the
    ''' mouse path's hit test and TextBox1 placement.
    ''' </summary>
    Private Sub BeginEditListItem(ByVal iTm As ListViewItem, ByVal SubItemIndex As Integer)

        Dim PointInSB As Point = iTm.SubItems(SubItemIndex).Bounds.Location

        Dim mouse_args As New MouseEventArgs(Windows.Forms.MouseButtons.Left, 2, PointInSB.X, PointInSB.Y, 0)

        ListView2_MouseDoubleClick(ListView2, mouse_args)

    End Sub

    ''' <summary>
    ''' Commits the overlay edit: a bCancelEdit flag skips one commit and is then reset, and blank
    ''' or whitespace text keeps the old value.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        TextBox1.Hide()
        If Not bCancelEdit Then


            If Not TextBox1.Text.Trim = "" Then
                CurrentSB.Text = TextBox1.Text

                ' Only checked items mirror their file name into ListBox1, keeping the rule from
                ' ListView2_ItemCheck that unchecked items hold "none".
                If CurrentItem.Checked = True Then
                    Dim item_i As Short = CShort(CurrentItem.Text.Substring(CurrentItem.Text.LastIndexOf(" ") + 1, 2))
                    ListBox1.Items(item_i + 3 + routing_lines) = TextBox1.Text
                End If

            End If
        Else
            bCancelEdit = False
        End If

        ListView2.Focus()

    End Sub

    Private Sub file10_txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file10_txt.TextChanged
        ' The list is updated before the empty check, so an empty name is stored first. Setting
        ' the default name below fires this handler again, which stores that name; e.g. proj_name
        ' "A" gives "A_10.out".
        update_list_file(13, file10_txt.Text)
        If Me.file10_txt.Text = "" Then
            MsgBox("File name can not be empty")
            file10_txt.Text = proj_name & "_10" & ".out"
            file10_txt.Select()
        End If
    End Sub
End Class
