''' <summary>
''' Exercises batch and simulator runs against the executable at stand_in. SimProject writes a shell
''' script that appends its arguments to runs.log and then execs that executable. It builds a
''' project whose simulator is that script and saves its tables with four nodes through F2, so the
''' batch-run test can read runs.log to check the count and order of launches and then inspect the
''' output files. The other tests save and reload the batch list through a file, check seed drawing
''' in batch_Item, and start a run from F1 and poll for its output.
''' </summary>
Public Class SimulatorTests
    ''' <summary>The simulator stand-in, as the build leaves it.</summary>
    Private ReadOnly stand_in As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/lorriros/bin/lorriros.exe"))

    ''' <summary>A project whose tables the program saved, run by a script that logs each run and hands on to the stand-in.</summary>
    Private Function SimProject(ByVal dir As String, ByVal name As String) As String
        Dim sim As String = dir & "/sim.sh"
        ' The script adds one line per launch, holding that launch's arguments, to runs.log before
        ' exec replaces the shell; quoting "$@" keeps arguments with spaces, such as paths under
        ' "my sims", intact.
        IO.File.WriteAllText(sim, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & dir & "/runs.log" & vbLf & "exec " & stand_in & " ""$@""" & vbLf)
        ' Shell is called with Wait set to True, so the script is executable before any project
        ' can run it.
        Shell("chmod +x " & sim, AppWinStyle.Hide, True)
        Dim iproj As String = MakeProject(dir & "/my sims", name, exe:=sim)
        Dim cf As BelraTro.F2 = Open(iproj)
        cf.File1_Nu_nodes.Value = 4
        ' Saving writes the node count of 4, which the batch test later expects to find as Nodes:
        ' 4 in the output.
        cf.save(True, False)
        cf.Close()
        Return iproj
    End Function

    <Fact>
    Sub Batch_items_saved_and_loaded_back_are_the_same()
        Dim b As New BelraTro.Batch
        ' Each item is a tab-separated line: project files joined by ';', a time, then
        ' space-separated seeds; both lines, including the one with two projects, must read back
        ' unchanged.
        b.items_list.Items.Add("a.iproj;b.iproj" & vbTab & "3600" & vbTab & "5 9")
        b.items_list.Items.Add("c.iproj" & vbTab & "900" & vbTab & "77")
        Dim fn As String = TempDir() & "/runs.ilst"
        b.write_bat(fn)
        Dim b2 As New BelraTro.Batch
        b2.read_bat(fn)
        Assert.Equal(b.items_list.Items.Cast(Of String)(), b2.items_list.Items.Cast(Of String)())
        ' After loading, Del stays disabled until a row is selected.
        Assert.False(b2.Del.Enabled)
        b2.items_list.SelectedIndex = 1
        Assert.True(b2.Del.Enabled)
    End Sub

    <Fact>
    Sub Batch_item_draws_as_many_seeds_as_asked_within_the_range()
        Dim bi As New BelraTro.batch_Item
        bi.Show()
        ' Fifty draws from the three values 10 to 12 must repeat; the test checks only the count
        ' and the inclusive bounds.
        bi.num_seeds.Value = 50
        bi.min_seed_txt.Text = "10"
        bi.max_seed_txt.Text = "12"
        bi.OK.PerformClick()
        Assert.Equal(50, bi.seeds.Length)
        Assert.All(bi.seeds, Sub(s) Assert.InRange(s, 10, 12))
        bi.Close()
    End Sub

    <Fact>
    Sub Batch_run_starts_the_simulator_once_per_project_and_seed()
        Dim dir As String = TempDir()
        Dim p1 As String = SimProject(dir, "B1")
        Dim p2 As String = SimProject(dir, "B2")
        Dim b As New BelraTro.Batch
        ' One item with two projects and two seeds must give four launches, ordered by project and
        ' then by seed, each passed the project's .int path, the seed and 1800.
        b.items_list.Items.Add(p1 & ";" & p2 & vbTab & "1800" & vbTab & "5 9")
        b.run_items()
        Dim runs() As String = IO.File.ReadAllLines(dir & "/runs.log")
        Assert.Equal({dir & "/my sims\B1\B1.int 5 1800", dir & "/my sims\B1\B1.int 9 1800", dir & "/my sims\B2\B2.int 5 1800", dir & "/my sims\B2\B2.int 9 1800"}, runs)
        Dim out As String = IO.File.ReadAllText(dir & "/my sims/B2/Output/B2_10.out")
        Assert.Contains("Seed: 9", out)
        Assert.Contains("Nodes: 4", out)
        Assert.Contains("Simulation time: 1800", IO.File.ReadAllText(dir & "/my sims/B2/Output/B2_28.out"))
    End Sub

    <Fact>
    Sub The_older_editor_starts_int_from_its_project_folder()
        Dim dir As String = TempDir() & "/my sims"
        IO.Directory.CreateDirectory(dir)
        ' The executable is copied into the project folder as int and made executable, because
        ' this test expects F1 to start int from there.
        IO.File.Copy(stand_in, dir & "/int")
        Shell("chmod +x """ & dir & "/int""", AppWinStyle.Hide, True)
        Dim cf As New BelraTro.F1
        cf.proj_name = "O"
        cf.Proj_path = dir
        cf.master_filename = dir & "/O.int"
        cf.MdiParent = MainWindow()
        cf.Show()
        cf.out_fldr_txt.Text = "out"
        cf.Start_sim.PerformClick()
        Dim f10 As String = dir & "/out/O_file_10"
        Dim t As DateTime = DateTime.Now
        ' Output is awaited by polling every 100 ms for up to 30 seconds; if the file never
        ' appears, the read below fails.
        Do Until IO.File.Exists(f10) OrElse DateTime.Now > t.AddSeconds(30)
            Threading.Thread.Sleep(100)
        Loop
        Assert.Contains("Simulation time: 3600.001", IO.File.ReadAllText(f10))
        cf.Close()
    End Sub
End Class
