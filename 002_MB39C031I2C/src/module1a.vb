' Loads a text file into the shared pat array and appends the current Form1 settings to a log file
' in a labelled key:value layout.
Imports System.IO
Imports System.Text

Module module1a
    Public pat() As String

    ''' <summary>
    ''' Reads the file as Shift-JIS line by line, growing pat by one slot per line, so lines sit at
    ''' indexes 1 to n and index 0 stays unused. It returns n: a three-line file fills pat(1) to
    ''' pat(3) and returns 3, while an empty file returns 0 and leaves pat unchanged.
    ''' </summary>
    Function pat_load(external_file As String) As Integer
        Dim text1 As String
        Dim n As Integer
        Dim sr As New System.IO.StreamReader(external_file, System.Text.Encoding.GetEncoding("Shift-JIS"))
        text1 = sr.ReadLine()
        n = 0
        Do While Not IsNothing(text1)
            n = n + 1
            ReDim Preserve pat(n)
            pat(n) = text1
            text1 = sr.ReadLine()
        Loop
        sr.Close()
        pat_load = n

    End Function
    Sub log_save()

        ' Opens check_file in append mode, so each call adds another block after earlier ones
        ' instead of replacing them.
        Dim sr2 As New System.IO.StreamWriter(check_file, True)

        sr2.WriteLine("*DEFAULT SET FOR MB39C031 I2C COMUNICATION SOFT")

        sr2.WriteLine("*ADDRESS")
        ' Concatenating a Boolean writes True or False, and the lines starting with * label the
        ' group of settings that follows.
        sr2.WriteLine("ADDSEL:" & Form1.Check_addsel.Checked)

        sr2.WriteLine("*TYPE No.")
        sr2.WriteLine("MB_TYPE:" + Form1.Combo_type_select.Text)

        sr2.WriteLine("*LEVEL (00h-02h)")
        sr2.WriteLine("DD1_LEVEL:" + Form1.Combo_dd1_level.Text)
        sr2.WriteLine("DD2_LEVEL:" + Form1.Combo_dd2_level.Text)
        sr2.WriteLine("LDO_LEVEL:" + Form1.Combo_ldo_level.Text)

        sr2.WriteLine("*SOFT START (10h-12h)")
        sr2.WriteLine("DD1_SOFT:" + Form1.Combo_dd1_soft.Text)
        sr2.WriteLine("DD2_SOFT:" + Form1.Combo_dd2_soft.Text)
        sr2.WriteLine("LDO_SOFT:" + Form1.Combo_ldo_soft.Text)

        sr2.WriteLine("*PFM/PWM <-> Full PWM (20h)")
        sr2.WriteLine("DD1_PFM:" & Form1.Radio_dd1_pfm.Checked)
        sr2.WriteLine("DD1_PWM:" & Form1.Radio_dd1_pwm.Checked)
        sr2.WriteLine("DD2_PFM:" & Form1.Radio_dd2_pfm.Checked)
        sr2.WriteLine("DD2_PWM:" & Form1.Radio_dd2_pwm.Checked)
        sr2.Close()
    End Sub
End Module
