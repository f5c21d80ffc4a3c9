' -----------------------------------------------------------------------
' Manual_Check.vb  手動設定モード       Last Modfied : 28,MAR.2013    |
' -----------------------------------------------------------------------


Module Manual_Check

    ' -----------------------------------------------------
    ' Subroutine : file_search
    ' Purpose : 対象フォルダ内のファイル検索
    ' Input : search_path=指定フォルダ
    ' Output : フォルダ内のファイル配列を返す
    ' -----------------------------------------------------
    Public Function file_search(ByVal search_path As String)

        ' Searches search_path and every subfolder beneath it for files of any name, and returns
        ' their paths, each beginning with search_path. No return type is declared, so callers
        ' receive the array as Object. A folder that does not exist makes GetFiles throw.
        Dim files = System.IO.Directory.GetFiles(search_path, "*", System.IO.SearchOption.AllDirectories)
        Return files
    End Function

    ' -----------------------------------------------------
    ' Subroutine : active_manual
    ' Purpose : 手動設定ファイルのチェックと実行
    ' Input : test_file=設定ファイル
    ' Output : None
    ' -----------------------------------------------------
    Public Sub active_manual(ByVal test_file As String)

        'IO.File : ファイルをコピーしたり、移動したり、作成日時を調べたり等
        'IO.StreamReader : テキストファイルを読み込み、文字コードを指定する必要がある

        ' 定数ファイルが存在するかどうか調べる
        If System.IO.File.Exists(check_file) Then

            ' The script is decoded as Shift-JIS, so it must be saved in that encoding for
            ' Japanese text in it to read correctly.
            Dim sr As New System.IO.StreamReader(test_file, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Dim readtext As String
            Dim ij As Integer               '
            ij = 0
            readtext = sr.ReadLine()        ' "StreamReader"の内容を１行ずつ読む
            Dim ret() As String
            ' Slot 0 is given an empty string and left unused, so the lines occupy ret(1) to
            ' ret(ij) and ij ends as the line count.
            ReDim Preserve ret(0)
            ret(0) = ""

            While Not IsNothing(readtext)                       ' Nothingでないtextの限り
                ij = ij + 1
                ReDim Preserve ret(ij)
                ret(ij) = readtext
                readtext = sr.ReadLine()
            End While
            ' The whole file is read into memory and the reader is closed before any command runs,
            ' so the file is not held open while the commands execute.
            sr.Close()

            ' 配列番号1から順にストリング分割して処理
            For ik As Integer = 1 To ij
                ' DoEventsが無いとメッセージが全部表示され、その後に処理が行われる
                ' さらにフリーズ状態で操作ができない 待機処理が必要

                Call System.Windows.Forms.Application.DoEvents()

                ' Each line is split on commas without trimming, and the pieces go to tempstr(1)
                ' onward, with tempstr(0) an unused empty slot, so the command word is tempstr(1).
                ' Example: W,00,1A gives tempstr(1)=W, tempstr(2)=00 and tempstr(3)=1A. A blank
                ' line splits into one empty piece and matches no command.
                Dim splitTxt As Object = Split(ret(ik), ",")    ' ストリング分割
                Dim tempstr() As String
                Dim j As Integer = 0
                ReDim Preserve tempstr(j)
                tempstr(j) = ""
                For Each st As Object In splitTxt               '
                    j = j + 1
                    ReDim Preserve tempstr(j)                   '
                    tempstr(j) = st
                Next

                ' Write文
                If tempstr(1) = "W" Then
                    ' A W line needs at least three fields for tempstr(3) to exist. The register
                    ' and data fields are passed on untrimmed, so a space around them stops
                    ' set_i2c_data from matching.
                    Dim regi1 As String
                    Dim regi2 As String
                    regi1 = tempstr(2)
                    regi2 = tempstr(3)
                    Call set_i2c_data(regi1, regi2)
                End If
                ' Wait文
                If tempstr(1) = "WAIT" Then
                    Call Sleep(tempstr(2))
                End If
                ' I2C Write Start文
                If tempstr(1) = "I2C" Then
                    ' Lines run strictly in file order, so an I2C line acts after every W, WAIT
                    ' and CLR line above it and before those below it.
                    Call i2c_write()
                End If
                ' Any line whose first field is none of the listed words is skipped without error.
                If tempstr(1) = "CLR" Then
                    Call check_clear()
                End If
                ' #のコメント文
                If tempstr(1) = "#" Then
                End If
            Next
        Else

        End If


        ' The message appears after the script finishes and also when the existence check fails,
        ' so it does not by itself mean that any command ran.
        MsgBox("Communication Finish!!")


    End Sub

    ' -----------------------------------------------------
    ' Subroutine : set_i2c_data
    ' Purpose : 設定値をセットする
    ' Input : set_regi=レジスタ値, set_data=設定値
    ' Output : None
    ' -----------------------------------------------------
    Public Sub set_i2c_data(ByVal set_regi As String, ByVal set_data As String)
        Dim Dec_data As Integer
        Dim Bin_data As String

        ' set_data is read as hexadecimal, so a non-hex character throws a FormatException from
        ' hex2dec before any control changes. set_regi is compared as text and must be written
        ' exactly, such as 00 and not 0.
        Dec_data = hex2dec(set_data)

        If set_regi = "00" Then
            ' For registers 00 to 02 and 10 to 12, the matching check box is ticked and the combo
            ' box text is set to the value that default_dd…_level or default_dd…_soft gives for
            ' Dec_data.
            form1.Check_dd1_level.Checked = True
            form1.Combo_dd1_level.Text = default_dd1_level(Dec_data)
        End If
        If set_regi = "01" Then
            form1.Check_dd2_level.Checked = True
            form1.Combo_dd2_level.Text = default_dd2_level(Dec_data)
        End If
        If set_regi = "02" Then
            form1.Check_dd3_level.Checked = True
            form1.Combo_dd3_level.Text = default_dd3_level(Dec_data)
        End If
        '
        If set_regi = "10" Then
            form1.Check_dd1_soft.Checked = True
            form1.Combo_dd1_soft.Text = default_dd1_soft(Dec_data)
        End If
        If set_regi = "11" Then
            form1.Check_dd2_soft.Checked = True
            form1.Combo_dd2_soft.Text = default_dd2_soft(Dec_data)
        End If
        If set_regi = "12" Then
            form1.Check_dd3_soft.Checked = True
            form1.Combo_dd3_soft.Text = default_dd3_soft(Dec_data)
        End If
        '
        If set_regi = "20" Then
            form1.Check_pfm.Checked = True
            ' The byte is expanded to eight characters, most significant first, so character 7 is
            ' bit 1 and character 8 is bit 0. Example: data 02 gives 00000010, which selects PFM
            ' for dd1 and PWM for dd2.
            Bin_data = dec2bin(Dec_data, 8)
            If Mid(Bin_data, 7, 1) = "1" Then
                form1.Radio_dd1_pfm.Checked = True
            End If
            If Mid(Bin_data, 7, 1) = "0" Then
                form1.Radio_dd1_pwm.Checked = True
            End If
            If Mid(Bin_data, 8, 1) = "1" Then
                form1.Radio_dd2_pfm.Checked = True
            End If
            If Mid(Bin_data, 8, 1) = "0" Then
                form1.Radio_dd2_pwm.Checked = True
            End If
        End If
        '
        If set_regi = "30" Then
            ' Characters 6, 7 and 8 are bits 2, 1 and 0, and each one sets or clears one "on"
            ' check box. Higher bits are ignored, and dec2bin keeps only the low eight bits of
            ' values above FF. Example: 05 gives 00000101, so dd1 and dd3 are on and dd2 is off.
            Bin_data = dec2bin(Dec_data, 8)
            If Mid(Bin_data, 6, 1) = "1" Then
                form1.Check_dd1_on.Checked = True
            End If
            If Mid(Bin_data, 6, 1) = "0" Then
                form1.Check_dd1_on.Checked = False
            End If
            '
            If Mid(Bin_data, 7, 1) = "1" Then
                form1.Check_dd2_on.Checked = True
            End If
            If Mid(Bin_data, 7, 1) = "0" Then
                form1.Check_dd2_on.Checked = False
            End If
            '
            If Mid(Bin_data, 8, 1) = "1" Then
                form1.Check_dd3_on.Checked = True
            End If
            If Mid(Bin_data, 8, 1) = "0" Then
                form1.Check_dd3_on.Checked = False
            End If
        End If
    End Sub

    ' -----------------------------------------------------
    ' Subroutine : open_file_single
    ' Purpose : ファイルを１つだけ選択する
    ' Input : 
    ' Output : 取得したファイル名
    ' -----------------------------------------------------
    Public Sub open_file_single()
        Dim ofd As New OpenFileDialog()

        ofd.FileName = "default.html"
        ofd.InitialDirectory = "C:\"
        ofd.Filter = _
            "HTMLファイル(*.html;*.htm)|*.html;*.htm|すべてのファイル(*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects the all-files entry rather than the HTML filter.
        ofd.FilterIndex = 2
        ofd.Title = "開くファイルを選択してください"
        ' RestoreDirectory puts the process working directory back when the dialog closes, so
        ' GetCurrent returns the same path afterwards.
        ofd.RestoreDirectory = True
        ofd.CheckFileExists = True
        ofd.CheckPathExists = True

        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen path is only written to the console; nothing is returned or stored, and
            ' Cancel writes nothing.
            Console.WriteLine(ofd.FileName)
        End If
    End Sub

    ' -----------------------------------------------------
    ' Subroutine : open_file_multi
    ' Purpose : ファイルを複数選択する : open_file_single と違う
    ' Input : 
    ' Output : 取得したファイル名
    ' -----------------------------------------------------
    Public Sub open_file_multi()
        Dim ofd As New OpenFileDialog()

        ofd.Multiselect = True

        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' 選択されたファイル名すべてに対し処理を行う
            For Each filen As String In ofd.FileNames
                ' With Multiselect on, FileNames holds every selected path, and each one is
                ' written to the console. No filter, title or start folder is set, so the dialog's
                ' defaults apply.
                Console.WriteLine(filen)
            Next
        End If
    End Sub


End Module
