' Windows form that sets up a serial connection and builds register values from the user's
' choices. On load it tries to pick a COM port and runs firm_check only when one was chosen. It
' then shows OS and process bitness, fills the default tables, type list and PFM combos, applies
' defaults and checks start-up state. Each level or soft combo turns its selection's table index
' into an 8-bit binary string on a label. Checkboxes and radios recompute their data through
' dataset_30h and dataset_20h, and choosing a type presets the dd1 to dd3 levels before
' set_default runs again.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' check_app runs before any port, OS or table setup.
        check_app()

        Dim appCount As Integer
        ' UBound returns the highest index, so this is the count of processes sharing this
        ' program's name minus one; with a single running instance appCount is 0.
        appCount = UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName))

        ' 9999 means no port has been chosen yet; com_port is expected to replace it, and
        ' firm_check only runs if it did.
        com_select = 9999

        '                      ===== select COMM ======
        com_port()

        '                      ===== check firmware for restoration ======
        If com_select <> 9999 Then
            firm_check()
        End If


        '                        ===== xp,vista,seven,8 =====
        check_os_platform()

        '                              ===== 32bit , 64 bit =====
        If IntPtr.Size = 4 Then
            ' IntPtr.Size gives the bitness of this process, not of Windows. A 32-bit build on
            ' 64-bit Windows shows "32bit" here and " (64bit)" in the OS label.
            Label_winbit.Text = "32bit"
        ElseIf IntPtr.Size = 8 Then
            Label_winbit.Text = "64bit"
        End If

        If System.Environment.Is64BitOperatingSystem = True Then ' == 64 bit os windows
            ' OS_Platform was filled by check_os_platform just above, so that call must stay
            ' first; this only appends the bitness suffix, e.g. " (64bit)".
            OS_Platform = OS_Platform & " (64bit)"
        Else
            OS_Platform = OS_Platform & " (32bit)"
        End If

        Label_os_platform.Text = OS_Platform

        ' Sets set_type to index 0 before the tables and defaults are built; Combo_type_select
        ' later sets it to the chosen entry's index.
        set_type = 0

        ' The tables and combos are filled before set_default runs and before the combo handlers
        ' index into default_dd*_level and default_dd*_soft.
        default_table()
        default_type()
        default_combo_pfm()

        set_default()


        ' check_init_start runs here and again as the last step of loading, after checkbox_enable
        ' and check_soft_version.
        check_init_start() ' check cold start

        checkbox_enable()


        check_soft_version()

        check_init_start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 hands the current settings to i2c_write; this handler does no checking of its
        ' own.
        i2c_write()

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()
        ' check_app_close runs after Me.Close returns, still inside this click handler.
        check_app_close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        set_default()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        check_clear()
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        init_save()
    End Sub


    Private Sub Check_dd1_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_on.CheckedChanged
        ' Each of the four dd on/off checkboxes recomputes the same data through dataset_30h, so a
        ' change to any one of them rebuilds it from all four.
        dataset_30h()
    End Sub

    Private Sub Check_dd2_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_on.CheckedChanged
        dataset_30h()
    End Sub

    Private Sub Check_dd3_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd3_on.CheckedChanged
        dataset_30h()
    End Sub

    Private Sub Check_dd4_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd4_on.CheckedChanged
        dataset_30h()
    End Sub

    Private Sub Combo_dd1_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd1_level.SelectedIndexChanged

        Dim i As Integer = 0

        ' The position of the chosen text in default_dd1_level is the register code, e.g. entry 10
        ' is written as "00001010". The loop runs to the table's last index. If nothing matches,
        ' the label keeps its previous value.
        For i = 0 To n_dd1_level
            If Combo_dd1_level.Text = default_dd1_level(i) Then

                Label_write_dd1_level.Text = dec2bin(i, 8)

                Exit For
            End If


        Next

    End Sub

    Private Sub Combo_dd2_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd2_level.SelectedIndexChanged


        Dim i As Integer = 0

        ' Same lookup as dd1: the table position of the chosen text becomes the 8-bit string,
        ' searched up to n_dd2_level.
        For i = 0 To n_dd2_level
            If Combo_dd2_level.Text = default_dd2_level(i) Then

                Label_write_dd2_level.Text = dec2bin(i, 8)


                Exit For
            End If

        Next

    End Sub

    Private Sub Combo_dd3_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd3_level.SelectedIndexChanged

        Dim i As Integer = 0

        For i = 0 To n_dd3_level
            If Combo_dd3_level.Text = default_dd3_level(i) Then

                Label_write_dd3_level.Text = dec2bin(i, 8)


                Exit For
            End If

        Next

    End Sub

    Private Sub Combo_dd4_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd4_level.SelectedIndexChanged

        Dim i As Integer = 0

        For i = 0 To n_dd4_level
            ' Same lookup for dd4, bounded by n_dd4_level; an unmatched text leaves
            ' Label_write_dd4_level unchanged.
            If Combo_dd4_level.Text = default_dd4_level(i) Then

                Label_write_dd4_level.Text = dec2bin(i, 8)


                Exit For
            End If

        Next

    End Sub

    Private Sub Combo_dd1_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd1_soft.SelectedIndexChanged

        Dim i As Integer = 0

        ' Soft values use the same mapping as the levels: the table index, e.g. 3, is shown as
        ' "00000011".
        For i = 0 To n_dd1_soft
            If Combo_dd1_soft.Text = default_dd1_soft(i) Then

                Label_write_dd1_soft.Text = dec2bin(i, 8)


                Exit For
            End If

        Next
    End Sub

    Private Sub Combo_dd2_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd2_soft.SelectedIndexChanged

        Dim i As Integer = 0

        For i = 0 To n_dd2_soft
            If Combo_dd2_soft.Text = default_dd2_soft(i) Then

                Label_write_dd2_soft.Text = dec2bin(i, 8)


                Exit For
            End If

        Next
    End Sub

    Private Sub Combo_dd3_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd3_soft.SelectedIndexChanged

        Dim i As Integer = 0

        For i = 0 To n_dd3_soft
            If Combo_dd3_soft.Text = default_dd3_soft(i) Then

                Label_write_dd3_soft.Text = dec2bin(i, 8)


                Exit For
            End If

        Next
    End Sub

    Private Sub Combo_dd4_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd4_soft.SelectedIndexChanged

        Dim i As Integer = 0

        For i = 0 To n_dd4_soft
            If Combo_dd4_soft.Text = default_dd4_soft(i) Then

                Label_write_dd4_soft.Text = dec2bin(i, 8)


                Exit For
            End If

        Next
    End Sub

    Private Sub Radio_dd1_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd1_pfm.CheckedChanged

        ' CheckedChanged fires both when a radio becomes checked and when it becomes unchecked, so
        ' one switch between PFM and PWM can run dataset_20h twice. It has to give the same result
        ' from the final radio states.
        dataset_20h()
    End Sub

    Private Sub Radio_dd1_pwm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd1_pwm.CheckedChanged
        dataset_20h()
    End Sub

    Private Sub Radio_dd2_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd2_pfm.CheckedChanged
        dataset_20h()
    End Sub

    Private Sub Radio_dd2_pwm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd2_pwm.CheckedChanged
        dataset_20h()
    End Sub

    Private Sub Combo_type_select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_type_select.SelectedIndexChanged

        Dim i As Integer


        For i = 0 To n_type

            ' set_type becomes the position of the chosen text in default_type_select. If no entry
            ' matches, set_type keeps its previous value.
            If Combo_type_select.Text = default_type_select(i) Then

                set_type = i
                Exit For

            End If

        Next

        ' Each listed type presets three table indices. dd1 steps 10, 15, 20, 25 by group, and dd2
        ' cycles 3, 6, 12 within a group. dd3 is 5 in every listed case, e.g. "0A8" gives 20, 6,
        ' 5. A type not listed leaves all three as they were.
        Select Case Combo_type_select.Text
            Case "018"

                set_dd1_level = 10
                set_dd2_level = 3
                set_dd3_level = 5

            Case "028"

                set_dd1_level = 10
                set_dd2_level = 6
                set_dd3_level = 5

            Case "038"

                set_dd1_level = 10
                set_dd2_level = 12
                set_dd3_level = 5

            Case "058"

                set_dd1_level = 15
                set_dd2_level = 3
                set_dd3_level = 5

            Case "068"

                set_dd1_level = 15
                set_dd2_level = 6
                set_dd3_level = 5

            Case "078"

                set_dd1_level = 15
                set_dd2_level = 12
                set_dd3_level = 5

            Case "098"

                set_dd1_level = 20
                set_dd2_level = 3
                set_dd3_level = 5

            Case "0A8"

                set_dd1_level = 20
                set_dd2_level = 6
                set_dd3_level = 5

            Case "0B8"

                set_dd1_level = 20
                set_dd2_level = 12
                set_dd3_level = 5

            Case "0D8"

                set_dd1_level = 25
                set_dd2_level = 3
                set_dd3_level = 5

            Case "0E8"

                set_dd1_level = 25
                set_dd2_level = 6
                set_dd3_level = 5

            Case "0F8"

                set_dd1_level = 25
                set_dd2_level = 12
                set_dd3_level = 5
        End Select

        ' The labels show the table entries at the preset indices. For "058", Label_dd1_type shows
        ' default_dd1_level(15) and Label_dd2_type shows default_dd2_level(3).
        Label_dd1_type.Text = default_dd1_level(set_dd1_level)
        Label_dd2_type.Text = default_dd2_level(set_dd2_level)
        Label_dd3_type.Text = default_dd3_level(set_dd3_level)

        ' set_default runs last, after set_type and the three preset levels have been assigned.
        set_default()

    End Sub

End Class
