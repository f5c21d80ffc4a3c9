''' <summary>
''' Holds the lookup tables and current settings for two dd channels and one ldo channel, fills
''' Form1's combo boxes from those tables, and writes the chosen values back onto Form1 as text.
''' default_table and default_type must run before set_default, because set_default and the
''' default_* display routines index into the arrays they ReDim, and while those arrays are still
''' Nothing every lookup throws. The level, soft and type values are array indices, and each display
''' routine shows the matching table string in a combo box alongside the index as 8-digit text from
''' DEC2BIN. dataset_20h and dataset_30h build their strings from Form1's radio buttons and check
''' boxes rather than from the module fields, so they must run after those controls are set.
''' </summary>
Module Default_main
    ''' <summary>
    ''' Display strings for each channel's level choices, indexed by the set_*_level values;
    ''' default_table sizes them with the n_* bounds below.
    ''' </summary>
    Public default_dd1_level() As String
    Public default_dd2_level() As String
    Public default_ldo_level() As String

    ''' <summary>
    ''' These are upper bounds, not counts: ReDim x(15) makes 16 entries, indices 0 through 15, and
    ''' the For loops in default_table run up to the same bound inclusively.
    ''' </summary>
    Public Const n_dd1_level As Integer = 15  '0から数える
    Public Const n_dd2_level As Integer = 15  '0から数える
    Public Const n_ldo_level As Integer = 3   '0から数える

    ''' <summary>
    ''' Display strings for each channel's soft setting; index 0 holds the longest time, 14.3mS,
    ''' while indices 1 to 15 climb from 0.9mS.
    ''' </summary>
    Public default_dd1_soft() As String
    Public default_dd2_soft() As String
    Public default_ldo_soft() As String

    Public Const n_dd1_soft As Integer = 15  '0から数える
    Public Const n_dd2_soft As Integer = 15  '0から数える
    Public Const n_ldo_soft As Integer = 15   '0から数える

    ''' <summary>
    ''' Current indices into the level tables; module Integers start at 0, so until something
    ''' assigns them they select "1.00V", "1.20V" and "2.80V".
    ''' </summary>
    Public set_dd1_level As Integer
    Public set_dd2_level As Integer
    Public set_ldo_level As Integer

    ''' <summary>
    ''' Current indices into the soft tables; set_default resets them to 1, 1 and 3.
    ''' </summary>
    Public set_dd1_soft As Integer
    Public set_dd2_soft As Integer
    Public set_ldo_soft As Integer

    ''' <summary>
    ''' In default_pfm, 0 selects the pwm radio button and 1 the pfm one; any other value leaves the
    ''' radios as they are.
    ''' </summary>
    Public set_dd1_pfm As Integer '(0-1)   
    Public set_dd2_pfm As Integer '(0-1)   

    ''' <summary>
    ''' Index into default_type_select; its 0 to 31 range matches n_type.
    ''' </summary>
    Public set_type As Integer '(0-31)   

    Public default_type_select() As String
    Public Const n_type As Integer = 31   '0から数える

    ''' <summary>
    ''' Only shows Form1; the tables and defaults are not loaded here.
    ''' </summary>
    Sub start_vb()
        Form1.Show()

    End Sub

    ''' <summary>
    ''' Applies the startup defaults: selects the type, then pushes the level, soft and pfm indices
    ''' to Form1 and rebuilds both write strings. The pfm radios must be set before dataset_20h
    ''' reads them.
    ''' </summary>
    Sub set_default() 'レベル選択（起動時に設定）
        ' Throws if default_type has not yet filled default_type_select or if set_type is outside
        ' 0 to 31.
        Form1.Combo_type_select.Text = default_type_select(Default_main.set_type)
        ' The level indices are not reset here, so whatever set_*_level holds is shown; at startup
        ' that is 0 for all three.
        Call default_level(set_dd1_level, set_dd2_level, set_ldo_level)
        ' Soft defaults by index: dd1 and dd2 at 1 show " 0.9mS", and ldo at 3 shows " 2.7mS".
        set_dd1_soft = 1
        set_dd2_soft = 1
        set_ldo_soft = 3
        Call default_soft(set_dd1_soft, set_dd2_soft, set_ldo_soft)
        set_dd1_pfm = 0
        set_dd2_pfm = 0
        Call default_pfm(set_dd1_pfm, set_dd2_pfm)
        ' The 30h string depends only on the three on check boxes, which this routine does not
        ' change, so it reflects their current state.
        Call dataset_20h()
        Call dataset_30h()
    End Sub

    ''' <summary>
    ''' Unchecks all ten feature and on boxes. It calls neither checkbox_enable nor the dataset
    ''' routines, so the Enabled state and write labels stay as they were until those run.
    ''' </summary>
    Sub check_clear()
        Form1.Check_dd1_level.Checked = False
        Form1.Check_dd2_level.Checked = False
        Form1.Check_ldo_level.Checked = False

        Form1.Check_dd1_soft.Checked = False
        Form1.Check_dd2_soft.Checked = False
        Form1.Check_ldo_soft.Checked = False

        Form1.Check_pfm.Checked = False
        Form1.Check_dd1_on.Checked = False
        Form1.Check_dd2_on.Checked = False
        Form1.Check_ldo_on.Checked = False
    End Sub

    ''' <summary>
    ''' Builds all six tables and refills the six level and soft combo boxes; each combo is cleared
    ''' first so that a second call does not duplicate its items.
    ''' </summary>
    Sub default_table()
        '** set default table
        ReDim default_dd1_level(n_dd1_level)
        ' dd1 levels step by 0.02V, from 1.00V at index 0 to 1.30V at index 15.
        default_dd1_level(0) = "1.00V"
        default_dd1_level(1) = "1.02V"
        default_dd1_level(2) = "1.04V"
        default_dd1_level(3) = "1.06V"
        default_dd1_level(4) = "1.08V"
        default_dd1_level(5) = "1.10V"
        default_dd1_level(6) = "1.12V"
        default_dd1_level(7) = "1.14V"
        default_dd1_level(8) = "1.16V"
        default_dd1_level(9) = "1.18V"
        default_dd1_level(10) = "1.20V"
        default_dd1_level(11) = "1.22V"
        default_dd1_level(12) = "1.24V"
        default_dd1_level(13) = "1.26V"
        default_dd1_level(14) = "1.28V"
        default_dd1_level(15) = "1.30V"

        ' dd2 levels step by 0.05V, from 1.20V at index 0 to 1.95V at index 15.
        ReDim default_dd2_level(n_dd2_level)
        default_dd2_level(0) = "1.20V"
        default_dd2_level(1) = "1.25V"
        default_dd2_level(2) = "1.30V"
        default_dd2_level(3) = "1.35V"
        default_dd2_level(4) = "1.40V"
        default_dd2_level(5) = "1.45V"
        default_dd2_level(6) = "1.50V"
        default_dd2_level(7) = "1.55V"
        default_dd2_level(8) = "1.60V"
        default_dd2_level(9) = "1.65V"
        default_dd2_level(10) = "1.70V"
        default_dd2_level(11) = "1.75V"
        default_dd2_level(12) = "1.80V"
        default_dd2_level(13) = "1.85V"
        default_dd2_level(14) = "1.90V"
        default_dd2_level(15) = "1.95V"

        ' The ldo table has only four entries, 0 to 3, and its steps are uneven.
        ReDim default_ldo_level(n_ldo_level)
        default_ldo_level(0) = "2.80V"
        default_ldo_level(1) = "2.85V"
        default_ldo_level(2) = "3.00V"
        default_ldo_level(3) = "3.30V"

        Form1.Combo_dd1_level.Items.Clear()
        Form1.Combo_dd2_level.Items.Clear()
        Form1.Combo_ldo_level.Items.Clear()
        ' Level combos list their entries in table order, so an item's position equals the level
        ' index: position 3 of the dd1 combo is "1.06V".
        For i = 0 To n_dd1_level
            '** set default table
            Form1.Combo_dd1_level.Items.Add(default_dd1_level(i))
        Next
        For i = 0 To n_dd2_level
            Form1.Combo_dd2_level.Items.Add(default_dd2_level(i))
        Next
        For i = 0 To n_ldo_level
            Form1.Combo_ldo_level.Items.Add(default_ldo_level(i))
        Next

        ' All three soft tables hold the same sixteen strings, each padded to six characters with
        ' a leading space where needed.
        ReDim default_dd1_soft(n_dd1_soft)
        default_dd1_soft(0) = "14.3mS"
        default_dd1_soft(1) = " 0.9mS"
        default_dd1_soft(2) = " 1.8mS"
        default_dd1_soft(3) = " 2.7mS"
        default_dd1_soft(4) = " 3.6mS"
        default_dd1_soft(5) = " 4.5mS"
        default_dd1_soft(6) = " 5.4mS"
        default_dd1_soft(7) = " 6.3mS"
        default_dd1_soft(8) = " 7.2mS"
        default_dd1_soft(9) = " 8.1mS"
        default_dd1_soft(10) = " 9.0mS"
        default_dd1_soft(11) = " 9.9mS"
        default_dd1_soft(12) = "10.8mS"
        default_dd1_soft(13) = "11.6mS"
        default_dd1_soft(14) = "12.5mS"
        default_dd1_soft(15) = "13.4mS"

        ReDim default_dd2_soft(n_dd2_soft)
        default_dd2_soft(0) = "14.3mS"
        default_dd2_soft(1) = " 0.9mS"
        default_dd2_soft(2) = " 1.8mS"
        default_dd2_soft(3) = " 2.7mS"
        default_dd2_soft(4) = " 3.6mS"
        default_dd2_soft(5) = " 4.5mS"
        default_dd2_soft(6) = " 5.4mS"
        default_dd2_soft(7) = " 6.3mS"
        default_dd2_soft(8) = " 7.2mS"
        default_dd2_soft(9) = " 8.1mS"
        default_dd2_soft(10) = " 9.0mS"
        default_dd2_soft(11) = " 9.9mS"
        default_dd2_soft(12) = "10.8mS"
        default_dd2_soft(13) = "11.6mS"
        default_dd2_soft(14) = "12.5mS"
        default_dd2_soft(15) = "13.4mS"

        ReDim default_ldo_soft(n_ldo_soft)
        default_ldo_soft(0) = "14.3mS"
        default_ldo_soft(1) = " 0.9mS"
        default_ldo_soft(2) = " 1.8mS"
        default_ldo_soft(3) = " 2.7mS"
        default_ldo_soft(4) = " 3.6mS"
        default_ldo_soft(5) = " 4.5mS"
        default_ldo_soft(6) = " 5.4mS"
        default_ldo_soft(7) = " 6.3mS"
        default_ldo_soft(8) = " 7.2mS"
        default_ldo_soft(9) = " 8.1mS"
        default_ldo_soft(10) = " 9.0mS"
        default_ldo_soft(11) = " 9.9mS"
        default_ldo_soft(12) = "10.8mS"
        default_ldo_soft(13) = "11.6mS"
        default_ldo_soft(14) = "12.5mS"
        default_ldo_soft(15) = "13.4mS"

        Form1.Combo_dd1_soft.Items.Clear()
        Form1.Combo_dd2_soft.Items.Clear()
        Form1.Combo_ldo_soft.Items.Clear()
        ' Soft combos list indices 1 to 15 first and index 0 last, so item position p maps to
        ' index p+1 for p from 0 to 14, and position 15 maps to index 0; the dropdown therefore
        ' reads upward from 0.9mS to 14.3mS.
        For i = 1 To n_dd1_soft
            Form1.Combo_dd1_soft.Items.Add(default_dd1_soft(i))
        Next
        Form1.Combo_dd1_soft.Items.Add(default_dd1_soft(0))

        For i = 1 To n_dd2_soft
            Form1.Combo_dd2_soft.Items.Add(default_dd2_soft(i))
        Next
        Form1.Combo_dd2_soft.Items.Add(default_dd2_soft(0))

        For i = 1 To n_ldo_soft
            Form1.Combo_ldo_soft.Items.Add(default_ldo_soft(i))
        Next
        Form1.Combo_ldo_soft.Items.Add(default_ldo_soft(0))

    End Sub

    ''' <summary>
    ''' Shows the three level indices as table strings in the combos and as 8-digit text in the
    ''' write labels. The ByVal parameters shadow the module fields of the same names, so this
    ''' routine reads only its arguments and never changes the module values.
    ''' </summary>
    Sub default_level(ByVal set_dd1_level As Integer, ByVal set_dd2_level As Integer, ByVal set_ldo_level As Integer) 'レベル選択（起動時に設定）
        ' An index above the table's bound, for instance 4 for ldo, throws
        ' IndexOutOfRangeException.
        Form1.Combo_dd1_level.Text() = default_dd1_level(set_dd1_level)
        Form1.Label_write_dd1_level.Text = DEC2BIN(set_dd1_level, 8)
        Form1.Combo_dd2_level.Text() = default_dd2_level(set_dd2_level)
        Form1.Label_write_dd2_level.Text = DEC2BIN(set_dd2_level, 8)
        Form1.Combo_ldo_level.Text() = default_ldo_level(set_ldo_level)
        Form1.Label_write_ldo_level.Text = DEC2BIN(set_ldo_level, 8)

    End Sub

    ''' <summary>
    ''' Follows the same pattern as default_level for the soft tables. The label shows the table
    ''' index, not the combo position, so index 0 shows "14.3mS" while the label holds the text for
    ''' 0.
    ''' </summary>
    Sub default_soft(ByVal set_dd1_soft As Integer, ByVal set_dd2_soft As Integer, ByVal set_ldo_soft As Integer)
        Form1.Combo_dd1_soft.Text() = default_dd1_soft(set_dd1_soft)
        Form1.Label_write_dd1_soft.Text = DEC2BIN(set_dd1_soft, 8)
        Form1.Combo_dd2_soft.Text() = default_dd2_soft(set_dd2_soft)
        Form1.Label_write_dd2_soft.Text = DEC2BIN(set_dd2_soft, 8)
        Form1.Combo_ldo_soft.Text() = default_ldo_soft(set_ldo_soft)
        Form1.Label_write_ldo_soft.Text = DEC2BIN(set_ldo_soft, 8)

    End Sub


    ''' <summary>
    ''' Sets each channel's pfm/pwm radio pair from its value, so that for 0 or 1 exactly one button
    ''' of the pair is checked.
    ''' </summary>
    Sub default_pfm(ByVal set_dd1_pfm As Integer, ByVal set_dd2_pfm As Integer)

        If set_dd1_pfm = 0 Then
            Form1.Radio_dd1_pfm.Checked = False
            Form1.Radio_dd1_pwm.Checked = True
        ElseIf set_dd1_pfm = 1 Then
            Form1.Radio_dd1_pfm.Checked = True
            Form1.Radio_dd1_pwm.Checked = False
        End If

        If set_dd2_pfm = 0 Then
            Form1.Radio_dd2_pfm.Checked = False
            Form1.Radio_dd2_pwm.Checked = True
        ElseIf set_dd2_pfm = 1 Then
            Form1.Radio_dd2_pfm.Checked = True
            Form1.Radio_dd2_pwm.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the 8-character write string for the pfm settings: six zeros, then the dd2 bit, then
    ''' the dd1 bit, where 1 means pfm. For dd2 on pwm and dd1 on pfm the result is "00000001". If
    ''' neither radio of a pair is checked, that bit is left out and the string comes out shorter.
    ''' </summary>
    Sub dataset_20h()
        Dim Dataset As String

        Dataset = ""
        If Form1.Radio_dd2_pfm.Checked = True Then
            Dataset = Dataset + "1"
        End If
        If Form1.Radio_dd2_pwm.Checked = True Then
            Dataset = Dataset + "0"
        End If
        If Form1.Radio_dd1_pfm.Checked = True Then
            Dataset = Dataset + "1"
        End If
        If Form1.Radio_dd1_pwm.Checked = True Then
            Dataset = Dataset + "0"
        End If

        ' The prefix is prepended after the bits are built, which keeps dd1 as the rightmost
        ' character.
        Dataset = "000000" + Dataset
        Form1.Label_write_pfm.Text = Dataset
    End Sub
    ''' <summary>
    ''' Builds the 8-character on string: five zeros, then one character each for ldo, dd2 and dd1,
    ''' with 1 when the box is checked. With only dd1 and ldo checked it gives "00000101". Each box
    ''' adds exactly one character, so the length is always 8.
    ''' </summary>
    Sub dataset_30h()
        Dim Dataset As String

        Dataset = ""
        If Form1.Check_ldo_on.Checked = True Then
            Dataset = Dataset + "1"
        End If
        If Form1.Check_ldo_on.Checked = False Then
            Dataset = Dataset + "0"
        End If
        If Form1.Check_dd2_on.Checked = True Then
            Dataset = Dataset + "1"
        End If
        If Form1.Check_dd2_on.Checked = False Then
            Dataset = Dataset + "0"
        End If
        If Form1.Check_dd1_on.Checked = True Then
            Dataset = Dataset + "1"
        End If
        If Form1.Check_dd1_on.Checked = False Then
            Dataset = Dataset + "0"
        End If
        Dataset = "00000" + Dataset
        Form1.Label_write_on.Text = Dataset

    End Sub

    ''' <summary>
    ''' Fills default_type_select with 32 names and refills Combo_type_select in the same order, so
    ''' set_type equals the combo item's position.
    ''' </summary>
    Sub default_type()
        ReDim default_type_select(n_type)
        default_type_select(0) = "MB39C031-111"
        default_type_select(1) = "MB39C031-112"
        default_type_select(2) = "MB39C031-121"
        default_type_select(3) = "MB39C031-122"
        default_type_select(4) = "MB39C031-131"
        default_type_select(5) = "MB39C031-132"
        default_type_select(6) = "MB39C031-141"
        default_type_select(7) = "MB39C031-142"
        default_type_select(8) = "MB39C031-211"
        default_type_select(9) = "MB39C031-212"
        default_type_select(10) = "MB39C031-221"
        default_type_select(11) = "MB39C031-222"
        default_type_select(12) = "MB39C031-231"
        default_type_select(13) = "MB39C031-232"
        default_type_select(14) = "MB39C031-241"
        default_type_select(15) = "MB39C031-242"
        default_type_select(16) = "MB39C031-311"
        default_type_select(17) = "MB39C031-312"
        default_type_select(18) = "MB39C031-321"
        default_type_select(19) = "MB39C031-322"
        default_type_select(20) = "MB39C031-331"
        default_type_select(21) = "MB39C031-332"
        default_type_select(22) = "MB39C031-341"
        default_type_select(23) = "MB39C031-342"
        default_type_select(24) = "MB39C031-411"
        default_type_select(25) = "MB39C031-412"
        default_type_select(26) = "MB39C031-421"
        default_type_select(27) = "MB39C031-422"
        default_type_select(28) = "MB39C031-431"
        default_type_select(29) = "MB39C031-432"
        default_type_select(30) = "MB39C031-441"
        default_type_select(n_type) = "MB39C031-442"

        Form1.Combo_type_select.Items.Clear()
        For i = 0 To n_type
            Form1.Combo_type_select.Items.Add(default_type_select(i))
        Next
    End Sub

    ''' <summary>
    ''' Maps the individual controls into Form1's control arrays by index: level combos at 0 to 2,
    ''' soft combos at 0 to 2, and check boxes at 0 to 2 for level, 16 to 18 for soft and 32 for
    ''' pfm. ReDim(48) gives 49 slots, and every slot not assigned here stays Nothing.
    ''' </summary>
    Private Sub default_check_dim()
        ReDim Form1.combo_level(2)
        ReDim Form1.combo_soft(2)
        ReDim Form1.check_on(48)
        ReDim Form1.Label_write(48)
        ReDim Form1.Label_read(48)

        Form1.combo_level(0) = Form1.Combo_dd1_level
        Form1.combo_level(1) = Form1.Combo_dd2_level
        Form1.combo_level(2) = Form1.Combo_ldo_level

        Form1.combo_soft(0) = Form1.Combo_dd1_soft
        Form1.combo_soft(1) = Form1.Combo_dd2_soft
        Form1.combo_soft(2) = Form1.Combo_ldo_soft

        Form1.check_on(0) = Form1.Check_dd1_level
        Form1.check_on(1) = Form1.Check_dd2_level
        Form1.check_on(2) = Form1.Check_ldo_level
        Form1.check_on(16) = Form1.Check_dd1_soft
        Form1.check_on(17) = Form1.Check_dd2_soft
        Form1.check_on(18) = Form1.Check_ldo_soft
        Form1.check_on(32) = Form1.Check_pfm
        Form1.check_on(32) = Form1.Check_pfm
    End Sub
    ''' <summary>
    ''' Mirrors each feature check box onto its controls: a checked box enables its combo or radio
    ''' buttons plus its write and read labels, and an unchecked box disables them. Only Enabled
    ''' changes; selections and label text are kept.
    ''' </summary>
    Sub checkbox_enable() 'チェックボックスのスイッチ
        If Form1.Check_dd1_level.Checked = True Then
            Form1.Combo_dd1_level.Enabled = True
            Form1.Label_write_dd1_level.Enabled = True
            Form1.Label_read_dd1_level.Enabled = True
        Else
            Form1.Combo_dd1_level.Enabled = False
            Form1.Label_write_dd1_level.Enabled = False
            Form1.Label_read_dd1_level.Enabled = False
        End If

        If Form1.Check_dd2_level.Checked = True Then
            Form1.Combo_dd2_level.Enabled = True
            Form1.Label_write_dd2_level.Enabled = True
            Form1.Label_read_dd2_level.Enabled = True
        Else
            Form1.Combo_dd2_level.Enabled = False
            Form1.Label_write_dd2_level.Enabled = False
            Form1.Label_read_dd2_level.Enabled = False
        End If

        If Form1.Check_ldo_level.Checked = True Then
            Form1.Combo_ldo_level.Enabled = True
            Form1.Label_write_ldo_level.Enabled = True
            Form1.Label_read_ldo_level.Enabled = True
        Else
            Form1.Combo_ldo_level.Enabled = False
            Form1.Label_write_ldo_level.Enabled = False
            Form1.Label_read_ldo_level.Enabled = False
        End If

        If Form1.Check_dd1_soft.Checked = True Then
            Form1.Combo_dd1_soft.Enabled = True
            Form1.Label_write_dd1_soft.Enabled = True
            Form1.Label_read_dd1_soft.Enabled = True
        Else
            Form1.Combo_dd1_soft.Enabled = False
            Form1.Label_write_dd1_soft.Enabled = False
            Form1.Label_read_dd1_soft.Enabled = False
        End If

        If Form1.Check_dd2_soft.Checked = True Then
            Form1.Combo_dd2_soft.Enabled = True
            Form1.Label_write_dd2_soft.Enabled = True
            Form1.Label_read_dd2_soft.Enabled = True
        Else
            Form1.Combo_dd2_soft.Enabled = False
            Form1.Label_write_dd2_soft.Enabled = False
            Form1.Label_read_dd2_soft.Enabled = False
        End If

        If Form1.Check_ldo_soft.Checked = True Then
            Form1.Combo_ldo_soft.Enabled = True
            Form1.Label_write_ldo_soft.Enabled = True
            Form1.Label_read_ldo_soft.Enabled = True
        Else
            Form1.Combo_ldo_soft.Enabled = False
            Form1.Label_write_ldo_soft.Enabled = False
            Form1.Label_read_ldo_soft.Enabled = False
        End If


        ' The pfm box gates the radio pairs of both channels at once, unlike the per-channel level
        ' and soft boxes.
        If Form1.Check_pfm.Checked = True Then
            Form1.Label_write_pfm.Enabled = True
            Form1.Label_read_pfm.Enabled = True
            Form1.Radio_dd1_pfm.Enabled = True
            Form1.Radio_dd1_pwm.Enabled = True
            Form1.Radio_dd2_pfm.Enabled = True
            Form1.Radio_dd2_pwm.Enabled = True
        Else
            Form1.Label_write_pfm.Enabled = False
            Form1.Label_read_pfm.Enabled = False
            Form1.Radio_dd1_pfm.Enabled = False
            Form1.Radio_dd1_pwm.Enabled = False
            Form1.Radio_dd2_pfm.Enabled = False
            Form1.Radio_dd2_pwm.Enabled = False
        End If
    End Sub

End Module
