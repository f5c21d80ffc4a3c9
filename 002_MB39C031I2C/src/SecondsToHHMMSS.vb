''' <summary>
''' Prints TimeSpan text to the console: 1000 seconds shows as 00:16:40, and spans of 24 hours or
''' more gain a day part, such as 1.01:00:00 for 25 hours. Environment.TickCount, the milliseconds
''' since system start, is shown the same way.
''' </summary>
Public Module SecondsToHHMMSS

    Sub sub_time()

        Dim compute_date As Date
        Dim target_time As Integer

        Dim temp_time As String
        Dim ticks_time As String

        Dim temp_value As Integer

        compute_date = Date.Parse("08:10")

        target_time = 1000
        Dim time_span As TimeSpan = New TimeSpan(0, 0, target_time)
        temp_time = time_span.ToString()
        Console.WriteLine(temp_time)

        time_span = New TimeSpan(23, 0, 0)
        Console.WriteLine(time_span)
        time_span = New TimeSpan(24, 0, 0)
        Console.WriteLine(time_span)

        time_span = New TimeSpan(25, 0, 0)
        Console.WriteLine(time_span)

        temp_value = Environment.TickCount

        time_span = New TimeSpan(0, 0, 0, 0, temp_value)

        ticks_time = time_span.ToString()
        Console.WriteLine(ticks_time)

    End Sub

End Module
