''' <summary>
''' Edits a list of entries of the form "slave,byte1hex,byte2hex" through two rows of eight check
''' boxes on Form1, one row per byte with bit 7 first. check_word1 and check_word2 read the boxes
''' into a number with check_word, show it in binary and hex labels, and then set_listbox2 joins the
''' slave address label and the two hex labels into the candidate item text. add_listbox inserts
''' that text into ListBox1, and set_listbox works the other way, splitting a stored entry and
''' ticking the boxes to match. The plus and minus helpers read a binary label, step it within 0 to
''' 255 and write the bits back through bit_word1 or bit_word2. The remaining methods reorder or
''' delete ListBox1 and ListBox2 items, toggle the repeat controls, and load the file named by the
''' ListBox2 selection.
''' </summary>
Module check_form
    Public data_check_mode As Integer
    '***************************************************************************************************
    '　１バイト目の検索
    '***************************************************************************************************
    Public Sub check_word1()
        ' Each box becomes 1 when checked and 0 when not, with d7 the most significant bit, so the
        ' eight values can be passed straight to check_word.
        Dim d0, d1, d2, d3, d4, d5, d6, d7 As Integer
        '
        'チェックボックスのチェック状態により加算
        'チェックしている場合「1」チェックされていない場合「0」
        '
        d7 = IIf(Form1.Check_word1_d7.Checked = True, 1, 0)
        d6 = IIf(Form1.Check_word1_d6.Checked = True, 1, 0)
        d5 = IIf(Form1.Check_word1_d5.Checked = True, 1, 0)
        d4 = IIf(Form1.Check_word1_d4.Checked = True, 1, 0)
        d3 = IIf(Form1.Check_word1_d3.Checked = True, 1, 0)
        d2 = IIf(Form1.Check_word1_d2.Checked = True, 1, 0)
        d1 = IIf(Form1.Check_word1_d1.Checked = True, 1, 0)
        d0 = IIf(Form1.Check_word1_d0.Checked = True, 1, 0)

        ' check_word is evaluated once for each label; with only d7 and d0 checked it gives 128 +
        ' 1 = 129, which goes to dec2bin with 8 and to dec2hex with 2 for the two displays.
        Form1.Label_word1_bin.Text = dec2bin(check_word(d7, d6, d5, d4, d3, d2, d1, d0), 8)
        Form1.Label_word1_hex.Text = dec2hex(check_word(d7, d6, d5, d4, d3, d2, d1, d0), 2)
        ' Runs last because set_listbox2 reads the hex labels, so it must see the values written
        ' just above.
        set_listbox2()
    End Sub
    '***************************************************************************************************
    '　２バイト目の検索
    '***************************************************************************************************
    Public Sub check_word2()
        Dim d0, d1, d2, d3, d4, d5, d6, d7 As Integer
        '
        'チェックボックスのチェック状態により加算
        'チェックしている場合「1」チェックされていない場合「0」
        '
        d7 = IIf(Form1.Check_word2_d7.Checked = True, 1, 0)
        d6 = IIf(Form1.Check_word2_d6.Checked = True, 1, 0)
        d5 = IIf(Form1.Check_word2_d5.Checked = True, 1, 0)
        d4 = IIf(Form1.Check_word2_d4.Checked = True, 1, 0)
        d3 = IIf(Form1.Check_word2_d3.Checked = True, 1, 0)
        d2 = IIf(Form1.Check_word2_d2.Checked = True, 1, 0)
        d1 = IIf(Form1.Check_word2_d1.Checked = True, 1, 0)
        d0 = IIf(Form1.Check_word2_d0.Checked = True, 1, 0)

        ' Same packing as the first byte; with d4 through d0 checked the value is 16 + 8 + 4 + 2 +
        ' 1 = 31.
        Form1.Label_word2_bin.Text = dec2bin(check_word(d7, d6, d5, d4, d3, d2, d1, d0), 8)
        Form1.Label_word2_hex.Text = dec2hex(check_word(d7, d6, d5, d4, d3, d2, d1, d0), 2)

        ' Rebuilds the candidate item so it reflects both bytes after this one changed.
        set_listbox2()
    End Sub
    '***************************************************************************************************
    '　状態の検索
    '***************************************************************************************************
    Public Function check_word(ByVal bit7, ByVal bit6, ByVal bit5, ByVal bit4, ByVal bit3, ByVal bit2, ByVal bit1, ByVal bit0)
        ' The parameters and the return have no declared type, so they are Object; callers pass 0
        ' or 1 for each bit, which keeps the result in 0 to 255.
        Dim data As Integer = 0
        'data ＝2^7*d7+2^6*d6+2^5*d5+2^4*d4+2^3*d3+2^2*d2+2^1*d0+2^0
        'と足し算を行う
        data = data + 2 ^ 0 * bit0
        data = data + 2 ^ 1 * bit1
        data = data + 2 ^ 2 * bit2
        data = data + 2 ^ 3 * bit3
        data = data + 2 ^ 4 * bit4
        data = data + 2 ^ 5 * bit5
        data = data + 2 ^ 6 * bit6
        data = data + 2 ^ 7 * bit7

        Return data
    End Function
    '***************************************************************************************************
    '　リストボックスをセット　リストボックスクリック時など
    '***************************************************************************************************
    Public Sub set_listbox(ByVal get_listbox)
        ' get_listbox is untyped and is expected to hold one ListBox1 item such as
        ' "slave,hex1,hex2".
        Dim temp2 As String
        Dim temp() As String

        '頭に「*」がある時は何もしない。
        If Mid(get_listbox, 1, 1) = "*" Then
            Exit Sub
        End If

        ' Splitting on commas must give exactly three fields (UBound 2); an entry with two or four
        ' fields is ignored and no box or text changes.
        temp = get_listbox.Split(",")

        If UBound(temp) <> 2 Then Exit Sub

        ' The first field is copied into the slave text box without any check of its contents.
        Form1.Text_slave.Text = temp(0)

        '「064」を「00110100」を変換
        temp2 = hex2bin(temp(1), 8)
        ' hex2bin is expected to give eight characters; character 1 drives d7 and character 8
        ' drives d0. A character that is neither "0" nor "1" leaves that box as it was.
        If Mid(temp2, 1, 1) = "0" Then Form1.Check_word1_d7.Checked = False
        If Mid(temp2, 1, 1) = "1" Then Form1.Check_word1_d7.Checked = True
        If Mid(temp2, 2, 1) = "0" Then Form1.Check_word1_d6.Checked = False
        If Mid(temp2, 2, 1) = "1" Then Form1.Check_word1_d6.Checked = True
        If Mid(temp2, 3, 1) = "0" Then Form1.Check_word1_d5.Checked = False
        If Mid(temp2, 3, 1) = "1" Then Form1.Check_word1_d5.Checked = True
        If Mid(temp2, 4, 1) = "0" Then Form1.Check_word1_d4.Checked = False
        If Mid(temp2, 4, 1) = "1" Then Form1.Check_word1_d4.Checked = True
        If Mid(temp2, 5, 1) = "0" Then Form1.Check_word1_d3.Checked = False
        If Mid(temp2, 5, 1) = "1" Then Form1.Check_word1_d3.Checked = True
        If Mid(temp2, 6, 1) = "0" Then Form1.Check_word1_d2.Checked = False
        If Mid(temp2, 6, 1) = "1" Then Form1.Check_word1_d2.Checked = True
        If Mid(temp2, 7, 1) = "0" Then Form1.Check_word1_d1.Checked = False
        If Mid(temp2, 7, 1) = "1" Then Form1.Check_word1_d1.Checked = True
        If Mid(temp2, 8, 1) = "0" Then Form1.Check_word1_d0.Checked = False
        If Mid(temp2, 8, 1) = "1" Then Form1.Check_word1_d0.Checked = True
        '「064」を「00110100」を変換
        temp2 = hex2bin(temp(2), 8)

        ' The third field sets the second row by the same position-to-bit mapping as the first
        ' byte.
        If Mid(temp2, 1, 1) = "0" Then Form1.Check_word2_d7.Checked = False
        If Mid(temp2, 1, 1) = "1" Then Form1.Check_word2_d7.Checked = True
        If Mid(temp2, 2, 1) = "0" Then Form1.Check_word2_d6.Checked = False
        If Mid(temp2, 2, 1) = "1" Then Form1.Check_word2_d6.Checked = True
        If Mid(temp2, 3, 1) = "0" Then Form1.Check_word2_d5.Checked = False
        If Mid(temp2, 3, 1) = "1" Then Form1.Check_word2_d5.Checked = True
        If Mid(temp2, 4, 1) = "0" Then Form1.Check_word2_d4.Checked = False
        If Mid(temp2, 4, 1) = "1" Then Form1.Check_word2_d4.Checked = True
        If Mid(temp2, 5, 1) = "0" Then Form1.Check_word2_d3.Checked = False
        If Mid(temp2, 5, 1) = "1" Then Form1.Check_word2_d3.Checked = True
        If Mid(temp2, 6, 1) = "0" Then Form1.Check_word2_d2.Checked = False
        If Mid(temp2, 6, 1) = "1" Then Form1.Check_word2_d2.Checked = True
        If Mid(temp2, 7, 1) = "0" Then Form1.Check_word2_d1.Checked = False
        If Mid(temp2, 7, 1) = "1" Then Form1.Check_word2_d1.Checked = True
        If Mid(temp2, 8, 1) = "0" Then Form1.Check_word2_d0.Checked = False
        If Mid(temp2, 8, 1) = "1" Then Form1.Check_word2_d0.Checked = True


    End Sub
    Public Sub check_listbox()
        Dim i As Integer
        Dim temp As String
        ' SelectedIndex is -1 when nothing is selected, so the guard stops a load from an empty
        ' selection; set_listbox repeats the "*" test itself.
        i = Form1.ListBox1.SelectedIndex
        If i >= 0 Then
            temp = Form1.ListBox1.SelectedItem
            If Mid(temp, 1, 1) <> "*" Then set_listbox(temp)
        End If
    End Sub
    '***************************************************************************************************
    '　リストボックス２をセット
    '***************************************************************************************************
    Public Sub set_listbox2()
        Dim temp As String
        ' Produces the same three comma-separated fields that set_listbox splits, so an item built
        ' here can later be selected and reloaded into the check boxes.
        temp = Form1.Label_slave_waddress.Text + "," + Form1.Label_word1_hex.Text + "," + Form1.Label_word2_hex.Text
        Form1.Text_listbox_item.Text = temp
    End Sub
    '***************************************************************************************************
    '　現在のアイテムの後に挿入
    '***************************************************************************************************
    Public Sub add_listbox()
        Dim i As Integer
        Dim itemCount As Integer
        i = Form1.ListBox1.SelectedIndex
        itemCount = Form1.ListBox1.Items.Count
        ' Inserts just after the selection, so with index 2 selected the new item goes to 3 and
        ' becomes selected. On an empty list i is -1, so the item goes to index 0; on a non-empty
        ' list with no selection nothing is added.
        If i >= 0 Or itemCount = 0 Then
            Form1.ListBox1.Items.Insert(i + 1, Form1.Text_listbox_item.Text)
            Form1.ListBox1.SelectedIndex = i + 1
        End If
    End Sub
    '***************************************************************************************************
    '　現在のアイテムを削除
    '***************************************************************************************************
    Public Sub del_listbox()
        Dim i As Integer
        Dim itemCount As Integer
        i = Form1.ListBox1.SelectedIndex
        itemCount = Form1.ListBox1.Items.Count

        '選択したアイテムを削除。
        If i >= 0 Then
            ' The count is read again after removal, since the earlier value is now one too high.
            Form1.ListBox1.Items.RemoveAt(i)
            itemCount = Form1.ListBox1.Items.Count

            '最後のアイテムを削除した場合、１つ前のアイテムを選択。
            If itemCount = i Then
                i = i - 1
            End If
            '(アイテムが０個の場合は選択できないため)
            If itemCount <> 0 Then
                Form1.ListBox1.SelectedIndex = i
            End If
        End If
    End Sub
    '***************************************************************************************************
    '　現在のアイテムを上に
    '***************************************************************************************************
    Public Sub up_listbox()
        Dim i As Integer
        Dim text As String
        i = Form1.ListBox1.SelectedIndex
        ' The text is captured before RemoveAt, because the selection changes once the item is
        ' removed.
        text = Form1.ListBox1.SelectedItem

        '１番目のアイテムは上げることはできない。
        If i > 0 Then
            ' Moving is a remove followed by an insert one place higher; re-selecting the moved
            ' item lets repeated presses keep moving it.
            Form1.ListBox1.Items.RemoveAt(i)
            Form1.ListBox1.Items.Insert(i - 1, text)
            Form1.ListBox1.SelectedIndex = i - 1
        End If
    End Sub
    '***************************************************************************************************
    '　現在のアイテムを下に
    '***************************************************************************************************
    Public Sub down_listbox()
        Dim i As Integer
        Dim text As String
        Dim itemCount As Integer
        i = Form1.ListBox1.SelectedIndex
        text = Form1.ListBox1.SelectedItem

        '最後のアイテムは下げることはできない。
        itemCount = Form1.ListBox1.Items.Count - 1
        If 0 <= i And i < itemCount Then
            Form1.ListBox1.Items.RemoveAt(i)
            Form1.ListBox1.Items.Insert(i + 1, text)
            Form1.ListBox1.SelectedIndex = i + 1
        End If
    End Sub
    '***************************************************************************************************
    '　リストボックス２
    '　現在のアイテムを上に
    '***************************************************************************************************
    Public Sub up_file_listbox()
        Dim i As Integer
        Dim text As String
        ' Works like up_listbox, but on ListBox2.
        i = Form1.ListBox2.SelectedIndex
        text = Form1.ListBox2.SelectedItem

        '１番目のアイテムは上げることはできない。
        If i > 0 Then
            Form1.ListBox2.Items.RemoveAt(i)
            Form1.ListBox2.Items.Insert(i - 1, text)
            Form1.ListBox2.SelectedIndex = i - 1
        End If
    End Sub
    '***************************************************************************************************
    '　リストボックス２
    '　現在のアイテムを下に
    '***************************************************************************************************
    Public Sub down_file_listbox()
        Dim i As Integer
        Dim text As String
        Dim itemCount As Integer
        ' Works like down_listbox on ListBox2, with the same last-index rule.
        i = Form1.ListBox2.SelectedIndex
        text = Form1.ListBox2.SelectedItem

        '最後のアイテムは下げることはできない。
        itemCount = Form1.ListBox2.Items.Count - 1
        If 0 <= i And i < itemCount Then
            Form1.ListBox2.Items.RemoveAt(i)
            Form1.ListBox2.Items.Insert(i + 1, text)
            Form1.ListBox2.SelectedIndex = i + 1
        End If
    End Sub
    '***************************************************************************************************
    '　１バイト目の検索ボックスをクリア
    '***************************************************************************************************
    Public Sub check_clear_word1()
        ' Only the boxes are reset; the binary and hex labels are not recomputed here.
        Form1.Check_word1_d7.Checked = False
        Form1.Check_word1_d6.Checked = False
        Form1.Check_word1_d5.Checked = False
        Form1.Check_word1_d4.Checked = False
        Form1.Check_word1_d3.Checked = False
        Form1.Check_word1_d2.Checked = False
        Form1.Check_word1_d1.Checked = False
        Form1.Check_word1_d0.Checked = False
    End Sub
    '***************************************************************************************************
    '　２バイト目の検索ボックスをクリア
    '***************************************************************************************************
    Public Sub check_clear_word2()
        Form1.Check_word2_d7.Checked = False
        Form1.Check_word2_d6.Checked = False
        Form1.Check_word2_d5.Checked = False
        Form1.Check_word2_d4.Checked = False
        Form1.Check_word2_d3.Checked = False
        Form1.Check_word2_d2.Checked = False
        Form1.Check_word2_d1.Checked = False
        Form1.Check_word2_d0.Checked = False
    End Sub
    '***************************************************************************************************
    '　自動１項目毎にコマンド実行チェックボックスにチェックを入れた時または項目の時
    '***************************************************************************************************
    Public Sub auto_com_check()
        '１項目毎にコマンド実行チェックボックスにチェックが入っていない時
        If Form1.Check_autocom.Checked = False Then
            ' With per-item command execution off, the repeat count is forced to "1" and its
            ' controls are disabled.
            Form1.Label4.Enabled = False
            Form1.Text_write_rep.Text = "1"
            Form1.Text_write_rep.Enabled = False
            Form1.Check_auto_step.Enabled = False
        End If
        '１項目毎にコマンド実行チェックボックスにチェックが入っている時
        If Form1.Check_autocom.Checked = True Then
            ' Turning it back on enables the controls but keeps whatever count is in the text box,
            ' which stays "1" if the branch above ran earlier.
            Form1.Label4.Enabled = True
            Form1.Text_write_rep.Enabled = True
            Form1.Check_auto_step.Enabled = True
        End If
    End Sub
    '***************************************************************************************************
    '　リストボックス２をセット　リストボックスクリック時など
    '***************************************************************************************************
    Public Sub check_filr_listbox()
        Dim i As Integer
        Dim f_path As String
        i = Form1.ListBox2.SelectedIndex
        If i >= 0 Then
            ' The path is CurrentFolderName, a backslash, then the selected file name text; with
            ' no selection nothing is loaded.
            f_path = CurrentFolderName + "\" & Form1.ListBox2.SelectedItem
            data_load(f_path)
        End If

    End Sub
    '***************************************************************************************************
    '数値の１プラス
    '***************************************************************************************************
    Public Sub set_add(ByVal set_word)
        ' set_word picks byte 1 or 2. Any other value leaves data at "00000000", but neither
        ' bit_word call runs, so nothing changes.
        Dim data As String = "00000000"
        If set_word = 1 Then
            ' The new value is based on the binary label, so that label must already match the
            ' boxes, which check_word1 keeps true.
            data = Form1.Label_word1_bin.Text
            data = set_add_2(data)
        End If
        If set_word = 2 Then
            data = Form1.Label_word2_bin.Text
            data = set_add_2(data)
        End If
        ' Writing the bits back to the boxes is what updates the form; the labels change only if
        ' the checkbox handlers call check_word1 or check_word2.
        If set_word = 1 Then bit_word1(data)
        If set_word = 2 Then bit_word2(data)
    End Sub
    '***************************************************************************************************
    '数値の１マイナス
    '***************************************************************************************************
    Public Sub set_sub(ByVal set_word)
        ' Mirrors set_add but steps the chosen byte down by one.
        Dim data As String = "00000000"
        If set_word = 1 Then
            data = Form1.Label_word1_bin.Text
            data = set_sub_2(data)
        End If
        If set_word = 2 Then
            data = Form1.Label_word2_bin.Text
            data = set_sub_2(data)
        End If
        If set_word = 1 Then bit_word1(data)
        If set_word = 2 Then bit_word2(data)
    End Sub
    '***************************************************************************************************
    '入力された１バイトに１をプラス
    '***************************************************************************************************
    Public Function set_add_2(ByVal now_bit)
        ' The increment wraps: "11111111" is 255, plus one is 256, which is reset to 0 and
        ' returned as "00000000".
        Dim data As Integer = bin2dec(now_bit)
        data = data + 1
        If data = 256 Then data = 0
        Return (dec2bin(data, 8))
    End Function
    '***************************************************************************************************
    '入力された１バイトに１をマイナス
    '***************************************************************************************************
    Public Function set_sub_2(ByVal now_bit)
        ' The decrement wraps the other way: "00000000" is 0, minus one is -1, which becomes 255
        ' and is returned as "11111111".
        Dim data As Integer = bin2dec(now_bit)
        data = data - 1
        If data = -1 Then data = 255
        Return (dec2bin(data, 8))
    End Function
    '***************************************************************************************************
    '１バイト目ビットの設定
    '***************************************************************************************************
    Public Sub bit_word1(ByVal set_bit)
        ' Character 8 of the eight-character string is bit 0 and character 1 is bit 7, the same
        ' mapping set_listbox uses. Characters other than "0" or "1" leave their box unchanged.
        If Mid(set_bit, 8, 1) = "0" Then Form1.Check_word1_d0.Checked = False
        If Mid(set_bit, 8, 1) = "1" Then Form1.Check_word1_d0.Checked = True
        If Mid(set_bit, 7, 1) = "0" Then Form1.Check_word1_d1.Checked = False
        If Mid(set_bit, 7, 1) = "1" Then Form1.Check_word1_d1.Checked = True
        If Mid(set_bit, 6, 1) = "0" Then Form1.Check_word1_d2.Checked = False
        If Mid(set_bit, 6, 1) = "1" Then Form1.Check_word1_d2.Checked = True
        If Mid(set_bit, 5, 1) = "0" Then Form1.Check_word1_d3.Checked = False
        If Mid(set_bit, 5, 1) = "1" Then Form1.Check_word1_d3.Checked = True
        If Mid(set_bit, 4, 1) = "0" Then Form1.Check_word1_d4.Checked = False
        If Mid(set_bit, 4, 1) = "1" Then Form1.Check_word1_d4.Checked = True
        If Mid(set_bit, 3, 1) = "0" Then Form1.Check_word1_d5.Checked = False
        If Mid(set_bit, 3, 1) = "1" Then Form1.Check_word1_d5.Checked = True
        If Mid(set_bit, 2, 1) = "0" Then Form1.Check_word1_d6.Checked = False
        If Mid(set_bit, 2, 1) = "1" Then Form1.Check_word1_d6.Checked = True
        If Mid(set_bit, 1, 1) = "0" Then Form1.Check_word1_d7.Checked = False
        If Mid(set_bit, 1, 1) = "1" Then Form1.Check_word1_d7.Checked = True
    End Sub
    '***************************************************************************************************
    '２バイト目ビットの設定
    '***************************************************************************************************
    Public Sub bit_word2(ByVal set_bit)
        ' Same mapping as bit_word1, applied to the second byte's row of boxes.
        If Mid(set_bit, 8, 1) = "0" Then Form1.Check_word2_d0.Checked = False
        If Mid(set_bit, 8, 1) = "1" Then Form1.Check_word2_d0.Checked = True
        If Mid(set_bit, 7, 1) = "0" Then Form1.Check_word2_d1.Checked = False
        If Mid(set_bit, 7, 1) = "1" Then Form1.Check_word2_d1.Checked = True
        If Mid(set_bit, 6, 1) = "0" Then Form1.Check_word2_d2.Checked = False
        If Mid(set_bit, 6, 1) = "1" Then Form1.Check_word2_d2.Checked = True
        If Mid(set_bit, 5, 1) = "0" Then Form1.Check_word2_d3.Checked = False
        If Mid(set_bit, 5, 1) = "1" Then Form1.Check_word2_d3.Checked = True
        If Mid(set_bit, 4, 1) = "0" Then Form1.Check_word2_d4.Checked = False
        If Mid(set_bit, 4, 1) = "1" Then Form1.Check_word2_d4.Checked = True
        If Mid(set_bit, 3, 1) = "0" Then Form1.Check_word2_d5.Checked = False
        If Mid(set_bit, 3, 1) = "1" Then Form1.Check_word2_d5.Checked = True
        If Mid(set_bit, 2, 1) = "0" Then Form1.Check_word2_d6.Checked = False
        If Mid(set_bit, 2, 1) = "1" Then Form1.Check_word2_d6.Checked = True
        If Mid(set_bit, 1, 1) = "0" Then Form1.Check_word2_d7.Checked = False
        If Mid(set_bit, 1, 1) = "1" Then Form1.Check_word2_d7.Checked = True
    End Sub

End Module
