''' <summary>
''' A batch file lists runs of several projects, one item a line: the project files joined
''' with ";", a tab, the simulation time, a tab, and the seeds separated by spaces.
''' </summary>
Public Class Batch
    Private Const bat_pattern As String = "Integrate Batch Files (*.ilst)|*.ilst|All Files (*.*)|*.*"

    Private Sub Add_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add.Click
        Dim bi As New batch_Item
        If bi.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            items_list.Items.Add(bi.proj_name_txt.Text & vbTab & bi.sim_time_txt.Text & vbTab & String.Join(" ", bi.seeds))
        End If
    End Sub

    Private Sub Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Del.Click
        items_list.Items.RemoveAt(items_list.SelectedIndex)
    End Sub

    Private Sub items_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles items_list.SelectedIndexChanged
        Del.Enabled = items_list.SelectedIndex >= 0
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Dim file_dialog As New SaveFileDialog
        file_dialog.InitialDirectory = Application.StartupPath
        file_dialog.Filter = bat_pattern
        If file_dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then write_bat(file_dialog.FileName)
    End Sub

    Friend Sub write_bat(ByVal FileName As String)
        Dim lines As New List(Of String)
        For Each item As String In items_list.Items
            lines.Add(item)
        Next
        IO.File.WriteAllLines(FileName, lines)
    End Sub

    ''' <summary>
    ''' Asks for a batch file and fills the list from it.
    ''' </summary>
    Public Sub load_bat()
        Dim file_dialog As New OpenFileDialog
        file_dialog.InitialDirectory = Application.StartupPath
        file_dialog.Title = "Select Batch File"
        file_dialog.Filter = bat_pattern
        If file_dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then read_bat(file_dialog.FileName)
    End Sub

    Friend Sub read_bat(ByVal FileName As String)
        items_list.Items.Clear()
        For Each line As String In IO.File.ReadAllLines(FileName)
            If line <> "" Then items_list.Items.Add(line)
        Next
    End Sub

    Private Sub Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run.Click
        Try
            run_items()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each project of each item once per seed, in order, each run waited for, with the
    ''' seed and the simulation time after Start Simulation's command.
    ''' </summary>
    Friend Sub run_items()
        For Each item As String In items_list.Items
            Dim parts() As String = item.Split(vbTab)
            For Each proj As String In parts(0).Split(";"c)
                Dim cmd As String = sim_command(proj)
                For Each seed As String In parts(2).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    Shell(cmd & " " & seed & " " & parts(1), AppWinStyle.NormalFocus, True)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Start Simulation's command for a project: its executable and master file, read from the
    ''' .iproj as Main.load_proj reads them, and the master file's in-folder line.
    ''' </summary>
    Private Function sim_command(ByVal proj_file As String) As String
        Dim proj() As String = IO.File.ReadAllLines(proj_file)
        Dim exe_name As String = proj(6)
        If exe_name = "" Then exe_name = "lorriros.exe"
        Dim msf() As String = IO.File.ReadAllLines(proj_file.Substring(0, proj_file.LastIndexOfAny({"\"c, "/"c})) & "\" & proj(1) & "\" & proj(3))
        Dim route_opt As Integer = Int(msf(1).Split(New String() {" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)(3))
        Dim routing_lines() As Integer = {0, 2, 8}
        Return exe_name & "   """ & msf(2 + routing_lines(route_opt - 1)) & proj(3) & """"
    End Function
End Class
