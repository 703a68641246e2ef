Partial Class F2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Common_Parameters As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Common Parameters", 2, 3)
        Dim Node1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File1: Node  Characteristic", 2, 3)
        Dim Node2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File2: Link  Characteristic", 2, 3)
        Dim Node3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File3: Traffic Signal Timing", 2, 3)
        Dim Node4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File4: Origin-Destination Demand", 2, 3)
        Dim Node5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File5: Incident", 2, 3)
        Dim Required_Input_Files As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Required Input Files", 2, 3, New System.Windows.Forms.TreeNode() {Node1, Node2, Node3, Node4, Node5})
        Dim Output_Files As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Output Files", 2, 3)
        Dim Project As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Project", 0, 0, New System.Windows.Forms.TreeNode() {Common_Parameters, Required_Input_Files, Output_Files})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F2))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Common_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Common_save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Common_save_as_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Common_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Common_view_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File1_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.File1_Save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File1_Save_As = New System.Windows.Forms.ToolStripMenuItem()
        Me.File1_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File1_View_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File2_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.File2_save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.file2_save_as_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File2_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.file2_view_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File3_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.File3_save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File3_save_as_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File3_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File3_view_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File4_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.File4_Save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File4_save_as = New System.Windows.Forms.ToolStripMenuItem()
        Me.File4_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File4_view_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File5_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.File5_save_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File5_save_as_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File5_load_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.File5_view_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TV = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Common_frame = New System.Windows.Forms.GroupBox()
        Me.routing_grid = New System.Windows.Forms.DataGridView()
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.route_opt = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.des_txt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pause_check = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Freq_out_txt2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.out_fldr_txt = New System.Windows.Forms.TextBox()
        Me.Freq_out_txt1 = New System.Windows.Forms.TextBox()
        Me.sim_time_txt = New System.Windows.Forms.TextBox()
        Me.File2_Frame = New System.Windows.Forms.GroupBox()
        Me.advcoding = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.File2SF_JD_txt = New System.Windows.Forms.TextBox()
        Me.File2SF_SC_txt = New System.Windows.Forms.TextBox()
        Me.File2SF_SFR_txt = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.File2_load_button = New System.Windows.Forms.Button()
        Me.File2_Grid = New System.Windows.Forms.DataGridView()
        Me.LinkID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Start_Node = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.End_Node = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Length = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Speed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SFR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Num_lanes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VSCOV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Speed_Capacity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Jam_Density = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPIAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPIDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OLN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OLN2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TSFPh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ph1_Dis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TS2ndPh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ph2_Dis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TS3rdPh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ph3_Dis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sig_Ph4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ph4_Dis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VCLPI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SLI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LDN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_mnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetRowTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.File2_save_button = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.File2_name_txt = New System.Windows.Forms.TextBox()
        Me.file2SF_FS_txt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.File2SF_Len_SF_txt = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.File2_num_links = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.File2_des_txt = New System.Windows.Forms.TextBox()
        Me.Out_files_frame = New System.Windows.Forms.GroupBox()
        Me.open_file28 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.File28_txt = New System.Windows.Forms.TextBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.delete_out_file = New System.Windows.Forms.Button()
        Me.open_file10 = New System.Windows.Forms.Button()
        Me.open_out_file = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.file10_txt = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.File1_frame = New System.Windows.Forms.GroupBox()
        Me.view_edit = New System.Windows.Forms.Button()
        Me.File1_Load_button = New System.Windows.Forms.Button()
        Me.File1_Grid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.File1_save_Button = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.file1_name_txt = New System.Windows.Forms.TextBox()
        Me.File1_scale_y = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.File1_scale_X = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.File1_Nu_nodes = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.File1_Des_txt = New System.Windows.Forms.TextBox()
        Me.File5_Frame = New System.Windows.Forms.GroupBox()
        Me.File5_view_button = New System.Windows.Forms.Button()
        Me.File5_load_button = New System.Windows.Forms.Button()
        Me.File5_Grid = New System.Windows.Forms.DataGridView()
        Me.Incident_num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.link_num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nu_incidents = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Start_time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.File5_end_time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.File5_save_button = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.File5_name_txt = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.File5_num_incident = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.File5_Des_txt = New System.Windows.Forms.TextBox()
        Me.File4_frame = New System.Windows.Forms.GroupBox()
        Me.File4_Last_OD_txt = New System.Windows.Forms.TextBox()
        Me.label_last = New System.Windows.Forms.Label()
        Me.File4_view = New System.Windows.Forms.Button()
        Me.File4_load = New System.Windows.Forms.Button()
        Me.File4_Grid = New System.Windows.Forms.DataGridView()
        Me.OD_num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origin_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dest_Zone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deprt_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RHVF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Begin_Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.End_Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Class1_F = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Class2_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Class3_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Class4_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Class5_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VP_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Car_Len_Eq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.File4_Save_button = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.File4_name_txt = New System.Windows.Forms.TextBox()
        Me.File4_First_OD_txt = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.File4_SF_txt = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.File4_num_OD = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.file4_Des_txt = New System.Windows.Forms.TextBox()
        Me.File3_Frame = New System.Windows.Forms.GroupBox()
        Me.File3_tab = New System.Windows.Forms.TabControl()
        Me.File3_plan1_tab = New System.Windows.Forms.TabPage()
        Me.File3_Grid = New System.Windows.Forms.DataGridView()
        Me.Signal_nu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Initial_cycle_len = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.min_cycle_len = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.max_cycle_len = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Offset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.num_phases = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.G_time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IG_time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Freq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.File3_num_plans = New System.Windows.Forms.NumericUpDown()
        Me.File3_duration_txt = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.File3_num_sig = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.File3_name_txt = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.File3_Des_txt = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox1.Items.AddRange(New Object() {"Sample Input File", "3600.001 900  900   1   0", "", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", _
            "none", "none", "none", "none", "none", "none", "none", "none", "none", "none", _
            "none", "none"})
        Me.Common_menu.SuspendLayout()
        Me.File1_menu.SuspendLayout()
        Me.File2_menu.SuspendLayout()
        Me.File3_menu.SuspendLayout()
        Me.File4_menu.SuspendLayout()
        Me.File5_menu.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Common_frame.SuspendLayout()
        CType(Me.routing_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.File2_Frame.SuspendLayout()
        CType(Me.File2_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grid_mnu.SuspendLayout()
        CType(Me.File2_num_links, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Out_files_frame.SuspendLayout()
        Me.File1_frame.SuspendLayout()
        CType(Me.File1_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.File1_Nu_nodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.File5_Frame.SuspendLayout()
        CType(Me.File5_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.File5_num_incident, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.File4_frame.SuspendLayout()
        CType(Me.File4_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.File4_num_OD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.File3_Frame.SuspendLayout()
        Me.File3_tab.SuspendLayout()
        Me.File3_plan1_tab.SuspendLayout()
        CType(Me.File3_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.File3_num_plans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.File3_num_sig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Common_menu
        Me.Common_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Common_save_menu, Me.Common_save_as_menu, Me.Common_load_menu, Me.Common_view_menu})
        Me.Common_menu.Name = "TV_menu"
        Me.Common_menu.Size = New System.Drawing.Size(206, 92)
        'Common_save_menu
        Me.Common_save_menu.Name = "Common_save_menu"
        Me.Common_save_menu.Size = New System.Drawing.Size(205, 22)
        Me.Common_save_menu.Text = "&Save"
        'Common_save_as_menu
        Me.Common_save_as_menu.Name = "Common_save_as_menu"
        Me.Common_save_as_menu.Size = New System.Drawing.Size(205, 22)
        Me.Common_save_as_menu.Text = "Save Master file &As"
        'Common_load_menu
        Me.Common_load_menu.Name = "Common_load_menu"
        Me.Common_load_menu.Size = New System.Drawing.Size(205, 22)
        Me.Common_load_menu.Text = "&Load Master && Data Files"
        'Common_view_menu
        Me.Common_view_menu.Name = "Common_view_menu"
        Me.Common_view_menu.Size = New System.Drawing.Size(205, 22)
        Me.Common_view_menu.Text = "&View/Edit Master File "
        'File1_menu
        Me.File1_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File1_Save_menu, Me.File1_Save_As, Me.File1_load_menu, Me.File1_View_menu})
        Me.File1_menu.Name = "TV_menu"
        Me.File1_menu.Size = New System.Drawing.Size(162, 92)
        'File1_Save_menu
        Me.File1_Save_menu.Name = "File1_Save_menu"
        Me.File1_Save_menu.Size = New System.Drawing.Size(161, 22)
        Me.File1_Save_menu.Text = "&Save"
        'File1_Save_As
        Me.File1_Save_As.Name = "File1_Save_As"
        Me.File1_Save_As.Size = New System.Drawing.Size(161, 22)
        Me.File1_Save_As.Text = "Save &As"
        'File1_load_menu
        Me.File1_load_menu.Name = "File1_load_menu"
        Me.File1_load_menu.Size = New System.Drawing.Size(161, 22)
        Me.File1_load_menu.Text = "&Load From A file"
        'File1_View_menu
        Me.File1_View_menu.Name = "File1_View_menu"
        Me.File1_View_menu.Size = New System.Drawing.Size(161, 22)
        Me.File1_View_menu.Text = "&View/Edit Text"
        'File2_menu
        Me.File2_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File2_save_menu, Me.file2_save_as_menu, Me.File2_load_menu, Me.file2_view_menu})
        Me.File2_menu.Name = "TV_menu"
        Me.File2_menu.Size = New System.Drawing.Size(162, 92)
        'File2_save_menu
        Me.File2_save_menu.Name = "File2_save_menu"
        Me.File2_save_menu.Size = New System.Drawing.Size(161, 22)
        Me.File2_save_menu.Text = "&Save"
        'file2_save_as_menu
        Me.file2_save_as_menu.Name = "file2_save_as_menu"
        Me.file2_save_as_menu.Size = New System.Drawing.Size(161, 22)
        Me.file2_save_as_menu.Text = "Save &As"
        'File2_load_menu
        Me.File2_load_menu.Name = "File2_load_menu"
        Me.File2_load_menu.Size = New System.Drawing.Size(161, 22)
        Me.File2_load_menu.Text = "&Load From A file"
        'file2_view_menu
        Me.file2_view_menu.Name = "file2_view_menu"
        Me.file2_view_menu.Size = New System.Drawing.Size(161, 22)
        Me.file2_view_menu.Text = "&View/Edit Text"
        'File3_menu
        Me.File3_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File3_save_menu, Me.File3_save_as_menu, Me.File3_load_menu, Me.File3_view_menu})
        Me.File3_menu.Name = "TV_menu"
        Me.File3_menu.Size = New System.Drawing.Size(162, 92)
        'File3_save_menu
        Me.File3_save_menu.Name = "File3_save_menu"
        Me.File3_save_menu.Size = New System.Drawing.Size(161, 22)
        Me.File3_save_menu.Text = "&Save"
        'File3_save_as_menu
        Me.File3_save_as_menu.Name = "File3_save_as_menu"
        Me.File3_save_as_menu.Size = New System.Drawing.Size(161, 22)
        Me.File3_save_as_menu.Text = "Save &As"
        'File3_load_menu
        Me.File3_load_menu.Name = "File3_load_menu"
        Me.File3_load_menu.Size = New System.Drawing.Size(161, 22)
        Me.File3_load_menu.Text = "&Load From A file"
        'File3_view_menu
        Me.File3_view_menu.Name = "File3_view_menu"
        Me.File3_view_menu.Size = New System.Drawing.Size(161, 22)
        Me.File3_view_menu.Text = "&View/Edit Text"
        'File4_menu
        Me.File4_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File4_Save_menu, Me.File4_save_as, Me.File4_load_menu, Me.File4_view_menu})
        Me.File4_menu.Name = "TV_menu"
        Me.File4_menu.Size = New System.Drawing.Size(162, 92)
        'File4_Save_menu
        Me.File4_Save_menu.Name = "File4_Save_menu"
        Me.File4_Save_menu.Size = New System.Drawing.Size(161, 22)
        Me.File4_Save_menu.Text = "&Save"
        'File4_save_as
        Me.File4_save_as.Name = "File4_save_as"
        Me.File4_save_as.Size = New System.Drawing.Size(161, 22)
        Me.File4_save_as.Text = "Save &As"
        'File4_load_menu
        Me.File4_load_menu.Name = "File4_load_menu"
        Me.File4_load_menu.Size = New System.Drawing.Size(161, 22)
        Me.File4_load_menu.Text = "&Load From A file"
        'File4_view_menu
        Me.File4_view_menu.Name = "File4_view_menu"
        Me.File4_view_menu.Size = New System.Drawing.Size(161, 22)
        Me.File4_view_menu.Text = "&View/Edit Text"
        'File5_menu
        Me.File5_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File5_save_menu, Me.File5_save_as_menu, Me.File5_load_menu, Me.File5_view_menu})
        Me.File5_menu.Name = "TV_menu"
        Me.File5_menu.Size = New System.Drawing.Size(162, 92)
        'File5_save_menu
        Me.File5_save_menu.Name = "File5_save_menu"
        Me.File5_save_menu.Size = New System.Drawing.Size(161, 22)
        Me.File5_save_menu.Text = "&Save"
        'File5_save_as_menu
        Me.File5_save_as_menu.Name = "File5_save_as_menu"
        Me.File5_save_as_menu.Size = New System.Drawing.Size(161, 22)
        Me.File5_save_as_menu.Text = "Save &As"
        'File5_load_menu
        Me.File5_load_menu.Name = "File5_load_menu"
        Me.File5_load_menu.Size = New System.Drawing.Size(161, 22)
        Me.File5_load_menu.Text = "&Load From A file"
        'File5_view_menu
        Me.File5_view_menu.Name = "File5_view_menu"
        Me.File5_view_menu.Size = New System.Drawing.Size(161, 22)
        Me.File5_view_menu.Text = "&View/Edit Text"
        'SplitContainer1
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.TV)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SplitContainer1.Panel2.Controls.Add(Me.Common_frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.File2_Frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Out_files_frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.File1_frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.File5_Frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.File4_frame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.File3_Frame)
        Me.SplitContainer1.Size = New System.Drawing.Size(1362, 730)
        Me.SplitContainer1.SplitterDistance = 247
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 3
        'TV
        Me.TV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TV.FullRowSelect = True
        Me.TV.ImageIndex = 0
        Me.TV.ImageList = Me.ImageList1
        Me.TV.Location = New System.Drawing.Point(0, 0)
        Me.TV.Name = "TV"
        Common_Parameters.ContextMenuStrip = Me.Common_menu
        Common_Parameters.ImageIndex = 2
        Common_Parameters.Name = "Common_Parameters"
        Common_Parameters.SelectedImageIndex = 3
        Common_Parameters.Text = "Common Parameters"
        Node1.ContextMenuStrip = Me.File1_menu
        Node1.ImageIndex = 2
        Node1.Name = "File1"
        Node1.SelectedImageIndex = 3
        Node1.Text = "File1: Node  Characteristic"
        Node2.ContextMenuStrip = Me.File2_menu
        Node2.ImageIndex = 2
        Node2.Name = "File2"
        Node2.SelectedImageIndex = 3
        Node2.Text = "File2: Link  Characteristic"
        Node3.ContextMenuStrip = Me.File3_menu
        Node3.ImageIndex = 2
        Node3.Name = "File3"
        Node3.SelectedImageIndex = 3
        Node3.Text = "File3: Traffic Signal Timing"
        Node4.ContextMenuStrip = Me.File4_menu
        Node4.ImageIndex = 2
        Node4.Name = "File4"
        Node4.SelectedImageIndex = 3
        Node4.Text = "File4: Origin-Destination Demand"
        Node5.ContextMenuStrip = Me.File5_menu
        Node5.ImageIndex = 2
        Node5.Name = "File5"
        Node5.SelectedImageIndex = 3
        Node5.Text = "File5: Incident"
        Required_Input_Files.ImageIndex = 2
        Required_Input_Files.Name = "Required_Input_Files"
        Required_Input_Files.SelectedImageIndex = 3
        Required_Input_Files.Text = "Required Input Files"
        Output_Files.ImageIndex = 2
        Output_Files.Name = "Output_Files"
        Output_Files.SelectedImageIndex = 3
        Output_Files.Text = "Output Files"
        Project.ImageIndex = 0
        Project.Name = "Project"
        Project.SelectedImageIndex = 0
        Project.Text = "Project"
        Me.TV.Nodes.AddRange(New System.Windows.Forms.TreeNode() {Project})
        Me.TV.SelectedImageIndex = 0
        Me.TV.Size = New System.Drawing.Size(247, 730)
        Me.TV.TabIndex = 2
        'ImageList1
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "65.ICO")
        Me.ImageList1.Images.SetKeyName(1, "134.ICO")
        Me.ImageList1.Images.SetKeyName(2, "arrow-east.ico")
        Me.ImageList1.Images.SetKeyName(3, "arrow-se.ico")
        Me.ImageList1.Images.SetKeyName(4, "download (5).jpg")
        Me.ImageList1.Images.SetKeyName(5, "images (5).jpg")
        Me.ImageList1.Images.SetKeyName(6, "images (6).jpg")
        'Common_frame
        Me.Common_frame.Controls.Add(Me.routing_grid)
        Me.Common_frame.Controls.Add(Me.Button2)
        Me.Common_frame.Controls.Add(Me.Label1)
        Me.Common_frame.Controls.Add(Me.route_opt)
        Me.Common_frame.Controls.Add(Me.Label14)
        Me.Common_frame.Controls.Add(Me.des_txt)
        Me.Common_frame.Controls.Add(Me.Label7)
        Me.Common_frame.Controls.Add(Me.pause_check)
        Me.Common_frame.Controls.Add(Me.Label6)
        Me.Common_frame.Controls.Add(Me.Label5)
        Me.Common_frame.Controls.Add(Me.Freq_out_txt2)
        Me.Common_frame.Controls.Add(Me.Label4)
        Me.Common_frame.Controls.Add(Me.Label3)
        Me.Common_frame.Controls.Add(Me.Label2)
        Me.Common_frame.Controls.Add(Me.out_fldr_txt)
        Me.Common_frame.Controls.Add(Me.Freq_out_txt1)
        Me.Common_frame.Controls.Add(Me.sim_time_txt)
        Me.Common_frame.Location = New System.Drawing.Point(100, 400)
        Me.Common_frame.Name = "Common_frame"
        Me.Common_frame.Size = New System.Drawing.Size(600, 600)
        Me.Common_frame.TabIndex = 12
        Me.Common_frame.TabStop = False
        Me.Common_frame.Text = "Common Setting"
        'routing_grid
        Me.routing_grid.AllowUserToAddRows = False
        Me.routing_grid.AllowUserToDeleteRows = False
        Me.routing_grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.routing_grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.h, Me.c1, Me.c2, Me.c3, Me.c4, Me.c5})
        Me.routing_grid.Location = New System.Drawing.Point(14, 179)
        Me.routing_grid.Name = "routing_grid"
        Me.routing_grid.RowHeadersWidth = 15
        Me.routing_grid.Size = New System.Drawing.Size(410, 96)
        Me.routing_grid.TabIndex = 55
        'h
        Me.h.HeaderText = " "
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.Width = 120
        'c1
        Me.c1.HeaderText = "Class 1"
        Me.c1.Name = "c1"
        Me.c1.Width = 50
        'c2
        Me.c2.HeaderText = "Class 2"
        Me.c2.Name = "c2"
        Me.c2.Width = 50
        'c3
        Me.c3.HeaderText = "Class 3"
        Me.c3.Name = "c3"
        Me.c3.Width = 50
        'c4
        Me.c4.HeaderText = "Class 4"
        Me.c4.Name = "c4"
        Me.c4.Width = 50
        'c5
        Me.c5.HeaderText = "Class 5"
        Me.c5.Name = "c5"
        Me.c5.Width = 50
        'Button2
        Me.Button2.Location = New System.Drawing.Point(389, 139)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 23)
        Me.Button2.TabIndex = 54
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Simulation Time"
        'route_opt
        Me.route_opt.FormattingEnabled = True
        Me.route_opt.Items.AddRange(New Object() {"1", "2", "3"})
        Me.route_opt.Location = New System.Drawing.Point(123, 94)
        Me.route_opt.Name = "route_opt"
        Me.route_opt.Size = New System.Drawing.Size(54, 21)
        Me.route_opt.TabIndex = 53
        Me.route_opt.Text = "1"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Description"
        'des_txt
        Me.des_txt.Location = New System.Drawing.Point(123, 14)
        Me.des_txt.Name = "des_txt"
        Me.des_txt.Size = New System.Drawing.Size(267, 20)
        Me.des_txt.TabIndex = 51
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Default Output Folder"
        'pause_check
        Me.pause_check.AutoSize = True
        Me.pause_check.Location = New System.Drawing.Point(11, 118)
        Me.pause_check.Name = "pause_check"
        Me.pause_check.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pause_check.Size = New System.Drawing.Size(166, 17)
        Me.pause_check.TabIndex = 49
        Me.pause_check.Text = "PAUSE when simulation ends"
        Me.pause_check.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.pause_check.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Routing Option"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(182, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "&&"
        'Freq_out_txt2
        Me.Freq_out_txt2.Location = New System.Drawing.Point(198, 66)
        Me.Freq_out_txt2.Name = "Freq_out_txt2"
        Me.Freq_out_txt2.Size = New System.Drawing.Size(56, 20)
        Me.Freq_out_txt2.TabIndex = 46
        Me.Freq_out_txt2.Text = "0"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(264, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Sec."
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Sec."
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Frequency of Outputs"
        'out_fldr_txt
        Me.out_fldr_txt.Location = New System.Drawing.Point(123, 141)
        Me.out_fldr_txt.Name = "out_fldr_txt"
        Me.out_fldr_txt.Size = New System.Drawing.Size(267, 20)
        Me.out_fldr_txt.TabIndex = 41
        'Freq_out_txt1
        Me.Freq_out_txt1.Location = New System.Drawing.Point(123, 66)
        Me.Freq_out_txt1.Name = "Freq_out_txt1"
        Me.Freq_out_txt1.Size = New System.Drawing.Size(56, 20)
        Me.Freq_out_txt1.TabIndex = 39
        Me.Freq_out_txt1.Text = "1800"
        'sim_time_txt
        Me.sim_time_txt.Location = New System.Drawing.Point(123, 40)
        Me.sim_time_txt.Name = "sim_time_txt"
        Me.sim_time_txt.Size = New System.Drawing.Size(56, 20)
        Me.sim_time_txt.TabIndex = 38
        Me.sim_time_txt.Text = "3600.001"
        'File2_Frame
        Me.File2_Frame.Controls.Add(Me.advcoding)
        Me.File2_Frame.Controls.Add(Me.Label22)
        Me.File2_Frame.Controls.Add(Me.Label21)
        Me.File2_Frame.Controls.Add(Me.Label20)
        Me.File2_Frame.Controls.Add(Me.Label19)
        Me.File2_Frame.Controls.Add(Me.File2SF_JD_txt)
        Me.File2_Frame.Controls.Add(Me.File2SF_SC_txt)
        Me.File2_Frame.Controls.Add(Me.File2SF_SFR_txt)
        Me.File2_Frame.Controls.Add(Me.Button1)
        Me.File2_Frame.Controls.Add(Me.File2_load_button)
        Me.File2_Frame.Controls.Add(Me.File2_Grid)
        Me.File2_Frame.Controls.Add(Me.File2_save_button)
        Me.File2_Frame.Controls.Add(Me.Label13)
        Me.File2_Frame.Controls.Add(Me.File2_name_txt)
        Me.File2_Frame.Controls.Add(Me.file2SF_FS_txt)
        Me.File2_Frame.Controls.Add(Me.Label15)
        Me.File2_Frame.Controls.Add(Me.File2SF_Len_SF_txt)
        Me.File2_Frame.Controls.Add(Me.Label16)
        Me.File2_Frame.Controls.Add(Me.Label17)
        Me.File2_Frame.Controls.Add(Me.File2_num_links)
        Me.File2_Frame.Controls.Add(Me.Label18)
        Me.File2_Frame.Controls.Add(Me.File2_des_txt)
        Me.File2_Frame.Location = New System.Drawing.Point(100, 500)
        Me.File2_Frame.Name = "File2_Frame"
        Me.File2_Frame.Size = New System.Drawing.Size(721, 436)
        Me.File2_Frame.TabIndex = 54
        Me.File2_Frame.TabStop = False
        Me.File2_Frame.Text = "File2 Setting : Links"
        'advcoding
        Me.advcoding.AutoSize = True
        Me.advcoding.Location = New System.Drawing.Point(149, 79)
        Me.advcoding.Name = "advcoding"
        Me.advcoding.Size = New System.Drawing.Size(146, 17)
        Me.advcoding.TabIndex = 32
        Me.advcoding.Text = "Advanced Coding Format"
        Me.advcoding.UseVisualStyleBackColor = True
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(389, 111)
        Me.Label22.MaximumSize = New System.Drawing.Size(50, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Kj"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(332, 111)
        Me.Label21.MaximumSize = New System.Drawing.Size(70, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Uc"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(259, 111)
        Me.Label20.MaximumSize = New System.Drawing.Size(70, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 13)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Qc"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(190, 113)
        Me.Label19.MaximumSize = New System.Drawing.Size(50, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 13)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Uf"
        'File2SF_JD_txt
        Me.File2SF_JD_txt.Location = New System.Drawing.Point(379, 130)
        Me.File2SF_JD_txt.Name = "File2SF_JD_txt"
        Me.File2SF_JD_txt.Size = New System.Drawing.Size(43, 20)
        Me.File2SF_JD_txt.TabIndex = 27
        Me.File2SF_JD_txt.Text = "1.0"
        'File2SF_SC_txt
        Me.File2SF_SC_txt.Location = New System.Drawing.Point(321, 130)
        Me.File2SF_SC_txt.Name = "File2SF_SC_txt"
        Me.File2SF_SC_txt.Size = New System.Drawing.Size(46, 20)
        Me.File2SF_SC_txt.TabIndex = 26
        Me.File2SF_SC_txt.Text = "1.0"
        'File2SF_SFR_txt
        Me.File2SF_SFR_txt.Location = New System.Drawing.Point(249, 130)
        Me.File2SF_SFR_txt.Name = "File2SF_SFR_txt"
        Me.File2SF_SFR_txt.Size = New System.Drawing.Size(43, 20)
        Me.File2SF_SFR_txt.TabIndex = 25
        Me.File2SF_SFR_txt.Text = "1.0"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(230, 451)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 28)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "View/Edit text"
        Me.Button1.UseVisualStyleBackColor = True
        'File2_load_button
        Me.File2_load_button.Location = New System.Drawing.Point(118, 451)
        Me.File2_load_button.Name = "File2_load_button"
        Me.File2_load_button.Size = New System.Drawing.Size(106, 28)
        Me.File2_load_button.TabIndex = 23
        Me.File2_load_button.Text = "Load from file"
        Me.File2_load_button.UseVisualStyleBackColor = True
        'File2_Grid
        Me.File2_Grid.AllowUserToAddRows = False
        Me.File2_Grid.CausesValidation = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.File2_Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.File2_Grid.ColumnHeadersHeight = 40
        Me.File2_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LinkID, Me.Start_Node, Me.End_Node, Me.Length, Me.Speed, Me.SFR, Me.Num_lanes, Me.VSCOV, Me.Speed_Capacity, Me.Jam_Density, Me.TPI, Me.TPIAT, Me.TPIDT, Me.OLN1, Me.OLN2, Me.TSN, Me.TSFPh, Me.Ph1_Dis, Me.TS2ndPh, Me.Ph2_Dis, Me.TS3rdPh, Me.Ph3_Dis, Me.Sig_Ph4, Me.Ph4_Dis, Me.VCLPI, Me.SLI, Me.LDN})
        Me.File2_Grid.ContextMenuStrip = Me.Grid_mnu
        Me.File2_Grid.Location = New System.Drawing.Point(9, 157)
        Me.File2_Grid.Name = "File2_Grid"
        Me.File2_Grid.RowHeadersWidth = 25
        Me.File2_Grid.RowTemplate.ContextMenuStrip = Me.Grid_mnu
        Me.File2_Grid.Size = New System.Drawing.Size(709, 273)
        Me.File2_Grid.TabIndex = 22
        'LinkID
        Me.LinkID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.LinkID.DefaultCellStyle = DataGridViewCellStyle4
        Me.LinkID.Frozen = True
        Me.LinkID.HeaderText = "Link"
        Me.LinkID.Name = "LinkID"
        Me.LinkID.ToolTipText = "Unique link identification number [integer] (1 ≤ |x| ≤ max. link number)"
        Me.LinkID.Width = 40
        'Start_Node
        Me.Start_Node.HeaderText = "Start Node"
        Me.Start_Node.Name = "Start_Node"
        Me.Start_Node.ToolTipText = "Identification number of the node at the upstream end of the link [integer] (1 ≤ " & _
        "x ≤ max. node number)"
        Me.Start_Node.Width = 50
        'End_Node
        Me.End_Node.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.End_Node.HeaderText = "End Node"
        Me.End_Node.Name = "End_Node"
        Me.End_Node.ToolTipText = "Identification number of the node at the downstream end of the link [integer] (1 " & _
        "≤ x ≤ max. node number)"
        Me.End_Node.Width = 50
        'Length
        Me.Length.HeaderText = "Length"
        Me.Length.Name = "Length"
        Me.Length.ToolTipText = "Link length (km) [real] (min. length ≤ x ≤ 6.000), where min. length = 0.010*numb" & _
        "er of lanes on the link"
        Me.Length.Width = 50
        'Speed
        Me.Speed.HeaderText = "Uf"
        Me.Speed.Name = "Speed"
        Me.Speed.ToolTipText = "Free speed on link (km/h) [real] (10.0 ≤ |x| ≤ 200.0)"
        Me.Speed.Width = 50
        'SFR
        Me.SFR.HeaderText = "Qc"
        Me.SFR.Name = "SFR"
        Me.SFR.ToolTipText = "Basic saturation flow rate per lane (vph) [real] (100.0 ≤ x ≤ 10000.0)"
        Me.SFR.Width = 50
        'Num_lanes
        Me.Num_lanes.HeaderText = "Lanes"
        Me.Num_lanes.Name = "Num_lanes"
        Me.Num_lanes.ToolTipText = "Number of lanes [real] (1 0 ≤ |x| ≤ 7)"
        Me.Num_lanes.Width = 50
        'VSCOV
        Me.VSCOV.HeaderText = "Spd. Var."
        Me.VSCOV.Name = "VSCOV"
        Me.VSCOV.ToolTipText = "Vehicle speed coefficient of Variation [real]"
        Me.VSCOV.Width = 50
        'Speed_Capacity
        Me.Speed_Capacity.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Speed_Capacity.HeaderText = "Uc"
        Me.Speed_Capacity.Name = "Speed_Capacity"
        Me.Speed_Capacity.ToolTipText = "Speed at capacity (km/h) [real] (10.0 ≤ x ≤ free speed)"
        Me.Speed_Capacity.Width = 50
        'Jam_Density
        Me.Jam_Density.HeaderText = "Kj"
        Me.Jam_Density.Name = "Jam_Density"
        Me.Jam_Density.ToolTipText = "Jam density (veh/km/lane) [real] (density at capacity ≤ x ≤ 5*density at capacity" & _
        "),"
        Me.Jam_Density.Width = 50
        'TPI
        Me.TPI.HeaderText = "Turn_1"
        Me.TPI.Name = "TPI"
        Me.TPI.ToolTipText = "Turn prohibition indicator [integer]. (0 ≤ x ≤ max. link number)"
        Me.TPI.Width = 50
        'TPIAT
        Me.TPIAT.HeaderText = "Turn_2"
        Me.TPIAT.Name = "TPIAT"
        Me.TPIAT.ToolTipText = "Simulation time at which the prohibition of Field 11 is activated [integer]"
        Me.TPIAT.Width = 50
        'TPIDT
        Me.TPIDT.HeaderText = "Turn_3"
        Me.TPIDT.Name = "TPIDT"
        Me.TPIDT.ToolTipText = "Simulation time at which the prohibition of Field 11 is deactivated [integer]"
        Me.TPIDT.Width = 50
        'OLN1
        Me.OLN1.HeaderText = "Oppos_1"
        Me.OLN1.Name = "OLN1"
        Me.OLN1.ToolTipText = "Link number of first link opposing current link [integer]. (0 ≤ x ≤ max. link num" & _
        "ber)"
        Me.OLN1.Width = 50
        'OLN2
        Me.OLN2.HeaderText = "Oppos_2"
        Me.OLN2.Name = "OLN2"
        Me.OLN2.ToolTipText = "Link number of second link opposing current link [integer]. (0 ≤ x ≤ max. link num" & _
        "ber)"
        Me.OLN2.Width = 50
        'TSN
        Me.TSN.HeaderText = "Sig"
        Me.TSN.Name = "TSN"
        Me.TSN.ToolTipText = "Number of the traffic signal which controls exit privileges of this link [integer" & _
        "]. (x ≤ max. signal number or x = 10001 or 10002)"
        Me.TSN.Width = 50
        'TSFPh
        Me.TSFPh.HeaderText = "Sig_Ph1"
        Me.TSFPh.Name = "TSFPh"
        Me.TSFPh.ToolTipText = "Number of the first phase of the above signal in which this link discharges [inte" & _
        "ger] (1 ≤ x ≤ max. number of phases)"
        Me.TSFPh.Width = 50
        'Ph1_Dis
        Me.Ph1_Dis.HeaderText = "Ph1_Dis"
        Me.Ph1_Dis.Name = "Ph1_Dis"
        Me.Ph1_Dis.ToolTipText = "Discharge behavior for first phase [binary]"
        Me.Ph1_Dis.Visible = False
        'TS2ndPh
        Me.TS2ndPh.HeaderText = "Sig_Ph2"
        Me.TS2ndPh.Name = "TS2ndPh"
        Me.TS2ndPh.ToolTipText = "Number of the second phase in which this link discharges [integer] (0 ≤ x ≤ max." & _
        " number of phases)"
        Me.TS2ndPh.Width = 50
        'Ph2_Dis
        Me.Ph2_Dis.HeaderText = "Ph2_Dis"
        Me.Ph2_Dis.Name = "Ph2_Dis"
        Me.Ph2_Dis.ToolTipText = "Discharge behavior for second phase"
        Me.Ph2_Dis.Visible = False
        'TS3rdPh
        Me.TS3rdPh.HeaderText = "Sig_Ph3"
        Me.TS3rdPh.Name = "TS3rdPh"
        Me.TS3rdPh.ToolTipText = "Number of the third phase of the above signal in which this link discharges [inte" & _
        "ger] (1 ≤ |x| ≤ max. number of phases)"
        Me.TS3rdPh.Visible = False
        'Ph3_Dis
        Me.Ph3_Dis.HeaderText = "Ph3_Dis"
        Me.Ph3_Dis.Name = "Ph3_Dis"
        Me.Ph3_Dis.ToolTipText = "Discharge behavior for third phase [binary]"
        Me.Ph3_Dis.Visible = False
        'Sig_Ph4
        Me.Sig_Ph4.HeaderText = "Sig_Ph4"
        Me.Sig_Ph4.Name = "Sig_Ph4"
        Me.Sig_Ph4.ToolTipText = "Number of the forth phase of the above signal in which this link discharges [inte" & _
        "ger] (1 ≤ |x| ≤ max. number of phases)"
        Me.Sig_Ph4.Visible = False
        'Ph4_Dis
        Me.Ph4_Dis.HeaderText = "Ph4_Dis"
        Me.Ph4_Dis.Name = "Ph4_Dis"
        Me.Ph4_Dis.ToolTipText = "Discharge behavior for forth phase [binary]"
        Me.Ph4_Dis.Visible = False
        'VCLPI
        Me.VCLPI.HeaderText = "Prohib"
        Me.VCLPI.Name = "VCLPI"
        Me.VCLPI.ToolTipText = "Vehicle Class Link Prohibition Indicator [integer]. (00000 ≤ x < 11111)"
        Me.VCLPI.Width = 50
        'SLI
        Me.SLI.HeaderText = "Surv"
        Me.SLI.Name = "SLI"
        Me.SLI.ToolTipText = "Surveillance Level Indicator [integer]. (00000 ≤ x < 11111)"
        Me.SLI.Width = 50
        'LDN
        Me.LDN.HeaderText = "Description"
        Me.LDN.Name = "LDN"
        Me.LDN.ToolTipText = "Optional descriptive name of link [alpha-numeric]"
        'Grid_mnu
        Me.Grid_mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SAT, Me.ResetRowTemplateToolStripMenuItem})
        Me.Grid_mnu.Name = "File1_grid_mnu"
        Me.Grid_mnu.Size = New System.Drawing.Size(190, 48)
        'SAT
        Me.SAT.Name = "SAT"
        Me.SAT.Size = New System.Drawing.Size(189, 22)
        Me.SAT.Text = "Use as a row template"
        'ResetRowTemplateToolStripMenuItem
        Me.ResetRowTemplateToolStripMenuItem.Name = "ResetRowTemplateToolStripMenuItem"
        Me.ResetRowTemplateToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ResetRowTemplateToolStripMenuItem.Text = "Reset row template"
        'File2_save_button
        Me.File2_save_button.Location = New System.Drawing.Point(9, 451)
        Me.File2_save_button.Name = "File2_save_button"
        Me.File2_save_button.Size = New System.Drawing.Size(103, 28)
        Me.File2_save_button.TabIndex = 21
        Me.File2_save_button.Text = "Save File2"
        Me.File2_save_button.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "File Name"
        'File2_name_txt
        Me.File2_name_txt.Location = New System.Drawing.Point(84, 19)
        Me.File2_name_txt.Name = "File2_name_txt"
        Me.File2_name_txt.Size = New System.Drawing.Size(169, 20)
        Me.File2_name_txt.TabIndex = 18
        'file2SF_FS_txt
        Me.file2SF_FS_txt.Location = New System.Drawing.Point(180, 130)
        Me.file2SF_FS_txt.Name = "file2SF_FS_txt"
        Me.file2SF_FS_txt.Size = New System.Drawing.Size(46, 20)
        Me.file2SF_FS_txt.TabIndex = 16
        Me.file2SF_FS_txt.Text = "1.0"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(111, 111)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Length"
        'File2SF_Len_SF_txt
        Me.File2SF_Len_SF_txt.Location = New System.Drawing.Point(109, 130)
        Me.File2SF_Len_SF_txt.Name = "File2SF_Len_SF_txt"
        Me.File2SF_Len_SF_txt.Size = New System.Drawing.Size(43, 20)
        Me.File2SF_Len_SF_txt.TabIndex = 14
        Me.File2SF_Len_SF_txt.Text = "1.0"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Scaling Factors:  "
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "No. of Links"
        'File2_num_links
        Me.File2_num_links.Location = New System.Drawing.Point(85, 78)
        Me.File2_num_links.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File2_num_links.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.File2_num_links.Name = "File2_num_links"
        Me.File2_num_links.Size = New System.Drawing.Size(50, 20)
        Me.File2_num_links.TabIndex = 11
        Me.File2_num_links.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Description"
        'File2_des_txt
        Me.File2_des_txt.Location = New System.Drawing.Point(84, 49)
        Me.File2_des_txt.Name = "File2_des_txt"
        Me.File2_des_txt.Size = New System.Drawing.Size(338, 20)
        Me.File2_des_txt.TabIndex = 9
        'Out_files_frame
        Me.Out_files_frame.Controls.Add(Me.open_file28)
        Me.Out_files_frame.Controls.Add(Me.Label38)
        Me.Out_files_frame.Controls.Add(Me.File28_txt)
        Me.Out_files_frame.Controls.Add(Me.ListBox2)
        Me.Out_files_frame.Controls.Add(Me.delete_out_file)
        Me.Out_files_frame.Controls.Add(Me.open_file10)
        Me.Out_files_frame.Controls.Add(Me.open_out_file)
        Me.Out_files_frame.Controls.Add(Me.Label37)
        Me.Out_files_frame.Controls.Add(Me.Label36)
        Me.Out_files_frame.Controls.Add(Me.file10_txt)
        Me.Out_files_frame.Controls.Add(Me.TextBox1)
        Me.Out_files_frame.Controls.Add(Me.ListView2)
        Me.Out_files_frame.Location = New System.Drawing.Point(10, 10)
        Me.Out_files_frame.Name = "Out_files_frame"
        Me.Out_files_frame.Size = New System.Drawing.Size(646, 381)
        Me.Out_files_frame.TabIndex = 58
        Me.Out_files_frame.TabStop = False
        Me.Out_files_frame.Text = "Output Files"
        'open_file28
        Me.open_file28.Location = New System.Drawing.Point(349, 41)
        Me.open_file28.Name = "open_file28"
        Me.open_file28.Size = New System.Drawing.Size(25, 23)
        Me.open_file28.TabIndex = 19
        Me.open_file28.Text = "..."
        Me.open_file28.UseVisualStyleBackColor = True
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(19, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 13)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "File 28: Summary Out"
        'File28_txt
        Me.File28_txt.Location = New System.Drawing.Point(146, 43)
        Me.File28_txt.Name = "File28_txt"
        Me.File28_txt.Size = New System.Drawing.Size(212, 20)
        Me.File28_txt.TabIndex = 17
        'ListBox2
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Items.AddRange(New Object() {"All", "File 11. Link Output 1 for Micro Flows ", "File 12. Link Output 2 for Micro Flows", "File 13. Minimum Path Output", "File 14. Signal Timing Output", "File 15. Trip Probe Output", "File 16. Link/Vehicle Probe Output", "File 17. Link Output 1 for Macro Flows", "File 18. Forecast Routes", "File 19. Distance Routes", "File 25. Vehicle Turning Counts", "File 26. Individual Paths", "File 27. Plume Dispersion", "File 29. DTA Forecast Flows ", "File 30. Time-space"})
        Me.ListBox2.Location = New System.Drawing.Point(504, 150)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(183, 238)
        Me.ListBox2.TabIndex = 6
        Me.ListBox2.Visible = False
        'delete_out_file
        Me.delete_out_file.Image = My.Resources.Resources.delete
        Me.delete_out_file.Location = New System.Drawing.Point(514, 51)
        Me.delete_out_file.Name = "delete_out_file"
        Me.delete_out_file.Size = New System.Drawing.Size(25, 23)
        Me.delete_out_file.TabIndex = 16
        Me.delete_out_file.UseVisualStyleBackColor = True
        Me.delete_out_file.Visible = False
        'open_file10
        Me.open_file10.Location = New System.Drawing.Point(349, 17)
        Me.open_file10.Name = "open_file10"
        Me.open_file10.Size = New System.Drawing.Size(25, 23)
        Me.open_file10.TabIndex = 15
        Me.open_file10.Text = "..."
        Me.open_file10.UseVisualStyleBackColor = True
        'open_out_file
        Me.open_out_file.Image = My.Resources.Resources.text
        Me.open_out_file.Location = New System.Drawing.Point(571, 51)
        Me.open_out_file.Name = "open_out_file"
        Me.open_out_file.Size = New System.Drawing.Size(25, 23)
        Me.open_out_file.TabIndex = 14
        Me.open_out_file.UseVisualStyleBackColor = True
        Me.open_out_file.Visible = False
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(19, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 13)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Optional Files"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 13)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "File 10: Main Output"
        'file10_txt
        Me.file10_txt.Location = New System.Drawing.Point(146, 19)
        Me.file10_txt.Name = "file10_txt"
        Me.file10_txt.Size = New System.Drawing.Size(212, 20)
        Me.file10_txt.TabIndex = 10
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(478, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Visible = False
        'ListView2
        Me.ListView2.CheckBoxes = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(17, 93)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(530, 280)
        Me.ListView2.TabIndex = 9
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "File Number"
        Me.ColumnHeader1.Width = 80
        'ColumnHeader2
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 191
        'ColumnHeader3
        Me.ColumnHeader3.Text = "Name"
        Me.ColumnHeader3.Width = 123
        'File1_frame
        Me.File1_frame.Controls.Add(Me.view_edit)
        Me.File1_frame.Controls.Add(Me.File1_Load_button)
        Me.File1_frame.Controls.Add(Me.File1_Grid)
        Me.File1_frame.Controls.Add(Me.File1_save_Button)
        Me.File1_frame.Controls.Add(Me.Label12)
        Me.File1_frame.Controls.Add(Me.file1_name_txt)
        Me.File1_frame.Controls.Add(Me.File1_scale_y)
        Me.File1_frame.Controls.Add(Me.Label11)
        Me.File1_frame.Controls.Add(Me.File1_scale_X)
        Me.File1_frame.Controls.Add(Me.Label10)
        Me.File1_frame.Controls.Add(Me.Label9)
        Me.File1_frame.Controls.Add(Me.File1_Nu_nodes)
        Me.File1_frame.Controls.Add(Me.Label8)
        Me.File1_frame.Controls.Add(Me.File1_Des_txt)
        Me.File1_frame.Location = New System.Drawing.Point(600, 100)
        Me.File1_frame.Name = "File1_frame"
        Me.File1_frame.Size = New System.Drawing.Size(489, 444)
        Me.File1_frame.TabIndex = 53
        Me.File1_frame.TabStop = False
        Me.File1_frame.Text = "File1 Setting: Nodes"
        'view_edit
        Me.view_edit.Location = New System.Drawing.Point(233, 444)
        Me.view_edit.Name = "view_edit"
        Me.view_edit.Size = New System.Drawing.Size(93, 28)
        Me.view_edit.TabIndex = 24
        Me.view_edit.Text = "View/Edit text"
        Me.view_edit.UseVisualStyleBackColor = True
        'File1_Load_button
        Me.File1_Load_button.Location = New System.Drawing.Point(121, 444)
        Me.File1_Load_button.Name = "File1_Load_button"
        Me.File1_Load_button.Size = New System.Drawing.Size(106, 28)
        Me.File1_Load_button.TabIndex = 23
        Me.File1_Load_button.Text = "Load from file"
        Me.File1_Load_button.UseVisualStyleBackColor = True
        'File1_Grid
        Me.File1_Grid.AllowUserToAddRows = False
        Me.File1_Grid.CausesValidation = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.File1_Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.File1_Grid.ColumnHeadersHeight = 40
        Me.File1_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column9})
        Me.File1_Grid.ContextMenuStrip = Me.Grid_mnu
        Me.File1_Grid.Location = New System.Drawing.Point(6, 116)
        Me.File1_Grid.Name = "File1_Grid"
        Me.File1_Grid.Size = New System.Drawing.Size(474, 317)
        Me.File1_Grid.TabIndex = 22
        'Column1
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Node"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        'Column2
        Me.Column2.HeaderText = "X"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 70
        'Column3
        Me.Column3.HeaderText = "Y"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        'Column4
        Me.Column4.HeaderText = "Type"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 50
        'Column5
        Me.Column5.HeaderText = "Macro Zone"
        Me.Column5.Name = "Column5"
        Me.Column5.ToolTipText = "Macro zone cluster number"
        'Column6
        Me.Column6.HeaderText = "VMS"
        Me.Column6.Name = "Column6"
        Me.Column6.ToolTipText = "Information availability"
        Me.Column6.Width = 75
        'Column9
        Me.Column9.HeaderText = "Descriptor"
        Me.Column9.Name = "Column9"
        'File1_save_Button
        Me.File1_save_Button.Location = New System.Drawing.Point(12, 444)
        Me.File1_save_Button.Name = "File1_save_Button"
        Me.File1_save_Button.Size = New System.Drawing.Size(103, 28)
        Me.File1_save_Button.TabIndex = 21
        Me.File1_save_Button.Text = "Save File1"
        Me.File1_save_Button.UseVisualStyleBackColor = True
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "File Name"
        'file1_name_txt
        Me.file1_name_txt.Location = New System.Drawing.Point(84, 19)
        Me.file1_name_txt.Name = "file1_name_txt"
        Me.file1_name_txt.Size = New System.Drawing.Size(169, 20)
        Me.file1_name_txt.TabIndex = 18
        'File1_scale_y
        Me.File1_scale_y.Location = New System.Drawing.Point(376, 79)
        Me.File1_scale_y.Name = "File1_scale_y"
        Me.File1_scale_y.Size = New System.Drawing.Size(46, 20)
        Me.File1_scale_y.TabIndex = 16
        Me.File1_scale_y.Text = "1.0"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(355, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = " Y"
        'File1_scale_X
        Me.File1_scale_X.Location = New System.Drawing.Point(304, 78)
        Me.File1_scale_X.Name = "File1_scale_X"
        Me.File1_scale_X.Size = New System.Drawing.Size(43, 20)
        Me.File1_scale_X.TabIndex = 14
        Me.File1_scale_X.Text = "1.0"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(190, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Scaling Factors:       X"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "No. of Nodes"
        'File1_Nu_nodes
        Me.File1_Nu_nodes.Location = New System.Drawing.Point(85, 78)
        Me.File1_Nu_nodes.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File1_Nu_nodes.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.File1_Nu_nodes.Name = "File1_Nu_nodes"
        Me.File1_Nu_nodes.Size = New System.Drawing.Size(56, 20)
        Me.File1_Nu_nodes.TabIndex = 11
        Me.File1_Nu_nodes.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Description"
        'File1_Des_txt
        Me.File1_Des_txt.Location = New System.Drawing.Point(84, 49)
        Me.File1_Des_txt.Name = "File1_Des_txt"
        Me.File1_Des_txt.Size = New System.Drawing.Size(338, 20)
        Me.File1_Des_txt.TabIndex = 9
        'File5_Frame
        Me.File5_Frame.Controls.Add(Me.File5_view_button)
        Me.File5_Frame.Controls.Add(Me.File5_load_button)
        Me.File5_Frame.Controls.Add(Me.File5_Grid)
        Me.File5_Frame.Controls.Add(Me.File5_save_button)
        Me.File5_Frame.Controls.Add(Me.Label30)
        Me.File5_Frame.Controls.Add(Me.File5_name_txt)
        Me.File5_Frame.Controls.Add(Me.Label33)
        Me.File5_Frame.Controls.Add(Me.File5_num_incident)
        Me.File5_Frame.Controls.Add(Me.Label34)
        Me.File5_Frame.Controls.Add(Me.File5_Des_txt)
        Me.File5_Frame.Location = New System.Drawing.Point(500, 600)
        Me.File5_Frame.Name = "File5_Frame"
        Me.File5_Frame.Size = New System.Drawing.Size(489, 434)
        Me.File5_Frame.TabIndex = 57
        Me.File5_Frame.TabStop = False
        Me.File5_Frame.Text = "File5 Setting: Incident File"
        'File5_view_button
        Me.File5_view_button.Location = New System.Drawing.Point(233, 444)
        Me.File5_view_button.Name = "File5_view_button"
        Me.File5_view_button.Size = New System.Drawing.Size(93, 28)
        Me.File5_view_button.TabIndex = 24
        Me.File5_view_button.Text = "View/Edit text"
        Me.File5_view_button.UseVisualStyleBackColor = True
        'File5_load_button
        Me.File5_load_button.Location = New System.Drawing.Point(121, 444)
        Me.File5_load_button.Name = "File5_load_button"
        Me.File5_load_button.Size = New System.Drawing.Size(106, 28)
        Me.File5_load_button.TabIndex = 23
        Me.File5_load_button.Text = "Load from file"
        Me.File5_load_button.UseVisualStyleBackColor = True
        'File5_Grid
        Me.File5_Grid.AllowUserToAddRows = False
        Me.File5_Grid.CausesValidation = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.File5_Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.File5_Grid.ColumnHeadersHeight = 40
        Me.File5_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Incident_num, Me.link_num, Me.nu_incidents, Me.Start_time, Me.File5_end_time})
        Me.File5_Grid.Location = New System.Drawing.Point(6, 116)
        Me.File5_Grid.ContextMenuStrip = Me.Grid_mnu
        Me.File5_Grid.Name = "File5_Grid"
        Me.File5_Grid.Size = New System.Drawing.Size(474, 309)
        Me.File5_Grid.TabIndex = 22
        'Incident_num
        Me.Incident_num.Frozen = True
        Me.Incident_num.HeaderText = "Incident"
        Me.Incident_num.Name = "Incident_num"
        Me.Incident_num.Width = 50
        'link_num
        Me.link_num.HeaderText = "Link"
        Me.link_num.Name = "link_num"
        Me.link_num.Width = 70
        'nu_incidents
        Me.nu_incidents.HeaderText = "Lanes Blocked"
        Me.nu_incidents.Name = "nu_incidents"
        Me.nu_incidents.Width = 70
        'Start_time
        Me.Start_time.HeaderText = "Start Time"
        Me.Start_time.Name = "Start_time"
        Me.Start_time.Width = 50
        'File5_end_time
        Me.File5_end_time.HeaderText = "End Time"
        Me.File5_end_time.Name = "File5_end_time"
        'File5_save_button
        Me.File5_save_button.Location = New System.Drawing.Point(12, 444)
        Me.File5_save_button.Name = "File5_save_button"
        Me.File5_save_button.Size = New System.Drawing.Size(103, 28)
        Me.File5_save_button.TabIndex = 21
        Me.File5_save_button.Text = "Save"
        Me.File5_save_button.UseVisualStyleBackColor = True
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 13)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "File Name"
        'File5_name_txt
        Me.File5_name_txt.Location = New System.Drawing.Point(89, 19)
        Me.File5_name_txt.Name = "File5_name_txt"
        Me.File5_name_txt.Size = New System.Drawing.Size(169, 20)
        Me.File5_name_txt.TabIndex = 18
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "No. of Incidents"
        'File5_num_incident
        Me.File5_num_incident.Location = New System.Drawing.Point(90, 78)
        Me.File5_num_incident.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File5_num_incident.Name = "File5_num_incident"
        Me.File5_num_incident.Size = New System.Drawing.Size(47, 20)
        Me.File5_num_incident.TabIndex = 11
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "Description"
        'File5_Des_txt
        Me.File5_Des_txt.Location = New System.Drawing.Point(89, 49)
        Me.File5_Des_txt.Name = "File5_Des_txt"
        Me.File5_Des_txt.Size = New System.Drawing.Size(338, 20)
        Me.File5_Des_txt.TabIndex = 9
        'File4_frame
        Me.File4_frame.Controls.Add(Me.File4_Last_OD_txt)
        Me.File4_frame.Controls.Add(Me.label_last)
        Me.File4_frame.Controls.Add(Me.File4_view)
        Me.File4_frame.Controls.Add(Me.File4_load)
        Me.File4_frame.Controls.Add(Me.File4_Grid)
        Me.File4_frame.Controls.Add(Me.File4_Save_button)
        Me.File4_frame.Controls.Add(Me.Label25)
        Me.File4_frame.Controls.Add(Me.File4_name_txt)
        Me.File4_frame.Controls.Add(Me.File4_First_OD_txt)
        Me.File4_frame.Controls.Add(Me.Label26)
        Me.File4_frame.Controls.Add(Me.File4_SF_txt)
        Me.File4_frame.Controls.Add(Me.Label27)
        Me.File4_frame.Controls.Add(Me.Label28)
        Me.File4_frame.Controls.Add(Me.File4_num_OD)
        Me.File4_frame.Controls.Add(Me.Label29)
        Me.File4_frame.Controls.Add(Me.file4_Des_txt)
        Me.File4_frame.Location = New System.Drawing.Point(100, 700)
        Me.File4_frame.Name = "File4_frame"
        Me.File4_frame.Size = New System.Drawing.Size(500, 389)
        Me.File4_frame.TabIndex = 56
        Me.File4_frame.TabStop = False
        Me.File4_frame.Text = "File4 Setting: O-D Demands"
        'File4_Last_OD_txt
        Me.File4_Last_OD_txt.Location = New System.Drawing.Point(324, 110)
        Me.File4_Last_OD_txt.Name = "File4_Last_OD_txt"
        Me.File4_Last_OD_txt.Size = New System.Drawing.Size(46, 20)
        Me.File4_Last_OD_txt.TabIndex = 26
        Me.File4_Last_OD_txt.Text = "0"
        'label_last
        Me.label_last.AutoSize = True
        Me.label_last.Location = New System.Drawing.Point(230, 116)
        Me.label_last.Name = "label_last"
        Me.label_last.Size = New System.Drawing.Size(49, 13)
        Me.label_last.TabIndex = 25
        Me.label_last.Text = "Last O-D"
        'File4_view
        Me.File4_view.Location = New System.Drawing.Point(230, 388)
        Me.File4_view.Name = "File4_view"
        Me.File4_view.Size = New System.Drawing.Size(93, 28)
        Me.File4_view.TabIndex = 24
        Me.File4_view.Text = "View/Edit text"
        Me.File4_view.UseVisualStyleBackColor = True
        'File4_load
        Me.File4_load.Location = New System.Drawing.Point(118, 388)
        Me.File4_load.Name = "File4_load"
        Me.File4_load.Size = New System.Drawing.Size(106, 28)
        Me.File4_load.TabIndex = 23
        Me.File4_load.Text = "Load from file"
        Me.File4_load.UseVisualStyleBackColor = True
        'File4_Grid
        Me.File4_Grid.AllowUserToAddRows = False
        Me.File4_Grid.CausesValidation = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.File4_Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.File4_Grid.ColumnHeadersHeight = 40
        Me.File4_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OD_num, Me.Origin_Zone, Me.Dest_Zone, Me.Deprt_Rate, Me.RHVF, Me.Begin_Time, Me.End_Time, Me.Class1_F, Me.Class2_Ratio, Me.Class3_Ratio, Me.Class4_Ratio, Me.Class5_Ratio, Me.VP_Ratio, Me.Car_Len_Eq})
        Me.File4_Grid.Location = New System.Drawing.Point(9, 143)
        Me.File4_Grid.ContextMenuStrip = Me.Grid_mnu
        Me.File4_Grid.Name = "File4_Grid"
        Me.File4_Grid.Size = New System.Drawing.Size(474, 239)
        Me.File4_Grid.TabIndex = 22
        'OD_num
        Me.OD_num.Frozen = True
        Me.OD_num.HeaderText = "O-D"
        Me.OD_num.Name = "OD_num"
        Me.OD_num.ToolTipText = "O-D line identification number [integer]. (1 ≤ x ≤ number of O-D pairs specified)"
        Me.OD_num.Width = 50
        'Origin_Zone
        Me.Origin_Zone.HeaderText = "Origin"
        Me.Origin_Zone.Name = "Origin_Zone"
        Me.Origin_Zone.ToolTipText = "Origin zone identification number [integer]. (1 ≤ x ≤ max. zone number)"
        Me.Origin_Zone.Width = 50
        'Dest_Zone
        Me.Dest_Zone.HeaderText = "Dest."
        Me.Dest_Zone.Name = "Dest_Zone"
        Me.Dest_Zone.ToolTipText = "Destination zone identification number [integer]. (1 ≤ x ≤ max. zone number)"
        Me.Dest_Zone.Width = 50
        'Deprt_Rate
        Me.Deprt_Rate.HeaderText = "Rate"
        Me.Deprt_Rate.Name = "Deprt_Rate"
        Me.Deprt_Rate.ToolTipText = "Departure rate (vph) for given O-D [real]."
        Me.Deprt_Rate.Width = 50
        'RHVF
        Me.RHVF.HeaderText = "Rand"
        Me.RHVF.Name = "RHVF"
        Me.RHVF.ToolTipText = "The fraction of the vehicle headway that is random [real] (0 0 ≤ x ≤1.0)"
        Me.RHVF.Width = 50
        'Begin_Time
        Me.Begin_Time.HeaderText = "Start Time"
        Me.Begin_Time.Name = "Begin_Time"
        Me.Begin_Time.ToolTipText = "Time (seconds) at which specified O-D demand begins [integer]. (x ≥ 0)"
        Me.Begin_Time.Width = 50
        'End_Time
        Me.End_Time.HeaderText = "End Time"
        Me.End_Time.Name = "End_Time"
        Me.End_Time.ToolTipText = "7 Time (seconds) at which specified O-D demand ends [integer]. (0 ≤ x ≥ start of " & _
        "O-D demand)"
        Me.End_Time.Width = 50
        'Class1_F
        Me.Class1_F.HeaderText = "Class1 Prop."
        Me.Class1_F.Name = "Class1_F"
        Me.Class1_F.ToolTipText = "The fraction of the demand that is to be of driver class 1 [real]. (0.0 ≤ xi ≤ 1.0" & _
        ")"
        Me.Class1_F.Width = 50
        'Class2_Ratio
        Me.Class2_Ratio.HeaderText = "Class2 Prop."
        Me.Class2_Ratio.Name = "Class2_Ratio"
        Me.Class2_Ratio.ToolTipText = "The fraction of the demand that is to be of driver class 2 [real]. (0.0 ≤ xi ≤ 1.0" & _
        ")"
        Me.Class2_Ratio.Width = 50
        'Class3_Ratio
        Me.Class3_Ratio.HeaderText = "Class3 Prop."
        Me.Class3_Ratio.Name = "Class3_Ratio"
        Me.Class3_Ratio.ToolTipText = "The fraction of the demand that is to be of driver class 3 [real]. (0.0 ≤ xi ≤ 1.0" & _
        ")"
        Me.Class3_Ratio.Width = 50
        'Class4_Ratio
        Me.Class4_Ratio.HeaderText = "Class4 Prop."
        Me.Class4_Ratio.Name = "Class4_Ratio"
        Me.Class4_Ratio.ToolTipText = "The fraction of the demand that is to be of driver class  4 [real]. (0.0 ≤ xi ≤ 1." & _
        "0)"
        Me.Class4_Ratio.Width = 50
        'Class5_Ratio
        Me.Class5_Ratio.HeaderText = "Class5 Prop."
        Me.Class5_Ratio.Name = "Class5_Ratio"
        Me.Class5_Ratio.ToolTipText = "The fraction of the demand that is to be of driver class 5 [real]. (0.0 ≤ xi ≤ 1.0" & _
        ")"
        Me.Class5_Ratio.Width = 50
        'VP_Ratio
        Me.VP_Ratio.HeaderText = "Probe"
        Me.VP_Ratio.Name = "VP_Ratio"
        Me.VP_Ratio.ToolTipText = "The fraction of the total demand that will act as vehicle probes for the purposes " & _
        "of generating output for optional Output Files 15 and/or 16 [real]. (x"
        Me.VP_Ratio.Width = 50
        'Car_Len_Eq
        Me.Car_Len_Eq.HeaderText = "PCE"
        Me.Car_Len_Eq.Name = "Car_Len_Eq"
        Me.Car_Len_Eq.ToolTipText = "The passenger car length equivalency for all vehicles of this O-D demand [real] (0" & _
        ".5 ≤ x ≤ 10.0)"
        Me.Car_Len_Eq.Width = 75
        'File4_Save_button
        Me.File4_Save_button.Location = New System.Drawing.Point(9, 388)
        Me.File4_Save_button.Name = "File4_Save_button"
        Me.File4_Save_button.Size = New System.Drawing.Size(103, 28)
        Me.File4_Save_button.TabIndex = 21
        Me.File4_Save_button.Text = "Save File 4"
        Me.File4_Save_button.UseVisualStyleBackColor = True
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "File Name"
        'File4_name_txt
        Me.File4_name_txt.Location = New System.Drawing.Point(94, 19)
        Me.File4_name_txt.Name = "File4_name_txt"
        Me.File4_name_txt.Size = New System.Drawing.Size(169, 20)
        Me.File4_name_txt.TabIndex = 18
        'File4_First_OD_txt
        Me.File4_First_OD_txt.Location = New System.Drawing.Point(94, 110)
        Me.File4_First_OD_txt.Name = "File4_First_OD_txt"
        Me.File4_First_OD_txt.Size = New System.Drawing.Size(46, 20)
        Me.File4_First_OD_txt.TabIndex = 16
        Me.File4_First_OD_txt.Text = "0"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 113)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "First O-D"
        'File4_SF_txt
        Me.File4_SF_txt.Location = New System.Drawing.Point(325, 79)
        Me.File4_SF_txt.Name = "File4_SF_txt"
        Me.File4_SF_txt.Size = New System.Drawing.Size(43, 20)
        Me.File4_SF_txt.TabIndex = 14
        Me.File4_SF_txt.Text = "1.0"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(227, 80)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 13)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Scaling Factor:"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "No. of Demands"
        'File4_num_OD
        Me.File4_num_OD.Location = New System.Drawing.Point(95, 78)
        Me.File4_num_OD.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File4_num_OD.Name = "File4_num_OD"
        Me.File4_num_OD.Size = New System.Drawing.Size(56, 20)
        Me.File4_num_OD.TabIndex = 11
        Me.File4_num_OD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 52)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Description"
        'file4_Des_txt
        Me.file4_Des_txt.Location = New System.Drawing.Point(94, 49)
        Me.file4_Des_txt.Name = "file4_Des_txt"
        Me.file4_Des_txt.Size = New System.Drawing.Size(338, 20)
        Me.file4_Des_txt.TabIndex = 9
        'File3_Frame
        Me.File3_Frame.Controls.Add(Me.File3_tab)
        Me.File3_Frame.Controls.Add(Me.Label35)
        Me.File3_Frame.Controls.Add(Me.File3_num_plans)
        Me.File3_Frame.Controls.Add(Me.File3_duration_txt)
        Me.File3_Frame.Controls.Add(Me.Label31)
        Me.File3_Frame.Controls.Add(Me.Label32)
        Me.File3_Frame.Controls.Add(Me.File3_num_sig)
        Me.File3_Frame.Controls.Add(Me.Label23)
        Me.File3_Frame.Controls.Add(Me.File3_name_txt)
        Me.File3_Frame.Controls.Add(Me.Label24)
        Me.File3_Frame.Controls.Add(Me.File3_Des_txt)
        Me.File3_Frame.Location = New System.Drawing.Point(500, 300)
        Me.File3_Frame.Name = "File3_Frame"
        Me.File3_Frame.Size = New System.Drawing.Size(646, 473)
        Me.File3_Frame.TabIndex = 55
        Me.File3_Frame.TabStop = False
        Me.File3_Frame.Text = "File3 Setting: Signal File"
        'File3_tab
        Me.File3_tab.Controls.Add(Me.File3_plan1_tab)
        Me.File3_tab.Location = New System.Drawing.Point(15, 125)
        Me.File3_tab.Multiline = True
        Me.File3_tab.Name = "File3_tab"
        Me.File3_tab.SelectedIndex = 0
        Me.File3_tab.Size = New System.Drawing.Size(730, 332)
        Me.File3_tab.TabIndex = 30
        'File3_plan1_tab
        Me.File3_plan1_tab.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.File3_plan1_tab.Controls.Add(Me.File3_Grid)
        Me.File3_plan1_tab.Location = New System.Drawing.Point(4, 22)
        Me.File3_plan1_tab.Name = "File3_plan1_tab"
        Me.File3_plan1_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.File3_plan1_tab.Size = New System.Drawing.Size(722, 306)
        Me.File3_plan1_tab.TabIndex = 1
        Me.File3_plan1_tab.Text = "Plan # 1"
        'File3_Grid
        Me.File3_Grid.AllowUserToAddRows = False
        Me.File3_Grid.CausesValidation = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.File3_Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.File3_Grid.ColumnHeadersHeight = 40
        Me.File3_Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Signal_nu, Me.Initial_cycle_len, Me.min_cycle_len, Me.max_cycle_len, Me.Offset, Me.num_phases, Me.G_time, Me.IG_time, Me.Column7, Me.Column8, Me.Freq})
        Me.File3_Grid.Location = New System.Drawing.Point(58, 26)
        Me.File3_Grid.Name = "File3_Grid"
        Me.File3_Grid.RowHeadersWidth = 25
        Me.File3_Grid.Size = New System.Drawing.Size(533, 277)
        Me.File3_Grid.TabIndex = 2
        Me.File3_Grid.Tag = "2"
        Me.File3_Grid.Visible = False
        'Signal_nu
        Me.Signal_nu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Signal_nu.Frozen = True
        Me.Signal_nu.HeaderText = "Signal"
        Me.Signal_nu.Name = "Signal_nu"
        Me.Signal_nu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Signal_nu.ToolTipText = "Number of traffic signals within the traffic network [integer]."
        Me.Signal_nu.Width = 40
        'Initial_cycle_len
        Me.Initial_cycle_len.HeaderText = "Cycle"
        Me.Initial_cycle_len.Name = "Initial_cycle_len"
        Me.Initial_cycle_len.ToolTipText = "Initial cycle length (seconds) that will be utilized in the simulation [real]"
        Me.Initial_cycle_len.Width = 60
        'min_cycle_len
        Me.min_cycle_len.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.min_cycle_len.HeaderText = "Min. Cycle"
        Me.min_cycle_len.Name = "min_cycle_len"
        Me.min_cycle_len.ToolTipText = "Minimum cycle length (seconds) that will be permitted in the event that signal ti" & _
        "ming"
        Me.min_cycle_len.Width = 60
        'max_cycle_len
        Me.max_cycle_len.HeaderText = "Max. Cycle"
        Me.max_cycle_len.Name = "max_cycle_len"
        Me.max_cycle_len.ToolTipText = "Maximum cycle length ( seconds) that will be permitted in the event that signal " & _
        "timing  optimization is performed [real]. (x ≥ min. cycle length)"
        Me.max_cycle_len.Width = 60
        'Offset
        Me.Offset.HeaderText = "Offset"
        Me.Offset.Name = "Offset"
        Me.Offset.ToolTipText = "Time in seconds, after the start of the current time plan, that the first phase o" & _
        "f this signal begins. This time in normally referred to as the signal offset [in" & _
        "teger]. (0 ≤ x ≤ cycle length)"
        Me.Offset.Width = 50
        'num_phases
        Me.num_phases.HeaderText = "Phases"
        Me.num_phases.Name = "num_phases"
        Me.num_phases.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.num_phases.ToolTipText = "Number of phases at this traffic signal [integer]. (2 ≤ x ≤ 8)"
        Me.num_phases.Width = 50
        'G_time
        Me.G_time.HeaderText = "Green 1"
        Me.G_time.Name = "G_time"
        Me.G_time.ToolTipText = "Displayed green time (seconds) of this phase [real]. (1.0 ≤ x < cycle time specif" & _
        "ied)"
        Me.G_time.Width = 80
        'IG_time
        Me.IG_time.HeaderText = "Y+AR 1"
        Me.IG_time.Name = "IG_time"
        Me.IG_time.ToolTipText = "Displayed inter-green time (seconds) of this phase [real]. (0.0 ≤ x ≤ 10.0)"
        Me.IG_time.Width = 80
        'Column7
        Me.Column7.HeaderText = "Green 2"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 80
        'Column8
        Me.Column8.HeaderText = "Y+AR 2"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 80
        'Freq
        Me.Freq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Freq.HeaderText = "Opt_Freq"
        Me.Freq.Name = "Freq"
        Me.Freq.ToolTipText = "Frequency (seconds) at which the phase splits and cycle lengths of this signal wi" & _
        "ll be  optimized [integer]. (x ≥ 0, where x is a multiple of 60)"
        Me.Freq.Width = 50
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(180, 81)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 13)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "No. of Plans"
        'File3_num_plans
        Me.File3_num_plans.Location = New System.Drawing.Point(243, 78)
        Me.File3_num_plans.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File3_num_plans.Name = "File3_num_plans"
        Me.File3_num_plans.Size = New System.Drawing.Size(46, 20)
        Me.File3_num_plans.TabIndex = 20
        'File3_duration_txt
        Me.File3_duration_txt.Location = New System.Drawing.Point(384, 77)
        Me.File3_duration_txt.Name = "File3_duration_txt"
        Me.File3_duration_txt.Size = New System.Drawing.Size(43, 20)
        Me.File3_duration_txt.TabIndex = 27
        Me.File3_duration_txt.Text = "1.0"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(314, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Duration (s)"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 83)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 13)
        Me.Label32.TabIndex = 25
        Me.Label32.Text = "No. of Signals"
        'File3_num_sig
        Me.File3_num_sig.Location = New System.Drawing.Point(89, 78)
        Me.File3_num_sig.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.File3_num_sig.Name = "File3_num_sig"
        Me.File3_num_sig.Size = New System.Drawing.Size(45, 20)
        Me.File3_num_sig.TabIndex = 25
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "File Name"
        'File3_name_txt
        Me.File3_name_txt.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.File3_name_txt.Location = New System.Drawing.Point(89, 19)
        Me.File3_name_txt.Name = "File3_name_txt"
        Me.File3_name_txt.Size = New System.Drawing.Size(196, 20)
        Me.File3_name_txt.TabIndex = 22
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "Description"
        'File3_Des_txt
        Me.File3_Des_txt.Location = New System.Drawing.Point(89, 49)
        Me.File3_Des_txt.Name = "File3_Des_txt"
        Me.File3_Des_txt.Size = New System.Drawing.Size(338, 20)
        Me.File3_Des_txt.TabIndex = 20
        'ListBox1
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ListBox1.Location = New System.Drawing.Point(1208, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(154, 730)
        Me.ListBox1.TabIndex = 5
        'F2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 730)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "F2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Common_menu.ResumeLayout(False)
        Me.File1_menu.ResumeLayout(False)
        Me.File2_menu.ResumeLayout(False)
        Me.File3_menu.ResumeLayout(False)
        Me.File4_menu.ResumeLayout(False)
        Me.File5_menu.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Common_frame.ResumeLayout(False)
        Me.Common_frame.PerformLayout()
        CType(Me.routing_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.File2_Frame.ResumeLayout(False)
        Me.File2_Frame.PerformLayout()
        CType(Me.File2_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grid_mnu.ResumeLayout(False)
        CType(Me.File2_num_links, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Out_files_frame.ResumeLayout(False)
        Me.Out_files_frame.PerformLayout()
        Me.File1_frame.ResumeLayout(False)
        Me.File1_frame.PerformLayout()
        CType(Me.File1_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.File1_Nu_nodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.File5_Frame.ResumeLayout(False)
        Me.File5_Frame.PerformLayout()
        CType(Me.File5_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.File5_num_incident, System.ComponentModel.ISupportInitialize).EndInit()
        Me.File4_frame.ResumeLayout(False)
        Me.File4_frame.PerformLayout()
        CType(Me.File4_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.File4_num_OD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.File3_Frame.ResumeLayout(False)
        Me.File3_Frame.PerformLayout()
        Me.File3_tab.ResumeLayout(False)
        Me.File3_plan1_tab.ResumeLayout(False)
        CType(Me.File3_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.File3_num_plans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.File3_num_sig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
