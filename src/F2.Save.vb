' Writes the project settings file and dispatches saves of the form's files. save calls the
' per-file save or save-as menu handlers, either all of them or the one picked by wf, passing
' Nothing as sender and arguments. It then always calls save_proj, so the project file is
' rewritten after every save request.
Imports System.IO
Partial Public Class F2
    Inherits System.Windows.Forms.Form

    Public Sub save_proj()
        ' Deleting and then creating an empty file before opening it in append mode means writing
        ' starts on an empty file, so no old contents remain.
        File.Delete(proj_file)
        Dim oFileStream As FileStream = File.Create(proj_file)
        oFileStream.Close()
        Dim writer As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(proj_file, True)

        ' Values are written one per line in this fixed order; the third line is always blank and
        ' the sixth always false.
        writer.WriteLine(relative_path)
        writer.WriteLine(proj_name)
        writer.WriteLine("")
        writer.WriteLine(master_filename)
        writer.WriteLine(proj_des)
        writer.WriteLine("false")
        ' An empty exe_name is replaced with a default, and the field keeps that default after the
        ' save.
        If exe_name = "" Then
            exe_name = "lorriros.exe"

        End If
        writer.WriteLine(exe_name)

        writer.WriteLine(run_add_cmd)
        writer.WriteLine(add_cmd)
        writer.Close()
    End Sub

    Public Sub save(ByVal all As Boolean, ByVal saveas As Boolean)
        If all Then
            Common_save_menu_Click(Nothing, Nothing)
            File1_Save_menu_Click(Nothing, Nothing)
            File2_save_menu_Click(Nothing, Nothing)
            File3_save_menu_Click(Nothing, Nothing)
            File4_Save_menu_Click(Nothing, Nothing)
            File5_save_menu_Click(Nothing, Nothing)
        Else
            If Not saveas Then
                ' For wf 6 and 7, and any value outside 0 to 5, no file is saved here.
                Select Case wf
                    Case 0
                        Common_save_menu_Click(Nothing, Nothing)
                    Case 1
                        File1_Save_menu_Click(Nothing, Nothing)
                    Case 2
                        File2_save_menu_Click(Nothing, Nothing)
                    Case 3
                        File3_save_menu_Click(Nothing, Nothing)
                    Case 4
                        File4_Save_menu_Click(Nothing, Nothing)
                    Case 5
                        File5_save_menu_Click(Nothing, Nothing)
                    Case 6

                    Case 7

                End Select
            End If
            If saveas Then
                Select Case wf
                    Case 6
                    Case 0
                        Common_save_as_menu_Click(Nothing, Nothing)
                    Case 1
                        File1_Save_As_Click(Nothing, Nothing)
                    Case 2
                        file2_save_as_menu_Click(Nothing, Nothing)
                    Case 3
                        File3_save_as_menu_Click(Nothing, Nothing)
                    Case 4
                        File4_save_as_Click(Nothing, Nothing)
                    Case 5
                        File5_save_as_menu_Click(Nothing, Nothing)
                End Select
            End If

        End If
        save_proj()
    End Sub

End Class
