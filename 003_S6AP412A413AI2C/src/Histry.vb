''' <summary>
''' Writes a fixed version and update text into Form1's version label.
''' </summary>
Module Histry
    Public Sub check_soft_version()
        Dim ver As String
        Dim update As String
        update = "Feb,18,2015"
        ver = "0.11.01"

        Form1.Label_version.Text = "Software : " & ver & " (" & update & ")"
    End Sub
End Module
