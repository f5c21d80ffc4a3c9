' Drives a serial-attached board with short ASCII commands: I2C register writes and reads,
' switching and blinking four LED port lines, and reading the firmware version. Each command
' routine first calls init_open, which opens "COM" plus the shared com_select number, then writes
' the command, usually waits 200 ms, and parses the reply text for "ACK:" or "Data" fields.
' com_port_select must set com_select from the combo box before commands reach the intended port.
' com_port and Get_COMPort fill that combo box from WMI serial devices or from system port names.
Imports System.IO.Ports


Module FM3_Control

    ''' <summary>
    ''' Port number used by init_open to build the port name; com_port resets it to 9999 and
    ''' com_port_select sets it from the combo text.
    ''' </summary>
    Public com_select As Integer
    Public first_message As String
    ''' <summary>
    ''' Set True by init_open when a port open fails and never cleared in this module.
    ''' </summary>
    Private bflag As Boolean = False

    ''' <summary>
    ''' Sends "W" plus the upper-cased slave, register and data, e.g. "a0","10","ff" gives
    ''' "WA010FF"; returns the three characters after "ACK:", or "" when the reply has no "ACK:".
    ''' </summary>
    Public Function i2c_write_w1(ByVal slave As String, ByVal REG As String, ByVal data1 As String)

        Dim s_loc As Integer
        Dim returnstring As String

        Dim read_data As String = ""
        Dim sleeptime As Integer = 200
        Dim sendstring As String
        sendstring = "W" + UCase(slave) + UCase(REG) + UCase(data1)
        init_open()
        ComPortControl.Write(sendstring)
        ' Gives the device time to answer before the single read below.
        Sleep(sleeptime)
        If ComPortControl.Read(read_data) Then
            read_data = read_data
        Else
            read_data = ""
        End If

        returnstring = ""

        ' InStr is 1-based and returns 0 when absent, so the nonzero test means the marker exists.
        If InStr(read_data, "ACK:") <> 0 Then
            s_loc = InStr(read_data, "ACK:") + 4
            returnstring = Mid(read_data, s_loc, 3)
        End If
        Return returnstring
    End Function


    ''' <summary>
    ''' Returns the data bits and the ACK text joined by a comma; a missing marker leaves its part
    ''' empty, so a silent device yields ",".
    ''' </summary>
    Public Function i2c_read_w1(ByVal slave As String, ByVal REG As String)

        Dim s_loc As Integer
        Dim returnstring, ack_bits, data_bits As String

        Dim read_data As String = ""
        Dim sleeptime As Integer = 200
        Dim sendstring As String
        data_bits = ""
        ack_bits = ""
        read_data = ""
        sendstring = "R" + UCase(slave) + UCase(REG)
        init_open()
        ComPortControl.Write(sendstring)
        Sleep(sleeptime)
        If ComPortControl.Read(read_data) Then
            read_data = read_data
        Else
            read_data = ""
        End If

        If InStr(read_data, "Data") <> 0 Then
            s_loc = InStr(read_data, "Data") + 5
            ' Takes the two characters starting seven places after the start of "Data" and passes
            ' them to hex2bin with width 8.
            data_bits = Mid(read_data, s_loc + 2, 2)

            data_bits = hex2bin(data_bits, 8)

        End If

        If InStr(read_data, "ACK:") <> 0 Then
            s_loc = InStr(read_data, "ACK:") + 4
            ack_bits = Mid(read_data, s_loc, 3)
        End If

        returnstring = data_bits + "," + ack_bits

        Return returnstring
    End Function

    ''' <summary>
    ''' Ports 1 to 4 map to P3A to P3D; led_on 1 appends "H", otherwise "L", e.g. port 2 on sends
    ''' "P3BH". Other port numbers send an empty string.
    ''' </summary>
    Public Sub led_control(ByVal led_port As Integer, ByVal led_on As Integer)
        Dim read_data As String = ""
        Dim led_data As String = "L"
        Dim led_port_str As String = ""
        If led_on = 1 Then
            led_data = "H"
        End If
        If led_on = 0 Then
            led_data = "L"
        End If

        If led_port = 1 Then
            led_port_str = "P3A" + led_data
        End If
        If led_port = 2 Then
            led_port_str = "P3B" + led_data
        End If
        If led_port = 3 Then
            led_port_str = "P3C" + led_data
        End If
        If led_port = 4 Then
            led_port_str = "P3D" + led_data
        End If

        init_open()
        ComPortControl.Write(led_port_str)

        ' The reply is read only to consume it; its content is not used.
        If ComPortControl.Read(read_data) Then
            read_data = read_data
        Else
            read_data = ""
        End If


    End Sub

    ''' <summary>
    ''' Writes H then L n_led_on times, each followed by Sleep(blink_time); a count below 1 sends
    ''' nothing, and no replies are read.
    ''' </summary>
    Public Sub led_brink(ByVal led_port As Integer, ByVal n_led_on As Integer, ByVal blink_time As Integer)
        Dim read_data As String = ""
        Dim led_data As String = "L"
        Dim led_port_str As String = ""
        Dim led_port_str0 As String = ""
        Dim led_port_str1 As String = ""
        If led_port = 1 Then
            led_port_str = "P3A"
        End If
        If led_port = 2 Then
            led_port_str = "P3B"
        End If
        If led_port = 3 Then
            led_port_str = "P3C"
        End If
        If led_port = 4 Then
            led_port_str = "P3D"
        End If
        init_open()
        For k = 1 To n_led_on
            ComPortControl.Write(led_port_str + "H")
            Sleep(blink_time)
            ComPortControl.Write(led_port_str + "L")
            Sleep(blink_time)
        Next

    End Sub

    Public Sub firm_check()
        Dim read_data As String = ""
        Dim firm_date, firm_ver As String
        Dim date_pos, ver_posf As Integer
        Dim ver_pos As Integer
        init_open()
        ComPortControl.Write("IDN?")
        Sleep(200)
        ' This IDN? reply is overwritten by the VER? reply read next.
        ComPortControl.Read(read_data)


        ComPortControl.Write("VER?")
        Sleep(200)
        ComPortControl.Read(read_data)
        ' Needs "Ver", one character, then text in parentheses; "Ver:A1(B2)" gives version "A1"
        ' and date "B2".
        If read_data Like "*Ver?*(*)*" Then
            ver_pos = InStr(read_data, "Ver") + 4
            date_pos = InStr(read_data, "(")
            ver_posf = InStr(read_data, ")")
            firm_ver = Mid(read_data, ver_pos, date_pos - ver_pos)
            firm_date = Mid(read_data, date_pos + 1, ver_posf - (date_pos + 1))
            Form1.Label_firm_version.Text = "Firmware : " + firm_ver + " (" + firm_date + ")"

        End If
        ' If the pattern failed the label keeps its previous text, so the error appears only when
        ' that text contains "0.00.00".
        If InStr(Form1.Label_firm_version.Text, "0.00.00") <> 0 Then
            MsgBox("FM3 Communication Error !")
        End If

    End Sub
    Public Sub com_port_select()
        Dim temp_com As String
        Dim temp_port1, temp_port2 As Integer
        temp_com = Form1.Combo_comport.Text
        ' Without "COM", temp_port1 is 0 and parsing starts at the third character.
        temp_port1 = InStr(Form1.Combo_comport.Text, "COM")
        temp_port2 = InStr(Form1.Combo_comport.Text, ")")
        If temp_port2 = 0 Then temp_port2 = Len(Form1.Combo_comport.Text) + 1
        ' Takes the digits between "COM" and ")" or the end, so "USB Serial (COM5)" gives 5 and
        ' "COM3" gives 3; Val yields 0 if no digits are there.
        com_select = Val(Mid(Form1.Combo_comport.Text, temp_port1 + 3, temp_port2 - (temp_port1 + 3)))
    End Sub
    ''' <summary>
    ''' Queries WMI Win32_SerialPort through late binding, adds each caption to the combo, and
    ''' preselects the last caption naming one of three virtual port drivers.
    ''' </summary>
    Public Sub com_port()
        Dim strComrText As Object
        Dim objItem, colItems, objWMIService, objWMI As System.Object
        Dim suggested_port As String = ""
        com_select = 9999
        strComrText = ""
        objWMI = CreateObject("WbemScripting.SWbemLocator")
        objWMIService = objWMI.ConnectServer

        colItems = objWMIService.ExecQuery("Select * From Win32_SerialPort")
        Form1.Combo_comport.Items.Clear()
        Form1.Combo_comport.Text = ""

        For Each objItem In colItems
            Form1.Combo_comport.Items.Add(CStr(objItem.Caption))
            If (InStr(objItem.Caption, "FSEU Virtual Communications Port") <> 0) Or
            (InStr(objItem.Caption, "SIL Virtual Communications Port") <> 0) Or
            (InStr(objItem.Caption, "Spansion Virtual Communications Port") <> 0) Then
                suggested_port = objItem.Caption
            End If

            strComrText = strComrText & "NAME      : " & CStr(objItem.Caption) & _
            vbCrLf & "Device-ID : " & CStr(objItem.DeviceID) & _
            vbCrLf & "Type      : " & objItem.ProviderType & _
            vbCrLf & vbCrLf
        Next
        colItems = Nothing
        objItem = Nothing
        objWMIService = Nothing
        objWMI = Nothing

        If suggested_port <> "" Then
            Form1.Combo_comport.Text = suggested_port
        End If

    End Sub

    ''' <summary>
    ''' Lists bare names such as "COM3", which com_port_select parses directly; returns no value.
    ''' </summary>
    Public Function Get_COMPort()
        Dim str As String
        Dim COM_PORT() As String = SerialPort.GetPortNames
        ' Fill COM port combo box.
        Form1.Combo_comport.Items.Clear()
        For Each str In COM_PORT
            Form1.Combo_comport.Items.Add(str)

        Next
    End Function

    ''' <summary>
    ''' Runs before every command; a failed open only sets bflag, and callers still write to the
    ''' port.
    ''' </summary>
    Public Sub init_open()
        Dim port_name As String
        port_name = "COM" & com_select
        If Not ComPortControl.Open(port_name) Then
            bflag = True
        End If
    End Sub
End Module
