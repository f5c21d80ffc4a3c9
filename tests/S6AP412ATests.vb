''' <summary>003 (S6AP412A413AI2C), through its own default instances against the board stand-in.</summary>
Public Class S6AP412ATests

    ''' <summary>
    ''' Returns the form's default instance from My.Forms, so every bench.Run sees the same form
    ''' until it is disposed; after Dispose the next access builds a fresh form, which runs its
    ''' start again.
    ''' </summary>
    Private ReadOnly Property Main As S6AP412A_413A_I2C.Form1
        Get
            Return S6AP412A_413A_I2C.My.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Walks the control tree depth first: each child is listed, then everything nested in it, so
    ''' controls inside group boxes and panels are reached too.
    ''' </summary>
    Private Shared Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(All(child)))
    End Function

    ''' <summary>
    ''' Start test: every control must have a nonzero size, lie wholly inside its parent's client
    ''' area, and, if it is a button, check box or radio button, carry a caption.
    ''' </summary>
    <Fact>
    Public Sub Start_places_and_captions_every_control_and_shows_the_board_system_and_defaults()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          For Each item As Control In All(Main)
                              ' The control's name is the assertion message, so a failure points
                              ' at the offending control.
                              Assert.True(item.Width > 0 And item.Height > 0, item.Name)
                              Assert.True(item.Parent.ClientRectangle.Contains(item.Bounds), item.Name)
                              If TypeOf item Is ButtonBase Then Assert.True(item.Text <> "", item.Name)
                          Next
                          ' These values come from the board's replies and the running system, not
                          ' from the form designer; the bit labels depend on the process and OS
                          ' width, so the expected text is chosen the same way here.
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          Assert.Equal("Firmware : 1.00.00 (Dec,15,2026)", Main.Label_firm_version.Text)
                          Assert.EndsWith(If(Environment.Is64BitOperatingSystem, "(64bit)", "(32bit)"), Main.Label_os_platform.Text)
                          Assert.Equal(If(IntPtr.Size = 8, "64bit", "32bit"), Main.Label_winbit.Text)
                          Assert.Equal("Software : 0.11.01 (Feb,18,2015)", Main.Label_version.Text)
                          ' With no settings file, the first chip's list of 12 types is shown, and
                          ' 078 with its 1.00V first level is the start type.
                          Assert.Equal(32, Main.Combo_dd1_level.Items.Count)
                          Assert.Equal(12, Main.Combo_type_select.Items.Count)
                          Assert.Equal("078", Main.Combo_type_select.Text)
                          Assert.Equal("1.00V", Main.Combo_dd1_level.Text)
                          Assert.Equal("3.30V", Main.Label_dd3_type.Text)
                          ' The dd4 rows stay hidden while the first chip is selected.
                          Assert.False(Main.Check_dd4_level.Visible)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Start_loads_the_settings_file_with_its_chip_and_type()
        Using bench As New Bench("2C")
            ' The settings file must exist before the run so that the start reads it; MB_TYPE
            ' 413-07A selects the second chip and its 07A type.
            IO.File.WriteAllLines("default_s6ap412a_413a.ini", {"*DEFAULT", "MB_TYPE:413-07A", "DD2_SOFT: 5.0mS", "DD2_PFM:PFM/PWM"})
            bench.Run(Sub()
                          Main.Show()
                          Assert.True(Main.Radio_mbselect2.Checked)
                          Assert.True(Main.Check_dd4_level.Visible)
                          Assert.Equal("07A", Main.Combo_type_select2.Text)
                          Assert.Equal("1.10V", Main.Label_dd4_type.Text)
                          ' The soft-start and PFM lines of the file reach the register labels:
                          ' DD2 in PFM/PWM sets bit 1 of the PFM code, giving 00000010.
                          Assert.Equal("00000100", Main.Label_write_dd2_soft.Text)
                          Assert.Equal("00000010", Main.Label_write_pfm.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Chip_select_shows_the_dd4_rows_and_type_list_of_each_chip()
        Using bench As New Bench("2C")
            ' No settings file has been loaded in this start.
            S6AP412A_413A_I2C.Module_FM3.MB_default_type = ""
            ' The chip-default fields are cleared before the form starts.
            bench.Run(Sub()
                          Main.Show()
                          ' The address option is checked first to show that choosing the second
                          ' chip overrides it.
                          Main.Check_addsel.Checked = True
                          Main.Radio_mbselect2.Checked = True
                          Assert.True(Main.Check_dd4_soft.Visible)
                          Assert.True(Main.Combo_dd4_pfm.Visible)
                          Assert.True(Main.Combo_type_select2.Visible)
                          Assert.False(Main.Combo_type_select.Visible)
                          ' The second chip lists 30 types and starts at 079; its dd4 level label
                          ' shows 1.00V.
                          Assert.Equal(30, Main.Combo_type_select2.Items.Count)
                          Assert.Equal("079", Main.Combo_type_select2.Text)
                          Assert.Equal("1.00V", Main.Label_dd4_type.Text)
                          ' With the second chip, the address option is disabled and the slave
                          ' address falls back to 0101100, the 7-bit form of 2C, even though the
                          ' option was checked.
                          Assert.False(Main.Check_addsel.Enabled)
                          Assert.Equal("0101100", Main.Label_slave.Text)

                          ' Going back to the first chip hides the dd4 rows and the second list,
                          ' and enables the address option again.
                          Main.Radio_mbselect1.Checked = True
                          Assert.False(Main.Check_dd4_soft.Visible)
                          Assert.False(Main.Combo_type_select2.Visible)
                          Assert.True(Main.Combo_type_select.Visible)
                          Assert.True(Main.Check_addsel.Enabled)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_give_the_register_codes_address_and_enabled_rows()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          ' Setting a type rewrites the level fields: 0F8 gives 1.20V on dd1 and
                          ' 1.80V on dd2, and the dd1 level code becomes 00011001.
                          Main.Combo_type_select.Text = "0F8"
                          Assert.Equal("1.20V", Main.Label_dd1_type.Text)
                          Assert.Equal("1.80V", Main.Combo_dd2_level.Text)
                          Assert.Equal("00011001", Main.Label_write_dd1_level.Text)

                          Main.Combo_dd2_level.Text = "1.25V"
                          ' A soft-start entry's index in the default list becomes its code: index
                          ' 7 gives 00000111.
                          Main.Combo_dd3_soft.Text = S6AP412A_413A_I2C.Default_main.default_dd3_soft(7)
                          Assert.Equal("00000001", Main.Label_write_dd2_level.Text)
                          Assert.Equal("00000111", Main.Label_write_dd3_soft.Text)

                          ' Each converter has one bit in the PFM code, dd1 at bit 0 and dd3 at
                          ' bit 2, so both together give 00000101.
                          Main.Combo_dd1_pfm.Text = "PFM/PWM"
                          Main.Combo_dd3_pfm.Text = "PFM/PWM"
                          Assert.Equal("00000101", Main.Label_write_pfm.Text)
                          ' The ON code uses the same layout: dd2 is bit 1 and dd4 is bit 3,
                          ' giving 00001010.
                          Main.Check_dd2_on.Checked = True
                          Main.Check_dd4_on.Checked = True
                          Assert.Equal("00001010", Main.Label_write_on.Text)

                          ' The address option sets the low bit of the slave address, turning
                          ' 0101100 (2C) into 0101101 (2D).
                          Main.Check_addsel.Checked = True
                          Assert.Equal("0101101", Main.Label_slave.Text)

                          ' A setting box stays disabled until its row's check box is ticked; the
                          ' PFM row check enables even the dd4 PFM box.
                          Assert.False(Main.Combo_dd3_soft.Enabled)
                          Main.Check_dd3_soft.Checked = True
                          Assert.True(Main.Combo_dd3_soft.Enabled)
                          Main.Check_pfm.Checked = True
                          Assert.True(Main.Combo_dd4_pfm.Enabled)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_writes_and_reads_back_the_checked_registers_and_shows_the_status()
        Using bench As New Bench("2C")
            ' The two queued lines are the board's answers to the reads of 40h and 50h; their data
            ' bytes match the labels below.
            bench.Send("W2C4015")
            bench.Send("W2C500A")
            bench.Run(Sub()
                          Main.Show()
                          ' Only ticked rows are written: the dd3 level, the PFM code and the ON
                          ' code, each followed by a read-back of the same register.
                          Main.Check_dd3_level.Checked = True
                          Main.Combo_dd3_level.Text = "3.00V"
                          Main.Check_pfm.Checked = True
                          Main.Combo_dd1_pfm.Text = "PFM/PWM"
                          Main.Check_dd1_on.Checked = True
                          Main.Button1.PerformClick()
                          ' An ack of 0 appears for each register that was written and read back.
                          Assert.Equal("0", Main.Label_w02h_ack.Text)
                          Assert.Equal("00000010", Main.Label_read_dd3_level.Text)
                          Assert.Equal("0", Main.Label_r02h_ack.Text)
                          Assert.Equal("00000001", Main.Label_read_pfm.Text)
                          Assert.Equal("00000001", Main.Label_read_on.Text)
                          ' Register 00h was not ticked, so its ack label stays empty.
                          Assert.Equal("", Main.Label_w00h_ack.Text)
                          ' The 40h byte 15 in binary is 00010101, and its bits from d00 upward
                          ' read 1,0,1,0,1; the 50h byte 0A gives 0,1,0,1 for d00 to d03.
                          Assert.Equal("00010101", Main.Label_read_err.Text)
                          Assert.Equal("0", Main.Label_r40h_ack.Text)
                          Assert.Equal({"1", "0", "1", "0", "1"}, {Main.Label_40h_d00.Text, Main.Label_40h_d01.Text, Main.Label_40h_d02.Text, Main.Label_40h_d03.Text, Main.Label_40h_d04.Text})
                          Assert.Equal({"0", "1", "0", "1"}, {Main.Label_50h_d00.Text, Main.Label_50h_d01.Text, Main.Label_50h_d02.Text, Main.Label_50h_d03.Text})
                          Assert.Equal("0", Main.Label_r50h_ack.Text)
                          Assert.Equal("Communication Complete", Main.Label_write_com.Text)
                      End Sub)
            ' The log must hold these lines in order: writes and reads at 2C, then the reads of
            ' 40h and 50h, then P3AL after a complete run.
            bench.Received("W2C0202", "R2C02", "W2C2001", "R2C20", "W2C3001", "R2C30", "R2C40", "R2C50", "P3AL")
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_to_the_address_no_chip_answers_ends_in_red_acks_and_an_error()
        ' With the address option at 2D, no chip answers in this run.
        Using bench As New Bench("2C")
            ' No settings file has been loaded in this start.
            S6AP412A_413A_I2C.Module_FM3.MB_default_type = ""
            bench.Run(Sub()
                          Main.Show()
                          Main.Check_addsel.Checked = True
                          Main.Button1.PerformClick()
                          ' The failed 30h write shows ack 4 in red, and the 40h read fails in the
                          ' same way.
                          Assert.Equal("4", Main.Label_w30h_ack.Text)
                          Assert.Equal(Color.Red, Main.Label_w30h_ack.ForeColor)
                          Assert.Equal("4", Main.Label_r40h_ack.Text)
                          Assert.Equal("Communication Error", Main.Label_write_com.Text)
                      End Sub)
            ' Even with no row ticked, the 30h register is written with 00, and 40h and 50h are
            ' still read; a failed run ends with P3AH instead of P3AL.
            bench.Received("W2D3000", "R2D30", "R2D40", "R2D50", "P3AH")
        End Using
    End Sub

    <Fact>
    Public Sub Default_load_restores_the_type_levels_and_select_clear_clears_the_boxes()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          ' The default-load button puts the current type's levels back (1.32V
                          ' returns to 1.00V) and clears the PFM code.
                          Main.Combo_dd1_level.Text = "1.32V"
                          Main.Radio_dd1_pfm.Checked = True
                          Main.Button3.PerformClick()
                          Assert.Equal("1.00V", Main.Combo_dd1_level.Text)
                          Assert.Equal("00000000", Main.Label_write_pfm.Text)

                          Main.Check_dd3_level.Checked = True
                          Main.Check_pfm.Checked = True
                          Main.Check_dd2_on.Checked = True
                          ' The second chip is selected so that the dd4 soft-start box exists for
                          ' the clear to reset.
                          Main.Radio_mbselect2.Checked = True
                          Main.Check_dd4_soft.Checked = True
                          ' The select-clear button unticks every row box, disables the boxes
                          ' those rows control and zeroes the ON code.
                          Main.Button4.PerformClick()
                          Assert.False(Main.Check_dd4_soft.Checked)
                          Assert.False(Main.Check_dd3_level.Checked)
                          Assert.False(Main.Combo_dd3_level.Enabled)
                          Assert.False(Main.Check_pfm.Checked)
                          Assert.Equal("00000000", Main.Label_write_on.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Default_save_brings_back_chip_type_and_settings_at_the_next_start()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          ' The second chip, type 02B, a soft-start index and dd3 PFM are saved
                          ' together.
                          Main.Radio_mbselect2.Checked = True
                          Main.Combo_type_select2.Text = "02B"
                          Main.Combo_dd4_soft.Text = S6AP412A_413A_I2C.Default_main.default_dd4_soft(9)
                          Main.Combo_dd3_pfm.Text = "PFM/PWM"
                          Main.Button5.PerformClick()
                          ' The default instance is disposed here so the next run builds a new
                          ' form and reads the saved file.
                          Main.Dispose()
                      End Sub)
            ' Between the runs, the saved file must name the chip and type as MB_TYPE:413-02B.
            Assert.Contains("MB_TYPE:413-02B", IO.File.ReadAllText("default_s6ap412a_413a.ini"))
            bench.Run(Sub()
                          Main.Show()
                          Assert.True(Main.Radio_mbselect2.Checked)
                          Assert.Equal("02B", Main.Combo_type_select2.Text)
                          ' After the restart, 02B gives dd4 1.20V, soft-start index 9 gives
                          ' 00001001, and dd3 PFM gives bit 2, 00000100.
                          Assert.Equal("1.20V", Main.Combo_dd4_level.Text)
                          Assert.Equal("00001001", Main.Label_write_dd4_soft.Text)
                          Assert.Equal("00000100", Main.Label_write_pfm.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Port_search_lists_the_ports_and_the_combo_chooses_one()
        Using bench As New Bench("2C")
            bench.Run(Sub() Main.Show())
            ' An empty file named COM3 is created only after the first run, so it is found by the
            ' search and not by the start.
            IO.File.WriteAllText("COM3", "")
            bench.Run(Sub()
                          Main.Button8.PerformClick()
                          ' The search lists two ports but keeps the port that was selected;
                          ' picking index 0 sets com_select to 3.
                          Assert.Equal(2, Main.Combo_comport.Items.Count)
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          Main.Combo_comport.SelectedIndex = 0
                          Assert.Equal(3, S6AP412A_413A_I2C.FM3_Control.com_select)
                      End Sub)
            ' The log holds two VER? queries over the start and the search.
            Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(bench.Log, "VER\?").Count)
        End Using
    End Sub

    <Fact>
    Public Sub Led_dialog_switches_and_blinks_the_board_leds()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          S6AP412A_413A_I2C.My.Forms.Form2.Show()
                          ' One LED is switched by a check box and the switch button, then a
                          ' second is blinked once with a wait of 10.
                          S6AP412A_413A_I2C.My.Forms.Form2.Check_led103.Checked = True
                          S6AP412A_413A_I2C.My.Forms.Form2.Button1.PerformClick()
                          S6AP412A_413A_I2C.My.Forms.Form2.Radio_led105.Checked = True
                          S6AP412A_413A_I2C.My.Forms.Form2.Text_ledrep.Text = "1"
                          S6AP412A_413A_I2C.My.Forms.Form2.Text_led_wait.Text = "10"
                          S6AP412A_413A_I2C.My.Forms.Form2.Button3.PerformClick()
                      End Sub)
            ' The expected lines end with the D line going low, high and low, for the single
            ' blink.
            bench.Received("P3AL", "P3BH", "P3CL", "P3DL", "P3DH", "P3DL")
        End Using
    End Sub

    <Fact>
    Public Sub Check_dialog_steps_the_dd3_levels_through_the_board()
        Using bench As New Bench("2C")
            bench.Run(Sub()
                          Main.Show()
                          S6AP412A_413A_I2C.My.Forms.Form3.Show()
                          ' With the dd3 option, the check steps the dd3 level register through
                          ' codes 00 to 03 at 2C, in that order.
                          S6AP412A_413A_I2C.My.Forms.Form3.Radio_check_dd3v.Checked = True
                          S6AP412A_413A_I2C.My.Forms.Form3.Button1.PerformClick()
                      End Sub)
            Assert.Equal({"W2C0200", "W2C0201", "W2C0202", "W2C0203"}, bench.Log.Split(CChar(vbLf)).Where(Function(line) line.StartsWith("W2C02")))
            ' The dialog ends with a FINISH!! message box.
            Assert.Contains("FINISH!!", Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Test_dialog_lists_the_scripts_by_name_and_runs_one()
        Using bench As New Bench("2C")
            ' The script writes 03 to register 02 and then uses WAIT, CLR and # lines; the empty
            ' file ab is created to show that it is not listed.
            IO.File.WriteAllLines("script.dat", {"W,02,03", "I2C", "WAIT,10", "CLR", "#,end"})
            IO.File.WriteAllText("ab", "")
            bench.Run(Sub()
                          Main.Show()
                          ' The settings are saved first, because without a settings file the
                          ' script dialog runs nothing.
                          Main.Button5.PerformClick()
                          S6AP412A_413A_I2C.My.Forms.Form4.Show()
                          S6AP412A_413A_I2C.My.Forms.Form4.Button3.PerformClick()
                          ' Only the .dat file appears in the list, under its file name.
                          Assert.Equal({"script.dat"}, S6AP412A_413A_I2C.My.Forms.Form4.ListBox1.Items.Cast(Of String)())
                          S6AP412A_413A_I2C.My.Forms.Form4.ListBox1.SelectedIndex = 0
                          S6AP412A_413A_I2C.My.Forms.Form4.Button1.PerformClick()
                          ' Running the script changes the registers on the board, not the row
                          ' boxes on the main form.
                          Assert.False(Main.Check_dd3_level.Checked)
                      End Sub)
            ' The script's write leaves 2C as W2C0203, followed by a read-back of 02.
            bench.Received("W2C0203", "R2C02")
            Assert.Contains("Communication Finish!!", Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Test_dialog_stops_at_a_data_field_that_is_not_hex()
        Using bench As New Bench("2C")
            ' The trailing space after 01 makes the data field fail to parse as hex.
            IO.File.WriteAllLines("script.dat", {"W,20,01 ", "I2C"})
            bench.Run(Sub()
                          Main.Show()
                          Main.Button5.PerformClick()
                          S6AP412A_413A_I2C.My.Forms.Form4.Show()
                          S6AP412A_413A_I2C.My.Forms.Form4.Button3.PerformClick()
                          S6AP412A_413A_I2C.My.Forms.Form4.ListBox1.SelectedIndex = 0
                      End Sub)
            ' The parse failure is raised through bench.Run and arrives wrapped, with the
            ' FormatException as its inner exception.
            Dim failure As Exception = Assert.ThrowsAny(Of Exception)(Sub() bench.Run(Sub() S6AP412A_413A_I2C.My.Forms.Form4.Button1.PerformClick()))
            Assert.IsType(Of FormatException)(failure.InnerException)
            ' The failure happens before anything is sent, so no write to register 20 is logged.
            Assert.DoesNotContain("W2C20", bench.Log)
        End Using
    End Sub

    <Fact>
    Public Sub Test_dialog_runs_nothing_without_a_settings_file()
        Using bench As New Bench("2C")
            ' No settings save runs before the dialog in this test.
            IO.File.WriteAllLines("script.dat", {"W,02,03", "I2C"})
            bench.Run(Sub()
                          Main.Show()
                          S6AP412A_413A_I2C.My.Forms.Form4.Show()
                          S6AP412A_413A_I2C.My.Forms.Form4.Button3.PerformClick()
                          S6AP412A_413A_I2C.My.Forms.Form4.ListBox1.SelectedIndex = 0
                          S6AP412A_413A_I2C.My.Forms.Form4.Button1.PerformClick()
                          Assert.False(Main.Check_dd3_level.Checked)
                      End Sub)
            ' Without a settings file, nothing is written, and the only message is the finish
            ' notice.
            Assert.DoesNotContain("W2C02", bench.Log)
            Assert.Equal({"Communication Finish!!"}, Ui.Messages)
        End Using
    End Sub

End Class
