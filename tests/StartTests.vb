''' <summary>
''' Checks that a freshly shown Main is an MDI container, with Save, Start Simulation and
''' copy-project disabled while New stays enabled.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Start_disables_the_menus_that_need_an_open_project()
        Dim m As New BelraTro.Main
        m.Show()
        Assert.True(m.IsMdiContainer)
        Assert.False(m.SaveToolStripMenuItem.Enabled)
        Assert.False(m.StartSimulationToolStripMenuItem.Enabled)
        Assert.False(m.copy_project_menu.Enabled)
        Assert.True(m.NewToolStripMenuItem.Enabled)
        m.Close()
    End Sub
End Class
