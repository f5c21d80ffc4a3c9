Module Module_FM3

    ''' <summary>
    ''' Full path of the settings file. It is set by check_init_start and used by init_load,
    ''' init_save and active_manual.
    ''' </summary>
    Public check_file As String

    ''' <summary>
    ''' Chip and type of the settings file as "chip-code", e.g. "413-07A"; default_type selects
    ''' them.
    ''' </summary>
    Public MB_default_type As String = ""


    ' 二重起動のチェック: another copy running ends every copy, this one included
    Public Sub check_app()
        Dim ps_me As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
        Dim ps As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName(ps_me.ProcessName)
        Dim proc1 As String = String.Empty

        For c As Integer = 1 To ps.Length
            proc1 += c & ":" & ps(c - 1).ProcessName & System.Environment.NewLine
        Next

        If ps.Length > 1 Then
            MsgBox("This application has already operated.  " & vbLf & proc1 & vbLf & "Please reactivate !!")
            For Each p As System.Diagnostics.Process In ps
                p.Kill()
            Next
        End If

    End Sub

    ' プロセスの終了
    Public Sub check_app_close()
        Dim ps_me As System.Diagnostics.Process = _
            System.Diagnostics.Process.GetCurrentProcess()

        If ps_me.HasExited = False Then
            ps_me.Kill()
        End If

    End Sub

    Public Sub check_init_start()
        Dim str_cdir As String
        str_cdir = System.IO.Directory.GetCurrentDirectory
        check_file = str_cdir & "\default_s6ap412a_413a.ini"

        If System.IO.File.Exists(check_file) Then
            init_load()
        End If

    End Sub

    ''' <summary>
    ''' Reads the file at check_file line by line; a later line of a key overwrites an earlier one.
    ''' MB_TYPE brings back the chip radio and, through default_type, its type.
    ''' </summary>
    Public Sub init_load()
        Dim sr As System.IO.StreamReader
        Dim data As String
        Dim data_array As String()
        sr = New System.IO.StreamReader(check_file, System.Text.Encoding.GetEncoding("Shift-JIS"))
        data = sr.ReadLine()

        Do Until IsNothing(data)

            If Mid(data, 1, 1) = "*" Then
                data = sr.ReadLine()
                Continue Do
            End If

            data_array = data.Split(":"c)

            If data_array(0) = "ADDSEL" Then
                Form1.Check_addsel.Checked = CBool(data_array(1))
            End If

            If data_array(0) = "MB_TYPE" Then
                MB_default_type = data_array(1)
                If Split(MB_default_type, "-")(0) = "413" Then
                    Form1.Radio_mbselect2.Checked = True
                Else
                    Form1.Radio_mbselect1.Checked = True
                End If
                default_type()
            End If

            If data_array(0) = "DD1_LEVEL" Then Form1.Combo_dd1_level.Text = data_array(1)
            If data_array(0) = "DD2_LEVEL" Then Form1.Combo_dd2_level.Text = data_array(1)
            If data_array(0) = "DD3_LEVEL" Then Form1.Combo_dd3_level.Text = data_array(1)
            If data_array(0) = "DD4_LEVEL" Then Form1.Combo_dd4_level.Text = data_array(1)

            If data_array(0) = "DD1_SOFT" Then Form1.Combo_dd1_soft.Text = data_array(1)
            If data_array(0) = "DD2_SOFT" Then Form1.Combo_dd2_soft.Text = data_array(1)
            If data_array(0) = "DD3_SOFT" Then Form1.Combo_dd3_soft.Text = data_array(1)
            If data_array(0) = "DD4_SOFT" Then Form1.Combo_dd4_soft.Text = data_array(1)

            If data_array(0) = "DD1_PFM" Then Form1.Combo_dd1_pfm.Text = data_array(1)
            If data_array(0) = "DD2_PFM" Then Form1.Combo_dd2_pfm.Text = data_array(1)
            If data_array(0) = "DD3_PFM" Then Form1.Combo_dd3_pfm.Text = data_array(1)
            If data_array(0) = "DD4_PFM" Then Form1.Combo_dd4_pfm.Text = data_array(1)

            data = sr.ReadLine()
        Loop
        sr.Close()

    End Sub

    ''' <summary>
    ''' Appends a whole settings block to check_file; init_load takes the last value of each key.
    ''' </summary>
    Public Sub init_save()
        Dim sw As System.IO.StreamWriter
        Dim chip_type As String
        If Form1.Radio_mbselect2.Checked = True Then
            chip_type = "413-" + Form1.Combo_type_select2.Text
        Else
            chip_type = "412-" + Form1.Combo_type_select.Text
        End If

        sw = New System.IO.StreamWriter(check_file, True)
        sw.WriteLine("*DEFAULT SET FOR S6AP412A/413A I2C COMUNICATION SOFT")
        sw.WriteLine("*ADDRESS")
        sw.WriteLine("ADDSEL:" & CStr(Form1.Check_addsel.Checked))
        sw.WriteLine("*TYPE No.")
        sw.WriteLine("MB_TYPE:" + chip_type)
        sw.WriteLine("*LEVEL (00h-03h)")
        sw.WriteLine("DD1_LEVEL:" + Form1.Combo_dd1_level.Text)
        sw.WriteLine("DD2_LEVEL:" + Form1.Combo_dd2_level.Text)
        sw.WriteLine("DD3_LEVEL:" + Form1.Combo_dd3_level.Text)
        sw.WriteLine("DD4_LEVEL:" + Form1.Combo_dd4_level.Text)
        sw.WriteLine("*SOFT START (10h-13h)")
        sw.WriteLine("DD1_SOFT:" + Form1.Combo_dd1_soft.Text)
        sw.WriteLine("DD2_SOFT:" + Form1.Combo_dd2_soft.Text)
        sw.WriteLine("DD3_SOFT:" + Form1.Combo_dd3_soft.Text)
        sw.WriteLine("DD4_SOFT:" + Form1.Combo_dd4_soft.Text)
        sw.WriteLine("*PFM/PWM <-> Full PWM (20h)")
        sw.WriteLine("DD1_PFM:" + Form1.Combo_dd1_pfm.Text)
        sw.WriteLine("DD2_PFM:" + Form1.Combo_dd2_pfm.Text)
        sw.WriteLine("DD3_PFM:" + Form1.Combo_dd3_pfm.Text)
        sw.WriteLine("DD4_PFM:" + Form1.Combo_dd4_pfm.Text)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Writes each checked register and then 30h, reads each one back, reads the status registers
    ''' 40h and 50h, and shows the acks and read values on Form1.
    ''' </summary>
    Public Sub i2c_write()
        Dim rw_ng As Integer
        Dim slave_hex As String
        Dim status As String

        ' ポートの確認
        com_port()

        If com_select = 9999 Then
            MsgBox("The connection with ""Micro Controler"" cannot be confirmed." & vbLf & _
                   "Please confirm the connection. ")
            Exit Sub
        End If

        ' 一旦クリア: the read data and acks of the last run
        For Each box As Control In New Control() {Form1.GroupBox1, Form1.GroupBox2, Form1.GroupBox3, Form1.GroupBox6}
            For Each item As Control In box.Controls
                If item.Name Like "Label_read_*" Or item.Name Like "Label_[wr]##h_ack" Then item.Text = ""
            Next
        Next

        Form1.Label_write_com.Text = "Now Writing"
        rw_ng = 0
        slave_hex = bin2hex(Form1.Label_slave.Text, 2)

        'LEVEL設定処理
        If Form1.Check_dd1_level.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "00", Form1.Label_write_dd1_level, Form1.Label_w00h_ack, Form1.Label_read_dd1_level, Form1.Label_r00h_ack)
        If Form1.Check_dd2_level.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "01", Form1.Label_write_dd2_level, Form1.Label_w01h_ack, Form1.Label_read_dd2_level, Form1.Label_r01h_ack)
        If Form1.Check_dd3_level.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "02", Form1.Label_write_dd3_level, Form1.Label_w02h_ack, Form1.Label_read_dd3_level, Form1.Label_r02h_ack)
        If Form1.Check_dd4_level.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "03", Form1.Label_write_dd4_level, Form1.Label_w03h_ack, Form1.Label_read_dd4_level, Form1.Label_r03h_ack)

        'SOFT START設定処理
        If Form1.Check_dd1_soft.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "10", Form1.Label_write_dd1_soft, Form1.Label_w10h_ack, Form1.Label_read_dd1_soft, Form1.Label_r10h_ack)
        If Form1.Check_dd2_soft.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "11", Form1.Label_write_dd2_soft, Form1.Label_w11h_ack, Form1.Label_read_dd2_soft, Form1.Label_r11h_ack)
        If Form1.Check_dd3_soft.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "12", Form1.Label_write_dd3_soft, Form1.Label_w12h_ack, Form1.Label_read_dd3_soft, Form1.Label_r12h_ack)
        If Form1.Check_dd4_soft.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "13", Form1.Label_write_dd4_soft, Form1.Label_w13h_ack, Form1.Label_read_dd4_soft, Form1.Label_r13h_ack)

        'PFM/PWM設定処理
        If Form1.Check_pfm.Checked Then rw_ng = rw_ng Or write_read(slave_hex, "20", Form1.Label_write_pfm, Form1.Label_w20h_ack, Form1.Label_read_pfm, Form1.Label_r20h_ack)

        ' 30h is written on every run, after the level, soft-start and mode registers.
        rw_ng = rw_ng Or write_read(slave_hex, "30", Form1.Label_write_on, Form1.Label_w30h_ack, Form1.Label_read_on, Form1.Label_r30h_ack)

        ' ステータス読み出し (40h, 50h)
        rw_ng = rw_ng Or read_only(slave_hex, "40", Form1.Label_read_err, Form1.Label_r40h_ack)
        status = Form1.Label_read_err.Text
        Form1.Label_40h_d00.Text = Mid(status, 8, 1)
        Form1.Label_40h_d01.Text = Mid(status, 7, 1)
        Form1.Label_40h_d02.Text = Mid(status, 6, 1)
        Form1.Label_40h_d03.Text = Mid(status, 5, 1)
        Form1.Label_40h_d04.Text = Mid(status, 4, 1)

        rw_ng = rw_ng Or read_only(slave_hex, "50", Form1.Label_read_pg, Form1.Label_r50h_ack)
        status = Form1.Label_read_pg.Text
        Form1.Label_50h_d00.Text = Mid(status, 8, 1)
        Form1.Label_50h_d01.Text = Mid(status, 7, 1)
        Form1.Label_50h_d02.Text = Mid(status, 6, 1)
        Form1.Label_50h_d03.Text = Mid(status, 5, 1)

        ' 通信が上手く行ったかどうか
        If rw_ng = 0 Then
            Form1.Label_write_com.Text = "Communication Complete"
            Form1.Label_write_com.ForeColor = Color.Black
            ' ステータスLED
            led_control(1, 0)
        Else
            Form1.Label_write_com.Text = "Communication Error"
            Form1.Label_write_com.ForeColor = Color.Red
            led_control(1, 1)
        End If

    End Sub

    ''' <summary>
    ''' Writes the binary text of write_label to one register and reads it back; returns 1 when
    ''' either ack is not "0".
    ''' </summary>
    Private Function write_read(ByVal slave_hex As String, ByVal register_hex As String, _
                                ByVal write_label As Label, ByVal w_ack_label As Label, _
                                ByVal read_label As Label, ByVal r_ack_label As Label) As Integer
        Dim return_data As String

        w_ack_label.Text = ""
        return_data = i2c_write_w1(slave_hex, register_hex, bin2hex(write_label.Text, 2))

        Return set_ack(w_ack_label, return_data) Or read_only(slave_hex, register_hex, read_label, r_ack_label)
    End Function

    ''' <summary>
    ''' Reads one register into read_label and its ack into r_ack_label; returns 1 on a bad ack.
    ''' </summary>
    Private Function read_only(ByVal slave_hex As String, ByVal register_hex As String, _
                               ByVal read_label As Label, ByVal r_ack_label As Label) As Integer
        Dim r_data As String()

        read_label.Text = ""
        r_ack_label.Text = ""
        ' "data,ack"
        r_data = Split(i2c_read_w1(slave_hex, register_hex), ",")
        read_label.Text = r_data(0)

        Return set_ack(r_ack_label, r_data(1))
    End Function

    ''' <summary>
    ''' An ack of "0" is shown black; an empty reply shows "NG", and both "NG" and any other value
    ''' are red and return 1.
    ''' </summary>
    Private Function set_ack(ByVal ack_label As Label, ByVal return_data As String) As Integer
        If return_data <> "" Then
            ack_label.Text = bin2dec(return_data)
        Else
            ack_label.Text = "NG"
        End If

        If ack_label.Text = "0" Then
            ack_label.ForeColor = Color.Black
            Return 0
        End If
        ack_label.ForeColor = Color.Red
        Return 1
    End Function

End Module
