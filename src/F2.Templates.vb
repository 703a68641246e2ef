' Partial form class holding template string arrays for five numbered files, plus grid
' bookkeeping; file1 and file2 each get a working template that starts with the same values as its
' default.
Partial Public Class F2
    Inherits System.Windows.Forms.Form

    Public master_format As Integer = 1
    Public routing_lines As Integer = 0
    Public line_offset As Integer = 0

    ''' <summary>
    ''' Declared with upper bound 20, so the array has 21 slots, indices 0 through 20.
    ''' </summary>
    Dim file3_grids(20) As DataGridView
    Dim file3_num_grids As Integer = 0

    Dim file1_grid_temp_idx As Integer = -1, file2_grid_temp_idx As Integer = -1, file3_grid_temp_idx As Integer = -1
    Dim file4_grid_temp_idx As Integer = -1, file5_grid_temp_idx As Integer = -1

    Dim file1_default_temp() As String = {"#", "0", "0", "1", "-1", "0", "__"}

    ''' <summary>
    ''' Separate array literal, so editing file1_temp leaves file1_default_temp unchanged.
    ''' </summary>
    Dim file1_temp() As String = {"#", "0", "0", "1", "-1", "0", "__"}

    ''' <summary>
    ''' Holds 27 entries, from "#" through "_".
    ''' </summary>
    Dim file2_default_temp() As String = {"#", "0", "0", "0", "60", "100", "2", "0", "10", "180", "0", "0", "0", "0", "0", "0", "0", "000", "0", "000", "0", "000", "0", "000", "00000", "11111", "_"}
    Dim file2_temp() As String = {"#", "0", "0", "0", "60", "100", "2", "0", "10", "180", "0", "0", "0", "0", "0", "0", "0", "000", "0", "000", "0", "000", "0", "000", "00000", "11111", "_"}

    Dim file3_default_temp() As String = {"#", "0", "0", "1", "-1", "0", "__"}
    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned, and indexing it earlier throws.
    ''' </summary>
    Dim file3_temp() As String

    Dim file4_default_temp() As String = {"#", "0", "0", "1", "-1", "0", "__"}

    Dim file5_default_temp() As String = {"#", "0", "0", "1", "-1", "0", "__"}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
