''' <summary>
''' Converts between decimal integers and fixed-width binary or hexadecimal text, and reads a few
''' host facts (OS name, user name, memory figures, working directory) as strings. The composite
''' conversions hex2bin and bin2hex pass through an Integer: hex2dec or bin2dec parses the text,
''' then dec2bin or dec2hex renders it. Their range and width rules are therefore those of the four
''' basic functions. OS_Platform is shared state declared here but written by check_os_platform in
''' another module.
''' </summary>
Module Local_Function
#Region " dec2bin : Decimal into Binary "
    '  Function : dec2bin
    '  Purpose  : Decimalの整数をBinaryと文字列に変換
    '  Input    : Value=Decimalの整数
    '             n_bit=出力先のBinaryのbit=n_bit : 32bitなどを選択したい場合
    '  Output   : dec2bin = Binaryの文字列
    Public Function dec2bin(ByVal Value As Long, ByVal n_bit As Integer) As String
        Dim ij As Integer                                                       ' カウンタ
        Dim dec2bin_return_value As String                                      ' dec2bin関数の戻り値
        dec2bin_return_value = ""                                               ' 戻り値を初期化

        Dim Calc As Single                                                      ' 演算処理中の単精度実数を格納
        ' Each pass takes the lowest remaining bit and prepends it, so the result is exactly n_bit
        ' characters with the most significant bit first. Bits above n_bit are dropped, and a zero
        ' or negative n_bit gives an empty string. Example: Value 18 (binary 10010) with n_bit 4
        ' gives 0010.
        For ij = 1 To n_bit                                                     ' ここが重要 : ビット幅だけFor~Nextループ
            Calc = Value Mod 2                                                  ' ２進数変換
            If Calc > 0 Then dec2bin_return_value = "1" & dec2bin_return_value
            If Calc = 0 Then dec2bin_return_value = "0" & dec2bin_return_value
            ' Value / 2 is a floating-point divide, so Int floors it back to a whole number before
            ' the next bit is taken; for non-negative input this acts as a one-bit shift right.
            Value = Int(Value / 2)                                              ' ２進数変換
        Next
        dec2bin = dec2bin_return_value
    End Function
#End Region

#Region " bin2dec : Binary into Decimal "
    '  Function : bin2dec
    '  Purpose  : Binaryの文字列をDecimalの整数に変換
    '  Input    : Value=Binaryの文字列
    '             
    '  Output   : bin2dec = Decimalの整数
    Public Function bin2dec(ByVal Value As String) As Integer

        Dim Calc As Integer                                                     ' 演算処理中の整数を格納
        Dim Length_ As Integer                                                  ' Valueの長さ
        Dim ij_ As Integer                                                      ' カウンタ
        Dim return_dec_value As Integer                                         ' 戻り値

        Length_ = Len(Value)                                                    ' 2進数の長さ
        return_dec_value = 0                                                    ' 戻り値を初期化

        ' The counter runs down from the length so that ij_ - 1 is the power of two for the
        ' character being read, and the leftmost character gets 2^(Length_-1). Example: "101" adds
        ' 1*4 + 0*2 + 1*1 = 5. An empty string skips the loop and returns 0.
        For ij_ = Length_ To 1 Step -1                                          ' 2進数の各桁についてのループ
            ' CInt converts the one-character substring as a number, so a character that is not a
            ' digit throws an InvalidCastException.
            Calc = CInt(Mid(Value, Length_ - ij_ + 1, 1))                       ' 2進数の左上位の桁から順に処理
            ' 2 ^ n is a Double, so the sum is computed in floating point and narrowed back to
            ' Integer on assignment; a value beyond the Integer range raises an OverflowException.
            return_dec_value = return_dec_value + Calc * (2 ^ (ij_ - 1))        ' 2進数を１０進数に変換
        Next

        bin2dec = return_dec_value                                              ' 求めた１０進数をセット

    End Function
#End Region

#Region " dec2hex : Decimal into Hexadecimal "
    '  Function : dec2hex
    '  Purpose  : Decimal -> Hexadecimal
    '  Input    : Value=Decimalの整数
    '             n_bit=変換する16進数の桁数 : 足りない場合は自動で増やす
    '  Output   : dec2hex = Hexadecimalの文字列
    Public Function dec2hex(ByVal Value As Long, ByVal n_bit As Integer) As String

        Dim Calc As Single                                                      ' 演算処理中の単精度実数を格納
        Dim ijk As Integer                                                      ' カウンタ
        Dim return_value As String                                              ' Value:Decimal -> Hex 16進数にして文字列としてreturn_valueに格納される
        ' This is an Integer, so Value must fit the Integer range each time it is copied in at the
        ' start of a pass.
        Dim trans_value As Integer                                              ' Value:Decimal -> Hex 16進数に変換中の値

        ' The outer loop reruns the whole conversion with one more digit whenever the value did
        ' not fit, so the result has at least n_bit digits, zero-padded on the left, and grows
        ' only as far as needed. Example: 300 with n_bit 2 first yields 2C with 1 left over, so
        ' n_bit becomes 3 and the retry gives 12C; 10 with n_bit 4 gives 000A.
        Do
            return_value = ""                                                   ' 戻り値を初期化
            trans_value = Value
            For ijk = 1 To n_bit                                                ' ここが重要 : 桁数だけFor~Nextループ
                Calc = trans_value Mod 16                                       ' 16で割った剰余を求めるModを利用
                ' A remainder of 0 to 9 is concatenated straight from the Single, which turns into
                ' that single digit character.
                If Calc >= 0 And Calc <= 9 Then return_value = Calc & return_value
                If Calc = 10 Then return_value = "A" & return_value
                If Calc = 11 Then return_value = "B" & return_value
                If Calc = 12 Then return_value = "C" & return_value
                If Calc = 13 Then return_value = "D" & return_value
                If Calc = 14 Then return_value = "E" & return_value
                If Calc = 15 Then return_value = "F" & return_value
                trans_value = Int(trans_value / 16)                             ' 16進数変換
            Next
            ' A non-zero leftover means high digits were cut off by the n_bit limit. Because n_bit
            ' is ByVal, raising it here does not change the caller's argument.
            If Not trans_value = 0 Then                                         ' 結果を比較し、桁数が足りないなら
                n_bit = n_bit + 1                                               ' 最大桁数を一つ増やす
            Else : Exit Do                                                      ' 必要な桁数にしたら終了
            End If
        Loop

        dec2hex = return_value                                                  ' 求めたstring型１６進数をセット
    End Function
#End Region

#Region " hex2dec : Hexadecimal into Decimal "
    '  Function : hex2dec
    '  Purpose  : Hexadecimal -> dec : Decimal
    '  Input    : Value = Hexadecimal数
    '           : 入力はすでにString型で与えられる e.g. hex2dec('ee7d')
    '           : 入力の各桁ごとに Dec値を計算する
    '  Output   : Decimalの整数
    Public Function hex2dec(ByVal Value As String) As Integer

        Dim Length As Integer                                                   ' 16進数の文字列の長さ
        Dim ii As Integer                                                       ' カウンタ
        Dim Calc As Integer                                                     ' 計算処理中の整数を格納
        Dim ToCheck As String
        Dim Return_value As Integer                                             ' 戻り値

        Length = Len(Value)                                                     ' 16進数の長さ
        Return_value = 0                                                        ' 戻り値を初期化

        ' The leftmost character gets weight 16^(Length-1), and letters are accepted in either
        ' case. Example: "1F" gives 16 + 15 = 31. Any other character, even a space, throws.
        For ii = Length To 1 Step -1                                            ' 16進数の各桁についてのループ
            ToCheck = Mid(Value, Length - ii + 1, 1)                            ' 16進数文字の抽出
            ' Validation comes before the digit mapping, so for every character that passes this
            ' line exactly one of the branches below sets Calc. An empty string never enters the
            ' loop and returns 0.
            If Not Uri.IsHexDigit(CChar(ToCheck)) Then Throw New FormatException("""" & Value & """ is not a hexadecimal number.")
            ' ０～９の場合
            If ToCheck >= "0" And ToCheck <= "9" Then Calc = Val(ToCheck)
            ' Ａ～Ｆの場合
            If ToCheck = "A" Or ToCheck = "a" Then Calc = 10
            If ToCheck = "B" Or ToCheck = "b" Then Calc = 11
            If ToCheck = "C" Or ToCheck = "c" Then Calc = 12
            If ToCheck = "D" Or ToCheck = "d" Then Calc = 13
            If ToCheck = "E" Or ToCheck = "e" Then Calc = 14
            If ToCheck = "F" Or ToCheck = "f" Then Calc = 15
            ' 16 ^ n is a Double, so the sum is narrowed back to Integer on assignment; input
            ' above 7FFFFFFF, such as FFFFFFFF, does not fit and overflows.
            Return_value = Return_value + Calc * (16 ^ (ii - 1))
        Next

        hex2dec = Return_value                                                  ' 求めた１０進数 : Decimalをセット
    End Function
#End Region

#Region " hex2bin : Hexadecimal into Binary "
    '  Function : hex2bin
    '  Purpose  : Hexadecimalの文字列をBinaryの文字列に変換
    '  Input    : Value=Hexadecimalの文字列
    '             n_bit=出力先のBinaryのbit数
    '  Output   : hex2bin = Binaryの文字列
    Public Function hex2bin(ByVal Value As String, ByVal n_bit As Integer) As String
        Dim return_Value As String
        Dim BaseInt As Integer
        ' Parsing to an Integer first means invalid hex throws from hex2dec before any bits are
        ' produced. dec2bin then cuts or zero-pads the bits to exactly n_bit characters. Example:
        ' 1F with n_bit 8 gives 31 and then 00011111.
        BaseInt = hex2dec(Value)
        return_Value = dec2bin(BaseInt, n_bit)
        Return return_Value
    End Function
#End Region

#Region " bin2hex : Binary into Hexadecimal "
    '  Function : bin2hex
    '  Purpose  : Binaryの文字列をHexadecimalの文字列に変換
    '  Input    : Value=Binaryの文字列
    '             n_bit=出力先の16進数の桁数
    '  Output   : bin2hex = Hexadecimalの文字列
    Public Function bin2hex(ByVal Value As String, ByVal n_bit As Integer) As String
        Dim return_Value As String
        Dim BaseInt As Integer
        ' Here n_bit is only a minimum digit count, because dec2hex widens its output when the
        ' value needs more digits. Example: 11111 with n_bit 1 gives 31 and then 1F.
        BaseInt = bin2dec(Value)
        return_Value = dec2hex(BaseInt, n_bit)
        Return return_Value
    End Function
#End Region

#Region "OS Platform"
    ''' <summary>
    ''' This field is public at module level, so all code in the project shares one value.
    ''' check_os_platform sets it only for the Windows versions it recognises; otherwise it keeps
    ''' its earlier value, which is Nothing until first set.
    ''' </summary>
    Public OS_Platform As String

    Public Function check_OSInfo() As String
        Dim os_info As String

        os_info = My.Computer.Info.OSPlatform

        os_info = My.Computer.Info.OSVersion

        os_info = My.Computer.Info.OSFullName

        ' The caller receives the full OS name text from My.Computer.Info.OSFullName, the last
        ' value assigned.
        Return os_info

    End Function

#End Region


#Region "User Name"

    ''' <summary>
    ''' The result is the name of the user the current thread runs as, from
    ''' SystemInformation.UserName; it is typed Object because no return type is declared.
    ''' </summary>
    Public Function check_user_name()
        Dim user_name As String
        user_name = System.Windows.Forms.SystemInformation.UserName
        Return user_name
    End Function

#End Region

#Region "Memory Size"
    Public Function MemorySize()
        Dim info As String

        info = ""
        ' The four My.Computer.Info figures are byte counts joined by commas in a fixed order:
        ' total physical, total virtual, available physical, available virtual. A caller splitting
        ' on commas gets them at indexes 0 to 3.
        info = info & My.Computer.Info.TotalPhysicalMemory
        info = info & "," & My.Computer.Info.TotalVirtualMemory
        info = info & "," & My.Computer.Info.AvailablePhysicalMemory
        info = info & "," & My.Computer.Info.AvailableVirtualMemory

        Return info
    End Function

#End Region

#Region "GetCurrent"
    Function GetCurrent() As String
        Dim curPath As String

        ' カレントディレクトリの取得
        curPath = System.IO.Directory.GetCurrentDirectory()

        ' The process working directory is read at call time, so it reflects any change made since
        ' start-up and is not necessarily the executable's folder.
        Return curPath
    End Function
#End Region

End Module
