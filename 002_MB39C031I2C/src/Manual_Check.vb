' Replays a script of comma-separated commands against Form1's controls. active_manual reads the
' whole Shift-JIS file, then walks it once or as many times as Form4 asks. It passes W commands to
' set_i2c_data, which decodes hex data into checkbox, combo and radio settings. Other commands
' pause, call i2c_write or check_clear, or toggle the address-select box.
Imports System.IO
Imports System.Text

Module Manual_Check

    ''' <summary>
    ''' Returns every file under search_path, subdirectories included. With no As clause, the String
    ''' array comes back typed as Object.
    ''' </summary>
    Public Function file_search(ByVal search_path As String)

        Dim file_path As String() = Directory.GetFiles(search_path, "*", SearchOption.AllDirectories)
        Return file_path

    End Function

    Sub active_manual(ByVal test_file As String)

        Dim fields As Object
        Dim com_array() As String
        Dim line As String
        Dim field_count As Integer
        Dim line_count As Integer
        Dim rep_count As Integer
        Dim file_data As StreamReader

        Dim real_code() As String
        Dim temp_regi As String
        Dim temp_data As String

        field_count = 0
        line_count = 0

        ' The script is read to the end and closed before any command runs.
        file_data = New StreamReader(test_file, System.Text.Encoding.GetEncoding("Shift-JIS"))
        line = file_data.ReadLine()

        Do Until IsNothing(line)
            ' Lines are stored from index 1, and index 0 stays empty.
            line_count += 1
            ReDim Preserve com_array(line_count)
            com_array(line_count) = line

            line = file_data.ReadLine()
        Loop
        file_data.Close()

        ' With repetition on, the count and the wait come from Form4's text boxes, and CInt throws
        ' if either is not a number. With it off there is a single pass.
        If Form4.Check_test_rep.Checked Then
            rep_count = CInt(Form4.Text_rep_count.Text)
        End If

        If Form4.Check_test_rep.Checked = False Then
            rep_count = 1
        End If

        For ii As Integer = 1 To rep_count

            If Form4.Check_test_rep.Checked Then
                ' The wait comes before each pass, the first one included.
                Sleep(CInt(Form4.Text_rep_wait.Text))
            End If

            For jj As Integer = 1 To line_count

                ' Pumping messages keeps the window responsive and lets control changes repaint
                ' while a long script runs.
                Application.DoEvents()

                fields = Split(com_array(jj), ",")

                ' real_code is rebuilt 1-based for each line, so W,00,1A gives real_code(1) = W,
                ' (2) = 00 and (3) = 1A.
                field_count = 0
                For Each component In fields
                    field_count += 1
                    ReDim Preserve real_code(field_count)
                    real_code(field_count) = component
                Next

                ' Commands match exactly and case-sensitively, and fields are not trimmed, so a
                ' space after a comma becomes part of the value.
                If real_code(1) = "W" Then
                    temp_regi = real_code(2)
                    temp_data = real_code(3)
                    Call set_i2c_data(temp_regi, temp_data)
                End If

                If real_code(1) = "WAIT" Then
                    ' WAIT takes its second field as milliseconds.
                    Call Sleep(CInt(real_code(2)))
                End If

                If real_code(1) = "I2C" Then
                    Call i2c_write()
                End If

                If real_code(1) = "CLR" Then
                    Call check_clear()
                End If

                If real_code(1) = "ADDSEL" Then
                    ' Only 0 and 1 change the checkbox; any other number leaves it as it was.
                    If CDbl(real_code(2)) = 0 Then
                        Form1.Check_addsel.Checked = False
                    End If
                    If CDbl(real_code(2)) = 1 Then
                        Form1.Check_addsel.Checked = True
                    End If
                End If

                ' Lines starting with # and any unknown command have no effect.
                If real_code(1) = "#" Then
                End If

            Next jj

        Next ii

        MsgBox("Communication Finish!!")

    End Sub

    ''' <summary>
    ''' Decodes the hex data with HEX2DEC and applies it to the Form1 controls for the register
    ''' named by set_regi. set_regi must be exactly two characters, such as 00 or 20; any other text
    ''' changes nothing. The level and soft-start registers tick their checkbox and fill the combo
    ''' box from the matching default_ lookup of the value.
    ''' </summary>
    Public Sub set_i2c_data(ByVal set_regi As String, ByVal set_data As String)

        Dim dec_data As Integer
        Dim bin_data As String

        dec_data = HEX2DEC(set_data)

        If set_regi = "00" Then
            Form1.Check_dd1_level.Checked = True
            Form1.Combo_dd1_level.Text = default_dd1_level(dec_data)
        End If

        If set_regi = "01" Then
            Form1.Check_dd2_level.Checked = True
            Form1.Combo_dd2_level.Text = default_dd2_level(dec_data)
        End If

        If set_regi = "02" Then
            Form1.Check_ldo_level.Checked = True
            Form1.Combo_ldo_level.Text = default_ldo_level(dec_data)
        End If

        If set_regi = "10" Then
            Form1.Check_dd1_soft.Checked = True
            Form1.Combo_dd1_soft.Text = default_dd1_soft(dec_data)
        End If

        If set_regi = "11" Then
            Form1.Check_dd2_soft.Checked = True
            Form1.Combo_dd2_soft.Text = default_dd2_soft(dec_data)
        End If

        If set_regi = "12" Then
            Form1.Check_ldo_soft.Checked = True
            Form1.Combo_ldo_soft.Text = default_ldo_soft(dec_data)
        End If

        If set_regi = "20" Then
            Form1.Check_pfm.Checked = True
            ' DEC2BIN puts the most significant bit first, so character 7 is bit 1 and character 8
            ' is bit 0. Data 02 gives 00000010, which picks PFM for dd1 and PWM for dd2.
            bin_data = DEC2BIN(dec_data, 8)

            If Mid(bin_data, 7, 1) = "1" Then
                Form1.Radio_dd1_pfm.Checked = True
            End If

            If Mid(bin_data, 7, 1) = "0" Then
                Form1.Radio_dd1_pwm.Checked = True
            End If

            If Mid(bin_data, 8, 1) = "1" Then
                Form1.Radio_dd2_pfm.Checked = True
            End If

            If Mid(bin_data, 8, 1) = "0" Then
                Form1.Radio_dd2_pwm.Checked = True
            End If

        End If

        If set_regi = "30" Then
            ' Bit 0 drives dd1, bit 1 drives dd2 and bit 2 drives ldo. Data 05 gives 00000101, so
            ' dd1 and ldo switch on and dd2 off. Unlike the other registers, no enable checkbox is
            ' ticked.
            bin_data = DEC2BIN(dec_data, 8)

            If Mid(bin_data, 8, 1) = "1" Then
                Form1.Check_dd1_on.Checked = True
            End If

            If Mid(bin_data, 8, 1) = "0" Then
                Form1.Check_dd1_on.Checked = False
            End If

            If Mid(bin_data, 7, 1) = "1" Then
                Form1.Check_dd2_on.Checked = True
            End If

            If Mid(bin_data, 7, 1) = "0" Then
                Form1.Check_dd2_on.Checked = False
            End If

            If Mid(bin_data, 6, 1) = "1" Then
                Form1.Check_ldo_on.Checked = True
            End If

            If Mid(bin_data, 6, 1) = "0" Then
                Form1.Check_ldo_on.Checked = False
            End If

        End If
        ' Lets Form1 process queued messages, such as repaints, before the next script line.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Opens on the all-files filter, since FilterIndex is 1-based. It only prints the chosen path
    ''' and returns nothing.
    ''' </summary>
    Sub open_file_single()

        Dim file_select As New System.Windows.Forms.OpenFileDialog()

        '最初に表示されるファイル名
        file_select.FileName = "default.html"
        '最初に表示されるフォルダ
        file_select.InitialDirectory = "C:\"
        'フィルタ
        file_select.Filter = _
            "HTMLファイル(*.html;*.htm)|*.html;*.htm|すべてのファイル(*.*)|*.*"
        'フィルタの初期インデックス
        file_select.FilterIndex = 2
        'ダイアログボックスのタイトル
        file_select.Title = "開くファイルを選択してください"
        '実行前のフォルダの復元
        file_select.RestoreDirectory = True
        '存在しないファイル名が指定された時に警告を表示
        file_select.CheckFileExists = True
        '存在しないパスが指定された時に警告を表示
        file_select.CheckPathExists = True

        If file_select.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '選択されたファイルへのパスを表示
            Console.WriteLine(file_select.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Lets several files be picked and prints each chosen path to the console.
    ''' </summary>
    Sub open_file_multi()

        Dim file_select As New OpenFileDialog()
        'ファイルを複数選択できるようにする
        file_select.Multiselect = True

        'ダイアログを表示する
        If file_select.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            For Each strFileName As String In file_select.FileNames
                Console.WriteLine(strFileName)
            Next

        End If

    End Sub

End Module
