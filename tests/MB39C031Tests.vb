''' <summary>002 (MB39C031I2C), through its own default instances against the board stand-in.</summary>
Public Class MB39C031Tests

    ''' <summary>
    ''' Each test gets a fresh Form1 from My.Forms, because Bench disposes the old window. Read it
    ''' only on the UI thread.
    ''' </summary>
    Private ReadOnly Property Main As MB39C031_I2C.Form1
        Get
            Return MB39C031_I2C.My.Forms.Form1
        End Get
    End Property

    <Fact>
    Public Sub Start_without_a_board_opens_the_window_with_its_types_and_version()
        ' With Nothing there is no board and no COM5 link, so the port box stays empty while the
        ' window still opens.
        Using bench As New Bench(Nothing)
            ' Show and the checks are split into two Run calls, so work the window posts to the UI
            ' thread while showing has run before the checks.
            bench.Run(Sub() Main.Show())
            bench.Run(Sub()
                          Assert.Equal(32, Main.Combo_type_select.Items.Count)
                          Assert.Equal("MB39C031-111", Main.Combo_type_select.Text)
                          Assert.Equal("Software : 1.10.01 (Feb,18,2015)", Main.Label_version.Text)
                          Assert.Equal(0, Main.Combo_comport.Items.Count)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Start_finds_the_board_port_and_firmware_and_loads_the_settings_file()
        Using bench As New Bench("2E")
            ' The settings file sets the type, ADDSEL and the DD1 soft-start time; the other
            ' values come from the type's defaults.
            IO.File.WriteAllLines("default_39c031.ini", {"*DEFAULT", "ADDSEL:True", "MB_TYPE:MB39C031-231", "DD1_SOFT: 9.0mS"})
            bench.Run(Sub() Main.Show())
            bench.Run(Sub()
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          ' com_select holds the chosen port's number, 5 for COM5.
                          Assert.Equal(5, MB39C031_I2C.FM3_Control.com_select)
                          Assert.Equal("Firmware : 1.00.00 (Dec,15,2026)", Main.Label_firm_version.Text)
                          Assert.EndsWith(If(Environment.Is64BitOperatingSystem, "(64bit)", "(32bit)"), Main.Label_os_platform.Text)
                          Assert.Equal(If(IntPtr.Size = 8, "64bit", "32bit"), Main.Label_winbit.Text)
                          Assert.Equal("MB39C031-231", Main.Combo_type_select.Text)
                          ' 1.10V is the default DD1 level for type 231 (the settings test shows
                          ' the same value). 9.0mS becomes soft-start code 00001010.
                          Assert.Equal("1.10V", Main.Combo_dd1_level.Text)
                          Assert.Equal("00001010", Main.Label_write_dd1_soft.Text)
                          ' ADDSEL:True sets the lowest bit of the 7-bit address, giving 0101111
                          ' (2F).
                          Assert.Equal("0101111", Main.Label_slave.Text)
                      End Sub)
            Assert.Contains("VER?", bench.Log)
        End Using
    End Sub

    <Fact>
    Public Sub Start_with_a_version_reply_without_its_date_reports_the_board_unconfirmed()
        ' An empty slave string answers every address, but the script takes the board's place. It
        ' reads each CR-ended command, writes it to stderr for board.log, and answers every
        ' command with a version line that has no date.
        Using bench As New Bench("", "while IFS= read -r -d $'\r' command; do echo ""$command"" >&2; printf 'Ver 1.00.00\r\n'; done")
            bench.Run(Sub() Main.Show())
            ' A version answer without its date leaves the firmware label at zeros and brings up
            ' exactly one error message.
            bench.Run(Sub() Assert.Equal("Firmware : 0.00.00 (xxx,xx,xxxx)", Main.Label_firm_version.Text))
            Assert.Equal({"FM3 Communication Error !"}, Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_give_the_register_codes_address_and_enabled_rows()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' Choosing type 231 sets the three type labels and the DD1 level combo
                          ' to that type's values; 1.10V is code 00000101.
                          Main.Combo_type_select.Text = "MB39C031-231"
                          Assert.Equal("1.10V", Main.Label_dd1_type.Text)
                          Assert.Equal("1.50V", Main.Label_dd2_type.Text)
                          Assert.Equal("2.85V", Main.Label_ldo_type.Text)
                          Assert.Equal("1.10V", Main.Combo_dd1_level.Text)
                          Assert.Equal("00000101", Main.Label_write_dd1_level.Text)

                          Main.Combo_dd2_level.Text = "1.80V"
                          Main.Combo_ldo_level.Text = "3.30V"
                          Main.Combo_ldo_soft.Text = "14.3mS"
                          ' 1.80V gives DD2 code 00001100, 3.30V gives LDO code 00000011, and
                          ' 14.3mS gives soft-start code 00000000.
                          Assert.Equal("00001100", Main.Label_write_dd2_level.Text)
                          Assert.Equal("00000011", Main.Label_write_ldo_level.Text)
                          Assert.Equal("00000000", Main.Label_write_ldo_soft.Text)

                          Main.Radio_dd2_pfm.Checked = True
                          ' PFM on DD2 sets bit 1 (00000010). DD1 on and LDO on set bits 0 and 2
                          ' (00000101).
                          Assert.Equal("00000010", Main.Label_write_pfm.Text)
                          Main.Check_dd1_on.Checked = True
                          Main.Check_ldo_on.Checked = True
                          Assert.Equal("00000101", Main.Label_write_on.Text)

                          Main.Check_addsel.Checked = True
                          ' ADDSEL moves the address between 0101110 (2E) and 0101111 (2F).
                          Assert.Equal("0101111", Main.Label_slave.Text)
                          Main.Check_addsel.Checked = False
                          Assert.Equal("0101110", Main.Label_slave.Text)

                          ' A soft-start combo and its read label are enabled only while their
                          ' check box is on, and the PFM radios only while Check_pfm is on.
                          Assert.False(Main.Combo_dd2_soft.Enabled)
                          Main.Check_dd2_soft.Checked = True
                          Assert.True(Main.Combo_dd2_soft.Enabled)
                          Assert.True(Main.Label_read_dd2_soft.Enabled)
                          Main.Check_pfm.Checked = True
                          Assert.True(Main.Radio_dd1_pfm.Enabled)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_writes_the_checked_registers_and_30h_and_reads_them_back()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' DD1 level and PFM are checked but the on register has no box of its
                          ' own. Register 30 is written anyway, with 01 because DD1 is on.
                          Main.Check_dd1_level.Checked = True
                          Main.Combo_dd1_level.Text = "1.10V"
                          Main.Check_pfm.Checked = True
                          Main.Radio_dd2_pfm.Checked = True
                          Main.Check_dd1_on.Checked = True
                          Main.Button1.PerformClick()
                          ' Register 01 was not checked, so its ack label stays empty.
                          Assert.Equal("0", Main.Label_w00h_ack.Text)
                          Assert.Equal("00000101", Main.Label_read_dd1_level.Text)
                          Assert.Equal("0", Main.Label_r00h_ack.Text)
                          Assert.Equal("00000010", Main.Label_read_pfm.Text)
                          Assert.Equal("00000001", Main.Label_read_on.Text)
                          Assert.Equal("", Main.Label_w01h_ack.Text)
                          Assert.Equal("Communication Complete", Main.Label_write_com.Text)
                      End Sub)
            ' Each write is followed by a read of the same register, in the order 00, 20, 30. A
            ' run that succeeds ends with P3AL.
            bench.Received("W2E0005", "R2E00", "W2E2002", "R2E20", "W2E3001", "R2E30", "P3AL")
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_to_the_address_no_chip_answers_ends_in_red_acks_and_an_error()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' ADDSEL gives address 2F, which the board does not answer. Only
                          ' register 30 is tried, and both of its acks show 4 in red.
                          Main.Check_addsel.Checked = True
                          Main.Button1.PerformClick()
                          Assert.Equal("4", Main.Label_w30h_ack.Text)
                          Assert.Equal(Color.Red, Main.Label_w30h_ack.ForeColor)
                          Assert.Equal("4", Main.Label_r30h_ack.Text)
                          Assert.Equal("Communication Error", Main.Label_write_com.Text)
                          Assert.Equal(Color.Red, Main.Label_write_com.ForeColor)
                      End Sub)
            ' A run that fails ends with P3AH, where the run above that succeeded ends with P3AL.
            bench.Received("W2F3000", "R2F30", "P3AH")
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_without_a_board_port_stops_at_the_message()
        Using bench As New Bench(Nothing)
            bench.Run(Sub()
                          Main.Show()
                          ' With no port, Button1 stops at a message before anything is written,
                          ' so the 30h ack label stays empty.
                          Main.Button1.PerformClick()
                          Assert.Equal("", Main.Label_w30h_ack.Text)
                      End Sub)
            Assert.Contains(Ui.Messages, Function(text) text.Contains("cannot be confirmed"))
        End Using
    End Sub

    <Fact>
    Public Sub Default_load_restores_the_type_levels_and_select_clear_clears_the_boxes()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          Main.Combo_dd1_level.Text = "1.30V"
                          Main.Combo_dd2_soft.Text = "13.4mS"
                          ' Button3 loads the defaults of the selected type, which puts DD1 back
                          ' at 1.00V and the DD2 soft-start code at 00000001.
                          Main.Button3.PerformClick()
                          Assert.Equal("1.00V", Main.Combo_dd1_level.Text)
                          Assert.Equal("00000001", Main.Label_write_dd2_soft.Text)

                          Main.Check_dd1_level.Checked = True
                          Main.Check_pfm.Checked = True
                          Main.Check_ldo_on.Checked = True
                          ' Button4 unchecks every register box, disables the combos those boxes
                          ' control, and clears the on code.
                          Main.Button4.PerformClick()
                          Assert.False(Main.Check_dd1_level.Checked)
                          Assert.False(Main.Check_pfm.Checked)
                          Assert.False(Main.Combo_dd1_level.Enabled)
                          Assert.Equal("00000000", Main.Label_write_on.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Default_save_is_loaded_at_the_next_start_with_the_last_save_winning()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          Main.Combo_type_select.Text = "MB39C031-111"
                          ' Button5 writes default_39c031.ini each time it is pressed, so the
                          ' second save, type 442, replaces the first.
                          Main.Button5.PerformClick()
                          Main.Combo_type_select.Text = "MB39C031-442"
                          Main.Check_addsel.Checked = True
                          Main.Combo_ldo_soft.Text = " 4.5mS"
                          Main.Radio_dd2_pfm.Checked = True
                          Main.Button5.PerformClick()
                          ' Disposing the window makes the next Main a new Form1, which reads the
                          ' saved file when shown.
                          Main.Dispose()
                      End Sub)
            Assert.Contains("MB_TYPE:MB39C031-442", IO.File.ReadAllText("default_39c031.ini"))
            bench.Run(Sub()
                          Main.Show()
                          Assert.Equal("MB39C031-442", Main.Combo_type_select.Text)
                          ' 1.30V is type 442's DD1 default. The leading space in " 4.5mS" is part
                          ' of the item text and has to match it.
                          Assert.Equal("1.30V", Main.Combo_dd1_level.Text)
                          Assert.Equal(" 4.5mS", Main.Combo_ldo_soft.Text)
                          Assert.True(Main.Radio_dd2_pfm.Checked)
                          Assert.Equal("00000010", Main.Label_write_pfm.Text)
                          Assert.Equal("0101111", Main.Label_slave.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Port_search_lists_the_ports_and_the_combo_chooses_one()
        Using bench As New Bench("2E")
            bench.Run(Sub() Main.Show())
            IO.File.WriteAllText("COM3", "")
            bench.Run(Sub()
                          ' Button8 finds COM3 and the COM5 link, and keeps COM5 selected.
                          Main.Button8.PerformClick()
                          Assert.Equal(2, Main.Combo_comport.Items.Count)
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          ' With index 0 selected, com_select becomes 3 for the COM3 file.
                          Main.Combo_comport.SelectedIndex = 0
                          Assert.Equal(3, MB39C031_I2C.FM3_Control.com_select)
                          ' With COM3 now selected, the LED dialog's Button1 puts no P3A command
                          ' on the board.
                          MB39C031_I2C.My.Forms.Form2.Show()
                          MB39C031_I2C.My.Forms.Form2.Button1.PerformClick()
                      End Sub)
            Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(bench.Log, "VER\?").Count)
            Assert.DoesNotContain("P3A", bench.Log)
            ' The whole run leaves four message boxes.
            Assert.Equal(4, Ui.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Led_dialog_switches_and_blinks_the_board_leds()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          MB39C031_I2C.My.Forms.Form2.Show()
                          ' Button1 sends one command per LED, in the order P3A to P3D. Checked
                          ' LEDs get H, so checking 102 and 104 gives P3AH and P3CH, and the
                          ' others get L.
                          MB39C031_I2C.My.Forms.Form2.Check_led102.Checked = True
                          MB39C031_I2C.My.Forms.Form2.Check_led104.Checked = True
                          MB39C031_I2C.My.Forms.Form2.Button1.PerformClick()
                          ' Button3 blinks the LED chosen by the radio button (103, which is P3B)
                          ' Text_ledrep times. Each blink is an H then an L, with Text_led_wait
                          ' between them.
                          MB39C031_I2C.My.Forms.Form2.Radio_led103.Checked = True
                          MB39C031_I2C.My.Forms.Form2.Text_ledrep.Text = "2"
                          MB39C031_I2C.My.Forms.Form2.Text_led_wait.Text = "10"
                          MB39C031_I2C.My.Forms.Form2.Button3.PerformClick()
                      End Sub)
            bench.Received("P3AH", "P3BL", "P3CH", "P3DL", "P3BH", "P3BL", "P3BH", "P3BL")
        End Using
    End Sub

    <Fact>
    Public Sub Check_dialog_steps_the_ldo_levels_through_the_board()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          MB39C031_I2C.My.Forms.Form3.Show()
                          ' With the LDO-voltage check chosen, Button1 writes register 02 with the
                          ' codes 00 to 03 in order.
                          MB39C031_I2C.My.Forms.Form3.Radio_check_ldov.Checked = True
                          MB39C031_I2C.My.Forms.Form3.Button1.PerformClick()
                      End Sub)
            ' Only the W2E02 lines are compared, so any reads or other commands in between do not
            ' affect this check.
            Assert.Equal({"W2E0200", "W2E0201", "W2E0202", "W2E0203"}, bench.Log.Split(CChar(vbLf)).Where(Function(line) line.StartsWith("W2E02")))
            ' The check run ends with a FINISH!! message box.
            Assert.Contains("FINISH!!", Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Test_dialog_lists_the_scripts_by_name_and_runs_one()
        Using bench As New Bench("2E")
            ' Script lines used: ADDSEL,0 picks 2E, W,reg,data writes a register, and WAIT, CLR
            ' and # lines send no register write.
            IO.File.WriteAllLines("script.dat", {"ADDSEL,0", "W,02,03", "W,30,04", "I2C", "WAIT,10", "CLR", "#,end"})
            ' An empty file with the short name ab sits next to the script; Button3 does not list
            ' it.
            IO.File.WriteAllText("ab", "")
            bench.Run(Sub()
                          Main.Show()
                          MB39C031_I2C.My.Forms.Form4.Show()
                          MB39C031_I2C.My.Forms.Form4.Button3.PerformClick()
                          Assert.Equal({"script.dat"}, MB39C031_I2C.My.Forms.Form4.ListBox1.Items.Cast(Of String)())
                          MB39C031_I2C.My.Forms.Form4.ListBox1.SelectedIndex = 0
                          ' Running the script writes register 02 and reads it back, then writes
                          ' register 30. It leaves the LDO level box on the main window unchecked.
                          MB39C031_I2C.My.Forms.Form4.Button1.PerformClick()
                          Assert.False(Main.Check_ldo_level.Checked)
                      End Sub)
            bench.Received("W2E0203", "R2E02", "W2E3004")
            Assert.Contains("Communication Finish!!", Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Test_dialog_asks_for_a_file_when_none_is_selected()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          MB39C031_I2C.My.Forms.Form4.Show()
                          ' Button1 with no script selected only asks for a file, and that message
                          ' is the only one shown.
                          MB39C031_I2C.My.Forms.Form4.Button1.PerformClick()
                      End Sub)
            Assert.Equal({"Please select the file."}, Ui.Messages)
        End Using
    End Sub

End Class
