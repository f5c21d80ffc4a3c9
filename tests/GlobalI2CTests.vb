''' <summary>001 (GlobalI2CFM3), through its own default instances against the board stand-in.</summary>
Public Class GlobalI2CTests

    ''' <summary>
    ''' My.Forms hands out one Form1 per tool and makes a new one once the old one is disposed, so
    ''' each test gets a fresh window after Bench closes every open form. Read Main only inside Run,
    ''' so the window is created on the UI thread.
    ''' </summary>
    Private ReadOnly Property Main As Global_I2C_FM3.Form1
        Get
            Return Global_I2C_FM3.My.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' Form2 is the file-name dialog that the save and load buttons open; the tests tell which job
    ''' it is doing by its caption, PATTERN SAVE or PATTERN LOAD.
    ''' </summary>
    Private ReadOnly Property Dialog As Global_I2C_FM3.Form2
        Get
            Return Global_I2C_FM3.My.Forms.Form2
        End Get
    End Property

    ''' <summary>
    ''' ToArray copies the list items, so a result taken here keeps its values even when later
    ''' clicks change ListBox1.
    ''' </summary>
    Private Function Commands() As String()
        Return Main.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Bench("2E") starts a board that answers only 7-bit address 2E. Both files are written before
    ''' Show because the window reads them while it opens.
    ''' </summary>
    <Fact>
    Public Sub Start_shows_the_board_the_system_the_ini_commands_and_the_pattern_files()
        Using bench As New Bench("2E")
            IO.File.WriteAllLines("default_i2c.ini", {"*DEFAULT SET", "5C,01,10", "5C,02,20"})
            IO.File.WriteAllLines("a.dat", {"5C,01,10"})
            bench.Run(Sub()
                          Main.Show()
                          ' The port box lands on the COM5 link, and the firmware label is filled
                          ' from the board's answer to its version query.
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          Assert.Equal("Firmware : 1.00.00 (Dec,15,2026)", Main.Label_firm_version.Text)
                          ' The OS label follows the operating system's bitness and the winbit
                          ' label follows this process's pointer size, so on a 64-bit system
                          ' running a 32-bit process they disagree.
                          Assert.EndsWith(If(Environment.Is64BitOperatingSystem, "(64bit)", "(32bit)"), Main.Label_os_platform.Text)
                          Assert.Equal(If(IntPtr.Size = 8, "64bit", "32bit"), Main.Label_winbit.Text)
                          Assert.Equal("Software : 1.10.01 (Feb,18,2015)", Main.Label_version.Text)
                          ' Only the two data lines of the ini reach the command list; its first
                          ' line, which starts with "*", is left out.
                          Assert.Equal({"5C,01,10", "5C,02,20"}, Commands())
                          ' ListBox2 lists only the .dat files in the working folder, so
                          ' default_i2c.ini is not in it.
                          Assert.Equal({"a.dat"}, Main.ListBox2.Items.Cast(Of String)())
                      End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Start-up must cope with an ini that has nothing but a "*" line: the command list stays empty
    ''' and no error is raised.
    ''' </summary>
    <Fact>
    Public Sub Start_with_an_ini_of_comments_alone_lists_no_command()
        Using bench As New Bench("2E")
            IO.File.WriteAllLines("default_i2c.ini", {"*DEFAULT SET FOR I2C COMUNICATION SOFT"})
            bench.Run(Sub()
                          Main.Show()
                          Assert.Empty(Commands())
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Slave_address_shows_the_write_and_read_addresses()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' 5C is 0101 1100, and that is the write address. The read address sets
                          ' the lowest bit, giving 0101 1101, which is 5D.
                          Main.Text_slave.Text = "5C"
                          Assert.Equal("01011100", Main.Label_write_slave.Text)
                          Assert.Equal("01011101", Main.Label_read_slave.Text)
                          Assert.Equal("5C", Main.Label_slave_waddress.Text)
                          Assert.Equal("5D", Main.Label_slave_raddress.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Word_bit_boxes_steps_and_zero_give_the_labels_and_the_command_line()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          Main.Text_slave.Text = "5C"
                          ' With d7 and d0 checked, word1 is 1000 0001, which is 81 in hex.
                          Main.Check_word1_d7.Checked = True
                          Main.Check_word1_d0.Checked = True
                          Assert.Equal("10000001", Main.Label_word1_bin.Text)
                          Assert.Equal("81", Main.Label_word1_hex.Text)
                          ' Button16 steps word1 up by one (81 to 82). Button17 steps it down, so
                          ' pressing it twice gives 80.
                          Main.Button16.PerformClick()
                          Assert.Equal("82", Main.Label_word1_hex.Text)
                          Main.Button17.PerformClick()
                          Main.Button17.PerformClick()
                          Assert.Equal("80", Main.Label_word1_hex.Text)
                          ' Button18 sets every bit of word2, and the command line is built as
                          ' slave,word1,word2, giving "5C,80,FF".
                          Main.Button18.PerformClick()
                          Assert.Equal("11111111", Main.Label_word2_bin.Text)
                          Assert.Equal("5C,80,FF", Main.Text_listbox_item.Text)
                          ' Button19 brings word2 back to 00. After d4 is checked, Button13 and
                          ' Button4 together leave both words at 00 in the command line.
                          Main.Button19.PerformClick()
                          Assert.Equal("00", Main.Label_word2_hex.Text)
                          Main.Check_word2_d4.Checked = True
                          Main.Button13.PerformClick()
                          Main.Button4.PerformClick()
                          Assert.Equal("5C,00,00", Main.Text_listbox_item.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Command_list_adds_moves_deletes_clears_and_sets_a_line_back_into_the_boxes()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' Button11 adds the command-line text to the list. With nothing selected
                          ' it goes at the end; with index 0 selected, "5C,03,33" goes in just
                          ' below it, giving 11,33,22.
                          Main.Text_listbox_item.Text = "5C,01,11"
                          Main.Button11.PerformClick()
                          Main.Text_listbox_item.Text = "5C,02,22"
                          Main.Button11.PerformClick()
                          Main.Text_listbox_item.Text = "5C,03,33"
                          Main.ListBox1.SelectedIndex = 0
                          Main.Button11.PerformClick()
                          Assert.Equal({"5C,01,11", "5C,03,33", "5C,02,22"}, Commands())
                          ' The new line stays selected at index 1. Button9 moves it down one
                          ' place, giving 11,22,33.
                          Main.Button9.PerformClick()
                          Assert.Equal({"5C,01,11", "5C,02,22", "5C,03,33"}, Commands())
                          ' Button7 moves the selected line up one place per click, so two clicks
                          ' take 33 from index 2 to index 0.
                          Main.Button7.PerformClick()
                          Main.Button7.PerformClick()
                          Assert.Equal({"5C,03,33", "5C,01,11", "5C,02,22"}, Commands())
                          ' Button10 deletes the selected line, and the selection goes back to
                          ' index 0.
                          Main.Button10.PerformClick()
                          Assert.Equal({"5C,01,11", "5C,02,22"}, Commands())
                          Assert.Equal(0, Main.ListBox1.SelectedIndex)

                          ' Selecting a line does not fill the word boxes by itself (word1 stays
                          ' 00). Button6 copies the selected line into them.
                          Main.ListBox1.SelectedIndex = 1
                          Assert.Equal("00", Main.Label_word1_hex.Text)
                          Main.Button6.PerformClick()
                          Assert.Equal("02", Main.Label_word1_hex.Text)
                          Assert.Equal("22", Main.Label_word2_hex.Text)
                          ' With Check_setdirect on, selecting a line is enough to put it in the
                          ' command line.
                          Main.Check_setdirect.Checked = True
                          Main.ListBox1.SelectedIndex = 0
                          Assert.Equal("5C,01,11", Main.Text_listbox_item.Text)

                          ' Button20 empties the whole list.
                          Main.Button20.PerformClick()
                          Assert.Empty(Commands())
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_writes_and_reads_back_one_command_and_steps_to_the_next()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' With Check_setdirect on, selecting index 0 loads "5C,10,A5" into the
                          ' boxes before the write.
                          Main.ListBox1.Items.AddRange({"5C,10,A5", "WAIT,10", "5C,11,5A"})
                          Main.Check_setdirect.Checked = True
                          Main.ListBox1.SelectedIndex = 0
                          ' The board is sent the 7-bit address: 5C shifted right by one is 2E. A
                          ' write of register 10 with A5 is followed by a read of register 10, and
                          ' the value read back (A5) and both acks of 0 appear in the labels.
                          Main.Button1.PerformClick()
                          Assert.Equal("0", Main.Label_write_ack.Text)
                          Assert.Equal("A5", Main.Label_read_data.Text)
                          Assert.Equal("0", Main.Label_read_ack.Text)
                          Assert.Equal("Communication Complete", Main.Label_write_com.Text)
                          ' After the write, the selection steps over the WAIT line to index 2 and
                          ' loads that line's data, 5A, into word2.
                          Assert.Equal(2, Main.ListBox1.SelectedIndex)
                          Assert.Equal("5A", Main.Label_word2_hex.Text)
                      End Sub)
            bench.Received("W2E10A5", "R2E10")
        End Using
    End Sub

    <Fact>
    Public Sub Write_data_to_a_slave_no_chip_answers_ends_in_red_acks_and_an_error()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' A0 shifted right by one is 50, which the board does not answer, so
                          ' both ack labels show 4 and the write ack turns red. Word1 and word2
                          ' are still 00, which gives the commands W500000 and R5000.
                          Main.Text_slave.Text = "A0"
                          Main.Button1.PerformClick()
                          Assert.Equal("4", Main.Label_write_ack.Text)
                          Assert.Equal(Color.Red, Main.Label_write_ack.ForeColor)
                          Assert.Equal("4", Main.Label_read_ack.Text)
                          Assert.Equal("Communication Error", Main.Label_write_com.Text)
                      End Sub)
            bench.Received("W500000", "R5000")
        End Using
    End Sub

    <Fact>
    Public Sub Auto_communication_runs_the_list_the_given_times_with_wait_clr_comments_and_step()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          ' The list mixes commands with a WAIT line, a "*" line, a "#" line and
                          ' CLR, so one run covers every line kind the auto mode reads.
                          Main.ListBox1.Items.AddRange({"5C,01,11", "WAIT,20", "*5C,0F,FF", "#,note", "CLR", "5C,02,22"})
                          Main.Check_autocom.Checked = True
                          Main.Text_write_rep.Text = "2"
                          Main.Check_auto_step.Checked = True
                          ' Button1 runs the whole list Text_write_rep times. The repeat count is
                          ' not used up: the box still reads 2 afterwards.
                          Main.Button1.PerformClick()
                          Assert.Equal("2", Main.Text_write_rep.Text)
                      End Sub)
            ' Each pass sends only the two data lines, each as a write then a read. The "*" line
            ' sends nothing, and the run makes no log_* file.
            bench.Received("W2E0111", "R2E01", "W2E0222", "R2E02", "W2E0111", "R2E01", "W2E0222", "R2E02")
            Assert.DoesNotContain("W2E0F", bench.Log)
            ' Two passes leave exactly two PAUSE message boxes.
            Assert.Equal({"PAUSE", "PAUSE"}, Ui.Messages)
            Assert.Empty(IO.Directory.GetFiles(bench.Folder, "log_*"))
        End Using
    End Sub

    <Fact>
    Public Sub Save_writes_a_dat_pattern_and_load_reads_it_back()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          Main.ListBox1.Items.AddRange({"5C,01,11", "5C,02,22"})
                          ' The type name goes into the saved file as a #TYPE line and is read
                          ' back from it on load.
                          Main.Text_type_name.Text = "CHIP-A"
                          Main.Button3.PerformClick()
                          Assert.Equal("PATTERN SAVE", Dialog.Text)
                          ' The typed name ends in .txt, but the file is saved as pattern.dat, and
                          ' the message box reports the new name.
                          Dialog.Text_file_name.Text = "pattern.txt"
                          Dialog.Button1.PerformClick()
                          Assert.False(Application.OpenForms.Cast(Of Form)().Any(Function(window) TypeOf window Is Global_I2C_FM3.Form2))
                      End Sub)
            Dim lines As String() = IO.File.ReadAllLines("pattern.dat")
            ' The first two lines of the file are not checked. After them come #TYPE and then the
            ' commands in list order.
            Assert.Equal({"#TYPE,CHIP-A", "5C,01,11", "5C,02,22"}, lines.Skip(2))
            Assert.Contains(Ui.Messages, Function(text) text.Contains("New File Name = pattern.dat"))
            bench.Run(Sub()
                          ' The list and the type name are cleared first, so the load has to bring
                          ' both back from the file.
                          Main.Button20.PerformClick()
                          Main.Text_type_name.Text = ""
                          Main.Button12.PerformClick()
                          Assert.Equal("PATTERN LOAD", Dialog.Text)
                          Dialog.Text_file_name.Text = "pattern.dat"
                          Dialog.Button1.PerformClick()
                          Assert.Equal({"5C,01,11", "5C,02,22"}, Commands())
                          Assert.Equal("CHIP-A", Main.Text_type_name.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Load_of_a_missing_pattern_file_says_so_and_keeps_the_list()
        Using bench As New Bench("2E")
            bench.Run(Sub()
                          Main.Show()
                          Main.ListBox1.Items.Add("5C,01,11")
                          ' Loading a file that does not exist closes the dialog and leaves the
                          ' command list as it was.
                          Main.Button12.PerformClick()
                          Dialog.Text_file_name.Text = "missing.dat"
                          Dialog.Button1.PerformClick()
                          Assert.Equal({"5C,01,11"}, Commands())
                          Assert.False(Application.OpenForms.Cast(Of Form)().Any(Function(window) TypeOf window Is Global_I2C_FM3.Form2))
                      End Sub)
            ' Exactly one message box appears, with the tool's missing-file text.
            Assert.Equal({"ファイルは存在しません"}, Ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Pattern_files_reload_move_and_load_when_active()
        Using bench As New Bench("2E")
            ' a.dat exists before Show and so is listed at start. b.dat is written afterwards, so
            ' only the Button15 reload picks it up.
            IO.File.WriteAllLines("a.dat", {"5C,01,11"})
            bench.Run(Sub() Main.Show())
            IO.File.WriteAllLines("b.dat", {"#TYPE,B", "//comment", "5C,02,22"})
            bench.Run(Sub()
                          Main.Button15.PerformClick()
                          ' The order in which directory entries come back is not fixed, so the
                          ' comparison sorts them, and the later checks reuse this snapshot.
                          Dim files As String() = Main.ListBox2.Items.Cast(Of String)().ToArray()
                          Assert.Equal({"a.dat", "b.dat"}, files.OrderBy(Function(name) name))
                          ' Button5 moves the selected file up one place, and Button14 moves it
                          ' back down.
                          Main.ListBox2.SelectedIndex = 1
                          Main.Button5.PerformClick()
                          Assert.Equal({files(1), files(0)}, Main.ListBox2.Items.Cast(Of String)())
                          Main.Button14.PerformClick()
                          Assert.Equal(files, Main.ListBox2.Items.Cast(Of String)())

                          ' Check_pat_file_act enables ListBox2 and makes selecting a file load
                          ' it. Its #TYPE line fills the type name and the "//" line is left out.
                          Main.Check_pat_file_act.Checked = True
                          Assert.True(Main.ListBox2.Enabled)
                          Main.ListBox2.SelectedItem = "b.dat"
                          Assert.Equal({"5C,02,22"}, Commands())
                          Assert.Equal("B", Main.Text_type_name.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Port_search_lists_the_ports_and_the_combo_chooses_one()
        Using bench As New Bench("2E")
            bench.Run(Sub() Main.Show())
            ' A plain file called COM3 in the working folder shows up as a second port.
            IO.File.WriteAllText("COM3", "")
            bench.Run(Sub()
                          ' The search keeps the COM5 link, the port that answers, selected.
                          ' Choosing index 0 sets com_select to COM3's number.
                          Main.Button8.PerformClick()
                          Assert.Equal(2, Main.Combo_comport.Items.Count)
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          Main.Combo_comport.SelectedIndex = 0
                          Assert.Equal(3, Global_I2C_FM3.FM3_Control.com_select)
                      End Sub)
            ' Two VER? queries reach the board in all, one from start-up and one from the search.
            Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(bench.Log, "VER\?").Count)
        End Using
    End Sub

End Class
