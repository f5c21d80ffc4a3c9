' Stand-in for the microcontroller board that the tools drive over its USB virtual COM port.
' It serves the board's side of the protocol on stdin/stdout; socat links a pseudo-terminal to
' them as the port. Commands end with CR (or LF); each gets one reply line:
'   IDN?               the board's name
'   VER?               "Ver <version>(<date>)"
'   W<ss><rr><dd>      write data dd to register rr of 7-bit slave ss: "ACK:<3 bits>"
'   R<ss><rr>          read register rr of slave ss: "Data:0x<dd> ACK:<3 bits>"
'   P3A..P3D + H/L     board LED 1..4 on/off: "OK"
' Each slave keeps its own register file. Only the slaves attached answer: their hex addresses
' are the command-line arguments (none given, every address answers); any other address is not
' acknowledged (ACK:100). Every command is echoed to stderr, so a run shows what the tool sent.
Module Board

    Private ReadOnly attached As New List(Of Integer)
    Private ReadOnly registers As New Dictionary(Of Integer, Integer())

    Sub Main(ByVal args As String())
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim command As New Text.StringBuilder()
        Dim reply As Byte()
        Dim b As Integer

        For Each address As String In args
            attached.Add(Convert.ToInt32(address, 16))
        Next

        b = input.ReadByte()
        Do While b >= 0
            If b = 13 Or b = 10 Then
                If command.Length > 0 Then
                    Console.Error.WriteLine(command.ToString())
                    reply = Text.Encoding.ASCII.GetBytes(answer(command.ToString()) & vbCrLf)
                    output.Write(reply, 0, reply.Length)
                    output.Flush()
                    command.Clear()
                End If
            Else
                command.Append(ChrW(b))
            End If
            b = input.ReadByte()
        Loop
    End Sub

    Function answer(ByVal command As String) As String
        Dim field As Text.RegularExpressions.Match
        Dim slave As Integer

        If command = "IDN?" Then Return "I2C board stand-in"
        If command = "VER?" Then Return "Ver 1.00.00(Dec,15,2026)"

        If Text.RegularExpressions.Regex.IsMatch(command, "^P3[A-D][HL]$") Then Return "OK"

        field = Text.RegularExpressions.Regex.Match(command, "^([WR])([0-9A-F]{2})([0-9A-F]{2})([0-9A-F]{2})?$")
        If Not field.Success Or (field.Groups(1).Value = "W") <> field.Groups(4).Success Then Return "ERR"

        slave = Convert.ToInt32(field.Groups(2).Value, 16)
        If attached.Count > 0 And Not attached.Contains(slave) Then
            If field.Groups(1).Value = "R" Then Return "Data:0xFF ACK:100"
            Return "ACK:100"
        End If
        If Not registers.ContainsKey(slave) Then registers(slave) = New Integer(255) {}

        If field.Groups(1).Value = "W" Then
            registers(slave)(Convert.ToInt32(field.Groups(3).Value, 16)) = Convert.ToInt32(field.Groups(4).Value, 16)
            Return "ACK:000"
        End If
        Return "Data:0x" & registers(slave)(Convert.ToInt32(field.Groups(3).Value, 16)).ToString("X2") & " ACK:000"
    End Function

End Module
