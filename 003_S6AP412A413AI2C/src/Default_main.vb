' Builds and applies default settings for a four-channel panel on Form1, with channels DD1 to DD4.
' It keeps tables of display strings for level voltages, soft-up times, PFM/PWM modes and device
' type codes, and the array index of each string is the value encoded for the register.
' default_table, default_type and default_combo_pfm fill those tables and the matching combo
' boxes. set_default then takes the module-level set_* indices, selects the matching text in each
' combo or radio button, and passes each index to dec2bin to fill the Label_write_* labels.
' dataset_20h, dataset_20h_2 and dataset_30h pack per-channel choices into one value, with DD1
' weighted 1, DD2 2, DD3 4 and DD4 8. The tables are module-level state read by index, so they
' must be filled before set_default, default_level, default_soft or default_pfm2 index into them.
Option Explicit On
''' <summary>
''' Every member is module-level, so the tables and set_* indices are shared by all callers and
''' persist between calls. Each ReDim below replaces an array wholesale.
''' </summary>
Module Default_main

    '---ダイオード  レベル値---
    Public default_dd1_level() As String    '--- 0.70V ～ 1.32V @0.02V
    ''' <summary>
    ''' DD2 level strings follow 1.20 + 0.05·i volts, so index 8 gives 1.20 + 0.40 = "1.60V".
    ''' </summary>
    Public default_dd2_level() As String    '--- 1.20V ～ 1.95V @0.05V
    ''' <summary>
    ''' DD3 level strings follow 2.80 + 0.10·i volts, so index 2 gives "3.00V" and the last index,
    ''' 7, gives "3.50V".
    ''' </summary>
    Public default_dd3_level() As String    '--- 2.80V ～ 3.50V @0.10V
    ''' <summary>
    ''' DD4 uses the same 0.70 V to 1.32 V ladder as DD1, so equal indices give equal text in both
    ''' tables.
    ''' </summary>
    Public default_dd4_level() As String    '--- 0.70V ～ 1.32V @0.02V
    ''' <summary>
    ''' Each n_ constant is the highest index, not the count. ReDim arr(31) creates 32 slots, 0 to
    ''' 31, and the fill loops run 0 To n inclusive.
    ''' </summary>
    Public Const n_dd1_level As Integer = 31 '－－ 個数－１
    Public Const n_dd2_level As Integer = 15 '－－ 個数－１
    Public Const n_dd3_level As Integer = 7  '－－ 個数－１
    Public Const n_dd4_level As Integer = 31 '－－ 個数－１

    '---ダイオード  ソフトアップ量の設定値---
    Public default_dd1_soft() As String     '--- 1ms～16ms @1ms
    ''' <summary>
    ''' All four soft-up tables hold the same 16 strings: index i reads (i + 1).0mS, so index 0 is "
    ''' 1.0mS" and index 15 is "16.0mS".
    ''' </summary>
    Public default_dd2_soft() As String     '--- 1ms～16ms @1ms
    Public default_dd3_soft() As String     '--- 1ms～16ms @1ms
    Public default_dd4_soft() As String     '--- 1ms～16ms @1ms
    ''' <summary>
    ''' The highest soft-up index is 15, giving 16 entries per channel.
    ''' </summary>
    Public Const n_dd1_soft As Integer = 15  '－－ 個数－１
    Public Const n_dd2_soft As Integer = 15  '－－ 個数－１
    Public Const n_dd3_soft As Integer = 15  '－－ 個数－１
    Public Const n_dd4_soft As Integer = 15  '－－ 個数－１


    '---ダイオード  レベル値の設定値---
    Public set_dd1_level As Integer '--- 1.00V  番号03
    ''' <summary>
    ''' The set_ddN_level fields are indices into the matching level table and also go to dec2bin as
    ''' the register code. DD1 and DD4 accept 0 to 31, DD2 0 to 15 and DD3 0 to 7. Nothing in this
    ''' module assigns them, so set_default uses whatever they hold, which is 0 if never set.
    ''' </summary>
    Public set_dd2_level As Integer '--- 1.60V  番号08 (typeGのみ。レベル可変)
    Public set_dd3_level As Integer '--- 3.00V  番号02
    Public set_dd4_level As Integer '--- 1.00V  番号03

    '---ダイオード  ソフトアップ量の設定値---
    Public set_dd1_soft As Integer  '--- 05ms   番号04
    ''' <summary>
    ''' Soft-up indices range from 0 to 15, and set_default resets all four to 0 before applying
    ''' them.
    ''' </summary>
    Public set_dd2_soft As Integer  '--- 05mS   番号04
    Public set_dd3_soft As Integer  '--- 05ms   番号04
    Public set_dd4_soft As Integer  '--- 05ms   番号04

    '---ダイオード  PFM制御 PWM制御の設定値---
    Public set_dd1_pfm As Integer   'PFM=0 or PWM=1
    ''' <summary>
    ''' A value of 0 selects the PWM radio and "Full PWM", and 1 selects the PFM radio and
    ''' "PFM/PWM". The value must stay 0 or 1 because default_pfm2 uses it to index two-element
    ''' arrays.
    ''' </summary>
    Public set_dd2_pfm As Integer   'PFM=0 or PWM=1
    Public set_dd3_pfm As Integer   'PFM=0 or PWM=1
    Public set_dd4_pfm As Integer   'PFM=0 or PWM=1

    '---ダイオード  PFM制御 PWM制御の設定値---
    Public default_dd1_pfm() As String
    Public default_dd2_pfm() As String
    Public default_dd3_pfm() As String
    Public default_dd4_pfm() As String
    ''' <summary>
    ''' This is the highest PFM option index, so there are two options, 0 and 1. dataset_20h_2
    ''' multiplies the found index by the bit weight, so each channel contributes either 0 or its
    ''' weight.
    ''' </summary>
    Public Const n_dd1_pfm As Integer = 1   '－－ 個数－１
    Public Const n_dd2_pfm As Integer = 1   '－－ 個数－１
    Public Const n_dd3_pfm As Integer = 1   '－－ 個数－１
    Public Const n_dd4_pfm As Integer = 1   '－－ 個数－１


    ''' <summary>
    ''' set_type indexes default_type_select when Radio_mbselect1 is checked and
    ''' default_type_select2 when Radio_mbselect2 is checked. It must lie within 0 to n_type or 0 to
    ''' n_type2 respectively.
    ''' </summary>
    Public set_type As Integer
    ''' <summary>
    ''' This is the highest index of default_type_select; default_type sets it to 11, and
    ''' old_default_type sets it to 11 or 29.
    ''' </summary>
    Public n_type As Integer
    ''' <summary>
    ''' This is the highest index of default_type_select2, set to 29 by default_type.
    ''' </summary>
    Public n_type2 As Integer
    ''' <summary>
    ''' default_type rebuilds these code lists: the first for the S6AP412A selection, the second for
    ''' S6AP413A. old_default_type also writes the first list, with a name prefix, for either
    ''' selection.
    ''' </summary>
    Public default_type_select() As String
    Public default_type_select2() As String

    ''' <summary>
    ''' Only shows Form1 and builds no tables, so the tables must be filled before set_default
    ''' indexes into them.
    ''' </summary>
    Sub start_vb()

        Form1.Show()
    End Sub
    ''' <summary>
    ''' Applies stored defaults to the whole panel: type and level come from the current set_type
    ''' and set_ddN_level, while soft-up and PFM/PWM are forced to index 0 first. default_pfm2 runs
    ''' before default_pfm so its combo lists exist. dataset_20h then recomputes Label_write_pfm
    ''' from the radio buttons, replacing what dataset_20h_2 wrote; with all modes 0, both give 0.
    ''' </summary>
    Public Sub set_default()
        ' Only the list for the checked selection is indexed, since default_type builds only that
        ' list.
        If Form1.Radio_mbselect1.Checked = True Then
            Form1.Combo_type_select.Text = default_type_select(set_type)
        End If
        If Form1.Radio_mbselect2.Checked = True Then
            Form1.Combo_type_select2.Text = default_type_select2(set_type)
        End If

        '------------DAC
        '--- DD1 dec0, 0.70V～1.32V @0.02V------------DAC RAM 0x20 R/L
        '--- DD2 dec10, 1.20V～1.95V @0.05V-----------DAC RAM 0x21 R/L
        '--- DD3 dec18, 2.80V～3.50V @0.10V-----------DAC RAM 0x23 R/L
        '--- DD4 dec25, 0.70V～1.32V @0.02V-----------DAC RAM 0x25 R/L

        default_level(set_dd1_level, set_dd2_level, set_dd3_level, set_dd4_level)

        '------------Soft up
        ' 2.0mS @1.0mS, 4バイト-----------DAC RAM 0x27 R/L (2)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x29 R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2B R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2d R/L (5)
        set_dd1_soft = 0
        ' Index 0 is " 1.0mS", so every soft-up combo shows 1.0 ms and every soft-up write label
        ' gets code 0.
        set_dd2_soft = 0
        set_dd3_soft = 0
        set_dd4_soft = 0
        ' The fields are passed by value into same-named parameters, so default_soft only reads
        ' them.
        default_soft(set_dd1_soft, set_dd2_soft, set_dd3_soft, set_dd4_soft)

        '------------PFM PWM
        set_dd1_pfm = 0
        ' Mode 0 means PWM: the PWM radio is checked and the combo shows "Full PWM".
        set_dd2_pfm = 0
        set_dd3_pfm = 0
        set_dd4_pfm = 0
        ' Builds the PFM combo lists, selects index 0 in each, and writes a packed value through
        ' dataset_20h_2.
        default_pfm2(set_dd1_pfm, set_dd2_pfm, set_dd3_pfm, set_dd4_pfm)
        ' Sets the radio buttons from the same mode values; dataset_20h below reads these radios.
        default_pfm(set_dd1_pfm, set_dd2_pfm, set_dd3_pfm, set_dd4_pfm)

        '-----緊急停止は書き込み、読み取りなし----------

        dataset_20h()
        ' set_default leaves the Check_ddN_on boxes untouched, so this packs whatever the user had
        ' checked.
        dataset_30h()
    End Sub
    ''' <summary>
    ''' Unchecks all thirteen boxes: four level, four soft-up, the PFM box and four on boxes.
    ''' checkbox_enable and dataset_30h read these boxes, so running them afterwards disables every
    ''' gated control and yields an on value of 0.
    ''' </summary>
    Sub check_clear()
        Form1.Check_dd1_level.Checked = False
        Form1.Check_dd2_level.Checked = False
        Form1.Check_dd3_level.Checked = False
        Form1.Check_dd4_level.Checked = False
        Form1.Check_dd1_soft.Checked = False
        Form1.Check_dd2_soft.Checked = False
        Form1.Check_dd3_soft.Checked = False
        Form1.Check_dd4_soft.Checked = False
        Form1.Check_pfm.Checked = False
        Form1.Check_dd1_on.Checked = False
        Form1.Check_dd2_on.Checked = False
        Form1.Check_dd3_on.Checked = False
        Form1.Check_dd4_on.Checked = False
    End Sub

    ''' <summary>
    ''' Rebuilds the level and soft-up string tables and reloads the eight matching combos from
    ''' them, so each combo's item position equals the table index. It must run before default_level
    ''' or default_soft, which read these arrays by index. The PFM tables are built separately by
    ''' default_combo_pfm.
    ''' </summary>
    Public Sub default_table()
        '---ダイオード  レベル値---
        '--- dec0,  0.70V～1.32V @0.02V -----DAC RAM 0x20 R/L
        '--- dec10, 1.20V～1.95V @0.05V -----DAC RAM 0x21 R/L
        '--- dec18, 2.80V～3.50V @0.10V -----DAC RAM 0x23 R/L(上位4bit)
        '--- dec25, 0.70V～1.32V @0.02V -----DAC RAM 0x25 R/L

        Dim index As Integer

        ' ReDim replaces the array, so repeated calls start from a fresh 32-slot table.
        ReDim default_dd1_level(n_dd1_level)
        ' Index 0 is the lowest level; DD1 index i reads 0.70 + 0.02·i V, so index 10 gives
        ' "0.90V" and index 15 gives "1.00V".
        default_dd1_level(0) = "0.70V"
        default_dd1_level(1) = "0.72V"
        default_dd1_level(2) = "0.74V"
        default_dd1_level(3) = "0.76V"
        default_dd1_level(4) = "0.78V"
        default_dd1_level(5) = "0.80V"
        default_dd1_level(6) = "0.82V"
        default_dd1_level(7) = "0.84V"
        default_dd1_level(8) = "0.86V"
        default_dd1_level(9) = "0.88V"
        default_dd1_level(10) = "0.90V"
        default_dd1_level(11) = "0.92V"
        default_dd1_level(12) = "0.94V"
        default_dd1_level(13) = "0.96V"
        default_dd1_level(14) = "0.98V"
        default_dd1_level(15) = "1.00V"
        default_dd1_level(16) = "1.02V"
        default_dd1_level(17) = "1.04V"
        default_dd1_level(18) = "1.06V"
        default_dd1_level(19) = "1.08V"
        default_dd1_level(20) = "1.10V"
        default_dd1_level(21) = "1.12V"
        default_dd1_level(22) = "1.14V"
        default_dd1_level(23) = "1.16V"
        default_dd1_level(24) = "1.18V"
        default_dd1_level(25) = "1.20V"
        default_dd1_level(26) = "1.22V"
        default_dd1_level(27) = "1.24V"
        default_dd1_level(28) = "1.26V"
        default_dd1_level(29) = "1.28V"
        default_dd1_level(30) = "1.30V"
        default_dd1_level(31) = "1.32V"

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

        ReDim default_dd3_level(n_dd3_level)
        default_dd3_level(0) = "2.80V"
        default_dd3_level(1) = "2.90V"
        default_dd3_level(2) = "3.00V"
        default_dd3_level(3) = "3.10V"
        default_dd3_level(4) = "3.20V"
        default_dd3_level(5) = "3.30V"
        default_dd3_level(6) = "3.40V"
        default_dd3_level(7) = "3.50V"

        ReDim default_dd4_level(n_dd4_level)
        default_dd4_level(0) = "0.70V"
        default_dd4_level(1) = "0.72V"
        default_dd4_level(2) = "0.74V"
        default_dd4_level(3) = "0.76V"
        default_dd4_level(4) = "0.78V"
        default_dd4_level(5) = "0.80V"
        default_dd4_level(6) = "0.82V"
        default_dd4_level(7) = "0.84V"
        default_dd4_level(8) = "0.86V"
        default_dd4_level(9) = "0.88V"
        default_dd4_level(10) = "0.90V"
        default_dd4_level(11) = "0.92V"
        default_dd4_level(12) = "0.94V"
        default_dd4_level(13) = "0.96V"
        default_dd4_level(14) = "0.98V"
        default_dd4_level(15) = "1.00V"
        default_dd4_level(16) = "1.02V"
        default_dd4_level(17) = "1.04V"
        default_dd4_level(18) = "1.06V"
        default_dd4_level(19) = "1.08V"
        default_dd4_level(20) = "1.10V"
        default_dd4_level(21) = "1.12V"
        default_dd4_level(22) = "1.14V"
        default_dd4_level(23) = "1.16V"
        default_dd4_level(24) = "1.18V"
        default_dd4_level(25) = "1.20V"
        default_dd4_level(26) = "1.22V"
        default_dd4_level(27) = "1.24V"
        default_dd4_level(28) = "1.26V"
        default_dd4_level(29) = "1.28V"
        default_dd4_level(30) = "1.30V"
        default_dd4_level(31) = "1.32V"


        ' Clearing first keeps repeated calls from appending a second copy of each list.
        Form1.Combo_dd1_level.Items.Clear()
        Form1.Combo_dd2_level.Items.Clear()
        Form1.Combo_dd3_level.Items.Clear()
        Form1.Combo_dd4_level.Items.Clear()

        ' Items are added in index order, so a combo position equals the register code passed to
        ' dec2bin.
        For index = 0 To n_dd1_level
            Form1.Combo_dd1_level.Items.Add(default_dd1_level(index))
        Next
        For index = 0 To n_dd2_level
            Form1.Combo_dd2_level.Items.Add(default_dd2_level(index))
        Next
        For index = 0 To n_dd3_level
            Form1.Combo_dd3_level.Items.Add(default_dd3_level(index))
        Next
        For index = 0 To n_dd4_level
            Form1.Combo_dd4_level.Items.Add(default_dd4_level(index))
        Next

        '------------Soft up
        ' 2.0mS @1.0mS, 4バイト-----------DAC RAM 0x27 R/L (2)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x29 R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2B R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2d R/L (5)
        ReDim default_dd1_soft(n_dd1_soft)
        ' The leading space pads single-digit values to the width of "10.0mS" and longer entries.
        default_dd1_soft(0) = " 1.0mS"
        default_dd1_soft(1) = " 2.0mS"
        default_dd1_soft(2) = " 3.0mS"
        default_dd1_soft(3) = " 4.0mS"
        default_dd1_soft(4) = " 5.0mS"
        default_dd1_soft(5) = " 6.0mS"
        default_dd1_soft(6) = " 7.0mS"
        default_dd1_soft(7) = " 8.0mS"
        default_dd1_soft(8) = " 9.0mS"
        default_dd1_soft(9) = "10.0mS"
        default_dd1_soft(10) = "11.0mS"
        default_dd1_soft(11) = "12.0mS"
        default_dd1_soft(12) = "13.0mS"
        default_dd1_soft(13) = "14.0mS"
        default_dd1_soft(14) = "15.0mS"
        default_dd1_soft(15) = "16.0mS"

        ReDim default_dd2_soft(n_dd2_soft)
        default_dd2_soft(0) = " 1.0mS"
        default_dd2_soft(1) = " 2.0mS"
        default_dd2_soft(2) = " 3.0mS"
        default_dd2_soft(3) = " 4.0mS"
        default_dd2_soft(4) = " 5.0mS"
        default_dd2_soft(5) = " 6.0mS"
        default_dd2_soft(6) = " 7.0mS"
        default_dd2_soft(7) = " 8.0mS"
        default_dd2_soft(8) = " 9.0mS"
        default_dd2_soft(9) = "10.0mS"
        default_dd2_soft(10) = "11.0mS"
        default_dd2_soft(11) = "12.0mS"
        default_dd2_soft(12) = "13.0mS"
        default_dd2_soft(13) = "14.0mS"
        default_dd2_soft(14) = "15.0mS"
        default_dd2_soft(15) = "16.0mS"

        ReDim default_dd3_soft(n_dd3_soft)
        default_dd3_soft(0) = " 1.0mS"
        default_dd3_soft(1) = " 2.0mS"
        default_dd3_soft(2) = " 3.0mS"
        default_dd3_soft(3) = " 4.0mS"
        default_dd3_soft(4) = " 5.0mS"
        default_dd3_soft(5) = " 6.0mS"
        default_dd3_soft(6) = " 7.0mS"
        default_dd3_soft(7) = " 8.0mS"
        default_dd3_soft(8) = " 9.0mS"
        default_dd3_soft(9) = "10.0mS"
        default_dd3_soft(10) = "11.0mS"
        default_dd3_soft(11) = "12.0mS"
        default_dd3_soft(12) = "13.0mS"
        default_dd3_soft(13) = "14.0mS"
        default_dd3_soft(14) = "15.0mS"
        default_dd3_soft(15) = "16.0mS"

        ReDim default_dd4_soft(n_dd4_soft)
        default_dd4_soft(0) = " 1.0mS"
        default_dd4_soft(1) = " 2.0mS"
        default_dd4_soft(2) = " 3.0mS"
        default_dd4_soft(3) = " 4.0mS"
        default_dd4_soft(4) = " 5.0mS"
        default_dd4_soft(5) = " 6.0mS"
        default_dd4_soft(6) = " 7.0mS"
        default_dd4_soft(7) = " 8.0mS"
        default_dd4_soft(8) = " 9.0mS"
        default_dd4_soft(9) = "10.0mS"
        default_dd4_soft(10) = "11.0mS"
        default_dd4_soft(11) = "12.0mS"
        default_dd4_soft(12) = "13.0mS"
        default_dd4_soft(13) = "14.0mS"
        default_dd4_soft(14) = "15.0mS"
        default_dd4_soft(15) = "16.0mS"

        ' This is the same clear-then-fill pattern as for the level combos, keeping each combo
        ' position equal to the soft-up index.
        Form1.Combo_dd1_soft.Items.Clear()
        Form1.Combo_dd2_soft.Items.Clear()
        Form1.Combo_dd3_soft.Items.Clear()
        Form1.Combo_dd4_soft.Items.Clear()

        For index = 0 To n_dd1_soft
            Form1.Combo_dd1_soft.Items.Add(default_dd1_soft(index))
        Next
        For index = 0 To n_dd2_soft
            Form1.Combo_dd2_soft.Items.Add(default_dd2_soft(index))
        Next
        For index = 0 To n_dd3_soft
            Form1.Combo_dd3_soft.Items.Add(default_dd3_soft(index))
        Next
        For index = 0 To n_dd4_soft
            Form1.Combo_dd4_soft.Items.Add(default_dd4_soft(index))
        Next

    End Sub

    ''' <summary>
    ''' Shows each channel's level: the index selects the combo text and is also passed to dec2bin
    ''' with width 8 for the write label. For example, DD2 index 8 shows "1.60V" and writes the
    ''' encoding of 8. The parameters shadow the module fields of the same name. Indices must stay
    ''' within 31, 15, 7 and 31, and default_table must have run.
    ''' </summary>
    Public Sub default_level(set_dd1_level As Integer, set_dd2_level As Integer, set_dd3_level As Integer, set_dd4_level As Integer)
        '------------DAC
        '--- DD1 dec0, 0.70V～1.32V @0.02V------------DAC RAM 0x20 R/L
        '--- DD2 dec10, 1.20V～1.95V @0.05V-----------DAC RAM 0x21 R/L
        '--- DD3 dec18, 2.80V～3.50V @0.10V-----------DAC RAM 0x23 R/L
        '--- DD4 dec25, 0.70V～1.32V @0.02V-----------DAC RAM 0x25 R/L

        Form1.Combo_dd1_level.Text = default_dd1_level(set_dd1_level)
        ' The label carries the index itself, not the voltage; the voltage text appears only in
        ' the combo.
        Form1.Label_write_dd1_level.Text = dec2bin(set_dd1_level, 8)

        Form1.Combo_dd2_level.Text = default_dd2_level(set_dd2_level)
        Form1.Label_write_dd2_level.Text = dec2bin(set_dd2_level, 8)

        Form1.Combo_dd3_level.Text = default_dd3_level(set_dd3_level)
        Form1.Label_write_dd3_level.Text = dec2bin(set_dd3_level, 8)

        Form1.Combo_dd4_level.Text = default_dd4_level(set_dd4_level)
        Form1.Label_write_dd4_level.Text = dec2bin(set_dd4_level, 8)


    End Sub

    ''' <summary>
    ''' Follows the same pattern as default_level for soft-up: index i shows (i + 1).0mS in the
    ''' combo and passes i, not the time, to dec2bin. Index 4 shows " 5.0mS" and writes 4. Each
    ''' index must be 0 to 15, and default_table must have run.
    ''' </summary>
    Public Sub default_soft(set_dd1_soft As Integer, set_dd2_soft As Integer, set_dd3_soft As Integer, set_dd4_soft As Integer)
        '------------Soft up
        ' 2.0mS @1.0mS, 4バイト-----------DAC RAM 0x27 R/L (2)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x29 R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2B R/L (5)
        ' 5.0mS @1.0mS, 4バイト-----------DAC RAM 0x2d R/L (5)
        Form1.Combo_dd1_soft.Text = default_dd1_soft(set_dd1_soft)
        Form1.Label_write_dd1_soft.Text = dec2bin(set_dd1_soft, 8)

        Form1.Combo_dd2_soft.Text = default_dd2_soft(set_dd2_soft)
        Form1.Label_write_dd2_soft.Text = dec2bin(set_dd2_soft, 8)

        Form1.Combo_dd3_soft.Text = default_dd3_soft(set_dd3_soft)
        Form1.Label_write_dd3_soft.Text = dec2bin(set_dd3_soft, 8)

        Form1.Combo_dd4_soft.Text = default_dd4_soft(set_dd4_soft)
        Form1.Label_write_dd4_soft.Text = dec2bin(set_dd4_soft, 8)

    End Sub

    ''' <summary>
    ''' Sets each channel's radio pair from its mode value: 0 checks PWM and 1 checks PFM, with both
    ''' radios of the pair assigned. Any other value leaves that pair as it was.
    ''' </summary>
    Public Sub default_pfm(set_dd1_pfm As Integer, set_dd2_pfm As Integer, set_dd3_pfm As Integer, set_dd4_pfm As Integer)
        '------------PFM PWM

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
        If set_dd3_pfm = 0 Then
            Form1.Radio_dd3_pfm.Checked = False
            Form1.Radio_dd3_pwm.Checked = True
        ElseIf set_dd3_pfm = 1 Then
            Form1.Radio_dd3_pfm.Checked = True
            Form1.Radio_dd3_pwm.Checked = False
        End If
        If set_dd4_pfm = 0 Then
            Form1.Radio_dd4_pfm.Checked = False
            Form1.Radio_dd4_pwm.Checked = True
        ElseIf set_dd4_pfm = 1 Then
            Form1.Radio_dd4_pfm.Checked = True
            Form1.Radio_dd4_pwm.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Refills the PFM combo lists through default_combo_pfm, selects each channel's entry by mode
    ''' index (0 "Full PWM", 1 "PFM/PWM"), then packs the result with dataset_20h_2. The combos must
    ''' be refilled before their text is set, and the mode values must be 0 or 1.
    ''' </summary>
    Public Sub default_pfm2(set_dd1_pfm As Integer, set_dd2_pfm As Integer, set_dd3_pfm As Integer, set_dd4_pfm As Integer)
        '------------PFM PWM
        default_combo_pfm()

        Form1.Combo_dd1_pfm.Text = default_dd1_pfm(set_dd1_pfm)
        Form1.Combo_dd2_pfm.Text = default_dd2_pfm(set_dd2_pfm)
        Form1.Combo_dd3_pfm.Text = default_dd3_pfm(set_dd3_pfm)
        Form1.Combo_dd4_pfm.Text = default_dd4_pfm(set_dd4_pfm)
        ' Reads back the combo text just set, so this written value follows the combos rather than
        ' the radio buttons.
        dataset_20h_2()
    End Sub

    '------------DAC 20h
    '--- BIT0   --- DD1   --- 0: PWM, 1: PFM
    '--- BIT1   --- DD2   --- 0: PWM, 1: PFM
    '--- BIT2   --- DD3   --- 0: PWM, 1: PFM
    '--- BIT3   --- DD4   --- 0: PWM, 1: PFM

    Public Sub dataset_20h()
        ' Packs the PFM radios, with DD1 adding 1, DD2 2, DD3 4 and DD4 8, giving 0 to 15. For
        ' example, PFM on DD1 and DD3 gives 1 + 4 = 5. The result replaces whatever dataset_20h_2
        ' last wrote to the same label.
        Dim reg_value As Integer = 0

        ' Each bit is added at most once, so the order of these checks does not change the sum.
        If Form1.Radio_dd4_pfm.Checked = True Then
            reg_value = reg_value + 8
        End If
        If Form1.Radio_dd3_pfm.Checked = True Then
            reg_value = reg_value + 4
        End If
        If Form1.Radio_dd2_pfm.Checked = True Then
            reg_value = reg_value + 2
        End If
        If Form1.Radio_dd1_pfm.Checked = True Then
            reg_value = reg_value + 1
        End If
        ' Width argument 8 is the same as for every write label in this module.
        Form1.Label_write_pfm.Text = dec2bin(reg_value, 8)

    End Sub
    ''' <summary>
    ''' Combo-based counterpart of dataset_20h: for each channel it looks up the combo text in that
    ''' channel's option table and adds the found index times the channel weight. With n_ddN_pfm = 1
    ''' the index is 0 or 1, so DD4 on "PFM/PWM" adds 8. DD4 and DD1 both on "PFM/PWM" give 8 + 1 =
    ''' 9. Text matching no entry adds nothing.
    ''' </summary>
    Public Sub dataset_20h_2() 'PFM===2byte
        Dim index, index_dd1, index_dd2, index_dd3, index_dd4, reg_value As Integer

        '---DD4---
        reg_value = 0
        ' reg_value is zeroed once, just above, and carries across all four loops so that the
        ' channel weights add up.
        For index_dd4 = 0 To n_dd4_pfm
            If Form1.Combo_dd4_pfm.Text = default_dd4_pfm(index_dd4) Then
                reg_value = reg_value + 1 * 8 * index_dd4
                ' Exit For stops at the first match, and the two option strings differ, so at most
                ' one index can match.
                Exit For
            End If
        Next

        '---DD3---
        For index_dd3 = 0 To n_dd3_pfm
            If Form1.Combo_dd3_pfm.Text = default_dd3_pfm(index_dd3) Then
                reg_value = reg_value + 1 * 4 * index_dd3
                Exit For
            End If
        Next

        '---DD2---
        For index_dd2 = 0 To n_dd2_pfm
            If Form1.Combo_dd2_pfm.Text = default_dd2_pfm(index_dd2) Then
                reg_value = reg_value + 1 * 2 * index_dd2
                Exit For
            End If
        Next

        '---DD1---
        For index_dd1 = 0 To n_dd1_pfm
            If Form1.Combo_dd1_pfm.Text = default_dd1_pfm(index_dd1) Then
                reg_value = reg_value + 1 * 1 * index_dd1
                Exit For
            End If
        Next

        ' The sum, 0 to 15, goes to the same label that dataset_20h writes.
        Form1.Label_write_pfm.Text = dec2bin(reg_value, 8)

    End Sub

    ''' <summary>
    ''' Packs the four on check boxes with the same weights as dataset_20h: DD1 1, DD2 2, DD3 4, DD4
    ''' 8. With DD2 and DD4 checked, the value is 2 + 8 = 10, shown in Label_write_on through
    ''' dec2bin.
    ''' </summary>
    Public Sub dataset_30h()
        '------------イネーブルステータス
        '----DACR---DACL BIT レジスタイメージ値
        '--- DD1o dec192       DACR30 BIT6=1,BIT7=1  dec 0x80+0x40=192------------DAC RAM 0x30
        '--- DD2o dec48        DAC30  BIT4=1,BIT5=1  dec 0x20+0x10=48 -----------DAC RAM 0x30
        '--- DD3o -Nothing-    --------------------  0x00        =0 ------------------------
        '--- DD4o dec12        DAC31  BIT2=1,BIT3=1  dec 0x08+0x04=12 -----------DAC RAM 0x31
        Dim reg_value As Integer = 0

        If Form1.Check_dd4_on.Checked = True Then
            reg_value = reg_value + 8
        End If
        If Form1.Check_dd3_on.Checked = True Then
            reg_value = reg_value + 4
        End If
        If Form1.Check_dd2_on.Checked = True Then
            reg_value = reg_value + 2
        End If
        If Form1.Check_dd1_on.Checked = True Then
            reg_value = reg_value + 1
        End If
        Form1.Label_write_on.Text = dec2bin(reg_value, 8)
    End Sub
    ''' <summary>
    ''' Builds the type code list for whichever selection radio is checked, refills its combo and
    ''' picks a default. MB_default_type is split at "-"; if its first part names the checked family
    ''' ("412" or "413") and its second part is in the list, that entry is chosen, otherwise a fixed
    ''' fallback index is used. For example, "413-0AA" selects index 23 under Radio_mbselect2.
    ''' </summary>
    Public Sub default_type()
        Dim index, number As Integer
        Dim set_name As String
        Dim MB_default_type_array() As String
        ' After the split, index 0 holds the family code and index 1 the type code.
        MB_default_type_array = Split(MB_default_type, "-")

        ' Radio_mbselect1 selects the 12-code S6AP412A list, indices 0 to 11.
        If Form1.Radio_mbselect1.Checked = True Then
            set_name = "S6AP412A"
            n_type = 11
            ReDim default_type_select(n_type)
            default_type_select(0) = "018"
            default_type_select(1) = "028"
            default_type_select(2) = "038"
            default_type_select(3) = "058"
            default_type_select(4) = "068"
            default_type_select(5) = "078"
            default_type_select(6) = "098"
            default_type_select(7) = "0A8"
            default_type_select(8) = "0B8"
            default_type_select(9) = "0D8"
            default_type_select(10) = "0E8"
            default_type_select(11) = "0F8"
            ' Fallback index 5, "078", is kept when no matching stored code is found.
            number = 5

            Form1.Combo_type_select.Items.Clear()
            For index = 0 To n_type

                Form1.Combo_type_select.Items.Add(default_type_select(index))
            Next
            ' The stored type is used only when it belongs to this family; a "413" entry leaves
            ' the 412 fallback in place.
            If MB_default_type_array(0) = "412" Then
                For index = 0 To n_type
                    ' The loop does not exit on a match; with distinct codes, at most one index
                    ' matches.
                    If default_type_select(index) = MB_default_type_array(1) Then
                        number = index
                    End If
                Next
            End If
            ' Setting Text shows the chosen code; set_default later reselects the entry by
            ' set_type.
            Form1.Combo_type_select.Text = default_type_select(number)
        End If
        ' Radio_mbselect2 selects the 30-code S6AP413A list, indices 0 to 29.
        If Form1.Radio_mbselect2.Checked = True Then
            set_name = "S6AP413A"
            n_type2 = 29
            ReDim default_type_select2(n_type2)
            default_type_select2(0) = "018"
            default_type_select2(1) = "019"
            default_type_select2(2) = "01A"
            default_type_select2(3) = "01B"
            default_type_select2(4) = "028"
            default_type_select2(5) = "029"
            default_type_select2(6) = "02A"
            default_type_select2(7) = "02B"
            default_type_select2(8) = "038"
            default_type_select2(9) = "039"
            default_type_select2(10) = "03A"
            default_type_select2(11) = "03B"
            default_type_select2(12) = "059"
            default_type_select2(13) = "05A"
            default_type_select2(14) = "05B"
            default_type_select2(15) = "069"
            default_type_select2(16) = "06A"
            default_type_select2(17) = "06B"
            default_type_select2(18) = "079"
            default_type_select2(19) = "07A"
            default_type_select2(20) = "07B"
            default_type_select2(21) = "09A"
            default_type_select2(22) = "09B"
            default_type_select2(23) = "0AA"
            default_type_select2(24) = "0AB"
            default_type_select2(25) = "0BA"
            default_type_select2(26) = "0BB"
            default_type_select2(27) = "0CB"
            default_type_select2(28) = "0DB"
            default_type_select2(29) = "0EB"
            ' Fallback index 18, "079".
            number = 18

            Form1.Combo_type_select2.Items.Clear()
            For index = 0 To n_type2
                Form1.Combo_type_select2.Items.Add(default_type_select2(index))
            Next
            If MB_default_type_array(0) = "413" Then
                For index = 0 To n_type2
                    If default_type_select2(index) = MB_default_type_array(1) Then
                        number = index
                    End If
                Next
            End If
            Form1.Combo_type_select2.Text = default_type_select2(number)
        End If

    End Sub
    ''' <summary>
    ''' Writes either family into the single default_type_select array and Combo_type_select,
    ''' prefixing each code with the family name, as in "S6AP412A-018". It overwrites n_type with 11
    ''' or 29, which changes the bound set_default relies on when Radio_mbselect1 is checked.
    ''' </summary>
    Public Sub old_default_type()
        Dim index As Integer
        Dim set_name As String
        Dim MB_default_type_array() As String
        Dim set_number As Integer

        MB_default_type_array = Split(MB_default_type, "-")
        ' set_name starts as the 412 name so it has a value before either branch runs.
        set_name = "S6AP412A"
        If Form1.Radio_mbselect1.Checked = True Then
            set_name = "S6AP412A"
            n_type = 11
            ReDim default_type_select(n_type)
            default_type_select(0) = set_name & "-018"
            default_type_select(1) = set_name & "-028"
            default_type_select(2) = set_name & "-038"
            default_type_select(3) = set_name & "-058"
            default_type_select(4) = set_name & "-068"
            default_type_select(5) = set_name & "-078"
            default_type_select(6) = set_name & "-098"
            default_type_select(7) = set_name & "-0A8"
            default_type_select(8) = set_name & "-0B8"
            default_type_select(9) = set_name & "-0D8"
            default_type_select(10) = set_name & "-0E8"
            default_type_select(11) = set_name & "-0F8"

            ' Default entry is index 5, "S6AP412A-078".
            set_number = 5
            If MB_default_type_array(0) = "" Then '初回起動
                For index = 0 To n_type
                Next
            End If
        End If
        If Form1.Radio_mbselect2.Checked = True Then
            set_name = "S6AP413A"
            n_type = 29
            ReDim default_type_select(n_type)
            default_type_select(0) = set_name & "-018"
            default_type_select(1) = set_name & "-019"
            default_type_select(2) = set_name & "-01A"
            default_type_select(3) = set_name & "-01B"
            default_type_select(4) = set_name & "-028"
            default_type_select(5) = set_name & "-029"
            default_type_select(6) = set_name & "-02A"
            default_type_select(7) = set_name & "-02B"
            default_type_select(8) = set_name & "-038"
            default_type_select(9) = set_name & "-039"
            default_type_select(10) = set_name & "-03A"
            default_type_select(11) = set_name & "-03B"
            default_type_select(12) = set_name & "-059"
            default_type_select(13) = set_name & "-05A"
            default_type_select(14) = set_name & "-05B"
            default_type_select(15) = set_name & "-069"
            default_type_select(16) = set_name & "-06A"
            default_type_select(17) = set_name & "-06B"
            default_type_select(18) = set_name & "-079"
            default_type_select(19) = set_name & "-07A"
            default_type_select(20) = set_name & "-07B"
            default_type_select(21) = set_name & "-09A"
            default_type_select(22) = set_name & "-09B"
            default_type_select(23) = set_name & "-0AA"
            default_type_select(24) = set_name & "-0AB"
            default_type_select(25) = set_name & "-0BA"
            default_type_select(26) = set_name & "-0BB"
            default_type_select(27) = set_name & "-0CB"
            default_type_select(28) = set_name & "-0DB"
            default_type_select(29) = set_name & "-0EB"
            ' Default entry is index 18, "S6AP413A-079".
            set_number = 18

        End If

        ' Both families share this one combo, filled from default_type_select up to n_type.
        Form1.Combo_type_select.Items.Clear()
        For index = 0 To n_type

            Form1.Combo_type_select.Items.Add(default_type_select(index))
        Next

        Form1.Combo_type_select.Text = default_type_select(set_number)
    End Sub

    ''' <summary>
    ''' Rebuilds each channel's two-entry option table, with index 0 "Full PWM" and index 1
    ''' "PFM/PWM", and refills the matching combo in that order. The index is the mode bit:
    ''' default_pfm2 selects by it and dataset_20h_2 recovers it by matching text, so the order of
    ''' the two entries must stay fixed.
    ''' </summary>
    Public Sub default_combo_pfm()

        ReDim default_dd1_pfm(n_dd1_pfm)
        default_dd1_pfm(0) = "Full PWM"
        default_dd1_pfm(1) = "PFM/PWM"

        ' Cleared first, so each call leaves exactly two items.
        Form1.Combo_dd1_pfm.Items.Clear()
        For index = 0 To n_dd1_pfm
            Form1.Combo_dd1_pfm.Items.Add(default_dd1_pfm(index))
        Next

        ReDim default_dd2_pfm(n_dd2_pfm)
        default_dd2_pfm(0) = "Full PWM"
        default_dd2_pfm(1) = "PFM/PWM"

        Form1.Combo_dd2_pfm.Items.Clear()
        For index = 0 To n_dd2_pfm
            Form1.Combo_dd2_pfm.Items.Add(default_dd2_pfm(index))
        Next

        ReDim default_dd3_pfm(n_dd3_pfm)
        default_dd3_pfm(0) = "Full PWM"
        default_dd3_pfm(1) = "PFM/PWM"

        Form1.Combo_dd3_pfm.Items.Clear()
        For index = 0 To n_dd3_pfm
            Form1.Combo_dd3_pfm.Items.Add(default_dd3_pfm(index))
        Next

        ReDim default_dd4_pfm(n_dd4_pfm)
        default_dd4_pfm(0) = "Full PWM"
        default_dd4_pfm(1) = "PFM/PWM"

        Form1.Combo_dd4_pfm.Items.Clear()
        For index = 0 To n_dd4_pfm
            Form1.Combo_dd4_pfm.Items.Add(default_dd4_pfm(index))
        Next

    End Sub
    '**************************************************************
    '*                       初期設定の配列を確保                 *
    '**************************************************************
    Private Sub default_check_dim()

        ' Allocates Form1's control arrays: combo_level and combo_soft get slots 0 to 3, while
        ' check_on, Label_write and Label_read get slots 0 to 48. ReDim discards any earlier
        ' contents.
        ReDim Form1.combo_level(3)            'コンボの配列
        ReDim Form1.combo_soft(3)
        ReDim Form1.check_on(48)
        ReDim Form1.Label_write(48)
        ReDim Form1.Label_read(48)

        '---レベルを振り当てる--
        Form1.combo_level(0) = Form1.Combo_dd1_level
        ' combo_level and combo_soft slots 0 to 3 follow DD1 to DD4 in order.
        Form1.combo_level(1) = Form1.Combo_dd2_level
        Form1.combo_level(2) = Form1.Combo_dd3_level
        Form1.combo_level(3) = Form1.Combo_dd4_level

        '---ソフトアップを振り当てる---
        Form1.combo_soft(0) = Form1.Combo_dd1_soft
        Form1.combo_soft(1) = Form1.Combo_dd2_soft
        Form1.combo_soft(2) = Form1.Combo_dd3_soft
        Form1.combo_soft(3) = Form1.Combo_dd4_soft

        '---チェックボタンを設定する---(レベル)
        Form1.check_on(0) = Form1.Check_dd1_level
        ' check_on uses fixed bands: slots 0 to 2 for level boxes, 16 to 18 for soft-up boxes and
        ' 32 for the PFM box. All other slots, and all of Label_write and Label_read, stay Nothing
        ' after this method.
        Form1.check_on(1) = Form1.Check_dd2_level
        Form1.check_on(2) = Form1.Check_dd3_level
        '---チェックボタンを設定する---(ソフトアップ)
        Form1.check_on(16) = Form1.Check_dd1_soft
        Form1.check_on(17) = Form1.Check_dd2_soft
        Form1.check_on(18) = Form1.Check_dd3_soft
        Form1.check_on(32) = Form1.Check_pfm    'PFM/PWM
        '---チェックボタンを設定する---(その他)
        Form1.check_on(32) = Form1.Check_pfm

    End Sub
    '*************************************************************************
    '* サブルーチン：空欄クリック時                                    *
    '表示中の数値の確定と、読み書きレジスタのイネーブル設定をする
    '*************************************************************************
    Public Sub checkbox_enable()
        ' Mirrors each check box onto the controls it gates: a checked level or soft-up box
        ' enables that channel's combo and its write and read labels, and clearing it disables all
        ' three. Controls are only enabled or disabled; their values stay as they are.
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

        If Form1.Check_dd3_level.Checked = True Then
            Form1.Combo_dd3_level.Enabled = True
            Form1.Label_write_dd3_level.Enabled = True
            Form1.Label_read_dd3_level.Enabled = True
        Else
            Form1.Combo_dd3_level.Enabled = False
            Form1.Label_write_dd3_level.Enabled = False
            Form1.Label_read_dd3_level.Enabled = False
        End If

        If Form1.Check_dd4_level.Checked = True Then
            Form1.Combo_dd4_level.Enabled = True
            Form1.Label_write_dd4_level.Enabled = True
            Form1.Label_read_dd4_level.Enabled = True
        Else
            Form1.Combo_dd4_level.Enabled = False
            Form1.Label_write_dd4_level.Enabled = False
            Form1.Label_read_dd4_level.Enabled = False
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

        If Form1.Check_dd3_soft.Checked = True Then
            Form1.Combo_dd3_soft.Enabled = True
            Form1.Label_write_dd3_soft.Enabled = True
            Form1.Label_read_dd3_soft.Enabled = True
        Else
            Form1.Combo_dd3_soft.Enabled = False
            Form1.Label_write_dd3_soft.Enabled = False
            Form1.Label_read_dd3_soft.Enabled = False
        End If

        If Form1.Check_dd4_soft.Checked = True Then
            Form1.Combo_dd4_soft.Enabled = True
            Form1.Label_write_dd4_soft.Enabled = True
            Form1.Label_read_dd4_soft.Enabled = True
        Else
            Form1.Combo_dd4_soft.Enabled = False
            Form1.Label_write_dd4_soft.Enabled = False
            Form1.Label_read_dd4_soft.Enabled = False
        End If


        ' One box covers every channel here, matching the single Label_write_pfm that holds all
        ' four modes; it gates the PFM labels, all eight radios and all four PFM combos.
        If Form1.Check_pfm.Checked = True Then
            Form1.Label_write_pfm.Enabled = True
            Form1.Label_read_pfm.Enabled = True

            Form1.Radio_dd1_pfm.Enabled = True
            Form1.Radio_dd1_pwm.Enabled = True
            Form1.Radio_dd2_pfm.Enabled = True
            Form1.Radio_dd2_pwm.Enabled = True
            Form1.Radio_dd3_pfm.Enabled = True
            Form1.Radio_dd3_pwm.Enabled = True
            Form1.Radio_dd4_pfm.Enabled = True
            Form1.Radio_dd4_pwm.Enabled = True

            Form1.Combo_dd1_pfm.Enabled = True
            Form1.Combo_dd2_pfm.Enabled = True
            Form1.Combo_dd3_pfm.Enabled = True
            Form1.Combo_dd4_pfm.Enabled = True
        Else
            Form1.Label_write_pfm.Enabled = False
            Form1.Label_read_pfm.Enabled = False

            Form1.Radio_dd1_pfm.Enabled = False
            Form1.Radio_dd1_pwm.Enabled = False
            Form1.Radio_dd2_pfm.Enabled = False
            Form1.Radio_dd2_pwm.Enabled = False
            Form1.Radio_dd3_pfm.Enabled = False
            Form1.Radio_dd3_pwm.Enabled = False
            Form1.Radio_dd4_pfm.Enabled = False
            Form1.Radio_dd4_pwm.Enabled = False

            Form1.Combo_dd1_pfm.Enabled = False
            Form1.Combo_dd2_pfm.Enabled = False
            Form1.Combo_dd3_pfm.Enabled = False
            Form1.Combo_dd4_pfm.Enabled = False
        End If

    End Sub

End Module
