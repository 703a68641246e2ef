<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each grid column below is declared Friend WithEvents, so code anywhere in the same assembly
    ''' can reach it through a form instance and bind its events with a Handles clause. It holds
    ''' Nothing until something assigns it, so reading its properties before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents Dest_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deprt_Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RHVF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Begin_Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents End_Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Class1_F As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Class2_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Class3_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Class4_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Class5_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VP_Ratio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Car_Len_Eq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Incident_num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents link_num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nu_incidents As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so a new member must not reuse any of these names in
    ''' another casing; for example, adding start_time would collide with Start_time.
    ''' </summary>
    Friend WithEvents Start_time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents File5_end_time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Signal_nu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Initial_cycle_len As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents min_cycle_len As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents max_cycle_len As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Offset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents num_phases As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents G_time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IG_time As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column7 and Column8 keep generic names, so a grid's column order, not these names, is the
    ''' surer guide to what each one holds.
    ''' </summary>
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Freq As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Handles clause names the WithEvents field it binds to, such as delete_out_file.Click.
    ''' Renaming either button field without updating those clauses breaks the build.
    ''' </summary>
    Friend WithEvents delete_out_file As System.Windows.Forms.Button
    Friend WithEvents open_file28 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents File28_txt As System.Windows.Forms.TextBox
    ''' <summary>
    ''' routing_grid is the only DataGridView field declared here. The grid columns above are
    ''' separate fields, and a column appears in a grid only once it is added to that grid's Columns
    ''' collection.
    ''' </summary>
    Friend WithEvents routing_grid As System.Windows.Forms.DataGridView
    Friend WithEvents advcoding As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Column1 through Column9 use designer default names, like Column7 and Column8 above, so only
    ''' the assembly's other code can show which grid each column belongs to.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A ContextMenuStrip appears only after it is assigned to a control's ContextMenuStrip
    ''' property or opened with Show. SAT and ResetRowTemplateToolStripMenuItem are plain item
    ''' fields and react only through Click handlers bound to them.
    ''' </summary>
    Friend WithEvents Grid_mnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SAT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Start_Node As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents End_Node As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Length As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Speed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Num_lanes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VSCOV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Speed_Capacity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Jam_Density As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPIAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPIDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OLN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OLN2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TSN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TSFPh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ph1_Dis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TS2ndPh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ph2_Dis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TS3rdPh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ph3_Dis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sig_Ph4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ph4_Dis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VCLPI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SLI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LDN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResetRowTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Each name on this line carries its own As String clause, so all five are strings. As Public
    ''' fields with no initializer, they start as Nothing, and any caller holding the form can
    ''' overwrite them.
    ''' </summary>
    Public Proj_path As String, Proj_file_path As String, proj_name As String, proj_file As String, proj_des As String
    Public out_fldr As String
    Public in_fldr As String
    Public master_filename As String
    Public masterfile_format As String
    ''' <summary>
    ''' This flag defaults to False until assigned, so any logic that depends on it takes the False
    ''' branch on a fresh form.
    ''' </summary>
    Public relative_path As Boolean
    Public exe_name As String
    Public add_cmd As String
    ''' <summary>
    ''' Like relative_path, run_add_cmd starts False. Reading it before assignment therefore acts as
    ''' if the extra command is turned off.
    ''' </summary>
    Public run_add_cmd As Boolean
    ''' <summary>
    ''' file3_grid_sr is a Short and holds only -32768 to 32767. Assigning a larger Integer, such as
    ''' 40000, through CShort or an implicit narrowing raises an OverflowException, because Visual
    ''' Basic checks overflow by default.
    ''' </summary>
    Private wf As Integer, file3_grid_sr As Short
    ''' <summary>
    ''' The string holds three description and pattern pairs separated by pipes, the form
    ''' FileDialog.Filter expects. An odd number of segments would make Filter throw an
    ''' ArgumentException. With FilterIndex 1, *.txt is the first choice shown.
    ''' </summary>
    Private Const file_pattern As String = "Text Files (*.txt)|*.txt|int Files (*.int)|*.int|All Files (*.*)|*.*"
    ''' <summary>
    ''' These seven fields start as Nothing. Concatenating them with &amp; treats Nothing as an
    ''' empty string, but calling a member such as Length on one first throws.
    ''' </summary>
    Private txt As String, file1 As String, file2 As String, file3 As String, file4 As String, file5 As String, file10 As String

    ''' <summary>
    ''' This Boolean is private, so only code inside F2 can set it. It starts False on each new form
    ''' instance.
    ''' </summary>
    Private bCancelEdit As Boolean

    ' The SubItem we're editing
    Private CurrentSB As ListViewItem.ListViewSubItem

    ' The Item we're editing
    Private CurrentItem As ListViewItem
End Class
