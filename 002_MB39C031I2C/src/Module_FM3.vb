' Keeps only one copy of the program running, loads and saves the form's register settings in a
' text file in the current directory, and runs a write-then-read-back pass over the device
' registers using routines defined elsewhere. Settings are stored as KEY:value lines, and lines
' starting with '*' are comment lines. check_init_start or check_init_end must run first, because
' they set check_file, which init_load and init_save use. i2c_write writes each selected register,
' reads it back, shows the ACK codes on Form1 and sets the overall status and LED. check_write
' later recolours those same labels from their text, without contacting the device.
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Module Module_FM3

    ''' <summary>
    ''' Full path of the settings file, built from the current directory by check_init_start or
    ''' check_init_end; it is Nothing until one of them runs, so init_save and init_load depend on
    ''' that order.
    ''' </summary>
    Public check_file As String
    Public Const check_appli_name As String = "MB39C031_I2C"


    ' 二重起動のチェック
    Public Sub check_app()
        ' プロセスの取得
        Dim ps As System.Diagnostics.Process() = _
            System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess().ProcessName)
        ' GetProcessesByName returns every process with this executable's name, including the
        ' current one, so a single instance gives c = 1 and only a count above 1 means a second
        ' copy is running.
        Dim ps_me As System.Diagnostics.Process = _
            System.Diagnostics.Process.GetCurrentProcess()

        '起動しているプロセスを調べる
        Dim c As Integer = 0
        Dim s As String
        Dim proc1 As String = String.Empty
        For Each p As System.Diagnostics.Process In ps
            If p.ProcessName = ps_me.ProcessName Then
                c += 1
                ' Builds a numbered list for the message; two copies give the lines "1:name" and
                ' "2:name".
                proc1 += c & ":" & p.ProcessName & System.Environment.NewLine
            End If
        Next
        ' The message is built before the count test but is shown only when c > 1.
        s = "This application has already operated.  " & vbLf & _
             proc1 & vbLf & _
             "Please reactivate !!"

        If c > 1 Then
            MsgBox(s)
            ' When a duplicate exists, every process with this name is killed, the calling one
            ' included, so both copies end and the user must start the program again, as the
            ' message asks.
            For Each p As System.Diagnostics.Process In ps
                If p.ProcessName = ps_me.ProcessName Then
                    p.Kill()
                End If
            Next
        End If

    End Sub

    ' プロセスの終了
    Public Sub check_app_close()
        ' プロセスの取得
        Dim ps_me As System.Diagnostics.Process = _
            System.Diagnostics.Process.GetCurrentProcess()

        'プロセスが終了しているなら終了
        If ps_me.HasExited Then

            'プロセスが終了していないなら強制終了
        Else
            ' Called from the running process, HasExited is false here, so this branch is the one
            ' taken and the program ends itself at once through Kill.
            ps_me.Kill()
        End If

    End Sub

    ''' <summary>
    ''' Sets check_file and loads the settings only when the file exists; init_load relies on
    ''' check_file being set here first.
    ''' </summary>
    Public Sub check_init_start()
        Dim str_cdir As String
        str_cdir = System.IO.Directory.GetCurrentDirectory
        ' The file is found relative to the current working directory, not the executable's
        ' folder, so starting from another directory finds a different file or none.
        check_file = str_cdir & "\default_39c031.ini"

        ' With no file present nothing is loaded, and the form keeps whatever values its controls
        ' already hold.
        If System.IO.File.Exists(check_file) Then
            init_load()
        End If


    End Sub

    ''' <summary>
    ''' Sets check_file the same way as check_init_start, then creates the file only if it is
    ''' missing.
    ''' </summary>
    Public Sub check_init_end()
        Dim str_cdir As String
        Dim sw As System.IO.StreamWriter
        str_cdir = System.IO.Directory.GetCurrentDirectory
        check_file = str_cdir & "\default_39c031.ini"

        ' An existing file is left untouched, so this only seeds a first file holding the type
        ' selection; the other settings are written only by init_save.
        If System.IO.File.Exists(check_file) Then
            Exit Sub

        Else
            ' Append mode is requested, but the file does not exist on this path, so it is created
            ' holding just these three lines.
            sw = New System.IO.StreamWriter(check_file, True)
            sw.WriteLine("*DEFAULT SET FOR MB39C031 I2C COMUNICATION SOFT")
            sw.WriteLine("*TYPE No.")
            sw.WriteLine("MB_TYPE:" + Form1.Combo_type_select.Text)
            sw.Close()
        End If


    End Sub

    ''' <summary>
    ''' Reads check_file line by line and copies each recognised value into the matching Form1
    ''' control. Unknown keys and blank lines fail every key test and are ignored. Later lines
    ''' overwrite earlier ones, so the last occurrence of a key in the file wins.
    ''' </summary>
    Public Sub init_load()
        Dim sr As System.IO.StreamReader
        Dim data As String
        Dim data_array As String()
        ' The file is read as Shift-JIS, and check_file must already be set, which
        ' check_init_start does before calling this.
        sr = New System.IO.StreamReader(check_file, System.Text.Encoding.GetEncoding("Shift-JIS"))
        data = sr.ReadLine()

        Do Until IsNothing(data)

            ' Lines starting with '*' are headings such as those init_save writes, and they are
            ' skipped.
            If Mid(data, 1, 1) = "*" Then
                data = sr.ReadLine()
                Continue Do
            End If

            ' Only the text between the first and second colon is used as the value. A line
            ' without a colon has no data_array(1), so if its key matches, the index access raises
            ' an error and the load stops.
            data_array = data.Split(":"c)

            If data_array(0) = "MB_TYPE" Then
                Form1.Combo_type_select.Text = data_array(1)
            End If

            If data_array(0) = "DD1_LEVEL" Then
                Form1.Combo_dd1_level.Text = data_array(1)
            End If

            If data_array(0) = "DD2_LEVEL" Then
                Form1.Combo_dd2_level.Text = data_array(1)
            End If

            If data_array(0) = "LDO_LEVEL" Then
                Form1.Combo_ldo_level.Text = data_array(1)
            End If

            If data_array(0) = "DD1_SOFT" Then
                Form1.Combo_dd1_soft.Text = data_array(1)
            End If

            If data_array(0) = "DD2_SOFT" Then
                Form1.Combo_dd2_soft.Text = data_array(1)
            End If

            If data_array(0) = "LDO_SOFT" Then
                Form1.Combo_ldo_soft.Text = data_array(1)
            End If

            If data_array(0) = "DD1_PFM" Then
                ' The radio buttons get their checked state from the file, as init_save writes it.
                Form1.Radio_dd1_pfm.Checked = CBool(data_array(1))
            End If

            ' CBool accepts the "True" and "False" text that CStr produced in init_save; any other
            ' text raises a conversion error.
            If data_array(0) = "DD1_PWM" Then
                Form1.Radio_dd1_pwm.Checked = CBool(data_array(1))
            End If

            If data_array(0) = "DD2_PFM" Then
                Form1.Radio_dd2_pfm.Checked = CBool(data_array(1))
            End If

            If data_array(0) = "DD2_PWM" Then
                Form1.Radio_dd2_pwm.Checked = CBool(data_array(1))
            End If

            If data_array(0) = "ADDSEL" Then
                Form1.Check_addsel.Checked = CBool(data_array(1))
            End If

            ' The next line is fetched at the end of each pass; ReadLine returns Nothing at end of
            ' file, which ends the loop.
            data = sr.ReadLine()
            Continue Do
        Loop
        sr.Close()



    End Sub

    ''' <summary>
    ''' Appends a full snapshot of the controls to check_file rather than replacing it. After
    ''' several saves the file holds several blocks, and init_load, reading top to bottom, ends up
    ''' with the values from the newest block.
    ''' </summary>
    Public Sub init_save()
        Dim sw As System.IO.StreamWriter
        ' check_file must be set before this runs, by check_init_start or check_init_end; this
        ' method does not set it.
        sw = New System.IO.StreamWriter(check_file, True)
        sw.WriteLine("*DEFAULT SET FOR MB39C031 I2C COMUNICATION SOFT")
        sw.WriteLine("*ADDRESS")
        ' Booleans are written through CStr as "True" or "False", the text init_load turns back
        ' into values with CBool.
        sw.WriteLine("ADDSEL:" & CStr(Form1.Check_addsel.Checked))
        sw.WriteLine("*TYPE No.")
        sw.WriteLine("MB_TYPE:" + Form1.Combo_type_select.Text)
        ' The heading lines carry the register numbers that i2c_write uses for each group: 00h-02h
        ' for the levels, 10h-12h for soft start and 20h for the mode.
        sw.WriteLine("*LEVEL (00h-02h)")
        sw.WriteLine("DD1_LEVEL:" + Form1.Combo_dd1_level.Text)
        sw.WriteLine("DD2_LEVEL:" + Form1.Combo_dd2_level.Text)
        sw.WriteLine("LDO_LEVEL:" + Form1.Combo_ldo_level.Text)
        sw.WriteLine("*SOFT START (10h-12h)")
        sw.WriteLine("DD1_SOFT:" + Form1.Combo_dd1_soft.Text)
        sw.WriteLine("DD2_SOFT:" + Form1.Combo_dd2_soft.Text)
        sw.WriteLine("LDO_SOFT:" + Form1.Combo_ldo_soft.Text)
        sw.WriteLine("*PFM/PWM <-> Full PWM (20h)")
        ' Both buttons of each pair are saved, and init_load restores each one separately.
        sw.WriteLine("DD1_PFM:" & CStr(Form1.Radio_dd1_pfm.Checked))
        sw.WriteLine("DD1_PWM:" & CStr(Form1.Radio_dd1_pwm.Checked))
        sw.WriteLine("DD2_PFM:" & CStr(Form1.Radio_dd2_pfm.Checked))
        sw.WriteLine("DD2_PWM:" & CStr(Form1.Radio_dd2_pwm.Checked))
        sw.Close()
    End Sub

    ''' <summary>
    ''' For each register whose checkbox is ticked, writes the value from the matching write label,
    ''' reads the register back into the read label, and colours both ACK labels black for "0" or
    ''' red otherwise. Register 30h gets the same handling but always, with no checkbox. Any ACK
    ''' other than "0" sets rw_ng, which decides the final status text and LED call.
    ''' </summary>
    Public Sub i2c_write()

        Dim r_data As String()
        Dim rw_ng As Integer
        Dim i As Integer
        ReDim r_data(2)

        ' ポートの確認
        com_port()

        ' A com_select of 9999 after com_port is treated as no controller: the user is told, and
        ' nothing is cleared or sent.
        If com_select = 9999 Then
            MsgBox("The connection with ""Micro Controler"" cannot be confirmed." & vbLf & _
                   "Please confirm the connection. ")
            Exit Sub
        End If


        ' 初期化
        init_read()

        ' エラーフラグ（通信結果をまとめて判断）
        rw_ng = 0


        ' 一旦クリア
        Form1.Label_w00h_ack.Text = ""
        ' All sixteen ACK labels, eight write and eight read, are blanked here. Registers left
        ' unticked therefore show empty labels rather than results from an earlier pass.
        Form1.Label_w01h_ack.Text = ""
        Form1.Label_w02h_ack.Text = ""
        Form1.Label_w10h_ack.Text = ""
        Form1.Label_w11h_ack.Text = ""
        Form1.Label_w12h_ack.Text = ""
        Form1.Label_w20h_ack.Text = ""
        Form1.Label_w30h_ack.Text = ""
        Form1.Label_r00h_ack.Text = ""
        Form1.Label_r01h_ack.Text = ""
        Form1.Label_r02h_ack.Text = ""
        Form1.Label_r10h_ack.Text = ""
        Form1.Label_r11h_ack.Text = ""
        Form1.Label_r12h_ack.Text = ""
        Form1.Label_r20h_ack.Text = ""
        Form1.Label_r30h_ack.Text = ""

        ' This status text shows while the pass runs and is replaced by the completion or error
        ' text at the end.
        Form1.Label_write_com.Text = "Now Writing"

        ' I2C   chck
        Dim slave_hex As String
        ' The slave address is taken from Label_slave through BIN2HEX with width 2 and is reused
        ' for every transfer in this pass.
        slave_hex = BIN2HEX(Form1.Label_slave.Text, 2)

        ' register
        Dim register_num As Integer = 0
        Dim register_hex As String
        Dim data_hex As String
        Dim return_data As String
        i = 0
        return_data = ""

        'LEVEL設定処理

        ' I2C   chck
        If Form1.Check_dd1_level.Checked = True Then

            ' Register 00h takes the DD1 level; each later block repeats this pattern with its own
            ' register number and labels.
            register_hex = "00"
            ' data1
            data_hex = BIN2HEX(Form1.Label_write_dd1_level.Text, 2)

            Form1.Label_w00h_ack.Text = ""
            ' An empty string from i2c_write_w1 is shown as NG; anything else goes through
            ' BIN2DEC, and only a result of exactly "0" counts as success.
            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            ' ACK  check
            If return_data <> "" Then
                Form1.Label_w00h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w00h_ack.Text = "NG"
            End If

            ' The test is on the label text, so "NG" and any non-zero code both turn the label red
            ' and set rw_ng.
            If Form1.Label_w00h_ack.Text = "0" Then
                Form1.Label_w00h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w00h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""

            Form1.Label_read_dd1_level.Text = ""
            Form1.Label_r00h_ack.Text = ""

            ' i2c_read_w1 answers with the data and the ACK separated by a comma; the reply must
            ' contain at least one comma for r_data(1) below to exist.
            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_dd1_level.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            ' The read ACK is judged the same way as the write ACK, and a failed read also sets
            ' rw_ng.
            If return_data <> "" Then
                Form1.Label_r00h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r00h_ack.Text = "NG"
            End If

            If Form1.Label_r00h_ack.Text = "0" Then
                Form1.Label_r00h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r00h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If
        End If

        ' Register 01h carries the DD2 level, with the same write, read-back and ACK handling as
        ' 00h.
        If Form1.Check_dd2_level.Checked = True Then

            register_hex = "01"
            ' data_hex
            data_hex = BIN2HEX(Form1.Label_write_dd2_level.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            ' ACK  check
            If return_data <> "" Then
                Form1.Label_w01h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w01h_ack.Text = "NG"
            End If

            If Form1.Label_w01h_ack.Text = "0" Then
                Form1.Label_w01h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w01h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If


            r_data(0) = ""
            r_data(1) = ""

            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_dd2_level.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r01h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r01h_ack.Text = "NG"
            End If

            If Form1.Label_r01h_ack.Text = "0" Then
                Form1.Label_r01h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r01h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

        End If

        ' Register 02h carries the LDO level.
        If Form1.Check_ldo_level.Checked = True Then

            register_hex = "02"
            ' data1
            data_hex = BIN2HEX(Form1.Label_write_ldo_level.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            If return_data <> "" Then
                Form1.Label_w02h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w02h_ack.Text = "NG"
            End If

            If Form1.Label_w02h_ack.Text = "0" Then
                Form1.Label_w02h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w02h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""
            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_ldo_level.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r02h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r02h_ack.Text = "NG"
            End If

            If Form1.Label_r02h_ack.Text = "0" Then
                Form1.Label_r02h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r02h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

        End If


        ' Soft-start registers 10h, 11h and 12h follow, one for each of DD1, DD2 and LDO.
        If Form1.Check_dd1_soft.Checked = True Then

            register_hex = "10"
            ' data1
            data_hex = BIN2HEX(Form1.Label_write_dd1_soft.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            If return_data <> "" Then
                Form1.Label_w10h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w10h_ack.Text = "NG"
            End If

            If Form1.Label_w10h_ack.Text = "0" Then
                Form1.Label_w10h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w10h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""
            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_dd1_soft.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r10h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r10h_ack.Text = "NG"
            End If

            If Form1.Label_r10h_ack.Text = "0" Then
                Form1.Label_r10h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r10h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

        End If

        If Form1.Check_dd2_soft.Checked = True Then

            register_hex = "11"
            ' data1
            data_hex = BIN2HEX(Form1.Label_write_dd2_soft.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            If return_data <> "" Then
                Form1.Label_w11h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w11h_ack.Text = "NG"
            End If

            If Form1.Label_w11h_ack.Text = "0" Then
                Form1.Label_w11h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w11h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""
            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_dd2_soft.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r11h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r11h_ack.Text = "NG"
            End If

            If Form1.Label_r11h_ack.Text = "0" Then
                Form1.Label_r11h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r11h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

        End If


        If Form1.Check_ldo_soft.Checked = True Then

            register_hex = "12"
            ' data1_hex
            data_hex = BIN2HEX(Form1.Label_write_ldo_soft.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            If return_data <> "" Then
                Form1.Label_w12h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w12h_ack.Text = "NG"
            End If

            If Form1.Label_w12h_ack.Text = "0" Then
                Form1.Label_w12h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w12h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""

            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_ldo_soft.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r12h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r12h_ack.Text = "NG"
            End If

            If Form1.Label_r12h_ack.Text = "0" Then
                Form1.Label_r12h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r12h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If


        End If

        ' Register 20h takes the value in Label_write_pfm and is sent only when Check_pfm is
        ' ticked.
        If Form1.Check_pfm.Checked = True Then

            register_hex = "20"
            ' data1_hex
            data_hex = BIN2HEX(Form1.Label_write_pfm.Text, 2)

            return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

            If return_data <> "" Then
                Form1.Label_w20h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_w20h_ack.Text = "NG"
            End If

            If Form1.Label_w20h_ack.Text = "0" Then
                Form1.Label_w20h_ack.ForeColor = Color.Black
            Else
                Form1.Label_w20h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

            r_data(0) = ""
            r_data(1) = ""
            r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

            'res_data1  ＝　データ部分
            Form1.Label_read_pfm.Text = r_data(0)

            'res_data2  ＝　ACK部分
            return_data = r_data(1)

            If return_data <> "" Then
                Form1.Label_r20h_ack.Text = BIN2DEC(return_data)
            Else
                Form1.Label_r20h_ack.Text = "NG"
            End If

            If Form1.Label_r20h_ack.Text = "0" Then
                Form1.Label_r20h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r20h_ack.ForeColor = Color.Red
                rw_ng = 1
            End If

        End If

        ' Register 30h is written and read back on every pass, whatever the checkboxes say. Even
        ' with nothing ticked, one transfer is made, and it alone decides the status.
        register_hex = "30"
        ' data1_hex
        data_hex = BIN2HEX(Form1.Label_write_on.Text, 2)

        return_data = i2c_write_w1(slave_hex, register_hex, data_hex)

        ' ACK  check
        If return_data <> "" Then
            Form1.Label_w30h_ack.Text = BIN2DEC(return_data)
        Else
            Form1.Label_w30h_ack.Text = "NG"
        End If

        If Form1.Label_w30h_ack.Text = "0" Then
            Form1.Label_w30h_ack.ForeColor = Color.Black
        Else
            Form1.Label_w30h_ack.ForeColor = Color.Red
            rw_ng = 1
        End If


        r_data(0) = ""
        r_data(1) = ""

        r_data = Split(i2c_read_w1(slave_hex, register_hex), ",", , CompareMethod.Binary)

        'res_data1  ＝　データ部分
        Form1.Label_read_on.Text = r_data(0)

        'res_data2  ＝　ACK部分
        return_data = r_data(1)

        If return_data <> "" Then
            Form1.Label_r30h_ack.Text = BIN2DEC(return_data)
        Else
            Form1.Label_r30h_ack.Text = "NG"
        End If

        If Form1.Label_r30h_ack.Text = "0" Then
            Form1.Label_r30h_ack.ForeColor = Color.Black
        Else
            Form1.Label_r30h_ack.ForeColor = Color.Red
            rw_ng = 1
        End If

        ' 通信が上手く行ったかどうか
        If rw_ng = 0 Then
            ' rw_ng is still 0 only if every write and read ACK in this pass was "0". led_control
            ' receives 0 as its second argument on success and 1 on error.
            Form1.Label_write_com.Text = "Communication Complete"
            Form1.Label_write_com.ForeColor = Color.Black
            ' ステータスLED ON
            led_control(1, 0)
        Else
            Form1.Label_write_com.Text = "Communication Error"
            Form1.Label_write_com.ForeColor = Color.Red
            led_control(1, 1)
        End If


    End Sub

    ' Write後の
    Public Sub check_write()

        ' Recolours the labels from their current text, with no device traffic, so it reflects
        ' whatever i2c_write last left there. data_count becomes 1 only when a write ACK is not
        ' "0". Failing read ACKs and read-back mismatches turn red but do not change the status
        ' text.
        Dim data_count As Integer
        Dim i As Integer
        data_count = 0
        i = 0

        If Form1.Check_dd1_level.Checked = True Then
            If (Form1.Label_w00h_ack.Text = "0") Then
                Form1.Label_w00h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w00h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r00h_ack.Text = "0" Then
                Form1.Label_r00h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r00h_ack.ForeColor = Color.Red
            End If
            ' The read-back is compared as plain text with the written label, so the two must be
            ' formatted identically: equal text turns black and any difference turns red.
            If Form1.Label_write_dd1_level.Text = Form1.Label_read_dd1_level.Text Then
                Form1.Label_read_dd1_level.ForeColor = Color.Black
            Else
                Form1.Label_read_dd1_level.ForeColor = Color.Red
            End If
        End If


        If Form1.Check_dd2_level.Checked = True Then
            If (Form1.Label_w01h_ack.Text = "0") Then
                Form1.Label_w01h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w01h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r01h_ack.Text = "0" Then
                Form1.Label_r01h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r01h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_dd2_level.Text = Form1.Label_read_dd2_level.Text Then
                Form1.Label_read_dd2_level.ForeColor = Color.Black
            Else
                Form1.Label_read_dd2_level.ForeColor = Color.Red
            End If
        End If

        If Form1.Check_ldo_level.Checked = True Then
            If (Form1.Label_w02h_ack.Text = "0") Then
                Form1.Label_w02h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w02h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r02h_ack.Text = "0" Then
                Form1.Label_r02h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r02h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_ldo_level.Text = Form1.Label_read_ldo_level.Text Then
                Form1.Label_read_ldo_level.ForeColor = Color.Black
            Else
                Form1.Label_read_ldo_level.ForeColor = Color.Red
            End If
        End If


        If Form1.Check_dd1_soft.Checked = True Then
            If (Form1.Label_w10h_ack.Text = "0") Then
                Form1.Label_w10h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w10h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r10h_ack.Text = "0" Then
                Form1.Label_r10h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r10h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_dd1_soft.Text = Form1.Label_read_dd1_soft.Text Then
                Form1.Label_read_dd1_soft.ForeColor = Color.Black
            Else
                Form1.Label_read_dd1_soft.ForeColor = Color.Red
            End If
        End If


        If Form1.Check_dd2_soft.Checked = True Then
            If (Form1.Label_w11h_ack.Text = "0") Then
                Form1.Label_w11h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w11h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r11h_ack.Text = "0" Then
                Form1.Label_r11h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r11h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_dd2_soft.Text = Form1.Label_read_dd2_soft.Text Then
                Form1.Label_read_dd2_soft.ForeColor = Color.Black
            Else
                Form1.Label_read_dd2_soft.ForeColor = Color.Red
            End If
        End If

        If Form1.Check_ldo_soft.Checked = True Then
            If (Form1.Label_w12h_ack.Text = "0") Then
                Form1.Label_w12h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w12h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r12h_ack.Text = "0" Then
                Form1.Label_r12h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r12h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_ldo_soft.Text = Form1.Label_read_ldo_soft.Text Then
                Form1.Label_read_ldo_soft.ForeColor = Color.Black
            Else
                Form1.Label_read_ldo_soft.ForeColor = Color.Red
            End If
        End If


        If Form1.Check_pfm.Checked = True Then
            If (Form1.Label_w20h_ack.Text = "0") Then
                Form1.Label_w20h_ack.ForeColor = Color.Black
            Else
                data_count = 1
                Form1.Label_w20h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_r20h_ack.Text = "0" Then
                Form1.Label_r20h_ack.ForeColor = Color.Black
            Else
                Form1.Label_r20h_ack.ForeColor = Color.Red
            End If
            If Form1.Label_write_pfm.Text = Form1.Label_read_pfm.Text Then
                Form1.Label_read_pfm.ForeColor = Color.Black
            Else
                Form1.Label_read_pfm.ForeColor = Color.Red
            End If
        End If


        ' 30h - Check
        If Form1.Label_w30h_ack.Text = "0" Then
            ' 30h is checked with no checkbox test, matching i2c_write, which always writes it.
            Form1.Label_w30h_ack.ForeColor = Color.Black
        Else
            data_count = 1
            Form1.Label_w30h_ack.ForeColor = Color.Red
        End If
        If Form1.Label_r30h_ack.Text = "0" Then
            Form1.Label_r30h_ack.ForeColor = Color.Black
        Else
            Form1.Label_r30h_ack.ForeColor = Color.Red
        End If
        If Form1.Label_write_on.Text = Form1.Label_read_on.Text Then
            Form1.Label_read_on.ForeColor = Color.Black
        Else
            Form1.Label_read_on.ForeColor = Color.Red
        End If

        ' On success the status text is cleared rather than set to a completion message.
        If data_count = 0 Then
            Form1.Label_write_com.ForeColor = Color.Black
            Form1.Label_write_com.Text = ""
        Else
            Form1.Label_write_com.ForeColor = Color.Red
            Form1.Label_write_com.Text = "Cominucation ERROR"
        End If

    End Sub


    Public Sub micon_write(ByVal slave_dec As Integer, _
                           ByVal register_dec As Integer, _
                           ByVal data1_dec As Integer)

    End Sub


    ''' <summary>
    ''' Builds a readable description of a frame without sending anything; slave "40", register "00"
    ''' and data "01" give "ST - 40h - 00h -01h - SP".
    ''' </summary>
    Public Function micon_write_test(ByVal slave_hex As String, _
                                     ByVal register_hex As String, _
                                     ByVal data1_hex As String) As Object

        Dim str_write1 As String
        str_write1 = "ST - " & slave_hex & "h - " & register_hex & "h -" & data1_hex & "h - SP"
        Return str_write1

    End Function


    ''' <summary>
    ''' Blanks the eight read-back labels; i2c_write calls this first, so registers not read in the
    ''' current pass show nothing.
    ''' </summary>
    Public Sub init_read()

        Form1.Label_read_dd1_level.Text = ""
        Form1.Label_read_dd2_level.Text = ""
        Form1.Label_read_ldo_level.Text = ""
        Form1.Label_read_dd1_soft.Text = ""
        Form1.Label_read_dd2_soft.Text = ""
        Form1.Label_read_ldo_soft.Text = ""
        Form1.Label_read_pfm.Text = ""
        Form1.Label_read_on.Text = ""

    End Sub


End Module
