<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo_dd3_level As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd2_level As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd1_level As System.Windows.Forms.ComboBox
    Friend WithEvents Check_dd3_level As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd2_level As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd1_level As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo_dd3_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd2_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd1_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Check_dd3_soft As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd2_soft As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd1_soft As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio_dd2_pwm As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_dd1_pwm As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_dd1_pfm As System.Windows.Forms.RadioButton
    Friend WithEvents Check_pfm As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio_dd2_pfm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Check_dd3_on As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd2_on As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd1_on As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label_write_dd3_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd3_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd2_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd1_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd2_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd1_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd3_soft As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd3_soft As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd2_soft As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd1_soft As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd2_soft As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd1_soft As System.Windows.Forms.Label
    Friend WithEvents Label_write_pfm As System.Windows.Forms.Label
    Friend WithEvents Label_read_pfm As System.Windows.Forms.Label
    Friend WithEvents Label_write_on As System.Windows.Forms.Label
    Friend WithEvents Label_read_on As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_version As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Combo_type_select As System.Windows.Forms.ComboBox
    Friend WithEvents Label_write_com As System.Windows.Forms.Label
    Friend WithEvents Check_addsel As System.Windows.Forms.CheckBox
    Friend WithEvents Label_slave As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_dd1_type As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label_dd2_type As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label_dd3_type As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_r02h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w02h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_r01h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w01h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_r00h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w00h_ack As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label_r12h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w12h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_r11h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w11h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_r10h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w10h_ack As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label_r20h_ack As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label_w20h_ack As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label_r30h_ack As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label_w30h_ack As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label_os_platform As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Combo_comport As System.Windows.Forms.ComboBox
    Friend WithEvents Label_firm_version As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label_write_dd4_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd4_level As System.Windows.Forms.Label
    Friend WithEvents Label_r03h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w03h_ack As System.Windows.Forms.Label
    Friend WithEvents Combo_dd4_level As System.Windows.Forms.ComboBox
    Friend WithEvents Check_dd4_level As System.Windows.Forms.CheckBox
    Friend WithEvents Label_write_dd4_soft As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd4_soft As System.Windows.Forms.Label
    Friend WithEvents Combo_dd4_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Label_r13h_ack As System.Windows.Forms.Label
    Friend WithEvents Label_w13h_ack As System.Windows.Forms.Label
    Friend WithEvents Check_dd4_soft As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio_dd4_pfm As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_dd4_pwm As System.Windows.Forms.RadioButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio_dd3_pwm As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_dd3_pfm As System.Windows.Forms.RadioButton
    Friend WithEvents Check_dd4_on As System.Windows.Forms.CheckBox
    Friend WithEvents Label_dd4_type As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_read_err As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label_r40h_ack As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label_read_pg As System.Windows.Forms.Label
    Friend WithEvents Label_r50h_ack As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Radio_mbselect2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_mbselect1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label_40h_d00 As System.Windows.Forms.Label
    Friend WithEvents Label_40h_d01 As System.Windows.Forms.Label
    Friend WithEvents Label_40h_d02 As System.Windows.Forms.Label
    Friend WithEvents Label_40h_d03 As System.Windows.Forms.Label
    Friend WithEvents Label_40h_d04 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label_50h_d00 As System.Windows.Forms.Label
    Friend WithEvents Label_50h_d01 As System.Windows.Forms.Label
    Friend WithEvents Label_50h_d02 As System.Windows.Forms.Label
    Friend WithEvents Label_50h_d03 As System.Windows.Forms.Label
    Friend WithEvents Combo_dd4_pfm As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd3_pfm As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd2_pfm As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd1_pfm As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Combo_type_select2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label_winbit As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort

    Public combo_level() As ComboBox
    Public combo_soft() As ComboBox
    Public check_on() As CheckBox
    Public Label_write() As Label
    Public Label_read() As Label

End Class
