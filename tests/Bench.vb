' Test helpers. Ui runs the tools' windows on one UI thread for all tests and answers their
' modal message boxes, keeping each text in Messages. A Bench gives a test a fresh working folder
' with the board stand-in behind a pseudo-terminal linked there as COM5, its stderr (each command
' the tool sent) in board.log.
Public Module Ui

    Public ReadOnly Messages As New List(Of String)
    Private host As Control
    Private ui_thread As Threading.Thread
    Private ReadOnly answered As New List(Of Form)
    Private ReadOnly errors As New List(Of Exception)

    ''' <summary>Runs action on the UI thread and waits for it; its failure fails the test.</summary>
    Public Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim result As IAsyncResult
        If host Is Nothing Then start()
        result = host.BeginInvoke(New MethodInvoker(Sub()
                                                        Try
                                                            action()
                                                        Catch ex As Exception
                                                            failure = ex
                                                        End Try
                                                    End Sub))
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(3)) Then
            Throw New TimeoutException("the UI thread is stuck; alive: " & ui_thread.IsAlive & "; windows: " &
                                       String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(window) window.GetType().FullName)))
        End If
        host.EndInvoke(result)
        ' An error that the window's own message loop caught comes first: it is what went wrong.
        If errors.Count > 0 Then failure = errors(0)
        errors.Clear()
        If failure IsNot Nothing Then Throw New Exception("on the UI thread: " & failure.ToString(), failure)
    End Sub

    Private Sub start()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim display As IntPtr = IntPtr.Zero
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' A fresh Xvfb can refuse the first connections for a moment; Windows Forms tries only once.
        Do While display = IntPtr.Zero And watch.Elapsed.TotalSeconds < 20
            display = XOpenDisplay(IntPtr.Zero)
            If display = IntPtr.Zero Then Threading.Thread.Sleep(100)
        Loop
        If display <> IntPtr.Zero Then XCloseDisplay(display)
        ui_thread = New Threading.Thread(Sub()
                                             Try
                                                 Dim closer As New Timer() With {.Interval = 50}
                                                 AddHandler Application.ThreadException, Sub(sender, e) errors.Add(e.Exception)
                                                 host = New Control()
                                                 host.Handle.ToString()
                                                 AddHandler closer.Tick, AddressOf answer_message_boxes
                                                 closer.Start()
                                             Catch ex As Exception
                                                 failure = ex
                                                 host = Nothing
                                             Finally
                                                 ready.Set()
                                             End Try
                                             If failure Is Nothing Then Application.Run()
                                         End Sub)
        ui_thread.IsBackground = True
        ui_thread.SetApartmentState(Threading.ApartmentState.STA)
        ui_thread.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New Exception("the UI thread did not start (DISPLAY=" & Environment.GetEnvironmentVariable("DISPLAY") & "): " & failure.ToString(), failure)
    End Sub

    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function

    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    Private Sub answer_message_boxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name = "MessageBoxForm" And Not answered.Contains(box) Then
                answered.Add(box)
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.Close()
            End If
        Next
    End Sub

End Module

Public Class Bench
    Implements IDisposable

    Public ReadOnly Folder As String
    Private ReadOnly socat As Process
    Private ReadOnly board As Integer

    ''' <summary>
    ''' Closes every open window, then starts in a new working folder the board answering the given
    ''' 7-bit slave addresses ("" answers all); with Nothing there is no board and no port. A bash
    ''' script given as board answers in its place.
    ''' </summary>
    Public Sub New(ByVal slaves As String, Optional ByVal board_script As String = Nothing)
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "i2c-tests", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        IO.Directory.SetCurrentDirectory(Folder)
        Ui.Run(Sub()
                   For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                       window.Dispose()
                   Next
               End Sub)
        Ui.Messages.Clear()
        If slaves Is Nothing Then Return

        If board_script IsNot Nothing Then IO.File.WriteAllText(IO.Path.Combine(Folder, "board.sh"), board_script)
        socat = Process.Start(New ProcessStartInfo("bash", "-c 'exec socat pty,raw,echo=0,link=COM5 EXEC:""" &
                                                   If(board_script Is Nothing, "mono " & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Board.exe") & (" " & slaves).TrimEnd(), "bash board.sh") &
                                                   """ 2>board.log'") With {.UseShellExecute = False, .WorkingDirectory = Folder})
        wait_for(Function() IO.File.Exists(IO.Path.Combine(Folder, "COM5")))
        ' The board is up once it has logged a command.
        Send("IDN?")
        board = CInt(IO.File.ReadAllText("/proc/" & socat.Id & "/task/" & socat.Id & "/children").Trim())
    End Sub

    ''' <summary>Sends a command to the board through the port, as the tools do.</summary>
    Public Sub Send(ByVal command As String)
        Using port As New IO.FileStream(IO.Path.Combine(Folder, "COM5"), IO.FileMode.Open, IO.FileAccess.Write)
            port.Write(Text.Encoding.ASCII.GetBytes(command & vbCr), 0, command.Length + 1)
        End Using
        wait_for(Function() Log.Contains(command & vbLf))
    End Sub

    Private Shared Sub wait_for(ByVal condition As Func(Of Boolean))
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.Elapsed.TotalSeconds > 30 Then Throw New TimeoutException("the board stand-in did not start or end")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The commands the board has received, one per line.</summary>
    Public ReadOnly Property Log As String
        Get
            Using reader As New IO.StreamReader(New IO.FileStream(IO.Path.Combine(Folder, "board.log"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                Return reader.ReadToEnd().Replace(vbCr, "")
            End Using
        End Get
    End Property

    ''' <summary>Asserts that the board has received these commands one after another.</summary>
    Public Sub Received(ByVal ParamArray commands As String())
        Dim expected As String = String.Join(vbLf, commands) & vbLf
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until Log.Contains(expected) Or watch.Elapsed.TotalSeconds > 5
            Threading.Thread.Sleep(50)
        Loop
        Assert.Contains(expected, Log)
    End Sub

    ''' <summary>Runs action on the UI thread.</summary>
    Public Sub Run(ByVal action As Action)
        Ui.Run(action)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If socat IsNot Nothing AndAlso Not socat.HasExited Then
            socat.Kill()
            socat.WaitForExit()
            ' The tools list every process at start (check_app), so the board (socat's child, which
            ' ends when its input does) must be gone first.
            wait_for(Function() Not IO.Directory.Exists("/proc/" & board))
        End If
    End Sub

End Class
