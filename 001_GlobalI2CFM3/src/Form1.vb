''' <summary>
''' Main window that turns control events into calls to routines held outside the class, sharing
''' state through fields such as com_select, OS_Platform, CurrentFolderName and data_check_mode.
''' Loading sets up the port name list, runs the port search, shows process and OS bitness, sets the
''' slave address and word displays, and lists dat files. The eight bit boxes of each word refresh
''' that word's display, and list buttons edit, reorder or apply entries. Save and load both open
''' Form2 after data_check_mode says which action it performs.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Control arrays declared here are not filled in this class; anything that indexes them needs
    ''' them assigned first.
    ''' </summary>
    Public combo_level() As ComboBox
    Public combo_soft() As ComboBox
    Public check_on() As CheckBox

    ' I2C CH2 以外の追加・修正で必要列数が増える場合
    Public Label_write() As Label
    ''' <summary>
    ''' Held for extra columns if rows beyond I2C CH2 are added.
    ''' </summary>
    Public Label_read() As Label


    ' COM番号リスト一覧表示
    Public SetComPortName() As String


    ''' <summary>
    ''' Order matters: com_select is reset before the port search, OS_Platform is filled before the
    ''' bitness suffix is appended, and the slave text and word displays are set before the dat file
    ''' search runs.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 現在のディレクトリを取得する
        CurrentFolderName = System.IO.Directory.GetCurrentDirectory()

        ' 有効なソフトの表示
        ReDim Preserve SetComPortName(2)
        ' ReDim Preserve above sizes the array to three slots, indexes 0 to 2, which these three
        ' lines fill.
        SetComPortName(0) = "FSEU Virtual Communications Port"
        SetComPortName(1) = "SIL Virtual Communications Port"
        SetComPortName(2) = "Spansion Virtual Communications Port"


        ' 二重起動の確認
        Call check_app()

        ' COM PORT CHECK

        ' ======================================================
        ' ***** SERIAL COMMUNICATION SELECT [COM1 - COM256]
        Dim process_count As Integer = UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName))

        ' 9999 is a sentinel meaning no port chosen; com_port replaces it when it selects one, and
        ' firm_check below runs only in that case.
        com_select = 9999

        Call com_port()

        If com_select <> 9999 Then
            Call firm_check()
        End If

        ' Must run before the bitness block, which appends to the OS_Platform text it leaves
        ' behind.
        Call check_os_platform()

        ''Chack OS
        ''Bitチェック

        If IntPtr.Size = 4 Then
            ' 32ビット
            Label_winbit.Text = "32bit"
        ElseIf IntPtr.Size = 8 Then
            ' 64ビット
            Label_winbit.Text = "64bit"
        End If

        ' IntPtr.Size above reports the bitness of this process, while this test reports the OS,
        ' so a 32-bit process on 64-bit Windows shows 32bit and (64bit).
        If (Environment.Is64BitOperatingSystem) Then
            ' 64 BIT OS
            OS_Platform = OS_Platform & " (64bit)"

        Else
            ' 32BIT OS 
            OS_Platform = OS_Platform & " (32bit)"

        End If

        ' Shows the platform text with the suffix just appended.
        Label_os_platform.Text = OS_Platform

        ' ========================================================
        ' <!-- *** SOFTWARE VERSION CHECK  ***
        Call check_soft_version()

        ' Assigning the text raises TextChanged when the value changes, which fills all four slave
        ' address labels.
        Text_slave.Text = "00"

        ' Setting False raises CheckedChanged only if the box was checked, so auto_com_check is
        ' also called directly below to make sure it runs once.
        Check_autocom.Checked = False


        ' Runs with the box known to be unchecked.
        Call auto_com_check()

        '**************************************************
        ' 初期設定の存在チェック

        Call check_init_file()

        'I2C
        Call check_word1()
        ' Both word displays are built once here so they match the check boxes before any box is
        ' clicked.
        Call check_word2()

        ' *** Search of dat file *** 
        Call search_dat_file()


    End Sub

    ''' <summary>
    ''' Each new port choice in the combo box is passed to com_port_select.
    ''' </summary>
    Private Sub Combo_comport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_comport.SelectedIndexChanged


        Call com_port_select()


    End Sub

    ''' <summary>
    ''' Buttons 4 and 13 clear the first and second word respectively.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call check_clear_word1()
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Call check_clear_word2()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Starts the write with whatever the form currently shows.
        Call WriteData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' check_app_close on the next line still runs after Close returns.
        Me.Close()
        '' ソフト消去
        Call check_app_close()

    End Sub

    ''' <summary>
    ''' All eight bit boxes of the first word, d7 to d0, share this one action, so any single bit
    ''' change rebuilds the whole word display.
    ''' </summary>
    Private Sub Check_word1_d7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d7.CheckedChanged
        Call check_word1()
    End Sub

    Private Sub Check_word1_d6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d6.CheckedChanged

        Call check_word1()

    End Sub

    Private Sub Check_word1_d5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d5.CheckedChanged

        Call check_word1()

    End Sub

    Private Sub Check_word1_d4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d4.CheckedChanged

        Call check_word1()

    End Sub

    Private Sub Check_word1_d3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d3.CheckedChanged

        Call check_word1()

    End Sub
    Private Sub Check_word1_d2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d2.CheckedChanged

        Call check_word1()

    End Sub

    Private Sub Check_word1_d1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d1.CheckedChanged

        Call check_word1()

    End Sub

    Private Sub Check_word1_d0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word1_d0.CheckedChanged

        Call check_word1()

    End Sub

    ''' <summary>
    ''' The second word's boxes d7 to d0 follow the same pattern with check_word2.
    ''' </summary>
    Private Sub Check_word2_d7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d7.CheckedChanged

        Call check_word2()

    End Sub
    Private Sub Check_word2_d6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d6.CheckedChanged

        Call check_word2()

    End Sub
    Private Sub Check_word2_d5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d5.CheckedChanged

        Call check_word2()

    End Sub
    Private Sub Check_word2_d4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d4.CheckedChanged

        Call check_word2()

    End Sub
    Private Sub Check_word2_d3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d3.CheckedChanged

        Call check_word2()

    End Sub
    Private Sub Check_word2_d2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d2.CheckedChanged

        Call check_word2()

    End Sub

    Private Sub Check_word2_d1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d1.CheckedChanged

        Call check_word2()

    End Sub

    Private Sub Check_word2_d0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_word2_d0.CheckedChanged

        Call check_word2()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Buttons 6, 11, 10, 7 and 9 apply, add, delete, move up and move down ListBox1 entries.
        Call check_listbox()
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Call add_listbox()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Call del_listbox()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Call up_listbox()

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Call down_listbox()
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' Picking an entry applies it at once only while direct set is checked; otherwise Button6
        ' applies it.
        If Check_setdirect.Checked Then
            Call check_listbox()
        End If

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Form2 serves both save and load; the title, button text and data_check_mode set here
        ' tell it what to do, so the mode must be set before Show.
        Form2.Text = "PATTERN SAVE"
        Form2.Button1.Text = "SAVE"
        Form2.Label_com.Text = "Please FILE NAME is " & Chr(34) & "*.dat" & Chr(34)
        ' Mode 1 is save, mode 2 (Button12) is load.
        data_check_mode = 1
        Form2.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Form2.Text = "PATTERN LOAD"
        Form2.Button1.Text = "LOAD"
        Form2.Label_com.Text = ""
        data_check_mode = 2

        Form2.Show()
    End Sub

    Private Sub Check_autocom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_autocom.CheckedChanged

        Call auto_com_check()

    End Sub

    ''' <summary>
    ''' The read address is the write address with its last bit forced to 1. For example a write
    ''' string of 10100000 gives a read string of 10100001, and both are converted back to two hex
    ''' digits for display.
    ''' </summary>
    Private Sub Text_slave_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_slave.TextChanged

        ' *** slave address write address ***
        Label_write_slave.Text = hex2bin(Text_slave.Text, 8)

        ' *** slave address read address ***
        Label_read_slave.Text = Mid(Label_write_slave.Text, 1, 7) & "1"

        ' Converts the write and read bit strings back to two hex digits for display.
        Label_slave_waddress.Text = bin2hex(Label_write_slave.Text, 2)
        Label_slave_raddress.Text = bin2hex(Label_read_slave.Text, 2)

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' A file in ListBox2 is acted on when picked only while the pattern file box is checked.
        If Check_pat_file_act.Checked Then
            Call check_filr_listbox()
        End If


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Call up_file_listbox()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Call down_file_listbox()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Empties the list so the search that follows fills it from scratch instead of adding to
        ' old entries.
        ListBox2.Items.Clear()
        ' *** Search of dat file *** 
        Call search_dat_file()

    End Sub

    Private Sub Check_pat_file_act_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_pat_file_act.CheckedChanged

        ' Keeps ListBox2 enabled only while the box is checked.
        If Check_pat_file_act.Checked Then
            ListBox2.Enabled = True
        End If

        If Check_pat_file_act.Checked = False Then
            ListBox2.Enabled = False
        End If

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        ' set_add and set_sub take 1 from Buttons 16 and 17 and 2 from Buttons 19 and 18.
        Dim set_num As Integer
        set_num = 1
        Call set_add(set_num)


    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim set_num As Integer
        set_num = 2
        Call set_add(set_num)

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        Dim set_num As Integer
        set_num = 1
        Call set_sub(set_num)

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim set_num As Integer
        set_num = 2
        Call set_sub(set_num)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Removes every ListBox1 entry at once, with no prompt.
        ListBox1.Items.Clear()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Repeats the port search from loading; com_select keeps its previous value going in, so a
        ' port found earlier still permits firm_check.
        Call com_port()
        If com_select <> 9999 Then
            Call firm_check()
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call I2C_AllCheck()
    End Sub

End Class
