''' <summary>
''' Steps through preset settings for whichever checks are selected, changing the controls on Form1
''' and then calling i2c_write after each change. check_clear runs first. The blocks are then tested
''' in a fixed order: the dd1, dd2 and ldo levels, then the dd1, dd2 and ldo soft settings. Each
''' selected block first sets its enable checkboxes on Form1, then walks its default table from
''' index 0 to its count.
''' </summary>
Public Class Form3

    'パラメータチェック（自動生成関数）
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim wait_time As Integer

        ' wait_time is the pause between level writes; the soft-setting checks pause ten times as
        ' long, 20000.
        wait_time = 2000

        '確認パラメータクリア
        Call check_clear()

        If Radio_check_dd1v.Checked = True Then
            Form1.Check_dd1_on.Checked = True
            Form1.Check_dd1_level.Checked = True
            ' The bounds are inclusive, so an n_dd1_level of 3 gives four writes (indices 0 to 3),
            ' and the table needs n_dd1_level+1 entries.
            For i = 0 To n_dd1_level
                DoEvents()
                Form1.Combo_dd1_level.Text = default_dd1_level(i)
                '設定値、書込み
                i2c_write()
                ' There is no pause after the last value, so four writes have three pauses.
                If i < n_dd1_level Then
                    Sleep(wait_time)
                End If
            Next i
        End If

        If Radio_check_dd2v.Checked = True Then
            Form1.Check_dd2_on.Checked = True
            Form1.Check_dd2_level.Checked = True
            For i = 0 To n_dd2_level
                DoEvents()
                Form1.Combo_dd2_level.Text = default_dd2_level(i)
                '設定値、書込み
                i2c_write()
                If i < n_dd2_level Then
                    Sleep(wait_time)
                End If
            Next i
        End If

        If Radio_check_ldov.Checked = True Then
            Form1.Check_ldo_on.Checked = True
            Form1.Check_ldo_level.Checked = True
            For i = 0 To n_ldo_level
                DoEvents()
                Form1.Combo_ldo_level.Text = default_ldo_level(i)
                '設定値、書込み
                i2c_write()
                If i < n_ldo_level Then
                    Sleep(wait_time)
                End If
            Next i
        End If

        ' For each soft value, the output is switched on with that setting and written, held for
        ' wait_time*10, then switched off and written again. This leaves the output off when the
        ' loop ends.
        If Radio_check_dd1s.Checked = True Then
            Form1.Check_dd1_soft.Checked = True
            For i = 0 To n_dd1_soft
                DoEvents()
                ' The output is set on inside the loop because each pass ends with it cleared.
                Form1.Check_dd1_on.Checked = True
                Form1.Combo_dd1_soft.Text = default_dd1_soft(i)
                '設定値、書込み
                i2c_write()
                Sleep(wait_time * 10)
                Form1.Check_dd1_on.Checked = False
                '設定値、書込み
                i2c_write()
                If i < n_dd1_soft Then
                    Sleep(wait_time * 10)
                End If
            Next i
        End If

        If Radio_check_dd2s.Checked = True Then
            Form1.Check_dd2_soft.Checked = True
            For i = 0 To n_dd2_soft
                DoEvents()
                Form1.Check_dd2_on.Checked = True
                Form1.Combo_dd2_soft.Text = default_dd2_soft(i)
                '設定値、書込み
                i2c_write()
                Sleep(wait_time * 10)
                Form1.Check_dd2_on.Checked = False
                '設定値、書込み
                i2c_write()
                If i < n_dd2_soft Then
                    Sleep(wait_time * 10)
                End If
            Next i
        End If

        If Radio_check_ldos.Checked = True Then
            Form1.Check_ldo_soft.Checked = True
            For i = 0 To n_ldo_soft
                DoEvents()
                Form1.Check_ldo_on.Checked = True
                Form1.Combo_ldo_soft.Text = default_ldo_soft(i)
                '設定値、書込み
                i2c_write()
                Sleep(wait_time * 10)
                Form1.Check_ldo_on.Checked = False
                '設定値、書込み
                i2c_write()
                If i < n_ldo_soft Then
                    Sleep(wait_time * 10)
                End If
            Next i
        End If

        ' This shows after every selected block has run, or at once if no block was selected.
        MsgBox("FINISH!!")

    End Sub

    'フォーム閉じる（自動生成関数）
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
