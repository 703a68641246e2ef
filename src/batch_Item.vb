Public Class batch_Item
    Public seeds() As Int32
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim F As New OpenFileDialog
        F.InitialDirectory = Application.StartupPath
        F.Title = "Select Master File"
        F.Multiselect = True
        F.Filter = "Integrate Project Files (*.iproj)|*.iproj"

        If F.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Cleared only once files are picked, so cancelling the picker keeps the projects.
            proj_name_txt.Text = ""

            For Each fil As String In F.FileNames
                ' Selected paths are joined with ";" into one string, e.g. "a.iproj;b.iproj".
                If proj_name_txt.Text = "" Then
                    proj_name_txt.Text = fil
                Else
                    proj_name_txt.Text = proj_name_txt.Text & ";" & fil
                End If
            Next


        End If
    End Sub


    ''' <summary>
    ''' Draws as many seeds as 'Number of runs/seeds' says, each within the seed range.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim r As New Random
        ReDim seeds(num_seeds.Value - 1)
        For i As Integer = 0 To seeds.Length - 1
            seeds(i) = r.Next(CInt(min_seed_txt.Text), CInt(max_seed_txt.Text) + 1)
        Next
    End Sub
End Class
