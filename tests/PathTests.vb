''' <summary>
''' Tests how BelraTro project forms store and resolve project folders, driving the real forms by
''' clicking their buttons and menu items with PerformClick and then checking files on disk and form
''' state. Projects are opened as F2 forms, either relative to the program's folder (under
''' IProjects) or in a temporary folder. Modal Dialog1 windows are answered by a Timer that ticks
''' every 100 ms while the clicked menu item waits for the dialog to close. Tests that use IProjects
''' delete that folder when they finish, so they share it with one another.
''' </summary>
Public Class PathTests
    ''' <summary>A project made with Relative Path: its folders are "IProjects\name\..." under the program's folder.</summary>
    Private Function OpenRelative(ByVal name As String) As BelraTro.F2
        Dim dir As String = Application.StartupPath & "/IProjects"
        ' Removes any copy left from an earlier run, so row counts and output files start fresh.
        If IO.Directory.Exists(dir & "/" & name) Then IO.Directory.Delete(dir & "/" & name, True)
        ' The stored relative path uses backslashes and a trailing separator, which is the form
        ' that ListBox1 is expected to show.
        Return Open(MakeProject(dir, name, "IProjects\" & name & "\"))
    End Function

    <Fact>
    Sub A_table_saved_twice_holds_one_copy_of_its_rows()
        Dim cf As BelraTro.F2 = OpenRelative("Twice")
        cf.File1_Nu_nodes.Value = 3
        cf.save(True, False)
        ' A second save must overwrite the table, not append to it. With 3 nodes the file holds 5
        ' lines, and a duplicated write would give more.
        cf.save(True, False)
        Assert.Equal(5, IO.File.ReadAllLines(Application.StartupPath & "/IProjects/Twice/Twice_01.txt").Length)
        ' Item 3 holds the output folder, which stays relative rather than being expanded to a
        ' full path.
        Assert.Equal("IProjects\Twice\Output\", cf.ListBox1.Items(3))
        cf.Close()
        IO.Directory.Delete(Application.StartupPath & "/IProjects", True)
    End Sub

    ''' <summary>Writes the File 11 output of the relative project name, then opens and deletes it from its row.</summary>
    Private Sub OpenAndDeleteOutput(ByVal cf As BelraTro.F2, ByVal name As String)
        ' The output name is the project name plus "_11.out", inside the Output subfolder.
        Dim out_file As String = Application.StartupPath & "/IProjects/" & name & "/Output/" & name & "_11.out"
        IO.Directory.CreateDirectory(Application.StartupPath & "/IProjects/" & name & "/Output")
        IO.File.WriteAllText(out_file, "output")
        ' Selecting row 1 is what enables the open and delete buttons, and the asserts check this
        ' before each click.
        ClickOutputRow(cf, 1)
        Assert.True(cf.open_out_file.Enabled)
        cf.open_out_file.PerformClick()
        Assert.True(cf.delete_out_file.Enabled)
        cf.delete_out_file.PerformClick()
        ' The file is gone only if the project's folder was resolved to the same place it was
        ' written.
        Assert.False(IO.File.Exists(out_file))
        cf.Close()
        IO.Directory.Delete(Application.StartupPath & "/IProjects", True)
    End Sub

    <Fact>
    Sub An_output_file_of_a_reopened_relative_project_can_be_opened_and_deleted()
        OpenAndDeleteOutput(OpenRelative("Out"), "Out")
    End Sub

    <Fact>
    Sub An_output_file_of_a_new_project_can_be_opened_and_deleted()
        If IO.Directory.Exists(Application.StartupPath & "/IProjects") Then IO.Directory.Delete(Application.StartupPath & "/IProjects", True)
        Dim m As BelraTro.Main = MainWindow()
        Dim dial As BelraTro.Dialog1 = BelraTro.My.MyProject.Forms.Dialog1
        Dim press_ok As New Timer With {.Interval = 100}
        ' The handler stops the timer before clicking, so OK is pressed only once.
        AddHandler press_ok.Tick, Sub()
                                      If dial.Visible Then press_ok.Stop() : dial.OK_Button.PerformClick()
                                  End Sub
        press_ok.Start()
        m.NewToolStripMenuItem.PerformClick()
        Dim cf As BelraTro.F2 = m.ActiveMdiChild
        ' The name is read back from the form because the dialog supplied its default.
        OpenAndDeleteOutput(cf, cf.proj_name)
    End Sub

    <Fact>
    Sub Cancelling_the_folder_browser_keeps_the_relative_folder()
        Dim dial As New BelraTro.Dialog1
        dial.Show()
        ' CloseModals returns the titles of the windows it closed. Exactly one folder browser must
        ' appear and be cancelled.
        Assert.Equal({"Browse For Folder"}, CloseModals(Sub() dial.Button1.PerformClick()))
        Assert.True(dial.relative_path.Checked)
        dial.Close()
    End Sub

    <Fact>
    Sub Copy_Project_To_copies_a_project_kept_outside_the_program_folder()
        Dim dir As String = TempDir()
        Dim m As BelraTro.Main = MainWindow()
        Dim cf As BelraTro.F2 = Open(MakeProject(dir, "Src"))
        cf.File1_Nu_nodes.Value = 2
        cf.save(True, False)
        m.update_menus()
        Dim name_copy As New Timer With {.Interval = 100}
        AddHandler name_copy.Tick, Sub()
                                       ' Searches all open forms for a visible Dialog1 instead of
                                       ' using the default instance.
                                       Dim dial As BelraTro.Dialog1 = Application.OpenForms.OfType(Of BelraTro.Dialog1)().FirstOrDefault(Function(d) d.Visible)
                                       If dial IsNot Nothing Then name_copy.Stop() : dial.TextBox1.Text = "Dst" : dial.OK_Button.PerformClick()
                                   End Sub
        name_copy.Start()
        m.copy_project_menu.PerformClick()
        ' Stops the timer in case no dialog appeared, so it cannot fire during later tests.
        name_copy.Stop()
        Dim ccf As BelraTro.F2 = m.ActiveMdiChild
        Assert.Equal("Dst", ccf.proj_name)
        ' 2 nodes give 4 lines, so the copy holds the source rows once.
        Assert.Equal(4, IO.File.ReadAllLines(dir & "/Dst/Dst_01.txt").Length)
        ' The third line of the .int file holds the copy's full folder, because the project lies
        ' outside the program folder.
        Assert.Equal(dir & "\Dst\", IO.File.ReadAllLines(dir & "/Dst/Dst.int")(2))
        ccf.Close()
        cf.Close()
    End Sub
End Class
