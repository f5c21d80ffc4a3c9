' These are Form1's event handlers for chip type selection, option checkboxes, power mode combos,
' the COM port and the buttons. Choosing a type in Combo_type_select2 finds its index in
' default_type_select2 and four level indices, puts the matching table text into the dd1 to dd4
' labels, then calls set_default. The two mbselect radio buttons switch between a layout that
' hides every dd4 control and one that shows them; the second layout also fixes the slave address
' and calls default_type. Most other handlers pass straight to shared routines: checkbox_enable,
' dataset_20h_2, com_port_select, or com_port followed by firm_check.
Imports System
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Type select 2
    Private Sub Combo_type_select2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_type_select2.SelectedIndexChanged
        ' The loop reuses i, so after a match it holds the same value as set_type.
        Dim i As Integer = 0

        'Main set type using table
        For i = 0 To n_type2 Step 1
            ' The loop covers 0 through n_type2 inclusive, so default_type_select2 needs at least
            ' n_type2 + 1 entries. Exit For means the first equal entry wins. If nothing matches,
            ' set_type keeps its previous value. For example, text equal to
            ' default_type_select2(4) sets set_type to 4.
            If Combo_type_select2.Text = default_type_select2(i) Then
                set_type = i
                Exit For
            End If
        Next
        ' Each case below sets all four levels, and dd3 is 5 in every case. Text that matches no
        ' case leaves the levels from the previous selection. The last character picks dd4: 8
        ' gives 10, 9 gives 15, A gives 20 and B gives 25. For example "02B" gives dd1 10, dd2 6,
        ' dd3 5 and dd4 25.
        'Base Level
        Select Case Combo_type_select2.Text
            ' The middle character sets dd1 and dd2 together. Characters 1 to 3 give dd1 10, 5 to
            ' 7 give 15, 9 to B give 20 and C to E give 25. Within each group of three, dd2 steps
            ' through 3, 6 and 12, so "06A" gives dd1 15 and dd2 6.
            Case "018"
                set_dd1_level = 10
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 10

            Case "019"
                set_dd1_level = 10
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 15

            Case "01A"
                set_dd1_level = 10
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 20

            Case "01B"
                set_dd1_level = 10
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 25

            Case "028"
                set_dd1_level = 10
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 10

            Case "029"
                set_dd1_level = 10
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 15

            Case "02A"
                set_dd1_level = 10
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 20

            Case "02B"
                set_dd1_level = 10
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 25

            Case "038"
                set_dd1_level = 10
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 10

            Case "039"
                set_dd1_level = 10
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 15

            Case "03A"
                set_dd1_level = 10
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 20

            Case "03B"
                set_dd1_level = 10
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 25

            ' From here on dd1 is 15, and no listed code ends in 8. In every case dd4 is therefore
            ' at least as high as dd1.
            Case "059"
                set_dd1_level = 15
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 15

            Case "05A"
                set_dd1_level = 15
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 20

            Case "05B"
                set_dd1_level = 15
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 25

            Case "069"
                set_dd1_level = 15
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 15

            Case "06A"
                set_dd1_level = 15
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 20

            Case "06B"
                set_dd1_level = 15
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 25

            Case "079"
                set_dd1_level = 15
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 15

            Case "07A"
                set_dd1_level = 15
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 20

            Case "07B"
                set_dd1_level = 15
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 25

            ' The dd1 20 group lists only endings A and B, so dd4 is 20 or 25 here.
            Case "09A"
                set_dd1_level = 20
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 20

            Case "09B"
                set_dd1_level = 20
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 25


            Case "0AA"
                set_dd1_level = 20
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 20

            Case "0AB"
                set_dd1_level = 20
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 25

            Case "0BA"
                set_dd1_level = 20
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 20

            Case "0BB"
                set_dd1_level = 20
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 25

            ' With dd1 25, only ending B appears, so dd1 and dd4 are both 25 in the last three
            ' cases.
            Case "0CB"
                set_dd1_level = 25
                set_dd2_level = 3
                set_dd3_level = 5
                set_dd4_level = 25

            Case "0DB"
                set_dd1_level = 25
                set_dd2_level = 6
                set_dd3_level = 5
                set_dd4_level = 25

            Case "0EB"
                set_dd1_level = 25
                set_dd2_level = 12
                set_dd3_level = 5
                set_dd4_level = 25


        End Select
        ' The level values serve as array indices, not as displayed numbers. Each label shows the
        ' table entry at that index, so "02B" shows default_dd2_level(6) and
        ' default_dd4_level(25). The dd1 and dd4 tables need at least 26 entries, dd2 at least 13
        ' and dd3 at least 6.
        Label_dd1_type.Text = default_dd1_level(set_dd1_level)
        Label_dd2_type.Text = default_dd2_level(set_dd2_level)
        Label_dd3_type.Text = default_dd3_level(set_dd3_level)
        Label_dd4_type.Text = default_dd4_level(set_dd4_level)

        ' This call comes last, after set_type and all four level fields hold the new selection
        ' and the labels show it.
        set_default()

    End Sub


    'Disable checkbox
    Private Sub Check_addsel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_addsel.CheckedChanged
        ' The two strings differ only in the last character. Ticking the box ends the label in 1
        ' and clearing it ends it in 0.
        If Check_addsel.Checked Then
            Label_slave.Text = "0101101"
        End If
        If Not Check_addsel.Checked Then
            Label_slave.Text = "0101100"
        End If
    End Sub

    Private Sub Check_dd1_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_level.CheckedChanged
        ' All nine option checkboxes call checkbox_enable with no arguments, so it gets nothing
        ' telling it which box changed.
        checkbox_enable()
    End Sub

    Private Sub Check_dd2_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_level.CheckedChanged
        checkbox_enable()
    End Sub

    Private Sub Check_dd3_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd3_level.CheckedChanged
        checkbox_enable()
    End Sub

    Private Sub Check_dd4_level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd4_level.CheckedChanged
        checkbox_enable()
    End Sub

    Private Sub Check_dd1_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd1_soft.CheckedChanged
        checkbox_enable()
    End Sub
    Private Sub Check_dd2_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd2_soft.CheckedChanged
        checkbox_enable()
    End Sub

    Private Sub Check_dd3_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd3_soft.CheckedChanged
        checkbox_enable()
    End Sub

    Private Sub Check_dd4_soft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_dd4_soft.CheckedChanged
        checkbox_enable()
    End Sub
    Private Sub Check_pfm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_pfm.CheckedChanged
        checkbox_enable()
    End Sub


    'Button Function
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    'Combobox Function
    Private Sub Combo_comport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_comport.SelectedIndexChanged
        ' Every index change of the port combo calls com_port_select, including changes made in
        ' code.
        com_port_select()
    End Sub

    'Editbox Function
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' There is no Handles clause, so nothing in this file connects this method to a button.
        ' Form2 is reached through the Visual Basic default instance, so repeated clicks show the
        ' same form.
        Form2.Show()
    End Sub

    'Save sample form
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form3.Show()
    End Sub

    'Save To Mode
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' com_port runs first. firm_check is skipped when com_select equals 9999 after it returns.
        com_port()
        If com_select <> 9999 Then
            firm_check()
        End If
    End Sub

    'Back up
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' As with the other Show handlers, this has no Handles clause, and Form4 is the default
        ' instance.
        Form4.Show()
    End Sub


    'Type Selection Function
    Private Sub Radio_mbselect1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_mbselect1.CheckedChanged
        'Dual level enable
        Check_dd4_level.Checked = False
        ' The uncheck just before this raises Check_dd4_level_CheckedChanged, and through it
        ' checkbox_enable, only if the box was ticked. This way no hidden dd4 option stays
        ' selected. The radio's Checked state is never tested, so this handler runs whether
        ' Radio_mbselect1 becomes checked or cleared.
        Check_dd4_level.Visible = False
        Combo_dd4_level.Visible = False
        Label_write_dd4_level.Visible = False
        Label_w03h_ack.Visible = False
        Label_read_dd4_level.Visible = False
        Label_r03h_ack.Visible = False
        'Soft start
        Check_dd4_soft.Checked = False
        ' Check_dd4_soft is cleared the same way before it is hidden.
        Check_dd4_soft.Visible = False
        Combo_dd4_soft.Visible = False
        Label_write_dd4_soft.Visible = False
        Label_w13h_ack.Visible = False
        Label_read_dd4_soft.Visible = False
        Label_r13h_ack.Visible = False
        Label40.Visible = False

        'Power MODE
        GroupBox9.Visible = False
        ' The power mode controls are only hidden here, so Combo_dd4_pfm keeps whatever it had
        ' selected.
        Check_dd4_on.Visible = False
        Combo_dd4_pfm.Visible = False
        Label37.Visible = False
        Label55.Visible = False
        Label_40h_d03.Visible = False
        Label39.Visible = False
        Label_50h_d03.Visible = False
        Label_dd4_type.Visible = False
        Label30.Visible = False

        ' Only one type combo is visible at a time: this layout uses Combo_type_select with
        ' Label5, and the other uses Combo_type_select2 with Label38.
        Combo_type_select.Visible = True
        Label5.Visible = True
        Combo_type_select2.Visible = False
        Label38.Visible = False

        ' The box is re-enabled without changing its ticked state, so Label_slave stays at 0101100
        ' until the user ticks the box.
        Check_addsel.Enabled = True
    End Sub

    Private Sub Radio_mbselect2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_mbselect2.CheckedChanged
        'Dual level enable
        Check_dd4_level.Visible = True
        ' The dd4 controls become visible, but their checkboxes are not ticked here. They keep
        ' whatever state they had.
        Combo_dd4_level.Visible = True
        Label_write_dd4_level.Visible = True
        Label_w03h_ack.Visible = True
        Label_read_dd4_level.Visible = True
        Label_r03h_ack.Visible = True
        'Soft start
        Check_dd4_soft.Visible = True
        Combo_dd4_soft.Visible = True
        Label_write_dd4_soft.Visible = True
        Label_w13h_ack.Visible = True
        Label_read_dd4_soft.Visible = True
        Label_r13h_ack.Visible = True
        Label40.Visible = True

        'Power MODE
        GroupBox9.Visible = True
        ' The power mode dd4 controls come back together with GroupBox9, which mirrors the hide
        ' list in Radio_mbselect1.
        Check_dd4_on.Visible = True
        Combo_dd4_pfm.Visible = True
        Label37.Visible = True
        Label55.Visible = True
        Label_40h_d03.Visible = True
        Label39.Visible = True
        Label_50h_d03.Visible = True
        Label_dd4_type.Visible = True
        Label30.Visible = True

        Combo_type_select.Visible = False
        Label5.Visible = False
        Combo_type_select2.Visible = True
        Label38.Visible = True

        ' Unchecking before disabling raises Check_addsel_CheckedChanged, which sets Label_slave to
        ' 0101100. This variant therefore keeps that address and the user cannot change it.
        Check_addsel.Checked = False
        Check_addsel.Enabled = False

        ' default_type runs after Combo_type_select2 is visible and the address is fixed.
        default_type()
    End Sub

    'power Mode
    Private Sub Combo_dd1_pfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd1_pfm.SelectedIndexChanged
        ' The four power mode combos all call dataset_20h_2 with no arguments, so it runs after
        ' every change to any of them.
        dataset_20h_2()
    End Sub

    Private Sub Combo_dd2_pfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd2_pfm.SelectedIndexChanged
        dataset_20h_2()
    End Sub

    Private Sub Combo_dd3_pfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd3_pfm.SelectedIndexChanged
        dataset_20h_2()
    End Sub

    Private Sub Combo_dd4_pfm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_dd4_pfm.SelectedIndexChanged
        dataset_20h_2()
    End Sub

    ''' <summary>
    ''' This handler and the GroupBox1.Enter handler have empty bodies, so clicking Label5 or
    ''' entering GroupBox1 has no effect.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub


End Class
