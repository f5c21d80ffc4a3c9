' Stand-in for Windows' WMI scripting locator ("WbemScripting.SWbemLocator"), which this machine
' does not have. It serves only what FM3_Control.com_port asks of it: ConnectServer, then
' ExecQuery("Select * From Win32_SerialPort") and each port's Caption, DeviceID and ProviderType.
' The ports are the COM<n> files of the working folder, where Mono opens "COM<n>"; each is shown
' with the caption that the board's virtual-port driver gives.
<Global.System.Runtime.InteropServices.ProgId("WbemScripting.SWbemLocator")>
Public Class SWbemLocator

    Public Function ConnectServer() As SWbemLocator
        Return Me
    End Function

    Public Function ExecQuery(ByVal query As String) As List(Of Win32_SerialPort)
        Dim ports As New List(Of Win32_SerialPort)
        If query <> "Select * From Win32_SerialPort" Then
            Throw New NotSupportedException(query)
        End If
        For Each file As String In System.IO.Directory.GetFiles(System.IO.Directory.GetCurrentDirectory(), "COM*")
            Dim name As String = System.IO.Path.GetFileName(file)
            If System.Text.RegularExpressions.Regex.IsMatch(name, "^COM[0-9]+$") Then
                ports.Add(New Win32_SerialPort(name))
            End If
        Next
        ports.Sort(Function(a, b) CInt(Mid(a.DeviceID, 4)).CompareTo(CInt(Mid(b.DeviceID, 4))))
        Return ports
    End Function

End Class

Public Class Win32_SerialPort
    Public ReadOnly DeviceID As String
    Public ReadOnly Caption As String
    Public ReadOnly ProviderType As String = "RS232 Serial Port"

    Public Sub New(ByVal port_name As String)
        DeviceID = port_name
        Caption = "SIL Virtual Communications Port (" & port_name & ")"
    End Sub
End Class
