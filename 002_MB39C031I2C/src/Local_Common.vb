''' <summary>
''' Wraps message pumping and blocking the current thread for a given number of milliseconds.
''' </summary>
Module Local_Common

    Public Sub DoEvents()

        Application.DoEvents()

    End Sub

    Public Sub Sleep(ByVal Sleep_Time As Integer)

        System.Threading.Thread.Sleep(Sleep_Time)

    End Sub

End Module
