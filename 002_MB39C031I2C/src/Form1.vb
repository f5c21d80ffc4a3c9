''' <summary>
''' Main window of a tool that prepares register values for an MB39C031 device reached over an I2C
''' link through a serial port. Loading the form detects the port, checks the firmware, shows OS
''' details, then builds and applies defaults in a fixed order. Each combo box turns the chosen text
''' into its index in a Default_main table and shows that index as an 8-digit binary string in a
''' write label. Checkbox and radio handlers hand all further work to Default_main, Module_FM3 and
''' FM3_Control, which share state through their public fields.
''' </summary>
Public Class Form1
    Public combo_level() As ComboBox
    Public combo_soft() As ComboBox
    Public check_on() As CheckBox
    Public Label_write() As Label
    Public Label_read() As Label

#Region "Form　Load"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Module_FM3.check_app()

        ' UBound returns the highest index, not the count: with only this instance running the
        ' value is 0, and with two it is 1.
        Dim process_count As Integer = UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName))

        ' 9999 marks "no port"; firm_check runs only when com_port has replaced it with a real
        ' selection.
        FM3_Control.com_select = 9999
        FM3_Control.com_port()
        If FM3_Control.com_select <> 9999 Then FM3_Control.firm_check()

        Call Local_Function.check_os_platform()
        ' IntPtr.Size gives the bitness of this process, while the check below gives the bitness
        ' of the OS. A 32-bit build on a 64-bit Windows therefore shows "32bit" here and "(64bit)"
        ' in the OS text.
        If IntPtr.Size = 4 Then
            Label_winbit.Text = "32bit"
        ElseIf (IntPtr.Size = 8) Then
            Label_winbit.Text = "64bit"
        End If
        If Environment.Is64BitOperatingSystem Then
            Local_Function.OS_Platform = Local_Function.OS_Platform + " (64bit)"
        Else
            Local_Function.OS_Platform = Local_Function.OS_Platform + " (32bit)"
        End If
        Label_os_platform.Text = Local_Function.OS_Platform

        ' Type index 0 is selected before the tables and type list are built and the defaults are
        ' applied. set_default runs after default_table and default_type, and checkbox_enable runs
        ' after set_default, so enable states follow the restored check states.
        Default_main.set_type = 0

        Default_main.default_table()
        Default_main.default_type()
        Default_main.set_default()

        Call Module_FM3.check_init_start()

        Default_main.checkbox_enable()

        Call Histry.check_soft_version()

    End Sub
#End Region

#Region "Button Control"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Module_FM3.i2c_write()
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Close raises the closing events and returns, so check_app_close still runs after the
        ' form starts closing.
        Call Me.Close()
        Call Module_FM3.check_app_close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Default_main.set_default()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Default_main.check_clear()
    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Call Module_FM3.init_save()

    End Sub

#End Region

#Region "Check_on Control"

    ''' <summary>
    ''' All three on/off checkboxes call the same dataset_30h, so any change rebuilds the whole
    ''' value from every checkbox, not just the one that changed.
    ''' </summary>
    Private Sub Check_dd1_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_on.CheckedChanged
        Call Default_main.dataset_30h()
    End Sub

    Private Sub Check_dd2_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_on.CheckedChanged
        Call Default_main.dataset_30h()
    End Sub

    Private Sub Check_ldo_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_ldo_on.CheckedChanged
        Call Default_main.dataset_30h()
    End Sub



#End Region

#Region "Combo_level Control"
    Private Sub Combo_dd1_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd1_level.SelectedIndexChanged
        Dim k As Integer

        ' The bound n_dd1_level is inclusive. The table index k, not the shown text, goes to
        ' DEC2BIN with 8 as its second argument. If no entry matches, the label keeps its previous
        ' value.
        For k = 0 To Default_main.n_dd1_level

            If (Combo_dd1_level.Text = Default_main.default_dd1_level(k)) Then
                Label_write_dd1_level.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

    Private Sub Combo_dd2_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd2_level.SelectedIndexChanged
        Dim k As Integer

        ' Same lookup as for dd1, using the dd2 level table and count.
        For k = 0 To Default_main.n_dd2_level

            If (Combo_dd2_level.Text = Default_main.default_dd2_level(k)) Then
                Label_write_dd2_level.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

    Private Sub Combo_ldo_level_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_ldo_level.SelectedIndexChanged
        Dim k As Integer

        ' Same lookup, using the ldo level table and count.
        For k = 0 To Default_main.n_ldo_level

            If (Combo_ldo_level.Text = Default_main.default_ldo_level(k)) Then
                Label_write_ldo_level.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Combo_soft Control"

    Private Sub Combo_dd1_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd1_soft.SelectedIndexChanged
        Dim k As Integer

        ' Soft combos use the same text-to-index lookup against their own soft tables.
        For k = 0 To Default_main.n_dd1_soft

            If (Combo_dd1_soft.Text = Default_main.default_dd1_soft(k)) Then
                Label_write_dd1_soft.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

    Private Sub Combo_dd2_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd2_soft.SelectedIndexChanged
        Dim k As Integer

        For k = 0 To Default_main.n_dd2_soft

            If (Combo_dd2_soft.Text = Default_main.default_dd2_soft(k)) Then
                Label_write_dd2_soft.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

    Private Sub Combo_ldo_soft_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_ldo_soft.SelectedIndexChanged
        Dim k As Integer

        For k = 0 To Default_main.n_ldo_soft

            If (Combo_ldo_soft.Text = Default_main.default_ldo_soft(k)) Then
                Label_write_ldo_soft.Text = Local_Function.DEC2BIN(k, 8)
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Radio_set Control"
    ''' <summary>
    ''' Switching a pfm/pwm pair unchecks one button and checks the other, and both raise
    ''' CheckedChanged. As a result, dataset_20h runs twice for one user change.
    ''' </summary>
    Private Sub Radio_dd1_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd1_pfm.CheckedChanged
        Call Default_main.dataset_20h()
    End Sub

    Private Sub Radio_dd1_pwm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd1_pwm.CheckedChanged
        Call Default_main.dataset_20h()
    End Sub

    Private Sub Radio_dd2_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd2_pfm.CheckedChanged
        Call Default_main.dataset_20h()
    End Sub

    Private Sub Radio_dd2_pwm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_dd2_pwm.CheckedChanged
        Call Default_main.dataset_20h()
    End Sub
#End Region

#Region "Combo Type Control"
    Private Sub Combo_type_select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_type_select.SelectedIndexChanged
        Dim k As Integer

        ' If no entry matches the text, set_type keeps its earlier value.
        For k = 0 To Default_main.n_type

            If (Combo_type_select.Text = Default_main.default_type_select(k)) Then
                Default_main.set_type = k
                Exit For
            End If
        Next

        Dim type_dd1_soft, type_dd2_soft, type_ldo_soft As Integer
        ' The "MB39C031-" prefix is removed, and the next three characters become the dd1, dd2 and
        ' ldo digits by implicit string-to-Integer conversion. For example, "MB39C031-231" gives
        ' 2, 3, 1, which selects dd1 level 5, dd2 level 6 and ldo level 1. A non-digit or missing
        ' character makes the conversion throw.
        type_dd1_soft = Mid(Replace(Combo_type_select.Text, "MB39C031-", ""), 1, 1)
        type_dd2_soft = Mid(Replace(Combo_type_select.Text, "MB39C031-", ""), 2, 1)
        type_ldo_soft = Mid(Replace(Combo_type_select.Text, "MB39C031-", ""), 3, 1)

        ' Only digits 1–4 are mapped; any other digit leaves set_dd1_level at its previous value.
        If (type_dd1_soft = 1) Then Default_main.set_dd1_level = 0
        If (type_dd1_soft = 2) Then Default_main.set_dd1_level = 5
        If (type_dd1_soft = 3) Then Default_main.set_dd1_level = 10
        If (type_dd1_soft = 4) Then Default_main.set_dd1_level = 15

        If (type_dd2_soft = 1) Then Default_main.set_dd2_level = 0
        If (type_dd2_soft = 2) Then Default_main.set_dd2_level = 3
        If (type_dd2_soft = 3) Then Default_main.set_dd2_level = 6
        If (type_dd2_soft = 4) Then Default_main.set_dd2_level = 12

        ' Only 1 and 2 are mapped for ldo; other digits keep the earlier set_ldo_level.
        If (type_ldo_soft = 1) Then Default_main.set_ldo_level = 1
        If (type_ldo_soft = 2) Then Default_main.set_ldo_level = 3

        ' Each label shows the table entry at the index just chosen, so the index must lie within
        ' that table.
        Label_dd1_type.Text = Default_main.default_dd1_level(Default_main.set_dd1_level)
        Label_dd2_type.Text = Default_main.default_dd2_level(Default_main.set_dd2_level)
        Label_ldo_type.Text = Default_main.default_ldo_level(Default_main.set_ldo_level)

        ' This runs after the three set_*_level fields are updated, so set_default sees the values
        ' for the new type.
        Default_main.set_default()

    End Sub

    Private Sub Check_addsel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_addsel.CheckedChanged
        ' The two slave address strings differ only in the last bit: checked ends in 1, unchecked
        ' in 0.
        If Check_addsel.Checked = True Then
            Label_slave.Text = "0101111"
        End If
        If Check_addsel.Checked = False Then
            Label_slave.Text = "0101110"
        End If
    End Sub
#End Region

#Region "Checkbox Control"
    ''' <summary>
    ''' All seven checkbox handlers in this region call checkbox_enable, which re-evaluates the
    ''' whole enable state rather than just the changed box.
    ''' </summary>
    Private Sub Check_dd1_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_level.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_dd2_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_level.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_ldo_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_ldo_level.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_dd1_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_soft.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_dd2_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_soft.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_ldo_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_ldo_soft.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub

    Private Sub Check_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_pfm.CheckedChanged
        Call Default_main.checkbox_enable()
    End Sub


#End Region


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Combo_comport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_comport.SelectedIndexChanged
        ' The port choice is handed to FM3_Control whenever the combo selection changes, including
        ' changes made in code.
        FM3_Control.com_port_select()
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Form2 is opened through its default instance, so repeated clicks reuse the same form
        ' object while it stays open.
        Form2.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Form3.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' com_port sets com_select to 9999 first, so the firmware check runs only for a port it
        ' finds.
        FM3_Control.com_port()
        If FM3_Control.com_select <> 9999 Then FM3_Control.firm_check()
    End Sub

    ''' <summary>
    ''' The handler name does not match its control; it is wired to Button_test1.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_test1.Click
        Form4.Show()
    End Sub


    Private Sub Label_write_com_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_write_com.Click

    End Sub
End Class
