''' <summary>
''' Pattern file dialog: Form1's SAVE and LOAD set its captions and data_check_mode, and Button1
''' hands the typed file name to data_save (1) or data_load (2), which close this form.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If data_check_mode = 1 Then
            Call data_save(Text_file_name.Text)
        End If
        If data_check_mode = 2 Then
            Call data_load(Text_file_name.Text)
        End If
    End Sub

End Class
