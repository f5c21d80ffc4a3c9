' Runs I2C command patterns for a microcontroller board from the controls on Form1 and keeps those
' patterns in files. Patterns are loaded from the default ini file or a .dat file into com_pattern
' and then into ListBox1. WriteData steps through them one at a time or repeats them all. For each
' data line it calls i2c_write, which talks to the board through FM3_Control and shows the write
' and read acknowledgements on Form1 labels; WriteData can also append each result as a CSV row to
' a log file. data_save writes the list back in the layout data_load reads, and check_file holds
' the path most recently used by any of these routines.
Imports System.IO
Module Module_FM3

    ''' <summary>
    ''' Overwritten by check_init_file, check_init_end, init_load, data_load and data_save, so it
    ''' always holds whichever file was touched last.
    ''' </summary>
    Public check_file As String
    Public Const check_appli_name As String = "MB39C032_I2C"
    Public Const def_init_file As String = "default_i2c.ini"
    ''' <summary>
    ''' Grows one element at a time with ReDim Preserve and is never emptied, so only the first ii
    ''' entries of a load are copied into the list.
    ''' </summary>
    Public com_pattern() As String
    ''' <summary>
    ''' Root folder for search_dat_file; nothing in this module assigns it, so it must be set before
    ''' that call.
    ''' </summary>
    Public CurrentFolderName As String

    ''' <summary>
    ''' Runs the selected pattern once, or every list line Text_write_rep times when Check_autocom
    ''' is on. A log file is opened on every call and deleted at the end when logging is off.
    ''' </summary>
    Public Sub WriteData()

        'ログファイル書き込み
        Dim write_file As String
        Dim dirNames As String = Directory.GetCurrentDirectory()
        ' The name is log_ followed by the date and the time with their separators removed, so the
        ' file changes every second and sits in the current directory.
        write_file = "log_"
        write_file = write_file & Replace(DateString, "-", "")
        write_file = write_file & "-" & Replace(TimeOfDay(), ":", "")
        write_file = write_file & ".txt"
        ' Append mode lets two calls made within the same second share one log file instead of
        ' overwriting it.
        Dim sw As New StreamWriter(write_file, True) 'True:追記モード

        Dim com_select_line As Integer
        ' Index of the last list line; it is -1 for an empty list, so the auto loop below then
        ' runs no lines.
        com_select_line = Form1.ListBox1.Items.Count - 1
        '選択がなかった場合
        If Form1.Label_slave_waddress.Text = "" Or Form1.Label_word1_hex.Text = "" Or Form1.Label_word2_hex.Text = "" Then
            MsgBox("ERROR!!" & vbLf & "Please check DATA!!")
        End If


        Dim wait_count As Integer
        Dim wait_message As String
        Dim ii_wait As Integer
        Dim WaitNext As Integer

        '単一実行
        If Form1.Check_autocom.Checked = False Then
            If Form1.Check_debug_mode.Checked = False Then
                i2c_write()
                'ログ書き込み
                If Form1.Check_log_record.Checked = True Then
                    'データ
                    Dim writeData As String
                    ' Single-run rows start with two empty fields where auto-run rows put the
                    ' repetition and the line index, so both kinds of row line up in the same
                    ' columns.
                    writeData = ","
                    writeData = writeData & "," & Form1.Label_slave_waddress.Text
                    writeData = writeData & "," & Form1.Label_word1_hex.Text
                    writeData = writeData & "," & Form1.Label_word2_hex.Text
                    writeData = writeData & "," & Form1.Label_write_ack.Text
                    writeData = writeData & "," & Form1.Label_slave_raddress.Text
                    writeData = writeData & "," & Form1.Label_read_data.Text
                    writeData = writeData & "," & Form1.Label_read_ack.Text
                    'File書き込み
                    sw.WriteLine(writeData)
                End If

            End If

            '単一実行の場合、次のパターンにフォーカス移動
            Dim key_down As Integer
            key_down = Form1.ListBox1.SelectedIndex
            If Form1.Check_setdirect.Checked = True And com_select_line > key_down Then
                For WaitNext = 1 To 100
                    ' Running past the end sets ii_wait to the last index, which sends control to
                    ' the "Pattern is LAST" branch below.
                    If key_down + WaitNext > com_select_line Then
                        ii_wait = com_select_line
                        Exit For
                    End If
                    System.Windows.Forms.Application.DoEvents()  '自動実行中であれば最優先で実行
                    wait_message = Form1.ListBox1.Items(key_down + WaitNext)
                    If InStr(wait_message, "WAIT") = 0 And Mid(wait_message, 1, 1) <> "*" And Mid(wait_message, 1, 1) <> "#" Then
                        ii_wait = key_down + WaitNext
                        Exit For
                    End If
                Next
                ' When ii_wait equals the last index, that branch is taken even if the last line
                ' is a valid pattern. ii_wait keeps its default 0 if all 100 lines are skipped.
                If Val(Form1.ListBox1.Items.Count - 1) > ii_wait Then
                    Form1.ListBox1.SelectedIndex = ii_wait
                Else
                    Form1.ListBox1.SelectedIndex = Form1.ListBox1.Items.Count - 1
                    MsgBox("Pattern is LAST!!")
                End If
            End If

        End If

        '連続実行
        If Form1.Check_autocom.Checked = True Then
            '連続回数指定
            Dim write_rep As Integer
            ' The text box is converted to Integer implicitly, so non-numeric text raises an
            ' exception here.
            write_rep = Form1.Text_write_rep.Text
            Dim ii As Integer = 0
            Dim jj As Integer

            For jj = 1 To write_rep
                For ii = 0 To com_select_line
                    System.Windows.Forms.Application.DoEvents()  '自動実行中であれば最優先で実行
                    wait_message = Form1.ListBox1.Items(ii)
                    ' Moving the selection to each line shows progress in the list while the run
                    ' proceeds.
                    Form1.ListBox1.SelectedIndex = ii
                    ' Lines starting with * or # are comments and are passed over entirely.
                    If Mid(wait_message, 1, 1) <> "*" And Mid(wait_message, 1, 1) <> "#" Then
                        'ウェイト判定
                        If InStr(wait_message, "WAIT") <> 0 Then
                            ' A WAIT line carries milliseconds in its second comma field, so
                            ' WAIT,500 blocks the UI thread for 500 ms.
                            Dim SplitWait() As String = wait_message.Split(","c)
                            wait_count = SplitWait(1)
                            Threading.Thread.Sleep(wait_count)
                            'ワードのクリア
                        ElseIf InStr(wait_message, "CLR") <> 0 Then
                            ' A CLR line resets both data words through check_form before the next
                            ' pattern.
                            check_form.check_clear_word1()
                            check_form.check_clear_word2()
                        Else
                            ' set_listbox fills the Form1 labels from the line, and i2c_write and
                            ' the log row then read those labels.
                            check_form.set_listbox(wait_message)

                            If Form1.Check_debug_mode.Checked = False Then
                                i2c_write()
                                'ログ書き込み
                                If Form1.Check_log_record.Checked = True Then
                                    'データ
                                    Dim writeData As String
                                    ' Auto-run rows start with the repetition number and the list
                                    ' index of the executed line.
                                    writeData = jj & "," & ii
                                    writeData = writeData & "," & Form1.Label_slave_waddress.Text
                                    writeData = writeData & "," & Form1.Label_word1_hex.Text
                                    writeData = writeData & "," & Form1.Label_word2_hex.Text
                                    writeData = writeData & "," & Form1.Label_write_ack.Text
                                    writeData = writeData & "," & Form1.Label_slave_raddress.Text
                                    writeData = writeData & "," & Form1.Label_read_data.Text
                                    writeData = writeData & "," & Form1.Label_read_ack.Text
                                    sw.WriteLine(writeData)
                                End If
                            End If
                            Form1.Text_write_rep.Text = write_rep - jj

                        End If
                    End If

                Next


                ' Check_auto_step stops for confirmation after each full pass through the list.
                If Form1.Check_auto_step.Checked = True Then
                    MsgBox("PAUSE")
                End If
            Next
            Form1.Text_write_rep.Text = write_rep
        End If

        'ファイル書き込み
        sw.Close()
        'ログファイルがいらない場合、削除
        If Form1.Check_log_record.Checked = False Then
            ' The log file is always created first, so when logging is off it is removed here.
            File.Delete(write_file)
        End If

    End Sub
    ''' <summary>
    ''' Counts running processes that have this process's name, including this one. If more than one
    ''' is found, it shows the list and kills every one of them, including the current process.
    ''' </summary>
    Public Sub check_app()
        ' 既に起動しているかをチェック
        Dim ps() As Process = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName)
        Dim cp As Process = Process.GetCurrentProcess()
        Dim counter As Integer = 0
        Dim text As String = String.Empty

        For Each p As Process In ps

            If p.ProcessName = cp.ProcessName Then
                counter = counter + 1
                text = text & counter & ":" & p.ProcessName & Environment.NewLine
            End If
        Next

        Dim mes As String = "This application has already operated.  " & vbLf & text & vbLf & "Please reactivate !!"

        ' The count includes the current process, so only a second instance reaches this branch.
        If counter > 1 Then
            MsgBox(mes)
            ' 起動しているプロセスを削除
            For Each p As Process In ps
                If p.ProcessName = cp.ProcessName Then
                    p.Kill()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Ends the application by killing its own process, bypassing normal form shutdown.
    ''' </summary>
    Public Sub check_app_close()

        Dim cp As Process = Process.GetCurrentProcess()

        If cp.HasExited = False Then
            cp.Kill()
        End If

    End Sub


    ''' <summary>
    ''' The default ini file is looked up in the current working directory, not the executable's
    ''' folder; if it is absent the list is left as it is.
    ''' </summary>
    Public Sub check_init_file()

        Dim dirNames As String = Directory.GetCurrentDirectory()
        check_file = dirNames & "\" & def_init_file

        If File.Exists(check_file) Then
            init_load()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Creates the default ini file only when it does not exist yet, so an existing file is never
    ''' changed. Its * lines are skipped by init_load, but the _TYPE line is loaded as a pattern.
    ''' </summary>
    Public Sub check_init_end()

        Dim dirNames As String = Directory.GetCurrentDirectory()
        check_file = dirNames & "\" & def_init_file
        If File.Exists(check_file) Then
            Exit Sub
        End If

        Dim sw As New StreamWriter(check_file, True)
        sw.WriteLine("*DEFAULT SET FOR I2C COMUNICATION SOFT")
        sw.WriteLine("*TYPE No.")
        sw.WriteLine("_TYPE:" & Form1.Text_type_name.Text)
        sw.Close()

    End Sub

    Public Sub init_load()

        Dim dirNames As String = Directory.GetCurrentDirectory()
        check_file = dirNames & "\" & def_init_file
        ' Pattern files are read as Shift-JIS, so Japanese text in them survives.
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(check_file, System.Text.Encoding.GetEncoding("Shift-JIS"))

        'File INITE
        Dim line As String
        line = sr.ReadLine()

        Dim ii As Integer = 0

        ' The list is cleared before reading, so a load replaces the patterns rather than
        ' appending to them.
        Form1.ListBox1.Items.Clear()
        While Not IsNothing(line)

            'Commentかチェック
            If Mid(line, 1, 1) = "*" Then
            Else
                ReDim Preserve com_pattern(ii)
                ' textに引数の値を追加する
                com_pattern(ii) = line
                ii = ii + 1
            End If

            ' もう一行読み込む
            line = sr.ReadLine()

        End While
        sr.Close()

        Dim ii0 As Integer
        For ii0 = 0 To ii - 1
            Form1.ListBox1.Items.Add(com_pattern(ii0))
        Next

    End Sub

    ''' <summary>
    ''' Reads a .dat pattern file. A #TYPE,name line sets Text_type_name from its second comma
    ''' field, // lines are skipped, and every other line becomes a pattern. Form2 is closed whether
    ''' or not the file exists.
    ''' </summary>
    Public Sub data_load(ByVal checK_file2)

        check_file = checK_file2

        If File.Exists(check_file) Then

            Dim line As String
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(check_file, System.Text.Encoding.GetEncoding("Shift-JIS"))

            line = sr.ReadLine()
            Dim ii As Integer = 0
            Dim ii2 As Integer = 0
            Form1.ListBox1.Items.Clear()
            While Not IsNothing(line)

                'Commentかチェック
                If Mid(line, 1, 5) = "#TYPE" Then
                    ' A #TYPE line without a comma would make Split(1) out of range.
                    Dim Split() As String = line.Split(","c)
                    Form1.Text_type_name.Text = Split(1)
                ElseIf Mid(line, 1, 2) = "//" Then
                Else
                    ReDim Preserve com_pattern(ii)
                    com_pattern(ii) = line
                    ii = ii + 1
                End If
                line = sr.ReadLine()

            End While
            sr.Close()

            Dim ii0 As Integer
            For ii0 = 0 To ii - 1
                Form1.ListBox1.Items.Add(com_pattern(ii0))
            Next

        Else
            MessageBox.Show("ファイルは存在しません")
        End If

        Form2.Close()
    End Sub

    ''' <summary>
    ''' Saves ListBox1 to a .dat file, overwriting any existing file. The header is made of // lines
    ''' plus a #TYPE line, so data_load drops the header and restores the type name when the file is
    ''' read back.
    ''' </summary>
    Public Sub data_save(ByVal check_file2)
        Dim dat_changeflag As Integer
        Dim dat_changefile As String
        dat_changeflag = 0
        dat_changefile = ""

        check_file = check_file2

        Dim extension As String '拡張子取得
        extension = Path.GetExtension(check_file)
        If extension <> ".dat" Then
            '拡張子変更
            Dim newfileName As String
            ' Any other extension is replaced, for example run.txt becomes run.dat, and the user
            ' is told the new name after saving.
            newfileName = Path.ChangeExtension(check_file, "dat")
            check_file = newfileName
            dat_changefile = Path.GetFileName(check_file)
            dat_changeflag = 1
        End If

        Dim sw As New StreamWriter(check_file, False) 'False：上書き
        '書き込み内容
        sw.WriteLine("//I2C COMUNICATION PATTERN")
        sw.WriteLine("//DATE " & Today & "    " & TimeOfDay())
        sw.WriteLine("#TYPE," & Form1.Text_type_name.Text)

        Dim com_select_line As Integer
        com_select_line = Form1.ListBox1.Items.Count - 1

        Dim SaveData As String

        Dim ii As Integer
        For ii = 0 To com_select_line
            ' DoEvents keeps the form responsive while long lists are written.
            System.Windows.Forms.Application.DoEvents()
            SaveData = Form1.ListBox1.Items(ii)
            sw.WriteLine(SaveData)
        Next
        '閉じる
        sw.Close()

        If dat_changeflag = 1 Then
            MsgBox("Change FILE EXTENSION is ""dat""" & vbLf & "New File Name = " & dat_changefile)
        End If

        Form2.Close()

    End Sub

    ''' <summary>
    ''' Does one write and one read on the board using the address and word labels on Form1, colours
    ''' each acknowledgement, and sets an overall status message.
    ''' </summary>
    Public Sub i2c_write()
        'FM3との通信部分

        Dim ii As Integer
        Dim word1, word2 As String
        Dim ss(2) As String
        Dim writeData As String
        Dim slave_raddress As String
        Dim slave_waddress As String
        Dim error_flag As Integer

        'COM端子マージ
        If Form1.Check_debug_mode.Checked = False Then
            ' The port is looked up only outside debug mode, so in debug mode the com_select value
            ' left from an earlier lookup is used.
            FM3_Control.com_port()
        End If
        ' When com_select equals 9999, the routine shows the connection message and stops before
        ' touching any label.
        If FM3_Control.com_select = 9999 Then
            MsgBox("The connection with ""Micro Controler"" cannot be confirmed." & vbLf & "Please confirm the connection. ")
            Exit Sub
        End If

        '読込結果クリア
        init_read()
        'タイトル
        error_flag = 0

        Form1.Label_write_com.Text = "Now Writing"
        ii = 0
        Dim write_ack As Integer
        write_ack = 0
        slave_raddress = ""

        ' The address is expanded to eight binary digits and its first seven are kept, dropping
        ' the lowest bit; for A0 the kept bits are 1010000. That value is then converted back to
        ' hex for FM3_Control.
        slave_waddress = Local_Function.hex2bin(Form1.Label_slave_waddress.Text, 8)
        slave_waddress = Mid(slave_waddress, 1, 7)
        slave_waddress = Local_Function.bin2hex(slave_waddress, 2)

        word1 = Form1.Label_word1_hex.Text
        word2 = Form1.Label_word2_hex.Text

        'SLAVEアドレス：書き込みモード偶数
        If Local_Function.hex2dec(Form1.Label_slave_waddress.Text) Mod 2 = 0 Then
            Form1.Label_write_ack.Text = ""
            writeData = FM3_Control.i2c_write_w1(slave_waddress, word1, word2)


            '色変更
            If writeData <> "" Then
                ' An empty reply is shown as NG, and only an acknowledgement of 0 counts as
                ' success; any other value turns the label red and marks an error.
                Form1.Label_write_ack.Text = Local_Function.bin2dec(writeData)
            Else
                Form1.Label_write_ack.Text = "NG"
            End If
            If Form1.Label_write_ack.Text = "0" Then
                Form1.Label_write_ack.ForeColor = Color.Black
            Else
                Form1.Label_write_ack.ForeColor = Color.Red
                error_flag = 1
            End If

        End If

        'Part2 wode read
        ss(0) = ""
        ss(1) = ""

        Form1.Label_read_data.Text = ""
        Form1.Label_read_ack.Text = ""
        ' The read runs for every address. Its reply is split on a comma into data bits, shown as
        ' two hex digits, and acknowledgement bits.
        ss = Split(FM3_Control.i2c_read_w1(slave_waddress, word1), ",")
        Form1.Label_read_data.Text = Local_Function.bin2hex(ss(0), 2)

        writeData = ss(1)

        If writeData <> "" Then
            Form1.Label_read_ack.Text = Local_Function.bin2dec(writeData)
        Else
            Form1.Label_read_ack.Text = "NG"
        End If
        If Form1.Label_read_ack.Text = "0" Then
            Form1.Label_read_ack.ForeColor = Color.Black
        Else
            Form1.Label_read_ack.ForeColor = Color.Red
            error_flag = 1
        End If

        '最終判断
        If error_flag = 0 Then
            Form1.Label_write_com.Text = "Communication Complete"
            Form1.Label_write_com.ForeColor = Color.Black
        Else
            Form1.Label_write_com.Text = "Communication Error"
            Form1.Label_write_com.ForeColor = Color.Red
        End If

    End Sub
    ''' <summary>
    ''' Builds a readable frame text; for slave 50, register 01 and data FF it returns "ST - 50h -
    ''' 01h -FFh - SP".
    ''' </summary>
    Function micon_write_test(ByVal slave_hex As String, ByVal register_hex As String, ByVal data1_hex As String)
        Dim writeData As String
        writeData = "ST - " & slave_hex & "h - " & register_hex & "h -" & data1_hex & "h - SP"
        Return writeData
    End Function
    Public Sub init_read()
        'Read結果クリア
        Form1.Label_read_data.Text = ""
        Form1.Label_read_ack.Text = ""
    End Sub

    'FM3 連続動作
    Public Sub I2C_AllCheck()

        ' Sweeps every pair of 8-bit data words, 256 × 256 = 65536 combinations, and calls
        ' WriteData for each one. Each call opens its own log file and follows whatever mode
        ' Check_autocom selects.
        Dim ii_word1 As Integer
        Dim ii_word2 As Integer

        For ii_word1 = 0 To 255
            check_form.bit_word1(Local_Function.dec2bin(ii_word1, 8))

            For ii_word2 = 0 To 255
                check_form.bit_word2(Local_Function.dec2bin(ii_word2, 8))
                Local_Common.DoEvents()
                WriteData()
                Local_Common.DoEvents()

            Next
        Next

    End Sub

    ''' <summary>
    ''' Adds the bare file name of every .dat file under CurrentFolderName and its subfolders to
    ''' ListBox2. The list is not cleared first, so calling this again adds the names a second time.
    ''' </summary>
    Public Sub search_dat_file()

        '指定フォルダ内のすべてのdatファイル名を変数filesに入れる
        Dim files As String() = System.IO.Directory.GetFiles(CurrentFolderName, "*.dat", System.IO.SearchOption.AllDirectories)
        Dim files_n As String
        For Each file As String In files

            files_n = Path.GetFileName(file)
            Form1.ListBox2.Items.Add(files_n)

        Next file

    End Sub


    Public Sub PrintLog()

    End Sub
End Module
