' Wraps one shared serial port for line-based text exchange. Open configures it at 115200 baud
' with carriage-return line endings, Write clears pending input and then sends one line, and Read
' takes whatever bytes have already arrived and returns them as a trimmed printable string. Open
' must succeed before Write or Read, which return False while the port is closed. Errors appear in
' a message box and come back as False instead of being thrown.
Imports System
Imports System.IO.Ports
Imports System.Text
Imports System.Windows.Forms
Public Class ComPortControl
    Friend Enum SearchMode
        PortName = &H1
        DeviceName = &H2
    End Enum

    ''' <summary>
    ''' Every method shares this single instance, so opening a new port name closes the current
    ''' connection.
    ''' </summary>
    Private Shared VertualComPort As New SerialPort
    Private Shared Timer_test As New Timers.Timer()

    Friend Shared Function Open(ByVal PortName As String) As Boolean

        Dim Ret As Boolean = True

        ' The port is closed first because SerialPort rejects a PortName change while it is open.
        If VertualComPort.IsOpen Then
            VertualComPort.Close()
        End If

        VertualComPort.PortName = PortName
        VertualComPort.BaudRate = 115200
        VertualComPort.DtrEnable = True
        ' WriteLine appends a carriage return after each command.
        VertualComPort.NewLine = vbCr
        VertualComPort.ReadTimeout = 100

        If Not VertualComPort.IsOpen() Then
            Try
                VertualComPort.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FM3 ComPortControl Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Ret = False
            End Try
        End If

        Return Ret

    End Function

    Friend Shared Sub Close()
        If VertualComPort.IsOpen Then
            VertualComPort.Close()
        End If
    End Sub

    Friend Shared Function Write(ByVal Sendstr As String) As Boolean

        Dim Ret As Boolean = True

        If VertualComPort.IsOpen Then

            Try
                ' Clearing stale input means the next Read sees only bytes that arrive after this
                ' command.
                VertualComPort.DiscardInBuffer()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FM3 ComPortControl Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Ret = False
                Return Ret
            End Try

            Try
                VertualComPort.WriteLine(Sendstr)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FM3 ComPortControl Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Ret = False
            End Try

        Else
            Ret = False
        End If

        Return Ret

    End Function

    Friend Shared Function Read(ByRef Recievstr As String) As Boolean
        Dim leng As Integer
        Dim Ret As Boolean = True
        Dim Data_list As New List(Of Byte)()

        Recievstr = ""

        If VertualComPort.IsOpen() Then

            Try
                ' Read does not wait for data: with nothing buffered it returns False and an empty
                ' string.
                leng = VertualComPort.BytesToRead
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FM3 ComPortControl Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Ret = False
            End Try

            If leng > 0 Then
                Dim buffer(leng - 1) As Byte

                Try
                    VertualComPort.Read(buffer, 0, leng)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "FM3 ComPortControl Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Ret = False
                End Try

                For i As Integer = 0 To leng - 1
                    ' Bytes outside 0x20 to 0x7E become spaces, so a reply "OK" plus CR reads as
                    ' "OK " and Trim then yields "OK".
                    If buffer(i) < &H20 Or &H7E < buffer(i) Then
                        buffer(i) = &H20
                    End If
                Next

                Recievstr = Encoding.GetEncoding(932).GetString(buffer)
                Recievstr = Recievstr.Trim()

            Else
                Ret = False
            End If

        Else
            Ret = False
        End If

        Return Ret
    End Function

End Class
