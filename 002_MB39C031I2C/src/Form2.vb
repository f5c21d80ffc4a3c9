''' <summary>
''' Lets the user switch four LEDs on or off, blink one of them, or turn them all off. Each handler
''' passes FM3_Control a channel number from 1 to 4, matching the controls named 102 to 105, plus a
''' state or blink settings. The form keeps no state of its own, so each button works independently.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'led control
        If (Check_led102.Checked = True) Then
            Call FM3_Control.led_control(1, 1)
        End If

        ' With this second test, each checkbox makes exactly one call: state 1 when checked, 0
        ' otherwise. All four LEDs are therefore re-sent on every press.
        If (Check_led102.Checked = False) Then
            Call FM3_Control.led_control(1, 0)
        End If

        'led control
        If (Check_led103.Checked = True) Then
            Call FM3_Control.led_control(2, 1)
        End If

        If (Check_led103.Checked = False) Then
            Call FM3_Control.led_control(2, 0)
        End If

        'led control
        If (Check_led104.Checked = True) Then
            Call FM3_Control.led_control(3, 1)
        End If

        If (Check_led104.Checked = False) Then
            Call FM3_Control.led_control(3, 0)
        End If

        'led control
        If (Check_led105.Checked = True) Then
            Call FM3_Control.led_control(4, 1)
        End If

        If (Check_led105.Checked = False) Then
            Call FM3_Control.led_control(4, 0)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer

        'led control
        For i = 1 To 4

            ' Sends state 0 to channels 1 through 4 in turn.
            Call FM3_Control.led_control(i, 0)

        Next i
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim blink_count As Integer  'execute repert
        Dim blink_time As Integer  'blink time (mS)

        ' Val reads the leading number and gives 0 for non-numeric or empty text, so an empty box
        ' passes 0. A value like "2.7" is rounded to 3 when stored in the Integer.
        blink_count = Val(Text_ledrep.Text)
        blink_time = Val(Text_led_wait.Text)

        ' Each checked radio button triggers its own blink call, using the same count and time.
        If (Radio_led102.Checked = True) Then
            Call FM3_Control.led_brink(1, blink_count, blink_time)
        End If

        If (Radio_led103.Checked = True) Then
            Call FM3_Control.led_brink(2, blink_count, blink_time)
        End If

        If (Radio_led104.Checked = True) Then
            Call FM3_Control.led_brink(3, blink_count, blink_time)
        End If

        If (Radio_led105.Checked = True) Then
            Call FM3_Control.led_brink(4, blink_count, blink_time)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Every LED is sent state 0 before the form closes, so none is left lit.
        Call FM3_Control.led_control(1, 0)
        Call FM3_Control.led_control(2, 0)
        Call FM3_Control.led_control(3, 0)
        Call FM3_Control.led_control(4, 0)
        Me.Close()
    End Sub
End Class
