''' <summary>
''' Holds two console routines in a public module. One prints TimeSpan values built from seconds,
''' hours and the system tick count to show how they are normalised and formatted. The other
''' classifies the running operating system from Environment.OSVersion. For recognised Windows
''' versions it writes a display name into the shared OS_Platform field declared in Local_Function,
''' and for other platform families it only prints a line. Neither routine returns a value, so
''' callers see results on the console or through OS_Platform.
''' </summary>
Public Module SecondsToHHMMSS

    ' -----------------------------------------------------
    ' Subroutine : sub_time
    ' Purpose : 整数とTimeSpan構造体の違い
    ' Input : 
    ' Output : 
    ' -----------------------------------------------------
    Sub sub_time()
        Dim temp_time As String
        Dim ticks_time As String
        Dim time_value As Integer
        Dim time1 As DateTime = DateTime.Parse("08:10")

        '整数からTimeSpan構造体作成
        time_value = 1000
        ' TimeSpan(0, 0, 1000) normalises the seconds into larger units, so 1000 seconds prints as
        ' 00:16:40.
        Dim span As New TimeSpan(0, 0, time_value)
        temp_time = span.ToString()
        Console.WriteLine(temp_time)


        '時刻でもタイバミング方式でも時刻は24時間まで正規化（それ以上は繰り上がるので注意）
        span = New TimeSpan(23, 0, 0)
        Console.WriteLine(span)
        '繰り上がる
        span = New TimeSpan(24, 0, 0)
        ' Hours of 24 or more carry into a day count shown before a dot: 23 hours prints 23:00:00,
        ' 24 prints 1.00:00:00 and 25 prints 1.01:00:00.
        Console.WriteLine(span)
        span = New TimeSpan(25, 0, 0)
        Console.WriteLine(span)

        '経過時間
        time_value = System.Environment.TickCount                       ' System.Environment.TickCountプロパティを使って
        ' TickCount counts milliseconds since the system started and is held in an Integer. After
        ' about 24.9 days of uptime it turns negative, and the span then prints with a leading
        ' minus sign.
        span = New TimeSpan(0, 0, 0, 0, time_value)                     ' system.Environment.TickCount プロパティ値を元にTimeSpanオブジェクトを生成。
        ticks_time = span.ToString()                                    ' 日数と時刻両方のコロン区切り表記に変換する関数 ToString
        ' Milliseconds appear as a seven-digit fraction, so a TickCount of 3723456 prints
        ' 01:02:03.4560000.
        Console.WriteLine(ticks_time)


    End Sub

    ' -----------------------------------------------------
    ' Subroutine : check_os_platform
    ' Purpose : OSの種類を判定する
    ' Input : 
    ' Output : 
    ' -----------------------------------------------------
    Public Sub check_os_platform()
        ' OperatingSystem クラスのインスタンスを取得
        Dim os As System.OperatingSystem = System.Environment.OSVersion

        ' OSの種類を調べる
        Select Case os.Platform

            ' In the 9x family, a major version of 4 or more is decided by the minor version
            ' alone: 0 is 95, 10 is 98 and 90 is Me. Other minors, and majors below 4, leave
            ' OS_Platform unchanged.
            Case System.PlatformID.Win32Windows
                ' Win9x 系 OS の場合

                ' メジャーバージョンとマイナーバージョンに分けて調べる。
                Select Case os.Version.Major

                    Case Is < 4
                        ' 4未満はサポートしない

                    Case Else

                        ' マイナーバージョンを調べる
                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows 95"
                            Case 10
                                OS_Platform = "Windows 98"
                            Case 90
                                OS_Platform = "Windows Me"
                        End Select

                End Select
            ' In the NT family the major and minor versions together choose the name, for example
            ' 5.1 is XP and 6.1 is 7. A pair not listed, such as 6.2, falls through every case and
            ' leaves OS_Platform as it was.
            Case System.PlatformID.Win32NT
                ' Win NT 系 OS の場合
                ' メジャーバージョンでまず分岐

                Select Case os.Version.Major

                    Case 3
                        ' マイナーバージョンを調べる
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
                        ' Windows NT 4.0
                        If os.Version.Minor = 0 Then
                            OS_Platform = "Windows NT 4.0"
                        End If

                    Case 5
                        ' 5（Windows 2000/XP など）の場合は、
                        ' マイナーバージョンで分岐

                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows 2000"
                            Case 1
                                OS_Platform = "Windows XP"
                            Case 2
                                OS_Platform = "Windows Server 2003"
                        End Select

                    Case 6
                        ' 6（Vista/7）の場合は、
                        'マイナーバージョンで分岐

                        Select Case os.Version.Minor

                            Case 0
                                OS_Platform = "Windows Vista"
                            Case 1
                                OS_Platform = "Windows 7"
                        End Select
                End Select
            ' Platform families other than 9x and NT only write a message to the console and never
            ' touch OS_Platform.
            Case System.PlatformID.Win32S
                ' Windows 3.11（古いな…）
                ' Win32s API であることを意味する Win32s をサポート
                Console.WriteLine("OSは Win32s です。")

            Case System.PlatformID.WinCE
                ' Windows CE
                Console.WriteLine("OSは Windows CE です。")

            Case System.PlatformID.Unix
                ' Unix
                Console.WriteLine("OSは Unix です。")

            Case System.PlatformID.Xbox
                ' .NET Compact Framework を 実行している Xbox 360 ゲーム機上
                ' ゲームの場合は当然ですがこれのみです）
                Console.WriteLine("開発プラットフォームは Xbox 360 です。")

            Case System.PlatformID.MacOSX
                ' Macintosh
                Console.WriteLine("OSは Macintosh です。")

            Case Else
                ' 分岐処理のイディオムとして通常書かれるが、
                ' ここには来ないはず
                Console.WriteLine("（不明）")
        End Select
    End Sub
End Module
