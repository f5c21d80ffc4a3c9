''' <summary>
''' Runs timed setting sweeps on the device through Form1's controls. Each checked option ticks
''' Form1's enable boxes, then puts one table entry at a time into a Form1 combo box and calls
''' i2c_write so that setting is sent. Sweeps run one after another on the UI thread.
''' Local_Common.Sleep blocks between steps, and Application.DoEvents runs once per step so the
''' forms can still repaint.
''' </summary>
Public Class Form3
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dd1_on As Integer
        Dim dd2_on As Integer
        Dim dd3_on As Integer
        Dim dd1_soft As Integer
        Dim dd2_soft As Integer
        Dim dd3_soft As Integer
        ' Base pause in milliseconds. The soft sweeps use ten times this, 20 s.
        Dim wait_time As Integer = 2000
        ' Called before any sweep sets Form1's boxes.
        check_clear()
        If Radio_check_dd1v.Checked = True Then
            Form1.Check_dd1_on.Checked = True
            Form1.Check_dd1_level.Checked = True
            ' Entries 0 to 15 are written, with no pause after the last, so 16 writes take 15 ×
            ' 2000 ms = 30 s of sleep.
            For dd1_on = 0 To 15
                Application.DoEvents()
                ' The combo text is set before i2c_write so that each write carries this entry.
                Form1.Combo_dd1_level.Text = default_dd1_level(dd1_on)
                i2c_write()
                If dd1_on < 15 Then
                    Local_Common.Sleep(wait_time)
                End If
            Next
        End If
        If Radio_check_dd2v.Checked = True Then
            Form1.Check_dd2_on.Checked = True
            Form1.Check_dd2_level.Checked = True
            For dd2_on = 0 To 15
                Application.DoEvents()
                Form1.Combo_dd2_level.Text = default_dd2_level(dd2_on)
                i2c_write()
                If dd2_on < 15 Then
                    Local_Common.Sleep(wait_time)
                End If
            Next
        End If
        If Radio_check_dd3v.Checked = True Then
            Form1.Check_dd3_on.Checked = True
            Form1.Check_dd3_level.Checked = True
            ' Only entries 0 to 3 are used here: 4 writes and 3 pauses, 6 s of sleep.
            For dd3_on = 0 To 3
                Application.DoEvents()
                Form1.Combo_dd3_level.Text = default_dd3_level(dd3_on)
                i2c_write()
                If dd3_on < 3 Then
                    Local_Common.Sleep(wait_time)
                End If
            Next
        End If


        If Radio_check_dd1s.Checked = True Then
            Form1.Check_dd1_soft.Checked = True
            ' Runs n_dd1_soft + 1 cycles. Each entry is written with the output on and held 20 s.
            For dd1_soft = 0 To n_dd1_soft
                Application.DoEvents()
                Form1.Check_dd1_on.Checked = True
                Form1.Combo_dd1_soft.Text = default_dd1_soft(dd1_soft)
                i2c_write()
                Local_Common.Sleep(wait_time * 10)
                ' Unticking the box and writing again sends the off state while keeping this soft
                ' entry.
                Form1.Check_dd1_on.Checked = False
                i2c_write()
                ' The off wait is skipped after the last entry, so total sleep is (2 × n_dd1_soft
                ' + 1) × 20 s, for example 100 s when n_dd1_soft is 2.
                If dd1_soft < n_dd1_soft Then
                    Local_Common.Sleep(wait_time * 10)
                End If
            Next
        End If
        ' Same on/off cycle, driven by the second channel's table and count.
        If Radio_check_dd2s.Checked = True Then
            Form1.Check_dd2_soft.Checked = True
            For dd2_soft = 0 To n_dd2_soft
                Application.DoEvents()
                Form1.Check_dd2_on.Checked = True
                Form1.Combo_dd2_soft.Text = default_dd2_soft(dd2_soft)
                i2c_write()
                Local_Common.Sleep(wait_time * 10)
                Form1.Check_dd2_on.Checked = False
                i2c_write()
                If dd2_soft < n_dd2_soft Then
                    Local_Common.Sleep(wait_time * 10)
                End If
            Next
        End If
        If Radio_check_dd3s.Checked = True Then
            Form1.Check_dd3_soft.Checked = True
            For dd3_soft = 0 To n_dd3_soft
                Application.DoEvents()
                Form1.Check_dd3_on.Checked = True
                Form1.Combo_dd3_soft.Text = default_dd3_soft(dd3_soft)
                i2c_write()
                Local_Common.Sleep(wait_time * 10)
                Form1.Check_dd3_on.Checked = False
                i2c_write()
                If dd3_soft < n_dd3_soft Then
                    Local_Common.Sleep(wait_time * 10)
                End If
            Next
        End If
        ' Appears only after every selected sweep has finished, because the waits block this
        ' thread.
        MsgBox("FINISH!!")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
