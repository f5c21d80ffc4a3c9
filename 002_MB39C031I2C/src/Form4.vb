Imports System.IO

Public Class Form4
    Private searched_path As String

    'ファイルサーチ（Button3）
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim file_a(), file As String
        Dim file_name As String
        Dim extension As String
        Dim s_right As Integer
        Dim s_left As Integer

        'ファイル数チェック
        file_a = file_search(Text_search_path.Text)
        searched_path = Text_search_path.Text
        ListBox1.Items.Clear()
        For Each file In file_a

            'フォルダーパスがあれば、切り離す
            s_right = InStrRev(file, Path.DirectorySeparatorChar)
            s_left = Len(file)
            ' With no separator InStrRev gives 0, so the whole string is kept as the name.
            file_name = Mid(file, s_right + 1, Len(file) - s_right)

            'ファイル名のみから、拡張子取得
            extension = Strings.Right(file_name, 4)

            '拡張子チェック dat
            If extension = ".dat" Then
                ListBox1.Items.Add(file_name)
            End If
        Next file

    End Sub

    'フォーム閉じる（Button2）
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    'ファイル実行（Button1）
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim File_list As String

        If ListBox1.SelectedIndex < 0 Then
            MsgBox("Please select the file.")
            Return
        End If

        ' The listed names are joined to the folder of the last search, not to the box as it is now.
        File_list = searched_path + "\" & ListBox1.Items.Item(ListBox1.SelectedIndex)
        active_manual(File_list)

    End Sub
    'フォームロード
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyDir As String
        ' The search folder starts at the working directory, replacing the designer text.
        MyDir = System.IO.Directory.GetCurrentDirectory()
        Text_search_path.Text = MyDir
    End Sub
    ''' <summary>
    ''' Wait and cycle fields are usable only while Repeat is checked; the panel starts disabled.
    ''' </summary>
    Private Sub Check_test_rep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_test_rep.CheckedChanged
        If Check_test_rep.Checked = True Then
            Panel1.Enabled = True
        End If
        If Check_test_rep.Checked = False Then
            Panel1.Enabled = False
        End If
    End Sub

End Class
