Imports System.IO

Public Class Form4
    Private searched_path As String

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    Dim files As String()
    Dim file_name, extension As String
    files = file_search(Text_search_path.Text)
    searched_path = Text_search_path.Text
    Dim searchHitIndex As Integer
    Dim LenString As Integer
    ListBox1.Items.Clear()
    For Each file_path As String In files
        ' Keeps the text after the last directory separator. For example, "C:\work\a.dat" gives 8,
        ' so Mid returns "a.dat".
        searchHitIndex = InStrRev(file_path, Path.DirectorySeparatorChar)
        LenString = Len(file_path)

        file_name = (Mid(file_path, searchHitIndex + 1, Len(file_path) - searchHitIndex))
        extension = Strings.Right(file_name, 4)
        ' The match is case-sensitive, so ".DAT" files are not listed.
        If extension = ".dat" Then
            ListBox1.Items.Add(file_name)
        End If

    Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim filename As String
        If ListBox1.SelectedIndex >= 0 Then
            ' The listed name is joined to the folder of the last search, not to the box as it is now.
            filename = searched_path & "\" & ListBox1.Items(ListBox1.SelectedIndex)
            active_manual(filename)
        Else
            MsgBox("Please select the file.")
        End If

    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the designer's default path when the form loads.
        Dim path = Directory.GetCurrentDirectory()

        Text_search_path.Text = path

    End Sub
End Class
