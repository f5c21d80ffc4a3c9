' Converts numbers between decimal values and binary or hexadecimal digit strings, and reports
' facts about the host machine. HEX2BIN and BIN2HEX chain the single-step converters through an
' Integer, so their input must fit that range. The n_bit argument counts bits and truncates in
' DEC2BIN, but counts hex digits and is only a minimum in DEC2HEX. check_os_platform leaves its
' result in the shared OS_Platform field; the other functions return a string and keep no state.
Imports System.IO

Module Local_Function

    ''' <summary>
    ''' Written only by check_os_platform, and only for version pairs it recognises; otherwise it
    ''' keeps its earlier value, Nothing at start.
    ''' </summary>
    Public OS_Platform As String

    ''' <summary>
    ''' Emits exactly n_bit digits by prepending each remainder by 2, so the most significant digit
    ''' ends up first and higher bits are dropped: 5 with n_bit 4 gives 0101, while 18 with n_bit 4
    ''' gives 0010.
    ''' </summary>
    Public Function DEC2BIN(ByVal Value As Long, ByVal n_bit As Integer) As String
        Dim str_value As String
        Dim work_value As Single
        Dim ii As Integer

        str_value = ""

        For ii = 1 To n_bit
            work_value = Value Mod 2
            If work_value > 0 Then
                str_value = "1" + str_value
            End If
            If work_value = 0 Then
                str_value = "0" + str_value
            End If
            ' Int of the halved value drops the fraction, which for a non-negative value is a
            ' shift right by one bit.
            Value = Int(Value / 2)
        Next
        Return str_value
    End Function

    ''' <summary>
    ''' Reads digits left to right, giving the first character weight 2^(Length-1), so 1011 sums to
    ''' 8+0+2+1 = 11. Each character is converted implicitly to a number, so only 0 and 1 belong in
    ''' the string. An empty string returns 0.
    ''' </summary>
    Public Function BIN2DEC(ByVal Value As String) As Integer
        Dim ValNum As Integer
        Dim PrvNum As Integer
        Dim i As Integer
        Dim Length As Integer
        Length = Len(Value)
        PrvNum = 0
        For i = Length To 1 Step -1
            ValNum = Mid(Value, Length - i + 1, 1)
            PrvNum = PrvNum + ValNum * (2 ^ (i - 1))
        Next
        Return PrvNum
    End Function

    ''' <summary>
    ''' Produces at least n_bit hex digits, zero padded, so 10 with n_bit 2 gives 0A. When more
    ''' digits are needed the outer loop widens and rebuilds: 300 with n_bit 2 gives 2C with 1 left
    ''' over, then 3 digits give 12C.
    ''' </summary>
    Public Function DEC2HEX(ByVal Value As Long, ByVal n_bit As Integer) As String
        Dim base_mod As Single
        Dim work As Integer
        Dim output As String
        Dim ii As Integer

        Do
            output = ""
            ' work is an Integer, so Value must lie within the Integer range when it is copied
            ' here.
            work = Value
            For ii = 1 To n_bit
                base_mod = work Mod 16
                Select Case base_mod
                    Case 0 To 9
                        output = CStr(base_mod) + output
                    Case 10
                        output = "A" + output
                    Case 11
                        output = "B" + output
                    Case 12
                        output = "C" + output
                    Case 13
                        output = "D" + output
                    Case 14
                        output = "E" + output
                    Case 15
                        output = "F" + output
                End Select
                work = Int(work / 16)
            Next

            ' A quotient left after n_bit digits means the value did not fit, so the width grows
            ' by one and the string is rebuilt from scratch.
            If work = 0 Then
                Exit Do
            Else
                n_bit += 1
            End If

        Loop
        Return output
    End Function

    ''' <summary>
    ''' Uses the same left-to-right weighting as BIN2DEC with base 16, and accepts upper or lower
    ''' case letters, so 1F gives 1*16 + 15 = 31.
    ''' </summary>
    Public Function HEX2DEC(ByVal Value As String) As Integer
        Dim ValNum As Integer
        Dim PrvNum As Integer
        Dim StrNum As String
        Dim i As Integer
        Dim Length As Integer
        Length = Len(Value)
        PrvNum = 0
        For i = Length To 1 Step -1
            StrNum = Mid(Value, Length - i + 1, 1)
            Select Case StrNum
                Case "0" To "9"
                    ValNum = Val(StrNum)
                Case "A", "a"
                    ValNum = 10
                Case "B", "b"
                    ValNum = 11
                Case "C", "c"
                    ValNum = 12
                Case "D", "d"
                    ValNum = 13
                Case "E", "e"
                    ValNum = 14
                Case "F", "f"
                    ValNum = 15
            End Select
            PrvNum = PrvNum + ValNum * (16 ^ (i - 1))
        Next
        Return PrvNum
    End Function

    ''' <summary>
    ''' n_bit is a count of binary digits here, so DEC2BIN cuts off any higher bits.
    ''' </summary>
    Public Function HEX2BIN(ByVal Value As String, ByVal n_bit As Integer) As String
        Dim dec_code As Integer
        Dim bin_code As String

        dec_code = HEX2DEC(Value)
        bin_code = DEC2BIN(dec_code, n_bit)
        Return bin_code

    End Function

    ''' <summary>
    ''' n_bit is a minimum count of hex digits here, so wider values still come back in full.
    ''' </summary>
    Public Function BIN2HEX(ByVal Value As String, ByVal n_bit As Integer) As String
        Dim bin_to_dec As Integer
        Dim dec_to_hex As String

        bin_to_dec = BIN2DEC(Value)
        dec_to_hex = DEC2HEX(bin_to_dec, n_bit)
        Return dec_to_hex
    End Function

    ''' <summary>
    ''' Returns only the full operating system name reported by My.Computer.Info.
    ''' </summary>
    Public Function check_OSInfo() As String
        Dim PlatForm As String = My.Computer.Info.OSPlatform
        Dim Version As String = My.Computer.Info.OSVersion
        Dim FulName As String = My.Computer.Info.OSFullName
        Return FulName
    End Function

    Public Function check_user_name()
        Dim user_name As String = SystemInformation.UserName
        Return user_name
    End Function

    ''' <summary>
    ''' Returns four byte counts joined by commas, in the order of the comments below.
    ''' </summary>
    Public Function MemorySize()

        Dim retVal As String
        retVal = ""
        '物理メモリ
        retVal &= My.Computer.Info.TotalPhysicalMemory
        '全メモリ
        retVal &= "," & My.Computer.Info.TotalVirtualMemory
        '空き物理メモリ
        retVal &= "," & My.Computer.Info.AvailablePhysicalMemory
        '空き全メモリ
        retVal &= "," & My.Computer.Info.AvailableVirtualMemory
        Return retVal

    End Function

    ''' <summary>
    ''' Returns the process working directory, which can differ from the folder that holds the
    ''' executable.
    ''' </summary>
    Public Function GetCurrent() As String

        Dim act_path As String
        act_path = Directory.GetCurrentDirectory
        Return act_path

    End Function

    ''' <summary>
    ''' Maps the platform and the major and minor version numbers to a name in OS_Platform. Other
    ''' platform IDs only write a console message and leave OS_Platform unchanged.
    ''' </summary>
    Sub check_os_platform()

        Dim os As OperatingSystem = Environment.OSVersion

        Select Case os.Platform

            Case PlatformID.Win32Windows

                'プラットフォームが Win32Windows の場合
                'バージョン 4.0 以降なら Win95 系
                If (4 <= os.Version.Major) Then

                    'バージョンにより細かく識別
                    Select Case os.Version.Minor

                        Case 0
                            OS_Platform = "Windows 95"

                        Case 10
                            OS_Platform = "Windows 98"

                        Case 90
                            OS_Platform = "Windows Me"

                    End Select

                End If

            Case PlatformID.Win32NT

                'プラットフォームが Win32NT の場合
                'Windowsのメジャーバージョンにより識別
                Select Case os.Version.Major

                    Case 3

                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows NT 3"

                            Case 1
                                OS_Platform = "Windows NT 3.1"

                            Case 5
                                OS_Platform = "Windows NT 3.5"

                            Case 51
                                OS_Platform = "Windows NT 3.51"

                        End Select

                    Case 4

                        If (os.Version.Minor = 0) Then
                            OS_Platform = "Windows NT 4.0"
                        End If

                    Case 5

                        'プラットフォームが Winodows 5.x の場合
                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows 2000"

                            Case 1
                                OS_Platform = "Windows XP"

                            Case 2
                                OS_Platform = "Windows Server 2003"

                        End Select

                    Case 6

                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows Vista"

                            Case 1
                                OS_Platform = "Windows 7"
                            Case 2
                                OS_Platform = "Windows 8"
                            Case 3
                                OS_Platform = "Windows 8.1"

                        End Select

                End Select

            Case PlatformID.Win32S

                Console.WriteLine("OSは Win32s です。")

            Case PlatformID.WinCE

                Console.WriteLine("OSは Windows CE です。")

            Case PlatformID.Unix

                Console.WriteLine("OSは Unix です。")

            Case PlatformID.Xbox

                Console.WriteLine("開発プラットフォームは Xbox 360 です。")

            Case PlatformID.MacOSX

                Console.WriteLine("OSは Macintosh です。")

            Case Else

                Console.WriteLine("（不明）")

        End Select

    End Sub

End Module
