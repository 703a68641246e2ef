Imports System.IO

Public Class Main
    ''' <summary>
    ''' Counts projects opened or created in this session; it supplies the default name "Project"
    ''' plus the next number, and update_menus enables the project commands once it is above zero.
    ''' In this class it is only ever increased, never decreased.
    ''' </summary>
    Public m_ChildFormNumber As Integer
    ''' <summary>
    ''' Folder where the second Open dialog starts. It is restored from saved settings at load,
    ''' updated after each open, and saved again when the window closes.
    ''' </summary>
    Public dial_init_path As String
    ''' <summary>
    ''' Processes whose name matches the simulator executable. StartSim refills it every 10 ms while
    ''' it waits for the run to finish.
    ''' </summary>
    Private p() As System.Diagnostics.Process

    ''' <summary>
    ''' Opens one or more .iproj files, each into its own child window, in the order the dialog
    ''' returns them. An exception in any file ends the loop at that file and skips update_menus; a
    ''' message box reports the error.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Try
            Dim OpenFileDialog As New OpenFileDialog
         
            OpenFileDialog.InitialDirectory = Application.StartupPath
            OpenFileDialog.Title = "Open Project"
            OpenFileDialog.Filter = "Integrate Project Files (*.iproj)|*.iproj|All Files (*.*)|*.*"
            OpenFileDialog.Multiselect = True

            If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim proj_file As String
                For Each proj_file In OpenFileDialog.FileNames
                    load_proj(proj_file)

                Next
            End If
            update_menus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds an F2 child window from a project file and the master file it points to. Project file
    ''' order: a header line, name, stored path, master file name, description, one further line,
    ''' executable name, a run-extra-command flag, and the extra command. ListBox1 must already hold
    ''' at least 35 + routing_lines items, because every assignment below replaces an existing item
    ''' rather than adding one.
    ''' </summary>
    Sub load_proj(ByVal filename As String)
        Dim tll As String
        Dim cf As F2
        Dim file_name, proj_name, proj_des, proj_path As String
        Dim exe_name, run_add_cmd, add_cmd As String
        Dim sr As StreamReader
        Dim sr2 As StreamReader
        Dim t1, t2 As String
        Dim indx As Short
        Dim route_lines As Integer

        sr = My.Computer.FileSystem.OpenTextFileReader(filename)
        t1 = sr.ReadLine
        proj_name = sr.ReadLine
        proj_path = sr.ReadLine
        ' The stored path is read only to move past it. The folder actually used is the one
        ' holding the opened file, cut at its last slash or backslash.
        proj_path = filename.Substring(0, filename.LastIndexOfAny({"\"c, "/"c}))
        file_name = sr.ReadLine
        proj_des = sr.ReadLine
        tll = sr.ReadLine()
        exe_name = sr.ReadLine()
        ' In VB, comparing Nothing to "" is True, so a file that ends before this line also falls
        ' back to the default executable.
        If (exe_name = "") Then
            exe_name = "lorriros.exe"
        End If
        run_add_cmd = sr.ReadLine()
        ' When the file ends here, ReadLine returns Nothing and the flag becomes False.
        If (IsNothing(run_add_cmd)) Then
            run_add_cmd = False
        End If
        add_cmd = sr.ReadLine()
        sr.Close()
        cf = New F2
        cf.MdiParent = Me
        cf.proj_file = filename
        cf.Proj_file_path = proj_path
        ' The counter is raised before the form is filled in, so a later exception still leaves
        ' the menus counted as having a project.
        m_ChildFormNumber += 1
        cf.relative_path = True
        cf.Text = proj_name & " (" & filename & ")"
        cf.Proj_path = proj_path & "\" & proj_name
        cf.master_filename = file_name
        cf.proj_name = proj_name
        cf.TV.Nodes.Item(0).Text = cf.proj_name
        cf.ListBox1.Items(0) = proj_name & ": " & proj_des
        cf.des_txt.Text = proj_des
        cf.proj_des = proj_des
        cf.exe_name = exe_name
        cf.run_add_cmd = run_add_cmd
        cf.add_cmd = add_cmd
        ' The master file is expected at <folder of the .iproj>\<project name>\<master file name>.
        ' Its first line is skipped, and its second line holds the run settings.
        sr2 = My.Computer.FileSystem.OpenTextFileReader((cf.Proj_path & "\" & file_name))
        t1 = sr2.ReadLine
        t1 = sr2.ReadLine
        ' Fields are separated by any mix of spaces and tabs, with empty entries dropped. For
        ' example, "3600  60<tab>60 3 0" gives simulation time 3600, two output frequencies of 60,
        ' routing option 3, and pause flag 0.
        Dim msf_split_line() As String = t1.Split(New [String]() {" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)
        cf.sim_time_txt.Text = msf_split_line(0)
        cf.Freq_out_txt1.Text = msf_split_line(1)
        cf.Freq_out_txt2.Text = msf_split_line(2)
        cf.route_opt.SelectedValue = msf_split_line(3)
        ' Routing options 1 to 3 map to list indexes 0 to 2.
        cf.route_opt.SelectedIndex = msf_split_line(3) - 1
        ' The routing option sets how many routing lines follow in the master file: 1 gives 0, 2
        ' gives 2, 3 gives 8. Any other value leaves route_lines at 0.
        Select Case msf_split_line(3)
            Case 1
                route_lines = 0
            Case 2
                route_lines = 2
            Case 3
                route_lines = 8
        End Select
        cf.routing_lines = route_lines
        ' Each routing line goes into ListBox1 starting at item 2 and into grid columns 1 to 5 of
        ' row i. For option 3, rows 0 to 7 and items 2 to 9 are filled. Each line needs at least
        ' five fields.
        For i As Integer = 0 To route_lines - 1
            t2 = sr2.ReadLine()
            cf.ListBox1.Items(2 + i) = t2
            Dim a() As String = t2.Split(New [String]() {" ", vbTab}, StringSplitOptions.RemoveEmptyEntries)
            cf.routing_grid(1, i).Value = a(0)
            cf.routing_grid(2, i).Value = a(1)
            cf.routing_grid(3, i).Value = a(2)
            cf.routing_grid(4, i).Value = a(3)
            cf.routing_grid(5, i).Value = a(4)
        Next
        ' Int truncates the fifth field; nonzero checks the box and zero clears it.
        cf.pause_check.Checked = Int(msf_split_line(4))
        cf.in_fldr = sr2.ReadLine()
        ' A trailing backslash is kept on the input folder because later code appends file names
        ' straight after it, for example when StartSim builds the run command.
        If cf.in_fldr.EndsWith("\") = False Then
            cf.in_fldr = cf.in_fldr & "\"
        End If
        ' Proj_path is replaced here by the input folder resolved against the program folder.
        ' Path.Combine returns in_fldr unchanged when it is already a rooted path.
        cf.Proj_path = IO.Path.Combine(Application.StartupPath, cf.in_fldr)
        cf.ListBox1.Items(2 + cf.routing_lines) = cf.in_fldr

        t2 = sr2.ReadLine()
        ' Removes every trailing backslash, and the next line puts exactly one back. For example,
        ' "Output\\\" becomes "Output\". This line must exist, since EndsWith on Nothing throws.
        Do While (t2.EndsWith("\"))
            If t2.EndsWith("\") Then
                t2 = t2.Remove(t2.Length - 1, 1)
            End If

        Loop
        t2 = t2 & "\"
        cf.out_fldr_txt.Text = t2
        cf.file1_name_txt.Text = sr2.ReadLine()
        cf.File2_name_txt.Text = sr2.ReadLine()
        cf.File3_name_txt.Text = sr2.ReadLine()
        cf.File4_name_txt.Text = sr2.ReadLine()
        cf.File5_name_txt.Text = sr2.ReadLine()
        ' From here the lines fill ListBox1 items 9 + r through 34 + r, where r is routing_lines.
        ' Item n + 3 + r holds the name of numbered file n, so item 13 + r is file 10 and item 31
        ' + r is file 28. Those two are also copied to their own text boxes.
        cf.ListBox1.Items(9 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(10 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(11 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(12 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(13 + cf.routing_lines) = sr2.ReadLine()
        cf.file10_txt.Text = CStr(cf.ListBox1.Items(13 + cf.routing_lines))
        cf.ListBox1.Items(14 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(15 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(16 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(17 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(18 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(19 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(20 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(21 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(22 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(23 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(24 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(25 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(26 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(27 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(28 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(29 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(30 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(31 + cf.routing_lines) = sr2.ReadLine()
        cf.File28_txt.Text = CStr(cf.ListBox1.Items(31 + cf.routing_lines))
        cf.ListBox1.Items(32 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(33 + cf.routing_lines) = sr2.ReadLine()
        cf.ListBox1.Items(34 + cf.routing_lines) = sr2.ReadLine()
        ' All seven frames are placed at the same corner of the child form, so they occupy one
        ' shared area.
        cf.Common_frame.Left = 5
        cf.Common_frame.Top = 5
        cf.File1_frame.Left = 5
        cf.File1_frame.Top = 5
        cf.File2_Frame.Left = 5
        cf.File2_Frame.Top = 5
        cf.File3_Frame.Left = 5
        cf.File3_Frame.Top = 5
        cf.File4_frame.Left = 5
        cf.File4_frame.Top = 5
        cf.File5_Frame.Left = 5
        cf.File5_Frame.Top = 5
        cf.Out_files_frame.Left = 5
        cf.Out_files_frame.Top = 5
        ' Fills ListView2 from the entries in ListBox2. Row 0 is the Check/Uncheck All row; every
        ' later row shows an entry's name, its extension, and the matching output file name from
        ' ListBox1.
        For i As Integer = 0 To cf.ListBox2.Items.Count - 1

            If (i = 0) Then
                Dim item As ListViewItem


                item = cf.ListView2.Items.Add(" All ")
                item.SubItems.Add("Check/Uncheck All")
                item.SubItems.Add("")
                item.SubItems.Item(2).Text = ("   ***")
            Else
                ' Takes the text before the last dot as the name and the text after it as the
                ' extension.
                t1 = CStr(cf.ListBox2.Items(i)).Substring(0, CStr(cf.ListBox2.Items(i)).LastIndexOf("."))
                ' Reads three characters starting at the last space, and CInt ignores the leading
                ' space. For "Link flows 11.out", t1 is "Link flows 11", indx is 11, and column 2
                ' shows ListBox1 item 11 + 3 + routing_lines. The name needs at least two
                ' characters after its last space, or Substring throws.
                indx = CInt(t1.Substring(t1.LastIndexOf(" "), 3))
                t2 = CStr(cf.ListBox2.Items(i)).Substring(CStr(cf.ListBox2.Items(i)).LastIndexOf(".") + 1, CStr(cf.ListBox2.Items(i)).Length - CStr(cf.ListBox2.Items(i)).LastIndexOf(".") - 1)
                Dim item As ListViewItem
                item = cf.ListView2.Items.Add(t1)
                item.SubItems.Add(t2)
                item.SubItems().Add(cf.ListBox1.Items.Item(indx + 3 + cf.routing_lines))
                ' An output entered as none or None is left unchecked and given a default name.
                ' For project P1 and indx 11, that name is "P1_11.txt".
                If cf.ListBox1.Items.Item(indx + 3 + cf.routing_lines) = "none" Or cf.ListBox1.Items.Item(indx + 3 + cf.routing_lines) = "None" Then
                    item.Checked = False
                    item.SubItems.Item(2).Text = cf.proj_name & "_" & indx.ToString & ".txt"
                Else
                    item.Checked = True
                End If
            End If
        Next
        ' load_files receives the input-folder path set above, not the folder of the .iproj file.
        cf.load_files(cf.Proj_path)
        cf.Visible = True
        cf.TV.SelectedNode = cf.TV.Nodes.Item(0)
        cf.Select()
        ' The master file stays open until the form is shown, so an exception before this line
        ' leaves it open.
        sr2.Close()
    End Sub


    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim cf As F2

        ' Both save commands act on whichever child has focus. That child must be an F2 for the
        ' assignment to succeed.
        cf = Me.ActiveMdiChild
        cf.save(False, True)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        Dim cfrm As F2
        If 1 Then
            cfrm = Me.ActiveMdiChild
            ' The two flags differ from those passed by Save All (True, False) and Save As (False,
            ' True).
            cfrm.save(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Creates a new project from Dialog1's answers. The form must be shown before set_file_names
    ''' runs, because that method writes to the active MDI child rather than to cf.
    ''' </summary>
    Private Sub New_ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles New_ToolStripButton1.Click, NewToolStripMenuItem.Click
       
        Dialog1.TextBox1.Text = "Project" & (m_ChildFormNumber + 1)
        Dialog1.TextBox2.Text = "IProjects"
        Dialog1.ShowDialog()
        If Dialog1.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim cf As F2
            cf = New F2
            cf.routing_lines = Dialog1.num_routing_lines
            ' The line after the routing block is item 2 + routing_lines of ListBox1, since
            ' routing lines start at item 2.
            cf.line_offset = Dialog1.num_routing_lines + 2
            cf.master_format = Dialog1.prog_format
            cf.MdiParent = Me
            cf.Visible = False
            ' Show makes cf the active MDI child, and both set_file_names and the save commands
            ' depend on that.
            cf.Show()
            m_ChildFormNumber = m_ChildFormNumber + 1
            cf.relative_path = Dialog1.relative_path.Checked

            cf.Text = Dialog1.TextBox1.Text & " (" & Dialog1.TextBox2.Text & "\" & Dialog1.TextBox1.Text & ")"
            cf.proj_name = Dialog1.TextBox1.Text
            cf.Proj_path = Dialog1.proj_folder & "\" & cf.proj_name
            cf.proj_file = Dialog1.proj_file
            cf.Proj_file_path = Dialog1.proj_folder
            cf.route_opt.Text = CStr(cf.master_format)
            cf.des_txt.Text = Dialog1.TextBox3.Text
            cf.ListBox1.Items(0) = Dialog1.TextBox1.Text & ": " & Dialog1.TextBox3.Text
            cf.master_filename = Dialog1.msf.Text
            cf.TV.Nodes.Item(0).Text = cf.proj_name
            If (Dialog1.relative_path.Checked = True) Then
                Dim ls, lp As String
                ls = Application.StartupPath
                ' Strips the program folder and its separator from the project path. With the
                ' program in C:\App and Proj_path C:\App\IProjects\Project1, lp becomes
                ' IProjects\Project1. Proj_path must lie under the program folder for this
                ' Substring to be correct.
                lp = cf.Proj_path.Substring(ls.Length + 1, cf.Proj_path.Length - ls.Length - 1)
                cf.ListBox1.Items((2 + cf.routing_lines)) = lp & "\"
                cf.in_fldr = lp
                cf.out_fldr_txt.Text = lp & "\Output\"
            Else
                cf.ListBox1.Items((2 + cf.routing_lines)) = cf.Proj_path & "\"
                cf.in_fldr = cf.Proj_path
                cf.out_fldr_txt.Text = cf.Proj_path & "\Output\"
                cf.out_fldr = cf.Proj_path & "\Output\"
            End If
            ' Default file names are derived from the project name, for example Project1_01.txt to
            ' Project1_05.txt for the input files.
            set_file_names(cf.proj_name)

            cf.Common_frame.Left = 5
            cf.Common_frame.Top = 5
            cf.File1_frame.Left = 5
            cf.File1_frame.Top = 5
            cf.File2_Frame.Left = 5
            cf.File2_Frame.Top = 5
            cf.File3_Frame.Left = 5
            cf.File3_Frame.Top = 5
            cf.File4_frame.Left = 5
            cf.File4_frame.Top = 5
            cf.File5_Frame.Left = 5
            cf.File5_Frame.Top = 5
            cf.Out_files_frame.Left = 5
            cf.Out_files_frame.Top = 5

            For i As Integer = 0 To cf.ListBox2.Items.Count - 1

                If (i = 0) Then
                    Dim item As ListViewItem


                    item = cf.ListView2.Items.Add(" All ")
                    item.SubItems.Add("Check/Uncheck All")
                    item.SubItems.Add("")
                    item.SubItems.Item(2).Text = ("   ***")
                Else
                    Dim t1, t2 As String
                    Dim indx As Int16
                    t1 = CStr(cf.ListBox2.Items(i)).Substring(0, CStr(cf.ListBox2.Items(i)).LastIndexOf("."))
                    indx = CInt(t1.Substring(t1.LastIndexOf(" "), 3))
                    t2 = CStr(cf.ListBox2.Items(i)).Substring(CStr(cf.ListBox2.Items(i)).LastIndexOf(".") + 1, CStr(cf.ListBox2.Items(i)).Length - CStr(cf.ListBox2.Items(i)).LastIndexOf(".") - 1)
                    Dim item As ListViewItem
                    item = cf.ListView2.Items.Add(t1)
                    item.SubItems.Add(t2)
                    item.SubItems().Add(cf.ListBox1.Items.Item(indx + 3 + cf.routing_lines))
                    ' The item ends checked. Each change raises the ListView's ItemCheck and
                    ' ItemChecked events, so handlers on them run three times.
                    item.Checked = True
                    item.Checked = False
                    item.Checked = True
                End If
            Next
            cf.Visible = True
            update_menus()
        End If
    End Sub


    ''' <summary>
    ''' Writes default file names for project pn into the active child, not a passed-in form, so
    ''' callers must make their form active first. Input files 1 to 5 get _01.txt to _05.txt, and
    ''' outputs get _NN.out. File n is stored at ListBox1 item n + 3 + routing_lines. Items for
    ''' files 20 to 24 are left unchanged, and file 10 goes only to its text box.
    ''' </summary>
    Private Sub set_file_names(ByVal pn As String)
        Dim cf As F2
       
        cf = Me.ActiveMdiChild
        cf.file1_name_txt.Text = pn & "_01.txt"
        cf.File1_Des_txt.Text = pn & "- Node Characteristic File (File 1)"

        cf.File2_name_txt.Text = pn & "_02.txt"
        cf.File2_des_txt.Text = pn & "- Link Characteristic File (File 2)"
        cf.File3_name_txt.Text = pn & "_03.txt"
        cf.File3_Des_txt.Text = pn & "- Signal Timing Plans File (File 3)"
        cf.File4_name_txt.Text = pn & "_04.txt"
        cf.file4_Des_txt.Text = pn & "- O-D Demands  (File 4)"
        cf.File5_name_txt.Text = pn & "_05.txt"
        cf.File5_Des_txt.Text = pn & "-  Incidents   (File 5)"
        cf.file10_txt.Text = pn & "_10.out"
        cf.ListBox1.Items(14 + cf.routing_lines) = pn & "_11.out"
        cf.ListBox1.Items(15 + cf.routing_lines) = pn & "_12.out"
        cf.ListBox1.Items(16 + cf.routing_lines) = pn & "_13.out"
        cf.ListBox1.Items(17 + cf.routing_lines) = pn & "_14.out"
        cf.ListBox1.Items(18 + cf.routing_lines) = pn & "_15.out"
        cf.ListBox1.Items(19 + cf.routing_lines) = pn & "_16.out"
        cf.ListBox1.Items(20 + cf.routing_lines) = pn & "_17.out"
        cf.ListBox1.Items(21 + cf.routing_lines) = pn & "_18.out"
        cf.ListBox1.Items(22 + cf.routing_lines) = pn & "_19.out"
        cf.ListBox1.Items(28 + cf.routing_lines) = pn & "_25.out"
        cf.ListBox1.Items(29 + cf.routing_lines) = pn & "_26.out"
        cf.ListBox1.Items(30 + cf.routing_lines) = pn & "_27.out"
        cf.ListBox1.Items(31 + cf.routing_lines) = pn & "_28.out"
        cf.File28_txt.Text = pn & "_28.out"
        cf.ListBox1.Items(32 + cf.routing_lines) = pn & "_29.out"
        cf.ListBox1.Items(33 + cf.routing_lines) = pn & "_30.out"

    End Sub


    ''' <summary>
    ''' Applies one code per toolbar item 0 to 3 and mirrors each result onto the matching menu
    ''' item. The codes are 0 to disable, 1 to enable, 2 to keep the current state, and 3 to toggle
    ''' it; values needs at least four entries.
    ''' </summary>
    Private Sub update_menus_buttons(ByVal values() As Integer)
        Me.ToolStrip.Items.Item(0).Enabled = getstate(Me.ToolStrip.Items.Item(0).Enabled, values(0))
        Me.NewToolStripMenuItem.Enabled = Me.ToolStrip.Items.Item(0).Enabled
        Me.ToolStrip.Items.Item(1).Enabled = getstate(Me.ToolStrip.Items.Item(1).Enabled, values(1))
        Me.OpenToolStripMenuItem.Enabled = Me.ToolStrip.Items.Item(1).Enabled
        Me.ToolStrip.Items.Item(2).Enabled = getstate(Me.ToolStrip.Items.Item(2).Enabled, values(2))
        Me.SaveToolStripMenuItem.Enabled = Me.ToolStrip.Items.Item(2).Enabled
        Me.ToolStrip.Items.Item(3).Enabled = getstate(Me.ToolStrip.Items.Item(3).Enabled, values(3))
        Me.SaveAllToolStripMenuItem.Enabled = Me.ToolStrip.Items.Item(3).Enabled
    End Sub

    ''' <summary>
    ''' Converts a state code to a Boolean. Codes below 2 convert numerically, so 0 gives False and
    ''' 1 or any negative gives True. Code 2 returns old, and code 3 returns its opposite. Codes
    ''' above 3 match no branch and return False, the function's default.
    ''' </summary>
    Private Function getstate(ByVal old As Boolean, ByVal value As Short) As Boolean

        If (value < 2) Then
            getstate = value
        ElseIf value = 2 Then
            getstate = old
        ElseIf value = 3 Then
            getstate = Not (old)
        End If
    End Function

    Private Sub save_all_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAllToolStripButton.Click, SaveAllToolStripMenuItem.Click
        Dim cfrm As F2
        cfrm = Me.ActiveMdiChild

        ' Does nothing when no child window is active.
        If Not IsNothing(cfrm) Then
            cfrm.save(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Starts the simulator for the active project and waits for it. First it removes result files
    ''' left by an earlier run. The three names on the next lines are relative, so they are resolved
    ''' against the current working directory, not the output folder.
    ''' </summary>
    Private Sub StartSim_ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles StartSim_ToolStrip.Click, StartSimulationToolStripMenuItem.Click
        Dim cfrm As F2
        Dim job_id As Double
        Dim exe_cmd, query_st, f_nm As String
        If (IO.File.Exists("moverr.out")) Then
            IO.File.Delete("moverr.out")
        End If
        If (IO.File.Exists("runerr.out")) Then
            IO.File.Delete("runerr.out")
        End If
        If (IO.File.Exists("none")) Then
            IO.File.Delete("none")
        End If
        cfrm = Me.ActiveMdiChild
        ' Within the output folder, clears file 10, file 28, and every file named in ListView2's
        ' third column, so that results present afterwards come from this run.
        If (IO.Directory.Exists(cfrm.out_fldr)) Then
            f_nm = (cfrm.out_fldr & "\none")
            If IO.File.Exists(f_nm) Then
                IO.File.Delete(f_nm)
            End If
            f_nm = (cfrm.out_fldr & "\" & cfrm.file10_txt.Text)
            If IO.File.Exists(f_nm) Then
                IO.File.Delete(f_nm)
            End If
            f_nm = (cfrm.out_fldr & "\" & cfrm.File28_txt.Text)
            If IO.File.Exists(f_nm) Then
                IO.File.Delete(f_nm)
            End If
            For Each item In cfrm.ListView2.Items
                f_nm = (cfrm.out_fldr & "\" & item.SubItems(2).Text)
                If IO.File.Exists(f_nm) Then
                    IO.File.Delete(f_nm)
                End If
            Next
        End If
        Try
            If Not IO.Directory.Exists(cfrm.out_fldr) Then
                My.Computer.FileSystem.CreateDirectory(cfrm.out_fldr)
            End If
        Catch ex As System.IO.IOException
            MsgBox(ex.Message)
        End Try

        If (cfrm.exe_name = "") Then
            cfrm.exe_name = "lorriros.exe"
        End If
        ' The command is the executable name, three spaces, and the quoted input folder (ListBox1
        ' item 2 + routing_lines, which ends in a backslash) followed by the master file name. For
        ' example: lorriros.exe   "IProjects\P1\master.dat".
        exe_cmd = (cfrm.exe_name & "   """ & cfrm.ListBox1.Items(2 + cfrm.routing_lines).ToString & cfrm.master_filename & """")

        query_st = (" Run " & exe_cmd & " ?")

        If (MsgBox(query_st, MsgBoxStyle.OkCancel)) = MsgBoxResult.Ok Then
            ' The executable is looked up relative to the current working directory.
            If IO.File.Exists(cfrm.exe_name) = True Then
                ' With Wait set to False, Shell returns at once with the process ID.
                job_id = Shell(exe_cmd, AppWinStyle.MaximizedFocus, False)

                If (cfrm.run_add_cmd) Then

                    If (Not IsNothing(cfrm.add_cmd) AndAlso cfrm.add_cmd.TrimStart(" "c) <> "") Then
                        job_id = Shell(cfrm.add_cmd, AppWinStyle.NormalFocus, False)
                    End If
                End If
                ' Looks up processes by the executable name minus its last four characters, the
                ' ".exe" extension. Any running process of that name counts, not only the one just
                ' started.
                p = System.Diagnostics.Process.GetProcessesByName((cfrm.exe_name.Substring(0, cfrm.exe_name.Length - 4)))

                ' Polls every 10 ms, pumping window messages with DoEvents so the window stays
                ' responsive and Stop can be clicked. Stop stays enabled and Start disabled until
                ' no process of that name remains.
                While (p.Count > 0)
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(10)
                    p = System.Diagnostics.Process.GetProcessesByName((cfrm.exe_name.Substring(0, cfrm.exe_name.Length - 4)))
                    Me.StopToolStrip.Enabled = True
                    Me.StartSim_ToolStrip.Enabled = False

                End While
             

                Me.StopToolStrip.Enabled = False
                Me.StartSim_ToolStrip.Enabled = True
             

            Else
                MsgBox((cfrm.exe_name & "   file does not exist."), MsgBoxStyle.OkCancel, "Error.")
            End If

        End If
    End Sub

  
    ''' <summary>
    ''' Opens a project in the simpler F1 window. This project file has no header line, and its
    ''' stored path is used as given to locate the master file at
    ''' &lt;path&gt;\&lt;name&gt;\&lt;master&gt;. The chosen file's folder is remembered for the
    ''' next dialog.
    ''' </summary>
    Private Sub OpenToolStripButton11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton11.Click

        Dim openfiledialog = New OpenFileDialog

        If (dial_init_path = "") Then

            openfiledialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            openfiledialog.InitialDirectory = dial_init_path
        End If

        openfiledialog.Filter = "Integrate Project Files (*.iproj)|*.iproj|All Files (*.*)|*.*"
        If openfiledialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim str As String
            Dim file_name, proj_name, proj_des, proj_path, split_line() As String
            Dim cf As F1
            Dim sraux As StreamReader
            str = openfiledialog.FileName
            dial_init_path = str.Substring(0, str.LastIndexOfAny({"\"c, "/"c}))
            Dim sr As StreamReader
            sr = My.Computer.FileSystem.OpenTextFileReader(str)
            Dim t1 As String
            proj_name = sr.ReadLine
            proj_path = sr.ReadLine
            file_name = sr.ReadLine
            proj_des = sr.ReadLine
            t1 = sr.ReadLine
            sr.Close()

            cf = New F1
            cf.MdiParent = Me
            m_ChildFormNumber += 1
            cf.Visible = False
            cf.Show()
            cf.Text = (proj_name & " (" & proj_path & ")")
            cf.ListBox1.Items(0) = proj_name & ": " & proj_des
            cf.des_txt.Text = proj_des
            cf.Proj_path = proj_path & "\" & proj_name
            cf.master_filename = file_name
            cf.proj_name = proj_name
            sraux = My.Computer.FileSystem.OpenTextFileReader((proj_path & "\" & proj_name & "\" & file_name))

            t1 = sraux.ReadLine
            t1 = sraux.ReadLine
            ' The run-settings line is split on spaces only, so tab-separated fields stay joined.
            split_line = t1.Split(New [String]() {" "}, StringSplitOptions.RemoveEmptyEntries)

            cf.Rout_op_txt.Text = split_line(3)
            cf.sim_time_txt.Text = split_line(0)
            cf.Freq_out_txt1.Text = split_line(1)
            cf.Freq_out_txt2.Text = split_line(2)
            cf.pause_check.Checked = Int(split_line(4))
            ' Two lines are read in a row, and only the second ends up in the text box and in
            ' out_fldr.
            cf.out_fldr_txt.Text = sraux.ReadLine()
            cf.out_fldr_txt.Text = sraux.ReadLine()
            cf.out_fldr = cf.out_fldr_txt.Text
            cf.file1_txt.Text = sraux.ReadLine()
            cf.file2_txt.Text = sraux.ReadLine()
            cf.file3_txt.Text = sraux.ReadLine()
            cf.file4_txt.Text = sraux.ReadLine()
            cf.file5_txt.Text = sraux.ReadLine()
            ' Four lines are skipped, then the next line supplies the file 10 name.
            t1 = sraux.ReadLine()
            t1 = sraux.ReadLine()
            t1 = sraux.ReadLine()
            t1 = sraux.ReadLine()
            cf.file10_txt.Text = sraux.ReadLine()
            cf.Visible = True
            cf.Select()
            sraux.Close()

        End If
    End Sub
    ''' <summary>
    ''' Loading from a file and viewing text both pass straight to the active F2 child.
    ''' </summary>
    Private Sub LoadFromFile(sender As System.Object, e As System.EventArgs) Handles LoadFromFileToolStripMenuItem.Click, Load_ToolStripButton.Click
        Dim cf As F2
        cf = Me.ActiveMdiChild
        cf.load_from_file()

    End Sub

    Private Sub ViewEdit_Text(sender As System.Object, e As System.EventArgs) Handles ViewEditTextToolStripMenuItem.Click, View_ToolStripButton.Click
        Dim cf As F2
        cf = Me.ActiveMdiChild
        cf.viewedit_text()
    End Sub

    ''' <summary>
    ''' Enables or disables every project-dependent command together. The test is the running count
    ''' of projects opened, not the number of child windows still open.
    ''' </summary>
    Sub update_menus()
        Dim enstat As Boolean = False
        If m_ChildFormNumber > 0 Then enstat = True

        SaveToolStripMenuItem.Enabled = enstat
        SaveToolStripButton.Enabled = enstat
        SaveAsToolStripMenuItem.Enabled = enstat
        SaveAllToolStripMenuItem.Enabled = enstat
        SaveAllToolStripButton.Enabled = enstat
        LoadFromFileToolStripMenuItem.Enabled = enstat
        Load_ToolStripButton.Enabled = enstat
        ViewEditTextToolStripMenuItem.Enabled = enstat
        View_ToolStripButton.Enabled = enstat
        StartSimulationToolStripMenuItem.Enabled = enstat
        StartSim_ToolStrip.Enabled = enstat
        copy_project_menu.Enabled = enstat
        proj_copyStripButton.Enabled = enstat
        proj_option_mnu.Enabled = enstat

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Copies the active project's executable and extra-command settings into the options dialog.
    ''' Values are written back, and the project saved, only when the dialog reports ok.
    ''' </summary>
    Private Sub proj_option_mnu_Click(sender As System.Object, e As System.EventArgs) Handles proj_option_mnu.Click
        Dim cf As F2
        cf = Me.ActiveMdiChild
        optionfrm.exe_txt.Text = cf.exe_name
        optionfrm.add_cmd_txt.Text = cf.add_cmd
        optionfrm.Run_Add_cmd.Checked = cf.run_add_cmd
        optionfrm.ShowDialog()
        If optionfrm.ok Then
            cf.exe_name = optionfrm.exe_txt.Text
            cf.run_add_cmd = optionfrm.Run_Add_cmd.Checked
            cf.add_cmd = optionfrm.add_cmd_txt.Text
            cf.save_proj()
        End If
    End Sub

    Private Sub Main_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the last-used folder under the program's assembly name so Main_Load can restore
        ' it next time.
        SaveSetting(My.Application.Info.AssemblyName, "Startup", "dial_init_path", dial_init_path)
    End Sub

    Private Sub Main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' With no command-line argument, the last folder is restored. Failing that, a
            ' Lorriro_Projects folder under the program folder is used, and it is created if
            ' missing.
            If (My.Application.CommandLineArgs.LongCount() = 0) Then

                dial_init_path = GetSetting(My.Application.Info.AssemblyName, "Startup", "dial_init_path", "")
                If (dial_init_path = "") Then
                    dial_init_path = Application.StartupPath & "\Lorriro_Projects"
                End If
                If Not IO.Directory.Exists(dial_init_path) Then
                    MkDir(dial_init_path)
                End If
               
            Else
                Dim str1 As String
                str1 = My.Application.CommandLineArgs(0)
                ' A project path given as the first argument is opened directly, and its folder
                ' becomes the start folder for the second Open dialog. A path that does not exist
                ' is silently ignored.
                If (File.Exists(str1)) Then
                    load_proj(str1)
                    update_menus()
                    dial_init_path = str1.Substring(0, str1.LastIndexOfAny({"\"c, "/"c}))
                End If


            End If
            update_menus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub IndexToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndexToolStripMenuItem.Click

        ' Both help entries pass a manual's file name to F2's edit_file.
        F2.edit_file("Integration Manual 1.pdf")

    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        F2.edit_file("Integration Manual 2.pdf")
    End Sub

    Private Sub NewToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem1.Click
        Dim bdf As Batch
       
        bdf = New Batch
        ' A new batch starts with its Del control disabled.
        bdf.Del.Enabled = False
        bdf.ShowDialog()
    End Sub

    Private Sub RunToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim bf1 As String

        Dim OpenFileDialog As New OpenFileDialog

        OpenFileDialog.InitialDirectory = Application.StartupPath
        OpenFileDialog.Title = "Select Batch File"
        OpenFileDialog.Filter = "Integrate Batch Files (*.ilst)|*.ilst|All Files (*.*)|*.*"
        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' Keeps only the chosen file's name, without its folder.
            bf1 = OpenFileDialog.FileName.Substring(OpenFileDialog.FileName.LastIndexOfAny({"\"c, "/"c}) + 1)

        End If
    End Sub

    ''' <summary>
    ''' Copies the active project under a new name or folder chosen in Dialog1. The controls hidden
    ''' here make the dialog ask only for a name, folder, and description.
    ''' </summary>
    Private Sub copy_project_menu_Click(sender As System.Object, e As System.EventArgs) Handles copy_project_menu.Click
        Dim dst_proj, proj_path, msf_name, src_proj, in_fldr As String
        Dim indx As Int16
        Dim cf As F2
        Dim ccf As F2
        Dim dial As Dialog1
        dial = New Dialog1
        cf = Me.ActiveMdiChild
        dial.relative_path.Visible = False
        dial.Format.Visible = False
        dial.Format_cb.Visible = False

        dial.TextBox1.Text = ""

        dial.opt_run_add_cmd = cf.run_add_cmd
        dial.opt_add_cmd = cf.add_cmd
        Dim l As Int16
        ' The extra 1 skips the separator after the program folder. With the program in C:\App and
        ' the project in C:\App\IProjects, the text box shows IProjects.
        l = Application.StartupPath.Length + 1
        If cf.Proj_file_path.StartsWith(Application.StartupPath) AndAlso cf.Proj_file_path.Length > l Then
            dial.TextBox2.Text = cf.Proj_file_path.Substring(l)
        Else
            ' A project kept outside the program's folder is copied by its full path.
            dial.TextBox2.Text = cf.Proj_file_path
            dial.relative_path.Checked = False
        End If
        dial.TextBox1.Text = cf.proj_name
        dial.ShowDialog()
        If (dial.DialogResult = Windows.Forms.DialogResult.OK) Then

            proj_path = cf.proj_name
            src_proj = cf.Proj_path
            msf_name = cf.Proj_path & cf.master_filename
            in_fldr = cf.in_fldr

            dst_proj = dial.proj_folder & "\" & dial.TextBox1.Text & "\" & dial.msf.Text

            ' The whole project folder is copied, overwriting any existing files. The loop below
            ' then deletes every subfolder of the copy, so only top-level files are kept.
            My.Computer.FileSystem.CopyDirectory(cf.Proj_path, dial.proj_folder & "\" & dial.TextBox1.Text, True)
            Dim sub_dir As String
            For Each sub_dir In Directory.GetDirectories(dial.proj_folder & "\" & dial.TextBox1.Text)
                Directory.Delete(sub_dir, True)
            Next
            File.Copy(My.Computer.FileSystem.CombinePath(cf.Proj_path, cf.master_filename), dst_proj, True)

            ' load_proj expects a project file named after the new project beside its folder. It
            ' opens as a new active child, which the following lines retarget to the copy.
            load_proj(dial.proj_folder & "\" & dial.TextBox1.Text & ".iproj")

            ' Relies on load_proj ending with Select on the new form, making it the active child.
            ccf = Me.ActiveMdiChild
            'get the names
            ccf.Proj_path = dial.proj_folder & "\" & dial.TextBox1.Text
            ccf.proj_file = dial.proj_file
            ccf.proj_name = dial.TextBox1.Text
            ccf.out_fldr_txt.Text = dial.TextBox2.Text & "\" & dial.TextBox1.Text & "\Output"


            ccf.in_fldr = dial.TextBox2.Text & "\" & dial.TextBox1.Text & "\"

            ccf.des_txt.Text = dial.TextBox3.Text
            ccf.ListBox1.Items(2 + ccf.routing_lines) = ccf.in_fldr
            ' Runs after ccf becomes active, so the default names are written into the copy.
            set_file_names(ccf.proj_name)


            ' load_proj already filled the list, so it is cleared before being rebuilt with the
            ' new file names.
            ccf.ListView2.Items.Clear()
            For i As Integer = 0 To ccf.ListBox2.Items.Count - 1

                If (i = 0) Then
                    Dim item As ListViewItem

                    item = ccf.ListView2.Items.Add(" All ")
                    item.SubItems.Add("Check/Uncheck All")
                    item.SubItems.Add("")
                    item.SubItems.Item(2).Text = ("   ***")
                Else
                    Dim t1, t2 As String
                    t1 = CStr(ccf.ListBox2.Items(i)).Substring(0, CStr(ccf.ListBox2.Items(i)).LastIndexOf("."))
                    indx = CInt(t1.Substring(t1.LastIndexOf(" "), 3))
                    t2 = CStr(ccf.ListBox2.Items(i)).Substring(CStr(ccf.ListBox2.Items(i)).LastIndexOf(".") + 1, CStr(ccf.ListBox2.Items(i)).Length - CStr(ccf.ListBox2.Items(i)).LastIndexOf(".") - 1)
                    Dim item As ListViewItem
                    item = ccf.ListView2.Items.Add(t1)
                    item.SubItems.Add(t2)
                    item.SubItems().Add(ccf.ListBox1.Items.Item(indx + 3 + ccf.routing_lines))
                    item.Checked = True
                    item.Checked = False
                    item.Checked = True
                End If
            Next
            ccf.exe_name = cf.exe_name
            ' The master file and input files 1 to 5 are deleted from the new folder using the
            ' source project's names. The save below writes the project under its new names.
            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.master_filename)

            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.file1_name_txt.Text)
            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.File2_name_txt.Text)
            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.File3_name_txt.Text)
            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.File4_name_txt.Text)
            File.Delete(dial.proj_folder & "\" & dial.TextBox1.Text & "\" & cf.File5_name_txt.Text)
            ccf.save(True, False)
            update_menus()

        End If


    End Sub

    Private Sub OpenToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim bdf As Batch
        bdf = New Batch
        bdf.load_bat()
        bdf.ShowDialog()


    End Sub

    Private Sub proj_copyStripButton_Click(sender As System.Object, e As System.EventArgs) Handles proj_copyStripButton.Click
        ' The toolbar button runs the same copy as the menu item.
        copy_project_menu_Click(sender, e)
    End Sub


    Private Sub StopToolStrip_Click(sender As System.Object, e As System.EventArgs) Handles StopToolStrip.Click
        Dim cfrm As F2
        cfrm = Me.ActiveMdiChild

        ' Kills only the first process returned for the simulator's name, the executable name
        ' minus its four-character extension. At least one such process must be running; StartSim
        ' enables Stop only while it sees one.
        System.Diagnostics.Process.GetProcessesByName((cfrm.exe_name.Substring(0, cfrm.exe_name.Length - 4)))(0).Kill()
    End Sub
End Class
