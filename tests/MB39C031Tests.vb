''' <summary>002 (MB39C031I2C), through its own default instances against the board stand-in.</summary>
Public Class MB39C031Tests

    Private ReadOnly Property Main As MB39C031_I2C.Form1
        Get
            Return MB39C031_I2C.My.Forms.Form1
        End Get
    End Property

    <Fact>
    Public Sub Start_without_a_board_opens_the_window_with_its_types_and_version()
        Using bench As New Bench(Nothing)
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
            IO.File.WriteAllLines("default_39c031.ini", {"*DEFAULT", "ADDSEL:True", "MB_TYPE:MB39C031-231", "DD1_SOFT: 9.0mS"})
            bench.Run(Sub() Main.Show())
            bench.Run(Sub()
                          Assert.Equal("SIL Virtual Communications Port (COM5)", Main.Combo_comport.Text)
                          Assert.Equal(5, MB39C031_I2C.FM3_Control.com_select)
                          Assert.Equal("Firmware : 1.00.00 (Dec,15,2026)", Main.Label_firm_version.Text)
                          Assert.EndsWith(If(Environment.Is64BitOperatingSystem, "(64bit)", "(32bit)"), Main.Label_os_platform.Text)
                          Assert.Equal(If(IntPtr.Size = 8, "64bit", "32bit"), Main.Label_winbit.Text)
                          Assert.Equal("MB39C031-231", Main.Combo_type_select.Text)
                          Assert.Equal("1.10V", Main.Combo_dd1_level.Text)
                          Assert.Equal("00001010", Main.Label_write_dd1_soft.Text)
                          Assert.Equal("0101111", Main.Label_slave.Text)
                      End Sub)
            Assert.Contains("VER?", bench.Log)
        End Using
    End Sub

End Class
