''' <summary>
''' Builds a fixed version and release string and shows it in Form1's version label.
''' </summary>
Module Histry

    Sub check_soft_version()

        Dim version_vb As String
        Dim release_vb As String

        version_vb = "1.10." + "01"
        release_vb = "Feb,18,2015"

        Form1.Label_version.Text = "Software : " + version_vb + " (" + release_vb + ")"

    End Sub

End Module
