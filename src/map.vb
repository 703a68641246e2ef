''' <summary>
''' Each Button1 click adds a new 50-by-50 azure label at offset 100,100 inside Splitter1, so
''' repeated clicks stack labels there.
''' </summary>
Public Class map

    Private Sub map_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


   
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim lb As New Label
        lb.Width = 50
        lb.Height = 50
        lb.BackColor = Color.Azure
        lb.Top = 100
        lb.Left = 100
        Splitter1.Controls.Add(lb)

    End Sub
End Class
