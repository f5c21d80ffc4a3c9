Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_write_dd4_level = New System.Windows.Forms.Label()
        Me.Label_read_dd4_level = New System.Windows.Forms.Label()
        Me.Label_r03h_ack = New System.Windows.Forms.Label()
        Me.Label_w03h_ack = New System.Windows.Forms.Label()
        Me.Combo_dd4_level = New System.Windows.Forms.ComboBox()
        Me.Check_dd4_level = New System.Windows.Forms.CheckBox()
        Me.Label_write_dd3_level = New System.Windows.Forms.Label()
        Me.Label_read_dd3_level = New System.Windows.Forms.Label()
        Me.Label_write_dd2_level = New System.Windows.Forms.Label()
        Me.Label_r02h_ack = New System.Windows.Forms.Label()
        Me.Label_w02h_ack = New System.Windows.Forms.Label()
        Me.Label_r01h_ack = New System.Windows.Forms.Label()
        Me.Label_w01h_ack = New System.Windows.Forms.Label()
        Me.Label_r00h_ack = New System.Windows.Forms.Label()
        Me.Label_w00h_ack = New System.Windows.Forms.Label()
        Me.Label_write_dd1_level = New System.Windows.Forms.Label()
        Me.Label_read_dd2_level = New System.Windows.Forms.Label()
        Me.Label_read_dd1_level = New System.Windows.Forms.Label()
        Me.Combo_dd3_level = New System.Windows.Forms.ComboBox()
        Me.Combo_dd2_level = New System.Windows.Forms.ComboBox()
        Me.Combo_dd1_level = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Check_dd3_level = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Check_dd2_level = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Check_dd1_level = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_write_dd4_soft = New System.Windows.Forms.Label()
        Me.Label_read_dd4_soft = New System.Windows.Forms.Label()
        Me.Combo_dd4_soft = New System.Windows.Forms.ComboBox()
        Me.Label_r13h_ack = New System.Windows.Forms.Label()
        Me.Label_w13h_ack = New System.Windows.Forms.Label()
        Me.Check_dd4_soft = New System.Windows.Forms.CheckBox()
        Me.Label_write_dd3_soft = New System.Windows.Forms.Label()
        Me.Label_read_dd3_soft = New System.Windows.Forms.Label()
        Me.Combo_dd3_soft = New System.Windows.Forms.ComboBox()
        Me.Label_r12h_ack = New System.Windows.Forms.Label()
        Me.Label_w12h_ack = New System.Windows.Forms.Label()
        Me.Label_r11h_ack = New System.Windows.Forms.Label()
        Me.Label_write_dd2_soft = New System.Windows.Forms.Label()
        Me.Label_w11h_ack = New System.Windows.Forms.Label()
        Me.Label_r10h_ack = New System.Windows.Forms.Label()
        Me.Combo_dd2_soft = New System.Windows.Forms.ComboBox()
        Me.Label_w10h_ack = New System.Windows.Forms.Label()
        Me.Label_write_dd1_soft = New System.Windows.Forms.Label()
        Me.Combo_dd1_soft = New System.Windows.Forms.ComboBox()
        Me.Label_read_dd2_soft = New System.Windows.Forms.Label()
        Me.Check_dd3_soft = New System.Windows.Forms.CheckBox()
        Me.Label_read_dd1_soft = New System.Windows.Forms.Label()
        Me.Check_dd2_soft = New System.Windows.Forms.CheckBox()
        Me.Check_dd1_soft = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_read_pfm = New System.Windows.Forms.Label()
        Me.Combo_dd4_pfm = New System.Windows.Forms.ComboBox()
        Me.Combo_dd3_pfm = New System.Windows.Forms.ComboBox()
        Me.Combo_dd2_pfm = New System.Windows.Forms.ComboBox()
        Me.Combo_dd1_pfm = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd4_pfm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd4_pwm = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd2_pfm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd2_pwm = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Check_pfm = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd3_pwm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd3_pfm = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd1_pwm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd1_pfm = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label_write_pfm = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label_r20h_ack = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label_w20h_ack = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Check_dd4_on = New System.Windows.Forms.CheckBox()
        Me.Label_write_on = New System.Windows.Forms.Label()
        Me.Check_dd3_on = New System.Windows.Forms.CheckBox()
        Me.Check_dd2_on = New System.Windows.Forms.CheckBox()
        Me.Label_read_on = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check_dd1_on = New System.Windows.Forms.CheckBox()
        Me.Label_r30h_ack = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label_w30h_ack = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Combo_type_select = New System.Windows.Forms.ComboBox()
        Me.Label_write_com = New System.Windows.Forms.Label()
        Me.Check_addsel = New System.Windows.Forms.CheckBox()
        Me.Label_slave = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label_dd1_type = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label_dd2_type = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label_dd3_type = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Combo_type_select2 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Radio_mbselect2 = New System.Windows.Forms.RadioButton()
        Me.Radio_mbselect1 = New System.Windows.Forms.RadioButton()
        Me.Label_dd4_type = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label_os_platform = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Combo_comport = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label_firm_version = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label_40h_d00 = New System.Windows.Forms.Label()
        Me.Label_40h_d01 = New System.Windows.Forms.Label()
        Me.Label_40h_d02 = New System.Windows.Forms.Label()
        Me.Label_40h_d03 = New System.Windows.Forms.Label()
        Me.Label_40h_d04 = New System.Windows.Forms.Label()
        Me.Label_read_pg = New System.Windows.Forms.Label()
        Me.Label_r50h_ack = New System.Windows.Forms.Label()
        Me.Label_read_err = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label_r40h_ack = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label_50h_d00 = New System.Windows.Forms.Label()
        Me.Label_50h_d01 = New System.Windows.Forms.Label()
        Me.Label_50h_d02 = New System.Windows.Forms.Label()
        Me.Label_50h_d03 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label_winbit = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.MediumPurple
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label9.Name = "Label9"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label_write_dd4_level)
        Me.GroupBox1.Controls.Add(Me.Label_read_dd4_level)
        Me.GroupBox1.Controls.Add(Me.Label_r03h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_w03h_ack)
        Me.GroupBox1.Controls.Add(Me.Combo_dd4_level)
        Me.GroupBox1.Controls.Add(Me.Check_dd4_level)
        Me.GroupBox1.Controls.Add(Me.Label_write_dd3_level)
        Me.GroupBox1.Controls.Add(Me.Label_read_dd3_level)
        Me.GroupBox1.Controls.Add(Me.Label_write_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Label_r02h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_w02h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_r01h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_w01h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_r00h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_w00h_ack)
        Me.GroupBox1.Controls.Add(Me.Label_write_dd1_level)
        Me.GroupBox1.Controls.Add(Me.Label_read_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Label_read_dd1_level)
        Me.GroupBox1.Controls.Add(Me.Combo_dd3_level)
        Me.GroupBox1.Controls.Add(Me.Combo_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Combo_dd1_level)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Check_dd3_level)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Check_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Check_dd1_level)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label_write_dd4_level
        '
        Me.Label_write_dd4_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd4_level, "Label_write_dd4_level")
        Me.Label_write_dd4_level.Name = "Label_write_dd4_level"
        '
        'Label_read_dd4_level
        '
        Me.Label_read_dd4_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd4_level, "Label_read_dd4_level")
        Me.Label_read_dd4_level.Name = "Label_read_dd4_level"
        '
        'Label_r03h_ack
        '
        Me.Label_r03h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r03h_ack, "Label_r03h_ack")
        Me.Label_r03h_ack.Name = "Label_r03h_ack"
        '
        'Label_w03h_ack
        '
        Me.Label_w03h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w03h_ack, "Label_w03h_ack")
        Me.Label_w03h_ack.Name = "Label_w03h_ack"
        '
        'Combo_dd4_level
        '
        Me.Combo_dd4_level.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd4_level.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd4_level, "Combo_dd4_level")
        Me.Combo_dd4_level.Name = "Combo_dd4_level"
        '
        'Check_dd4_level
        '
        resources.ApplyResources(Me.Check_dd4_level, "Check_dd4_level")
        Me.Check_dd4_level.Name = "Check_dd4_level"
        Me.Check_dd4_level.UseVisualStyleBackColor = True
        '
        'Label_write_dd3_level
        '
        Me.Label_write_dd3_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd3_level, "Label_write_dd3_level")
        Me.Label_write_dd3_level.Name = "Label_write_dd3_level"
        '
        'Label_read_dd3_level
        '
        Me.Label_read_dd3_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd3_level, "Label_read_dd3_level")
        Me.Label_read_dd3_level.Name = "Label_read_dd3_level"
        '
        'Label_write_dd2_level
        '
        Me.Label_write_dd2_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd2_level, "Label_write_dd2_level")
        Me.Label_write_dd2_level.Name = "Label_write_dd2_level"
        '
        'Label_r02h_ack
        '
        Me.Label_r02h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r02h_ack, "Label_r02h_ack")
        Me.Label_r02h_ack.Name = "Label_r02h_ack"
        '
        'Label_w02h_ack
        '
        Me.Label_w02h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w02h_ack, "Label_w02h_ack")
        Me.Label_w02h_ack.Name = "Label_w02h_ack"
        '
        'Label_r01h_ack
        '
        Me.Label_r01h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r01h_ack, "Label_r01h_ack")
        Me.Label_r01h_ack.Name = "Label_r01h_ack"
        '
        'Label_w01h_ack
        '
        Me.Label_w01h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w01h_ack, "Label_w01h_ack")
        Me.Label_w01h_ack.Name = "Label_w01h_ack"
        '
        'Label_r00h_ack
        '
        Me.Label_r00h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r00h_ack, "Label_r00h_ack")
        Me.Label_r00h_ack.Name = "Label_r00h_ack"
        '
        'Label_w00h_ack
        '
        Me.Label_w00h_ack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label_w00h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w00h_ack, "Label_w00h_ack")
        Me.Label_w00h_ack.Name = "Label_w00h_ack"
        '
        'Label_write_dd1_level
        '
        Me.Label_write_dd1_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd1_level, "Label_write_dd1_level")
        Me.Label_write_dd1_level.Name = "Label_write_dd1_level"
        '
        'Label_read_dd2_level
        '
        Me.Label_read_dd2_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd2_level, "Label_read_dd2_level")
        Me.Label_read_dd2_level.Name = "Label_read_dd2_level"
        '
        'Label_read_dd1_level
        '
        Me.Label_read_dd1_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd1_level, "Label_read_dd1_level")
        Me.Label_read_dd1_level.Name = "Label_read_dd1_level"
        '
        'Combo_dd3_level
        '
        Me.Combo_dd3_level.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd3_level.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd3_level, "Combo_dd3_level")
        Me.Combo_dd3_level.Name = "Combo_dd3_level"
        '
        'Combo_dd2_level
        '
        Me.Combo_dd2_level.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd2_level.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd2_level, "Combo_dd2_level")
        Me.Combo_dd2_level.Name = "Combo_dd2_level"
        '
        'Combo_dd1_level
        '
        Me.Combo_dd1_level.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd1_level.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd1_level, "Combo_dd1_level")
        Me.Combo_dd1_level.Name = "Combo_dd1_level"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Check_dd3_level
        '
        resources.ApplyResources(Me.Check_dd3_level, "Check_dd3_level")
        Me.Check_dd3_level.Name = "Check_dd3_level"
        Me.Check_dd3_level.UseVisualStyleBackColor = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Check_dd2_level
        '
        resources.ApplyResources(Me.Check_dd2_level, "Check_dd2_level")
        Me.Check_dd2_level.Name = "Check_dd2_level"
        Me.Check_dd2_level.UseVisualStyleBackColor = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Check_dd1_level
        '
        resources.ApplyResources(Me.Check_dd1_level, "Check_dd1_level")
        Me.Check_dd1_level.Name = "Check_dd1_level"
        Me.Check_dd1_level.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label_write_dd4_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_dd4_soft)
        Me.GroupBox2.Controls.Add(Me.Combo_dd4_soft)
        Me.GroupBox2.Controls.Add(Me.Label_r13h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_w13h_ack)
        Me.GroupBox2.Controls.Add(Me.Check_dd4_soft)
        Me.GroupBox2.Controls.Add(Me.Label_write_dd3_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_dd3_soft)
        Me.GroupBox2.Controls.Add(Me.Combo_dd3_soft)
        Me.GroupBox2.Controls.Add(Me.Label_r12h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_w12h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_r11h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_write_dd2_soft)
        Me.GroupBox2.Controls.Add(Me.Label_w11h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_r10h_ack)
        Me.GroupBox2.Controls.Add(Me.Combo_dd2_soft)
        Me.GroupBox2.Controls.Add(Me.Label_w10h_ack)
        Me.GroupBox2.Controls.Add(Me.Label_write_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Combo_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_dd2_soft)
        Me.GroupBox2.Controls.Add(Me.Check_dd3_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Check_dd2_soft)
        Me.GroupBox2.Controls.Add(Me.Check_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label_write_dd4_soft
        '
        Me.Label_write_dd4_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd4_soft, "Label_write_dd4_soft")
        Me.Label_write_dd4_soft.Name = "Label_write_dd4_soft"
        '
        'Label_read_dd4_soft
        '
        Me.Label_read_dd4_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd4_soft, "Label_read_dd4_soft")
        Me.Label_read_dd4_soft.Name = "Label_read_dd4_soft"
        '
        'Combo_dd4_soft
        '
        Me.Combo_dd4_soft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd4_soft.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd4_soft, "Combo_dd4_soft")
        Me.Combo_dd4_soft.Name = "Combo_dd4_soft"
        '
        'Label_r13h_ack
        '
        Me.Label_r13h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r13h_ack, "Label_r13h_ack")
        Me.Label_r13h_ack.Name = "Label_r13h_ack"
        '
        'Label_w13h_ack
        '
        Me.Label_w13h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w13h_ack, "Label_w13h_ack")
        Me.Label_w13h_ack.Name = "Label_w13h_ack"
        '
        'Check_dd4_soft
        '
        resources.ApplyResources(Me.Check_dd4_soft, "Check_dd4_soft")
        Me.Check_dd4_soft.Name = "Check_dd4_soft"
        Me.Check_dd4_soft.UseVisualStyleBackColor = True
        '
        'Label_write_dd3_soft
        '
        Me.Label_write_dd3_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd3_soft, "Label_write_dd3_soft")
        Me.Label_write_dd3_soft.Name = "Label_write_dd3_soft"
        '
        'Label_read_dd3_soft
        '
        Me.Label_read_dd3_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd3_soft, "Label_read_dd3_soft")
        Me.Label_read_dd3_soft.Name = "Label_read_dd3_soft"
        '
        'Combo_dd3_soft
        '
        Me.Combo_dd3_soft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd3_soft.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd3_soft, "Combo_dd3_soft")
        Me.Combo_dd3_soft.Name = "Combo_dd3_soft"
        '
        'Label_r12h_ack
        '
        Me.Label_r12h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r12h_ack, "Label_r12h_ack")
        Me.Label_r12h_ack.Name = "Label_r12h_ack"
        '
        'Label_w12h_ack
        '
        Me.Label_w12h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w12h_ack, "Label_w12h_ack")
        Me.Label_w12h_ack.Name = "Label_w12h_ack"
        '
        'Label_r11h_ack
        '
        Me.Label_r11h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r11h_ack, "Label_r11h_ack")
        Me.Label_r11h_ack.Name = "Label_r11h_ack"
        '
        'Label_write_dd2_soft
        '
        Me.Label_write_dd2_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd2_soft, "Label_write_dd2_soft")
        Me.Label_write_dd2_soft.Name = "Label_write_dd2_soft"
        '
        'Label_w11h_ack
        '
        Me.Label_w11h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w11h_ack, "Label_w11h_ack")
        Me.Label_w11h_ack.Name = "Label_w11h_ack"
        '
        'Label_r10h_ack
        '
        Me.Label_r10h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r10h_ack, "Label_r10h_ack")
        Me.Label_r10h_ack.Name = "Label_r10h_ack"
        '
        'Combo_dd2_soft
        '
        Me.Combo_dd2_soft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd2_soft.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd2_soft, "Combo_dd2_soft")
        Me.Combo_dd2_soft.Name = "Combo_dd2_soft"
        '
        'Label_w10h_ack
        '
        Me.Label_w10h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w10h_ack, "Label_w10h_ack")
        Me.Label_w10h_ack.Name = "Label_w10h_ack"
        '
        'Label_write_dd1_soft
        '
        Me.Label_write_dd1_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_dd1_soft, "Label_write_dd1_soft")
        Me.Label_write_dd1_soft.Name = "Label_write_dd1_soft"
        '
        'Combo_dd1_soft
        '
        Me.Combo_dd1_soft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_dd1_soft.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_dd1_soft, "Combo_dd1_soft")
        Me.Combo_dd1_soft.Name = "Combo_dd1_soft"
        '
        'Label_read_dd2_soft
        '
        Me.Label_read_dd2_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd2_soft, "Label_read_dd2_soft")
        Me.Label_read_dd2_soft.Name = "Label_read_dd2_soft"
        '
        'Check_dd3_soft
        '
        resources.ApplyResources(Me.Check_dd3_soft, "Check_dd3_soft")
        Me.Check_dd3_soft.Name = "Check_dd3_soft"
        Me.Check_dd3_soft.UseVisualStyleBackColor = True
        '
        'Label_read_dd1_soft
        '
        Me.Label_read_dd1_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_dd1_soft, "Label_read_dd1_soft")
        Me.Label_read_dd1_soft.Name = "Label_read_dd1_soft"
        '
        'Check_dd2_soft
        '
        resources.ApplyResources(Me.Check_dd2_soft, "Check_dd2_soft")
        Me.Check_dd2_soft.Name = "Check_dd2_soft"
        Me.Check_dd2_soft.UseVisualStyleBackColor = True
        '
        'Check_dd1_soft
        '
        resources.ApplyResources(Me.Check_dd1_soft, "Check_dd1_soft")
        Me.Check_dd1_soft.Name = "Check_dd1_soft"
        Me.Check_dd1_soft.UseVisualStyleBackColor = True
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label_read_pfm)
        Me.GroupBox3.Controls.Add(Me.Combo_dd4_pfm)
        Me.GroupBox3.Controls.Add(Me.Combo_dd3_pfm)
        Me.GroupBox3.Controls.Add(Me.Combo_dd2_pfm)
        Me.GroupBox3.Controls.Add(Me.Combo_dd1_pfm)
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Check_pfm)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.GroupBox10)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label_write_pfm)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label_r20h_ack)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label_w20h_ack)
        Me.GroupBox3.Controls.Add(Me.Label22)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Label_read_pfm
        '
        Me.Label_read_pfm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_pfm, "Label_read_pfm")
        Me.Label_read_pfm.Name = "Label_read_pfm"
        '
        'Combo_dd4_pfm
        '
        Me.Combo_dd4_pfm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Combo_dd4_pfm, "Combo_dd4_pfm")
        Me.Combo_dd4_pfm.FormattingEnabled = True
        Me.Combo_dd4_pfm.Name = "Combo_dd4_pfm"
        '
        'Combo_dd3_pfm
        '
        Me.Combo_dd3_pfm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Combo_dd3_pfm, "Combo_dd3_pfm")
        Me.Combo_dd3_pfm.FormattingEnabled = True
        Me.Combo_dd3_pfm.Name = "Combo_dd3_pfm"
        '
        'Combo_dd2_pfm
        '
        Me.Combo_dd2_pfm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Combo_dd2_pfm, "Combo_dd2_pfm")
        Me.Combo_dd2_pfm.FormattingEnabled = True
        Me.Combo_dd2_pfm.Name = "Combo_dd2_pfm"
        '
        'Combo_dd1_pfm
        '
        Me.Combo_dd1_pfm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.Combo_dd1_pfm, "Combo_dd1_pfm")
        Me.Combo_dd1_pfm.FormattingEnabled = True
        Me.Combo_dd1_pfm.Name = "Combo_dd1_pfm"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Radio_dd4_pfm)
        Me.GroupBox9.Controls.Add(Me.Radio_dd4_pwm)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Radio_dd4_pfm
        '
        resources.ApplyResources(Me.Radio_dd4_pfm, "Radio_dd4_pfm")
        Me.Radio_dd4_pfm.Name = "Radio_dd4_pfm"
        Me.Radio_dd4_pfm.TabStop = True
        Me.Radio_dd4_pfm.UseVisualStyleBackColor = True
        '
        'Radio_dd4_pwm
        '
        resources.ApplyResources(Me.Radio_dd4_pwm, "Radio_dd4_pwm")
        Me.Radio_dd4_pwm.Name = "Radio_dd4_pwm"
        Me.Radio_dd4_pwm.TabStop = True
        Me.Radio_dd4_pwm.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Radio_dd2_pfm)
        Me.GroupBox5.Controls.Add(Me.Radio_dd2_pwm)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Radio_dd2_pfm
        '
        resources.ApplyResources(Me.Radio_dd2_pfm, "Radio_dd2_pfm")
        Me.Radio_dd2_pfm.Name = "Radio_dd2_pfm"
        Me.Radio_dd2_pfm.TabStop = True
        Me.Radio_dd2_pfm.UseVisualStyleBackColor = True
        '
        'Radio_dd2_pwm
        '
        resources.ApplyResources(Me.Radio_dd2_pwm, "Radio_dd2_pwm")
        Me.Radio_dd2_pwm.Name = "Radio_dd2_pwm"
        Me.Radio_dd2_pwm.TabStop = True
        Me.Radio_dd2_pwm.UseVisualStyleBackColor = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Check_pfm
        '
        resources.ApplyResources(Me.Check_pfm, "Check_pfm")
        Me.Check_pfm.Name = "Check_pfm"
        Me.Check_pfm.UseVisualStyleBackColor = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Radio_dd3_pwm)
        Me.GroupBox10.Controls.Add(Me.Radio_dd3_pfm)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'Radio_dd3_pwm
        '
        resources.ApplyResources(Me.Radio_dd3_pwm, "Radio_dd3_pwm")
        Me.Radio_dd3_pwm.Name = "Radio_dd3_pwm"
        Me.Radio_dd3_pwm.UseVisualStyleBackColor = True
        '
        'Radio_dd3_pfm
        '
        resources.ApplyResources(Me.Radio_dd3_pfm, "Radio_dd3_pfm")
        Me.Radio_dd3_pfm.Name = "Radio_dd3_pfm"
        Me.Radio_dd3_pfm.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Radio_dd1_pwm)
        Me.GroupBox4.Controls.Add(Me.Radio_dd1_pfm)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Radio_dd1_pwm
        '
        resources.ApplyResources(Me.Radio_dd1_pwm, "Radio_dd1_pwm")
        Me.Radio_dd1_pwm.Name = "Radio_dd1_pwm"
        Me.Radio_dd1_pwm.UseVisualStyleBackColor = True
        '
        'Radio_dd1_pfm
        '
        resources.ApplyResources(Me.Radio_dd1_pfm, "Radio_dd1_pfm")
        Me.Radio_dd1_pfm.Name = "Radio_dd1_pfm"
        Me.Radio_dd1_pfm.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label_write_pfm
        '
        Me.Label_write_pfm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_pfm, "Label_write_pfm")
        Me.Label_write_pfm.Name = "Label_write_pfm"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label_r20h_ack
        '
        Me.Label_r20h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r20h_ack, "Label_r20h_ack")
        Me.Label_r20h_ack.Name = "Label_r20h_ack"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label_w20h_ack
        '
        Me.Label_w20h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w20h_ack, "Label_w20h_ack")
        Me.Label_w20h_ack.Name = "Label_w20h_ack"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.Check_dd4_on)
        Me.GroupBox6.Controls.Add(Me.Label_write_on)
        Me.GroupBox6.Controls.Add(Me.Check_dd3_on)
        Me.GroupBox6.Controls.Add(Me.Check_dd2_on)
        Me.GroupBox6.Controls.Add(Me.Label_read_on)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Check_dd1_on)
        Me.GroupBox6.Controls.Add(Me.Label_r30h_ack)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label_w30h_ack)
        Me.GroupBox6.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Check_dd4_on
        '
        resources.ApplyResources(Me.Check_dd4_on, "Check_dd4_on")
        Me.Check_dd4_on.Name = "Check_dd4_on"
        Me.Check_dd4_on.UseVisualStyleBackColor = False
        '
        'Label_write_on
        '
        Me.Label_write_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_on, "Label_write_on")
        Me.Label_write_on.Name = "Label_write_on"
        '
        'Check_dd3_on
        '
        resources.ApplyResources(Me.Check_dd3_on, "Check_dd3_on")
        Me.Check_dd3_on.Name = "Check_dd3_on"
        Me.Check_dd3_on.UseVisualStyleBackColor = False
        '
        'Check_dd2_on
        '
        resources.ApplyResources(Me.Check_dd2_on, "Check_dd2_on")
        Me.Check_dd2_on.Name = "Check_dd2_on"
        Me.Check_dd2_on.UseVisualStyleBackColor = True
        '
        'Label_read_on
        '
        Me.Label_read_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_on, "Label_read_on")
        Me.Label_read_on.Name = "Label_read_on"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Check_dd1_on
        '
        resources.ApplyResources(Me.Check_dd1_on, "Check_dd1_on")
        Me.Check_dd1_on.Name = "Check_dd1_on"
        Me.Check_dd1_on.UseVisualStyleBackColor = True
        '
        'Label_r30h_ack
        '
        Me.Label_r30h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r30h_ack, "Label_r30h_ack")
        Me.Label_r30h_ack.Name = "Label_r30h_ack"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label_w30h_ack
        '
        Me.Label_w30h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_w30h_ack, "Label_w30h_ack")
        Me.Label_w30h_ack.Name = "Label_w30h_ack"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label_version
        '
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.Name = "Label_version"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Combo_type_select
        '
        Me.Combo_type_select.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_type_select, "Combo_type_select")
        Me.Combo_type_select.Name = "Combo_type_select"
        '
        'Label_write_com
        '
        Me.Label_write_com.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_write_com, "Label_write_com")
        Me.Label_write_com.Name = "Label_write_com"
        '
        'Check_addsel
        '
        resources.ApplyResources(Me.Check_addsel, "Check_addsel")
        Me.Check_addsel.Name = "Check_addsel"
        Me.Check_addsel.UseVisualStyleBackColor = True
        '
        'Label_slave
        '
        Me.Label_slave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_slave, "Label_slave")
        Me.Label_slave.ForeColor = System.Drawing.Color.Blue
        Me.Label_slave.Name = "Label_slave"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label_dd1_type
        '
        Me.Label_dd1_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_dd1_type, "Label_dd1_type")
        Me.Label_dd1_type.Name = "Label_dd1_type"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label_dd2_type
        '
        Me.Label_dd2_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_dd2_type, "Label_dd2_type")
        Me.Label_dd2_type.Name = "Label_dd2_type"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label_dd3_type
        '
        Me.Label_dd3_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_dd3_type, "Label_dd3_type")
        Me.Label_dd3_type.Name = "Label_dd3_type"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.Combo_type_select2)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Radio_mbselect2)
        Me.GroupBox7.Controls.Add(Me.Radio_mbselect1)
        Me.GroupBox7.Controls.Add(Me.Label_dd4_type)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Combo_type_select)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label_dd3_type)
        Me.GroupBox7.Controls.Add(Me.Label_dd2_type)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label_dd1_type)
        Me.GroupBox7.Controls.Add(Me.Label8)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'Combo_type_select2
        '
        Me.Combo_type_select2.FormattingEnabled = True
        resources.ApplyResources(Me.Combo_type_select2, "Combo_type_select2")
        Me.Combo_type_select2.Name = "Combo_type_select2"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'Radio_mbselect2
        '
        resources.ApplyResources(Me.Radio_mbselect2, "Radio_mbselect2")
        Me.Radio_mbselect2.Name = "Radio_mbselect2"
        Me.Radio_mbselect2.UseVisualStyleBackColor = True
        '
        'Radio_mbselect1
        '
        resources.ApplyResources(Me.Radio_mbselect1, "Radio_mbselect1")
        Me.Radio_mbselect1.Checked = True
        Me.Radio_mbselect1.Name = "Radio_mbselect1"
        Me.Radio_mbselect1.TabStop = True
        Me.Radio_mbselect1.UseVisualStyleBackColor = True
        '
        'Label_dd4_type
        '
        Me.Label_dd4_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_dd4_type, "Label_dd4_type")
        Me.Label_dd4_type.Name = "Label_dd4_type"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label_os_platform
        '
        Me.Label_os_platform.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_os_platform.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label_os_platform, "Label_os_platform")
        Me.Label_os_platform.Name = "Label_os_platform"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.Combo_comport)
        Me.GroupBox8.Controls.Add(Me.Label27)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Combo_comport
        '
        resources.ApplyResources(Me.Combo_comport, "Combo_comport")
        Me.Combo_comport.FormattingEnabled = True
        Me.Combo_comport.Name = "Combo_comport"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Name = "Label27"
        '
        'Label_firm_version
        '
        resources.ApplyResources(Me.Label_firm_version, "Label_firm_version")
        Me.Label_firm_version.Name = "Label_firm_version"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.RosyBrown
        Me.GroupBox11.Controls.Add(Me.Label52)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.Label_40h_d00)
        Me.GroupBox11.Controls.Add(Me.Label_40h_d01)
        Me.GroupBox11.Controls.Add(Me.Label_40h_d02)
        Me.GroupBox11.Controls.Add(Me.Label_40h_d03)
        Me.GroupBox11.Controls.Add(Me.Label_40h_d04)
        Me.GroupBox11.Controls.Add(Me.Label_read_pg)
        Me.GroupBox11.Controls.Add(Me.Label_r50h_ack)
        Me.GroupBox11.Controls.Add(Me.Label_read_err)
        Me.GroupBox11.Controls.Add(Me.Label35)
        Me.GroupBox11.Controls.Add(Me.Label33)
        Me.GroupBox11.Controls.Add(Me.Label51)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Controls.Add(Me.Label_r40h_ack)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Controls.Add(Me.Label_50h_d00)
        Me.GroupBox11.Controls.Add(Me.Label_50h_d01)
        Me.GroupBox11.Controls.Add(Me.Label_50h_d02)
        Me.GroupBox11.Controls.Add(Me.Label_50h_d03)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'Label_40h_d00
        '
        Me.Label_40h_d00.BackColor = System.Drawing.Color.White
        Me.Label_40h_d00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_40h_d00, "Label_40h_d00")
        Me.Label_40h_d00.Name = "Label_40h_d00"
        '
        'Label_40h_d01
        '
        Me.Label_40h_d01.BackColor = System.Drawing.Color.White
        Me.Label_40h_d01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_40h_d01, "Label_40h_d01")
        Me.Label_40h_d01.Name = "Label_40h_d01"
        '
        'Label_40h_d02
        '
        Me.Label_40h_d02.BackColor = System.Drawing.Color.White
        Me.Label_40h_d02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_40h_d02, "Label_40h_d02")
        Me.Label_40h_d02.Name = "Label_40h_d02"
        '
        'Label_40h_d03
        '
        Me.Label_40h_d03.BackColor = System.Drawing.Color.White
        Me.Label_40h_d03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_40h_d03, "Label_40h_d03")
        Me.Label_40h_d03.Name = "Label_40h_d03"
        '
        'Label_40h_d04
        '
        Me.Label_40h_d04.BackColor = System.Drawing.Color.White
        Me.Label_40h_d04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_40h_d04, "Label_40h_d04")
        Me.Label_40h_d04.Name = "Label_40h_d04"
        '
        'Label_read_pg
        '
        Me.Label_read_pg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_pg, "Label_read_pg")
        Me.Label_read_pg.Name = "Label_read_pg"
        '
        'Label_r50h_ack
        '
        Me.Label_r50h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r50h_ack, "Label_r50h_ack")
        Me.Label_r50h_ack.Name = "Label_r50h_ack"
        '
        'Label_read_err
        '
        Me.Label_read_err.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_read_err, "Label_read_err")
        Me.Label_read_err.Name = "Label_read_err"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label_r40h_ack
        '
        Me.Label_r40h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_r40h_ack, "Label_r40h_ack")
        Me.Label_r40h_ack.Name = "Label_r40h_ack"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label_50h_d00
        '
        Me.Label_50h_d00.BackColor = System.Drawing.Color.White
        Me.Label_50h_d00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_50h_d00, "Label_50h_d00")
        Me.Label_50h_d00.Name = "Label_50h_d00"
        '
        'Label_50h_d01
        '
        Me.Label_50h_d01.BackColor = System.Drawing.Color.White
        Me.Label_50h_d01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_50h_d01, "Label_50h_d01")
        Me.Label_50h_d01.Name = "Label_50h_d01"
        '
        'Label_50h_d02
        '
        Me.Label_50h_d02.BackColor = System.Drawing.Color.White
        Me.Label_50h_d02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_50h_d02, "Label_50h_d02")
        Me.Label_50h_d02.Name = "Label_50h_d02"
        '
        'Label_50h_d03
        '
        Me.Label_50h_d03.BackColor = System.Drawing.Color.White
        Me.Label_50h_d03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label_50h_d03, "Label_50h_d03")
        Me.Label_50h_d03.Name = "Label_50h_d03"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label_winbit
        '
        Me.Label_winbit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_winbit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label_winbit, "Label_winbit")
        Me.Label_winbit.Name = "Label_winbit"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label_winbit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Check_addsel)
        Me.Controls.Add(Me.Label_slave)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label_os_platform)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_write_com)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label_firm_version)
        Me.Controls.Add(Me.Label_version)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
