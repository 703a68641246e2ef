''' <summary>
''' Dialog whose caller checks the public ok flag after it closes; the extra-command text box is
''' enabled only while its check box is ticked.
''' </summary>
Public Class optionfrm
    Public ok As Boolean

    Private Sub OKbtn_Click(sender As System.Object, e As System.EventArgs) Handles OKbtn.Click
        ok = True
        Me.Close()
    End Sub

    Private Sub cancelbtn_Click(sender As System.Object, e As System.EventArgs) Handles cancelbtn.Click
        ' Closes without setting ok, so a cancelled dialog can be told apart from one closed by
        ' OK.
        Me.Close()
    End Sub

    Private Sub Run_Add_cmd_CheckedChanged(sender As Object, e As EventArgs) Handles Run_Add_cmd.CheckedChanged
        If Run_Add_cmd.Checked Then
            add_cmd_txt.Enabled = True
        Else
            add_cmd_txt.Enabled = False
        End If
    End Sub
End Class
