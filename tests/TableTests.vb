''' <summary>
''' Tests how F2 saves, reloads and grows its numbered tables. SavedAndReopened edits header fields
''' and grid cells across the tables, saves, closes, and returns a new F2 on the same project, so
''' the assertions see only what came back from disk. Other tests cover saves that must fail, rows
''' filled when a count spinner grows or shrinks, the row-template context menu, and plan tabs built
''' from a hand-written G_03.txt that must survive an edit and a save.
''' </summary>
Public Class TableTests
    ''' <summary>A project whose five tables the program has saved once, opened again.</summary>
    Private Function SavedAndReopened(ByRef dir As String) As BelraTro.F2
        ' dir is ByRef so the caller learns the temporary folder and can read the saved text files
        ' directly.
        dir = TempDir()
        Dim cf As BelraTro.F2 = Open(MakeProject(dir, "Q"))
        cf.File1_Nu_nodes.Value = 3
        cf.File1_scale_X.Text = "2.5"
        cf.File1_Des_txt.Text = "nodes of Q"
        ' Row 2 exists only after the node count makes three rows, so each count must be set
        ' before the cells that depend on it.
        cf.File1_Grid(1, 2).Value = "120"
        cf.File2_num_links.Value = 2
        cf.File2SF_SC_txt.Text = "0.8"
        cf.File2_Grid(26, 1).Value = "L2"
        cf.File4_num_OD.Value = 2
        cf.File4_First_OD_txt.Text = "5"
        cf.File4_SF_txt.Text = "1.5"
        cf.File5_num_incident.Value = 1
        cf.File5_Grid(1, 0).Value = "9"
        cf.save(True, False)
        cf.Close()
        Return Open(dir & "/Q.iproj")
    End Function

    <Fact>
    Sub Saved_tables_load_back_with_their_header_values_and_rows()
        Dim dir As String = Nothing
        Dim cf As BelraTro.F2 = SavedAndReopened(dir)
        Assert.Equal(3, cf.File1_Nu_nodes.Value)
        Assert.Equal("2.5", cf.File1_scale_X.Text)
        Assert.Equal("120", cf.File1_Grid(1, 2).Value)
        Assert.Equal("nodes of Q", cf.File1_Des_txt.Text)
        Assert.Equal(2, cf.File2_num_links.Value)
        Assert.Equal("0.8", cf.File2SF_SC_txt.Text)
        Assert.Equal("L2", cf.File2_Grid(26, 1).Value)
        Assert.Equal(2, cf.File4_num_OD.Value)
        Assert.Equal("5", cf.File4_First_OD_txt.Text)
        Assert.Equal("1.5", cf.File4_SF_txt.Text)
        ' With first OD 5 and two rows, the rows are numbered 5 and 6, so the second row's column
        ' 0 and Last_OD both read 6.
        Assert.Equal("6", cf.File4_Grid(0, 1).Value)
        Assert.Equal("6", cf.File4_Last_OD_txt.Text)
        Assert.Equal(1, cf.File5_num_incident.Value)
        Assert.Equal("9", cf.File5_Grid(1, 0).Value)
        Dim file2() As String = IO.File.ReadAllLines(dir & "/Q/Q_02.txt")
        ' The second line of Q_02.txt holds the link count and then five factors; only the fourth,
        ' set through File2SF_SC_txt to 0.8, differs from 1.0.
        Assert.Equal("2" & vbTab & "1.0" & vbTab & "1.0" & vbTab & "1.0" & vbTab & "0.8" & vbTab & "1.0", file2(1))
        ' Each link row is written with 27 tab-separated fields, columns 0 to 26, the last of
        ' which was set above.
        Assert.Equal(27, file2(3).Split(vbTab).Length)
        cf.Close()
    End Sub

    <Fact>
    Sub A_save_that_cannot_be_done_says_so_and_writes_nothing()
        Dim dir As String = TempDir()
        Dim cf As BelraTro.F2 = Open(MakeProject(dir, "E"))
        SelectNode(cf, "File1")
        cf.File1_Nu_nodes.Value = 2
        ' An empty cell in the second node row must fail the save with one entry from CloseModals
        ' and no E_01.txt written.
        cf.File1_Grid(2, 1).Value = Nothing
        Assert.Equal(1, CloseModals(Sub() cf.save(False, False)).Count)
        Assert.False(IO.File.Exists(dir & "/E/E_01.txt"))
        cf.File1_Grid(2, 1).Value = "0"
        ' With the cell filled again, a node file name under missing\ must still fail the save
        ' with one entry.
        cf.file1_name_txt.Text = "missing\E_01.txt"
        Assert.Equal(1, CloseModals(Sub() cf.save(False, False)).Count)
        cf.File2_num_links.Value = 1
        cf.File2_Grid(3, 0).Value = Nothing
        SelectNode(cf, "File3")
        ' With File3 selected and the second argument True, the only entry expected from
        ' CloseModals is "Save As", even with the empty cell left in the File2 row.
        Assert.Equal({"Save As"}, CloseModals(Sub() cf.save(False, True)))
        cf.Close()
    End Sub

    <Fact>
    Sub A_count_change_gives_numbered_rows_from_the_template()
        Dim cf As BelraTro.F2 = Open(MakeProject(TempDir(), "C"))
        ' Growing the count numbers new rows from 1 and fills the rest from the template: the
        ' fourth row gets 4 in column 0 and -1 in column 4.
        cf.File1_Nu_nodes.Value = 4
        Assert.Equal("4", cf.File1_Grid(0, 3).Value)
        Assert.Equal("-1", cf.File1_Grid(4, 3).Value)
        ' Numbering starts at First_OD: with 10 and three rows, the third row is 12 and Last_OD
        ' follows it, while shrinking to one row removes the others.
        cf.File4_First_OD_txt.Text = "10"
        cf.File4_num_OD.Value = 3
        Assert.Equal("12", cf.File4_Grid(0, 2).Value)
        Assert.Equal("__", cf.File4_Grid(6, 2).Value)
        Assert.Equal("0", cf.File4_Grid(13, 2).Value)
        Assert.Equal("12", cf.File4_Last_OD_txt.Text)
        cf.File4_num_OD.Value = 1
        Assert.Equal(1, cf.File4_Grid.RowCount)
        cf.Close()
    End Sub

    <Fact>
    Sub A_row_marked_as_template_is_copied_into_new_rows()
        Dim cf As BelraTro.F2 = Open(MakeProject(TempDir(), "M"))
        SelectNode(cf, "File2")
        cf.File2_Grid(5, 0).Value = "2200"
        ' SAT marks the row of the current cell as template, so row 0 with 2200 in column 5 is
        ' copied into row 2, which still gets its own number, 3.
        cf.File2_Grid.CurrentCell = cf.File2_Grid(5, 0)
        cf.SAT.PerformClick()
        cf.File2_num_links.Value = 3
        Assert.Equal("2200", cf.File2_Grid(5, 2).Value)
        Assert.Equal("3", cf.File2_Grid(0, 2).Value)
        ' New rows also get the context menu that owns SAT.
        Assert.Same(cf.SAT.Owner, cf.File2_Grid.Rows(2).ContextMenuStrip)
        ' After a reset, new rows take the default 100 in column 5 again.
        cf.ResetRowTemplateToolStripMenuItem.PerformClick()
        cf.File2_num_links.Value = 4
        Assert.Equal("100", cf.File2_Grid(5, 3).Value)
        ' Marking and then resetting again also gives 100, so the later reset overrides the mark.
        cf.SAT.PerformClick()
        cf.ResetRowTemplateToolStripMenuItem.PerformClick()
        cf.File2_num_links.Value = 5
        Assert.Equal("100", cf.File2_Grid(5, 4).Value)
        SelectNode(cf, "File5")
        ' The same menu items work on File5's grid, copying 77 into the second incident row.
        cf.File5_num_incident.Value = 1
        cf.File5_Grid(3, 0).Value = "77"
        cf.File5_Grid.CurrentCell = cf.File5_Grid(3, 0)
        cf.SAT.PerformClick()
        cf.File5_num_incident.Value = 2
        Assert.Equal("77", cf.File5_Grid(3, 1).Value)
        cf.Close()
    End Sub

    <Fact>
    Sub A_project_with_signal_plans_opens_with_its_signal_rows_and_saves_an_edit()
        Dim dir As String = TempDir()
        Dim iproj As String = MakeProject(dir, "G")
        ' rest supplies the nine trailing fields of every plan row.
        Dim rest As String = vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "2" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "0"
        ' The file holds a description, a header line, and then for each plan a single-field line
        ' followed by two rows.
        IO.File.WriteAllLines(dir & "/G/G_03.txt", {"plans of G", "2" & vbTab & "2" & vbTab & "1.0", "1", "1" & vbTab & "60" & rest, "3" & vbTab & "90" & rest, "2", "1" & vbTab & "30" & rest, "3" & vbTab & "40" & rest})
        ' Opening twice checks that a second open of the same project builds the same tabs and
        ' rows.
        For Each cf As BelraTro.F2 In {Open(iproj), Open(iproj)}
            Dim plan As DataGridView = cf.File3_tab.TabPages(0).Controls("File3_Grid_0")
            Assert.Equal(2, plan.RowCount)
            Assert.Equal("90", plan(1, 1).Value)
            Assert.Equal("40", CType(cf.File3_tab.TabPages(1).Controls("File3_Grid_1"), DataGridView)(1, 1).Value)
            cf.Close()
        Next
        Dim ed As BelraTro.F2 = Open(iproj)
        Dim max_phase As Reflection.MethodInfo = GetType(BelraTro.F2).GetMethod("get_max_phase", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' get_max_phase is private and is reached through reflection; for this file its first
        ' three entries are expected to be 2, 2 and 0.
        Assert.Equal(New Short() {2, 2, 0}, CType(max_phase.Invoke(ed, {dir & "/G/G_03.txt"}), Short()).Take(3))
        SelectNode(ed, "File3")
        ed.File3_tab.SelectedIndex = 1
        Dim plan2 As DataGridView = ed.File3_tab.TabPages(1).Controls("File3_Grid_1")
        plan2.CurrentCell = plan2(1, 0)
        plan2.BeginEdit(True)
        ' The value is left uncommitted in the editing control, so the assertion requires save to
        ' carry the pending edit into the file.
        plan2.EditingControl.Text = "75"
        ed.save(False, False)
        ' The seventh line of the file is the first row of the second plan, now with 75.
        Assert.Equal("1" & vbTab & "75" & rest, IO.File.ReadAllLines(dir & "/G/G_03.txt")(6))
        ed.Close()
    End Sub
End Class
