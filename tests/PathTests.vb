Public Class PathTests
    ''' <summary>A project made with Relative Path: its folders are "IProjects\name\..." under the program's folder.</summary>
    Private Function OpenRelative(ByVal name As String) As BelraTro.F2
        Dim dir As String = Application.StartupPath & "/IProjects"
        If IO.Directory.Exists(dir & "/" & name) Then IO.Directory.Delete(dir & "/" & name, True)
        Return Open(MakeProject(dir, name, "IProjects\" & name & "\"))
    End Function

    <Fact>
    Sub A_table_saved_twice_holds_one_copy_of_its_rows()
        Dim cf As BelraTro.F2 = OpenRelative("Twice")
        cf.File1_Nu_nodes.Value = 3
        cf.save(True, False)
        cf.save(True, False)
        Assert.Equal(5, IO.File.ReadAllLines(Application.StartupPath & "/IProjects/Twice/Twice_01.txt").Length)
        Assert.Equal("IProjects\Twice\Output\", cf.ListBox1.Items(3))
        cf.Close()
        IO.Directory.Delete(Application.StartupPath & "/IProjects", True)
    End Sub

    <Fact>
    Sub An_output_file_of_a_relative_project_can_be_opened_and_deleted()
        Dim cf As BelraTro.F2 = OpenRelative("Out")
        Dim out_file As String = Application.StartupPath & "/IProjects/Out/Output/Out_11.out"
        IO.Directory.CreateDirectory(Application.StartupPath & "/IProjects/Out/Output")
        IO.File.WriteAllText(out_file, "output")
        ClickOutputRow(cf, 1)
        Assert.True(cf.open_out_file.Enabled)
        cf.open_out_file.PerformClick()
        Assert.True(cf.delete_out_file.Enabled)
        cf.delete_out_file.PerformClick()
        Assert.False(IO.File.Exists(out_file))
        cf.Close()
        IO.Directory.Delete(Application.StartupPath & "/IProjects", True)
    End Sub
End Class
