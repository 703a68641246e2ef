<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds projects on disk in the layout the program writes, and opens them through its own code.
''' </summary>
Module Helpers
    Function TempDir() As String
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), "belratro_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' The main window, created and shown as the program does it. Pending window messages are
    ''' handled first, as the program's message loop would, so that what another test's windows
    ''' left behind does not disturb the next dialog or focus change.
    ''' </summary>
    Function MainWindow() As BelraTro.Main
        Dim m As BelraTro.Main = BelraTro.My.MyProject.Forms.Main
        If Not m.Visible Then m.Show()
        Application.DoEvents()
        Return m
    End Function

    ''' <summary>
    ''' Runs act and closes each modal window it opens (message boxes, file and folder pickers) as
    ''' a user closes it, and returns their captions in order.
    ''' </summary>
    Function CloseModals(ByVal act As Action) As List(Of String)
        Dim closed As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then closed.Add(f.Text) : f.Close() : Exit For
                               Next
                           End Sub
        t.Start()
        act()
        t.Stop()
        Return closed
    End Function

    ''' <summary>The master file's 35 lines (routing option 1) for project name in in_fldr.</summary>
    Function MasterLines(ByVal name As String, ByVal in_fldr As String, ByVal out_fldr As String) As List(Of String)
        Dim l As New List(Of String) From {name & ": test project", "  3600 900 900 1 0", in_fldr, out_fldr}
        For i As Integer = 1 To 5
            l.Add(name & "_0" & i & ".txt")
        Next
        l.AddRange({"1", "0", "2", "0", name & "_10.out", name & "_11.out"})
        For i As Integer = 15 To 30
            l.Add("none")
        Next
        l.AddRange({name & "_28.out", "none", "none", "1"})
        Return l
    End Function

    ''' <summary>Writes dir/name.iproj and the master file in dir/name, and returns the .iproj path.</summary>
    Function MakeProject(ByVal dir As String, ByVal name As String, Optional ByVal in_fldr As String = Nothing, Optional ByVal exe As String = "lorriros.exe") As String
        IO.Directory.CreateDirectory(dir & "/" & name)
        If in_fldr Is Nothing Then in_fldr = dir & "\" & name & "\"
        IO.File.WriteAllLines(dir & "/" & name & "/" & name & ".int", MasterLines(name, in_fldr, in_fldr & "Output\"))
        IO.File.WriteAllLines(dir & "/" & name & ".iproj", {"True", name, "", name & ".int", "test project", "false", exe, "False", ""})
        Return dir & "/" & name & ".iproj"
    End Function

    ''' <summary>Opens the project as File > Open does, and returns its editor.</summary>
    Function Open(ByVal iproj As String) As BelraTro.F2
        Dim m As BelraTro.Main = MainWindow()
        m.load_proj(iproj)
        Return CType(m.ActiveMdiChild, BelraTro.F2)
    End Function

    Sub SelectNode(ByVal cf As BelraTro.F2, ByVal name As String)
        cf.TV.SelectedNode = cf.TV.Nodes.Find(name, True)(0)
    End Sub

    ''' <summary>Clicks the file name of an Output Files row, which places its Open and Delete buttons.</summary>
    Sub ClickOutputRow(ByVal cf As BelraTro.F2, ByVal row As Integer)
        SelectNode(cf, "Output_Files")
        Dim at As Rectangle = cf.ListView2.Items(row).SubItems(2).Bounds
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, at.X + 2, at.Y + 2, 0)
        GetType(BelraTro.F2).GetMethod("ListView2_MouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cf, {cf.ListView2, click})
    End Sub
End Module
