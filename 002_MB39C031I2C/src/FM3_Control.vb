''' <summary>
''' Sends short text commands to an FM3 board over a serial port through ComPortControl, covering
''' I2C register writes and reads, LED switching and blinking, and a firmware version query. It also
''' lists the machine's serial ports in Form1's combo box. Every command routine calls init_open
''' first, which opens "COM" plus com_select. So com_port or Get_COMPort should fill the combo, and
''' com_port_select should turn the chosen entry into com_select, before any command is sent.
''' </summary>
Module FM3_Control
    ''' <summary>
    ''' Set to True by init_open when opening the port fails.
    ''' </summary>
    Private bflag As Boolean = False

    ''' <summary>
    ''' Port number that init_open turns into the port name; com_port sets it to 9999 until
    ''' com_port_select parses a choice.
    ''' </summary>
    Public com_select As Integer
    Public first_message As String

    ''' <summary>
    ''' Sends "W" plus upper-cased slave, register and data, so slave "4a", REG "01" and data1 "ff"
    ''' become "W4A01FF". It waits 200 ms so the reply is there before reading. It returns the three
    ''' characters after "ACK:", or "" when the read fails or there is no ACK.
    ''' </summary>
    Public Function i2c_write_w1(slave As String, REG As String, data1 As String)
        Dim rec_data, after_data As String
        Dim temp_data As String
        Dim n_check_ack As Integer
        Dim timewait As Integer

        rec_data = ""
        timewait = 200 'Mili second
        temp_data = "W" + UCase(slave) + UCase(REG) + UCase(data1)

        init_open()
        ComPortControl.Write(temp_data)

        Call Local_Common.Sleep(timewait)


        If ComPortControl.Read(rec_data) = True Then
            rec_data = rec_data
        Else
            rec_data = ""
        End If

        after_data = ""

        If InStr(rec_data, "ACK:") <> 0 Then
            ' If "ACK:" starts at position 5, reading starts at 9 and takes 3 characters.
            n_check_ack = InStr(rec_data, "ACK:") + 4
            after_data = Mid(rec_data, n_check_ack, 3)
        End If

        i2c_write_w1 = after_data

    End Function

    ''' <summary>
    ''' Returns the data bits and the ACK text joined by a comma. It returns just "," when the reply
    ''' holds neither "Data" nor "ACK:".
    ''' </summary>
    Public Function i2c_read_w1(slave As String, REG As String)
        Dim n_check_ack As Integer
        Dim rec_data, data_bits, after_data As String
        Dim temp_data As String
        Dim timewait As Integer


        timewait = 200 '200,500 ms
        after_data = ""
        data_bits = ""
        rec_data = ""


        temp_data = "R" + UCase(slave) + UCase(REG)

        init_open()
        ComPortControl.Write(temp_data)

        Call Local_Common.Sleep(timewait)

        If ComPortControl.Read(rec_data) = True Then
            rec_data = rec_data
        Else
            rec_data = ""
        End If

        If InStr(rec_data, "Data") <> 0 Then
            ' The hex byte is taken 7 characters after the start of "Data", so if "Data" is at 1,
            ' characters 8 and 9 are used.
            n_check_ack = InStr(rec_data, "Data") + 5
            data_bits = Mid(rec_data, n_check_ack + 2, 2)

            ' The two hex characters are passed to HEX2BIN with 8 as the width.
            data_bits = HEX2BIN(data_bits, 8)
        End If

        If InStr(rec_data, "ACK:") <> 0 Then
            n_check_ack = InStr(rec_data, "ACK:") + 4
            after_data = Mid(rec_data, n_check_ack, 3)
        End If


        i2c_read_w1 = data_bits + "," + after_data

    End Function


    ''' <summary>
    ''' Ports 1 to 4 map to P3A to P3D, and led_on 1 gives "H". Any other led_on value gives "L",
    ''' and any other port sends an empty command. The reply is read without a wait and then not
    ''' used.
    ''' </summary>
    Sub led_control(led_port As Integer, led_on As Integer)
        Dim rec_data, FM3_CMD, cmd_1 As String

        rec_data = ""
        cmd_1 = "L"
        FM3_CMD = ""

        If led_on = 1 Then cmd_1 = "H"
        If led_on = 0 Then cmd_1 = "L"

        If led_port = 1 Then FM3_CMD = "P3A" + cmd_1
        If led_port = 2 Then FM3_CMD = "P3B" + cmd_1
        If led_port = 3 Then FM3_CMD = "P3C" + cmd_1
        If led_port = 4 Then FM3_CMD = "P3D" + cmd_1

        init_open()
        ComPortControl.Write(FM3_CMD)

        If ComPortControl.Read(rec_data) = True Then
            rec_data = rec_data
        Else
            rec_data = ""
        End If


    End Sub


    ''' <summary>
    ''' Each cycle writes H, waits blink_time, writes L and waits again, so 3 blinks at 100 ms take
    ''' about 600 ms. An n_led_on of 0 or less sends nothing, and no reply is read.
    ''' </summary>
    Sub led_brink(led_port As Integer, n_led_on As Integer, blink_time As Integer)
        Dim rec_data, FM3_CMD, cmd_1, cmd_2 As String

        rec_data = ""
        cmd_1 = ""
        cmd_2 = "L"
        FM3_CMD = ""

        If led_port = 1 Then FM3_CMD = "P3A"
        If led_port = 2 Then FM3_CMD = "P3B"
        If led_port = 3 Then FM3_CMD = "P3C"
        If led_port = 4 Then FM3_CMD = "P3D"

        init_open()

        For i = 1 To n_led_on
            ComPortControl.Write(FM3_CMD + "H")
            Call Local_Common.Sleep(blink_time)
            ComPortControl.Write(FM3_CMD + "L")
            Call Local_Common.Sleep(blink_time)
        Next
    End Sub

    Sub firm_check()
        Dim rec_data, com_res, firm_ver, firm_date As String
        Dim ver_pos, date_pos, ver_posf As Integer


        rec_data = ""
        com_res = ""
        init_open()
        ' The IDN? reply is read into com_res before VER? is sent, so it does not mix into the
        ' version reply.
        ComPortControl.Write("IDN?")
        Call Local_Common.Sleep(200)
        ComPortControl.Read(com_res)
        ComPortControl.Write("VER?")
        Call Local_Common.Sleep(200)
        ComPortControl.Read(rec_data)

        If rec_data Like "*Ver?*(*)*" Then
            ' The version is the text between "Ver" plus one character and "(". The date is the
            ' text inside the parentheses. A reply without them leaves the label as it was.
            ver_pos = InStr(rec_data, "Ver") + 4
            date_pos = InStr(rec_data, "(")
            ver_posf = InStr(rec_data, ")")

            ' For "Ver 1.0(x)", ver_pos is 5 and "(" is at 8, so the version is "1.0" and the date
            ' is "x".
            firm_ver = Mid(rec_data, ver_pos, date_pos - ver_pos)
            firm_date = Mid(rec_data, date_pos + 1, ver_posf - (date_pos + 1))

            Form1.Label_firm_version.Text = "Firmware : " + firm_ver + " (" + firm_date + ")"
        End If

        'Check by label FW Ver
        If InStr(Form1.Label_firm_version.Text, "0.00.00") Then
            MsgBox("FM3 Communication Error !")
        End If


    End Sub


    Sub com_port_select()
        Dim com_temp As String

        com_temp = Form1.Combo_comport.Text


        Dim nCom1 As Integer
        Dim nCom2 As Integer
        Dim port_temp As String

        ' For "USB Serial (COM12)", "COM" is at 13 and ")" is at 18, so Mid takes 2 characters
        ' from 16, which gives "12".
        nCom1 = InStr(Form1.Combo_comport.Text, "COM")
        nCom2 = InStr(Form1.Combo_comport.Text, ")")
        ' A bare name such as "COM3" has no ")", so the end is set one past the text and "3" is
        ' read.
        If nCom2 = 0 Then nCom2 = Len(Form1.Combo_comport.Text) + 1

        port_temp = Mid(Form1.Combo_comport.Text, nCom1 + 3, nCom2 - (nCom1 + 3))
        com_select = Val(port_temp)

    End Sub


    Sub com_port()
        com_select = 9999

        Dim FSEUCom As String


        Dim objComPort, objWMIService, objItems, objItem, strComrText
        strComrText = ""
        FSEUCom = ""

        ' Queries WMI Win32_SerialPort and adds each caption to the combo.
        objWMIService = CreateObject("WbemScripting.SWbemLocator")
        objComPort = objWMIService.ConnectServer
        objItems = objComPort.ExecQuery("Select * From Win32_SerialPort")
        Form1.Combo_comport.Items.Clear()

        Form1.Combo_comport.Text = ""

        For Each objItem In objItems

            Form1.Combo_comport.Items.Add(CStr(objItem.Caption))

            ' When more than one port matches these names, the last one found is preselected.
            If InStr(CStr(objItem.Caption), "FSEU Virtual Communications Port") <> 0 Or _
               InStr(CStr(objItem.Caption), "SIL Virtual Communications Port") <> 0 Or _
               InStr(CStr(objItem.Caption), "Spansion Virtual Communications Port") <> 0 Then

                FSEUCom = CStr(objItem.Caption)
            End If

            strComrText = strComrText & "NAME      : " & CStr(objItem.Caption) & vbCrLf & _
                                        "Device-ID : " & CStr(objItem.DeviceID) & vbCrLf & _
                                        "Type      : " & objItem.ProviderType & vbCrLf & vbCrLf
        Next

        objItems = Nothing
        objItem = Nothing
        objComPort = Nothing
        objWMIService = Nothing

        ' With no match, the combo text stays empty and com_select stays 9999.
        If FSEUCom <> "" Then
            Form1.Combo_comport.Text = FSEUCom
        End If

    End Sub

    ''' <summary>
    ''' Lists bare port names such as "COM3", which com_port_select can parse because it handles a
    ''' missing ")".
    ''' </summary>
    Function Get_COMPort()
        Form1.Combo_comport.Items.Clear()
        For Each sp As String In IO.Ports.SerialPort.GetPortNames()
            Form1.Combo_comport.Items.Add(sp)
        Next

    End Function

    Sub init_open()
        Dim port_name As String
        port_name = "COM" + CStr(com_select)
        If ComPortControl.Open(port_name) = False Then
            bflag = True
            Exit Sub
        End If
    End Sub


End Module
