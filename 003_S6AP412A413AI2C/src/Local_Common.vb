''' <summary>
''' Wrappers that block the calling thread or process pending window messages.
''' </summary>
Public Module Local_Common
    Public Sub Sleep(ByVal Sleep_Time As Integer)
        System.Threading.Thread.Sleep(Sleep_Time)
    End Sub
    Public Sub DoEvents()
        Application.DoEvents()
    End Sub

End Module
